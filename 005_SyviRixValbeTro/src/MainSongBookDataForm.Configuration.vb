Imports SyviRix.CDServices
Imports SyviRix.FileProcessing
Imports SyviRix.Freedb
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ApplicationFramework.Misc
Imports Microsoft.Reporting.WinForms
Imports SyviRix.ValbeTro.Data
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinEditors
Imports SyviRix.ValbeTro.Data.SongBookDBDataSet
Imports SyviRix.ValbeTro.Data.SongBookDBDataSetTableAdapters
Imports System.IO

#Region "Message    Lint - Static Codemetrics: Class Variables, Namespace Hierarchy, Type Hierarchy, Class Members and Methods "
'      NUMBER        MESSAGE
'      2000          Avoid too many class variables
'      3000          Avoid too many namespaces
'      4000          Avoid too many levels deep in your type hierarchy.
'      5000          You have too many members in your class
'      6000          Avoid methods with excessive length, complexity, or nesting.
#End Region
Partial Public Class MainSongBookDataForm
    Inherits System.Windows.Forms.Form



#Region "Status Messages & Timers"

    ''' <summary>
    ''' An empty or null message restores the automatic status panel and hides the message
    ''' panel; any other text does the reverse, so only one of the two panels is visible at a
    ''' time. The colour is applied in both branches, so it also sets the colour of the next
    ''' text written to the hidden panel.
    ''' </summary>
    Friend Sub WriteStatusMessage(message As String, color As Color)

        If String.IsNullOrEmpty(message) Then
            Dim statusBarMessage As UltraStatusPanel

            MainStatusBar.Panels.Item("AutoStatusPanel").Visible = True

            statusBarMessage = MainStatusBar.Panels.Item("StatusMessageText")
            statusBarMessage.Visible = False
            statusBarMessage.Text = String.Empty
            statusBarMessage.Appearance.ForeColor = color
        Else
            Dim statusBarMessage As UltraStatusPanel

            MainStatusBar.Panels.Item("AutoStatusPanel").Visible = False

            statusBarMessage = MainStatusBar.Panels.Item("StatusMessageText")
            statusBarMessage.Visible = True
            statusBarMessage.Text = message
            statusBarMessage.Appearance.ForeColor = color
        End If

        ' Pumps pending window messages so the status bar repaints at once, even when the
        ' caller goes on with long work on the UI thread before returning. Any other queued
        ' input, such as clicks, is also handled here.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Plain messages are written in black.
    ''' </summary>
    Friend Sub WriteStatusMessage(message As String)
        WriteStatusMessage(message, Color.Black)
    End Sub

    ''' <summary>
    ''' The message is shown at once, and the timer is then restarted rather than only started.
    ''' A second call before the interval has elapsed resets the countdown, so the interval is
    ''' measured from the latest message.
    ''' </summary>
    Friend Sub WriteTimedStatusMessage(message As String, color As Color)
        WriteStatusMessage(message, color)
        StatusMessageTimer.Stop()
        StatusMessageTimer.Start()
    End Sub

    ''' <summary>
    ''' Timed message in black, passed to the overload that restarts the timer.
    ''' </summary>
    Friend Sub WriteTimedStatusMessage(message As String)
        WriteTimedStatusMessage(message, Color.Black)

    End Sub

#End Region


#Region "Initialization Methods"

#Region "Help Initialization"
    ''' <summary>
    ''' Points the help provider at the help file beside the executable, then loads the search
    ''' history and makes sure the clear entry is present.
    ''' </summary>
    Private Sub InitializeHelpProvider()

        With HelpProvider


            ' Path.Combine joins the application folder and the file name from settings, so
            ' the help file is always looked up in the install folder, not in the working
            ' directory.
            .HelpNamespace = Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

            InitializeHelpIndexSearchStrings()
            ' Placed at index 0, so the clear entry heads the list. It is skipped if the
            ' rebuilt history already holds that text.
            InsertHelpIndexSearchStringEntry("<Clear Entries>", 0)

        End With

    End Sub

    ''' <summary>
    ''' On the first call the history list is only created, empty. On later calls it is cleared
    ''' and refilled from the combo's current display texts, which brings the list back in step
    ''' with whatever the combo holds.
    ''' </summary>
    Private Sub InitializeHelpIndexSearchStrings()

        Dim item As ValueListItem

        Dim searchTool As ComboBoxTool

        If _HelpIndexSearchStrings Is Nothing Then
            _HelpIndexSearchStrings = New List(Of String)
        Else
            _HelpIndexSearchStrings.Clear()
            searchTool = (MainUltraToolbarsManager.Tools.Item("Search Help"))
            For Each item In searchTool.ValueList.ValueListItems
                _HelpIndexSearchStrings.Add(item.DisplayText)
            Next
        End If
    End Sub

    ''' <summary>
    ''' New entries go in at index 1 by default, just below the clear entry at index 0, so the
    ''' newest search appears first under it. An entry whose text is already in the history is
    ''' ignored, so the combo never shows the same text twice.
    ''' </summary>
    Private Sub InsertHelpIndexSearchStringEntry(entry As String, Optional index As Integer = 1)
        Dim searchTool As ComboBoxTool = (MainUltraToolbarsManager.Tools.Item("Search Help"))

        If _HelpIndexSearchStrings.Contains(entry) = False Then
            ' Trimming runs before the insert, so making room for the new item keeps the combo
            ' at no more than 21 items.
            CheckHelpIndexSearchStringCount()
            searchTool.ValueList.ValueListItems.Insert(index, New ValueListItem(entry, entry))
            _HelpIndexSearchStrings.Add(entry)
        End If
    End Sub

    ''' <summary>
    ''' Empties both the combo and the history, then puts the clear entry back as the only item.
    ''' Afterwards the history holds only the clear entry's text.
    ''' </summary>
    Private Sub ClearHelpIndexSearchStrings()

        Dim searchTool As ComboBoxTool = MainUltraToolbarsManager.Tools.Item("Search Help")

        searchTool.ValueList.ValueListItems.Clear()
        _HelpIndexSearchStrings.Clear()
        searchTool.ValueList.ValueListItems.Insert(0, New ValueListItem("<Clear Entries>", "<Clear Entries>"))
        _HelpIndexSearchStrings.Add("<Clear Entries>")


    End Sub

    ''' <summary>
    ''' Caps the history at 21 items, the clear entry plus 20 searches. For example, with 21
    ''' items in the combo, the one at index 20, the last, is dropped, and the insert that
    ''' follows brings the count back to 21. The check is for exactly 21, so this relies on
    ''' every insert going through this method first.
    ''' </summary>
    Private Sub CheckHelpIndexSearchStringCount()

        Dim searchTool As ComboBoxTool = MainUltraToolbarsManager.Tools.Item("Search Help")

#Region "Message    Lint-SomeDayFixThisMethod-6371: The following statement contains a magic number: 20"

        If searchTool.ValueList.ValueListItems.Count = 21 Then
            ' The history list drops the same text as the combo, so both hold the same searches.
            _HelpIndexSearchStrings.Remove(searchTool.ValueList.ValueListItems(20).DisplayText)
            searchTool.ValueList.ValueListItems.RemoveAt(20)
        End If

#End Region

    End Sub

#End Region

    ''' <summary>
    ''' Restores the window from settings. A saved maximized state is reapplied as it is.
    ''' Otherwise only the saved size is used, and the form is placed in the centre of the
    ''' screen instead of at a saved location.
    ''' </summary>
    Private Sub InitializeForm()

        If My.Settings.MainFormWindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.Size = My.Settings.MainFormSize
            Me.WindowState = FormWindowState.Normal
            Me.CenterToScreen()
        End If
    End Sub

    ''' <summary>
    ''' The load must come first, because the handler hookup, the form configuration and the
    ''' logged user details all read g_RegistrationInformation. AddHandler attaches the handler
    ''' again on every call, so calling this more than once would run HandleNewRegistration
    ''' several times per unlock.
    ''' </summary>
    Private Sub InitializeUserRegistration()

        g_EventLogger.AddEntry("Checking registration information...")

        Utilities.LoadRegistrationInformation()

        AddHandler g_RegistrationInformation.SuccessfulUnlock, AddressOf HandleNewRegistration

        ConfigureFormBasedOnRegistration()
        g_EventLogger.AddUserInfo(g_RegistrationInformation.ApplicationUser.Name, g_RegistrationInformation.ApplicationUser.UserEmail)

    End Sub

    ''' <summary>
    ''' Both dialogs take their default extension from settings, so a name typed without an
    ''' extension gets the current data file extension.
    ''' </summary>
    Private Sub InitializeFileDialogs()


        With SongBookSaveFileDialog
            .DefaultExt = My.Settings.MyDataFileExtension
            ' The filter is built from name and pattern pairs. With an extension setting of
            ' abc, the first pair becomes "Song Book Data Files|*.abc", and the legacy pair
            ' offers *.psb.
            .Filter = String.Format("Song Book Data Files|*.{0}|Legacy Song Book Data Files|*.psb", My.Settings.MyDataFileExtension)
        End With

        With SongBookOpenFileDialog
            .DefaultExt = My.Settings.MyDataFileExtension
            ' The open dialog's legacy entry also matches *.sb, so older files of either kind
            ' can be picked, while saving offers only the current and *.psb formats.
            .Filter = String.Format("Song Book Data Files|*.{0}|Legacy Song Book Data Files|*.psb;*.sb", My.Settings.MyDataFileExtension)
        End With

    End Sub

#Region "Genres"

    ''' <summary>
    ''' Both genre tools are given the same ValueList instance, built once from the genre
    ''' binding source, so they always list the same genres.
    ''' </summary>
    Private Sub InitializeGenreComboBoxes()


        Dim changeArtistGenreTool As ComboBoxTool

        Dim changeDiscGenreTool As ComboBoxTool

        Dim genreList As ValueList = GetGenreValueList()

        With MainUltraToolbarsManager
            ' Events are switched off while the lists and values are assigned, so that setting
            ' Value does not raise the tools' change events as if the user had chosen a genre.
            ' They are turned back on at the end.
            .EventManager.AllEventsEnabled = False

            changeDiscGenreTool = (.Tools.Item("Change Genre for Disc"))

            With changeDiscGenreTool
                .ValueList = genreList
                ' Preselects the item whose data value is 1, that is, the genre with GenreID
                ' 1, when such a row exists.
                .Value = 1
            End With

            changeArtistGenreTool = (.Tools.Item("Change Genre for Artist"))

            With changeArtistGenreTool
                .ValueList = genreList
                .Value = 1
            End With

            .EventManager.AllEventsEnabled = True
        End With
    End Sub


    ''' <summary>
    ''' Builds the genre list from the rows currently exposed by GenreBindingSource. Any filter
    ''' or sort on that source therefore decides which genres appear.
    ''' </summary>
    Private Function GetGenreValueList() As ValueList
        Dim genreList As New ValueList
        Dim row As DataRowView

        genreList.Key = "Genre"

        ' Rows with a null ID or a null name are skipped, so every item has both a value and a
        ' display text.
        For Each row In GenreBindingSource.List
            If Not TypeOf row("GenreID") Is DBNull Then
                If Not TypeOf row("GenreName") Is DBNull Then
                    ' The ID is stored as a 16-bit integer, so a GenreID above 32767 would
                    ' make Convert.ToInt16 throw an OverflowException.
                    genreList.ValueListItems.Add(Convert.ToInt16(row("GenreID")), Convert.ToString(row("GenreName")))
                End If
            End If
        Next row

        ' Sorted ascending, so the display order does not depend on the order of the rows in
        ' the binding source.
        genreList.SortStyle = ValueListSortStyle.Ascending

        Return genreList

    End Function

#End Region

#End Region

#Region "Form & Timer Configuration"


    ''' <summary>
    ''' The setting is in minutes and the timer works in milliseconds. For example, 5 minutes
    ''' gives 5 × 60000 = 300000 ms. Stop then Start restarts the countdown with the new
    ''' interval. A setting of 0 would make the Interval assignment throw, because a Windows
    ''' Forms timer needs an interval of at least 1.
    ''' </summary>
    Private Sub ConfigureAutoSaveTimer()

        If My.Settings.AutoSave Then
            AutoSaveTimer.Interval = My.Settings.AutoSaveInterval * 60000
            AutoSaveTimer.Stop()
            AutoSaveTimer.Start()
        Else
            ' With auto-save off in settings, the timer is stopped and no auto-save tick
            ' occurs until this method is called again with the setting on.
            AutoSaveTimer.Stop()
        End If
    End Sub

    Private Sub DisableAutoSaveTimer()
        AutoSaveTimer.Stop()
    End Sub


    ''' <summary>
    ''' Sets three texts together: the ribbon caption from a resource format string, the
    ''' inactive caption and the window text. An open file is named in the captions only when
    ''' GetDataFileName returns a non-empty name.
    ''' </summary>
    Private Sub ConfigureFormTitle()

        If _DataFileIsOpen Then
            Dim dataFileName As String = GetDataFileName()

            If Not String.IsNullOrEmpty(dataFileName) Then
                MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileOpen, dataFileName, Utilities.GetResolvedApplicationName())
                ' Inactive caption and window text share the form "name - application". For a
                ' file named Party and an application named X, both read "Party - X".
                MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0} - {1}", dataFileName, Utilities.GetResolvedApplicationName())
                Me.Text = String.Format("{0} - {1}", dataFileName, Utilities.GetResolvedApplicationName())
            Else
                MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileClosed, Utilities.GetResolvedApplicationName())
                MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0}", Utilities.GetResolvedApplicationName())
                Me.Text = String.Format("{0}", Utilities.GetResolvedApplicationName())
            End If
        Else
            MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileClosed, Utilities.GetResolvedApplicationName())
            MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0}", Utilities.GetResolvedApplicationName())
            Me.Text = String.Format("{0}", Utilities.GetResolvedApplicationName())
        End If
    End Sub


    ''' <summary>
    ''' New and Open stay enabled in both states. Saving, closing, export, every import source,
    ''' statistics, viewing and genre editing follow _DataFileIsOpen, so this must be called
    ''' again whenever that flag changes.
    ''' </summary>
    Private Sub ConfigureDataFileControls()

        If _DataFileIsOpen Then
            With MainUltraToolbarsManager
                .Tools("New").SharedProps.Enabled = True
                .Tools("Open").SharedProps.Enabled = True
                .Tools("Save").SharedProps.Enabled = True
                .Tools("Save As").SharedProps.Enabled = True
                .Tools("Close").SharedProps.Enabled = True

                .Tools("Export To Comma Separated Value (CSV) File").SharedProps.Enabled = True
                .Tools("Import From CD").SharedProps.Enabled = True
                .Tools("Import From Individual Song Files").SharedProps.Enabled = True
                .Tools("Import From Files and Folders").SharedProps.Enabled = True
                .Tools("Import From CSV File").SharedProps.Enabled = True
                .Tools("Import From Another Song Book").SharedProps.Enabled = True
                .Tools("Import From Siglos Pro Data").SharedProps.Enabled = True
                .Tools("Statistics").SharedProps.Enabled = True
                .Tools("ViewSongBook").SharedProps.Enabled = True
                .Tools("Edit Genres").SharedProps.Enabled = True
            End With
        Else
            With MainUltraToolbarsManager
                .Tools("New").SharedProps.Enabled = True
                .Tools("Open").SharedProps.Enabled = True
                .Tools("Save").SharedProps.Enabled = False
                .Tools("Save As").SharedProps.Enabled = False
                .Tools("Close").SharedProps.Enabled = False

                .Tools("Export To Comma Separated Value (CSV) File").SharedProps.Enabled = False
                .Tools("Import From CD").SharedProps.Enabled = False
                .Tools("Import From Individual Song Files").SharedProps.Enabled = False
                .Tools("Import From Files and Folders").SharedProps.Enabled = False
                .Tools("Import From CSV File").SharedProps.Enabled = False
                .Tools("Import From Another Song Book").SharedProps.Enabled = False
                .Tools("Import From Siglos Pro Data").SharedProps.Enabled = False
                .Tools("Statistics").SharedProps.Enabled = False
                .Tools("ViewSongBook").SharedProps.Enabled = False
                .Tools("Edit Genres").SharedProps.Enabled = False
            End With

        End If


    End Sub
#End Region

#Region "Data State"

    ''' <summary>
    ''' True once any search text has been stored; an empty string counts the same as null.
    ''' </summary>
    Private Function HasFindNextSearchTakenPlace() As Boolean
        If String.IsNullOrEmpty(_LastSearchedString) Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Enables disc navigation, search and the disc detail editors according to how many discs
    ''' the binding source holds. For a single disc, the position and count tools stay usable
    ''' while every move button is off.
    ''' </summary>
    Friend Sub ConfigureDataControlsBasedOnNumberOfRecords()
        Dim stateOfData As DataState

        stateOfData = GetDataState(DiscsBindingSource)

        Select Case stateOfData
            ' With no discs, every disc tool, search tool and disc editor is disabled, so
            ' nothing can act on a missing current row.
            Case DataState.HasNoRecords
                With DiscViewUltraToolbarsManager
                    .Tools("QuickDiscSelect").SharedProps.Enabled = False
                    .Tools("MoveFirst").SharedProps.Enabled = False
                    .Tools("MovePrevious").SharedProps.Enabled = False
                    .Tools("CurrentPosition").SharedProps.Enabled = False
                    .Tools("RecordCount").SharedProps.Enabled = False
                    .Tools("MoveNext").SharedProps.Enabled = False
                    .Tools("MoveLast").SharedProps.Enabled = False
                End With

                With MainUltraToolbarsManager
                    .Tools("Find").SharedProps.Enabled = False
                    .Tools("Find Next").SharedProps.Enabled = False
                    .Tools("Replace").SharedProps.Enabled = False
                    .Tools("Song Book Tools Gallery").SharedProps.Enabled = False
                End With

                DiscNumberTextBox.Enabled = False
                AlbumTextBox.Enabled = False
                DateAddedTextBox.Enabled = False
                RemarksTextBox.Enabled = False

            Case DataState.HasOneRecord
                With DiscViewUltraToolbarsManager
                    .Tools("QuickDiscSelect").SharedProps.Enabled = True
                    .Tools("MoveFirst").SharedProps.Enabled = False
                    .Tools("MovePrevious").SharedProps.Enabled = False
                    .Tools("CurrentPosition").SharedProps.Enabled = True
                    .Tools("RecordCount").SharedProps.Enabled = True
                    .Tools("MoveNext").SharedProps.Enabled = False
                    .Tools("MoveLast").SharedProps.Enabled = False
                End With

                With MainUltraToolbarsManager
                    .Tools("Find").SharedProps.Enabled = True
                    ' Find Next is enabled only after a search has stored its text, even when
                    ' records exist.
                    .Tools("Find Next").SharedProps.Enabled = HasFindNextSearchTakenPlace()
                    .Tools("Replace").SharedProps.Enabled = True
                    .Tools("Song Book Tools Gallery").SharedProps.Enabled = True
                End With

                DiscNumberTextBox.Enabled = True
                AlbumTextBox.Enabled = True
                DateAddedTextBox.Enabled = True
                RemarksTextBox.Enabled = True

            ' For any other state, the move buttons are set from the current position in the
            ' nested Select below.
            Case Else
                With DiscViewUltraToolbarsManager
                    .Tools("QuickDiscSelect").SharedProps.Enabled = True
                    .Tools("CurrentPosition").SharedProps.Enabled = True
                    .Tools("RecordCount").SharedProps.Enabled = True
                End With

                With MainUltraToolbarsManager
                    .Tools("Find").SharedProps.Enabled = True
                    .Tools("Find Next").SharedProps.Enabled = HasFindNextSearchTakenPlace()
                    .Tools("Replace").SharedProps.Enabled = True
                    .Tools("Song Book Tools Gallery").SharedProps.Enabled = True
                End With

                DiscNumberTextBox.Enabled = True
                AlbumTextBox.Enabled = True
                DateAddedTextBox.Enabled = True
                RemarksTextBox.Enabled = True

                ' The cases are tried in order. Position 0 must come before the range test
                ' because 0 also passes it. With 5 discs, position 0 disables First and
                ' Previous, positions 1 to 3 enable all four buttons, and position 4 disables
                ' Next and Last. A position of -1 also meets the range test, so all four
                ' buttons are enabled.
                Select Case DiscsBindingSource.Position
                    Case 0  'First Disc
                        With DiscViewUltraToolbarsManager
                            .Tools("MoveFirst").SharedProps.Enabled = False
                            .Tools("MovePrevious").SharedProps.Enabled = False
                            .Tools("MoveNext").SharedProps.Enabled = True
                            .Tools("MoveLast").SharedProps.Enabled = True
                        End With
                    Case Is < DiscsBindingSource.Count - 1
                        With DiscViewUltraToolbarsManager
                            .Tools("MoveFirst").SharedProps.Enabled = True
                            .Tools("MovePrevious").SharedProps.Enabled = True
                            .Tools("MoveNext").SharedProps.Enabled = True
                            .Tools("MoveLast").SharedProps.Enabled = True
                        End With
                    Case (DiscsBindingSource.Count - 1) 'Last Disc
                        With DiscViewUltraToolbarsManager
                            .Tools("MoveFirst").SharedProps.Enabled = True
                            .Tools("MovePrevious").SharedProps.Enabled = True
                            .Tools("MoveNext").SharedProps.Enabled = False
                            .Tools("MoveLast").SharedProps.Enabled = False
                        End With
                End Select
        End Select


    End Sub

    ''' <summary>
    ''' The caller chooses the binding source that is checked. Delete Song is enabled in every
    ''' state except one with no records.
    ''' </summary>
    Private Sub ConfigureSongDataControls(bindingSource As BindingSource)
        Dim songDataState As DataState

        songDataState = GetDataState(bindingSource)

        Select Case songDataState
            Case DataState.HasNoRecords
                With MainUltraToolbarsManager
                    .Tools("Delete Song").SharedProps.Enabled = False
                End With

            Case Else
                With MainUltraToolbarsManager
                    .Tools("Delete Song").SharedProps.Enabled = True
                End With


        End Select

    End Sub

    ''' <summary>
    ''' Refreshes the hide, show and duplicate buttons first, then enables Save Record and
    ''' Cancel Edit only while the data file has uncommitted changes. Both buttons therefore
    ''' always share one state.
    ''' </summary>
    Private Sub ConfigureDataControlsBasedOnChangedDataState()

        ConfgiureHideDiscAndDuplicatesButtons()

        If DataFileHasUncommittedChanges() Then


            With MainUltraToolbarsManager
                .Tools("SaveRecord").SharedProps.Enabled = True
                .Tools("CancelEdit").SharedProps.Enabled = True
            End With

        Else


            With MainUltraToolbarsManager
                .Tools("SaveRecord").SharedProps.Enabled = False
                .Tools("CancelEdit").SharedProps.Enabled = False
            End With
        End If


    End Sub

    ''' <summary>
    ''' A current disc ID above zero counts as a selected disc; zero or less disables Change
    ''' Genre, Hide Disc and Show Disc together.
    ''' </summary>
    Private Sub ConfgiureHideDiscAndDuplicatesButtons()
        Dim currentDiscID As Integer

        With MainUltraToolbarsManager
            currentDiscID = GetCurrentDiscsID()
            If currentDiscID > 0 Then

                .Tools("Change Genre for Disc").SharedProps.Enabled = True

                ' Hide is disabled when every song on the disc is already hidden, and Show
                ' when every song is already shown. A disc with both hidden and shown songs
                ' keeps both buttons enabled.
                If _SongBookData.Songs.AllSongsOnDiscHidden(currentDiscID) Then
                    .Tools("Hide Disc").SharedProps.Enabled = False
                Else
                    .Tools("Hide Disc").SharedProps.Enabled = True
                End If

                If _SongBookData.Songs.AllSongsOnDiscShown(currentDiscID) Then
                    .Tools("Show Disc").SharedProps.Enabled = False
                Else
                    .Tools("Show Disc").SharedProps.Enabled = True
                End If
            Else
                .Tools("Change Genre for Disc").SharedProps.Enabled = False
                .Tools("Hide Disc").SharedProps.Enabled = False
                .Tools("Show Disc").SharedProps.Enabled = False
            End If

            ' The duplicate tools are enabled only on the song view tab. A tab key other than
            ' the two listed leaves them as they were, while no active tab disables them.
            If MainTabControl.ActiveTab IsNot Nothing Then
                Select Case MainTabControl.ActiveTab.Key
                    Case "DiscView"
                        .Tools("Hide Duplicates").SharedProps.Enabled = False
                        .Tools("Show Duplicate Songs").SharedProps.Enabled = False
                        .Tools("Show All Songs").SharedProps.Enabled = False

                    Case "SongView"
                        .Tools("Hide Duplicates").SharedProps.Enabled = True
                        .Tools("Show Duplicate Songs").SharedProps.Enabled = True
                        .Tools("Show All Songs").SharedProps.Enabled = True

                End Select


            Else
                .Tools("Hide Duplicates").SharedProps.Enabled = False
                .Tools("Show Duplicate Songs").SharedProps.Enabled = False
                .Tools("Show All Songs").SharedProps.Enabled = False
            End If
        End With

    End Sub

#End Region

#Region "Toolbar Enablements"

#Region "Object      Lint-SomeDayFixThisType-6030: Class 'MainSongBookDataForm' has a total coupling of 98. Recommended threshold is 25."
    ''' <summary>
    ''' Runs the four ribbon configuration steps in a fixed order: genres, artists, discs,
    ''' songs.
    ''' </summary>
    Private Sub ConfigureRibbonSongBookControls()
        ConfigureRibbonGenreControls()
        ConfigureRibbonArtistControls()
        ConfigureRibbonDiscControls()
        ConfigureRibbonSongControls()
    End Sub

#End Region

#End Region

End Class
