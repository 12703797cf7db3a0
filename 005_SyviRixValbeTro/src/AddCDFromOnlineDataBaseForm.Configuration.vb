Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro.Data
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports SyviRix.CDServices
Imports System.Text
Imports Infragistics.Win

Partial Public Class AddCDFromOnlineDataBaseForm
    Inherits System.Windows.Forms.Form

#Region "GenreComboBoxes"

    ''' <summary>
    ''' Fills the disc genre combo from GenreBindingSource, so the genre data must already be bound
    ''' (see SetDataSources) before this runs.
    ''' </summary>
    Private Sub InitializeGenreComboBoxes()

        ' create a value list with the genres
        Dim genreValueList As ValueList = GetGenreValueList()

        ' so the value list doesn't fire all the events in the setting below
        Me.MainUltraToolbarsManager.EventManager.AllEventsEnabled = False

        ' set the value of the value list on the genre combo boxes
        Dim changeDiscGenreComboBoxTool As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Change Genre for Disc"), ComboBoxTool)

        ' The value list is assigned while events are off, so no value-changed handler on the
        ' toolbar reacts to this setup.
        changeDiscGenreComboBoxTool.ValueList = genreValueList
        ' Sets the initial selection by data value; it is set before events are turned back on, so
        ' this selection raises no event either.
        changeDiscGenreComboBoxTool.Value = 1

        ' now turn the events back on
        Me.MainUltraToolbarsManager.EventManager.AllEventsEnabled = True

    End Sub

    ''' <summary>
    ''' Builds a fresh ValueList on every call, so each caller gets its own instance rather than a
    ''' shared one.
    ''' </summary>
    Private Function GetGenreValueList() As ValueList

        ' Populate a ValueList with the genres
        '--------------------------------------
        ' Genre data must have been retrieved before calling this procedure

        Dim newValueList As New ValueList
        ' The key lets the list be identified as the genre list wherever it is added to a
        ' collection.
        newValueList.Key = "Genre"
        Dim genreRow As DataRowView
        With newValueList
            ' Walks the bound list view rather than the table, so any filter or sort on
            ' GenreBindingSource decides which genres appear.
            For Each genreRow In GenreBindingSource.List
                ' Rows with a null GenreID or a null GenreName are skipped. An empty genre table
                ' gives an empty list without raising an error.
                If Not (TypeOf genreRow("GenreID") Is DBNull) AndAlso Not (TypeOf genreRow("GenreName") Is DBNull) Then
                    ' The ID is the item's data value and the name its display text; a row with
                    ' GenreID 3 and GenreName "Rock" becomes an item holding 3 that shows "Rock".
                    .ValueListItems.Add(Convert.ToInt16(genreRow("GenreID")), Convert.ToString(genreRow("GenreName")))
                End If
            Next
            ' Sorting is applied once, after all the items have been added.
            .SortStyle = ValueListSortStyle.Ascending
        End With
        Return newValueList

    End Function

#End Region

#Region "Configuring Controls Based on Number of Records"

    ''' <summary>
    ''' Enables the disc navigation tools, the disc editors and both grids from the number of discs
    ''' and the current position in DiscsBindingSource; it has to be called again after the disc
    ''' count or the position changes.
    ''' </summary>
    Private Sub ConfigureDataControlsBasedOnNumberOfRecords()

        ' GetDataState buckets the count into none, one or many, and each case below sets every
        ' tool it is responsible for.
        Select Case GetDataState(Me.DiscsBindingSource)

            ' With no discs, the editors and both grids are disabled along with every navigation
            ' tool, so nothing can be edited against a missing row.
            Case DataState.HasNoRecords

                ' cannot have multiple records, so disable the move first, move previous, move next,
                ' and move last buttons
                With DiscViewUltraToolbarsManager.Tools
                    .Item("QuickDiscSelect").SharedProps.Enabled = False
                    .Item("MoveFirst").SharedProps.Enabled = False
                    .Item("MovePrevious").SharedProps.Enabled = False
                    .Item("CurrentPosition").SharedProps.Enabled = False
                    .Item("RecordCount").SharedProps.Enabled = False
                    .Item("MoveNext").SharedProps.Enabled = False
                    .Item("MoveLast").SharedProps.Enabled = False
                End With

                ' cannot view the record, so disable the DiscNumber, Album, Date Added and Remarks
                ' text boxes and disable the grids
                Me.DiscNumberTextBox.Enabled = False
                Me.AlbumTextBox.Enabled = False
                Me.DateAddedTextBox.Enabled = False
                Me.RemarksTextBox.Enabled = False
                Me.SongsUltraGrid.Enabled = False
                Me.AllSongsUltraGrid.Enabled = False


            ' With a single disc there is nowhere to move, so only the selector, position and
            ' count tools stay enabled.
            Case DataState.HasOneRecord

                ' cannot have multiple records, so disable the move first, move previous, move next,
                ' and move last buttons
                With DiscViewUltraToolbarsManager.Tools
                    .Item("QuickDiscSelect").SharedProps.Enabled = True
                    .Item("MoveFirst").SharedProps.Enabled = False
                    .Item("MovePrevious").SharedProps.Enabled = False
                    .Item("CurrentPosition").SharedProps.Enabled = True
                    .Item("RecordCount").SharedProps.Enabled = True
                    .Item("MoveNext").SharedProps.Enabled = False
                    .Item("MoveLast").SharedProps.Enabled = False
                End With

                ' can view the record, so enable the DiscNumber, Album, Date Added and Remarks
                ' text boxes and enable the grids
                Me.DiscNumberTextBox.Enabled = True
                Me.AlbumTextBox.Enabled = True
                Me.DateAddedTextBox.Enabled = True
                Me.RemarksTextBox.Enabled = True
                Me.SongsUltraGrid.Enabled = True
                Me.AllSongsUltraGrid.Enabled = True

            ' Here the editors are always enabled, and the nested Select below sets the four move
            ' buttons from where the position sits.
            Case Else ' DataState.HasMultipleRecords

                ' can have multiple records, so check if some records should be disabled
                ' based on current record position
                With DiscViewUltraToolbarsManager.Tools
                    .Item("QuickDiscSelect").SharedProps.Enabled = True
                    .Item("CurrentPosition").SharedProps.Enabled = True
                    .Item("RecordCount").SharedProps.Enabled = True
                End With

                ' can view the record, so enable the DiscNumber, Album, Date Added and Remarks
                ' text boxes and enable the grids
                Me.DiscNumberTextBox.Enabled = True
                Me.AlbumTextBox.Enabled = True
                Me.DateAddedTextBox.Enabled = True
                Me.RemarksTextBox.Enabled = True
                Me.SongsUltraGrid.Enabled = True
                Me.AllSongsUltraGrid.Enabled = True

                ' Cases are tested in order, so position 0 matches the first case before the range
                ' test is reached. With 5 discs, position 0 is first, 1 to 3 are in the middle
                ' (less than 4), and 4 is last.
                Select Case Me.DiscsBindingSource.Position

                    Case 0

                        ' this is the first record
                        With DiscViewUltraToolbarsManager.Tools
                            .Item("MoveFirst").SharedProps.Enabled = False
                            .Item("MovePrevious").SharedProps.Enabled = False
                            .Item("MoveNext").SharedProps.Enabled = True
                            .Item("MoveLast").SharedProps.Enabled = True
                        End With

                    ' Any position from 1 up to Count - 2 lands here, leaving all four move
                    ' buttons enabled.
                    Case Is < Me.DiscsBindingSource.Count - 1

                        ' this is a record between the first and last records
                        With DiscViewUltraToolbarsManager.Tools
                            .Item("MoveFirst").SharedProps.Enabled = True
                            .Item("MovePrevious").SharedProps.Enabled = True
                            .Item("MoveNext").SharedProps.Enabled = True
                            .Item("MoveLast").SharedProps.Enabled = True
                        End With

                    ' The last position disables forward movement and keeps backward movement
                    ' enabled.
                    Case Me.DiscsBindingSource.Count - 1

                        ' this is the last record
                        With DiscViewUltraToolbarsManager.Tools
                            .Item("MoveFirst").SharedProps.Enabled = True
                            .Item("MovePrevious").SharedProps.Enabled = True
                            .Item("MoveNext").SharedProps.Enabled = False
                            .Item("MoveLast").SharedProps.Enabled = False
                        End With

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' The Delete Song button follows only whether the given song list is empty; one or more rows
    ''' enable it.
    ''' </summary>
    Private Sub ConfigureSongDataControls(ByVal bindingSource As BindingSource)

        Select Case GetDataState(bindingSource)

            Case DataState.HasNoRecords
                ' there are no records, so disable the Delete song button.
                MainUltraToolbarsManager.Tools("Delete Song").SharedProps.Enabled = False

            Case Else

                ' there are records, so we enable the Delete song button.
                MainUltraToolbarsManager.Tools("Delete Song").SharedProps.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Configures the ribon controls based on the current state of the song book
    ''' </summary>
    ''' <remarks>This is used to set the ToolTip and StatusBar text</remarks>
    Private Sub ConfigureRibbonSongBookControls()
        ' Disc-level configuration is the only song book ribbon setup done here.
        ConfigureRibbonDiscControls()
    End Sub

    ''' <summary>
    ''' Configures the ribon controls based on the current disc
    ''' </summary>
    ''' <remarks>This is used to set the ToolTip and StatusBar text</remarks>
    Private Sub ConfigureRibbonDiscControls()

        ' get the current CD's number
        Dim discNumber As String = GetCurrentDiscsNumber()

        ' set the ToolTip Tool for Changing the Genre
        With MainUltraToolbarsManager

            ' An empty number means there is no current disc, or the disc has no title, so the
            ' genre tool is disabled and shows generic text.
            If discNumber = String.Empty Then

                SetToolTipForTool(.Tools("Change Genre for Disc"), _
                                  "Change Genre for Disc to", _
                                  "Change Genre for Disc to", _
                                  False)

            Else

                ' The tooltip shows the number in bold markup, and the status text wraps it in
                ' double quotes from Chr(34); disc "12" gives the status text Change Genre for
                ' Disc "12" to.
                SetToolTipForTool(.Tools("Change Genre for Disc"), _
                                  String.Format("Change Genre for Disc <b>{0}</b> to", discNumber), _
                                  String.Format("Change Genre for Disc {0}{1}{0} to", Chr(34), discNumber), _
                                  True)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Gets the number of the current CD
    ''' </summary>
    ''' <returns>The CD's Number</returns>
    Private Function GetCurrentDiscsNumber() As String

        ' sets a default 
        Dim discNumber As String = String.Empty

        ' Without an active tab the empty default is returned, which disables the genre tool in
        ' ConfigureRibbonDiscControls.
        If Not MainTabControl.ActiveTab Is Nothing Then

            ' Only the DiscView and SongView tab keys are mapped; any other key leaves the empty
            ' default in place.
            Select Case MainTabControl.ActiveTab.Key

                Case "DiscView"

                    ' The disc view reads the disc from the current song row of the per-disc song
                    ' list, not from DiscsBindingSource.
                    discNumber = GetCurrentDiscsNumber(Me.SongsByDiscBindingSource)

                Case "SongView"

                    discNumber = GetCurrentDiscsNumber(Me.SongsBindingSource)

            End Select

        End If

        Return discNumber

    End Function

    ''' <summary>
    ''' Gets the Current Disc's ID
    ''' </summary>
    ''' <param name="bindingSource">The binding source to use to get the ID</param>
    ''' <returns>the disc's ID</returns>
    ''' <remarks>This should only be used if the binding source bound to StingerDataGridView or UltraGrid</remarks>
    Private Function GetCurrentDiscsNumber(ByVal bindingSource As BindingSource) As String

        ' sets a default 
        Dim discNumber As String = String.Empty

        ' A Nothing binding source, a missing current row, a detached row, a null DiscID or an
        ' unmatched disc each return the empty default.
        If bindingSource IsNot Nothing Then

            ' The binding source's items must be DataRowView instances, or this cast throws.
            Dim currentRow As DataRowView = CType(bindingSource.Current, DataRowView)

            ' Detached rows are excluded because they do not belong to the table yet, and a null
            ' DiscID has no disc to look up.
            If Not currentRow Is Nothing AndAlso Not currentRow.Row.RowState.Equals(DataRowState.Detached) _
                AndAlso Not TypeOf currentRow("DiscID") Is DBNull Then

                ' The ID is converted to Short for the Discs primary key lookup, which returns
                ' Nothing when no disc has that ID.
                Dim discsRow As SongBookDBDataSet.DiscsRow = m_ThisSongDatabase.Discs.FindByDiscID(CType(currentRow("DiscID"), Short))

                If Not discsRow Is Nothing Then

                    If Not discsRow.IsDiscTitleNull Then
                        ' The value returned as the disc number is the disc's DiscTitle column; a
                        ' null title keeps the empty default.
                        discNumber = discsRow.DiscTitle
                    End If

                End If

            End If

        End If

        Return discNumber

    End Function


    ''' <summary>
    ''' Gets the ID of the current CD
    ''' </summary>
    ''' <returns>The CD's ID or -1 if no CD exists</returns>
    Private Function GetCurrentDiscsID() As Integer

        ' sets a default 
        Dim discID As Integer = -1

        ' Mirrors GetCurrentDiscsNumber, choosing the song binding source from the active tab key
        ' and returning -1 when no tab applies.
        If Not MainTabControl.ActiveTab Is Nothing Then

            Select Case MainTabControl.ActiveTab.Key

                Case "DiscView"

                    discID = GetCurrentDiscsID(Me.SongsByDiscBindingSource)

                Case "SongView"

                    discID = GetCurrentDiscsID(Me.SongsBindingSource)

            End Select

        End If

        Return discID

    End Function

    ''' <summary>
    ''' Gets the Current Disc's ID
    ''' </summary>
    ''' <param name="bindingsource">The binding source to use to get the ID</param>
    ''' <returns>the disc's ID</returns>
    ''' <remarks>This should only be used if the binding source bound to StingerDataGridView or UltraGrid</remarks>
    Private Function GetCurrentDiscsID(ByVal bindingsource As BindingSource) As Integer

        ' sets a default 
        Dim discID As Integer = -1

        ' Every case with no usable current row falls back to -1, so callers should treat -1 as
        ' "no disc".
        If bindingsource IsNot Nothing Then

            Dim currentRow As DataRowView = CType(bindingsource.Current, DataRowView)
            If Not currentRow Is Nothing AndAlso Not currentRow.Row.RowState.Equals(DataRowState.Detached) _
                AndAlso Not TypeOf currentRow("DiscID") Is DBNull Then
                ' DiscID is read straight from the song row with no lookup in the Discs table, so
                ' the ID is returned even if no matching disc row exists.
                discID = Convert.ToInt32(currentRow("DiscID"))
            End If

        End If

        Return discID

    End Function

    ''' <summary>
    ''' Sets a Tool's  ToolTip Text and Status Text
    ''' </summary>
    ''' <param name="tool">The Tool whose text needs to be inited</param>
    ''' <param name="formattedText">The Text for the Tool's Tooltip</param>
    ''' <param name="plainText">the Text for the Tool's Status bar</param>
    ''' <remarks></remarks>
    Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String, ByVal plainText As String)
        ' Sets the formatted tooltip first and then the plain status bar text, leaving the tool's
        ' enabled state as it is.
        SetToolTipForTool(tool, formattedText)
        tool.SharedProps.StatusText = plainText
    End Sub

    ''' <summary>
    ''' Sets a Tool's  ToolTip Text and Status Text
    ''' </summary>
    ''' <param name="tool">The Tool whose text needs to be inited</param>
    ''' <param name="formattedText">The Text for the Tool's Tooltip</param>
    ''' <param name="plainText">the Text for the Tool's Status bar</param>
    ''' <remarks></remarks>
    Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String, ByVal plainText As String, _
                                            ByVal enableTool As Boolean)
        ' Same as the three-argument overload, but it also sets the tool's enabled state through
        ' the enableTool overload.
        SetToolTipForTool(tool, formattedText, enableTool)
        tool.SharedProps.StatusText = plainText
    End Sub

    ''' <summary>
    ''' Sets a Tool's  ToolTip Text
    ''' </summary>
    ''' <param name="tool">The Tool whose ToolTip Text needs to be inited</param>
    ''' <param name="formattedText">The Text for the Tool's Tooltip</param>
    ''' <remarks>Do not use this is formattedText contains a Hyperlink, only use it is formattedText is plain text </remarks>
    Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String)
        ' ToolTipTextFormatted is read as formatted text, which is why callers can pass markup
        ' such as <b>.
        tool.SharedProps.ToolTipTextFormatted = formattedText
    End Sub

    ''' <summary>
    ''' Sets a Tool's  ToolTip Text
    ''' </summary>
    ''' <param name="tool">The Tool whose ToolTip Text needs to be inited</param>
    ''' <param name="formattedText">The Text for the Tool's Tooltip</param>
    ''' <param name="enableTool">Wehther to enable the Tool</param>
    ''' <remarks>Do not use this is formattedText contains a Hyperlink, only use it is formattedText is plain text </remarks>
    Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String, ByVal enableTool As Boolean)
        SetToolTipForTool(tool, formattedText)
        ' The tooltip is set before the enabled flag; all the overloads end up here or in the
        ' overload above.
        tool.SharedProps.Enabled = enableTool
    End Sub
#End Region

#Region "Configuring Controls Based on Data State"

    ''' <summary>
    ''' Save and Cancel are enabled together exactly while the data set reports unsaved changes, so
    ''' this should be called after any edit, save or import.
    ''' </summary>
    Private Sub ConfigureDataControlsBasedOnChangedDataState()

        ' changes have been made to the data file 
        If DataFileHasUncommittedChanges() Then

            With MainUltraToolbarsManager.Tools
                .Item("SaveRecord").SharedProps.Enabled = True
                .Item("CancelEdit").SharedProps.Enabled = True
            End With

        Else

            ' no changes have been made to the data file, or all changes have been saved 
            With MainUltraToolbarsManager.Tools
                .Item("SaveRecord").SharedProps.Enabled = False
                .Item("CancelEdit").SharedProps.Enabled = False
            End With

        End If

    End Sub

#End Region

#Region "Configuring Controls Based on Form's StatusBar Setting"

    ''' <summary>
    ''' Configures the controls based on the current view, which also configures controls based on the current record
    ''' </summary>
    ''' <remarks>Private Routine - used by ConfigureForm</remarks>
    Private Sub ConfigureControlsBasedOnView()

        ' Configures Ribbon controls based on the current data set
        ConfigureRibbonSongBookControls()

        ' ActiveTab.Key is read here without a Nothing check, so a tab must be active when this
        ' runs.
        Select Case MainTabControl.ActiveTab.Key

            Case "DiscView"

                ' In the disc view, Delete Song follows the songs of the current disc.
                ConfigureSongDataControls(Me.SongsByDiscBindingSource)

                With MainUltraToolbarsManager.Tools
                    ' Reading a CD and adding another disc are always allowed in the disc view,
                    ' whether or not any discs exist yet.
                    .Item("Read from CD").SharedProps.Enabled = True
                    .Item("AddAnotherDisc").SharedProps.Enabled = True
                End With

                ' Adding a song and deleting a disc need a current disc, so they follow the disc
                ' count rather than the song count.
                Select Case GetDataState(Me.DiscsBindingSource)

                    Case DataState.HasNoRecords
                        ' there are no records, so disable the Delete and DiscAdd button.

                        With MainUltraToolbarsManager.Tools
                            .Item("Add New Song").SharedProps.Enabled = False
                            .Item("Delete").SharedProps.Enabled = False
                        End With

                        ' disable the grid as well, especially since it cannot be resized
                        Me.SongsUltraGrid.Enabled = False

                    Case Else

                        ' there are records, so we enable the Delete and DiscAdd button.
                        With MainUltraToolbarsManager.Tools
                            .Item("Add New Song").SharedProps.Enabled = True
                            .Item("Delete").SharedProps.Enabled = True
                        End With

                        ' enable the grid as well
                        Me.SongsUltraGrid.Enabled = True

                End Select

            Case "SongView"

                ' In the song view, Delete Song follows the full song list.
                ConfigureSongDataControls(Me.SongsBindingSource)

                With MainUltraToolbarsManager.Tools
                    ' The song view disables every disc-specific action, so songs there cannot be
                    ' added and discs cannot be read or deleted.
                    .Item("Add New Song").SharedProps.Enabled = False
                    .Item("Read from CD").SharedProps.Enabled = False
                    .Item("AddAnotherDisc").SharedProps.Enabled = False
                    .Item("Delete").SharedProps.Enabled = False
                End With

                ' Only the all-songs grid is enabled here; SongsUltraGrid keeps whatever state the
                ' disc view left it in.
                Me.AllSongsUltraGrid.Enabled = True

        End Select

    End Sub

#End Region

#Region "Configuring Clipboard Controls and Actions"

    ''' <summary>
    ''' Cut, Copy and Paste are always switched off as a group.
    ''' </summary>
    Private Sub DisableClibboardControls()
        Me.MainUltraToolbarsManager.Tools("Cut").SharedProps.Enabled = False
        Me.MainUltraToolbarsManager.Tools("Copy").SharedProps.Enabled = False
        Me.MainUltraToolbarsManager.Tools("Paste").SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Cut, Copy and Paste are always switched on as a group.
    ''' </summary>
    Private Sub EnableClipboardControls()
        Me.MainUltraToolbarsManager.Tools("Cut").SharedProps.Enabled = True
        Me.MainUltraToolbarsManager.Tools("Copy").SharedProps.Enabled = True
        Me.MainUltraToolbarsManager.Tools("Paste").SharedProps.Enabled = True
    End Sub

#End Region

#Region "Data State"

    ''' <summary>
    ''' Gets the state of the data based on the number of records in the binding source
    ''' </summary>
    ''' <param name="bindingSource">The binding source to check</param>
    ''' <returns>The data state</returns>
    Private Function GetDataState(ByVal bindingSource As BindingSource) As DataState

        ' bindingSource must not be Nothing. Count 0 maps to no records, 1 to one record, and 2 or
        ' more to multiple records.
        Select Case bindingSource.Count

            Case 0
                Return DataState.HasNoRecords

            Case 1
                Return DataState.HasOneRecord

            Case Else
                Return DataState.HasMultipleRecords

        End Select

    End Function

    ''' <summary>
    ''' Determines whether the song database has changes that are not saved
    ''' </summary>
    ''' <returns>True if there are unsaved changes</returns>
    Private Function DataFileHasUncommittedChanges() As Boolean
        ' A data set that was never assigned counts as unchanged, because AndAlso skips HasChanges
        ' when it is Nothing.
        Return m_ThisSongDatabase IsNot Nothing AndAlso m_ThisSongDatabase.HasChanges()
    End Function

#End Region

#Region "Clipboard Actions"

    ''' <summary>
    '''  This routine is used to cut, copy and paste text 
    '''  into the textboxes on the form. 
    ''' <param name="action">The action to perform on text box</param>
    ''' </summary>
    Private Sub PerformClipboardAction(ByVal action As Infragistics.Win.FormattedLinkLabel.FormattedLinkEditorAction)

        ' get the active control and determine if is is an Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor,
        ' a TextBox, or a SplitContainer with an Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor in one
        ' panel and a TextBox in the other panel.
        If TypeOf Me.ActiveControl Is SplitContainer Then

            ' active control is a splitcontainer 
            Dim splitCont As SplitContainer = CType(Me.ActiveControl, SplitContainer)

            ' Inside a SplitContainer, only an UltraFormattedTextEditor that is the active child
            ' is acted on; any other active child is left untouched.
            If TypeOf splitCont.ActiveControl Is Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor Then

                ' active control is a Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor in SplitContainer
                Dim uftb As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor = _
                    CType(splitCont.ActiveControl, Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor)

                ' The formatted editor carries out the requested action itself.
                uftb.PerformAction(action, False, False)

            End If

        ElseIf TypeOf Me.ActiveControl Is Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor Then

            ' active control is a Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
            Dim uftb As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor = CType(Me.ActiveControl, Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor)

            ' A formatted editor that is directly active gets the same call as the one inside a
            ' split container.
            uftb.PerformAction(action, False, False)

        ElseIf TypeOf Me.ActiveControl Is EmbeddableTextBox Then

            ' active control is a text box 
            Dim txtBox As EmbeddableTextBox = CType(Me.ActiveControl, EmbeddableTextBox)

            ' simply peform cut, copy or paste
            Select Case action

                ' The editor action is mapped onto the matching text box method; any other action
                ' value falls through and does nothing.
                Case FormattedLinkLabel.FormattedLinkEditorAction.Cut
                    txtBox.Cut()

                Case FormattedLinkLabel.FormattedLinkEditorAction.Copy
                    txtBox.Copy()

                Case FormattedLinkLabel.FormattedLinkEditorAction.Paste
                    txtBox.Paste()

            End Select

        End If

    End Sub

#End Region

#Region "CD Drive"

    ''' <summary>
    ''' Fills the drive combo from the detected CD/DVD devices and restores the saved selection; if
    ''' no devices are found it only sets m_NoDrivesInstalled.
    ''' </summary>
    Private Sub LoadCDDriveList()

        ' get the CD drive letter
        Dim cddDevices As List(Of CDDevice) = CDDataImportUtilities.GetCdromDriveLetterList()

        ' set the CD/DVD drive letter
        If cddDevices.Count > 0 Then

            ' Items are added to the combo's existing ValueList, so calling this more than once
            ' adds the drives again.
            Dim driveCombo As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Select CD/DVD Drive"), ComboBoxTool)

            For Each device As CDDevice In cddDevices
                ' The drive letter is the item's data value, which ImportDataFromCD,
                ' ConfigureCDInsertedEvent and EjectCD later read back with CChar.
                driveCombo.ValueList.ValueListItems.Add(New ValueListItem(device.DriveLetter, device.Drive))
            Next

            ' A saved index beyond the list falls back to the first drive; a saved 2 with two
            ' drives found gives 2 > 1, so index 0 is selected.
            If My.Settings.SelectedCDDrive > cddDevices.Count - 1 Then
                driveCombo.SelectedIndex = 0
            Else
                driveCombo.SelectedIndex = My.Settings.SelectedCDDrive
            End If

        Else

            ' Nothing else is loaded into the drive combo in this case, so it stays without a
            ' selection.
            m_NoDrivesInstalled = True

        End If

    End Sub

    Private Sub CloseFormIfNoDrivesInstalled()

        ' shoudn't load if no drives installed
        If m_NoDrivesInstalled Then

            ' tell user
            Dim driveMessage As New StringBuilder
            ' The message is built as one line explaining that the dialog cannot be used without a
            ' drive.
            driveMessage.AppendLine("It appears there are no CD/DVD drives installed or connected to your system." & _
                "  This feautre only works by reading data from CD discs and" & _
                " will now automatically close.  Please connect a CD/DVD drive to your system and try again.")

            MessageBox.Show(driveMessage.ToString, "No CD/DVD Drives", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' close the window
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ' DialogResult is set to Cancel before closing, so a caller showing this as a dialog
            ' sees it as cancelled.
            Me.Close()

        End If

    End Sub

#End Region

#Region "CDDB Sources"

    ''' <summary>
    ''' Lists every configured CDDB server by name and then selects the server saved in the
    ''' settings.
    ''' </summary>
    Private Sub LoadCddbSources()

        Dim sourcesDataSet As CddbSourcesDataSet

        ' set the CD/DVD drive letter
        Dim serverCombo As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Select Database"), ComboBoxTool)

        ' A fresh sources data set is fetched on each call, and the loop below adds to the
        ' existing items, so repeated calls repeat the entries.
        sourcesDataSet = CDDataImportUtilities.GetCddbSources()

        Dim sourceRow As CddbSourcesDataSet.CddbSourcesRow

        For Each sourceRow In sourcesDataSet.CddbSources
            ' The server name serves as both the data value and the display text, so the combo's
            ' Value is the name passed to the importer.
            serverCombo.ValueList.ValueListItems.Add(New ValueListItem(sourceRow.ServerName, sourceRow.ServerName))
        Next

        ' Selection is by value, so the saved setting must match one of the server names added
        ' above for anything to be selected.
        serverCombo.Value = My.Settings.SelectedCddbServer

    End Sub

#End Region

#Region "Import Data From CD"

    ''' <summary>
    ''' Reads the selected drive and server from the toolbar combos, runs the import into the song
    ''' book data set, and refreshes the controls when the first disc appears.
    ''' </summary>
    Private Sub ImportDataFromCD()

        ' set the CD/DVD drive letter
        Dim serverCombo As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Select Database"), ComboBoxTool)
        Dim driveCombo As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Select CD/DVD Drive"), ComboBoxTool)

        ' CChar takes the first character of the drive combo's value, and ToString needs a
        ' selected server, so both combos must have values before an import.
        Using cDDataImportWrapper As New CddbImporter(CChar(driveCombo.Value), m_ThisSongDatabase, serverCombo.Value.ToString)

            ' Everything below runs only when the import reports success; on failure neither the
            ' controls nor the flag change.
            If cDDataImportWrapper.ImportCDData() Then

                ' The controls are reconfigured only when the import leaves exactly one disc, the
                ' step from an empty table to one record that enables the editors, grids and disc
                ' tools.
                If m_ThisSongDatabase.Discs.Count = 1 Then

                    ' Under Mono the disc's songs, bound to the relation while there was no disc,
                    ' show the first disc's songs only once the disc list is reset.
                    DiscsBindingSource.ResetBindings(False)
                    ' The record count first, then the data state, then the view: the view step
                    ' sets the grid and button states last, over what the count step set.
                    ConfigureDataControlsBasedOnNumberOfRecords()
                    ConfigureDataControlsBasedOnChangedDataState()
                    ConfigureControlsBasedOnView()

                End If

                ' The flag is cleared only after a successful import.
                m_AddingAnotherCD = False

            End If

        End Using

    End Sub


#End Region

#Region "Adding Disc Events"

    ''' <summary>
    ''' Replaces any previous watched drive with a new one opened on the selected drive letter, then
    ''' attaches the insertion handler to it.
    ''' </summary>
    Private Sub ConfigureCDInsertedEvent()

        ' dispose of old drive
        If m_CDDrive IsNot Nothing Then
            ' Disposing the old instance before creating the new one keeps only one drive object
            ' open at a time.
            m_CDDrive.Dispose()
        End If

        ' set the CD/DVD drive letter
        Dim driveCombo As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Select CD/DVD Drive"), ComboBoxTool)

        m_CDDrive = New CDDrive
        ' The drive is opened on the first character of the selected combo value, so
        ' LoadCDDriveList must have populated the combo.
        m_CDDrive.Open(CChar(driveCombo.Value))

        ' subscribe on event handler
        AddHandler m_CDDrive.CDInserted, AddressOf CDInsertedIntoDrive

    End Sub

    Private Sub EjectCD()

        ' set the CD/DVD drive letter
        Dim driveCombo As ComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Select CD/DVD Drive"), ComboBoxTool)

        ' Ejects the disc in whichever drive is selected at the moment of the call.
        CDDataImportUtilities.EjectCD(CChar(driveCombo.Value))

    End Sub

#End Region


    ''' <summary>
    ''' Points the disc, song and genre binding sources at the same data set, so edits through any
    ''' of them show up in HasChanges.
    ''' </summary>
    Private Sub SetDataSources()
        With Me
            ' Mono drops the designer's DataMembers (set before a design-time Type data source) and
            ' refuses its Sorts there: the sources are bound to the tables, the disc's songs to the
            ' relation, and the sorts are set here.
            .DiscsBindingSource.DataSource = m_ThisSongDatabase.Discs
            .SongsBindingSource.DataSource = m_ThisSongDatabase.Songs
            .GenreBindingSource.DataSource = m_ThisSongDatabase.Genre
            .SongsByDiscBindingSource.DataMember = "FK_Songs_Discs"
            .DiscsBindingSource.Sort = "DiscTitle ASC" : .SongsBindingSource.Sort = "SongTitle ASC" : .GenreBindingSource.Sort = "GenreName ASC"
        End With
    End Sub


    ''' <summary>
    ''' Rebuilds the genre drop-downs on the GenreID column of both grids; it does nothing until a
    ''' data set with a Genre table is present.
    ''' </summary>
    Private Sub AssociateGenreValueListsToGrids()

        ' associate the ValueLists to the grid columns
        If Not m_ThisSongDatabase Is Nothing AndAlso Not m_ThisSongDatabase.Genre Is Nothing Then

            ' get rid of any existing list
            SongsUltraGrid.DisplayLayout.ValueLists.Clear()
            ' Existing value lists are cleared first so repeated calls do not add a second list
            ' with the key "Genre".
            AllSongsUltraGrid.DisplayLayout.ValueLists.Clear()

            ' a list for each grid as combo boxes can only use a ValueList once.
            Dim genreValueListSongList As ValueList = Me.SongsUltraGrid.DisplayLayout.ValueLists.Add("Genre")
            ' Each grid gets its own list because a ValueList can be used by only one combo.
            Dim genreValueListSongView As ValueList = Me.AllSongsUltraGrid.DisplayLayout.ValueLists.Add("Genre")

            ' add each genre to the value list
            For Each genreRow As SongBookDBDataSet.GenreRow In m_ThisSongDatabase.Genre

                ' Both lists receive identical items, with GenreID as the data value and GenreName
                ' as the display text.
                genreValueListSongList.ValueListItems.Add(genreRow.GenreID, genreRow.GenreName)
                genreValueListSongView.ValueListItems.Add(genreRow.GenreID, genreRow.GenreName)

            Next

            ' sort the lists
            genreValueListSongList.SortStyle = ValueListSortStyle.Ascending
            ' Sorting is applied after all the items are in place.
            genreValueListSongView.SortStyle = ValueListSortStyle.Ascending

            ' assign to the column
            Dim genreColumnSongsByDisc As UltraGridColumn = SongsUltraGrid.DisplayLayout.Bands(0).Columns("GenreID")
            ' Both grids must have a GenreID column in band 0 when this runs, that is after their
            ' data sources have been bound.
            Dim genreColumnSongView As UltraGridColumn = AllSongsUltraGrid.DisplayLayout.Bands(0).Columns("GenreID")

            genreColumnSongsByDisc.ValueList = genreValueListSongList
            genreColumnSongView.ValueList = genreValueListSongView

            ' DropDownValidate shows a drop-down in the cell and checks entered values against the
            ' list items.
            genreColumnSongsByDisc.Style = ColumnStyle.DropDownValidate
            genreColumnSongView.Style = ColumnStyle.DropDownValidate

        End If

    End Sub

End Class
