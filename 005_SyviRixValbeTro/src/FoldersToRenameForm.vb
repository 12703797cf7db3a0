''' <summary>
''' Shows the given discs in a read-only grid through the binding source and returns the user's
''' choice as the dialog result: OK to rename, Ignore to go on without renaming, Cancel to stop.
''' </summary>
Public Class FoldersToRenameForm
    Public Sub New(ByVal discsToRename As List(Of DiscToRename))
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the binding source the grid reads.
        DiscToRenameBindingSource.DataSource = discsToRename
        InitializeHelpProvider()
    End Sub

    Private Sub InitializeHelpProvider()
        ' Looks for the help file beside the executable, so the help button opens the topic set in
        ' the designer.
        HelpProvider.HelpNamespace = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelRenameButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ignoreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ignoreButton.Click
        ' Kept apart from Cancel so the caller can tell skipping the renames from stopping.
        Me.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.Close()
    End Sub

    Private Sub FoldersToRenameForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
    End Sub
End Class
