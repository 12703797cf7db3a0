Imports System.IO
Imports System.Net.Mail
Imports System.Text

''' <summary>
''' Asks the user what happened and sends the problem report by e-mail to the support address
''' (My.Settings.SupportEmailAddress). The SMTP server and the sender come from the program's
''' configuration (system.net/mailSettings/smtp). The report is sent in the background after
''' the dialog closes; the manager's two transmission events mark the start and the end.
''' </summary>
Friend Class ReportProblemForm

    ''' <summary>
    ''' Source of the user's name and e-mail, the exception, the event log, the form image and the
    ''' optional attachment.
    ''' </summary>
    Private m_ThisExceptionManager As ExceptionManager

    Friend Sub New(ByVal exMgr As ExceptionManager)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_ThisExceptionManager = exMgr
    End Sub

    Private Sub ReportProblemForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NameTextBox.Text = m_ThisExceptionManager.UserName
        EmailTextBox.Text = m_ThisExceptionManager.UserEmail
    End Sub

    ''' <summary>
    ''' Starts sending and closes the dialog at once; the completion handler finishes the job.
    ''' </summary>
    Private Sub SendButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendButton.Click
        Dim message As MailMessage = createMessage()
        Dim client As New SmtpClient()
        AddHandler client.SendCompleted, AddressOf client_SendCompleted

        m_ThisExceptionManager.OnProblemReportTransmissionStarted()
        client.SendAsync(message, message)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelReportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelReportButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The body holds the user's words and the exception's details; the event log, the form image
    ''' and the optional file go as attachments.
    ''' </summary>
    Private Function createMessage() As MailMessage
        Dim mgr As ExceptionManager = m_ThisExceptionManager
        Dim message As New MailMessage()
        message.To.Add(My.Settings.SupportEmailAddress)
        message.Subject = String.Format("Problem report: {0} {1}", My.Application.Info.ProductName, My.Application.Info.Version)

        Dim sb As New StringBuilder
        sb.AppendLine("Customer Name:  " & NameTextBox.Text)
        sb.AppendLine("Customer Email: " & EmailTextBox.Text)
        sb.AppendLine()
        sb.AppendLine("DESCRIPTION:")
        sb.AppendLine(DescriptionTextBox.Text)
        sb.AppendLine()
        sb.AppendLine("MESSAGE SHOWN:")
        sb.AppendLine(mgr.SpecialMessage)
        sb.AppendLine()
        sb.AppendLine("EXCEPTION DETAILS:")
        sb.AppendLine(mgr.ExceptionObject.ToString)

        message.Attachments.Add(New System.Net.Mail.Attachment(New MemoryStream(Encoding.UTF8.GetBytes(mgr.EventLogger.ToString)), "EventLog.txt", "text/plain"))

        If mgr.FormImage IsNot Nothing Then
            Dim imageStream As New MemoryStream
            mgr.FormImage.Save(imageStream, Imaging.ImageFormat.Png)
            imageStream.Position = 0
            message.Attachments.Add(New System.Net.Mail.Attachment(imageStream, "FormImage.png", "image/png"))
        End If

        If mgr.OptionalAttachment IsNot Nothing Then
            sb.AppendLine()
            sb.AppendLine("ATTACHED FILE: " & mgr.OptionalAttachment.DisplayName)
            message.Attachments.Add(New System.Net.Mail.Attachment(mgr.OptionalAttachment.FileName))
        End If

        message.Body = sb.ToString
        Return message
    End Function

    ''' <summary>
    ''' Runs on the thread that started the sending once the server has answered or failed.
    ''' </summary>
    Private Sub client_SendCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        CType(e.UserState, MailMessage).Dispose()
        CType(sender, SmtpClient).Dispose()
        m_ThisExceptionManager.OnProblemReportTransmissionComplete()

        If e.Error IsNot Nothing Then
            MessageBox.Show("The problem report could not be sent:" & ControlChars.NewLine & e.Error.Message, "Report Problem", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
