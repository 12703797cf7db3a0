Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports Infragistics.Win
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.Misc
Imports SyviRix.ValbeTro.Data
Imports SyviRix.CDServices
Imports SyviRix.Freedb
Imports IO = System.IO


Imports Microsoft.Reporting.WinForms


Partial Public Class MainSongBookDataForm
    Inherits Form

#Region " Component Designers Variables "

#End Region

#Region " Other Component Designer Variables "

#End Region

#Region " Private Member Variables "

#End Region

#Region " Private Methods "

#Region " Data File "

    ''' <summary>
    ''' Opens a song book in place of the current one. Any open file is closed first, which can
    ''' prompt about unsaved changes. The file must exist. It is loaded according to its extension,
    ''' then every data-bound control, the title, the value lists and the MRU list are refreshed.
    ''' After an old '.sb' load, the user is sent straight into Save As.
    ''' </summary>
    <System.Security.Permissions.FileIOPermission(System.Security.Permissions.SecurityAction.Assert)> _
    Private Sub OpenDataFile(ByVal fileNameAndPath As String)
        ApplicationGlobals.g_EventLogger.AddEntry(String.Format("Opening '{0}'...", fileNameAndPath))

        ' Short-circuits. CloseDataFile runs only when a file is open. If the user declines to
        ' discard changes, it returns False and the current file stays loaded untouched.
        If Not _DataFileIsOpen OrElse CloseDataFile() Then
            If My.Computer.FileSystem.FileExists(fileNameAndPath) Then
                Dim isOpeningOldSbFile As Boolean = False
                Try
                    Select Case Path.GetExtension(fileNameAndPath).ToLower
                        ' The newer formats are loaded directly by the data set's path
                        ' constructor.
                        Case ".psb", ".sbz"
                            WriteStatusMessage(String.Format("PLEASE WAIT - Opening {0}...", Path.GetFileName(fileNameAndPath)))
                            Cursor = Cursors.WaitCursor

                            _SongBookData = New SongBookDBDataSet(fileNameAndPath)
                        ' The legacy format shows its warning before the wait cursor is set, then
                        ' loads through the deserializer.
                        Case ".sb"
                            Dim messageText As New StringBuilder
                            messageText.AppendLine("This is an older type of song book file (‘sb’ file).  We recommend saving it with the newer format (‘sbz’ file) by using the 'Save As' feature that will appear after the song book opens.")
                            messageText.AppendLine()
                            messageText.AppendLine("This can prevent potential problems with opening your song book in the future.")
                            MessageBox.Show(messageText.ToString(), "Important Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            WriteStatusMessage(String.Format("PLEASE WAIT - Opening {0}...", Path.GetFileName(fileNameAndPath)))
                            Cursor = Cursors.WaitCursor

                            _SongBookData = SongBookDBDataSetSerializer.GetDeserializedSongBookDBDataSet(fileNameAndPath)
                            ' Makes the end of the open sequence call SaveDataFileAs, so the user
                            ' is prompted at once to resave in the newer format.
                            isOpeningOldSbFile = True
                        Case Else
                            ApplicationGlobals.g_EventLogger.AddEntry(String.Format("Unable to open '{0}'.  It does not have the correct file extension.", fileNameAndPath))
                            MessageBox.Show(String.Format("{0} is unable to open this file type.  This software can only open song book data files which were created with this software.", Utilities.GetResolvedApplicationName), Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' This Return is inside the Try, so Finally still restores the cursor.
                            ' Any previously open file has already been closed by this point, so
                            ' the form is left with nothing open.
                            Return
                    End Select

                    ' Reached only when a load succeeded. If a load throws, _DataFileIsOpen keeps
                    ' the False value that CloseDataFile left.
                    _DataFileIsOpen = True
                    _DataFileNameAndPath = fileNameAndPath
                    _DataFileHasUnsavedCommittedChanges = False

                    ' Data sources are set first so that the configure methods, the genre lists
                    ' and the quick disc list all read the newly loaded rows.
                    SetDataSources()
                    ConfigureFormTitle()
                    ConfigureDataFileControls()
                    ConfigureDataControlsBasedOnNumberOfRecords()
                    ConfigureControlsBasedOnView()
                    ConfigureDataControlsBasedOnChangedDataState()
                    AssociateGenreValueListsToGrids()
                    ' Reads DiscsBindingSource.List, so it must run after SetDataSources.
                    BuildQuickDiscSelectValueList()
                    ConfigureSynchronizeAllControl()
                    AddToAndUpdateMostRecentlyUsedList(fileNameAndPath)

                    ApplicationGlobals.g_EventLogger.AddEntry(String.Format("'{0}' opened.", fileNameAndPath))
                    WriteTimedStatusMessage(String.Format("{0} opened.", Path.GetFileName(fileNameAndPath)), Color.Green)
                    ' For a trial user, SaveDataFileAs shows the trial reminder instead of a
                    ' dialog.
                    If isOpeningOldSbFile Then SaveDataFileAs()
                Catch ex As Security.SecurityException
                    Dim message As New StringBuilder
                    message.AppendFormat("Permission is denied to {0}{1}{0}.  Please ensure your Windows user account has the appropriate permissions to this file or folder and try again.", Chr(34), fileNameAndPath)

                    If (My.Computer.Info.OSFullName.ToUpper.Contains("VISTA") Or My.Computer.Info.OSFullName.ToUpper.Contains("7")) Then
                        message.AppendLine()
                        message.AppendLine()
                        message.AppendLine("Note: Windows Vista and Windows 7 do not allow access to certain special folders (such as a hard drive's root folder).")
                    End If

                    MessageBox.Show(message.ToString())
                    ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("There was a Security Exception when attempting to read or write from {0}{1}{0}", Chr(34), fileNameAndPath))
                    WriteTimedStatusMessage(String.Empty)
                Catch ex As ApplicationException
                    ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("Problem occurred while trying to open '{0}'.", fileNameAndPath))
                    MessageBox.Show(ex.Message, Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    WriteTimedStatusMessage(String.Empty)
                Finally
                    Cursor = Cursors.Default
                End Try
            Else
                ' A missing file is logged and reported. Because of the earlier close, no file
                ' remains open afterwards.
                ApplicationGlobals.g_EventLogger.AddEntry(String.Format("'{0}' was not found.", fileNameAndPath))
                Dim messageText As New StringBuilder
                messageText.AppendFormat("'{0}' does not exist on the file system and therefore cannot be opened.", fileNameAndPath)
                MessageBox.Show(messageText.ToString(), "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the data was closed, including when nothing was open, and False when the
    ''' user chose No. Callers use False to abort what they were doing.
    ''' </summary>
    Private Function CloseDataFile() As Boolean
        Dim proceedWithAction As Boolean = True

        If _DataFileIsOpen Then
            ' Prompts when committed edits are still unsaved, or when edits are still pending in
            ' the bindings.
            If (_DataFileHasUnsavedCommittedChanges OrElse DataFileHasUncommittedChanges) Then
                Dim message As New StringBuilder
                message.AppendLine("This action will close the currently opened data file that has unsaved changes.  Are you sure you would like to do this?")

                If ApplicationGlobals.g_RegistrationInformation.ApplicationUser.IsInTrial Then
                    message.AppendLine()
                    message.AppendLine("Note: Even though saving is disabled in the trial version.  It is possible to purchase and apply an unlock code before closing this application, thus keeping you from losing these changes.  To do so, simply access the 'Trial Version' tab on the main ribbon menu.")
                End If

                ' Only an explicit No cancels. With YesNo buttons, that leaves Yes as the only way
                ' to proceed.
                proceedWithAction = (MessageBox.Show(message.ToString(), "Are You Sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.No)
            End If
        End If

        If proceedWithAction Then
            ApplicationGlobals.g_EventLogger.AddEntry("Closing data file...")

            ' Runs even when no file was open, because proceedWithAction starts True. In that case
            ' the controls are simply refreshed into the empty state.
            _DataFileIsOpen = False
            _DataFileNameAndPath = String.Empty
            ' _SongBookData is Nothing until the first open. Later closes empty the existing
            ' instance instead of discarding it.
            If _SongBookData IsNot Nothing Then
                _SongBookData.Clear()
            End If
            _DataFileHasUnsavedCommittedChanges = False

            SetDataSources()
            ConfigureFormTitle()
            ConfigureDataFileControls()
            ConfigureDataControlsBasedOnNumberOfRecords()
            ConfigureControlsBasedOnView()
            ConfigureDataControlsBasedOnChangedDataState()
            ConfigureSynchronizeAllControl()

            ApplicationGlobals.g_EventLogger.AddEntry("Data file closed.")

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Writes the song book to the given path for registered users only. A '.sb' path is refused
    ''' regardless of letter case and sent back through Save As. Trial users get the reminder
    ''' instead.
    ''' </summary>
    Private Sub SaveDataFile(ByVal fileNameAndPath As String)
        If ApplicationGlobals.g_RegistrationInformation.ApplicationUser.IsRegistered Then
            If Path.GetExtension(fileNameAndPath).ToLower = ".sb" Then
                MessageBox.Show("Please select another data file format.  The 'sb' format is no longer available.", Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' If the user then picks a path, Save As re-enters SaveDataFile with it. If they
                ' cancel, nothing is written.
                SaveDataFileAs()
            Else
                ApplicationGlobals.g_EventLogger.AddEntry(String.Format("Saving '{0}'...", fileNameAndPath))

                ' Ends pending edits and accepts them, which sets the unsaved flag. The flag is
                ' cleared below only after ToFile succeeds, so a failed write leaves the title
                ' showing unsaved changes.
                CommitChanges()

                Try
                    WriteStatusMessage(String.Format("PLEASE WAIT - Saving {0}...", Path.GetFileName(fileNameAndPath)))
                    Cursor = Cursors.WaitCursor

                    _SongBookData.ToFile(fileNameAndPath)

                    _DataFileHasUnsavedCommittedChanges = False
                    ConfigureFormTitle()
                    ConfigureDataControlsBasedOnChangedDataState()
                    ' A path already in the MRU list causes an ArgumentException. That exception
                    ' is caught and logged inside this call.
                    AddToAndUpdateMostRecentlyUsedList(fileNameAndPath)

                    ApplicationGlobals.g_EventLogger.AddEntry(String.Format("'{0}' saved.", fileNameAndPath))
                    WriteTimedStatusMessage(String.Format("{0} saved.", Path.GetFileName(fileNameAndPath)), Color.Green)
                Catch ex As Security.SecurityException
                    Dim message As New StringBuilder
                    message.AppendFormat("Permission is denied to {0}{1}{0}.  Please ensure your Windows user account has the appropriate permissions to this file or folder and try again.", Chr(34), fileNameAndPath)

                    If (My.Computer.Info.OSFullName.ToUpper.Contains("VISTA") Or My.Computer.Info.OSFullName.ToUpper.Contains("7")) Then
                        message.AppendLine()
                        message.AppendLine()
                        message.AppendLine("Note: Windows Vista and Windows 7 do not allow access to certain special folders (such as a hard drive's root folder).")
                    End If

                    MessageBox.Show(message.ToString())
                    ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("There was a Security Exception when attempting to read or write from {0}{1}{0}", Chr(34), fileNameAndPath))
                    WriteTimedStatusMessage(String.Empty)
                Finally
                    Cursor = Cursors.Default
                End Try
            End If
        Else
            ShowTrialVersionReminder()
        End If
    End Sub

    ''' <summary>
    ''' Saves to the current path unless it is still the untitled name, or its folder no longer
    ''' exists, for example a removed drive. In either case the user is sent to Save As.
    ''' </summary>
    Private Sub SaveDataFile()
        If _DataFileNameAndPath <> My.Resources.UntitledFileName AndAlso _
            My.Computer.FileSystem.DirectoryExists(Path.GetDirectoryName(_DataFileNameAndPath)) Then
            SaveDataFile(_DataFileNameAndPath)
        Else
            SaveDataFileAs()
        End If
    End Sub

    ''' <summary>
    ''' Registration is checked here as well as in SaveDataFile(path), so a trial user never sees
    ''' the dialog.
    ''' </summary>
    Private Sub SaveDataFileAs()
        If ApplicationGlobals.g_RegistrationInformation.ApplicationUser.IsRegistered Then
            If SongBookSaveFileDialog.ShowDialog = DialogResult.OK Then
                ' The new path is stored before the save runs, so it stays current even if the
                ' write then fails. SaveDataFile() re-checks that the path's folder exists.
                _DataFileNameAndPath = SongBookSaveFileDialog.FileName
                SaveDataFile()
            End If
        Else
            ShowTrialVersionReminder()
        End If
    End Sub

    ''' <summary>
    ''' Explains that saving is disabled, then hands off to the registration object's own trial
    ''' message.
    ''' </summary>
    Private Sub ShowTrialVersionReminder()
        Dim messageText As New StringBuilder
        messageText.AppendFormat("{0} is in Trial Version mode.  Song Book data files cannot be saved to disc in the trial version.  Please purchase the full version and unlock the software to eliminate this restriction.", Utilities.GetResolvedApplicationName)
        messageText.AppendLine()
        messageText.AppendLine()
        messageText.AppendLine("Note: The instant the software is unlocked, saving will be re-enabled.  In fact, the software can be purchased an unlocked without exiting the application, thus allowing you to save this data to disc.")
        MessageBox.Show(messageText.ToString(), String.Format("{0} Trial Version", Utilities.GetResolvedApplicationName), MessageBoxButtons.OK, MessageBoxIcon.Information)

        ApplicationGlobals.g_RegistrationInformation.ShowTrialVersionMessage()
    End Sub

#End Region

#Region " Supporting Functions "

    ''' <summary>
    ''' Sends Cut, Copy or Paste to the focused editor. Inside a SplitContainer, it looks only one
    ''' level down for a formatted text editor. Formatted editors use PerformAction. Embeddable text
    ''' boxes use their own methods and ignore any other action. Any other focused control does
    ''' nothing.
    ''' </summary>
    Private Sub PerformClipboardAction(ByVal action As FormattedLinkEditorAction)
        If TypeOf Me.ActiveControl Is SplitContainer Then
            Dim activeContainer As SplitContainer = CType(Me.ActiveControl, SplitContainer)
            If TypeOf activeContainer.ActiveControl Is UltraFormattedTextEditor Then
                Dim ufteControl As UltraFormattedTextEditor = CType(activeContainer.ActiveControl, UltraFormattedTextEditor)
                ufteControl.PerformAction(action, False, False)
            End If
        ElseIf TypeOf Me.ActiveControl Is UltraFormattedTextEditor Then
            Dim ufteControl As UltraFormattedTextEditor = CType(Me.ActiveControl, UltraFormattedTextEditor)
            ufteControl.PerformAction(action, False, False)
        ElseIf TypeOf Me.ActiveControl Is EmbeddableTextBox Then
            Dim etbControl As EmbeddableTextBox = CType(Me.ActiveControl, EmbeddableTextBox)
            Select Case action
                Case FormattedLinkEditorAction.Cut
                    etbControl.Cut()
                Case FormattedLinkEditorAction.Copy
                    etbControl.Copy()
                Case FormattedLinkEditorAction.Paste
                    etbControl.Paste()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Uses the same one-level SplitContainer search as PerformClipboardAction. Returns Nothing
    ''' when the focused control is none of the recognised editor types, or is not a text box.
    ''' </summary>
    Private Function GetActualActiveTextEditorEditControl() As TextBox
        If TypeOf Me.ActiveControl Is SplitContainer Then
            Dim activeContainer As SplitContainer = CType(Me.ActiveControl, SplitContainer)
            If TypeOf activeContainer.ActiveControl Is UltraFormattedTextEditorBase Then
                Return TryCast(activeContainer.ActiveControl, TextBox)
            End If
            Return Nothing
        ElseIf TypeOf Me.ActiveControl Is UltraFormattedTextEditor Then
            Return TryCast(Me.ActiveControl, TextBox)
        ElseIf TypeOf Me.ActiveControl Is EmbeddableTextBox Then
            Return CType(Me.ActiveControl, TextBox)
        Else
            Return Nothing
        End If
    End Function

#End Region

#Region " Datasets / DataSources "

    ''' <summary>
    ''' All three sources are bound to the same data set instance. An ArgumentException whose
    ''' message mentions "IBindingList" is only logged, and every other ArgumentException is
    ''' rethrown.
    ''' </summary>
    Private Sub SetDataSources()
        Try
            ' Mono drops the designer's DataMembers (set before a design-time Type data source),
            ' refuses its Sorts there, and loses a relation whose parent list is replaced: the
            ' sources are bound to the tables, the disc's songs are attached again through the
            ' relation, and the sorts are set here. Each source gets a view of its own, as a
            ' data member does, so a sort set on a table's default view elsewhere leaves the grids.
            SongsByDiscBindingSource.DataSource = Nothing
            DiscsBindingSource.DataSource = New DataView(_SongBookData.Discs)
            SongsBindingSource.DataSource = New DataView(_SongBookData.Songs)
            GenreBindingSource.DataSource = New DataView(_SongBookData.Genre)
            SongsByDiscBindingSource.DataMember = "FK_Songs_Discs"
            SongsByDiscBindingSource.DataSource = DiscsBindingSource
            DiscsBindingSource.Sort = "DiscTitle ASC" : SongsBindingSource.Sort = "SongTitle ASC" : GenreBindingSource.Sort = "GenreName ASC"
        Catch ex As ArgumentException
            If ex.Message.Contains("IBindingList") Then
                ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, "Error occurred when setting data sources.")
            Else
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' An empty sort string removes sorting, so the three sources go back to the underlying row
    ''' order.
    ''' </summary>
    Private Sub ClearDataSourceSortStrings()
        DiscsBindingSource.Sort = String.Empty
        SongsBindingSource.Sort = String.Empty
        SongsByDiscBindingSource.Sort = String.Empty
    End Sub

    ''' <summary>
    ''' Rebuilds each grid's genre drop-down from the current genre rows and attaches it to the
    ''' GenreID column. When there is no data set or genre table, nothing is cleared, and the
    ''' existing lists stay as they were.
    ''' </summary>
    Private Sub AssociateGenreValueListsToGrids()
        If _SongBookData IsNot Nothing AndAlso _SongBookData.Genre IsNot Nothing Then
            SongsUltraGrid.DisplayLayout.ValueLists.Clear()
            AllSongsUltraGrid.DisplayLayout.ValueLists.Clear()

            Dim songsUltraGridGenreValueList As ValueList = _
                SongsUltraGrid.DisplayLayout.ValueLists.Add("Genre")

            Dim allSongsUltraGridGenreValueList As ValueList = _
                AllSongsUltraGrid.DisplayLayout.ValueLists.Add("Genre")

            For Each genre As SongBookDBDataSet.GenreRow In _SongBookData.Genre
                ' Fields of deleted rows cannot be read in ADO.NET, and detached rows are not part
                ' of the table, so both are skipped.
                If Not genre.RowState.Equals(DataRowState.Deleted) AndAlso _
                    Not genre.RowState.Equals(DataRowState.Detached) Then
                    ' Each item stores the GenreID as its data value and shows the GenreName, so
                    ' the grid cell holds the ID while displaying the name.
                    songsUltraGridGenreValueList.ValueListItems.Add(genre.GenreID, genre.GenreName)
                    allSongsUltraGridGenreValueList.ValueListItems.Add(genre.GenreID, genre.GenreName)
                End If
            Next
            songsUltraGridGenreValueList.SortStyle = ValueListSortStyle.Ascending
            allSongsUltraGridGenreValueList.SortStyle = ValueListSortStyle.Ascending

            Dim songsUltraGridGenreColumn As UltraGridColumn = SongsUltraGrid.DisplayLayout.Bands(0).Columns("GenreID")
            Dim allSongsUltraGridGenreColumn As UltraGridColumn = AllSongsUltraGrid.DisplayLayout.Bands(0).Columns("GenreID")

            songsUltraGridGenreColumn.ValueList = songsUltraGridGenreValueList
            allSongsUltraGridGenreColumn.ValueList = allSongsUltraGridGenreValueList

            ' The drop-down style validates cell entries against the genre list just attached.
            songsUltraGridGenreColumn.Style = ColumnStyle.DropDownValidate
            allSongsUltraGridGenreColumn.Style = ColumnStyle.DropDownValidate
        End If
    End Sub

    ''' <summary>
    ''' Builds the quick disc list from the current order of DiscsBindingSource.List. Each item's
    ''' data value is its index (0, 1, 2 and so on), which lines up with the binding position.
    ''' </summary>
    Private Sub BuildQuickDiscSelectValueList()
        Dim quickDiscSelectComboBoxTool As ComboBoxTool = CType(DiscViewUltraToolbarsManager.Tools("QuickDiscSelect"), ComboBoxTool)
        Dim newValueList As New ValueList
        Dim displayText As String

        Dim i As Integer = 0
        For Each discDataRowView As DataRowView In Me.DiscsBindingSource.List
            ' IIf evaluates both branches and returns Object, so a ToString call is needed. A null
            ' DiscTitle shows "<No Disc Number>".
            displayText = IIf(discDataRowView("DiscTitle") Is DBNull.Value, "<No Disc Number>", discDataRowView("DiscTitle").ToString).ToString
            Dim albumTitle As String = IIf(discDataRowView("AlbumTitle") Is DBNull.Value, "<No Album Title>", discDataRowView("AlbumTitle").ToString).ToString
            ' Null album: DiscTitle "A1" becomes "A1 | <No Album Title>". Empty-string album: it
            ' becomes just "A1", because the separator is added only for a non-empty album title.
            newValueList.ValueListItems.Add(New ValueListItem(i, displayText & IIf(String.IsNullOrEmpty(albumTitle), String.Empty, String.Format(" | {0}", albumTitle)).ToString))
            i += 1
        Next

        ' The whole list is replaced on every call. It is rebuilt after open, commit and adding a
        ' disc, so the indexes stay in step with the disc order.
        quickDiscSelectComboBoxTool.ValueList = newValueList
    End Sub

    ''' <summary>
    ''' Ends pending edits on every binding source, accepts them into the data set, and marks the
    ''' file as having unsaved committed changes. It then refreshes the change-dependent controls
    ''' and the quick disc list, and restores the remembered disc position so the user stays on the
    ''' same disc.
    ''' </summary>
    Private Sub CommitChanges()
        Dim rowPosition As Integer = _CurrentDiscBindingSourcePosition

        DiscsBindingSource.EndEdit()
        SongsByDiscBindingSource.EndEdit()
        SongsBindingSource.EndEdit()

        ' AcceptChanges turns Added and Modified rows into Unchanged and removes Deleted rows. Row
        ' state can no longer show that a save is needed, so the flag below records it.
        _SongBookData.AcceptChanges()
        _DataFileHasUnsavedCommittedChanges = True

        ConfigureDataControlsBasedOnChangedDataState()

        BuildQuickDiscSelectValueList()

        DiscsBindingSource.Position = rowPosition
    End Sub

    Private Sub AddNewDisc()
        ' EndEdit commits the new row to the table at once, so it counts toward the record totals
        ' and appears in the rebuilt quick disc list.
        DiscsBindingSource.AddNew()
        DiscsBindingSource.EndEdit()

        BuildQuickDiscSelectValueList()

        ConfigureDataControlsBasedOnNumberOfRecords()
        ConfigureControlsBasedOnView()
        ConfigureDataControlsBasedOnChangedDataState()
    End Sub

    ''' <summary>
    ''' Reads the selected genre from the toolbar combo. Convert.ToInt32 turns Nothing into 0, so
    ''' with no selection nothing changes and the function returns False.
    ''' </summary>
    Private Function ChangeDiscGenre() As Boolean
        Dim changeDiscGenreToolComboBoxTool As ComboBoxTool = CType(MainUltraToolbarsManager.Tools("Change Genre for Disc"), ComboBoxTool)
        Dim genreID As Integer = Convert.ToInt32(changeDiscGenreToolComboBoxTool.Value)

        If Not genreID.Equals(0) Then
            Return ChangeDiscGenre(genreID)
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns True only when a current disc ID above 0 exists and the bulk genre change does not
    ''' throw. An exception is logged and yields False.
    ''' </summary>
    Private Function ChangeDiscGenre(ByVal toGenreID As Integer) As Boolean
        Dim discID As Integer = GetCurrentDiscsID()

        If discID > 0 Then
            Try
                _SongBookData.Songs.ChangeGenreForAllSongsOnADisc(discID, toGenreID)
                Return True
            Catch ex As Exception
                ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("An error occured while attempting to change the genre for every song on DiscID {0}{1}{0}", Chr(34), discID))
                Return False
            End Try
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same as the disc version, using the "Change Genre for Artist" combo. A 0 or empty selection
    ''' returns False.
    ''' </summary>
    Private Function ChangeArtistGenre() As Boolean
        Dim changeArtistGenreToolComboBoxTool As ComboBoxTool = CType(MainUltraToolbarsManager.Tools("Change Genre for Artist"), ComboBoxTool)
        Dim genreID As Integer = Convert.ToInt32(changeArtistGenreToolComboBoxTool.Value)

        If Not genreID.Equals(0) Then
            Return ChangeArtistGenre(genreID)
        End If

        Return False
    End Function

    ''' <summary>
    ''' The target is the artist of the current song. A null or empty artist returns False without
    ''' calling the data layer.
    ''' </summary>
    Private Function ChangeArtistGenre(ByVal toGenreID As Integer) As Boolean
        Dim artist As String = GetCurrentSongsArtist()

        If Not String.IsNullOrEmpty(artist) Then
            Try
                _SongBookData.Songs.ChangeGenreForAllSongsWithArtist(artist, toGenreID)
                Return True
            Catch ex As Exception
                ' The artist is uppercased only in the log text. The data call receives it
                ' unchanged.
                ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("An error occured while attempting to change the genre for every song by {0}{1}{0}", Chr(34), artist.ToUpper))
                Return False
            End Try
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Hides by default, and passing False shows the songs instead. Returns True only when a disc
    ''' is current and the call succeeds, after refreshing the hide-disc and duplicates buttons.
    ''' </summary>
    Private Function ShowOrHideAllSongsOnCurrentDisc(Optional ByVal hideSongs As Boolean = True) As Boolean
        Dim discID As Integer

        Try
            discID = GetCurrentDiscsID()
            If discID > 0 Then
                If hideSongs Then
                    _SongBookData.Songs.HideAllSongsOnDisc(discID)
                Else
                    _SongBookData.Songs.UnHideAllSongsOnDisc(discID)
                End If
                ConfgiureHideDiscAndDuplicatesButtons()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' discID is declared outside the Try, so the log shows 0 when GetCurrentDiscsID itself
            ' threw.
            ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("{0} all songs FAILED for discID = {1}", IIf(hideSongs, "Hide", "Show"), discID))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the count that ShowOrHideSongsForGenreID reports. Returns 0 when the current genre
    ''' ID is not above 0, or when any exception is logged.
    ''' </summary>
    Private Function ShowOrHideAllSongsByGenre(Optional ByVal hideSongs As Boolean = True) As Integer
        Dim genreID As Integer

        Try
            genreID = GetCurrentSongsGenreID()
            If genreID > 0 Then
                Return _SongBookData.Songs.ShowOrHideSongsForGenreID(genreID, hideSongs)
            Else
                Return 0
            End If
        Catch ex As Exception
            ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("There was an error {0} songs with genreID = {1}", IIf(hideSongs, "Hiding", "Showing"), genreID))
            Return 0
        End Try
    End Function

    Private Function ShowOrHideAllSongsByArtist(Optional ByVal hideSongs As Boolean = True) As Integer
        ' Set before the Try so the error log always has a value to print, even if
        ' GetCurrentSongsArtist throws.
        Dim artist As String = String.Empty

        Try
            artist = GetCurrentSongsArtist()
            If Not String.IsNullOrEmpty(artist) Then
                Return _SongBookData.Songs.ShowOrHideSongsForArtist(artist, hideSongs)
            Else
                Return 0
            End If
        Catch ex As Exception
            ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Format("There was an error {0} songs with artist = {1}{2}{1}", IIf(hideSongs, "Hiding", "Showing"), Chr(34), artist))
            Return 0
        End Try
    End Function

#End Region

#Region " Text Processing "

    ''' <summary>
    ''' The delegate receives the whole data set and returns False when a text tool is already
    ''' running. In that case the user is told to wait, and nothing is started.
    ''' </summary>
    Private Sub DoTextProcessing(ByVal processingFunction As TextProcessingFunction)
        Dim processingStarted As Boolean = processingFunction.Invoke(_SongBookData)

        If Not processingStarted Then
            MessageBox.Show("A text processing tool is presently running in the background.  Please allow this to finish before applying another text tool.", "Background Operation in Progress", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region " MRUs "

    ''' <summary>
    ''' Initializes the MRU System
    ''' </summary>
    Private Sub InitializeMostRecentlyUsedList()
        ApplicationGlobals.g_EventLogger.AddEntry("Initializing MRU Manager...")

        ' Loading must come first, because the update step enumerates _MruManager.
        LoadMostRecentlyUsedManager()
        UpdateMostRecentlyUsedList()

        ApplicationGlobals.g_EventLogger.AddEntry("MRU Manager Initialized.")
    End Sub


    ''' <summary>
    ''' Adds an item to the mru list
    ''' </summary>
    Private Sub AddToAndUpdateMostRecentlyUsedList(ByVal fileName As String)
        ApplicationGlobals.g_EventLogger.AddEntry(String.Format("Adding {0} to the MRU List...", fileName))

        Try
            _MruManager.AddMruItem(New MostRecentlyUsedFile(fileName))
            UpdateMostRecentlyUsedList()
        Catch ex As ArgumentException
            '   This means the Mru file being added is already on the list.
            '   Therefore there is no use in adding it again to the database, nor is there
            '   any use in updating the ui dropdown list
            ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, String.Empty)
        End Try

        ' Logged on both paths, including when the item was already in the list.
        ApplicationGlobals.g_EventLogger.AddEntry(String.Format("{0} added to MRU list.", fileName))
    End Sub


    ''' <summary>
    ''' Updates the UI MRU List Tool
    ''' </summary>
    Private Sub UpdateMostRecentlyUsedList()
        ApplicationGlobals.g_EventLogger.AddEntry("Updating MRU Manager...")
        ' Clears the tool and refills it in the manager's enumeration order. Items that
        ' MruListToolContains reports as present are skipped, so duplicates never appear in the
        ' menu.
        Dim mruToolListTool As ListTool = CType(MainUltraToolbarsManager.Tools("MRUItems"), ListTool)
        mruToolListTool.ListToolItems.Clear()

        For Each mruFile As MostRecentlyUsedFile In _MruManager
            Dim listToolMruFiule As ListToolItem = mruFile.GetListToolItem()
            If Not MruListToolContains(listToolMruFiule) Then
                ApplicationGlobals.g_EventLogger.AddEntry(String.Format("Adding {0}{1}{0} to MRU List Tool.", Chr(34), mruFile.FilePath))
                mruToolListTool.ListToolItems.Add(listToolMruFiule)
            End If
        Next
        ApplicationGlobals.g_EventLogger.AddEntry("MRU Manager Updated.")
    End Sub

#End Region

#End Region

End Class
