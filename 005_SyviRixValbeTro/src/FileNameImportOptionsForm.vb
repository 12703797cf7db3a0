Imports SyviRix.FileProcessing
Imports SyviRix.ApplicationFramework.Misc

''' <summary>
''' Holds the options for one import or merge run; the Friend properties and Get methods read the
''' live control values. Most controls are bound to My.Settings with OnPropertyChanged, so their
''' edits go into settings as they happen. The four file-type flags are not bound and are copied by
''' hand in LoadSettings and SaveSettings.
''' </summary>
Public Class FileNameImportOptionsForm

#Region "Instance Fields"

    ''' <summary>
    ''' Holds the controls checked in the current validation pass. IsFormValid looks only at errors
    ''' on these controls, so a control that has not been validated since the last
    ''' ResetValidationState is not counted.
    ''' </summary>
    Private _ControlsToValidate As List(Of Control) = New List(Of Control)

#End Region

#Region "Class-Level Enumerations"

    Public Enum FormPurpose
        UseAsMergeForm
        UseAsImportForm
    End Enum

#End Region

#Region "Constructor"

    ''' <summary>
    ''' InitializeComponent must run first because InitializeHelpProvider sets properties on
    ''' HelpProvider and FileExtensionSelector, which it creates.
    ''' </summary>
    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeHelpProvider()

    End Sub

#End Region

#Region "Import Options Properties"

    Friend ReadOnly Property RootFolder() As String
        Get
            ' The text is bound to the FileNameImportRootFolder setting and may name a folder that
            ' does not exist, unless ValidateRootDirectoryTextBox has passed since the last edit.
            Return RootFolderNameTextBox.Text
        End Get
    End Property


    Friend ReadOnly Property ImportFileNameMask() As String
        Get
            Return ImportFileNameTemplateTextBox.Text
        End Get
    End Property


    Friend ReadOnly Property ImportSearchType() As SearchType
        Get
            If SearchSubFoldersCheckBox.Checked Then
                Return SearchType.Recursive
            Else
                Return SearchType.NonRecursive
            End If
        End Get
    End Property
    Friend Property ImportOperation() As FileAndFolderImporter.ImportOperationType
        Get
            ' A Nothing value or "Import" gives Import, and any other value gives Merge; for
            ' example, Value "Merge" gives Merge.
            If ImportTypeOptionSet.Value Is Nothing OrElse ImportTypeOptionSet.Value.ToString = "Import" Then
                Return SyviRix.ValbeTro.FileAndFolderImporter.ImportOperationType.Import
            Else
                Return SyviRix.ValbeTro.FileAndFolderImporter.ImportOperationType.Merge
            End If
        End Get
        Set(ByVal Value As FileAndFolderImporter.ImportOperationType)
            ' Writes the same DataValue strings the designer gives the two items. A change raises
            ' ValueChanged, which reruns ConfigureForm.
            Select Case Value
                Case FileAndFolderImporter.ImportOperationType.Merge
                    Me.ImportTypeOptionSet.Value = "Merge"
                Case Else
                    Me.ImportTypeOptionSet.Value = "Import"
            End Select
        End Set
    End Property

    Friend ReadOnly Property MergeOptions() As FileAndFolderImporter.MergeOptionsType
        Get
            ' The arguments go in constructor order: ignore new, album, artist, then song title;
            ' swapping two of them would cross the merge rules.
            Dim options As FileAndFolderImporter.MergeOptionsType = New FileAndFolderImporter.MergeOptionsType(IgnoreNewCheckBox.Checked, PreferNewAlbumCheckBox.Checked, PreferNewArtistCheckBox.Checked, PreferNewSongTitleCheckBox.Checked)

            Return options
        End Get
    End Property

#End Region

#Region "Instance Methods - Validation and State"

    ''' <summary>
    ''' Skipping duplicates lets a single control be validated again, as BrowseButton_Click does,
    ''' without adding it to the list twice.
    ''' </summary>
    Private Sub AddControlToValidationList(ByVal controlToValidate As Control)
        If Not _ControlsToValidate.Contains(controlToValidate) Then
            _ControlsToValidate.Add(controlToValidate)
        End If
    End Sub

    ''' <summary>
    ''' The reset clears the old error icons and empties the list first; each validator then adds
    ''' its own control, so IsFormValid covers all four.
    ''' </summary>
    Private Sub ValidateForm()
        ResetValidationState()

        ValidateRootDirectoryTextBox()
        ValidateFileExtensions()
        ValidateImportFileNameTemplateTextBox()
        ValidateFileMismatchOptionButtons()
    End Sub

    Private Sub ValidateRootDirectoryTextBox()
        AddControlToValidationList(RootFolderNameTextBox)

        ' An empty text box fails DirectoryExists and so gets the error.
        If Not My.Computer.FileSystem.DirectoryExists(RootFolderNameTextBox.Text) Then
            ErrorProvider.SetError(RootFolderNameTextBox, "Root directory must be a valid directory on the file system.")
        Else
            ErrorProvider.SetError(RootFolderNameTextBox, String.Empty)
        End If
    End Sub

    Private Sub ValidateFileExtensions()
        AddControlToValidationList(FileExtensionSelector)

        If FileExtensionSelector.IsValid() Then
            ErrorProvider.SetError(FileExtensionSelector, String.Empty)
        Else
            ErrorProvider.SetError(FileExtensionSelector, "No valid file types selected.  Check at least one box that has at least one valid file type.  Click Configure to associate file types.")
        End If
    End Sub

    ''' <summary>
    ''' Takes any Control so the check does not depend on one text box. Only the Valid case clears
    ''' the error; a result outside these cases leaves whatever error the control already has.
    ''' </summary>
    Private Sub ValidateImportFileNameTemplateTextBox(ByVal textBox As Control)
        AddControlToValidationList(textBox)

        Select Case FileNameMask.ValidateFileNameMask(textBox.Text)
            Case FileNameMask.FileNameMaskValidationResult.IsNullOrEmpty
                ErrorProvider.SetError(textBox, "Template can not be empty.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsZeroElements
                ErrorProvider.SetError(textBox, "Template must contain at least one data element.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsInvalidMaskElements
                ErrorProvider.SetError(textBox, "Template contains one or more invalid data elements.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsInvalidCharacters
                ErrorProvider.SetError(textBox, "Template contains one or more invalid characters.  Please ensure \,/,:,?,*,<,> and | are not in this template.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsDuplicateMaskElements
                ErrorProvider.SetError(textBox, "Template can only contain one of each data element.  Please remove any duplicates.")

            Case FileNameMask.FileNameMaskValidationResult.Valid
                ErrorProvider.SetError(textBox, String.Empty)

        End Select

    End Sub

    Private Sub ValidateImportFileNameTemplateTextBox()
        ValidateImportFileNameTemplateTextBox(ImportFileNameTemplateTextBox)
    End Sub

    Private Sub ValidateFileMismatchOptionButtons()
        AddControlToValidationList(mismatchOptionSet)
        ' CheckedIndex is -1 when nothing is selected; with the three designer items the accepted
        ' range is 0 to 2.
        If ((mismatchOptionSet.CheckedIndex >= 0) And (mismatchOptionSet.CheckedIndex < mismatchOptionSet.Items.Count)) Then
            ErrorProvider.SetError(mismatchOptionSet, String.Empty)
        Else
            ErrorProvider.SetError(mismatchOptionSet, "Please select one option.")
        End If
    End Sub


    ''' <summary>
    ''' An empty error string means no error, and the first control with an error returns False. If
    ''' the list is empty because nothing has been validated, the result is True.
    ''' </summary>
    Private Function IsFormValid() As Boolean
        Dim controlToValidate As Control

        For Each controlToValidate In _ControlsToValidate
            If ErrorProvider.GetError(controlToValidate) <> String.Empty Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Errors are cleared before the list is emptied, so no icon stays on a control that would no
    ''' longer be tracked.
    ''' </summary>
    Private Sub ResetValidationState()
        Dim controlToReset As Control

        For Each controlToReset In _ControlsToValidate
            ErrorProvider.SetError(controlToReset, String.Empty)
        Next

        _ControlsToValidate.Clear()
    End Sub

#End Region

#Region "Instance Methods - Setup"

    Private Sub InitializeHelpProvider()
        ' The help file path is the application folder joined with the HelpFileName setting;
        ' FileExtensionSelector gets the same file with its own topic.
        Dim strHelpFile As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
        Me.HelpProvider.HelpNamespace = strHelpFile
        Me.FileExtensionSelector.HelpFileName = strHelpFile
        Me.FileExtensionSelector.HelpTopicId = "import_fromsongfilesandfolders_filetypes.htm"
    End Sub


    Friend Function GetFileExtensions() As String()
        Return Me.FileExtensionSelector.SelectedExtensions
    End Function

    ''' <summary>
    ''' Depends on the designer's item order: AlwaysPrompt, PromptOnMismatch, IgnoreMismatch. Index
    ''' 1 maps to PromptOnMismatch and 2 to IgnoreMismatch, while 0 and -1 both fall to
    ''' AlwaysPrompt. Reordering the items changes this mapping.
    ''' </summary>
    Friend Function GetProcessMethod() As ProcessMethodType
        Select Case mismatchOptionSet.CheckedIndex
            Case 1
                Return ProcessMethodType.PromptOnMismatch
            Case 2
                Return ProcessMethodType.IgnoreMismatch
            Case Else
                Return ProcessMethodType.AlwaysPrompt
        End Select
    End Function


    Private Sub ConfigureForm()

        ' Runs on Load and on every ImportTypeOptionSet change. Import disables the merge-options
        ' group and Merge enables it, and the button text keeps an access key in both modes.
        Select Case ImportOperation
            Case SyviRix.ValbeTro.FileAndFolderImporter.ImportOperationType.Import
                Me.Text = "Import File and Folder Names Into Song Book"

                MergeOptionsGroupBox.Enabled = False
                Me.ImportOrMergeButton.Text = "&Import"

            Case SyviRix.ValbeTro.FileAndFolderImporter.ImportOperationType.Merge
                Me.Text = "Merge File and Folder Names Into Song Book"
                MergeOptionsGroupBox.Enabled = True
                Me.ImportOrMergeButton.Text = "&Merge"

        End Select

        ' The selector's data file is set again each time the mode is configured.
        Me.FileExtensionSelector.SetDataFileName(GetResolvedDataFilePath("DefaultExtensions.csv"))
    End Sub

    ''' <summary>
    ''' Runs after ConfigureForm on Load and replaces the designer defaults, where only karaoke is
    ''' checked, with the saved flags.
    ''' </summary>
    Private Sub LoadSettings()

        Me.FileExtensionSelector.IsKaraokeChecked = (My.Settings.SearchKaraokeFiles)
        Me.FileExtensionSelector.IsMusicChecked = (My.Settings.SearchMusicFiles)
        Me.FileExtensionSelector.IsVideoChecked = (My.Settings.SearchVideoFiles)
        Me.FileExtensionSelector.IsOtherChecked = (My.Settings.SearchOtherFiles)

    End Sub

    ''' <summary>
    ''' Called only after the whole form validates, so a cancelled dialog never reaches this Save.
    ''' Save writes all of My.Settings, including the bound values edited in this session.
    ''' </summary>
    Private Sub SaveSettings()
        My.Settings.SearchKaraokeFiles = Me.FileExtensionSelector.IsKaraokeChecked
        My.Settings.SearchMusicFiles = Me.FileExtensionSelector.IsMusicChecked
        My.Settings.SearchVideoFiles = Me.FileExtensionSelector.IsVideoChecked
        My.Settings.SearchOtherFiles = Me.FileExtensionSelector.IsOtherChecked
        My.Settings.Save()

    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Sets the folder dialog's description at run time so it can include the resolved application
    ''' name.
    ''' </summary>
    Private Sub FileNameImportOptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

        RootSearchFolderDialog.Description = "Select the base folder to begin the import.   " & GetResolvedApplicationName() & " will search for song files in this folder and all subfolders."
        ConfigureForm()

        LoadSettings()
    End Sub

    ''' <summary>
    ''' Validates every section together. On success it saves the settings, sets DialogResult to OK
    ''' and closes; otherwise the error icons stay on the controls that failed.
    ''' </summary>
    Private Sub MergeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportOrMergeButton.Click
        ValidateForm()

        If (IsFormValid()) Then

            g_EventLogger.AddEntry("Import options are validated for entire import form.")

            SaveSettings()

            DialogResult = Windows.Forms.DialogResult.OK
            Close()

            ' UI must be updated (by doing events) so that the form busy message can go away IMMEDIATELY
            Application.DoEvents()
        Else
            MessageBox.Show("Please correct all errors on this form before continuing.", "Please Correct Errors", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The designer also gives this button DialogResult.Cancel and makes it the form's
    ''' CancelButton; the handler sets the same result explicitly.
    ''' </summary>
    Private Sub CancelMergeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelMergeButton.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        ' The dialog starts at the current folder only when that folder exists; otherwise it opens
        ' at its default.
        If Me.RootFolderNameTextBox.Text <> "" And My.Computer.FileSystem.DirectoryExists(Me.RootFolderNameTextBox.Text) Then
            RootSearchFolderDialog.SelectedPath = Me.RootFolderNameTextBox.Text
        End If

        If (RootSearchFolderDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Me.RootFolderNameTextBox.Text = RootSearchFolderDialog.SelectedPath
            ' Only the root folder is checked again here, so its error icon updates at once
            ' without touching the other sections.
            ValidateRootDirectoryTextBox()
        End If
    End Sub

    Private Sub ChangeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeButton.Click
        Dim editImportFileNameTemplateForm As EditImportFileNameTemplateForm

        ' Only the root folder is validated, because the template editor is built from it. An
        ' error on any other section does not block the editor.
        ResetValidationState()
        ValidateRootDirectoryTextBox()

        If (IsFormValid()) Then

            g_EventLogger.AddEntry("Import options verified...entering import template editor.")

            editImportFileNameTemplateForm = New EditImportFileNameTemplateForm(RootFolderNameTextBox.Text, ImportFileNameTemplateTextBox.Text)

            If editImportFileNameTemplateForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The template text box is read-only, so this is the UI's only way to change the
                ' template. An empty result from the editor keeps the old template.
                If Not (String.IsNullOrEmpty(editImportFileNameTemplateForm.ImportFileNameMask)) Then
                    ImportFileNameTemplateTextBox.Text = editImportFileNameTemplateForm.ImportFileNameMask

                    g_EventLogger.AddEntry(String.Format("Import template editor closed.  Import template set to '{0}'.", ImportFileNameTemplateTextBox.Text))
                End If
            Else
                g_EventLogger.AddEntry("Import template editor canceled.")
            End If
            Application.DoEvents()
        Else
            MessageBox.Show("Please correct all errors before attempting to modify the Import Song File Name Template.", "Please Correct Errors", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub extentionCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValidateFileExtensions()
    End Sub

    ''' <summary>
    ''' Gives the Browse button focus when the form is first shown.
    ''' </summary>
    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.BrowseButton.Focus()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on the Validated event, which fires when focus leaves
    ''' the option set, and checks only that control.
    ''' </summary>
    Private Sub mismatchOptionSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mismatchOptionSet.Validated
        ValidateFileMismatchOptionButtons()
    End Sub

    ''' <summary>
    ''' Switching between Import and Merge updates the title, the button text and the merge-options
    ''' group at once.
    ''' </summary>
    Private Sub ImportTypeOptionSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportTypeOptionSet.ValueChanged
        ConfigureForm()
    End Sub

#End Region

End Class
