''' <summary>
''' Hosts the mask editor control in a modal dialog and decides when the edited template is
''' accepted. The two-argument constructor seeds the editor's root directory and mask. On load the
''' edit mode saved in settings is restored and the help topic is chosen for the active sub-editor,
''' then re-chosen whenever that sub-editor changes. Accepting through OK (after validation) or
''' through the editor's MaskConfirmed event writes the current mode back to settings and closes
''' with OK.
''' </summary>
Public Class EditImportFileNameTemplateForm

    ''' <summary>
    ''' Default ctor for the dialog.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        InitializeHelpProvider()

        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

    End Sub

    ''' <summary>
    ''' Creates the dialog with some initial values.
    ''' </summary>
    ''' <param name="directory">The base directory</param>
    ''' <param name="fileNameMask">The initial file name mask</param>
    Public Sub New(ByVal directory As String, ByVal fileNameMask As String)
        ' Chains to the default constructor first so the editor control exists before it is given
        ' the directory and mask.
        Me.New()

        Me.ImportFileNameMaskEditor.SetRootDirectory(directory)
        Me.ImportFileNameMask = fileNameMask
    End Sub

    ''' <summary>
    ''' The mask carried by the editor's MaskConfirmed event, with the Ignore boxes applied.
    ''' </summary>
    Private m_ConfirmedFileNameMask As String

    ''' <summary>
    ''' Gets/sets the file name mask.
    ''' </summary>
    Public Property ImportFileNameMask() As String
        Get
            If m_ConfirmedFileNameMask IsNot Nothing Then Return m_ConfirmedFileNameMask
            Return Me.ImportFileNameMaskEditor.ImportFileNameMask
        End Get
        Set(ByVal value As String)
            Me.ImportFileNameMaskEditor.ImportFileNameMask = value
        End Set
    End Property

    Private Sub InitializeHelpProvider()

        ' The help file is looked up next to the executable; the keyword set per editor below
        ' picks the topic inside it.
        Me.HelpProvider.HelpNamespace = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

    End Sub

    ''' <summary>
    ''' Configures the help provider for the supplied editor.
    ''' </summary>
    ''' <param name="editor">The editor</param>
    Private Sub ConfigureHelpProvider(ByVal editor As IImportFileNameMaskEditor)
        ' Any other editor, including Nothing, falls through to the basic topic.
        If TypeOf editor Is FileNameMaskGenerator Then
            Me.HelpProvider.SetHelpKeyword(Me, "import_fromsongfilesandfolders_filenametemplate_intermediate.htm")

        ElseIf TypeOf editor Is FileNameMaskAdvancedEditor Then
            Me.HelpProvider.SetHelpKeyword(Me, "import_fromsongfilesandfolders_filenametemplate_advanced.htm")

        Else
            Me.HelpProvider.SetHelpKeyword(Me, "import_fromsongfilesandfolders_filenametemplate_basic.htm")
        End If
    End Sub

    ''' <summary>
    ''' Handles form load event.
    ''' </summary>
    Private Sub EditImportFileNameTemplateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The saved mode is applied before help is configured, so the first keyword matches the
        ' restored mode rather than the designer's Basic default.
        Me.ImportFileNameMaskEditor.EditMode = My.Settings.ImportFileNameTemplateEditMode
        ConfigureHelpProvider(Me.ImportFileNameMaskEditor.ActiveEditorControl)
    End Sub

    ''' <summary>
    ''' Fired if the user accepts the guessed file name mask.  
    ''' </summary>
    Private Sub FileNameMaskGuesser_MaskConfirmed(ByVal sender As Object, ByVal e As MaskConfirmedEventArgs) Handles ImportFileNameMaskEditor.MaskConfirmed
        ' Unlike the OK button path, no validation runs here before accepting.
        m_ConfirmedFileNameMask = e.ConfirmedFileNameMask
        My.Settings.ImportFileNameTemplateEditMode = Me.ImportFileNameMaskEditor.EditMode
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles OK button click
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' OKButton carries no DialogResult of its own, so the dialog closes here only when the
        ' editor reports valid input.
        If Me.ImportFileNameMaskEditor.IsUserInputValid() Then
            My.Settings.ImportFileNameTemplateEditMode = Me.ImportFileNameMaskEditor.EditMode
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' Stay open and tell the user the input is invalid
            MessageBox.Show(Me.ImportFileNameMaskEditor.InvalidUserInputMessage, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Leaves the stored edit mode unchanged, so a mode switched during a cancelled session is not
    ''' remembered.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelEditButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub EditImportFileNameTemplateForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.ImportFileNameMaskEditor.Focus()
    End Sub

    Private Sub ImportFileNameMaskEditor_ActiveEditorChanged(ByVal sender As Object, ByVal e As ActiveEditorChangedEventArgs) Handles ImportFileNameMaskEditor.ActiveEditorChanged
        ' Keeps F1 help in step with whichever editor is now active.
        ConfigureHelpProvider(e.NewActiveEditor)
    End Sub
End Class
