Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.IO
Imports Infragistics.Win
Imports SyviRix.FileProcessing

''' <summary>
''' A user control that lets the user pick one example song file, mark which parts of its name are
''' artist, title, album, track number or data to skip, and turns that name into a file-name mask.
''' Validation state is kept in the ErrorProvider rather than in fields. The checks that decide
''' whether a mask can be built read those stored errors, so the per-control Validating and
''' CheckedChanged handlers must keep them current.
''' </summary>
<CLSCompliant(True)> _
Public Class FileNameMaskGenerator
    Inherits System.Windows.Forms.UserControl
    Implements IImportFileNameMaskEditor

    ''' <summary>
    ''' Full path of the example song file. It is set only by SetTestSongFileName after an existence
    ''' check, or emptied in design mode. Every validation step checks again that the file exists,
    ''' because it can vanish after it was chosen.
    ''' </summary>
    Private _ExampleSongFileNameAndPath As String
    ''' <summary>
    ''' Folder used to guess an example file and as the browse dialog's starting folder. It stays
    ''' Nothing until SetRootDirectory runs, and is empty after SetRootDirectory gets an empty value
    ''' or runs in design mode.
    ''' </summary>
    Private _RootDirectory As String

    ''' <summary>
    ''' The getter returns an empty string instead of throwing when input is invalid. It checks
    ''' validity before calling GetGeneratedFileNameMaskString, so the InvalidOperationException
    ''' there is never reached from here. Assigning a value has no effect.
    ''' </summary>
    Public Property ImportFileNameMask() As String Implements IImportFileNameMaskEditor.ImportFileNameMask
        Get
            If DesignMode = False AndAlso IsUserInputCurrentlyValid() Then
                Return GetGeneratedFileNameMaskString()
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            ' do nothing when set; property is read only
        End Set
    End Property

    Public ReadOnly Property TestSongFileName() As String Implements IImportFileNameMaskEditor.TestSongFileName
        Get
            Return _ExampleSongFileNameAndPath
        End Get
    End Property

    ''' <summary>
    ''' A fixed message; it never names the specific field in error.
    ''' </summary>
    Public ReadOnly Property InvalidUserInputMessage() As String Implements IImportFileNameMaskEditor.InvalidUserInputMessage
        Get
            Return "Please correct errors before continuing."
        End Get
    End Property

    ''' <summary>
    ''' Setting this goes through SetTestSongFileName, so it refreshes suggestions, checkboxes and
    ''' the preview. A missing file raises ArgumentException. A null or empty value is ignored
    ''' silently and keeps the previous file.
    ''' </summary>
    Public Property BaseSongFileName() As String
        Get
            Return _ExampleSongFileNameAndPath
        End Get
        Set(ByVal value As String)
            SetTestSongFileName(value)
        End Set
    End Property

    ''' <summary>
    ''' Starts from the example file name without its extension and swaps each marked piece of text
    ''' for a tag. The order is fixed: artist, title, album, track, then the two ignore fields.
    ''' StringBuilder.Replace swaps every occurrence, so text found twice becomes two tags;
    ''' ValidateFileNameMaskPreview is where such a repeat shows up. For example, with "Queen -
    ''' Bohemian Rhapsody - 05" and artist, title and track filled in, the result is the artist tag,
    ''' " - ", the title tag, " - ", then the track tag.
    ''' </summary>
    Public Function GetGeneratedFileNameMaskString() As String
        If IsUserInputCurrentlyValid() Then
            Dim fileNameMaskBuilder As New Text.StringBuilder(Path.GetFileNameWithoutExtension(_ExampleSongFileNameAndPath))
            ProcessDataElement(fileNameMaskBuilder, IsArtistPresentCheckEditor, IgnoreArtistCheckEditor, ArtistComboEditor, FileNameMask.ArtistElement)
            ProcessDataElement(fileNameMaskBuilder, IsTitlePresentCheckEditor, IgnoreTitleCheckEditor, TitleComboEditor, FileNameMask.TitleElement)
            ProcessDataElement(fileNameMaskBuilder, IsAlbumPresentCheckEditor, IgnoreAlbumCheckEditor, AlbumComboEditor, FileNameMask.AlbumElement)
            ' The track number has no per-element ignore box, so the overload without one is used
            ' and the track is always tagged when it is present.
            ProcessDataElement(fileNameMaskBuilder, IsTrackNumberPresentCheckEditor, TrackNumberComboEditor, FileNameMask.TrackNumberElement)
            ' The two free ignore fields have no data tag of their own; their text becomes the
            ' ignore tag.
            ProcessDataElement(fileNameMaskBuilder, IgnoreData1CheckEditor, IgnoreData1ComboEditor)
            ProcessDataElement(fileNameMaskBuilder, IgnoreData2CheckEditor, IgnoreData2ComboEditor)
            Return fileNameMaskBuilder.ToString
        Else
            ' Both internal callers check IsUserInputCurrentlyValid first, so only outside callers
            ' that skip that check can hit this exception.
            Throw New InvalidOperationException("Cannot generate file name mask unless all user input is valid.")
        End If
    End Function

    ''' <summary>
    ''' Wraps the generated string; it throws the same InvalidOperationException when input is
    ''' invalid.
    ''' </summary>
    Public Function GetGeneratedFileNameMask() As FileNameMask
        Return New FileNameMask(GetGeneratedFileNameMaskString)
    End Function

    ''' <summary>
    ''' Overload for the free ignore fields: here the checkbox means "ignore this text", and the
    ''' matched text is replaced by the ignore tag.
    ''' </summary>
    Private Sub ProcessDataElement(ByRef fileNameMaskBuilder As System.Text.StringBuilder, ByVal isElementPresentCheckBox As UltraWinEditors.UltraCheckEditor, ByVal elementTextBox As UltraWinEditors.UltraComboEditor)
        If isElementPresentCheckBox.Checked AndAlso String.IsNullOrEmpty(elementTextBox.Text) = False AndAlso IsTextContainedWithinTag(fileNameMaskBuilder, elementTextBox.Text) = False Then
            fileNameMaskBuilder.Replace(elementTextBox.Text, FileNameMask.IgnoreElement)
        End If
    End Sub

    ''' <summary>
    ''' Passing Nothing for the ignore box sends the element down the "not ignored" branch of the
    ''' main overload.
    ''' </summary>
    Private Sub ProcessDataElement(ByRef fileNameMaskBuilder As System.Text.StringBuilder, ByVal isElementPresentCheckBox As UltraWinEditors.UltraCheckEditor, ByVal elementTextBox As UltraWinEditors.UltraComboEditor, ByVal elementTag As String)
        ProcessDataElement(fileNameMaskBuilder, isElementPresentCheckBox, Nothing, elementTextBox, elementTag)
    End Sub

    ''' <summary>
    ''' There are three outcomes. If the element is unchecked or empty, the builder is left
    ''' untouched. If it is checked and not ignored, its text becomes its own tag. If it is checked
    ''' and ignored, its text becomes the ignore tag. Ignored elements are still replaced so the
    ''' mask keeps the shape of the file name.
    ''' </summary>
    Private Sub ProcessDataElement(ByRef fileNameMaskBuilder As System.Text.StringBuilder, ByVal isElementPresentCheckBox As UltraWinEditors.UltraCheckEditor, ByVal ignoreElementCheckBox As UltraWinEditors.UltraCheckEditor, ByVal elementTextBox As UltraWinEditors.UltraComboEditor, ByVal elementTag As String)
        If isElementPresentCheckBox.Checked AndAlso String.IsNullOrEmpty(elementTextBox.Text) = False Then
            If ignoreElementCheckBox Is Nothing OrElse ignoreElementCheckBox.Checked = False Then
                ' Skipping text that sits inside an already inserted tag stops a later element
                ' from overwriting characters of a tag written by an earlier one.
                If IsTextContainedWithinTag(fileNameMaskBuilder, elementTextBox.Text) = False Then
                    fileNameMaskBuilder.Replace(elementTextBox.Text, elementTag)
                End If
            ElseIf IsTextContainedWithinTag(fileNameMaskBuilder, elementTextBox.Text) = False Then
                fileNameMaskBuilder.Replace(elementTextBox.Text, FileNameMask.IgnoreElement)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decides whether the last occurrence of the text lies inside a brace-delimited tag. It takes
    ''' the prefix before that occurrence; if the prefix's last "{" comes after its last "}", a tag
    ''' is still open. For example, in "{xy} - Love" the text "y" has the prefix "{", which is open,
    ''' so the result is True. The text "Love" has the prefix "{xy} - ", whose last "{" (index 0)
    ''' comes before its last "}" (index 3), so the result is False. Earlier occurrences are not
    ''' examined.
    ''' </summary>
    Private Function IsTextContainedWithinTag(ByVal workingFileNameMask As System.Text.StringBuilder, ByVal text As String) As Boolean
        Dim workingFileNameMaskString As String = workingFileNameMask.ToString

        ' If the text is absent, or there is no "{" anywhere yet, the text cannot be inside a tag.
        If workingFileNameMaskString.Contains(text) AndAlso workingFileNameMaskString.Contains("{") Then
            Dim lastElementMatchStartIndex As Integer = workingFileNameMaskString.LastIndexOf(text)
            Dim fileNameMaskToMatchStartIndex As String = workingFileNameMaskString.Substring(0, lastElementMatchStartIndex)

            If fileNameMaskToMatchStartIndex.Contains("{") Then
                If fileNameMaskToMatchStartIndex.Contains("}") Then
                    If fileNameMaskToMatchStartIndex.LastIndexOf("{") > fileNameMaskToMatchStartIndex.LastIndexOf("}") Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    ' An opening brace with no closing brace before the match means the match is
                    ' inside an unfinished tag.
                    Return True
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Opens the file dialog in the root directory and preselects the current example file if it
    ''' still exists.
    ''' </summary>
    Private Sub SetExampleFileFromUserInput()
        ExampleSongFileOpenFileDialog.InitialDirectory = GetRootDirectory()

        If My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            ExampleSongFileOpenFileDialog.FileName = _ExampleSongFileNameAndPath
        End If

        ' Cancel leaves everything unchanged. The checkboxes are reset before the new file is
        ' assigned because loading the file auto-checks boxes for found suggestions. Resetting
        ' afterwards would undo that.
        If ExampleSongFileOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ResetCheckBoxes()
            BaseSongFileName = ExampleSongFileOpenFileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' When input is invalid, the preview shows a placeholder and its duplicate-tag error is
    ''' cleared so that a stale warning does not remain beside the placeholder.
    ''' </summary>
    Private Sub UpdateFileNameTemplatePreview()
        If IsUserInputCurrentlyValid() Then
            FileNameTemplatePreviewTextEditor.Text = GetGeneratedFileNameMaskString()
            ' This validates the same mask again; ValidateFileNameMaskPreview builds it a second
            ' time.
            ValidateFileNameMaskPreview()
        Else
            FileNameTemplatePreviewTextEditor.Text = "<Error - Unable to generate template preview>"
            ClearError(Me.FileNameTemplatePreviewTextEditor)
        End If
    End Sub

    ''' <summary>
    ''' Returns the first file in the folder's top level that matches one of these six patterns, or
    ''' an empty string. The dialog filter also accepts .bin files, but a folder holding only .bin
    ''' files yields no guess here.
    ''' </summary>
    Private Shared Function GetGuessedExampleSongFileName(ByVal rootDirectoryToSearch) As String
        If String.IsNullOrEmpty(rootDirectoryToSearch) Then
            Return String.Empty
        End If

        If My.Computer.FileSystem.DirectoryExists(rootDirectoryToSearch) Then
            Dim filesInDirectory As ReadOnlyCollection(Of String)
            Dim importFileFormats() As String = New String() {"*.zip", "*.cdg", "*.mcg", "*.mp3", "*.wav", "*.wma"}

            filesInDirectory = My.Computer.FileSystem.GetFiles(rootDirectoryToSearch, FileIO.SearchOption.SearchTopLevelOnly, importFileFormats)

            ' Takes the first entry in the order GetFiles returns; the list is not sorted here.
            If filesInDirectory.Count >= 1 Then
                Return filesInDirectory(0)
            Else
                Return String.Empty
            End If
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Focus goes to the artist field, the first data field in step 2.
    ''' </summary>
    Public Sub SetFocus() Implements IImportFileNameMaskEditor.SetFocus
        ArtistComboEditor.Focus()
    End Sub

    ''' <summary>
    ''' An existing folder is stored and used to guess an example file. A missing folder raises
    ''' ArgumentException. An empty value, or design mode, clears the stored folder.
    ''' </summary>
    Public Sub SetRootDirectory(ByVal value As String) Implements IImportFileNameMaskEditor.SetRootDirectory
        If DesignMode = False And String.IsNullOrEmpty(value) = False Then
            If My.Computer.FileSystem.DirectoryExists(value) Then
                _RootDirectory = value

                ' When no importable file is found, the guess is empty, so SetTestSongFileName
                ' does nothing and any earlier example file stays selected.
                BaseSongFileName = GetGuessedExampleSongFileName(_RootDirectory)
            Else
                Throw New ArgumentException(String.Format("{0} does not exist.", value), "value")
            End If
        Else
            _RootDirectory = String.Empty
        End If
    End Sub

    Public Function GetRootDirectory() As String Implements IImportFileNameMaskEditor.GetRootDirectory
        Return _RootDirectory
    End Function

    ''' <summary>
    ''' Null or empty input is ignored, a missing file throws, and design mode only clears the path.
    ''' The refresh order matters: steps 2 to 4 are enabled first, the file error is cleared,
    ''' suggestions are filled (which may check boxes), and only then is the preview built.
    ''' </summary>
    Public Sub SetTestSongFileName(ByVal fileName As String) Implements IImportFileNameMaskEditor.SetTestSongFileName
        If DesignMode = False Then
            If String.IsNullOrEmpty(fileName) = False Then
                If My.Computer.FileSystem.FileExists(fileName) Then
                    _ExampleSongFileNameAndPath = fileName

                    ConfigureUserControl()
                    ValidateFileName()
                    ' Checking boxes here fires IsDataPresentCheckEditor_CheckedChanged, so combos
                    ' are re-enabled and the preview is refreshed while population is still
                    ' running.
                    PopulateDataSuggestionComboBoxes()
                    UpdateFileNameTemplatePreview()
                Else
                    Throw New ArgumentException(String.Format("{0} must be a valid file that exists on the file system.", fileName), "value")
                End If
            End If
        Else
            _ExampleSongFileNameAndPath = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Combo enabling is updated only when a valid file is selected; otherwise steps 2 to 4 are
    ''' disabled and the combos keep their previous state.
    ''' </summary>
    Private Sub ConfigureUserControl()
        If ConfigureSongFileTextBox() Then
            ConfigureDataComboBoxes()
            ConfigureIgnoreDataComboBoxes()
        End If
    End Sub

    ''' <summary>
    ''' Each assignment fires a CheckedChanged handler, so the preview is recomputed several times
    ''' against the old file before the new one is set.
    ''' </summary>
    Private Sub ResetCheckBoxes()
        IsArtistPresentCheckEditor.Checked = False
        IgnoreArtistCheckEditor.Checked = False
        IsTitlePresentCheckEditor.Checked = False
        IgnoreTitleCheckEditor.Checked = False
        IsAlbumPresentCheckEditor.Checked = False
        IgnoreAlbumCheckEditor.Checked = False
        IsTrackNumberPresentCheckEditor.Checked = False
        IgnoreData1CheckEditor.Checked = False
        IgnoreData2CheckEditor.Checked = False
    End Sub

    Private Sub DisableStep2AndUpGroupBoxes()
        DetermineSongDataGroupBox.Enabled = False
        DetermineOtherDataGroupBox.Enabled = False
        VerifyFileNameTemplateGroupBox.Enabled = False
    End Sub

    Private Sub EnableStep2AndUpGroupBoxes()
        DetermineSongDataGroupBox.Enabled = True
        DetermineOtherDataGroupBox.Enabled = True
        VerifyFileNameTemplateGroupBox.Enabled = True
    End Sub

    Private Sub ConfigureDataComboBoxes()
        ConfigureArtistComboBox()
        ConfigureTitleComboBox()
        ConfigureAlbumComboBox()
        ConfigureTrackNumberComboBox()
    End Sub

    Private Sub ConfigureArtistComboBox()
        ConfigureDataComboEditor(IsArtistPresentCheckEditor, ArtistComboEditor)
    End Sub

    Private Sub ConfigureTitleComboBox()
        ConfigureDataComboEditor(IsTitlePresentCheckEditor, TitleComboEditor)
    End Sub

    Private Sub ConfigureAlbumComboBox()
        ConfigureDataComboEditor(IsAlbumPresentCheckEditor, AlbumComboEditor)
    End Sub

    Private Sub ConfigureTrackNumberComboBox()
        ConfigureDataComboEditor(IsTrackNumberPresentCheckEditor, TrackNumberComboEditor)
    End Sub

    ''' <summary>
    ''' A disabled editor keeps its text, but ProcessDataElement and the validators ignore it
    ''' because they test the checkbox, not the editor.
    ''' </summary>
    Private Sub ConfigureDataComboEditor(ByVal checkBox As UltraWinEditors.UltraCheckEditor, ByVal editor As UltraWinEditors.UltraComboEditor)
        If checkBox.Checked Then
            editor.Enabled = True
        Else
            editor.Enabled = False
        End If
    End Sub

    Private Sub ConfigureIgnoreDataComboBoxes()
        ConfigureIgnoreData1ComboBox()
        ConfigureIgnoreData2ComboBox()
    End Sub

    Private Sub ConfigureIgnoreData1ComboBox()
        ConfigureDataComboEditor(IgnoreData1CheckEditor, IgnoreData1ComboEditor)
    End Sub

    Private Sub ConfigureIgnoreData2ComboBox()
        ConfigureDataComboEditor(IgnoreData2CheckEditor, IgnoreData2ComboEditor)
    End Sub

    ''' <summary>
    ''' Shows only the file name, without the folder, and returns whether the later steps can be
    ''' used. Callers skip combo configuration when it returns False.
    ''' </summary>
    Private Function ConfigureSongFileTextBox() As Boolean
        ' Check for warning where user points to non existing file
        If String.IsNullOrEmpty(_ExampleSongFileNameAndPath) = False AndAlso My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            SongFileNameTextEditor.Text = Path.GetFileName(_ExampleSongFileNameAndPath)
            EnableStep2AndUpGroupBoxes()
            Return True
        Else
            DisableStep2AndUpGroupBoxes()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Suggestions come from two sources. Common masks that parse the name are added first, then
    ''' the separator-split tokens. Because of that order, a mask-parsed value becomes the default
    ''' text. AddItemToList removes repeats across both sources.
    ''' </summary>
    Private Sub PopulateDataSuggestionComboBoxes()
        Dim artists As New List(Of String)
        Dim titles As New List(Of String)
        Dim albums As New List(Of String)
        Dim tracks As New List(Of String)
        Dim other As New List(Of String)

        AddSuggestionsToListBasedOnCommonFileNameMasks(artists, titles, albums, tracks)
        AddTokenizedStringsToLists(artists, titles, albums, tracks, other)

        AssociateListWithComboEditor(ArtistComboEditor, artists, IsArtistPresentCheckEditor)
        AssociateListWithComboEditor(TitleComboEditor, titles, IsTitlePresentCheckEditor)
        ' Album uses the overload without a checkbox, so it is never auto-checked and its text
        ' starts empty even when suggestions exist.
        AssociateListWithComboEditor(AlbumComboEditor, albums)
        AssociateListWithComboEditor(TrackNumberComboEditor, tracks, IsTrackNumberPresentCheckEditor)

        ' Both ignore fields are bound to the same list instance.
        AssociateListWithComboEditor(IgnoreData1ComboEditor, other)
        AssociateListWithComboEditor(IgnoreData2ComboEditor, other)
    End Sub

    ''' <summary>
    ''' Binding can replace the editor text with a list value; clearing it afterwards gives a blank
    ''' field.
    ''' </summary>
    Private Sub AssociateListWithComboEditor(ByRef comboBox As UltraWinEditors.UltraComboEditor, _
                                             ByRef list As List(Of String))
        comboBox.DataSource = list
        comboBox.DataBind()
        comboBox.Text = String.Empty  ' Prevents datasource overriding designer values
    End Sub

    ''' <summary>
    ''' Binds the list, then picks the first suggestion and checks the element's box. With an empty
    ''' list the text stays blank and the checkbox is left as it was, not unchecked.
    ''' </summary>
    Private Sub AssociateListWithComboEditor(ByRef comboBox As UltraWinEditors.UltraComboEditor, _
                                             ByRef list As List(Of String), _
                                             ByRef isPresentCheckBox As UltraWinEditors.UltraCheckEditor)
        AssociateListWithComboEditor(comboBox, list)

        If list.Count > 0 Then
            comboBox.Text = list.Item(0)
            isPresentCheckBox.Checked = True
        End If

        comboBox.DataBind()
    End Sub

    ''' <summary>
    ''' Parses the example file with each common mask in IgnoreMismatch mode and collects values
    ''' from every mask that matches. Track numbers are formatted with two digits: 5 becomes "05"
    ''' and 123 stays "123". AddItemToList then drops "05" if the file name actually contains "5"
    ''' without a leading zero.
    ''' </summary>
    Private Sub AddSuggestionsToListBasedOnCommonFileNameMasks(ByRef artists As List(Of String), _
                                                               ByRef titles As List(Of String), _
                                                               ByRef albums As List(Of String), _
                                                               ByRef tracks As List(Of String))
        If String.IsNullOrEmpty(_ExampleSongFileNameAndPath) = False AndAlso My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            ' Lets see if any of our common file name mask(s) match and if so, populate the lists with that data 
            Dim unprocessedSongFile As FileProcessing.UnprocessedFile

            For Each commonFileNameMask As String In FileNameMask.CommonFileNameMasks
                unprocessedSongFile = New FileProcessing.UnprocessedFile(_ExampleSongFileNameAndPath)

                Dim parsedData As New FileProcessing.PreProcessedSongFile(unprocessedSongFile, commonFileNameMask, commonFileNameMask, FileProcessing.ProcessMethodType.IgnoreMismatch)

                If parsedData.IsMatch Then
                    AddItemToList(artists, parsedData.ProcessedSong.Artist)
                    AddItemToList(titles, parsedData.ProcessedSong.Title)
                    AddItemToList(albums, parsedData.ProcessedSong.Album)
                    ' A parsed track of 0 is treated as no track number.
                    Select Case parsedData.ProcessedSong.Track
                        Case 0
                            ' Do nothing
                        Case Else
                            AddItemToList(tracks, parsedData.ProcessedSong.Track.ToString("00"))
                    End Select
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits the name on " - ", "_-_" or "___" and offers every token as a candidate artist,
    ''' title, album and ignore value. Only tokens that parse as integers are offered as tracks. For
    ''' example, "Queen - Bohemian Rhapsody - 05" gives "Queen", "Bohemian Rhapsody" and "05", and
    ''' only "05" goes into tracks.
    ''' </summary>
    Private Sub AddTokenizedStringsToLists(ByRef artists As List(Of String), _
                                           ByRef titles As List(Of String), _
                                           ByRef albums As List(Of String), _
                                           ByRef tracks As List(Of String), _
                                           ByRef other As List(Of String))
        ' Determine tokens based upon separator
        If String.IsNullOrEmpty(_ExampleSongFileNameAndPath) = False AndAlso My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            Dim separatorCharacters() As String = New String() {" - ", "_-_", "___"}
            Dim tokens() As String = Path.GetFileNameWithoutExtension(_ExampleSongFileNameAndPath).Split(separatorCharacters, StringSplitOptions.RemoveEmptyEntries)
            Dim potentialTrackNumber As Integer
            ' To suggest possible artist, titles, or albums use entire list i.e. Artist - Title
            For Each s As String In tokens
                AddItemToList(artists, s)
                AddItemToList(titles, s)
                AddItemToList(albums, s)

                If Integer.TryParse(s, potentialTrackNumber) Then
                    AddItemToList(tracks, s)
                End If

                AddItemToList(other, s)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rejects empty values, exact duplicates, and any text that does not appear verbatim
    ''' (case-sensitive) in the file name without its extension.
    ''' </summary>
    Private Sub AddItemToList(ByRef suggestionList As List(Of String), _
                              ByVal item As String)
        If String.IsNullOrEmpty(item) = False AndAlso suggestionList.Contains(item) = False AndAlso Path.GetFileNameWithoutExtension(_ExampleSongFileNameAndPath).Contains(item) Then
            suggestionList.Add(item)
        End If
    End Sub

    ''' <summary>
    ''' Runs the full validation pass, which sets or clears an error icon on every field.
    ''' </summary>
    Public Function IsUserInputValid() As Boolean Implements IImportFileNameMaskEditor.IsUserInputValid
        Return ValidateAllControls()
    End Function

    ''' <summary>
    ''' Apart from the file check, this does not validate the fields again; it only reads the errors
    ''' set by the last validation. TextChanged clears a field's error, so text typed but not yet
    ''' validated counts as valid until Validating runs.
    ''' </summary>
    Public Function IsUserInputCurrentlyValid() As Boolean
        If ValidateFileName() Then
            ' Check for error
            If ErrorProvider.GetError(ArtistComboEditor).Equals(String.Empty) = False Then
                Return False
            End If

            If ErrorProvider.GetError(TitleComboEditor).Equals(String.Empty) = False Then
                Return False
            End If

            If ErrorProvider.GetError(AlbumComboEditor).Equals(String.Empty) = False Then
                Return False
            End If

            If ErrorProvider.GetError(TrackNumberComboEditor).Equals(String.Empty) = False Then
                Return False
            End If

            If ErrorProvider.GetError(IgnoreData1ComboEditor).Equals(String.Empty) = False Then
                Return False
            End If

            If ErrorProvider.GetError(IgnoreData2ComboEditor).Equals(String.Empty) = False Then
                Return False
            End If

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each field is checked without stopping at the first failure, so every faulty field gets its
    ''' icon in a single pass.
    ''' </summary>
    Private Function ValidateAllControls() As Boolean
        Dim valid As Boolean = True

        ' If song file name fails validation then do not validate the rest of the form elements 
        If ValidateFileName() Then
            If ValidateDataTextEditorWithCheckEditor(IsArtistPresentCheckEditor, ArtistComboEditor) = False Then
                valid = False
            End If

            If ValidateDataTextEditorWithCheckEditor(IsTitlePresentCheckEditor, TitleComboEditor) = False Then
                valid = False
            End If

            If ValidateDataTextEditorWithCheckEditor(IsAlbumPresentCheckEditor, AlbumComboEditor) = False Then
                valid = False
            End If

            If ValidateDataTextEditorWithCheckEditor(IsTrackNumberPresentCheckEditor, TrackNumberComboEditor) = False Then
                valid = False
            End If

            If ValidateDataTextEditorWithCheckEditor(IgnoreData1CheckEditor, IgnoreData1ComboEditor) = False Then
                valid = False
            End If

            If ValidateDataTextEditorWithCheckEditor(IgnoreData2CheckEditor, IgnoreData2ComboEditor) = False Then
                valid = False
            End If

            'Validate file name mask preview
            If ValidateFileNameMaskPreview() = False Then
                valid = False
            End If

            If valid Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' When the file is missing, the field and preview errors are cleared so that only the Browse
    ''' prompt is shown.
    ''' </summary>
    Private Function ValidateFileName() As Boolean
        ' Check for warning where user point to non existing file
        If String.IsNullOrEmpty(_ExampleSongFileNameAndPath) = False AndAlso My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            ClearError(SongFileNameTextEditor)
            Return True
        Else
            SetError(SongFileNameTextEditor, "Click Browse and select a song file.")
            ClearComboEditorErrors()
            ClearError(FileNameTemplatePreviewTextEditor)
            Return False
        End If
    End Function

    Private Sub ClearComboEditorErrors()
        ClearError(ArtistComboEditor)
        ClearError(TitleComboEditor)
        ClearError(AlbumComboEditor)
        ClearError(TrackNumberComboEditor)
        ClearError(IgnoreData1ComboEditor)
        ClearError(IgnoreData2ComboEditor)
    End Sub

    ''' <summary>
    ''' When other input is invalid this returns True, because the preview is not what blocks the
    ''' user; the field errors already do.
    ''' </summary>
    Private Function ValidateFileNameMaskPreview() As Boolean
        If IsUserInputCurrentlyValid() Then
            Select Case FileNameMask.ValidateFileNameMask(GetGeneratedFileNameMaskString)
                Case FileNameMask.FileNameMaskValidationResult.ContainsDuplicateMaskElements
                    SetError(FileNameTemplatePreviewTextEditor, "A file name template can only contain one of each data tag (except {Ignore}).")
                    Return False
                Case Else
                    ClearError(FileNameTemplatePreviewTextEditor)
                    Return True
            End Select
        Else
            ClearError(FileNameTemplatePreviewTextEditor)
            Return True
        End If
    End Function

    ''' <summary>
    ''' An unchecked element is not part of the mask, so its stale error is removed and it passes.
    ''' </summary>
    Private Function ValidateDataTextEditorWithCheckEditor(ByVal isPresentCheckBox As UltraWinEditors.UltraCheckEditor, ByVal textBox As UltraWinEditors.UltraComboEditor) As Boolean
        If isPresentCheckBox.Checked Then
            Return ValidateDataTextEditor(textBox)
        Else
            ClearError(textBox)
            Return True
        End If
    End Function

    ''' <summary>
    ''' The text must be non-empty and must occur in the file name without extension, with case
    ''' counted. For example, "queen" fails against "Queen - Bohemian Rhapsody". If the file has
    ''' disappeared, this returns False without marking the field, and ValidateFileName puts the
    ''' error on the file box.
    ''' </summary>
    Private Function ValidateDataTextEditor(ByVal textBox As UltraWinEditors.UltraComboEditor) As Boolean
        If String.IsNullOrEmpty(textBox.Text) Then
            SetError(textBox, "Cannot be empty.")
            Return False
        End If

        If String.IsNullOrEmpty(_ExampleSongFileNameAndPath) = False AndAlso My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            Dim fileNameWithoutExtension As String = Path.GetFileNameWithoutExtension(_ExampleSongFileNameAndPath)

            ' Make sure that the textbox text is contained within file name
            If fileNameWithoutExtension.Contains(textBox.Text) = False Then
                SetError(textBox, "Must be contained within the above file name.")
                Return False
            End If

            ClearError(textBox)
            Return True
        Else
            ClearError(textBox)
            Return False
        End If
    End Function

    Private Sub SetError(ByVal control As System.Windows.Forms.Control, ByVal message As String)
        ErrorProvider.SetError(control, message)
    End Sub

    ''' <summary>
    ''' An empty message is how ErrorProvider removes an icon, and IsUserInputCurrentlyValid treats
    ''' an empty stored error as valid.
    ''' </summary>
    Private Sub ClearError(ByVal control As System.Windows.Forms.Control)
        ErrorProvider.SetError(control, String.Empty)
    End Sub

    ''' <summary>
    ''' With no example file yet, this leaves steps 2 to 4 disabled.
    ''' </summary>
    Private Sub FileNameMaskGenerator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfigureUserControl()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        SetExampleFileFromUserInput()
    End Sub

    ''' <summary>
    ''' The preview is rebuilt before the combo errors are cleared, so a field that had an error
    ''' still shows the placeholder until the next refresh.
    ''' </summary>
    Private Sub IsDataPresentCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IsArtistPresentCheckEditor.CheckedChanged, IsTitlePresentCheckEditor.CheckedChanged, IsAlbumPresentCheckEditor.CheckedChanged, IsTrackNumberPresentCheckEditor.CheckedChanged
        ConfigureDataComboBoxes()
        UpdateFileNameTemplatePreview()
        ClearComboEditorErrors()
    End Sub

    Private Sub IgnoreDataCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IgnoreData1CheckEditor.CheckedChanged, IgnoreData2CheckEditor.CheckedChanged
        ConfigureIgnoreDataComboBoxes()
        UpdateFileNameTemplatePreview()
        ClearComboEditorErrors()
    End Sub

    ''' <summary>
    ''' Validates only the field that lost focus and then refreshes the preview. The event is never
    ''' cancelled, so focus can leave a field that has an error. A disabled field, whose element is
    ''' not in the file name, is skipped: Mono validates every child when the dialog closes.
    ''' </summary>
    Private Sub ComboEditor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ArtistComboEditor.Validating, _
                                                                                                                   TitleComboEditor.Validating, _
                                                                                                                   AlbumComboEditor.Validating, _
                                                                                                                   TrackNumberComboEditor.Validating, _
                                                                                                                   IgnoreData1ComboEditor.Validating, _
                                                                                                                   IgnoreData2ComboEditor.Validating
        Dim ultraTextBox As UltraWinEditors.UltraComboEditor = DirectCast(sender, UltraWinEditors.UltraComboEditor)
        If Not ultraTextBox.Enabled Then Return
        ValidateDataTextEditor(ultraTextBox)
        UpdateFileNameTemplatePreview()
    End Sub

    ''' <summary>
    ''' These boxes do not change which editors are enabled; they only change whether an element
    ''' becomes its own tag or the ignore tag.
    ''' </summary>
    Private Sub IgnoreElementCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IgnoreArtistCheckEditor.CheckedChanged, _
                                                                                                                    IgnoreTitleCheckEditor.CheckedChanged, _
                                                                                                                    IgnoreAlbumCheckEditor.CheckedChanged
        UpdateFileNameTemplatePreview()
    End Sub

    ''' <summary>
    ''' Typing removes the error icon at once; the text is checked again only when Validating fires.
    ''' </summary>
    Private Sub ComboEditor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArtistComboEditor.TextChanged, _
                                                                                                      TitleComboEditor.TextChanged, _
                                                                                                      AlbumComboEditor.TextChanged, _
                                                                                                      TrackNumberComboEditor.TextChanged, _
                                                                                                      IgnoreData1ComboEditor.TextChanged, _
                                                                                                      IgnoreData2ComboEditor.TextChanged
        Dim ultraTextBox As UltraWinEditors.UltraComboEditor = DirectCast(sender, UltraWinEditors.UltraComboEditor)
        ClearError(ultraTextBox)
    End Sub

    ''' <summary>
    ''' Clicking the read-only preview rebuilds it from the current state.
    ''' </summary>
    Private Sub FileNameTemplatePreviewTextEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileNameTemplatePreviewTextEditor.Click
        UpdateFileNameTemplatePreview()
    End Sub

End Class
