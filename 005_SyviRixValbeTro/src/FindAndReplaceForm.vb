''' <summary>
''' Drives find and replace across the main songbook form: disc number, album and remarks text boxes
''' plus the songs grid in disc view, or the all-songs grid in song view. A button click first
''' records the term in history lists owned by the main form, then calls FindNext, Replace or
''' ReplaceAll. FindNext walks disc positions through SearchDiscView, which checks the disc text
''' boxes and then the grid. A match is shown by focusing the control and selecting the matched span
''' in edit mode. Replace depends on that selection: it replaces the text only when the selection
''' equals the search term, and otherwise searches first. Per-disc checked flags and the wrap-around
''' fields carry state between successive clicks.
''' </summary>
Friend Class FindAndReplaceForm

    ''' <summary>
    ''' Button captions double as the expanded/collapsed state: ConfigureMoreLessFeature and
    ''' ToggleMoreLessFeature compare FindMoreLessButton.Text against these constants, so a caption
    ''' change here must match the designer text.
    ''' </summary>
    Private Const MORE_STRING As String = "&More >>"
    Private Const LESS_STRING As String = "<< L&ess"
    ''' <summary>
    ''' Pixels added to or removed from the form height when the search options group is shown or
    ''' hidden; showing then hiding returns the form to its starting height.
    ''' </summary>
    Private Const MORE_LESS_FORM_HEIGHT_DISTANCE As Integer = 59

#Region "Declarations"

    ''' <summary>
    ''' Main form whose tabs, disc text boxes, grids, binding source, status bar and history lists
    ''' this dialog reads and writes.
    ''' </summary>
    Private m_MainDataForm As MainSongBookDataForm
    ''' <summary>
    ''' Per-disc flags marking a disc text box as already searched on the current disc, so the next
    ''' FindNext moves past it instead of reselecting the same match;
    ''' ResetDiscTextBoxedCheckedStatus clears them before moving to another disc.
    ''' </summary>
    Private m_CheckedDiscNumer, m_CheckedAlbumTitle, m_CheckedDiscRemarks As Boolean
    ''' <summary>
    ''' Disc position where a Search All pass started; the wrap-around pass stops one disc before
    ''' it. It is captured in the constructor and again whenever the find text changes.
    ''' </summary>
    Private m_SearchAllDiscViewStartPosition As Integer
    ''' <summary>
    ''' Becomes True once a Search All pass has run off the last disc and restarted at position 0;
    ''' FindNext then searches only up to the start position.
    ''' </summary>
    Private m_SearchAllDiscViewEndReached As Boolean
    ''' <summary>
    ''' Purpose given to the constructor; the Shown handler reads it to choose focus and to decide
    ''' whether to rerun the last search.
    ''' </summary>
    Private m_Purpose As FormPurpose
    ''' <summary>
    ''' Where IsTextFound found the whole word it reported, so the selection is put there; 0 for
    ''' any other search.
    ''' </summary>
    Private m_FoundTextStart As Integer

#End Region

    ''' <summary>
    ''' FindNext opens the Find tab like Find, but Shown also reloads the main form's last searched
    ''' string and searches at once.
    ''' </summary>
    Friend Enum FormPurpose
        Find
        FindNext
        Replace
    End Enum

    ''' <summary>
    ''' Underlying values are Down = 0, Up = 1, All = 2; InitializeSearchSirectionCombo relies on Up
    ''' being 1.
    ''' </summary>
    Friend Enum SearchDirection
        Down
        Up
        All
    End Enum

#Region "Constructors"

    ''' <summary>
    ''' InitializeComponent must run first, because every later step touches designer-created
    ''' controls. The search start position is read from the main form's disc binding source before
    ''' any search can move it.
    ''' </summary>
    Friend Sub New(ByVal mainForm As MainSongBookDataForm, ByVal purpose As FormPurpose)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        InitializeHelpProvider()
        m_MainDataForm = mainForm
        m_SearchAllDiscViewStartPosition = m_MainDataForm.DiscsBindingSource.Position
        m_Purpose = purpose
        ConfigureFindReplaceForm(purpose)

    End Sub

    ''' <summary>
    ''' The help file is resolved next to the running executable, using the file name held in
    ''' settings.
    ''' </summary>
    Private Sub InitializeHelpProvider()
        HelpProvider.HelpNamespace = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
    End Sub


#End Region

#Region "Configuration Methods"

    ''' <summary>
    ''' Both tabs show the same options summary, so the Find and Replace labels are always updated
    ''' together.
    ''' </summary>
    Private Sub ConfigureFindOptionsLables()
        Dim optionsText As String = GetFindOptionsString()

        ReplaceOptionsLabel.Text = optionsText
        FindOptionsLabel.Text = optionsText
    End Sub

    ''' <summary>
    ''' The find history list lives on the main form and is created here on first use. It outlives
    ''' this dialog, so reopening shows earlier terms, and both find combos bind to the same list
    ''' instance.
    ''' </summary>
    Private Sub ConfigureFindWhatComboBoxes()

        If m_MainDataForm._FindStrings Is Nothing Then
            m_MainDataForm._FindStrings = New List(Of String)
        End If

        FindWhatUltraComboEditor.DataSource = m_MainDataForm._FindStrings
        ReplaceFindWhatUltraComboEditor.DataSource = m_MainDataForm._FindStrings
    End Sub

    ''' <summary>
    ''' Same lazy creation for the replace history, which binds to the single Replace-with combo.
    ''' </summary>
    Private Sub ConfigureReplaceWithTextBox()
        If m_MainDataForm._ReplaceStrings Is Nothing Then
            m_MainDataForm._ReplaceStrings = New List(Of String)
        End If
        ReplaceWithUltraComboEditor.DataSource = m_MainDataForm._ReplaceStrings
    End Sub

    ''' <summary>
    ''' Tabs are picked by the keys "Find" and "Replace" set in the designer; FindNext shares the
    ''' Find tab.
    ''' </summary>
    Friend Sub ConfigureFindReplaceForm(ByVal purpose As FormPurpose)
        Select Case purpose
            Case FormPurpose.Find
                MainTabControl.SelectedTab = MainTabControl.Tabs("Find")
            Case FormPurpose.FindNext
                MainTabControl.SelectedTab = MainTabControl.Tabs("Find")
            Case FormPurpose.Replace
                MainTabControl.SelectedTab = MainTabControl.Tabs("Replace")
        End Select
    End Sub

    ''' <summary>
    ''' Direction choices depend on the main form's active tab. Disc view gets Down, Up and All;
    ''' other views get only Down and Up.
    ''' </summary>
    Private Sub InitializeSearchSirectionCombo()
        Dim searchDirections As New List(Of SearchDirection)

        searchDirections.Add(SearchDirection.Down)
        searchDirections.Add(SearchDirection.Up)

        'Only add the all option if the user is in disc view
        If m_MainDataForm.MainTabControl.ActiveTab.Key = "DiscView" Then
            searchDirections.Add(SearchDirection.All)
        End If

        ' Binding a list of enum values gives the drop-down a single column, whose header is
        ' renamed below.
        SearchDirectionUltraCombo.DataSource = searchDirections

        SearchDirectionUltraCombo.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Select search direction..."

        ' Song view has no All entry. A saved All is therefore shown as 1, which is Up. Setting
        ' Value raises ValueChanged, which writes the shown direction back to settings and fills
        ' the options labels.
        If m_MainDataForm.MainTabControl.ActiveTab.Key = "SongView" Then
            Dim direction As SearchDirection = My.Settings.FindReplaceSearchDirection

            If direction = SearchDirection.All Then
                SearchDirectionUltraCombo.Value = 1
            Else
                SearchDirectionUltraCombo.Value = direction
            End If
        Else
            SearchDirectionUltraCombo.Value = My.Settings.FindReplaceSearchDirection
        End If

    End Sub

    ''' <summary>Determines whether the user requires the more or less dialog</summary>
    ''' <remarks>Configures the formats based on the user's previous choice</remarks>
    Private Sub ConfigureMoreLessFeature()

        ' The designer starts the button at the Less caption with the options visible. With the
        ' setting True nothing changes; with it False the form shrinks once by the height
        ' constant.
        If My.Settings.FindAndReplaceShowSearchOptions Then
            If FindMoreLessButton.Text = MORE_STRING Then
                ShowSearchOptions()
            End If
        Else
            If FindMoreLessButton.Text = LESS_STRING Then
                HideSearchOptions()
            End If
        End If

    End Sub

    ''' <summary>Toggles between More and Less find or replace options</summary>
    ''' <remarks>Determines which string "More&lt;&lt;" or "Less&lt;&lt;" to display when user clicks the button</remarks>
    Private Sub ToggleMoreLessFeature()
        ' Only the Find tab's button caption is tested, because Show and Hide always set both
        ' buttons' captions together.
        If FindMoreLessButton.Text = MORE_STRING Then
            ShowSearchOptions()
        Else
            HideSearchOptions()
        End If
    End Sub

    ''' <summary>
    ''' Builds text such as "Search Down, Match Case, Whole Words" from the combo's display text and
    ''' the two check boxes.
    ''' </summary>
    Private Function GetFindOptionsString() As String
        Dim sb As New Text.StringBuilder()

        sb.AppendFormat("Search {0}", SearchDirectionUltraCombo.Text)

        If MatchCaseCheckEditor.Checked Then
            sb.Append(", Match Case")
        End If

        If FindWholeWordsOnlyCheckEditor.Checked Then
            sb.Append(", Whole Words")
        End If

        Return sb.ToString

    End Function

    ''' <summary>
    ''' Both buttons switch to Less before the form grows by the height constant. The choice is
    ''' saved so the next dialog opens the same way.
    ''' </summary>
    Private Sub ShowSearchOptions()
        FindMoreLessButton.Text = LESS_STRING
        ReplaceMoreLessButton.Text = LESS_STRING
        With Me.Size
            Me.Size = New Size(.Width, .Height + MORE_LESS_FORM_HEIGHT_DISTANCE)
        End With

        My.Settings.FindAndReplaceShowSearchOptions = True
    End Sub

    ''' <summary>
    ''' Mirror of ShowSearchOptions: both captions become More, the form shrinks by the same height
    ''' and the setting is saved as False.
    ''' </summary>
    Private Sub HideSearchOptions()
        FindMoreLessButton.Text = MORE_STRING
        ReplaceMoreLessButton.Text = MORE_STRING
        With Me.Size
            Me.Size = New Size(.Width, .Height - MORE_LESS_FORM_HEIGHT_DISTANCE)
        End With

        My.Settings.FindAndReplaceShowSearchOptions = False
    End Sub


#End Region

#Region "List Utility Methods"

    ''' <summary>
    ''' Adds a history term while skipping empty text and exact duplicates. List.Contains compares
    ''' case-sensitively, so "Love" and "love" are both kept. Callers pass lists that the Configure
    ''' methods have already created on the main form.
    ''' </summary>
    Private Sub AddStringToList(ByVal stringToAdd As String, ByVal stringList As List(Of String))
        If stringList Is Nothing Then
            stringList = New List(Of String)
            If Not String.IsNullOrEmpty(stringToAdd) Then
                stringList.Add(stringToAdd)
            End If
        Else
            If Not stringList.Contains(stringToAdd) Then
                If Not String.IsNullOrEmpty(stringToAdd) Then
                    stringList.Add(stringToAdd)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A List(Of String) raises no change notifications, so both find combos are rebound after a
    ''' term is added, making it appear in their drop-downs.
    ''' </summary>
    Private Sub RebindFindLists()
        FindWhatUltraComboEditor.DataBind()
        ReplaceFindWhatUltraComboEditor.DataBind()
    End Sub

    Private Sub RebindReplaceLists()
        ReplaceWithUltraComboEditor.DataBind()
    End Sub

#End Region

#Region "Find and Replace Methods"

#Region "Replace Methods"

    ''' <summary>
    ''' Replaces in two steps. When the currently selected text already equals the search term (a
    ''' case-sensitive = comparison), it is replaced in place. Otherwise FindNext selects the next
    ''' match first, and that match is then replaced. A click right after a Find therefore replaces
    ''' the found text without searching again.
    ''' </summary>
    Private Function Replace() As Boolean

        If GetSearchText() <> "" AndAlso GetCurrentlySelectedText() = GetSearchText() Then
            If ReplaceCurrentlySelectedText() Then
                Return True
            Else
                Return False
            End If
        Else
            ' FindNext leaves its match selected in edit mode, which is the state
            ' ReplaceCurrentlySelectedText needs.
            If FindNext() Then
                If ReplaceCurrentlySelectedText() Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Calls Replace over and over until it returns False, either because no further match is found
    ''' or because no editable control holds a selection.
    ''' </summary>
    Private Function ReplaceAll() As Boolean
        Dim replaceOcurred As Boolean

        'Start the replacing process
        replaceOcurred = True

        While replaceOcurred
            replaceOcurred = Replace()
        End While

    End Function

    Private Function ReplaceCurrentlySelectedText() As Boolean

        ' The first control found in edit mode receives the replacement. In disc view the order is
        ' disc number, album, remarks, then songs grid, the same order GetCurrentlySelectedText
        ' uses.
        Select Case m_MainDataForm.MainTabControl.ActiveTab.Key

            Case "DiscView"
                If ReplaceSelectedText(m_MainDataForm.DiscNumberTextBox) Then
                    Return True
                End If

                If ReplaceSelectedText(m_MainDataForm.AlbumTextBox) Then
                    Return True
                End If

                If ReplaceSelectedText(m_MainDataForm.RemarksTextBox) Then
                    Return True
                End If

                If ReplaceSelectedText(m_MainDataForm.SongsUltraGrid) Then
                    Return True
                End If

            Case "SongView"
                If ReplaceSelectedText(m_MainDataForm.AllSongsUltraGrid) Then
                    Return True
                End If

        End Select
        Return False

    End Function

    ''' <summary>
    ''' Only a text box in edit mode has a live selection. Its SelectedText is overwritten with the
    ''' Replace-with combo text.
    ''' </summary>
    Private Function ReplaceSelectedText(ByVal textBox As Infragistics.Win.UltraWinEditors.UltraTextEditor) As Boolean
        If textBox.IsInEditMode Then
            textBox.SelectedText = ReplaceWithUltraComboEditor.Text
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Replaces only in an active cell that is in edit mode and belongs to the SongTitle,
    ''' ArtistName or Remarks columns, the same columns FindSearchTextInUltraGrid searches.
    ''' </summary>
    Private Function ReplaceSelectedText(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid) As Boolean

        If grid.ActiveCell IsNot Nothing Then
            If grid.ActiveCell.IsInEditMode AndAlso
                (grid.ActiveCell.Column.Key = "SongTitle" Or grid.ActiveCell.Column.Key = "ArtistName" Or grid.ActiveCell.Column.Key = "Remarks") Then
                ' SelText overwrites just the selected span, so the rest of the cell value stays
                ' as it was.
                grid.ActiveCell.SelText = ReplaceWithUltraComboEditor.Text
                grid.PerformAction(CType(44, Infragistics.Win.UltraWinGrid.UltraGridAction))
                Return True
            End If

            Return False
        End If

    End Function

#End Region

#Region "Find Methods"

    ''' <summary>
    ''' Searches in the chosen direction on the main form's active tab. It returns True and clears
    ''' the status bar on a match. When nothing is found it shows a finished message and returns
    ''' False, which ends ReplaceAll.
    ''' </summary>
    Private Function FindNext() As Boolean
        Dim direction As SearchDirection
        Dim searchString As String
        Dim isInGroupByMode As Boolean

        ' Grouped grids hold group-by rows, and the row and cell index walk in
        ' FindSearchTextInUltraGrid cannot handle them, so the search stops before it starts.
        isInGroupByMode = IsGridInGroupByMode()

        If isInGroupByMode Then
            MessageBox.Show("The find feature can only function properly when grouping is turned off.  Please drag the grouped column(s) out of the group by box and try again.", _
                            Utilities.GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        searchString = GetSearchText()
        direction = SearchDirectionUltraCombo.Value

        ' An empty search text would match every field.
        If String.IsNullOrEmpty(searchString) Then
            MessageBox.Show("Please enter the text to find.", Utilities.GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If


        ' Stored on the main form so a later dialog opened with FormPurpose.FindNext can repeat
        ' this search.
        m_MainDataForm._LastSearchedString = searchString

        m_MainDataForm.WriteStatusMessage(String.Format("Searching for {0}...", searchString))

        Select Case direction

            Case SearchDirection.Up
                Select Case m_MainDataForm.MainTabControl.ActiveTab.Key

                    Case "DiscView"
                        ' Up walks disc positions toward 0 with step -1.
                        If SearchDiscView(searchString, m_MainDataForm.DiscsBindingSource.Position, 0, -1) Then
                            m_MainDataForm.WriteStatusMessage(String.Empty)
                            Return True
                        End If

                    Case "SongView"
                        If FindSearchTextInUltraGrid(m_MainDataForm.AllSongsUltraGrid, searchString, direction) Then
                            m_MainDataForm.WriteStatusMessage("")
                            Return True
                        End If
                End Select

            ' Search All runs in phases. Suppose there are 10 discs, the search starts at disc 3
            ' and the text is not found. The first press searches 3 to 9. A press that begins on
            ' disc 9 searches it, then wraps to 0, sets the end-reached flag and searches 0 to 2.
            ' Later presses search from the current disc to 2.
            Case SearchDirection.All
                Select Case m_MainDataForm.MainTabControl.ActiveTab.Key
                    Case "DiscView"

                        ' Already wrapped: searches only up to the disc before the start position.
                        If m_SearchAllDiscViewEndReached Then
                            If SearchDiscView(searchString, m_MainDataForm.DiscsBindingSource.Position, m_SearchAllDiscViewStartPosition - 1, 1) Then
                                m_MainDataForm.WriteStatusMessage(String.Empty)
                                Return True
                            End If
                        ElseIf m_MainDataForm.DiscsBindingSource.Position = m_MainDataForm.DiscsBindingSource.List.Count - 1 Then
                            ' On the last disc, search it first; only after a miss does the search
                            ' wrap to disc 0.
                            If SearchDiscView(searchString, m_MainDataForm.DiscsBindingSource.Position, m_MainDataForm.DiscsBindingSource.List.Count - 1, 1) Then
                                m_MainDataForm.WriteStatusMessage(String.Empty)
                                Return True
                            Else
                                'end of the list reached
                                m_MainDataForm.DiscsBindingSource.Position = 0
                                ' Marks the wrap before searching, so a match in the early discs
                                ' leaves later presses in the wrapped phase.
                                m_SearchAllDiscViewEndReached = True

                                'Search all entries until the starting location of the find
                                If SearchDiscView(searchString, 0, m_SearchAllDiscViewStartPosition - 1, 1) Then
                                    m_MainDataForm.WriteStatusMessage(String.Empty)
                                    Return True
                                End If
                            End If

                        Else
                            ' Not on the last disc yet: search from here to the end without
                            ' wrapping.
                            If SearchDiscView(searchString, m_MainDataForm.DiscsBindingSource.Position, m_MainDataForm.DiscsBindingSource.List.Count - 1, 1) Then
                                m_MainDataForm.WriteStatusMessage(String.Empty)
                                Return True
                            End If
                        End If
                    Case "SongView"
                        MessageBox.Show("When in Song View, please choose either Up or Down as your search direction.", Utilities.GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                End Select

            Case SearchDirection.Down
                Select Case m_MainDataForm.MainTabControl.ActiveTab.Key
                    Case "DiscView"
                        ' Down walks disc positions with step 1, from the current disc to the last
                        ' one.
                        If SearchDiscView(searchString, m_MainDataForm.DiscsBindingSource.Position, m_MainDataForm.DiscsBindingSource.List.Count - 1, 1) Then
                            m_MainDataForm.WriteStatusMessage(String.Empty)
                            Return True
                        End If

                    Case "SongView"
                        If FindSearchTextInUltraGrid(m_MainDataForm.AllSongsUltraGrid, searchString, direction) Then
                            m_MainDataForm.WriteStatusMessage(String.Empty)
                            Return True
                        End If

                End Select

        End Select

        ' Every path that reaches this line found no match, including an Up or Down search that
        ' ran out of discs or rows.
        m_MainDataForm.WriteStatusMessage(String.Empty)
        MessageBox.Show(String.Format("{0} has finished searching the song database.", Utilities.GetResolvedApplicationName()), Utilities.GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False

    End Function

    ''' <summary>
    ''' Checks the songs grid in disc view and the all-songs grid otherwise. A grid is treated as
    ''' grouped when its first row is a group-by row; an empty grid counts as not grouped.
    ''' </summary>
    Private Function IsGridInGroupByMode() As Boolean
        Dim activeGrid As Infragistics.Win.UltraWinGrid.UltraGrid

        If m_MainDataForm.MainTabControl.ActiveTab.Key = "DiscView" Then
            activeGrid = m_MainDataForm.SongsUltraGrid
        Else
            activeGrid = m_MainDataForm.AllSongsUltraGrid
        End If

        If activeGrid.Rows.Count > 0 Then
            If activeGrid.Rows(0).IsGroupByRow Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the selection in the first control in edit mode, checked in the same order as
    ''' ReplaceCurrentlySelectedText. It returns an empty string when no control is editing, so the
    ''' Shown handler clears the find combos in that case.
    ''' </summary>
    Private Function GetCurrentlySelectedText() As String

        Dim selectedText As String = String.Empty

        Select Case m_MainDataForm.MainTabControl.ActiveTab.Key

            Case "DiscView"
                If GetSelectedText(m_MainDataForm.DiscNumberTextBox, selectedText) Then
                    Return selectedText
                End If

                If GetSelectedText(m_MainDataForm.AlbumTextBox, selectedText) Then
                    Return selectedText
                End If

                If GetSelectedText(m_MainDataForm.RemarksTextBox, selectedText) Then
                    Return selectedText
                End If

                If GetSelectedText(m_MainDataForm.SongsUltraGrid, selectedText) Then
                    Return selectedText
                End If

            Case "SongView"
                If GetSelectedText(m_MainDataForm.AllSongsUltraGrid, selectedText) Then
                    Return selectedText
                End If

        End Select

        Return selectedText
    End Function

    ''' <summary>
    ''' Reports the selection only for a text box in edit mode, because only then does SelectedText
    ''' hold a live selection.
    ''' </summary>
    Private Function GetSelectedText(ByVal textbox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByRef selectedText As String) As Boolean
        If textbox.IsInEditMode Then
            selectedText = textbox.SelectedText
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Reports a selection only for an edit-mode cell in one of the three searchable columns, so it
    ''' agrees with ReplaceSelectedText on which cells count.
    ''' </summary>
    Private Function GetSelectedText(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByRef selectedText As String) As Boolean

        If grid.ActiveCell IsNot Nothing Then
            If grid.ActiveCell.IsInEditMode AndAlso
                (grid.ActiveCell.Column.Key = "SongTitle" Or grid.ActiveCell.Column.Key = "ArtistName" Or grid.ActiveCell.Column.Key = "Remarks") Then
                selectedText = grid.ActiveCell.SelText
                Return True
            End If

            Return False
        End If

    End Function

    ''' <summary>
    ''' Moves the disc binding source itself rather than indexing the list, so the disc text boxes
    ''' and the songs grid always show the disc being searched. The loop counter only limits the
    ''' count: start 3, end 9, step 1 checks 7 discs.
    ''' </summary>
    Private Function SearchDiscView(ByVal searchText As String, ByVal startPosition As Integer, ByVal endPosition As Integer, ByVal increment As Integer) As Boolean

        Dim direction As SearchDirection

        For x As Integer = startPosition To endPosition Step increment

            ' Disc text boxes come first, so on any one disc a disc field match is found before a
            ' song match.
            If SearchDiscTextBoxes(searchText) Then
                Return True
            End If

            ' The disc step is mapped to a grid direction: step 1 walks the grid as Down (first
            ' row to last), and step -1 walks it as Up (last row to first).
            direction = IIf(increment >= 1, SearchDirection.Down, SearchDirection.Up)

            If FindSearchTextInUltraGrid(m_MainDataForm.SongsUltraGrid, searchText, direction) Then
                Return True
            End If

            ' The flags are cleared before the position changes, so the next disc's text boxes are
            ' searched from the beginning.
            ResetDiscTextBoxedCheckedStatus()

            ' The cell of an earlier match leaves edit mode before its disc does, and the next
            ' disc is walked from its first (or last) row.
            m_MainDataForm.SongsUltraGrid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
            m_MainDataForm.DiscsBindingSource.Position += increment
            m_MainDataForm.SongsUltraGrid.ActiveCell = Nothing
        Next

        Return False

    End Function

    ''' <summary>Resets the flag for all of the textboxes containing discs properties</summary>
    Private Sub ResetDiscTextBoxedCheckedStatus()
        m_CheckedDiscNumer = False
        m_CheckedAlbumTitle = False
        m_CheckedDiscRemarks = False
    End Sub

    ''' <summary>Determines if any of the disc textboxes contain the search string</summary>
    ''' <remarks>Returns True if the search text was found, false if it was not</remarks>
    Private Function SearchDiscTextBoxes(ByVal searchText As String) As Boolean

        ' Each box is tried only while its flag is False. A match sets the flag and returns, so
        ' the next call resumes with the following field or with the grid.
        If m_CheckedDiscNumer = False Then
            If FindSearchTextInTextBox(m_MainDataForm.DiscNumberTextBox, searchText) Then
                m_CheckedDiscNumer = True
                Return True
            End If
        End If

        m_CheckedDiscNumer = True

        If m_CheckedAlbumTitle = False Then
            If FindSearchTextInTextBox(m_MainDataForm.AlbumTextBox, searchText) Then
                m_CheckedAlbumTitle = True
                Return True
            End If
        End If

        m_CheckedDiscNumer = True

        If m_CheckedDiscRemarks = False Then
            If FindSearchTextInTextBox(m_MainDataForm.RemarksTextBox, searchText) Then
                m_CheckedDiscRemarks = True
                Return True
            End If
        End If

        m_CheckedDiscNumer = True
        Return False
    End Function

    ''' <summary>
    ''' IsTextFound decides whether there is a match. The selection then begins at the first
    ''' occurrence from where a whole word was found, using an ordinal comparison that ignores
    ''' case unless Match Case is checked.
    ''' </summary>
    Private Function FindSearchTextInTextBox(ByVal textBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal searchText As String) As Boolean
        If IsTextFound(textBox.Text, searchText) Then
            textBox.Focus()
            textBox.SelectionStart = textBox.Text.IndexOf(searchText, m_FoundTextStart, CType(IIf(MatchCaseCheckEditor.Checked, System.StringComparison.Ordinal, System.StringComparison.OrdinalIgnoreCase), StringComparison))
            textBox.SelectionLength = searchText.Length
            ' Pending window messages are processed so the focus change and highlighted selection
            ' appear before control returns to the dialog.
            Application.DoEvents()
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Up uses step -1 and walks from the last row to the first; Down uses step 1 and walks from
    ''' the first row to the last. Within each row, cells are walked in the same direction.
    ''' </summary>
    Private Function FindSearchTextInUltraGrid(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal searchText As String, ByVal direction As SearchDirection) As Boolean
        Dim minRowIndex, minCellIndex As Integer
        Dim rowIncrement As Integer = IIf(direction = SearchDirection.Up, -1, 1)

        Dim startRowIndex As Integer = IIf(direction = SearchDirection.Up, grid.Rows.Count - 1, 0)

        ' A search starts from the active row when there is one, so repeated calls continue from
        ' the last match instead of restarting (SearchDiscView clears it on each new disc).
        If grid.ActiveRow IsNot Nothing Then
            startRowIndex = grid.ActiveRow.Index
        End If

        Dim startCellIndex As Integer

        minRowIndex = IIf(direction = SearchDirection.Up, 0, grid.Rows.Count - 1)

        For rowIndex As Integer = startRowIndex To minRowIndex Step rowIncrement

            If grid.Rows(rowIndex).IsGroupByRow = False Then

                ' Default starting cell: the last cell when going Up, the first cell when going
                ' Down.
                startCellIndex = IIf(direction = SearchDirection.Up, grid.Rows(rowIndex).Cells.Count - 1, 0)

                'On initial run start after the active cell.   Subsequent entries will start at either the end or beginning o the range based on sort order
                ' After the row's last cell in this direction the start lies past the end, so the
                ' row is not walked again.
                If grid.ActiveCell IsNot Nothing AndAlso grid.ActiveCell.Row.Index = rowIndex Then
                    startCellIndex = grid.ActiveCell.Column.Index + rowIncrement
                End If

                ' The last cell index to visit in the row for this direction.
                minCellIndex = IIf(direction = SearchDirection.Up, 0, grid.Rows(rowIndex).Cells.Count - 1)

                For cellIndex As Integer = startCellIndex To minCellIndex Step rowIncrement

                    With grid.Rows(rowIndex).Cells(cellIndex)
                        ' Only visible SongTitle, ArtistName and Remarks cells are searched; every
                        ' other column is skipped.
                        If .Column.IsVisibleInLayout AndAlso (.Column.Key = "ArtistName" Or .Column.Key = "SongTitle" Or .Column.Key = "Remarks") AndAlso IsTextFound(.Value.ToString(), searchText) Then
                            grid.Focus()
                            grid.ActiveCell = grid.Rows(rowIndex).Cells(cellIndex)
                            ' Edit mode is needed to select text inside the cell; SelStart and
                            ' SelLength below work only while the cell is editing.
                            grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)

                            ' When the cell cannot enter edit mode, the scan goes on to the next
                            ' cell instead of reporting a match it cannot select.
                            If grid.ActiveCell.IsInEditMode Then
                                .SelStart = .Value.ToString.IndexOf(searchText, m_FoundTextStart, CType(IIf(MatchCaseCheckEditor.Checked, System.StringComparison.Ordinal, System.StringComparison.OrdinalIgnoreCase), StringComparison))
                                .SelLength = searchText.Length
                                Application.DoEvents()
                                Return True
                            End If

                        End If

                    End With

                Next

            End If

        Next
        Return False
    End Function

    ''' <summary>
    ''' Without Match Case both strings are lowercased before comparing. With Whole Words, the match
    ''' must be bounded by the text edges or by one of the listed punctuation characters.
    ''' </summary>
    Private Function IsTextFound(ByVal textToSearch As String, ByVal textToFind As String) As Boolean
        m_FoundTextStart = 0
        Dim searchString, compareString As String
        compareString = CType(IIf(MatchCaseCheckEditor.Checked, textToSearch, textToSearch.ToLower), String)
        searchString = CType(IIf(MatchCaseCheckEditor.Checked, textToFind, textToFind.ToLower), String)

        If FindWholeWordsOnlyCheckEditor.Checked Then
            ' The space, period, comma, question and exclamation marks, colon, semicolon, hyphen,
            ' underscore, tilde and both slashes count as word boundaries.
            Dim punctuation() As Char = " .,?!:;-_~/\".ToCharArray
            If compareString = searchString Then
                Return True

                'Test for beginning of the text or end of the text
            ElseIf compareString.StartsWith(searchString) Then
                ' A match at the start must be followed by a boundary. Searching "love" in "love
                ' me" gives ' ', so True; in "lovely" it gives 'l', so the match is blotted out
                ' (the text keeps its length) and the text is searched again for a later one.
                Dim charString As String = compareString.Substring(searchString.Length, 1)
                If charString.IndexOfAny(punctuation) >= 0 Then
                    Return True
                Else
                    Mid(compareString, 1, 1) = ChrW(&H2588)
                    Return IsTextFound(compareString, searchString)
                End If

            ElseIf compareString.EndsWith(searchString) Then
                Dim charString As String = compareString.Substring(compareString.Length - searchString.Length - 1, 1)
                If charString.IndexOfAny(punctuation) >= 0 Then
                    m_FoundTextStart = compareString.Length - searchString.Length
                    Return True
                Else
                    Mid(compareString, compareString.Length - searchString.Length + 1, 1) = ChrW(&H2588)
                    Return IsTextFound(compareString, searchString)
                End If


            ElseIf compareString.Contains(searchString) Then
                ' A match in the middle needs a boundary on both sides. In "i love you", "love"
                ' has a space before and after it, so the result is True.
                Dim firstCharString As String = compareString.Substring(compareString.IndexOf(searchString) - 1, 1)
                Dim secondCharString As String = compareString.Substring(compareString.IndexOf(searchString) + searchString.Length, 1)

                If firstCharString.IndexOfAny(punctuation) >= 0 AndAlso secondCharString.IndexOfAny(punctuation) >= 0 Then
                    m_FoundTextStart = compareString.IndexOf(searchString)
                    Return True
                Else
                    Mid(compareString, compareString.IndexOf(searchString) + 1, 1) = ChrW(&H2588)
                    Return IsTextFound(compareString, searchString)
                End If

            Else
                Return False
            End If
        ElseIf compareString.Contains(searchString) Then
            ' Without Whole Words, any substring counts: "love" matches "glove".
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#End Region

#Region "Utility methods"

    ''' <summary>
    ''' Reads the term from whichever dialog tab is active. Only the keys "Find" and "Replace"
    ''' exist, so the Nothing branch is not reached with the designer's tabs.
    ''' </summary>
    Private Function GetSearchText() As String
        Select Case MainTabControl.ActiveTab.Key
            Case "Find"
                Return FindWhatUltraComboEditor.Text
            Case "Replace"
                Return ReplaceFindWhatUltraComboEditor.Text
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Returns 0 when there is no active row, the same value as for the first row.
    ''' </summary>
    Private Function GetActiveRowIndex(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid) As Integer

        If grid.ActiveRow IsNot Nothing Then
            Return grid.ActiveRow.Index
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Returns 0 when there is no active cell, the same value as for the first column.
    ''' </summary>
    Private Function GetActiveCellIndex(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid) As Integer

        If grid.ActiveCell IsNot Nothing Then
            Return grid.ActiveCell.Column.Index
        End If

        Return 0

    End Function

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Order matters: the options panel is sized first. Setting the direction combo then fills the
    ''' options labels through its ValueChanged handler. The history lists are bound last.
    ''' </summary>
    Private Sub FindAndReplaceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfigureMoreLessFeature()
        InitializeSearchSirectionCombo()
        ConfigureFindWhatComboBoxes()
        ConfigureReplaceWithTextBox()
    End Sub

    ''' <summary>
    ''' Both find combos are preloaded with whatever text is selected in the main form. For FindNext
    ''' this is replaced by the last searched string, and the search runs at once while the dialog
    ''' opens.
    ''' </summary>
    Private Sub FindAndReplaceForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim currentlySelectedText As String = GetCurrentlySelectedText()

        FindWhatUltraComboEditor.Text = currentlySelectedText
        ReplaceFindWhatUltraComboEditor.Text = currentlySelectedText

        Select Case m_Purpose
            Case FormPurpose.Find
                FindWhatUltraComboEditor.Focus()
            Case FormPurpose.FindNext
                FindWhatUltraComboEditor.Focus()
                If Not String.IsNullOrEmpty(m_MainDataForm._LastSearchedString) Then
                    FindWhatUltraComboEditor.Text = m_MainDataForm._LastSearchedString
                    FindNext()
                End If
            Case FormPurpose.Replace
                ReplaceFindWhatUltraComboEditor.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Both tabs share one toggle, so expanding on one tab also expands the other.
    ''' </summary>
    Private Sub FindMoreLessButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles FindMoreLessButton.Click, ReplaceMoreLessButton.Click
        ToggleMoreLessFeature()
    End Sub

    ''' <summary>
    ''' Both Cancel buttons close the dialog, whichever tab is active.
    ''' </summary>
    Private Sub CancelFindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
         Handles CancelFindButton.Click, CancelReplaceButton.Click
        Me.Close()
    End Sub

    Private Sub FindNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles FindNextButton.Click
        ' The term is recorded before searching, so even a search that finds nothing adds it to
        ' the history.
        AddStringToList(FindWhatUltraComboEditor.Text, m_MainDataForm._FindStrings)
        RebindFindLists()
        FindNext()
    End Sub

    Private Sub ReplaceFindNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceFindNextButton.Click
        AddStringToList(ReplaceFindWhatUltraComboEditor.Text, m_MainDataForm._FindStrings)
        RebindFindLists()
        FindNext()
    End Sub

    ''' <summary>
    ''' Both the find and the replace terms are recorded and rebound before replacing, so the
    ''' drop-downs include them at once.
    ''' </summary>
    Private Sub ReplaceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceButton.Click
        AddStringToList(ReplaceFindWhatUltraComboEditor.Text, m_MainDataForm._FindStrings)
        RebindFindLists()
        AddStringToList(ReplaceWithUltraComboEditor.Text, m_MainDataForm._ReplaceStrings)
        RebindReplaceLists()
        Replace()
    End Sub

    ''' <summary>
    ''' Records both terms like ReplaceButton_Click, then replaces until no match remains.
    ''' </summary>
    Private Sub ReplaceAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceAllButton.Click
        AddStringToList(ReplaceFindWhatUltraComboEditor.Text, m_MainDataForm._FindStrings)
        RebindFindLists()
        AddStringToList(ReplaceWithUltraComboEditor.Text, m_MainDataForm._ReplaceStrings)
        RebindReplaceLists()
        ReplaceAll()
    End Sub

    ''' <summary>
    ''' The chosen direction is saved to settings right away, and both options labels are refreshed.
    ''' </summary>
    Private Sub SearchDirectionUltraCombo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles SearchDirectionUltraCombo.ValueChanged
        My.Settings.FindReplaceSearchDirection = SearchDirectionUltraCombo.Value
        ConfigureFindOptionsLables()
    End Sub

    ''' <summary>
    ''' A new search term restarts the Search All cycle from the disc now shown and clears the wrap
    ''' flag.
    ''' </summary>
    Private Sub FindWhatUltraComboEditor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles FindWhatUltraComboEditor.ValueChanged, ReplaceFindWhatUltraComboEditor.ValueChanged
        m_SearchAllDiscViewStartPosition = m_MainDataForm.DiscsBindingSource.Position
        m_SearchAllDiscViewEndReached = False
    End Sub

    ''' <summary>
    ''' The designer binds these check boxes to settings, so they save themselves; this handler only
    ''' refreshes the options summary labels.
    ''' </summary>
    Private Sub MatchCaseCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MatchCaseCheckEditor.CheckedChanged, FindWholeWordsOnlyCheckEditor.CheckedChanged
        ConfigureFindOptionsLables()
    End Sub

#End Region

End Class
