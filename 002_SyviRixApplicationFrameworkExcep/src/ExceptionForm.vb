Imports System.Text

Friend Class ExceptionForm

    ''' <summary>
    ''' Source of the title, special message, exception and display type; it must be set before
    ''' Load runs.
    ''' </summary>
    Private m_ThisExceptionManager As ExceptionManager

    Friend Sub New(ByVal exMgr As ExceptionManager)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_ThisExceptionManager = exMgr
    End Sub


    ''' <summary>
    ''' The special message always comes first; the exception's message is added only for
    ''' ShowExceptionMessage, which then requires ExceptionObject to be set.
    ''' </summary>
    Private Sub populateMessage()
        Dim sb As New StringBuilder

        sb.AppendLine(m_ThisExceptionManager.SpecialMessage)

        If m_ThisExceptionManager.Type = ExceptionManager.DisplayType.ShowExceptionMessage Then
            sb.AppendLine()
            sb.AppendLine(m_ThisExceptionManager.ExceptionObject.Message)
        End If

        ErrorMessageTextBox.Text = sb.ToString
    End Sub

    Private Sub ExceptionFormOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExceptionFormOKButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ExceptionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not String.IsNullOrEmpty(m_ThisExceptionManager.Title) Then Me.Text = m_ThisExceptionManager.Title

        ' The designer text holds a "{0}" placeholder; formatting replaces it with the product
        ' name.
        MessageGroupBox.Text = String.Format(MessageGroupBox.Text, My.Application.Info.ProductName)
        populateMessage()

        ExceptionFormOKButton.Focus()

        ' if there is no network available, disable reporting of the 
        ' problem...
        If Not My.Computer.Network.IsAvailable Then ReportProblemButton.Enabled = False
    End Sub

    ''' <summary>
    ''' The report dialog gets the same manager, and this form closes whichever result the
    ''' dialog returns.
    ''' </summary>
    Private Sub ReportProblemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportProblemButton.Click
        Using frm As New ReportProblemForm(m_ThisExceptionManager)

            If frm.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                Me.Close()
            Else
                Me.Close()
            End If
        End Using
    End Sub

End Class
