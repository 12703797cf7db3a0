Imports System.IO
Imports SyviRix.ValbeTro.Data
Imports SyviRix.ValbeTro.MainSongBookDataForm
Imports System.ComponentModel

Partial Public Class MainSongBookDataForm
    Inherits System.Windows.Forms.Form

#Region " Private Declarations "

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Dispatches each tool click by its Key. Longer operations disable the auto-save timer first
    ''' and call ConfigureAutoSaveTimer last, so an auto-save does not fire mid-operation. Whenever
    ''' data may have changed, the Configure methods refresh the controls from record counts,
    ''' pending changes and the current view.
    ''' </summary>
    Private Sub MainUltraToolbarsManager_ToolClick(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
            Handles MainUltraToolbarsManager.ToolClick

        Select Case e.Tool.Key
            Case "Exit Application" : Me.Close()

            Case "Options"
                g_EventLogger.AddEntry("User selected application OPTIONS from menu system.")
                ' Auto-save is reconfigured only on an OK result. A cancelled options dialog
                ' leaves the timer as it was.
                Using OptionsForm As New OptionsForm
                    If OptionsForm.ShowDialog = DialogResult.OK Then
                        ConfigureAutoSaveTimer()
                    End If
                End Using

            Case "About"
                g_EventLogger.AddEntry("User selected ABOUT from menu system.")
                Using aboutbox As New AboutBoxAltavo
                    aboutbox.ShowDialog()
                End Using

            Case "New"
                g_EventLogger.AddEntry("User selected NEW FILE from menu system.")
                CreateNewDataFile()

            Case "Open"
                g_EventLogger.AddEntry("User selected OPEN FILE from menu system.")
                ' Nothing is opened unless the user confirms. OpenDataFile receives the dialog's
                ' full file path.
                If SongBookOpenFileDialog.ShowDialog = DialogResult.OK Then
                    OpenDataFile(SongBookOpenFileDialog.FileName)
                End If

            Case "Save"
                g_EventLogger.AddEntry("User selected SAVE FILE from menu system.")
                SaveDataFile()

            Case "Save As"
                g_EventLogger.AddEntry("User selected SAVE FILE AS from menu system.")
                SaveDataFileAs()

            Case "Close"
                g_EventLogger.AddEntry("User selected CLOSE FILE from menu system.")
                CloseDataFile()

            Case "Export To Comma Separated Value (CSV) File"
                g_EventLogger.AddEntry("User selected EXPORT TO CSV FILE from menu system.")
                ' Trial users get a message and the trial version notice instead of the export,
                ' and the auto-save timer is not touched on that path.
                If g_RegistrationInformation.ApplicationUser.IsRegistered Then
                    ' The timer is re-enabled after the dialog whether or not a file was chosen.
                    ' RunWorkerAsync returns at once, so the timer comes back on while the export
                    ' may still be running.
                    DisableAutoSaveTimer()
                    ' The dialog opens in My Documents every time, whatever folder was used
                    ' before.
                    ExportToCSVFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                    If ExportToCSVFileDialog.ShowDialog = DialogResult.OK Then
                        WriteStatusMessage(String.Format("Exporting to '{0}'...", _
                                ExportToCSVFileDialog.FileName), _
                                Drawing.Color.Black)

                        ' This starts the backgroud worker.  His work was created outside of the main thread and, therefore, this
                        ExportToCSVBackgroundWorker.RunWorkerAsync(ExportToCSVFileDialog.FileName)

                        ' will allow the status message to get written out as well.
                    End If
                    ConfigureAutoSaveTimer()
                Else
                    ' The StringBuilder carries a single line here, and MsgBox shows it before the
                    ' registration object shows its own trial notice.
                    Dim message As New System.Text.StringBuilder
                    message.AppendLine("Exporting is disabled in the trial version.")
                    MsgBox(message.ToString(), MsgBoxStyle.Information, "Exporting Disabled")
                    g_RegistrationInformation.ShowTrialVersionMessage()
                End If

            Case "MRUItems"
                g_EventLogger.AddEntry("User selected to open an MRU ITEM from menu system.")
                ' DirectCast of Nothing gives Nothing, which the next check catches. A tool with
                ' this key of another type would throw instead.
                Dim MRUItems As Infragistics.Win.UltraWinToolbars.ListTool = _
                            DirectCast(MainUltraToolbarsManager.Tools("MRUItems"), Infragistics.Win.UltraWinToolbars.ListTool)
                If MRUItems IsNot Nothing Then
                    ' The selected MRU entry's Key is the song book path handed to OpenDataFile.
                    ' With no selection, nothing happens.
                    Dim ChosenSongBook As Infragistics.Win.UltraWinToolbars.ListToolItem = MRUItems.SelectedItem
                    If ChosenSongBook IsNot Nothing Then
                        OpenDataFile(ChosenSongBook.Key)
                    End If
                End If

                ' Cut, Copy, and Paste go here.
            Case "Cut"
                ' Cut, Copy and Paste all go through one helper, passing the matching editor
                ' action value.
                PerformClipboardAction(Infragistics.Win.FormattedLinkLabel.FormattedLinkEditorAction.Cut)

            Case "Copy"
                PerformClipboardAction(Infragistics.Win.FormattedLinkLabel.FormattedLinkEditorAction.Copy)

            Case "Paste"
                PerformClipboardAction(Infragistics.Win.FormattedLinkLabel.FormattedLinkEditorAction.Paste)

            Case "Help"
                g_EventLogger.AddEntry("User selected HELP from menu system.")
                ' Opens the table of contents of the help file named by the HelpProvider's
                ' HelpNamespace.
                Dim HelpFileNavigator As HelpNavigator = HelpNavigator.TableOfContents
                Help.ShowHelp(Me, HelpProvider.HelpNamespace, HelpFileNavigator)

            Case "Import From CD"
                g_EventLogger.AddEntry("User selected IMPORT FROM CD from menu system.")
                ImportFromCD()

            Case "Import From Individual Song Files"
                g_EventLogger.AddEntry("User selected INDIVIDUAL SONG FILE IMPORT from menu system.")
                DisableAutoSaveTimer()
                Me.Cursor = Cursors.WaitCursor

                ' Unlike the folder import below, this importer is also given the current disc's
                ' complete path. The controls are refreshed afterwards whatever the import did.
                Dim DiscFileImporter As New FileAndFolderImporter(_SongBookData, GetCurrentDiscsCompletePath())
                DiscFileImporter.ImportIndividualSongs()
                ConfigureDataControlsBasedOnNumberOfRecords()
                ConfigureDataControlsBasedOnChangedDataState()
                ConfigureControlsBasedOnView()
                ' The four refreshes run in this order after every successful import: record
                ' counts, then pending-change state, then view layout, then the Synchronize All
                ' control.
                ConfigureSynchronizeAllControl()

                Me.Cursor = Cursors.Default
                ConfigureAutoSaveTimer()

            Case "Import From Files and Folders"
                g_EventLogger.AddEntry("User selected IMPORT FROM FILES AND FOLDERS from menu system.")
                DisableAutoSaveTimer()
                Me.Cursor = Cursors.WaitCursor

                Dim FileImporter As New FileAndFolderImporter(_SongBookData)
                FileImporter.ImportOrMergeFilesAndFolders()
                ' When ImportComplete is False the controls keep their earlier state, but the
                ' cursor and the auto-save timer are still restored.
                If FileImporter.ImportComplete Then
                    ConfigureDataControlsBasedOnNumberOfRecords()
                    ConfigureDataControlsBasedOnChangedDataState()
                    ConfigureControlsBasedOnView()
                    ConfigureSynchronizeAllControl()
                End If

                Me.Cursor = Cursors.Default
                ConfigureAutoSaveTimer()

            Case "Import From CSV File"
                g_EventLogger.AddEntry("User selected IMPORT FROM CSV FILE from menu system.")
                DisableAutoSaveTimer()
                ' The controls are refreshed inside the Using block, before the importer is
                ' disposed.
                Using CSVFileImporter As New CSVFileImporter(_SongBookData)
                    CSVFileImporter.BeginImportProcess()
                    ConfigureDataControlsBasedOnNumberOfRecords()
                    ConfigureDataControlsBasedOnChangedDataState()
                    ConfigureControlsBasedOnView()
                    ConfigureSynchronizeAllControl()
                End Using
                ConfigureAutoSaveTimer()

            Case "Import From Another Song Book"
                g_EventLogger.AddEntry("User selected IMPORT FROM ANOTHER SONG BOOK from menu system.")
                DisableAutoSaveTimer()
                Using PilotSongBookImporter As New PilotSongBookImporter(_SongBookData)
                    PilotSongBookImporter.BeginImportProcess()
                    ConfigureDataControlsBasedOnNumberOfRecords()
                    ConfigureDataControlsBasedOnChangedDataState()
                    ConfigureControlsBasedOnView()
                    ConfigureSynchronizeAllControl()
                End Using
                ConfigureAutoSaveTimer()

            Case "Import From Siglos Pro Data"
                g_EventLogger.AddEntry("User selected IMPORT FROM SIGLOS PRO from menu system.")
                DisableAutoSaveTimer()
                Using SiglosImporter As New SiglosImporter(_SongBookData)
                    ' No refresh is done here. SiglosImporter_SiglosImportComplete, attached
                    ' before BeginImportProcess, is left to react when the importer raises its
                    ' completion event.
                    AddHandler SiglosImporter.SiglosImportComplete, AddressOf SiglosImporter_SiglosImportComplete
                    SiglosImporter.BeginImportProcess()
                End Using
                ConfigureAutoSaveTimer()

            Case "Synchronize Disc"
                g_EventLogger.AddEntry("User selected SYNCHRONIZE DISC from menu system.")
                DisableAutoSaveTimer()
                ' The disc synchronised is the row at the binding source's current Position. Its
                ' DiscID column identifies the disc to the renamer.
                Dim CurrentDiscRecord As DataRowView = DiscsBindingSource.List(DiscsBindingSource.Position)
                Dim CurrentDiscID As Integer = CType(CurrentDiscRecord("DiscID"), Integer)
                Dim FileFolderRenamer As New FileAndFolderRenamer(_SongBookData)
                FileFolderRenamer.RenameFilesAndFolderForDisc(CurrentDiscID)
                ' Only a completed synchronisation refreshes the change state and
                ' synchronised-disc controls and reapplies the registration-based form settings.
                If FileFolderRenamer.SynchronizationComplete Then
                    ConfigureDataControlsBasedOnChangedDataState()
                    ConfigureSynchronizedDiscControls()
                    ConfigureFormBasedOnRegistration()
                End If
                ConfigureAutoSaveTimer()

            Case "Synchronize All"
                g_EventLogger.AddEntry("User selected SYNCHRONIZE ALL DISCS from menu system.")
                DisableAutoSaveTimer()
                Dim FileFolderRenamer As New FileAndFolderRenamer(_SongBookData)
                ' Same flow as Synchronize Disc, but over every disc.
                FileFolderRenamer.RenameAllFilesAndFolders()
                If FileFolderRenamer.SynchronizationComplete Then
                    ConfigureDataControlsBasedOnChangedDataState()
                    ConfigureSynchronizedDiscControls()
                    ConfigureFormBasedOnRegistration()
                End If
                ConfigureAutoSaveTimer()

            Case "Statistics"
                g_EventLogger.AddEntry("User selected STATISTICS from menu system.")
                DisableAutoSaveTimer()
                ' Set on the application rather than on this form, so every open window shows the
                ' wait cursor until the Using block has ended.
                Application.UseWaitCursor = True
                Using StatsCreator As New SongBookStatisticsGenerator(_SongBookData)
                    StatsCreator.GatherStatistics()
                    StatsCreator.ShowStatisticsForm()
                End Using
                Application.UseWaitCursor = False
                ConfigureAutoSaveTimer()

            Case "Check For Updates"
                g_EventLogger.AddEntry("User selected CHECK FOR UPDATES from menu system.")
                ' Passes the Manual update type, unlike any automatic check the application makes.
                Utilities.CheckForApplicationUpdates(SyviRix.ApplicationFramework.Misc.ApplicationUpdater.UpdateType.Manual)

            ' Disc Top Tool bar events go here
            Case "Add New Disc"
                AddNewDisc()

            Case "Delete Disc"
                ' Removing a DataRowView deletes its row in the dataset. Until changes are
                ' accepted, CancelEdit's RejectChanges can still restore it.
                DiscsBindingSource.RemoveCurrent()
                DiscsBindingSource.EndEdit()
                ConfigureDataControlsBasedOnNumberOfRecords()
                ConfigureControlsBasedOnView()
                ConfigureDataControlsBasedOnChangedDataState()

                ' General Tool bar events go here
            Case "SaveRecord"
                ' Saves the pending edit of the current records through CommitChanges.
                CommitChanges()

            Case "CancelEdit"
                ' Make sure every datasource is updated to reflect the canceled change
                SongsByDiscBindingSource.CancelEdit()
                ' Each binding source cancels its own pending edit before the dataset is rolled
                ' back. RejectChanges then returns every table to its last accepted state, so
                ' Cancel undoes all changes since then, deleted discs and songs included, not just
                ' the field being edited.
                SongsBindingSource.CancelEdit()
                DiscsBindingSource.CancelEdit()

                ' Reject all changes in our dataset
                _SongBookData.RejectChanges()
                ' The rollback can add back or remove discs, so the quick-select list of the disc
                ' tool bar is rebuilt from the restored rows.
                BuildQuickDiscSelectValueList()

                ConfigureDataControlsBasedOnChangedDataState()
                ConfigureDataControlsBasedOnNumberOfRecords()

            Case "Add New Song"
                ' Only the disc view adds songs. In the song view this tool just refreshes the
                ' change state.
                Select Case MainTabControl.ActiveTab.Key
                    Case "DiscView"
                        ' Any disc edit in progress is committed first, then the new song row is
                        ' added and committed at once so it counts as a change.
                        DiscsBindingSource.EndEdit()
                        SongsByDiscBindingSource.AddNew()
                        SongsByDiscBindingSource.EndEdit()
                        ConfigureSongDataControls(SongsByDiscBindingSource)
                End Select

                ConfigureDataControlsBasedOnChangedDataState()

            Case "Delete Song"
                Select Case MainTabControl.ActiveTab.Key
                    Case "DiscView"
                        ' RemoveCurrent deletes the selected song row in the dataset, and EndEdit
                        ' commits that removal to the binding.
                        SongsByDiscBindingSource.RemoveCurrent()
                        SongsByDiscBindingSource.EndEdit()
                        ConfigureSongDataControls(SongsByDiscBindingSource)
                    Case "SongView"
                        SongsBindingSource.RemoveCurrent()
                        SongsBindingSource.EndEdit()
                        ConfigureSongDataControls(SongsBindingSource)
                End Select

                ConfigureDataControlsBasedOnChangedDataState()

                ' View Tool Events should go here
            Case "ViewSongBook"
                g_EventLogger.AddEntry("User selected VIEW SONG BOOK from menu system.")

                ' The only Nothing check on the song book. With no book open, the user is warned
                ' and no viewer is created.
                If _SongBookData Is Nothing Then
                    g_EventLogger.AddEntry("Song book data was a null reference.  Informing the user.")
                    MessageBox.Show("Please ensure a song book is open and try again.", _
                        GetResolvedApplicationName(), _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Warning)
                Else
                    g_EventLogger.AddEntry("Opening song book viewer form...")

                    ' The viewer receives the same dataset and file path and is shown modally. The
                    ' change state is refreshed after it closes because the viewer works on the
                    ' shared data.
                    Dim scvf As New SongBookViewerForm(_SongBookData, _DataFileNameAndPath)
                    scvf.ShowDialog()
                    ConfigureDataControlsBasedOnChangedDataState()
                End If

                ' Shvoing and Hiding go here
            Case "Hide Disc"
                g_EventLogger.AddEntry("User selected HIDE DISC from menu system.")
                ' A False result is only logged here. The user message comes from
                ' ShowOrHideAllSongsOnCurrentDisc itself.
                If ShowOrHideAllSongsOnCurrentDisc(HideSongs:=True) = False Then
                    g_EventLogger.AddEntry("Hide Disc FAILED.")
                    ' Message already shown by called function
                End If

            Case "Show Disc"
                g_EventLogger.AddEntry("User selected SHOW DISC from menu system.")
                If ShowOrHideAllSongsOnCurrentDisc(HideSongs:=False) = False Then
                    g_EventLogger.AddEntry("Show Disc FAILED.")
                    ' Message already shown by called function
                End If

            Case "Hide Duplicates"
                g_EventLogger.AddEntry("User selected HIDE DUPLICATE SONGS from menu system.")
                ' ShowOrHideDuplicateSongs returns how many songs it acted on. That count is both
                ' shown to the user and logged.
                Dim NumberOfDuplicates As Integer = _
                    _SongBookData.Songs.ShowOrHideDuplicateSongs(HideSongs:=True)

                MessageBox.Show( _
                    String.Format("{0} duplicate songs found and hidden.", _
                        NumberOfDuplicates), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} duplicate songs found and hidden.", _
                        NumberOfDuplicates))

            Case "Show Duplicate Songs"
                g_EventLogger.AddEntry("User selected SHOW DUPLICATE SONGS from menu system.")
                ' Same call with HideSongs False, so the returned count is of duplicates made
                ' visible again.
                Dim NumberOfDuplicates As Integer = _
                    _SongBookData.Songs.ShowOrHideDuplicateSongs(HideSongs:=False)

                MessageBox.Show( _
                    String.Format("{0} duplicate songs found and shown (un-hidden).", _
                        NumberOfDuplicates), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} duplicate songs found and shown (un-hidden).", _
                        NumberOfDuplicates))

            Case "Show All Songs"
                g_EventLogger.AddEntry("User selected SHOW ALL SONGS from menu system.")
                ' ShowAllSongs returns the number of songs it made visible, reported the same way.
                Dim NumberOfSongs As Integer = _
                    _SongBookData.Songs.ShowAllSongs()

                MessageBox.Show( _
                    String.Format("{0} songs shown (un-hidden).", NumberOfSongs), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} songs shown (un-hidden).", NumberOfSongs))

            Case "Hide Songs for Genre"
                g_EventLogger.AddEntry("User selected HIDE SONGS FOR GENRE from menu system.")

                ' The count comes from ShowOrHideAllSongsByGenre, and the genre name is read again
                ' with GetCurrentSongsGenre when the message is built. For example, a count of 12
                ' and the genre Rock give the text 12 "Rock" songs found and hidden.
                Dim NumberOfSongsByGenre As Integer = _
                    ShowOrHideAllSongsByGenre(HideSongs:=True)

                MessageBox.Show( _
                    String.Format("{0} " & Chr(34) & "{2}" & Chr(34) & " songs found and hidden.", _
                        NumberOfSongsByGenre, Chr(34), GetCurrentSongsGenre()), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} " & Chr(34) & "{2}" & Chr(34) & " songs found and hidden.", _
                        NumberOfSongsByGenre, Chr(34), GetCurrentSongsGenre()))

            Case "Show Songs for Genre"
                g_EventLogger.AddEntry("User selected SHOW SONGS FOR GENRE from menu system.")

                ' Same pattern with HideSongs False. A count of 4 and the genre Pop give 4 "Pop"
                ' songs found and shown (un-hidden).
                Dim NumberOfSongsByGenre As Integer = _
                    ShowOrHideAllSongsByGenre(HideSongs:=False)

                MessageBox.Show( _
                    String.Format("{0} " & Chr(34) & "{2}" & Chr(34) & " songs found and shown (un-hidden).", _
                        NumberOfSongsByGenre, Chr(34), GetCurrentSongsGenre()), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} " & Chr(34) & "{2}" & Chr(34) & " songs found and shown (un-hidden).", _
                        NumberOfSongsByGenre, Chr(34), GetCurrentSongsGenre()))

            Case "Hide Songs for Artist"
                g_EventLogger.AddEntry("User selected HIDE SONGS FOR ARTIST from menu system.")

                ' The artist is read with GetCurrentSongsArtist when the message is built. A count
                ' of 5 and artist X give 5 songs by "X" found and hidden.
                Dim NumberOfSongsByArtist As Integer = _
                    ShowOrHideAllSongsByArtist(HideSongs:=True)

                MessageBox.Show( _
                    String.Format("{0} songs by " & Chr(34) & "{2}" & Chr(34) & " found and hidden.", _
                        NumberOfSongsByArtist, Chr(34), GetCurrentSongsArtist()), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} songs by " & Chr(34) & "{2}" & Chr(34) & " found and hidden.", _
                        NumberOfSongsByArtist, Chr(34), GetCurrentSongsArtist()))

            Case "Show Songs for Artist"
                g_EventLogger.AddEntry("User selected SHOW SONGS FOR ARTIST from menu system.")

                ' Same call with HideSongs False. The message is split across two string pieces
                ' joined with a space, so the text reads 5 songs by "X" found and shown
                ' (un-hidden).
                Dim NumberOfSongsByArtist As Integer = _
                    ShowOrHideAllSongsByArtist(HideSongs:=False)

                MessageBox.Show( _
                    String.Format("{0} songs by " & Chr(34) & "{2}" & Chr(34) & " " & _
                        "found and shown (un-hidden).", NumberOfSongsByArtist, Chr(34), GetCurrentSongsArtist()), _
                    GetResolvedApplicationName(), _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                g_EventLogger.AddEntry( _
                    String.Format("{0} songs by " & Chr(34) & "{2}" & Chr(34) & " " & _
                        "found and shown (un-hidden).", NumberOfSongsByArtist, Chr(34), GetCurrentSongsArtist()))

                ' Genre manipulation tools go here
            Case "Edit Genres"
                g_EventLogger.AddEntry("User selected EDIT GENRES from menu system.")
                ' Only the genre table is handed to the editor. The dialog result is just logged,
                ' and no controls are refreshed afterwards.
                Dim EditGenreDialog As SyviRix.ValbeTro.EditGenreForm = _
                        New SyviRix.ValbeTro.EditGenreForm( _
                        _SongBookData.Genre)
                If EditGenreDialog.ShowDialog = DialogResult.OK Then
                    g_EventLogger.AddEntry("Edit Genres complete.")
                Else
                    g_EventLogger.AddEntry("Edit Genres CANCELED.")
                End If

                ' Registration tool bar events go here
            Case "Unlock"
                g_EventLogger.AddEntry("User selected UNLOCK from menu system.")
                ' Unlocking and buying are handled entirely by the global registration object.
                g_RegistrationInformation.ShowUnlockForm()

            Case "Buy Now"
                g_EventLogger.AddEntry("User selected BUY NOW from menu system.")
                g_RegistrationInformation.ShowBuyNowPage()

            Case "Show Application Data Folder"
                g_EventLogger.AddEntry("User selected SHOW APPLICATION DATA FOLDER from the menu system.")
                ' Starting a process on a folder path opens that folder in the Windows shell, here
                ' the current user's application data folder. Mono's shell cannot open a folder, so
                ' there the folder is handed to the desktop's opener, xdg-open.
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    Process.Start("xdg-open", """" & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & """")
                Else
                    Process.Start(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData)
                End If

            Case "Find"
                ' Find, Replace and Find Next share one form, told apart by the FormPurpose value
                ' passed in.
                InvokeFindAndReplaceForm(FindAndReplaceForm.FormPurpose.Find)

            Case "Replace"
                InvokeFindAndReplaceForm(FindAndReplaceForm.FormPurpose.Replace)

            Case "Find Next"
                InvokeFindAndReplaceForm(FindAndReplaceForm.FormPurpose.FindNext)

            Case "Reverse Names"
                ' These three tools act on whichever text box is active, the same as their gallery
                ' items below.
                ToggleFirstAndLastNamesOfActiveTextBox()

            Case "Reverse Articles"
                ToggleArticleOrderForActiveTextBox()

            Case "Toggle Case"
                ToggleCaseOfActiveTextBox()
        End Select
    End Sub

    ''' <summary>
    ''' Gallery clicks are ignored while the form loads. The first three keys reuse the text box
    ''' toggles, and the rest pass a TextProcessor method as a delegate for DoTextProcessing to
    ''' apply.
    ''' </summary>
    Private Sub MainUltraToolbarsManager_GalleryToolItemClick(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinToolbars.GalleryToolItemEventArgs) _
            Handles MainUltraToolbarsManager.GalleryToolItemClick

        ' If the form is currently loading, this method should absolutely should not do any work.
        If _MainFormIsLoading = False Then
            Select Case e.Item.Key
                Case "ToggleNameOrder" : ToggleFirstAndLastNamesOfActiveTextBox()
                Case "ToggleArticleOrder" : ToggleArticleOrderForActiveTextBox()
                Case "ToggleCase" : ToggleCaseOfActiveTextBox()
                ' AddressOf turns the TextProcessor method into the delegate DoTextProcessing
                ' calls. Which text it is applied to is decided inside DoTextProcessing.
                Case "ArticlesToEnd" : DoTextProcessing(AddressOf TextProcessor.MoveAllArticlesToEnd)
                Case "ArticlesToFront" : DoTextProcessing(AddressOf TextProcessor.MoveAllArticlesToFront)
                Case "ToUpperCase" : DoTextProcessing(AddressOf TextProcessor.ConvertAllToUpperCase)
                Case "ToLowerCase" : DoTextProcessing(AddressOf TextProcessor.ConvertAllToLowerCase)
                Case "ToNormalCase" : DoTextProcessing(AddressOf TextProcessor.ConvertAllToTitleCase)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A genre change is applied when its tool leaves edit mode as well as when its value changes.
    ''' One edit can therefore reach ChangeDiscGenre or ChangeArtistGenre through both events.
    ''' </summary>
    Private Sub MainUltraToolbarsManager_AfterToolExitEditMode(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinToolbars.AfterToolExitEditModeEventArgs) _
            Handles MainUltraToolbarsManager.AfterToolExitEditMode

        Select Case e.Tool.Key
            Case "Change Genre for Disc"
                g_EventLogger.AddEntry("CHANGE GENRE FOR DISC exited edit mode.  Changing disc genre")
                ChangeDiscGenre()
            Case "Change Genre for Artist"
                g_EventLogger.AddEntry("CHANGE GENRE FOR ARTIST exited edit mode.  Changing artist genre")
                ChangeArtistGenre()
        End Select
    End Sub

    Private Sub MainUltraToolbarsManager_ToolValueChanged(ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) _
            Handles MainUltraToolbarsManager.ToolValueChanged

        ' If the form is currently loading, this method should absolutely should not do any work.
        If _MainFormIsLoading = False Then
            ' Skipped while the form loads, so initial tool values do not change any genres.
            Select Case e.Tool.Key
                Case "Change Genre for Disc"
                    g_EventLogger.AddEntry("CHANGE GENRE FOR DISC tool value changed.  Changing disc genre")
                    ChangeDiscGenre()
                Case "Change Genre for Artist"
                    g_EventLogger.AddEntry("CHANGE GENRE FOR ARTIST tool value changed.  Changing artist genre")
                    ChangeArtistGenre()
                Case "Search Help"
                    ' Reset the search help timer
                    SearchHelpTimer.Stop()
                    SearchHelpTimer.Start()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs on every kind of disc list change, not only additions. It updates the count caption,
    ''' refreshes control state, rebuilds the quick-select list and, for an addition, sets Position
    ''' to e.NewIndex. For example, an added disc at index 7 becomes the current disc. Last, it
    ''' refreshes the disc number text box's error message.
    ''' </summary>
    Private Sub DiscsBindingSource_ListChanged(ByVal sender As Object, _
            ByVal e As System.ComponentModel.ListChangedEventArgs) _
            Handles DiscsBindingSource.ListChanged

        ' This repopulates the record count in the disc view data bar
        DiscViewUltraToolbarsManager.Tools.Item("RecordCount").SharedProps.Caption = _
                String.Format("of {0}", DiscsBindingSource.Count)

        ' This configures the form based on the number of records in the disc table
        ConfigureDataControlsBasedOnNumberOfRecords()

        ' This configures the form based on the changed data state of our dataset
        ConfigureDataControlsBasedOnChangedDataState()

        ' When we add a disc, we need to rebuild the value list in the quick selct control
        ' of the disc tool bar
        BuildQuickDiscSelectValueList()

        ' Under Mono the disc's songs stay on the empty list they had while there was no disc when
        ' the first disc comes in through the table, as an import adds it: resetting the disc list
        ' attaches them to that disc.
        If e.ListChangedType = ListChangedType.ItemAdded AndAlso Not TypeOf SongsByDiscBindingSource.List Is DataView Then DiscsBindingSource.ResetBindings(False)

        ' When we add a disc, we need to switch to that disc
        If e.ListChangedType = ListChangedType.ItemAdded Then DiscsBindingSource.Position = e.NewIndex

        ' Write error status
        SetOrClearDiscNumberTextBoxErrorMessage()
    End Sub

    ''' <summary>
    ''' Under Mono a Sort on the disc's songs sorts only the list of that moment, and is refused
    ''' while there is no disc, so each new list of a disc's songs is sorted by track as it comes;
    ''' a list once sorted keeps what ClearDataSourceSortStrings sets.
    ''' </summary>
    Private Sub SongsByDiscBindingSource_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles SongsByDiscBindingSource.ListChanged
        Static l_SortedSongsOfDisc As DataView
        Dim l_SongsOfDisc As DataView = TryCast(SongsByDiscBindingSource.List, DataView)
        If e.ListChangedType = ListChangedType.Reset AndAlso l_SongsOfDisc IsNot Nothing AndAlso l_SongsOfDisc IsNot l_SortedSongsOfDisc Then
            l_SortedSongsOfDisc = l_SongsOfDisc
            SongsByDiscBindingSource.Sort = "TrackNumber ASC"
        End If
    End Sub

#End Region

End Class
