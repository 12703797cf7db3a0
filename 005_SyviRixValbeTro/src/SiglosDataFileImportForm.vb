Imports System.IO

Public Class SiglosDataFileImportForm

    ''' <summary>
    ''' InitializeHelpProvider must follow InitializeComponent, because the HelpProvider it
    ''' configures is created there.
    ''' </summary>
    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeHelpProvider()
    End Sub

#Region " Properties "

    Friend ReadOnly Property SiglosDataFileName() As String
        Get
            Return SiglosProDataFileNameTextBox.Text
        End Get
    End Property

#End Region

#Region " Methods - Initialization "

    Private Sub InitializeHelpProvider()
        ' The help file name from settings is resolved against the folder the application runs
        ' from.
        HelpProvider.HelpNamespace = Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
    End Sub

#End Region

#Region " Methods - Validation "

    Private Sub ValidateForm()
        ValidateFileName()
    End Sub

    ''' <summary>
    ''' The extension check runs second and overwrites any earlier message, so a missing file
    ''' named songs.txt shows only the not-valid message; an empty box fails both checks and
    ''' ends with that message.
    ''' </summary>
    Private Sub ValidateFileName()
        If My.Computer.FileSystem.FileExists(Me.SiglosProDataFileNameTextBox.Text) Then
            Me.ErrorProvider.SetError(Me.SiglosProDataFileNameTextBox, String.Empty)
        Else
            Me.ErrorProvider.SetError(Me.SiglosProDataFileNameTextBox, "This file does not exist.")
        End If

        ' ToLower lets .XML and .Xml pass as well as .xml.
        If Path.GetExtension(Me.SiglosProDataFileNameTextBox.Text).ToLower <> ".xml" Then
            Me.ErrorProvider.SetError(Me.SiglosProDataFileNameTextBox, "This is not a valid Siglos Karaoke Professional data file.")
        End If
    End Sub

    Private Function IsValidForm() As Boolean
        ValidateForm()
        ' Any non-empty error text on the file box, as just set by ValidateForm, means the
        ' form is invalid.
        If Not String.IsNullOrEmpty(Me.ErrorProvider.GetError(Me.SiglosProDataFileNameTextBox)) Then
            Return False
        End If
        Return True
    End Function

#End Region

#Region " Methods - Configuration "

    Private Sub ConfigureForm()
        Me.Text = "Import from a Siglos Karaoke Professional Data File"
    End Sub

#End Region

#Region " Event Handlers - Data Entry Form "

    Private Sub SiglosDataFileImportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.ALTAVO_ApplicationIcon

        ConfigureForm()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        If OpenFileDialog.ShowDialog = DialogResult.OK Then
            Me.SiglosProDataFileNameTextBox.Text = OpenFileDialog.FileName
            ' Validating right after browsing shows or clears the error icon before Import is
            ' pressed.
            ValidateFileName()
        End If
    End Sub

    Private Sub ImportOrMergeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportButton.Click
        ' On failure the dialog stays open, with the error icon showing the reason.
        If Not IsValidForm() Then
            Return
        End If

        ' An OK result tells the caller it may read SiglosDataFileName.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        ' The wait cursor applies to the whole application, and this form does not clear it.
        Application.UseWaitCursor = True
    End Sub

#End Region

End Class
