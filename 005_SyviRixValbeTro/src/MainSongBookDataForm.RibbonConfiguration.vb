#Region " Option Statements "
Option Strict On
Option Explicit On
#End Region
#Region " Imports Statements "
Imports system.ComponentModel
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports SyviRix.ApplicationFramework.Misc
Imports SyviRix.ValbeTro.Data
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolTip
#End Region
#Region " Main Form Class Implementation "
Partial Public Class MainSongBookDataForm
  Inherits System.Windows.Forms.Form

#Region " Member Variables "
#End Region

#Region " Ribbon Configuration Methods "
	''' <summary>
	''' An empty genre gives generic text and disables both tools; otherwise the genre is bolded in
	''' the tooltip and quoted in the status text, e.g. Rock gives "Hide All &lt;b&gt;Rock&lt;/b&gt;
	''' Songs" and Hide All "Rock" Songs.
	''' </summary>
	Private Sub ConfigureRibbonGenreControls()
		Dim genre As String = GetCurrentSongsGenre()
    With MainUltraToolbarsManager
      If genre = String.Empty Then
        SetToolTipForTool(.Tools("Hide Songs for Genre"), "Hide Songs for Genre", "Hide Songs for Genre", False)
        SetToolTipForTool(.Tools("Show Songs for Genre"), "Show Songs for Genre", "Show Songs for Genre", False)
      Else
        ' In the plain-text format, {0} is a single double-quote character, so it wraps the genre
        ' name in quotes on both sides.
        SetToolTipForTool(.Tools("Hide Songs for Genre"), String.Format("Hide All <b>{0}</b> Songs", genre), String.Format("Hide All {0}{1}{0} Songs", """", genre), True)
        SetToolTipForTool(.Tools("Show Songs for Genre"), String.Format("Show All <b>{0}</b> Songs", genre), String.Format("Show All {0}{1}{0} Songs", """", genre), True)
      End If
     End With
  End Sub

  ''' <summary>
  ''' Follows the same pattern as the genre controls, but drives three tools, including the genre
  ''' change for every song by the current artist.
  ''' </summary>
  Private Sub ConfigureRibbonArtistControls()
    Dim artistName As String = GetCurrentSongsArtist()
    With MainUltraToolbarsManager
      If artistName = String.Empty Then
        SetToolTipForTool(.Tools("Hide Songs for Artist"), "Hide Songs by Artist", "Hide Songs by Artist", False)
        SetToolTipForTool(.Tools("Show Songs for Artist"), "Show Songs by Artist", "Show Songs by Artist", False)
        SetToolTipForTool(.Tools("Change Genre for Artist"), "Change Genre for Artist to", "Change Genre for Artist to", False)
      Else
        SetToolTipForTool(.Tools("Hide Songs for Artist"), String.Format("Hide All Songs by <b>{0}</b>", artistName), String.Format("Hide All Songs by {0}{1}{0}", """", artistName), True)
        SetToolTipForTool(.Tools("Show Songs for Artist"), String.Format("Show All Songs by <b>{0}</b>", artistName), String.Format("Show All Songs by {0}{1}{0}", """", artistName), True)
        SetToolTipForTool(.Tools("Change Genre for Artist"), String.Format("Change Genre for all Songs by <b>{0}</b> to", artistName), String.Format("Change Genre for all Songs by {0}{1}{0} to", """", artistName), True)
      End If
    End With
  End Sub

  ''' <summary>
  ''' Uses the overloads without a Boolean, so only the text changes here and the enabled state of
  ''' the disc tools is left as it was.
  ''' </summary>
  Private Sub ConfigureRibbonDiscControls()
    Dim discNumber As String = GetCurrentDiscsNumber()
    With MainUltraToolbarsManager
      If discNumber = String.Empty Then
        SetToolTipForTool(.Tools("Hide Disc"), "Hide All Songs on Disc", "Hide All Songs on Disc")
        SetToolTipForTool(.Tools("Show Disc"), "Show All Songs on Disc", "Show All Songs on Disc")
        SetToolTipForTool(.Tools("Change Genre for Disc"), "Change Genre for Disc to", "Change Genre for Disc to")
      Else
        SetToolTipForTool(.Tools("Hide Disc"), String.Format("Hide All Songs on Disc <b>{0}</b>", discNumber), String.Format("Hide All Songs on Disc {0}{1}{0}", """", discNumber))
        SetToolTipForTool(.Tools("Show Disc"), String.Format("Show All Songs on Disc <b>{0}</b>", discNumber), String.Format("Show All Songs on Disc {0}{1}{0}", """", discNumber))
        SetToolTipForTool(.Tools("Change Genre for Disc"), String.Format("Change Genre for Disc <b>{0}</b> to", discNumber), String.Format("Change Genre for Disc {0}{1}{0} to", """", discNumber))
      End If
    End With
  End Sub

  ''' <summary>
  ''' Returns an empty string both when no disc is current and when the disc's CompletePath is null,
  ''' so callers cannot tell these two cases apart.
  ''' </summary>
  Private Function GetCurrentDiscsCompletePath() As String
		Dim discRow As SongBookDBDataSet.DiscsRow = GetCurrentDiscRow()
		If discRow IsNot Nothing AndAlso Not discRow.IsCompletePathNull Then
			Return discRow.CompletePath
		Else
			Return String.Empty
		End If
	End Function

	Private Function GetCurrentDiscsNumber() As String
		Dim disc As SongBookDBDataSet.DiscsRow = GetCurrentDiscRow()
		If disc IsNot Nothing AndAlso Not disc.IsDiscTitleNull Then
			Return disc.DiscTitle
		Else
			Return String.Empty
		End If
	End Function

	''' <summary>
	''' -1 means no current disc; SetOrClearDiscNumberTextBoxErrorMessage tests for this value
	''' before doing anything.
	''' </summary>
	Private Function GetCurrentDiscsID() As Integer
		Dim disc As SongBookDBDataSet.DiscsRow = GetCurrentDiscRow()
		If disc IsNot Nothing Then
			Return disc.DiscID
		Else
			Return -1
		End If
	End Function
  
  ''' <summary>
  ''' Chooses the binding source by tab key; with no active tab or an unrecognized key, the result
  ''' is Nothing.
  ''' </summary>
  Private Function GetCurrentDiscRow() As SongBookDBDataSet.DiscsRow
    If MainTabControl.ActiveTab IsNot Nothing Then
      Select Case MainTabControl.ActiveTab.Key
        Case "DiscView"
          Return GetCurrentDiscRow(SongsByDiscBindingSource)
        Case "SongView"
          Return GetCurrentDiscRow(SongsBindingSource)
      End Select 'MainTabControl.ActiveTab.Key
    End If
    Return Nothing
  End Function

	''' <summary>
	''' Resolves the disc through its DiscID in the Discs table rather than from the view row
	''' itself, so the same code serves both the songs-by-disc and the all-songs sources.
	''' </summary>
	Private Function GetCurrentDiscRow(ByVal bindingSource As BindingSource) As SongBookDBDataSet.DiscsRow
		If bindingSource Is Nothing Then
			Throw New System.ArgumentNullException("bindingSource")
		End If
		' A Position of -1 means the binding source has no current item, for example when its list
		' is empty.
		If Not bindingSource.Position.Equals(-1) Then
			Dim dataRowView As DataRowView = CType(bindingSource.Current, DataRowView)
			' Detached rows are not part of any table yet, such as a new row still being added, so
			' they yield Nothing instead of a lookup.
			If dataRowView IsNot Nothing AndAlso Not dataRowView.Row.RowState.Equals(DataRowState.Detached) Then
				If Not (TypeOf (dataRowView("DiscID")) Is DBNull) Then
					Dim discID As Integer = Convert.ToInt32(dataRowView("DiscID"))
					' FindByDiscID returns Nothing when no disc has this key, and that passes
					' straight through to the caller.
					Return _SongBookData.Discs.FindByDiscID(discID)
				End If
			End If
		End If
		Return Nothing
  End Function

	Private Function GetCurrentSongsArtist() As String
    Dim songRow As SongBookDBDataSet.SongsRow = GetCurrentSongRow()
    If songRow IsNot Nothing AndAlso Not songRow.IsArtistNameNull Then
      Return songRow.ArtistName
    Else
      Return String.Empty
    End If
	End Function

	Private Function GetCurrentSongsTitle() As String
    Dim songRow As SongBookDBDataSet.SongsRow = GetCurrentSongRow()
    If songRow IsNot Nothing AndAlso Not songRow.IsSongTitleNull Then
      Return songRow.SongTitle
    Else
      Return String.Empty
    End If
	End Function

	Private Function GetCurrentSongsGenreID() As Integer
		Dim songRow As SongBookDBDataSet.SongsRow = GetCurrentSongRow()
		If songRow IsNot Nothing AndAlso Not songRow.IsGenreIDNull Then
			Return songRow.GenreID
		Else
			Return -1
		End If
  End Function

	''' <summary>
	''' Reaches the name through the song's GenreRow parent relation; a null GenreID, a missing
	''' parent row or a null name all give an empty string.
	''' </summary>
	Private Function GetCurrentSongsGenre() As String
		Dim songRow As SongBookDBDataSet.SongsRow = GetCurrentSongRow()
		If songRow IsNot Nothing AndAlso Not songRow.IsGenreIDNull Then
      Dim genreRow As SongBookDBDataSet.GenreRow = songRow.GenreRow
      If genreRow IsNot Nothing AndAlso Not genreRow.IsGenreNameNull Then
        Return genreRow.GenreName
      End If
		End If
    Return String.Empty
	End Function

	''' <summary>
	''' Mirrors GetCurrentDiscRow, but resolves a SongsRow through SongID.
	''' </summary>
	Private Function GetCurrentSongRow() As SongBookDBDataSet.SongsRow
		If MainTabControl.ActiveTab IsNot Nothing Then
      Select Case MainTabControl.ActiveTab.Key
        Case "DiscView"
          Return GetCurrentSongRow(SongsByDiscBindingSource)
        Case "SongView"
          Return GetCurrentSongRow(SongsBindingSource)
      End Select 'MainTabControl.ActiveTab.Key
    End If
    Return Nothing
	End Function

  ''' <summary>
  ''' Applies the same position, detached-row and DBNull checks as the disc overload, then looks the
  ''' song up through FindBySongID.
  ''' </summary>
  Private Function GetCurrentSongRow(ByVal bindingSource As BindingSource) As SongBookDBDataSet.SongsRow
    If bindingSource Is Nothing Then
      Throw New System.ArgumentNullException("bindingSource")
    End If
    If Not bindingSource.Position.Equals(-1) Then
      Dim dataRowView As DataRowView = CType(bindingSource.Current, DataRowView)
      If dataRowView IsNot Nothing AndAlso Not dataRowView.Row.RowState.Equals(DataRowState.Detached) Then
        If Not (TypeOf (dataRowView("SongID")) Is DBNull) Then
          Dim songID As Integer = Convert.ToInt32(dataRowView("SongID"))
          Return _SongBookData.Songs.FindBySongID(songID)
        End If
      End If
    End If
    Return Nothing
  End Function

	''' <summary>
	''' Only the song title decides between the generic text and the specific text; the artist name
	''' is inserted into the specific text as it is.
	''' </summary>
	Private Sub ConfigureRibbonSongControls()
		Dim songName As String = GetCurrentSongsTitle()
		Dim artistName As String = GetCurrentSongsArtist()
		With MainUltraToolbarsManager
			If songName = String.Empty Then
				SetToolTipForTool(.Tools("Delete Song"), "Delete Song", "Delete Song")
			Else
				' Here {0} is a double-quote character, {1} the title and {2} the artist, so both
				' names appear quoted in the status text.
				SetToolTipForTool(.Tools("Delete Song"), String.Format("Delete <b>{0}</b> by <b>{1}</b>", songName, artistName), String.Format("Delete {0}{1}{0} by {0}{2}{0}", """", songName, artistName))
			End If
		End With
	End Sub

	''' <summary>
	''' The overloads build on each other: the two-argument form sets only the formatted tooltip, a
	''' second string adds status-bar text, and a Boolean sets the tool's enabled state.
	''' </summary>
	Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String, ByVal plainText As String)
		SetToolTipForTool(tool, formattedText)
		tool.SharedProps.StatusText = plainText
	End Sub

  Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String, ByVal plainText As String, ByVal enableTool As Boolean)
    SetToolTipForTool(tool, formattedText, enableTool)
    tool.SharedProps.StatusText = plainText
  End Sub

	Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String)
		tool.SharedProps.ToolTipTextFormatted = formattedText
	End Sub

  Private Shared Sub SetToolTipForTool(ByVal tool As ToolBase, ByVal formattedText As String, ByVal enableTool As Boolean)
    SetToolTipForTool(tool, formattedText)
    tool.SharedProps.Enabled = enableTool
  End Sub

  ''' <summary>
  ''' Reads ActiveTab.Key without a null check, so an active tab must exist. Synchronized disc
  ''' controls are configured last because they depend on the tab and the disc position set up by
  ''' the earlier steps.
  ''' </summary>
  Private Sub ConfigureControlsBasedOnView()
#Region " Hide Disc and DiscNumberTextBox"
    ConfgiureHideDiscAndDuplicatesButtons()
#End Region
    ConfigureRibbonSongBookControls()
#Region " CurrentTabControls "
    Select Case MainTabControl.ActiveTab.Key
      Case "DiscView"
        ConfigureSongDataControls(SongsByDiscBindingSource)
        If _DataFileIsOpen Then
          MainUltraToolbarsManager.Tools("Add New Disc").SharedProps.Enabled = True
          ' When there are no discs, adding songs, deleting a disc and editing in the songs grid
          ' are all turned off.
          Dim currentDataState As DataState = GetDataState(DiscsBindingSource)
          If currentDataState = DataState.HasNoRecords Then
            MainUltraToolbarsManager.Tools("Add New Song").SharedProps.Enabled = False
            MainUltraToolbarsManager.Tools("Delete Disc").SharedProps.Enabled = False
            SongsUltraGrid.Enabled = False
          Else
            MainUltraToolbarsManager.Tools("Add New Song").SharedProps.Enabled = True
            MainUltraToolbarsManager.Tools("Delete Disc").SharedProps.Enabled = True
            SongsUltraGrid.Enabled = True
          End If
        Else
          MainUltraToolbarsManager.Tools("Add New Song").SharedProps.Enabled = False
          MainUltraToolbarsManager.Tools("Add New Disc").SharedProps.Enabled = False
          MainUltraToolbarsManager.Tools("Delete Disc").SharedProps.Enabled = False
          SongsUltraGrid.Enabled = False
        End If
      ' Disc-level add and delete commands never apply in the all-songs view, so they are disabled
      ' whatever the file state.
      Case "SongView"
        ConfigureSongDataControls(SongsBindingSource)
        MainUltraToolbarsManager.Tools("Add New Song").SharedProps.Enabled = False
        MainUltraToolbarsManager.Tools("Add New Disc").SharedProps.Enabled = False
        MainUltraToolbarsManager.Tools("Delete Disc").SharedProps.Enabled = False
        If _DataFileIsOpen Then
          AllSongsUltraGrid.Enabled = True
        Else
          AllSongsUltraGrid.Enabled = False
        End If
    End Select 'MainTabControl.ActiveTab.Key
#End Region
#Region " Synchronize Controls "
    ConfigureSynchronizedDiscControls()
#End Region
  End Sub
	''' <summary>
	''' Turns off all three clipboard tools together; EnableClipboardControls turns them back on as
	''' a set.
	''' </summary>
	Private Sub DisableClibboardControls()
    MainUltraToolbarsManager.Tools("Cut").SharedProps.Enabled = False
    MainUltraToolbarsManager.Tools("Copy").SharedProps.Enabled = False
    MainUltraToolbarsManager.Tools("Paste").SharedProps.Enabled = False
  End Sub

	Private Sub EnableClipboardControls()
    MainUltraToolbarsManager.Tools("Cut").SharedProps.Enabled = True
    MainUltraToolbarsManager.Tools("Copy").SharedProps.Enabled = True
    MainUltraToolbarsManager.Tools("Paste").SharedProps.Enabled = True
  End Sub
#End Region
#Region " ConfigureSyncronization "
  ''' <summary>
  ''' Synchronize All is enabled only when a file is open, a data set exists and the Discs table
  ''' reports ContainsAValidPath; every other path disables it.
  ''' </summary>
  Private Sub ConfigureSynchronizeAllControl()
    If _DataFileIsOpen Then
      If _SongBookData IsNot Nothing Then
        If _SongBookData.Discs.ContainsAValidPath Then
          MainUltraToolbarsManager.Tools("Synchronize All").SharedProps.Enabled = True
        Else
          MainUltraToolbarsManager.Tools("Synchronize All").SharedProps.Enabled = False
        End If
      Else
        MainUltraToolbarsManager.Tools("Synchronize All").SharedProps.Enabled = False
      End If
    Else
      MainUltraToolbarsManager.Tools("Synchronize All").SharedProps.Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Requires an open file, the "DiscView" tab and a current disc position of at least zero; after
  ''' that, the disc's file path must be valid before the controls are enabled with its
  ''' CompletePath.
  ''' </summary>
  Private Sub ConfigureSynchronizedDiscControls()
    If _DataFileIsOpen AndAlso MainTabControl.ActiveTab.Key = "DiscView" AndAlso DiscsBindingSource.Position >= 0 Then
      Dim discID As Integer = GetCurrentDiscsID()
      If _SongBookData.Discs.HasAValidFilePath(discID) Then
        Dim path As String = GetCurrentDiscsCompletePath()
        EnableSynchronizedDiscControls(path)
      Else
        DisableSyrnchronizeDiscControls()
      End If
    Else
      DisableSyrnchronizeDiscControls()
    End If
  End Sub
  ''' <summary>
  ''' Puts a folder image on the disc number label and attaches two tooltips: the label explains
  ''' that a rename affects the folder, and the text box shows the linked path, e.g. "Points to
  ''' &lt;strong&gt;D:\Discs\12&lt;/strong&gt;".
  ''' </summary>
  Private Sub EnableSynchronizedDiscControls(ByVal path As String)
    MainUltraToolbarsManager.Tools("Synchronize Disc").SharedProps.Enabled = True
    DiscNumberLabel.Appearance.Image = My.Resources.Folder

    Dim discNumberToolTipInfo As New UltraToolTipInfo(String.Empty, ToolTipImage.Info, "Disc Number / Folder Name", DefaultableBoolean.True)
    discNumberToolTipInfo.ToolTipTextFormatted = "This disc number also represents a <strong>folder on your hard drive</strong>.&nbsp; " & _
                                        " If you edit this disc number and then perform a Syncronization, the folder on your hard drive <strong>will be renamed to match</strong>."
    UltraToolTipManager.SetUltraToolTip(DiscNumberLabel, discNumberToolTipInfo)

    Dim linkedToFolderTextBoxToolTipInfo As New UltraToolTipInfo(String.Empty, ToolTipImage.Info, "Disc Linked to Folder", DefaultableBoolean.True)
    linkedToFolderTextBoxToolTipInfo.ToolTipTextFormatted = String.Format("Points to <strong>{0}</strong>", path)
    UltraToolTipManager.SetUltraToolTip(DiscNumberTextBox, linkedToFolderTextBoxToolTipInfo)
  End Sub

  ''' <summary>
  ''' Passing Nothing removes both tooltips, so a path from a previously selected disc does not stay
  ''' attached.
  ''' </summary>
  Private Sub DisableSyrnchronizeDiscControls()
    MainUltraToolbarsManager.Tools("Synchronize Disc").SharedProps.Enabled = False
    DiscNumberLabel.Appearance.Image = Nothing
    UltraToolTipManager.SetUltraToolTip(DiscNumberLabel, Nothing)
    UltraToolTipManager.SetUltraToolTip(DiscNumberTextBox, Nothing)
  End Sub
#End Region
#Region " SetOrClearDiscNumberTextBoxErrorMessage "
  ''' <summary>
  ''' Asks FileAndFolderRenamer what renaming the current disc to the typed text would mean. When no
  ''' rename info comes back or the title is unchanged, the error is cleared. The two checks run in
  ''' order, so if both apply, the second SetError replaces the first message and icon.
  ''' </summary>
  Private Sub SetOrClearDiscNumberTextBoxErrorMessage()
    Dim discID As Integer = GetCurrentDiscsID
    If Not discID = -1 Then
      Dim discToRename As DiscToRename = FileAndFolderRenamer.GetDiscToRename(_SongBookData, discID, DiscNumberTextBox.Text)
      If discToRename IsNot Nothing AndAlso Not discToRename.OldDiscTitle = discToRename.NewDiscTitle Then
        ' A warning left from an earlier entry goes first, so a title that raises neither is clear.
        ErrorProvider.SetError(DiscNumberTextBox, String.Empty)
        If My.Computer.FileSystem.DirectoryExists(discToRename.NewPath) Then
          ErrorProvider.Icon = My.Resources.SeriousError
          ' Placeholders are {0} a quote mark, {1} the new title, {2} the target path, and {3} a
          ' line break used twice to leave a blank line.
          ErrorProvider.SetError(DiscNumberTextBox, String.Format("Changing the Disc Number to '{1}' may prevent this disc from being synchronized.{3}{3}({0}{2}{0} aleady exists on your hard drive)", """", discToRename.NewDiscTitle, discToRename.NewPath, vbCrLf))
        End If
        ' The folder-name form of the new title differs from the title itself, which the message
        ' puts down to characters from InvalidFolderNamesCharsString.
        If Not discToRename.NewDiscTitle.Equals(discToRename.NewDiscTitleFolderName) Then
          ErrorProvider.Icon = My.Resources.Warning
          ErrorProvider.SetError(DiscNumberTextBox, String.Format("This new disc number ('{0}') contains at least one character ({1}) that cannot be used in a folder name.{2}{2}(You can leave this as-is but any characters will be removed from the disc number before synchronizing with the folder on your hard drive.)", discToRename.NewDiscTitle, FileAndFolderRenamer.InvalidFolderNamesCharsString, vbCrLf))
        End If
      Else
        ' An empty string clears the error icon from the text box.
        ErrorProvider.SetError(DiscNumberTextBox, String.Empty)
      End If
    End If
  End Sub

#End Region
#Region " ConfigureFormBasedOnRegistration "
  ''' <summary>
  ''' Registered users get the trial timer stopped and both the "Trial Version" contextual group and
  ''' tab hidden; otherwise the timer starts and both are shown.
  ''' </summary>
  Private Sub ConfigureFormBasedOnRegistration()
    If g_RegistrationInformation.ApplicationUser.IsRegistered Then
      TrialVersionTimer.Enabled = False
      MainUltraToolbarsManager.Ribbon.ContextualTabGroups.Item("Trial Version").Visible = False
      MainUltraToolbarsManager.Ribbon.Tabs.Item("Trial Version").Visible = False
    Else
      TrialVersionTimer.Enabled = True
      TrialVersionTimer.Start()
      MainUltraToolbarsManager.Ribbon.ContextualTabGroups.Item("Trial Version").Visible = True
      MainUltraToolbarsManager.Ribbon.Tabs.Item("Trial Version").Visible = True
    End If
  End Sub
#End Region

#Region " Utility Routines "

#Region " GetDataState "
  ''' <summary>
  ''' Groups the binding source's count into none, one or many; for example, a Count of 5 returns
  ''' HasMultipleRecords.
  ''' </summary>
  Private Function GetDataState(ByVal bindingSource As BindingSource) As DataState
    Select Case bindingSource.Count
      Case 0
        Return DataState.HasNoRecords
      Case 1
        Return DataState.HasOneRecord
      Case Else
        Return DataState.HasMultipleRecords
    End Select
  End Function
#End Region

#Region " DataFileHasUncommittedChanges "
	''' <summary>
	''' Reports False when there is no data set, so it can be called before any file exists. A
	''' modified row counts only when a value differs from the loaded one: Mono's bindings write a
	''' text box's unchanged value back when it loses focus, which marks its row Modified all the same.
	''' </summary>
	Private Function DataFileHasUncommittedChanges() As Boolean
    If _SongBookData Is Nothing OrElse Not _SongBookData.HasChanges Then Return False
    For Each table As DataTable In _SongBookData.Tables
      For Each row As DataRow In table.Rows
        If row.RowState = DataRowState.Added OrElse row.RowState = DataRowState.Deleted Then Return True
        If row.RowState = DataRowState.Modified Then
          For Each column As DataColumn In table.Columns
            If Not Object.Equals(row(column, DataRowVersion.Original), row(column, DataRowVersion.Current)) Then Return True
          Next
        End If
      Next
    Next
    Return False
	End Function
#End Region
  ''' <summary>
  ''' Returns an empty string for a null or empty path; otherwise it returns only the file name, so
  ''' C:\Books\Party.dat gives Party.dat.
  ''' </summary>
  Private Function GetDataFileName() As String
    If String.IsNullOrEmpty(_DataFileNameAndPath) Then
			Return String.Empty
		End If
		Return Path.GetFileName(_DataFileNameAndPath)
	End Function

#End Region
#Region " File Creation "

#Region " CreateNewDataFile "
	''' <summary>
	''' With a file already open, CloseDataFile must return True before anything changes; if it
	''' returns False, the method returns False and leaves all state as it was. OrElse means
	''' CloseDataFile is never called when no file is open.
	''' </summary>
	Private Function CreateNewDataFile() As Boolean
		If (Not _DataFileIsOpen) OrElse CloseDataFile() Then
			g_EventLogger.AddEntry("Creating a new data file...")

			_SongBookData = New SongBookDBDataSet(String.Empty)
			_DataFileIsOpen = True
			' The path field holds the untitled resource name rather than a real path, so
			' GetDataFileName shows that name for the new file.
			_DataFileNameAndPath = My.Resources.UntitledFileName
      _DataFileHasUnsavedCommittedChanges = False

			' Binding the data sources comes first because the configuration calls that follow
			' read positions and counts from the binding sources.
			SetDataSources()

			ConfigureFormTitle()
			ConfigureDataFileControls()
			ConfigureDataControlsBasedOnNumberOfRecords()
			ConfigureControlsBasedOnView()
			ConfigureDataControlsBasedOnChangedDataState()
      AssociateGenreValueListsToGrids()
			ConfigureSynchronizeAllControl()

			g_EventLogger.AddEntry("New data file created.")

			Return True
		Else
			Return False
		End If
	End Function
#End Region

#End Region

End Class
#End Region
