Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ApplicationFramework.Misc
Imports SyviRix.FileProcessing

''' <summary>
''' Collects the choices for bringing song files into the song book and hands them back through
''' read-only properties after the dialog closes with OK. Files arrive through the open-file dialog
''' or by drag and drop, and each is kept in the list view keyed by its full path. Validation state
''' lives in the ErrorProvider and _ControlsToValidate: each validator registers its control and
''' sets or clears its error, and IsFormValid checks only the registered controls. ConfigureForm
''' runs on Load and on every Import/Merge change; it relabels the form and loads the icon table
''' that AddFileNameToList reads. The option sets, check boxes and template box are bound to
''' My.MySettings.Default, so edits go straight into those settings.
''' </summary>
Public Class IndividualFileNameImportOptionsForm
    ''' <summary>
    ''' Tells callers which role the form plays; nothing in this class reads it, because the role
    ''' comes from the Import/Merge option set.
    ''' </summary>
    Friend Enum FormPurpose
        UseAsMergeForm
        UseAsImportForm
    End Enum

#Region " Properties "
    ''' <summary>
    ''' A list of files to be merged
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property FilesToImport() As Generic.List(Of String)
        Get
            ' Builds a new list on each call from the item keys, which hold full paths (the
            ' display text is only the file name), in list view order.
            Dim importList As New Generic.List(Of String)
            For Each fileItem As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.FilesToImportListView.Items
                importList.Add(fileItem.Key)
            Next
            Return importList
        End Get
    End Property

    Friend ReadOnly Property ImportFileNameMask() As String
        Get
            ' The text box is read-only, so this value changes only through ChangeButton_Click or
            ' through the bound ImportFileNameMask setting.
            Return Me.ImportFileNameTemplateTextBox.Text
        End Get
    End Property

    ''' <summary>
    ''' Get or set a value whether the current import operation is   Import or Merge
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property ImportOperation() As FileAndFolderImporter.ImportOperationType
        Get
            ' Anything other than the "Import" data value, including unexpected values, counts as
            ' Merge. No selection (Nothing) counts as Import.
            If Me.ImportTypeOptionSet.Value Is Nothing OrElse Me.ImportTypeOptionSet.Value.ToString() = "Import" Then
                Return FileAndFolderImporter.ImportOperationType.Import
            End If
            Return FileAndFolderImporter.ImportOperationType.Merge
        End Get
        Set(ByVal value As FileAndFolderImporter.ImportOperationType)
            ' Writes the data values defined on the option set's items; changing Value raises
            ' ValueChanged, which reruns ConfigureForm.
            Select Case value
                Case FileAndFolderImporter.ImportOperationType.Merge
                    Me.ImportTypeOptionSet.Value = "Merge"
                Case Else
                    Me.ImportTypeOptionSet.Value = "Import"
            End Select
        End Set
    End Property

    ''' <summary>
    ''' An object containing the options for how to handle a conflict when importing or merging data
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property MergeOptions() As FileAndFolderImporter.MergeOptionsType
        Get
            ' The check states are passed by position (ignore new, album, artist, song title), so
            ' this order must match the MergeOptionsType constructor.
            Dim optionValues As _
                            New FileAndFolderImporter.MergeOptionsType(Me.IgnoreNewCheckBox.Checked, _
                                                       Me.PreferNewAlbumCheckBox.Checked, _
                                                        Me.PreferNewArtistCheckBox.Checked, _
                                                        Me.PreferNewSongTitleCheckBox.Checked)
            Return optionValues
        End Get
    End Property
#End Region

#Region "Control State and Validation Properties and Methods"
    ''' <summary>
    ''' Holds the controls checked by the latest validation pass. ResetValidationState empties it,
    ''' and the validators refill it, so IsFormValid never looks at a control from an older pass.
    ''' </summary>
    Private _ControlsToValidate As New Generic.List(Of Windows.Forms.Control)

    Private Sub AddControlToValidationList(ByVal controlToValidate As Windows.Forms.Control)
        ' Skips a control that is already listed, so a validator run several times, such as
        ' ValidateFileToImportList after each add, adds its control only once.
        If Not _ControlsToValidate.Contains(controlToValidate) Then _ControlsToValidate.Add(controlToValidate)
    End Sub

#Region "Validate Form"

    ''' <summary>
    ''' Clears the old errors first so that stale messages cannot block OK, then validates the file
    ''' list, the template and the mismatch choice.
    ''' </summary>
    Private Sub ValidateForm()
        Me.ResetValidationState()
        Me.ValidateFileToImportList()
        Me.ValidateImportFileNameTemplateTextBox()
        Me.ValidateFileMismatchOptionButtons()
    End Sub

    Private Sub ValidateFileToImportList()
        Me.AddControlToValidationList(Me.FilesToImportListView)

        ' An empty list and a list with missing files get different messages. Every item is
        ' checked even after the first missing file.
        If Me.FilesToImportListView.Items.Count > 0 Then
            Dim allFilesExist As Boolean = True
            For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.FilesToImportListView.Items
                If Not My.Computer.FileSystem.FileExists(item.Key) Then
                    allFilesExist = False
                End If
            Next
            If allFilesExist Then
                Me.ErrorProvider.SetError(FilesToImportListView, String.Empty)
            Else
                Me.ErrorProvider.SetError(FilesToImportListView, "At least one of your selected files for import does not exist.")
            End If
        Else
            Me.ErrorProvider.SetError(FilesToImportListView, "You must select at least one file to import.")
        End If
    End Sub

    Private Sub ValidateImportFileNameTemplateTextBox(ByVal textBox As Windows.Forms.Control)
        Me.AddControlToValidationList(textBox)

        ' Maps each FileNameMask validation result to its message; OK clears the error so
        ' IsFormValid accepts this control.
        Select Case FileNameMask.ValidateFileNameMask(textBox.Text)
            Case FileNameMask.FileNameMaskValidationResult.IsNullOrEmpty
                ErrorProvider.SetError(textBox, "Template can not be empty.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsZeroElements
                ErrorProvider.SetError(textBox, "Template must contain at least one data element.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsInvalidMaskElements
                ErrorProvider.SetError(textBox, "Template contains one or more invalid data elements.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsInvalidCharacters
                ErrorProvider.SetError(textBox, _
                                 "Template contains one or more invalid characters.  " & _
                                 "Please ensure \,/,:,?,*,<,> and | are not in this template.")

            Case FileNameMask.FileNameMaskValidationResult.ContainsDuplicateMaskElements
                ErrorProvider.SetError(textBox, "Template can only contain one of each data element.  Please remove any duplicates.")

            Case FileNameMask.FileNameMaskValidationResult.Valid
                ErrorProvider.SetError(textBox, String.Empty)
        End Select
    End Sub

    ''' <summary>
    ''' Validates the form's own template box; the overload taking a control does the work.
    ''' </summary>
    Private Sub ValidateImportFileNameTemplateTextBox()
        Me.ValidateImportFileNameTemplateTextBox(Me.ImportFileNameTemplateTextBox)
    End Sub

    Private Sub ValidateFileMismatchOptionButtons()
        Me.AddControlToValidationList(Me.MismatchOptionSet)

        ' Accepts only an index of an existing item. With the three items here, 0 to 2 pass, while
        ' -1 (nothing checked) or 3 shows the error.
        If Me.MismatchOptionSet.CheckedIndex >= 0 And _
                    Me.MismatchOptionSet.CheckedIndex < Me.MismatchOptionSet.Items.Count Then
            Me.ErrorProvider.SetError(Me.MismatchOptionSet, String.Empty)
        Else
            Me.ErrorProvider.SetError(MismatchOptionSet, "Please select one option.")
        End If
    End Sub

#End Region

    Private Function IsFormValid() As Boolean
        ' A control whose error text is not empty makes the whole form invalid; controls outside
        ' the list are never checked.
        For Each ctl As Windows.Forms.Control In _ControlsToValidate
            If Not Me.ErrorProvider.GetError(ctl) = String.Empty Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub ResetValidationState()
        ' Clears each listed control's error before forgetting it, so no error icon is left on a
        ' control that is no longer validated.
        For Each controlToReset As Windows.Forms.Control In Me._ControlsToValidate
            ErrorProvider.SetError(controlToReset, String.Empty)
        Next
        Me._ControlsToValidate.Clear()
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' InitializeComponent must run first, because it creates AddFilesDialog and HelpProvider,
    ''' which the next steps use.
    ''' </summary>
    Friend Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Sets HelpNamespace; the help keyword and topic navigator were set earlier in
        ' InitializeComponent.
        Me.InitializeHelpProvider()

        ''Select the last music folder used if available...
        Me.AddFilesDialog.InitialDirectory = _
                        IIf(String.IsNullOrEmpty(My.MySettings.Default.IndividualFileImportDefaultFolder), _
                        My.Computer.FileSystem.SpecialDirectories.MyMusic, _
                        My.MySettings.Default.IndividualFileImportDefaultFolder).ToString()

    End Sub

    ''' <summary>
    ''' Builds on the default constructor, then replaces its starting folder only when the given
    ''' folder is non-empty and exists. Otherwise the saved or My Music folder stays.
    ''' </summary>
    Friend Sub New(ByVal defaultImportFolder As String)
        Me.New()

        ''Use the given folder if it exists...
        If Not String.IsNullOrEmpty(defaultImportFolder) AndAlso My.Computer.FileSystem.DirectoryExists(defaultImportFolder) Then
            Me.AddFilesDialog.InitialDirectory = defaultImportFolder
        End If
    End Sub

    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1804")> _
    Private Sub InitializeHelpProvider()
        Dim helpFileName As String = My.Application.Info.DirectoryPath
        ' The help file is looked for in the application's own folder, under the name stored in
        ' the HelpFileName setting.
        helpFileName = System.IO.Path.Combine(helpFileName, My.Settings.HelpFileName)
        Me.HelpProvider.HelpNamespace = helpFileName
    End Sub

    Private Sub ConfigureForm()
        ' Reads the mode from the option set, so the captions and the state of the merge options
        ' always follow the current choice.
        Dim currentOperation As FileAndFolderImporter.ImportOperationType = Me.ImportOperation

        Select Case currentOperation
            Case FileAndFolderImporter.ImportOperationType.Import
                Me.Text = "Import File and Folder Names Into Song Book"
                Me.FilesToImportGroupBox.Text = "List of Files to Import"
                ' Merge options apply only when merging, so they are disabled while importing.
                Me.MergeOptionsGroupBox.Enabled = False
                Me.ImportOrMergeButton.Text = "&Import"
            Case FileAndFolderImporter.ImportOperationType.Merge
                Me.Text = "Merge File and Folder Names Into Song Book"
                Me.FilesToImportGroupBox.Text = "List of Files to Merge"
                Me.MergeOptionsGroupBox.Enabled = True
                Me.ImportOrMergeButton.Text = "&Merge"
        End Select

        ' AddFileNameToList looks up icons in this table, so files can only be added after this
        ' runs. Load runs it before the user can add files.
        _IconsInfo = FileTypeIcon.RegisteredFileType.GetFileTypeAndIcon()
        Me.AddFilesDialog.Filter = Utilities.GetFileDialogFilter()
    End Sub

    Friend Function GetProcessMethod() As ProcessMethodType
        ' Depends on the item order set in the designer (always prompt, prompt on mismatch,
        ' ignore). For example, index 2 gives Ignore, while -1 falls through to AlwaysPrompt.
        ' Reordering the items changes the mapping.
        Select Case Me.MismatchOptionSet.CheckedIndex
            Case 1
                Return ProcessMethodType.PromptOnMismatch
            Case 2
                Return ProcessMethodType.IgnoreMismatch
            Case Else
                Return ProcessMethodType.AlwaysPrompt
        End Select
    End Function

    ''' <summary>
    ''' Used for the open-file dialog's selection.
    ''' </summary>
    Private Sub AddFileNamesToList(ByVal fileNames As String())
        For Each file As String In fileNames
            AddFileNameToList(file)
        Next
    End Sub

    ''' <summary>
    ''' Used for the file list dropped onto the list view.
    ''' </summary>
    Private Sub AddFileNamesToList(ByVal fileNames As Collections.Specialized.StringCollection)
        For Each file As String In fileNames
            AddFileNameToList(file)
        Next
    End Sub

    Private Sub AddFileNameToList(ByVal filename As String)
        ' Empty names and paths already in the list are skipped, so adding or dropping the same
        ' file twice leaves a single item.
        If Not String.IsNullOrEmpty(filename) AndAlso Not ImportFileListContains(filename) Then
            Dim newItem As New Infragistics.Win.UltraWinListView.UltraListViewItem( _
                                            System.IO.Path.GetFileName(filename), Nothing)
            ' The full path goes in Key, which validation, FilesToImport and the duplicate check
            ' read; the visible text is only the file name.
            newItem.Key = filename

            Try
                ' Extensions are lowered to match the table, so "C:\Songs\Track.CDG" looks up
                ' ".cdg". A missing key gives Nothing from the Hashtable, ToString then throws,
                ' and the catch handles it.
                Dim ext As String = System.IO.Path.GetExtension(filename).ToLower()
                Dim iconLoc As String = _IconsInfo(ext).ToString()
                If Not String.IsNullOrEmpty(iconLoc) Then
                    Using thisIcon As Icon = FileTypeIcon.RegisteredFileType.ExtractIconFromFile(iconLoc, False)
                        newItem.Appearance.Image = thisIcon.ToBitmap()
                    End Using
                End If
            Catch ex As Exception
                ' An icon failure is only logged; the item is still added below, with no image of
                ' its own.
                ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, "An error occured while retrieving an icon for a file time during individual file import.")
            End Try

            Me.FilesToImportListView.Items.Add(newItem)
        End If
    End Sub

    Private Function ImportFileListContains(ByVal key As String) As Boolean
        ' Compares the whole path against each key, a linear scan on every add.
        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.FilesToImportListView.Items
            If item.Key = key Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub ResetFileNamesList()
        Me.FilesToImportListView.Items.Clear()
    End Sub

    Private _IconsInfo As Collections.Hashtable
#End Region

#Region "Private UI Event Handlers"
    Private Sub FileNameImportOptionsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Replaces the icon set in InitializeComponent with the application icon.
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
        ' Captions, icon table and file filter are set here, before the user can add files.
        Me.ConfigureForm()
    End Sub

    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs once the form is visible, so focus lands on Add Files rather than the first control
        ' in tab order.
        Me.AddFilesButton.Focus()
    End Sub

    Private Sub IndividualFileNameImportOptionsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stores the folder of the last file accepted in the open-file dialog, which the default
        ' constructor reads next time. Files only dropped on the list do not change it, because
        ' FileName stays empty.
        If Not String.IsNullOrEmpty(Me.AddFilesDialog.FileName) Then
            My.Settings.IndividualFileImportDefaultFolder = System.IO.Path.GetDirectoryName(Me.AddFilesDialog.FileName)
        End If
    End Sub

    Private Sub MergeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportOrMergeButton.Click
        ' Validates everything at once, so errors appear even on controls the user never touched.
        Me.ValidateForm()
        If Me.IsFormValid() Then
            ApplicationGlobals.g_EventLogger.AddEntry("Import options are validated for entire import form.")
            ' The caller reads FilesToImport, ImportFileNameMask, ImportOperation, MergeOptions
            ' and GetProcessMethod after seeing OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
            Windows.Forms.Application.DoEvents()
        Else
            ' The ErrorProvider icons beside the controls show which fields need fixing.
            System.Windows.Forms.MessageBox.Show("Please correct all errors on this form before continuing.", _
                "Please Correct Errors", Windows.Forms.MessageBoxButtons.OK, _
                Windows.Forms.MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub CancelMergeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelMergeButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddFilesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFilesButton.Click
        ' Cancel or an empty selection leaves the list and starting folder as they were.
        If Me.AddFilesDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso _
                    Me.AddFilesDialog.FileNames.Length > 0 Then
            Me.AddFileNamesToList(Me.AddFilesDialog.FileNames)
            ' Only the file list is revalidated, so its error icon updates at once without
            ' checking the other controls.
            Me.ValidateFileToImportList()
            ' With several files selected, FileName is the first one, so the dialog next opens in
            ' that file's folder.
            Me.AddFilesDialog.InitialDirectory = System.IO.Path.GetDirectoryName(AddFilesDialog.FileName)
        End If
    End Sub

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        Me.ResetFileNamesList()
        ' The error is cleared so that an empty list shows no icon until the next validation.
        Me.ErrorProvider.SetError(Me.FilesToImportListView, String.Empty)
    End Sub

    Private Sub ChangeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeButton.Click
        Dim defaultFolder As String
        ' The template editor starts in the folder of the first listed file, or in My Music when
        ' the list is empty.
        If Me.FilesToImportListView.Items.Count > 0 Then
            Dim defaultFile As String = Me.FilesToImportListView.Items(0).Key
            defaultFolder = System.IO.Path.GetDirectoryName(defaultFile)
        Else
            defaultFolder = My.Computer.FileSystem.SpecialDirectories.MyMusic
        End If

        ApplicationGlobals.g_EventLogger.AddEntry("Entering import template editor.")

        Dim fileNameChangeForm As New EditImportFileNameTemplateForm(defaultFolder, Me.ImportFileNameTemplateTextBox.Text)
        If fileNameChangeForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' An empty template from the editor is ignored, so OK with a blank mask keeps the old
            ' template. The binding copies a new text into the ImportFileNameMask setting.
            If Not String.IsNullOrEmpty(fileNameChangeForm.ImportFileNameMask) Then
                Me.ImportFileNameTemplateTextBox.Text = fileNameChangeForm.ImportFileNameMask
                ApplicationGlobals.g_EventLogger.AddEntry(String.Format("Import template editor closed.  Import template set to '{0}'.", Me.ImportFileNameTemplateTextBox.Text))
            End If
        Else
            ApplicationGlobals.g_EventLogger.AddEntry("Import template editor canceled.")
        End If
    End Sub

    Private Sub FilesToImportListView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FilesToImportListView.DragDrop
        ' Only file drops are handled; other dragged data is ignored here, and DragEnter refuses
        ' it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim CatalogFileList As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' Duplicates and empty names are filtered out as for the open-file dialog.
            AddFileNamesToList(CatalogFileList)
            Me.ValidateFileToImportList()
        End If
    End Sub

    Private Sub FilesToImportListView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FilesToImportListView.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Copy shows the user that the files are copied into the list; None blocks the drop.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ImportTypeOptionSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportTypeOptionSet.ValueChanged
        ' Switching between Import and Merge relabels the form and enables or disables the merge
        ' options at once.
        Me.ConfigureForm()
    End Sub

    ''' <summary>
    ''' Handles Validated despite its name, so it runs when the option set loses focus, not on every
    ''' change of selection.
    ''' </summary>
    Private Sub MismatchOptionSet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MismatchOptionSet.Validated
        Me.ValidateFileMismatchOptionButtons()
    End Sub

#End Region

End Class
