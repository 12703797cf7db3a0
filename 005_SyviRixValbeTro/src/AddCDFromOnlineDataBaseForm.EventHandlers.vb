Imports SyviRix.CDServices
Imports SyviRix.ValbeTro.Data
Imports SyviRix.ApplicationFramework
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports System.ComponentModel
Imports System.Text
Imports System
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors

Partial Class AddCDFromOnlineDataBaseForm
    Inherits System.Windows.Forms.Form

#Region " Private Variables "
#End Region


#Region " Private Enumerations "
    ''' <summary>
    ''' Sorts a record count into none, one or several.
    ''' </summary>
    Private Enum DataState
        [HasNoRecords] = 0
        [HasOneRecord] = 1
        [HasMultipleRecords] = 2
    End Enum
#End Region

#Region " Algorithmic Code "

    ''' <summary>
    ''' Rebuilds the quick-select list from scratch, so deleted discs and edited titles show up.
    ''' Each item's data value is the row's zero-based index in DiscsBindingSource.List.
    ''' DiscViewUltraToolbarsManager_ToolValueChanged can therefore assign that value straight to
    ''' Position.
    ''' </summary>
    Private Sub BuildQuickDiscSelectValueList()
        Dim l_ValueList As ValueList
        Dim l_Tool As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        l_Tool = DirectCast(DiscViewUltraToolbarsManager.Tools("QuickDiscSelect"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        l_ValueList = New ValueList()
        Dim l_Index As Integer
        ' Counting from 0 keeps each item's value equal to its row position. The first disc is 0
        ' and the third is 2.
        l_Index = 0  ' Used only to offset the scroll ranges (since no discs = null disc number
        For Each l_DrvObject In DiscsBindingSource.List
            Dim l_DrvRow As DataRowView = DirectCast(l_DrvObject, DataRowView)
            ' IIf evaluates both arguments, so ToString also runs on a DBNull value. That does no
            ' harm, because the placeholder text is what gets chosen.
            Dim l_DiscTitle As String = CType(IIf(l_DrvRow("DiscTitle") Is DBNull.Value, "<No Disc Number>", l_DrvRow("DiscTitle").ToString), String)
            Dim l_AlbumTitle As String = CType(IIf(l_DrvRow("AlbumTitle") Is DBNull.Value, "<No Album Title>", l_DrvRow("AlbumTitle").ToString), String)
            ' Display text is the title, then " | " and the album. A row with DiscTitle "101" and
            ' a null AlbumTitle shows "101 | <No Album Title>", because the placeholder is not
            ' empty and so is still appended.
            l_ValueList.ValueListItems.Add(New Infragistics.Win.ValueListItem(l_Index, l_DiscTitle + CType(IIf(String.IsNullOrEmpty(l_AlbumTitle), String.Empty, String.Format(" | {0}", l_AlbumTitle)), String)))
            l_Index += 1
        Next
        ' Assigning a fresh ValueList replaces every old entry instead of adding to it.
        l_Tool.ValueList = l_ValueList
    End Sub

    ''' <summary>
    ''' Pending edits on all three binding sources are ended first, so in-progress values reach the
    ''' table rows before AcceptChanges marks every row unchanged. After this, the CancelEdit tool's
    ''' RejectChanges can no longer undo them.
    ''' </summary>
    Private Sub CommitChanges()
        DiscsBindingSource.EndEdit()
        SongsByDiscBindingSource.EndEdit()
        SongsBindingSource.EndEdit()
        m_ThisSongDatabase.AcceptChanges()
        ConfigureDataControlsBasedOnChangedDataState()
        BuildQuickDiscSelectValueList()
    End Sub

    ''' <summary>
    ''' AddNew makes the new row current. EndEdit commits it to the Discs table, so the rebuilt
    ''' quick-select list and the record-count checks include it.
    ''' </summary>
    Private Sub AddNewDisc()
        DiscsBindingSource.AddNew()
        DiscsBindingSource.EndEdit()
        BuildQuickDiscSelectValueList()
        ConfigureDataControlsBasedOnNumberOfRecords()
        ConfigureControlsBasedOnView()
        ConfigureDataControlsBasedOnChangedDataState()
    End Sub

#End Region

#Region " Method Overloads "

    ''' <summary>
    ''' A tool value of Nothing converts to 0, and 0 counts as "no genre chosen". AndAlso then skips
    ''' the overload and the result is False. Both AfterToolExitEditMode and ToolValueChanged call
    ''' this, so one edit may apply the same genre twice.
    ''' </summary>
    Private Function ChangeDiscGenre() As Boolean
        Dim l_GenreComboBoxTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(MainUltraToolbarsManager.Tools("Change Genre for Disc"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        Dim l_GenreID As Integer = Convert.ToInt32(l_GenreComboBoxTool.Value)
        Return Not l_GenreID.Equals(0) AndAlso ChangeDiscGenre(l_GenreID)
    End Function

    ''' <summary>
    ''' Works on the disc that DiscsBindingSource currently points to. It returns False when there
    ''' is no current disc, or when the table update throws. The exception is logged rather than
    ''' passed up.
    ''' </summary>
    Private Function ChangeDiscGenre(ByVal toGenreID As Integer) As Boolean
        Dim l_Success As Boolean
        Dim l_DiscRow As DataRowView = CType(DiscsBindingSource.Current, DataRowView)
        If l_DiscRow IsNot Nothing Then
            Dim l_DiscID As Integer = CInt(l_DiscRow("DiscID"))
            Try
                m_ThisSongDatabase.Songs.ChangeGenreForAllSongsOnADisc(l_DiscID, toGenreID)
                l_Success = True
            Catch ex As Exception
                ' Argument {0} is a double-quote character wrapped around the ID, so DiscID 5 is
                ' logged as DiscID "5".
                g_EventLogger.AddExceptionInformation(ex, String.Format("An error occured while attempting to change the genre for every song on DiscID {0}{1}{0}", """"c, l_DiscID))
                l_Success = False
            End Try
        Else
            Return False
        End If
        Return l_Success
    End Function

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' The size is saved only when the window is not maximized, so a maximized close keeps the last
    ''' normal size for the next restore. A minimized window falls into the Else branch and is
    ''' recorded as Normal.
    ''' </summary>
    Private Sub AddCDFromOnlineDataBaseForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If WindowState = FormWindowState.Maximized Then
            My.Settings.ImportFromCDWindowState = FormWindowState.Maximized
        Else
            My.Settings.ImportFromCDSize = Size
            My.Settings.ImportFromCDWindowState = FormWindowState.Normal
        End If
        Utilities.SaveUltraGridLayout(SongsUltraGrid)
        Utilities.SaveUltraGridLayout(AllSongsUltraGrid)
    End Sub

    ''' <summary>
    ''' Runs for every close path, including Save and Close. Setting DialogResult to Cancel tells
    ''' the calling screen to ignore the imported discs, and setting e.Cancel keeps the form open.
    ''' The default button is No, so pressing Enter does not discard work.
    ''' </summary>
    Private Sub AddCDFromOnlineDatabaseForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' check to see if they want to close without saving, if so, then discard the dataset.
        If m_OkToClose = False Then
            If DiscsBindingSource.Count > 0 Then
                If MessageBox.Show("Are you sure you wish to close this form without saving?  Any imported CDs, updates, etc you have made WILL BE LOST!", "Are You Sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    DialogResult = Windows.Forms.DialogResult.Cancel
                Else
                    e.Cancel = True
                End If
            Else
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub

    ''' <summary>
    ''' Layout and lists are prepared here. The grid layouts are restored last, after the genre
    ''' value lists are attached to the grids.
    ''' </summary>
    Private Sub AddCDFromOnlineDatabaseForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g_EventLogger.AddEntry("Import CDs from Online Database Form Loadiing...")
        InitializeForm()
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
        MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage = My.Resources.ALTAVO_ApplicationButtonIcon
        ConfigureFormTitle()
        DisableClibboardControls()
        LoadCDDriveList()
        LoadCddbSources()
        AssociateGenreValueListsToGrids()
        InitializeHelpProvider()
        ConfigureRibbonSongBookControls()
        Utilities.LoadUltraGridLayout(SongsUltraGrid)
        Utilities.LoadUltraGridLayout(AllSongsUltraGrid)
        g_EventLogger.AddEntry("Import CDs from Online Database Form Loaded.")
    End Sub

    ''' <summary>
    ''' The drive check and the disc-inserted hookup run once the form is on screen, not during
    ''' Load.
    ''' </summary>
    Private Sub AddCDFromOnlineDatabaseForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        BringToFront()
        CloseFormIfNoDrivesInstalled()
        If Not m_NoDrivesInstalled Then ConfigureCDInsertedEvent()
    End Sub

    ''' <summary>
    ''' Dispatches ribbon and menu tools by their key strings, so a renamed tool key silently stops
    ''' matching its Case.
    ''' </summary>
    Private Sub MainUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles MainUltraToolbarsManager.ToolClick
        Dim l_Result As DialogResult
        Dim l_CDDriveComboBoxTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        Dim l_AvailabeCDDrivesComboBoxTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        Select Case e.Tool.Key
            Case "Save and Close"
                g_EventLogger.AddEntry("Save & Close button clicked.")
                ' Despite its name, l_CDDriveComboBoxTool holds the "Select Database" tool. The
                ' drive is saved as a list index and the server as its value text.
                l_AvailabeCDDrivesComboBoxTool = CType(MainUltraToolbarsManager.Tools("Select CD/DVD Drive"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                l_CDDriveComboBoxTool = CType(MainUltraToolbarsManager.Tools("Select Database"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                My.Settings.SelectedCDDrive = l_AvailabeCDDrivesComboBoxTool.SelectedIndex
                My.Settings.SelectedCddbServer = l_CDDriveComboBoxTool.Value.ToString
                ' Set before Close, so FormClosing skips the confirmation prompt.
                m_OkToClose = True
                ' What we do now is return the data the consuming form to act upon
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case "CancelAndClose"
                ' Leaves m_OkToClose False, so FormClosing asks before discarding any discs.
                Me.Close()
            Case "Read from CD"
                ' Reuses the disc-inserted handler with a Nothing sender, so a manual read follows
                ' the same overwrite-or-add prompt.
                CDInsertedIntoDrive(Nothing, New EventArgs())
            Case "Eject CD"
                g_EventLogger.AddEntry("Eject CD button clicked.")
                EjectCD()
            Case "Cut"
                PerformClipboardAction(FormattedLinkLabel.FormattedLinkEditorAction.Cut)
            Case "Copy"
                PerformClipboardAction(FormattedLinkLabel.FormattedLinkEditorAction.Copy)
            Case "Paste"
                PerformClipboardAction(FormattedLinkLabel.FormattedLinkEditorAction.Paste)
            Case "Help"
                g_EventLogger.AddEntry("User selected HELP from menu system.")
                System.Windows.Forms.Help.ShowHelp(Me, HelpProvider.HelpNamespace, HelpNavigator.TableOfContents)
            Case "AddAnotherDisc"
                g_EventLogger.AddEntry("Add Another button clicked.")
                ' Ejecting and setting the flag means the next inserted disc is imported as a new
                ' disc without the prompt.
                EjectCD()
                m_AddingAnotherCD = True
            Case "Delete"
                ' EndEdit makes the removal final in the table before the controls are
                ' reconfigured for the new count.
                DiscsBindingSource.RemoveCurrent()
                DiscsBindingSource.EndEdit()
                ConfigureDataControlsBasedOnNumberOfRecords()
                ConfigureControlsBasedOnView()
                ConfigureDataControlsBasedOnChangedDataState()
            Case "SaveRecord"
                CommitChanges()
            Case "CancelEdit"
                ' Pending edits on the song sources are cancelled before the disc source.
                ' RejectChanges then reverts every row to the state of the last CommitChanges,
                ' which also drops discs imported since then.
                SongsByDiscBindingSource.CancelEdit()
                SongsBindingSource.CancelEdit()
                DiscsBindingSource.CancelEdit()
                m_ThisSongDatabase.RejectChanges()
                BuildQuickDiscSelectValueList()
                ConfigureDataControlsBasedOnChangedDataState()
                ConfigureDataControlsBasedOnNumberOfRecords()
                m_AddingAnotherCD = True
            Case "Add New Song"
                ' Songs can only be added from the disc view. The disc row's pending edit is ended
                ' first, so the new song is added under a finished disc row.
                Select Case MainTabControl.ActiveTab.Key
                    Case "DiscView"
                        DiscsBindingSource.EndEdit()
                        SongsByDiscBindingSource.AddNew()
                        SongsByDiscBindingSource.EndEdit()
                        ConfigureSongDataControls(SongsByDiscBindingSource)
                End Select
                ConfigureDataControlsBasedOnChangedDataState()
            Case "Delete Song"
                Select Case MainTabControl.ActiveTab.Key
                    Case "DiscView"
                        SongsByDiscBindingSource.RemoveCurrent()
                        SongsByDiscBindingSource.EndEdit()
                        ConfigureSongDataControls(SongsByDiscBindingSource)
                    Case "SongView"
                        SongsBindingSource.RemoveCurrent()
                        SongsBindingSource.EndEdit()
                        ConfigureSongDataControls(SongsByDiscBindingSource)
                End Select
                ConfigureDataControlsBasedOnChangedDataState()
            Case "Edit Genres"
                g_EventLogger.AddEntry("User selected EDIT GENRES from menu system.")
                ' The dataset's own Genre table is handed to the dialog. The dialog result is only
                ' logged, and nothing is accepted or rejected here.
                Dim l_GenresDataTable As SongBookDBDataSet.GenreDataTable = m_ThisSongDatabase.Genre
                Using l_EditGenresForm As New EditGenreForm(l_GenresDataTable)
                    l_Result = l_EditGenresForm.ShowDialog
                End Using
                If l_Result = Windows.Forms.DialogResult.OK Then
                    g_EventLogger.AddEntry("Edit Genres complete.")
                Else
                    g_EventLogger.AddEntry("Edit Genres CANCELED.")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Committing the genre combo's text also triggers a genre change, along with the
    ''' ToolValueChanged path below.
    ''' </summary>
    Private Sub MainUltraToolbarsManager_AfterToolExitEditMode(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.AfterToolExitEditModeEventArgs) Handles MainUltraToolbarsManager.AfterToolExitEditMode
        Select Case e.Tool.Key
            Case "Change Genre for Disc"
                g_EventLogger.AddEntry("CHANGE GENRE FOR DISC exited edit mode.  Changing disc genre")
                ChangeDiscGenre()
        End Select
    End Sub

    Private Sub MainUltraToolbarsManager_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles MainUltraToolbarsManager.ToolValueChanged
        Select Case e.Tool.Key
            Case "Select CD/DVD Drive"
                ' The inserted-disc notification is rewired whenever a different drive is picked.
                ConfigureCDInsertedEvent()
            ' No action on change; the selected server is read and saved only by Save and Close.
            Case "Select Database"
            Case "Change Genre for Disc"
                g_EventLogger.AddEntry("CHANGE GENRE FOR DISC tool value changed.  Changing disc genre")
                ChangeDiscGenre()
            Case "Search Help"
                ' Restarting the timer on every change means the help search runs only after
                ' typing pauses for one timer interval.
                SearchHelpTimer.Stop()
                SearchHelpTimer.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the "of N" caption, the button states and the quick-select list in step with the list.
    ''' Moving to e.NewIndex makes a newly added disc current: adding a third disc gives NewIndex 2
    ''' and the caption "of 3".
    ''' </summary>
    Private Sub DiscsBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles DiscsBindingSource.ListChanged
        CType(DiscViewUltraToolbarsManager.Tools("RecordCount").SharedProps, Infragistics.Win.UltraWinToolbars.ToolPropsBase).Caption = String.Format("of {0}", DiscsBindingSource.Count)
        ConfigureDataControlsBasedOnNumberOfRecords()
        ConfigureDataControlsBasedOnChangedDataState()
        BuildQuickDiscSelectValueList()
        DiscsBindingSource.Position = e.NewIndex
    End Sub

    ''' <summary>
    ''' Under Mono a Sort on the disc's songs sorts only the list of that moment, and is refused
    ''' while there is no disc, so each new list of a disc's songs is sorted by track as it comes.
    ''' </summary>
    Private Sub SongsByDiscBindingSource_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles SongsByDiscBindingSource.ListChanged
        Dim l_SongsOfDisc As DataView = TryCast(SongsByDiscBindingSource.List, DataView)
        If e.ListChangedType = ListChangedType.Reset AndAlso l_SongsOfDisc IsNot Nothing AndAlso l_SongsOfDisc.Sort = String.Empty Then SongsByDiscBindingSource.Sort = "TrackNumber ASC"
    End Sub

    ''' <summary>
    ''' The position box is one-based, so Position 0 shows "1".
    ''' </summary>
    Private Sub DiscBindingSource_PositionChanged(sender As Object, e As EventArgs) Handles DiscsBindingSource.PositionChanged
        Dim l_DiscPositionTextBox As TextBoxTool = CType(DiscViewUltraToolbarsManager.Tools("CurrentPosition"), TextBoxTool)
        l_DiscPositionTextBox.Text = (DiscsBindingSource.Position + 1).ToString
        Dim l_QuickSearchComboPoxTool As ComboBoxTool = CType(DiscViewUltraToolbarsManager.Tools("QuickDiscSelect"), ComboBoxTool)
        ' Temporarily disable event processing on the QuickDiscSelect tool
        DiscViewUltraToolbarsManager.EventManager.AllEventsEnabled = False
        ' Tool events are off while this value is set, so the QuickDiscSelect ToolValueChanged
        ' handler does not fire and set Position again.
        l_QuickSearchComboPoxTool.Value = DiscsBindingSource.Position
        DiscViewUltraToolbarsManager.EventManager.AllEventsEnabled = True
        ' When the disc changes, we need to configure buttons that are dependent upon the number of disc...
        ConfigureDataControlsBasedOnNumberOfRecords()
        ' ... as well as reconfigure the songID-dependent buttons
        ConfigureDataControlsBasedOnChangedDataState()
        ' The songs shown belong to the newly current disc, so the song buttons are reconfigured
        ' for that list.
        ConfigureSongDataControls(SongsByDiscBindingSource)
    End Sub

    ''' <summary>
    ''' One handler serves both song sources, so moving in either grid refreshes the song-book
    ''' ribbon controls.
    ''' </summary>
    Private Sub SongsByDiscBindingSource_CurrentItemChanged(sender As Object, e As EventArgs) Handles SongsByDiscBindingSource.CurrentItemChanged, SongsBindingSource.CurrentItemChanged
        ConfigureRibbonSongBookControls()
    End Sub

    ''' <summary>
    ''' Any change to the genre list, including one made in the Edit Genres dialog, rebuilds the
    ''' genre combos and the grid value lists.
    ''' </summary>
    Private Sub GenreBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles GenreBindingSource.ListChanged
        InitializeGenreComboBoxes()
        AssociateGenreValueListsToGrids()
    End Sub

    Private Sub DiscViewUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles DiscViewUltraToolbarsManager.ToolClick
        Select Case e.Tool.Key
            Case "MoveFirst"
                DiscsBindingSource.MoveFirst()
            Case "MovePrevious"
                DiscsBindingSource.MovePrevious()
            Case "CurrentPosition"
                Dim l_Tool As Infragistics.Win.UltraWinToolbars.TextBoxTool = CType(DiscViewUltraToolbarsManager.Tools("CurrentPosition"), Infragistics.Win.UltraWinToolbars.TextBoxTool)
                Dim l_RecordNumber As Integer
                ' The typed number is one-based and must be between 1 and Count. With four discs,
                ' "4" moves to Position 3, while "5" or non-numeric text just restores the current
                ' position in the box.
                If Integer.TryParse(l_Tool.Text, l_RecordNumber) Then
                    If l_RecordNumber > 0 AndAlso l_RecordNumber < DiscsBindingSource.Count + 1 Then
                        DiscsBindingSource.Position = l_RecordNumber - 1
                    Else
                        l_Tool.Text = (DiscsBindingSource.Position + 1).ToString
                    End If
                Else
                    l_Tool.Text = (DiscsBindingSource.Position + 1).ToString
                End If
            Case "MoveNext"
                DiscsBindingSource.MoveNext()
            Case "MoveLast"
                DiscsBindingSource.MoveLast()
        End Select
    End Sub


    Private Sub DiscViewUltraToolbarsManager_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles DiscViewUltraToolbarsManager.ToolValueChanged
        Dim l_QuickSearchComboBoxTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        Select Case e.Tool.Key
            Case "QuickDiscSelect"
                l_QuickSearchComboBoxTool = CType(DiscViewUltraToolbarsManager.Tools("QuickDiscSelect"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                ' The item value is a row index. Values at or beyond Count are ignored, so a list
                ' entry for a disc that no longer exists does not move the position.
                If CType(l_QuickSearchComboBoxTool.Value, Integer) < DiscsBindingSource.Count Then DiscsBindingSource.Position = CType(l_QuickSearchComboBoxTool.Value, Integer)
            ' No action on value change; a typed position is handled by the ToolClick handler.
            Case "CurrentPosition"
        End Select
    End Sub

    Private Sub AllSongsUltraGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles AllSongsUltraGrid.InitializeRow
        ' DiscTitle is looked up from the Discs table by DiscID each time a row initializes, so it
        ' reflects the disc's current title whenever rows are refreshed.
        Dim l_Disc As SongBookDBDataSet.DiscsRow = m_ThisSongDatabase.Discs.FindByDiscID(CType(e.Row.Cells("DiscID").Value, Integer))
        e.Row.Cells("DiscTitle").Value = If(l_Disc.IsDiscTitleNull, String.Empty, l_Disc.DiscTitle)
    End Sub

#Region " Code assoicated with importing data from a CD "

    ''' <summary>
    ''' Has the EventHandler signature, so it can be attached as the disc-inserted handler and also
    ''' called directly by Read from CD. Yes removes the current disc and imports in its place, No
    ''' imports an extra disc, and Cancel does nothing. The default button is No.
    ''' </summary>
    Private Sub CDInsertedIntoDrive(ByVal sender As Object, ByVal e As EventArgs)
        g_EventLogger.AddEntry("Read From CD button clicked - OR - CD Disc inserted.")
        If m_AddingAnotherCD = False Then
            Dim l_Message As StringBuilder = New StringBuilder()
            l_Message.AppendLine("Do you wish to overwrite the current disc or add a new disc?")
            l_Message.AppendLine()
            l_Message.AppendLine("YES -" + vbTab + "Overwrite the currently displayed disc with new information imported from the CD")
            l_Message.AppendLine("NO -" + vbTab + "Retains the currently displayed disc and adds a new disc with information imported from the CD")
            l_Message.AppendLine("CANCEL -" + vbTab + "Retains the currently displayed disc and does not add a new disc")
            Dim l_Result As Windows.Forms.DialogResult = MessageBox.Show(l_Message.ToString, "Overwrite Current Disc?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case l_Result
                Case Windows.Forms.DialogResult.Yes
                    ' Edit the current disc
                    If DiscsBindingSource.Current IsNot Nothing Then DiscsBindingSource.Remove(DiscsBindingSource.Current)
                    ImportDataFromCD()
                Case Windows.Forms.DialogResult.No
                    ' Add another CD
                    ImportDataFromCD()
                Case Windows.Forms.DialogResult.Cancel
                    ' Remain in current view of the current disc
            End Select
        Else
            ' With the flag set, the import runs without the prompt.
            ImportDataFromCD()
        End If
    End Sub
#End Region

#Region " Disc editing "

    Private Sub DiscNumberTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiscNumberTextBox.Validated
        ' Forces InitializeRow on every row, so an edited disc title reaches the DiscTitle cells
        ' in the all-songs grid.
        DirectCast(AllSongsUltraGrid, UltraGridBase).Rows.Refresh(RefreshRow.FireInitializeRow)
    End Sub

    Private Sub MainTabControl_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles MainTabControl.SelectedTabChanged
        ' The Add and Delete Song tools depend on the active tab, so the controls are reconfigured
        ' on every tab switch.
        ConfigureControlsBasedOnView()
    End Sub

    Private Sub DataControl_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscNumberTextBox.Leave, AlbumTextBox.Leave, DateAddedTextBox.Leave, RemarksTextBox.Leave, SongsUltraGrid.Leave, AllSongsUltraGrid.Leave
        ' Leaving a control ends edits into the table rows without accepting them, so the
        ' CancelEdit tool can still revert them.
        DiscsBindingSource.EndEdit()
        SongsByDiscBindingSource.EndEdit()
        SongsBindingSource.EndEdit()
        ConfigureDataControlsBasedOnChangedDataState()
        DisableClibboardControls()
    End Sub

    ''' <summary>
    ''' DateAddedTextBox has a Leave handler but no Enter handler, so the clipboard tools stay
    ''' disabled while it has focus.
    ''' </summary>
    Private Sub DataControl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscNumberTextBox.Enter, AlbumTextBox.Enter, RemarksTextBox.Enter, SongsUltraGrid.Enter, AllSongsUltraGrid.Enter
        EnableClipboardControls()
    End Sub

    Private Sub SearchHelpTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchHelpTimer.Tick
        Dim l_MSDNHelpSearchComboBoxTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool

        l_MSDNHelpSearchComboBoxTool = CType(MainUltraToolbarsManager.Tools("Search Help"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        ' "<Clear Entries>" is a reserved list entry that clears the saved search strings instead
        ' of searching.
        If CStr(l_MSDNHelpSearchComboBoxTool.Value) = "<Clear Entries>" Then
            ClearHelpIndexSearchStrings()
        Else
            Dim l_SearchString As String = CType(l_MSDNHelpSearchComboBoxTool, Infragistics.Win.UltraWinToolbars.TextBoxTool).Text
            If Not String.IsNullOrEmpty(l_SearchString) Then
                InsertHelpIndexSearchStringEntry(l_SearchString, 1)
                System.Windows.Forms.Help.ShowHelp(Me, HelpProvider.HelpNamespace, HelpNavigator.KeywordIndex, l_SearchString)
            End If
        End If
        ' Stopping the timer makes each pause in typing trigger exactly one search.
        Dim l_Timer As System.Windows.Forms.Timer = CType(sender, System.Windows.Forms.Timer)
        l_Timer.Stop()
    End Sub

#End Region

#End Region

#Region " Component Designer code "

#End Region

End Class
