Imports SyviRix.ApplicationFramework
Imports SyviRix.ApplicationFramework.Miscellaneous

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Shared.Serialization

Imports SyviRix.ValbeTro.Data

Imports Microsoft.Reporting.WinForms

Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Collections.Specialized

Imports SyviRix.FileProcessing

Partial Public Class MainSongBookDataForm
    Inherits System.Windows.Forms.Form

#Region " Private Variables and Methods "


    ''' <summary>
    ''' Keeps the disc navigation toolbar and the dependent controls in step with the current disc.
    ''' The position box shows a 1-based number, so Position 0 displays "1".
    ''' </summary>
    Private Sub DiscBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiscsBindingSource.PositionChanged

        _CurrentDiscBindingSourcePosition = Me.DiscsBindingSource.Position

        Dim positionTextBoxTool As TextBoxTool = CType(Me.DiscViewUltraToolbarsManager.Tools("CurrentPosition"), TextBoxTool)
        positionTextBoxTool.Text = (Me.DiscsBindingSource.Position + 1).ToString

        Try
            Dim quickDiscSelectComboBoxTool As ComboBoxTool = CType(Me.DiscViewUltraToolbarsManager.Tools("QuickDiscSelect"), ComboBoxTool)
            ' Toolbar events are switched off while the combo value is set, so that
            ' ToolValueChanged does not fire and write Position back into the binding source from
            ' inside its own PositionChanged handler.
            Me.DiscViewUltraToolbarsManager.EventManager.AllEventsEnabled = False
            ' The combo value is the zero-based disc index, the same number the ToolValueChanged
            ' handler later assigns back to Position.
            quickDiscSelectComboBoxTool.Value = Me.DiscsBindingSource.Position
            Me.DiscViewUltraToolbarsManager.EventManager.AllEventsEnabled = True

            ' Record-count and changed-state configuration run first, then the song controls are
            ' rebound to the songs of the newly current disc.
            ConfigureDataControlsBasedOnNumberOfRecords()

            ConfigureDataControlsBasedOnChangedDataState()

            ConfigureSongDataControls(Me.SongsByDiscBindingSource)
            ConfigureSynchronizedDiscControls()

            ' Ensure error messages are reset when someone moves records. Mono fills the bound disc
            ' number box only after this event, so the new disc's number is read into it first.
            Me.DiscNumberTextBox.DataBindings("Text").ReadValue()
            SetOrClearDiscNumberTextBoxErrorMessage()

        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared by the per-disc and all-songs binding sources, so the ribbon song-book controls
    ''' follow whichever song row is current in either view.
    ''' </summary>
    Private Sub SongsByDiscBindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SongsByDiscBindingSource.CurrentItemChanged, SongsBindingSource.CurrentItemChanged

        ConfigureRibbonSongBookControls()

    End Sub

    ''' <summary>
    ''' When the genre list changes, the combo boxes are rebuilt first and then the genre value
    ''' lists are attached to the grids, so both show the same genre set.
    ''' </summary>
    Private Sub GenreBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles GenreBindingSource.ListChanged

        InitializeGenreComboBoxes()

        AssociateGenreValueListsToGrids()

    End Sub

    ''' <summary>
    ''' Navigation buttons move the disc binding source directly. Each move raises PositionChanged,
    ''' which updates the position box and the quick-select combo.
    ''' </summary>
    Private Sub DiscViewUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles DiscViewUltraToolbarsManager.ToolClick

        Select Case e.Tool.Key

            Case "MoveFirst"

                Me.DiscsBindingSource.MoveFirst()

            Case "MovePrevious"

                Me.DiscsBindingSource.MovePrevious()

            ' The typed number is 1-based and accepted from 1 to Count. With 10 discs, typing 10
            ' moves to Position 9. Typing 0, 11 or non-numeric text only restores the box to the
            ' current position plus one.
            Case "CurrentPosition"

                Dim positionTextBoxTool As TextBoxTool = CType(Me.DiscViewUltraToolbarsManager.Tools("CurrentPosition"), TextBoxTool)

                Dim newPosition As Integer

                If Integer.TryParse(positionTextBoxTool.Text, newPosition) Then

                    If newPosition > 0 AndAlso newPosition < (Me.DiscsBindingSource.Count + 1) Then
                        Me.DiscsBindingSource.Position = newPosition - 1
                    Else
                        positionTextBoxTool.Text = (Me.DiscsBindingSource.Position + 1).ToString
                    End If
                Else
                    positionTextBoxTool.Text = (Me.DiscsBindingSource.Position + 1).ToString
                End If

            Case "MoveNext"

                Me.DiscsBindingSource.MoveNext()

            Case "MoveLast"

                Me.DiscsBindingSource.MoveLast()

        End Select


    End Sub

    ''' <summary>
    ''' The quick-select value is used as a zero-based index. A value equal to or above Count is
    ''' ignored, which leaves the position unchanged.
    ''' </summary>
    Private Sub DiscViewUltraToolbarsManager_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles DiscViewUltraToolbarsManager.ToolValueChanged

        Select Case e.Tool.Key

            Case "QuickDiscSelect"

                Dim quickDiscSelectComboBoxTool As ComboBoxTool = CType(Me.DiscViewUltraToolbarsManager.Tools("QuickDiscSelect"), ComboBoxTool)

                If CType(quickDiscSelectComboBoxTool.Value, Integer) < Me.DiscsBindingSource.Count Then
                    Me.DiscsBindingSource.Position = CType(quickDiscSelectComboBoxTool.Value, Integer)
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Fills the disc-derived columns of an all-songs row from the Discs row whose DiscID matches
    ''' the song's DiscID. The method returns without changes if the dataset, the DiscID cell or the
    ''' matching disc is missing.
    ''' </summary>
    Private Sub AllSongsUltraGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles AllSongsUltraGrid.InitializeRow

        If Me._SongBookData Is Nothing Then Exit Sub

        Dim disCIDCell As UltraGridCell = e.Row.Cells("DiscID")

        If disCIDCell Is Nothing Then Exit Sub

        Dim disCRow As SongBookDBDataSet.DiscsRow = Me._SongBookData.Discs.FindByDiscID(Convert.ToInt32(disCIDCell.Value))

        If disCRow Is Nothing Then Exit Sub

        Dim discTitleCell As UltraGridCell = e.Row.Cells("DiscTitle")

        ' A null disc field leaves the grid cell as it was rather than clearing it.
        If Not discTitleCell Is Nothing AndAlso Not disCRow.IsDiscTitleNull Then discTitleCell.Value = disCRow.DiscTitle

        Dim anAlbumTitleCell As UltraGridCell = e.Row.Cells("AlbumTitle")

        If Not anAlbumTitleCell Is Nothing AndAlso Not disCRow.IsAlbumTitleNull Then anAlbumTitleCell.Value = disCRow.AlbumTitle

        Dim discRemarksCell As UltraGridCell = e.Row.Cells("DiscRemarks")

        If Not discRemarksCell Is Nothing AndAlso Not disCRow.IsRemarksNull Then discRemarksCell.Value = disCRow.Remarks

        Dim aCompletePathAndFilenameCell As UltraGridCell = e.Row.Cells("CompletePathAndFilename")
        Dim aFileNamePathCell As UltraGridCell = e.Row.Cells("FileNamePath")

        If Not aCompletePathAndFilenameCell Is Nothing AndAlso Not aFileNamePathCell Is Nothing Then

            ' The full file path is built only when both the song's relative file name and the
            ' disc's folder are present.
            If Not TypeOf aFileNamePathCell.Value Is DBNull AndAlso Not disCRow.IsCompletePathNull Then

                ' For example, CompletePath "D:\Karaoke\Disc01" and FileNamePath "Track01.mp3"
                ' give "D:\Karaoke\Disc01\Track01.mp3".
                aCompletePathAndFilenameCell.Value = System.IO.Path.Combine(disCRow.CompletePath, aFileNamePathCell.Value.ToString())

            End If

        End If

        ' Applied last, so the hidden-state colouring is set after the row's values have been
        ' filled in.
        ConfigureRowAppearanceBasedOnHiddenState(e.Row)

    End Sub

    Private Sub SongsUltraGrid_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles SongsUltraGrid.InitializeRow

        ConfigureRowAppearanceBasedOnHiddenState(e.Row)

    End Sub

    ''' <summary>
    ''' Gives immediate colour feedback while HideInSongBook is being edited: hidden rows turn grey
    ''' and the rest black. A null value is normalized to False and treated as not hidden.
    ''' </summary>
    Private Sub UltraGrid_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles SongsUltraGrid.CellChange, AllSongsUltraGrid.CellChange

        If e.Cell.Column.Key = "HideInSongBook" Then

            If TypeOf e.Cell.Value Is DBNull Then
                e.Cell.Value = False

                e.Cell.Row.Appearance.ForeColor = Color.Black

            ElseIf Convert.ToBoolean(e.Cell.Value) Then

                e.Cell.Row.Appearance.ForeColor = Color.Gray

            Else
                e.Cell.Row.Appearance.ForeColor = Color.Black

            End If


        End If

    End Sub


    ''' <summary>
    ''' Once a grid row commits its edit, the data state may have changed, so the save-related
    ''' controls are reconfigured.
    ''' </summary>
    Private Sub SongsUltraGrid_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles SongsUltraGrid.AfterRowUpdate, AllSongsUltraGrid.AfterRowUpdate
        ConfigureDataControlsBasedOnChangedDataState()

    End Sub

    ''' <summary>
    ''' On a right click, finds the UI element under the pointer and activates the grid cell it
    ''' belongs to. Clicks on headers or on empty grid area yield no cell and change nothing.
    ''' </summary>
    Private Sub AllSongsUltraGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SongsUltraGrid.MouseDown, AllSongsUltraGrid.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim aSongsUltraGrid As UltraGrid = CType(sender, UltraGrid)
            Dim anUIElement As UIElement = CType(aSongsUltraGrid.DisplayLayout.UIElement, UltraGridUIElement)

            anUIElement = anUIElement.ElementFromPoint(New Point(e.X, e.Y))

            Dim aCell As UltraGridCell = CType(anUIElement.GetContext(GetType(UltraGridCell)), UltraGridCell)


            If Not aCell Is Nothing Then

                ' Activate the cell that was right-clicked in.
                aCell.Activate()
            End If

        End If

    End Sub

#Region " Data Input Controls "


    ''' <summary>
    ''' Validation never cancels the event. It only sets or clears the disc-number error message, so
    ''' focus can still leave the box.
    ''' </summary>
    Private Sub DiscNumberTextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DiscNumberTextBox.Validating

        SetOrClearDiscNumberTextBoxErrorMessage()


    End Sub

    ''' <summary>
    ''' Fires InitializeRow for every row in the all-songs grid, so the disc-derived columns are
    ''' recomputed from the current Discs rows after a disc edit.
    ''' </summary>
    Private Sub DiscNumberTextBox_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscNumberTextBox.Validated

        AllSongsUltraGrid.Rows.Refresh(RefreshRow.FireInitializeRow)

    End Sub

#End Region

    Private Sub MainTabControl_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles MainTabControl.SelectedTabChanged

        ConfigureControlsBasedOnView()

    End Sub

#Region " Leave / Enter Stuff "

    ''' <summary>
    ''' Leaving any data control commits pending edits in all three binding sources, so the
    ''' changed-state check that follows sees them. The clipboard buttons are then disabled until a
    ''' data control is entered again. DateAddedTextBox disables them on leave but does not enable
    ''' them on enter.
    ''' </summary>
    Private Sub DataControl_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles DiscNumberTextBox.Leave, AlbumTextBox.Leave, DateAddedTextBox.Leave, RemarksTextBox.Leave, SongsUltraGrid.Leave, AllSongsUltraGrid.Leave

        Me.DiscsBindingSource.EndEdit()
        Me.SongsByDiscBindingSource.EndEdit()
        Me.SongsBindingSource.EndEdit()

        ConfigureDataControlsBasedOnChangedDataState()

        DisableClibboardControls()

    End Sub

    Private Sub DataControl_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles DiscNumberTextBox.Enter, AlbumTextBox.Enter, RemarksTextBox.Enter, SongsUltraGrid.Enter, AllSongsUltraGrid.Enter

        EnableClipboardControls()

    End Sub

#End Region

    ''' <summary>
    ''' After an import, reconfigures the controls for the new record count, data state, view and
    ''' synchronization state. It then clears the wait cursor, logs the result and tells the user.
    ''' DoEvents lets the cursor change take effect before the modal message box appears.
    ''' </summary>
    Private Sub SiglosImporter_SiglosImportComplete(ByVal sender As Object, ByVal e As System.EventArgs)

        ConfigureDataControlsBasedOnNumberOfRecords()

        ConfigureDataControlsBasedOnChangedDataState()

        ConfigureControlsBasedOnView()

        ConfigureSynchronizeAllControl()

        ConfigureSynchronizedDiscControls()

        Application.UseWaitCursor = False
        Application.DoEvents()

        ApplicationGlobals.g_EventLogger.AddEntry("IMPORT FROM SIGLOS PRO successfully completed.")

        MessageBox.Show("The import from Siglos Karaoke Professional is complete.", Utilities.GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    ''' <summary>
    ''' Runs on the worker thread. e.Argument is the target path, and the whole CSV text replaces
    ''' any existing file because append is False. An exception here reaches RunWorkerCompleted as
    ''' e.Error.
    ''' </summary>
    Private Sub ExportToCSVBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ExportToCSVBackgroundWorker.DoWork

        My.Computer.FileSystem.WriteAllText(CStr(e.Argument), _SongBookData.ToCSVString(), False)

    End Sub

    ''' <summary>
    ''' Runs back on the UI thread. Success shows a green timed status message, and an error is
    ''' passed to the shared exception reporter.
    ''' </summary>
    Private Sub ExportToCSVBackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ExportToCSVBackgroundWorker.RunWorkerCompleted

        If e.Error Is Nothing Then

            WriteTimedStatusMessage("Export Complete!", Color.Green)

        Else
            Utilities.ReportException(e.Error, Me, "")

        End If

    End Sub

    ''' <summary>
    ''' Builds a file drop list from the selected rows. Each row's disc folder is combined with its
    ''' FileNamePath, and the extension is swapped for each configured extension in turn. Only files
    ''' that exist are added. A drag starts only if at least one file was found, and it offers a
    ''' copy.
    ''' </summary>
    Private Sub UltraGrid_SelectionDrag(ByVal sender As Object, ByVal e As CancelEventArgs) Handles SongsUltraGrid.SelectionDrag, AllSongsUltraGrid.SelectionDrag

        Dim anUltraGrid As UltraGrid = CType(sender, UltraGrid)

        ' Using a FileDropList object
        ' ===========================
        Dim aFileDropList As StringCollection = New StringCollection()

        Dim resolvedFileExtensions As String() = Utilities.GetResolvedFileExtensions()

        ' Get all selected songs (there can be up to 2 songs per selected rows e.g. MP3G versions.
        ' We will simply try to convert each file specified in the AudioFileExtensions option

        Dim gotAtLeastOneSelectedSong As Boolean = False

        Dim anAudioFileNameAndPath As String
        Dim aSongFileNameAndPath As String

        Try
            For Each aSelectedRow As UltraGridRow In anUltraGrid.Selected.Rows

                anAudioFileNameAndPath = System.IO.Path.Combine(Me._SongBookData.Discs.GetPath(CType(aSelectedRow.Cells("DiscID").Value, Integer)), CType(aSelectedRow.Cells("FileNamePath").Value, String))

                Dim gotSongForThisRow As Boolean = False

                For Each aFileExtension As String In resolvedFileExtensions
                    ' By default the first existing file per row ends the search. For example, if
                    ' a row has files for both of two configured extensions, only the first is
                    ' added unless DragAllFilesOption is set, in which case both are.
                    If gotSongForThisRow And Not My.Settings.DragAllFilesOption Then Exit For

                    aSongFileNameAndPath = SyviRix.FileProcessing.FileProcessUtilities.ChangeExtension(anAudioFileNameAndPath, aFileExtension)

                    If My.Computer.FileSystem.FileExists(aSongFileNameAndPath) Then

                        aFileDropList.Add(aSongFileNameAndPath)

                        gotAtLeastOneSelectedSong = True
                        gotSongForThisRow = True

                    End If

                Next aFileExtension

            Next aSelectedRow

            If gotAtLeastOneSelectedSong Then

                Dim aDragDropData As DataObject = New DataObject()

                aDragDropData.SetFileDropList(aFileDropList)

                ' Start the drag-and-drop dragging operation with the data
                ' contained in the DataObject.
                anUltraGrid.DoDragDrop(aDragDropData, DragDropEffects.Copy)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The timer acts as a one-shot: the first tick stops it and blanks the status line written by
    ''' a timed status message.
    ''' </summary>
    Private Sub StatusMessageTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusMessageTimer.Tick

        StatusMessageTimer.Stop()

        WriteStatusMessage(String.Empty)

    End Sub

    ''' <summary>
    ''' Autosave runs only for registered users with an open file and unsaved changes, and it saves
    ''' back to the same path.
    ''' </summary>
    Private Sub AutoSaveTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoSaveTimer.Tick

        If ApplicationGlobals.g_RegistrationInformation.ApplicationUser.IsRegistered AndAlso _
              Me._DataFileIsOpen AndAlso (Not Me._DataFileNameAndPath.StartsWith("\")) Then

            If Me._DataFileHasUnsavedCommittedChanges OrElse DataFileHasUncommittedChanges() Then
                ' If the file is no longer on disk, the save is skipped rather than creating it
                ' again.
                If My.Computer.FileSystem.FileExists(Me._DataFileNameAndPath) Then

                    Me.Cursor = Cursors.WaitCursor

                    WriteStatusMessage(String.Format("Autosaving {0}...", System.IO.Path.GetFileName(Me._DataFileNameAndPath)))

                    SaveDataFile(Me._DataFileNameAndPath)

                    WriteTimedStatusMessage("Autosave complete.", Color.Green)

                    Me.Cursor = Cursors.Default
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows the trial reminder on each tick while the user is in trial, then reconfigures the form
    ''' for the current registration state.
    ''' </summary>
    Private Sub TrialVersionTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrialVersionTimer.Tick

        If ApplicationGlobals.g_RegistrationInformation.ApplicationUser.IsInTrial Then
            ApplicationGlobals.g_EventLogger.AddEntry("Trial Version Timer is up.  Showing Trial Version Message...")
            ApplicationGlobals.g_RegistrationInformation.ShowTrialVersionMessage()

            ConfigureFormBasedOnRegistration()
        End If

    End Sub
    ''' <summary>
    ''' Acts as a one-shot delay after the help search box changes. Choosing "&lt;Clear Entries&gt;"
    ''' clears the search history. Otherwise the text is stored at position 1 of the history and
    ''' looked up in the help file's keyword index.
    ''' </summary>
    Private Sub SearchHelpTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchHelpTimer.Tick

        Dim helpIndexSearchStringComboBoxTool As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)

        If CStr(helpIndexSearchStringComboBoxTool.Value) = "<Clear Entries>" Then

            ClearHelpIndexSearchStrings()

        Else

            Dim srchIndex As String = helpIndexSearchStringComboBoxTool.Text

            If Not String.IsNullOrEmpty(srchIndex) Then

                InsertHelpIndexSearchStringEntry(srchIndex, 1)

                Dim aHelpNavigator As HelpNavigator = HelpNavigator.KeywordIndex

                System.Windows.Forms.Help.ShowHelp(Me, HelpProvider.HelpNamespace, aHelpNavigator, srchIndex)

            End If

        End If

        ' The timer is stopped on every path, so each search is handled once per start of the
        ' timer.
        Dim aSearchHelpTimer As System.Windows.Forms.Timer = CType(sender, System.Windows.Forms.Timer)
        aSearchHelpTimer.Stop()

    End Sub

    ''' <summary>
    ''' Record-count categories, named to match the enable/disable logic that depends on how many
    ''' records exist.
    ''' </summary>
    Private Enum DataState As Integer
        HasNoRecords = 0
        HasOneRecord = 1
        HasMultipleRecords = 2
    End Enum

    ''' <summary>
    ''' Signature for a routine that processes the whole dataset and reports success as a Boolean.
    ''' </summary>
    Private Delegate Function TextProcessingFunction(ByVal data As SongBookDBDataSet) As Boolean

#End Region


End Class
