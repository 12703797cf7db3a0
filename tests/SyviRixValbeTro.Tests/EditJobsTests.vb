' Tests MainSongBookDataForm's editing jobs from end to end. The constructor writes a three-disc
' song book into a temp folder, shows the form without its Shown handler, and opens the book
' through the private OpenDataFile method. Tests act the way a user would: they click the menu
' items found through a tool's UiItems, raise protected On* methods by reflection, run private
' methods by name, and type into bound boxes. Each step is followed by DoEvents so that bindings
' and posted calls settle before the asserts. Message boxes and the trial notice are closed by
' _Closer, and the genre editor is handled by its own poll timer. The book is always read back
' through the form's private _SongBookData field.
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data

''' <summary>
''' The Edit jobs on the main window, over a song book of the discs SC8100 to SC8102 with three songs
''' each ("Song n" by "Artist n"; songs 2 to 4 are on more than one disc, odd songs are Rock), opened
''' as File Open opens it. Tools are clicked through their menu items; message boxes and the trial
''' dialog are closed by a timer, which notes their captions.
''' </summary>
Public Class EditJobsTests
    Implements IDisposable

    ''' <summary>
    ''' The folder holds the book file and one folder per disc; Dispose deletes it.
    ''' </summary>
    Private ReadOnly _Folder As String = Path.Combine(Path.GetTempPath(), "EditJobsTests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This timer runs for the whole life of the test and closes the trial notice and any message
    ''' box it finds.
    ''' </summary>
    Private ReadOnly _Closer As New Timer With {.Interval = 200}
    ''' <summary>
    ''' The captions of the forms _Closer closed, in the order it closed them.
    ''' </summary>
    Private ReadOnly _Seen As New List(Of String)
    Private ReadOnly _Form As New MainSongBookDataForm()

    Public Sub New()
        Directory.CreateDirectory(_Folder)
        ' The form uses ApplicationGlobals.g_EventLogger. It is created only if no earlier test
        ' has set it already.
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(_Folder, "log.txt"), 100000)
        AddHandler _Closer.Tick, Sub()
                                     ' ToList takes a copy first, because closing a form removes
                                     ' it from Application.OpenForms while the loop runs.
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         If f.GetType().Name = "TrialMessageForm" OrElse f.GetType().Name = "MessageBoxForm" Then _Seen.Add(f.Text) : f.Close()
                                     Next
                                 End Sub
        _Closer.Start()
        Dim book As New SongBookDBDataSet(String.Empty)
        ' The default genres are cleared so that Genre(0) is Rock and Genre(1) is Pop.
        book.Genre.Clear()
        For Each name As String In {"Rock", "Pop", "Latin", "Oldies", "Other"} : book.Genre.AddGenreRow(name) : Next
        For d As Integer = 0 To 2
            Dim title As String = "SC810" & d
            Directory.CreateDirectory(Path.Combine(_Folder, title))
            Dim disc = book.Discs.AddDiscsRow(Path.Combine(_Folder, title), "", title, title & " Album", Now)
            For t As Integer = 1 To 3
                ' Disc d, track t gets song and artist number n = d + t, so SC8100 holds 1–3,
                ' SC8101 2–4 and SC8102 3–5. The genre index (d+t+1) Mod 2 is 0, Rock, for odd n:
                ' for Song 3, (3+1) Mod 2 = 0.
                book.Songs.AddSongsRow("Artist " & (d + t), t, disc, "Song " & (d + t), "", Now, t & ".cdg", book.Genre((d + t + 1) Mod 2), False)
            Next
        Next
        ' The rows are accepted before the book is written and opened again through the form.
        book.AcceptChanges()
        book.ToFile(Path.Combine(_Folder, "book.psb"))
        ' The start-up job's Shown (splash, command line) is left out.
        GetType(Form).GetEvent("Shown").RemoveEventHandler(_Form, [Delegate].CreateDelegate(GetType(EventHandler), _Form, "MainSongBookDataForm_Shown"))
        _Form.Show()
        ' OpenDataFile loads the book file as File Open does and fills the form's data from it.
        Run("OpenDataFile", Path.Combine(_Folder, "book.psb"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Closer.Dispose()
        _Form.Dispose()
        Directory.Delete(_Folder, True)
    End Sub

#Region " Helpers "

    Private Sub Run(ByVal name As String, ByVal ParamArray args As Object())
        ' Private instance methods are found by name. Invoke wraps anything they throw in
        ' TargetInvocationException.
        GetType(MainSongBookDataForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_Form, args)
        Application.DoEvents()
    End Sub

    Private ReadOnly Property Book As SongBookDBDataSet
        Get
            ' The field is read every time because CreateNewDataFile and OpenDataFile may put a
            ' new dataset in it.
            Return CType(GetType(MainSongBookDataForm).GetField("_SongBookData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_Form), SongBookDBDataSet)
        End Get
    End Property

    ''' <summary>The menu items and boxes that show a tool (the toolbar stand-in keeps them in UiItems).</summary>
    Private Shared Function Items(ByVal manager As UltraToolbarsManager, ByVal key As String) As List(Of ToolStripItem)
        Return DirectCast(GetType(ToolBase).GetField("UiItems", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(manager.Tools(key)), List(Of ToolStripItem))
    End Function

    Private Shared Sub Click(ByVal manager As UltraToolbarsManager, ByVal key As String)
        ' Item 0 is the first menu item or box that shows the tool; clicking it runs the tool's
        ' handler as a user click does.
        Items(manager, key)(0).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        ' Control's protected On* methods raise the event as real input would, so the form's own
        ' handlers run.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    Private Shared Function Titles(ByVal grid As UltraGrid) As String
        ' The titles are joined in display order, so the string checks the sorting as well as the
        ' content.
        Return String.Join(",", grid.Rows.Select(Function(r) r.Cells("SongTitle").Text))
    End Function

    Private Function Hidden() As Integer
        ' Deleted rows are skipped because their current values can't be read.
        Return Book.Songs.Cast(Of SongBookDBDataSet.SongsRow).Where(Function(s) s.RowState <> DataRowState.Deleted AndAlso s.HideInSongBook).Count()
    End Function

    Private Sub TypeDiscNumber(ByVal text As String)
        ' Focus goes to the disc number box and then away to the album box, so the box's leave and
        ' validation handling runs before the error is checked.
        _Form.DiscNumberTextBox.Focus()
        _Form.DiscNumberTextBox.Text = text
        _Form.AlbumTextBox.Focus()
        Application.DoEvents()
    End Sub

    Private Sub ShowView(ByVal key As String)
        _Form.MainTabControl.SelectedTab = _Form.MainTabControl.Tabs(key)
        Application.DoEvents()
    End Sub

#End Region

    <Fact>
    Public Sub NavigationKeepsDiscAndSongsInStep()
        Dim nav As UltraToolbarsManager = _Form.DiscViewUltraToolbarsManager
        ' MoveNext goes from SC8100 to SC8101, whose songs are 2, 3 and 4.
        Click(nav, "MoveNext")
        Assert.Equal("SC8101", _Form.DiscNumberTextBox.Text)
        Assert.Equal("Song 2,Song 3,Song 4", Titles(_Form.SongsUltraGrid))
        Dim position As Control = DirectCast(Items(nav, "CurrentPosition").OfType(Of ToolStripControlHost).First(), ToolStripControlHost).Control
        ' Typing 3 with Enter jumps to the third disc, SC8102, whose songs are 3, 4 and 5.
        position.Text = "3"
        Raise(position, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("Song 3,Song 4,Song 5", Titles(_Form.SongsUltraGrid))
        CType(nav.Tools("QuickDiscSelect"), ComboBoxTool).SelectedIndex = 0
        Application.DoEvents()
        Assert.Equal("SC8100", _Form.DiscNumberTextBox.Text)
        Assert.Equal("Song 1,Song 2,Song 3", Titles(_Form.SongsUltraGrid))
        ' With three discs, MoveLast reaches SC8102 and MovePrevious comes back to SC8101.
        Click(nav, "MoveLast") : Click(nav, "MovePrevious")
        Assert.Equal("SC8101", _Form.DiscNumberTextBox.Text)
        ' A change to another disc, as Synchronize All's folder rename makes, leaves this one in view.
        Book.Discs(0).AlbumTitle = "Changed" : Application.DoEvents()
        Assert.Equal("SC8101", _Form.DiscNumberTextBox.Text)

        ShowView("SongView")
        ' The song view lists all nine songs of the three discs, sorted by title.
        Assert.Equal("Song 1,Song 2,Song 2,Song 3,Song 3,Song 3,Song 4,Song 4,Song 5", Titles(_Form.AllSongsUltraGrid))
        ' Add New Disc is enabled in the disc view only.
        Assert.False(Items(_Form.MainUltraToolbarsManager, "Add New Disc")(0).Enabled)
        ShowView("DiscView")
        Assert.True(Items(_Form.MainUltraToolbarsManager, "Add New Disc")(0).Enabled)
    End Sub

    <Fact>
    Public Sub AddAndDeleteDiscsAndSongsThenCommitAndCancel()
        Dim main As UltraToolbarsManager = _Form.MainUltraToolbarsManager
        ' A new disc makes four discs and is current, with an empty disc number.
        Click(main, "Add New Disc")
        Assert.Equal(4, Book.Discs.Count)
        Assert.Equal("", _Form.DiscNumberTextBox.Text)
        Click(main, "Add New Song")
        Assert.Equal(1, _Form.SongsUltraGrid.Rows.Count)
        ' SaveRecord commits the new disc and song: 9 + 1 = 10 songs and no pending changes.
        Click(main, "SaveRecord")
        Assert.False(Book.HasChanges())
        Assert.Equal(10, Book.Songs.Count)

        Click(main, "Delete Song")
        Assert.Equal(0, _Form.SongsUltraGrid.Rows.Count)
        Click(_Form.DiscViewUltraToolbarsManager, "MoveNext")
        Assert.Equal("SC8100", _Form.DiscNumberTextBox.Text)
        Click(main, "Delete Disc")
        ' Select() with no filter leaves out deleted rows, while Discs.Count still counts the
        ' deleted disc.
        Assert.Equal(3, Book.Discs.Select().Length)
        ' CancelEdit undoes everything since SaveRecord, so the deleted disc and the deleted song
        ' both come back: 4 discs and 10 songs.
        Click(main, "CancelEdit")
        Assert.Equal(4, Book.Discs.Select().Length)
        Assert.Equal(10, Book.Songs.Select().Length)
    End Sub

    ''' <summary>The first disc that an import adds to an empty book shows its songs, and Add New Song adds to it.</summary>
    <Fact>
    Public Sub FirstImportedDiscOfAnEmptyBookListsItsSongs()
        Run("CreateNewDataFile")
        ' The disc and songs go straight into the new empty book, as an import adds them, without
        ' the form's own add paths.
        Dim disc As SongBookDBDataSet.DiscsRow = Book.Discs.AddDiscsRow("", "", "KB100", "Party Pack", Now)
        Book.Songs.AddSongsRow("Queen", 1, disc, "Bohemian Rhapsody", "", Now, "", Book.Genre(0), False)
        Book.Songs.AddSongsRow("ABBA", 2, disc, "Waterloo", "", Now, "", Book.Genre(0), False)
        ' The three Configure methods run next, so the form takes up the first disc it now has.
        For Each configure As String In {"ConfigureDataControlsBasedOnNumberOfRecords", "ConfigureDataControlsBasedOnChangedDataState", "ConfigureControlsBasedOnView"} : Run(configure) : Next
        Assert.Equal("Bohemian Rhapsody,Waterloo", Titles(_Form.SongsUltraGrid))
        Click(_Form.MainUltraToolbarsManager, "Add New Song")
        Assert.Equal(3, _Form.SongsByDiscBindingSource.Count)
    End Sub

    ''' <summary>Each disc's songs are listed in track order, also after a move to another disc and back.</summary>
    <Fact>
    Public Sub DiscSongsAreListedInTrackOrder()
        ' SC8101's tracks 1, 2 and 3 become 2, 3 and 1: Song 4, which was track 3, is now track 1.
        ' Track order is therefore Song 4, Song 2, Song 3, and the test checks it after moving
        ' away and back.
        For Each song As SongBookDBDataSet.SongsRow In Book.Discs(1).GetSongsRows() : song.TrackNumber = song.TrackNumber Mod 3 + 1 : Next
        Click(_Form.DiscViewUltraToolbarsManager, "MoveNext")
        Click(_Form.DiscViewUltraToolbarsManager, "MovePrevious")
        Click(_Form.DiscViewUltraToolbarsManager, "MoveNext")
        Assert.Equal("Song 4,Song 2,Song 3", Titles(_Form.SongsUltraGrid))
    End Sub

    ''' <summary>Delete Song in the song view sets its button from the song view's songs, not the current disc's.</summary>
    <Fact>
    Public Sub DeleteSongInSongViewKeepsItsButtonForTheSongView()
        ' The new current disc has no songs. Delete Song in the song view still removes one of the
        ' nine songs, and the button stays enabled because eight are left.
        Click(_Form.MainUltraToolbarsManager, "Add New Disc")
        ShowView("SongView")
        Click(_Form.MainUltraToolbarsManager, "Delete Song")
        Assert.Equal(8, Book.Songs.Select().Length)
        Assert.True(Items(_Form.MainUltraToolbarsManager, "Delete Song")(0).Enabled)
    End Sub

    <Fact>
    Public Sub DiscNumberWarnsOfExistingFolderAndInvalidCharacters()
        Directory.CreateDirectory(Path.Combine(_Folder, "SC8199"))
        ' A folder named SC8199 exists in the book's folder, so the warning names its full path.
        TypeDiscNumber("SC8199")
        Assert.Contains(Path.Combine(_Folder, "SC8199"), _Form.ErrorProvider.GetError(_Form.DiscNumberTextBox))
        ' The '/' in "AC/DC" can't be used in a folder name.
        TypeDiscNumber("AC/DC")
        Assert.Contains("cannot be used in a folder name", _Form.ErrorProvider.GetError(_Form.DiscNumberTextBox))
        ' A number that raises neither warning clears the last one; so does moving to another disc.
        TypeDiscNumber("SC8198")
        Assert.Equal("", _Form.ErrorProvider.GetError(_Form.DiscNumberTextBox))
        TypeDiscNumber("AC/DC")
        ' A move to another disc clears the invalid-character warning as well.
        Click(_Form.DiscViewUltraToolbarsManager, "MoveNext")
        Assert.Equal("", _Form.ErrorProvider.GetError(_Form.DiscNumberTextBox))
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteBetweenTextBoxesAndGridCells()
        Dim main As UltraToolbarsManager = _Form.MainUltraToolbarsManager
        _Form.AlbumTextBox.Focus()
        _Form.AlbumTextBox.SelectAll()
        ' Cut on the selected album text puts "SC8100 Album" on the clipboard and empties the box.
        Click(main, "Cut")
        Assert.Equal("", _Form.AlbumTextBox.Text)
        _Form.SongsUltraGrid.Focus()
        ' The Remarks cell of the first row, Song 1, is put into edit mode, so Paste goes to the
        ' grid's editing control.
        _Form.SongsUltraGrid.Rows(0).Cells("Remarks").Activate()
        _Form.SongsUltraGrid.PerformAction(UltraGridAction.EnterEditMode)
        Click(main, "Paste")
        DirectCast(_Form.SongsUltraGrid.EditingControl, TextBox).SelectAll()
        Click(main, "Copy")
        ' Leaving edit mode writes the pasted text into Song 1's row. The text copied from the
        ' editor is then pasted into the remarks box.
        _Form.SongsUltraGrid.PerformAction(UltraGridAction.ExitEditMode)
        _Form.RemarksTextBox.Focus()
        Click(main, "Paste")
        Assert.Equal("SC8100 Album", Book.Songs.Select("SongTitle = 'Song 1'")(0)("Remarks"))
        Assert.Equal("SC8100 Album", _Form.RemarksTextBox.Text)
    End Sub

    <Fact>
    Public Sub ChangeGenreForDiscAndForArtist()
        ' The genre ids are looked up by name because the table assigned them.
        Dim pop As Short = Book.Genre.Select("GenreName = 'Pop'")(0)("GenreID")
        Dim rock As Short = Book.Genre.Select("GenreName = 'Rock'")(0)("GenreID")
        ' Setting the combo's Value gives every song of the current disc, SC8100, the Pop genre.
        CType(_Form.MainUltraToolbarsManager.Tools("Change Genre for Disc"), ComboBoxTool).Value = pop
        Application.DoEvents()
        Assert.All(Book.Songs.Select("DiscID = " & Book.Discs.Select("DiscTitle = 'SC8100'")(0)("DiscID")), Sub(s) Assert.Equal(pop, s("GenreID")))
        ' Row 1 of SC8100 is Song 2 by Artist 2, who also has Song 2 on SC8101; both of those
        ' songs become Rock.
        _Form.SongsUltraGrid.Rows(1).Cells("SongTitle").Activate()
        CType(_Form.MainUltraToolbarsManager.Tools("Change Genre for Artist"), ComboBoxTool).Value = rock
        Application.DoEvents()
        Assert.All(Book.Songs.Select("ArtistName = 'Artist 2'"), Sub(s) Assert.Equal(rock, s("GenreID")))
        Assert.Equal(2, Book.Songs.Select("ArtistName = 'Artist 2'").Length)
    End Sub

    ''' <summary>Add, rename (the sorted list moves the row) and delete genres; a genre songs use is kept.</summary>
    <Fact>
    Public Sub EditGenresAddsRenamesAndDeletesUnusedGenres()
        ' Edit Genres opens a modal dialog. This timer ticks inside the dialog's loop and disposes
        ' itself as soon as it finds the dialog, so EditGenres runs once.
        Dim poll As New Timer With {.Interval = 200}
        AddHandler poll.Tick, Sub()
                                  Dim f As EditGenreForm = Application.OpenForms.OfType(Of EditGenreForm).FirstOrDefault(Function(x) x.Visible)
                                  If f IsNot Nothing Then poll.Dispose() : EditGenres(f)
                              End Sub
        poll.Start()
        Click(_Form.MainUltraToolbarsManager, "Edit Genres")
        ' Oldies is renamed, Other is unused and deleted, and Showtunes is added. Pop is used by
        ' the even-numbered songs, so it stays, and _Closer notes the "Unable to Delete" box.
        ' Select sorts the names.
        Assert.Equal({"Golden Oldies", "Latin", "Pop", "Rock", "Showtunes"}, Book.Genre.Select("", "GenreName").Select(Function(r) CStr(r("GenreName"))))
        Assert.Contains("Unable to Delete", _Seen)
    End Sub

    Private Shared Sub EditGenres(ByVal f As EditGenreForm)
        Dim grid As UltraGrid = f.EditGenreUltraGrid
        ' Rows are found by the name the grid shows when rowOf is called.
        Dim rowOf = Function(name As String) grid.Rows.First(Function(r) r.Cells("GenreName").Text = name)
        rowOf("Oldies").Cells("GenreName").Activate()
        grid.BeginEdit(True)
        grid.EditingControl.Text = "Golden Oldies"
        ' ProcessDialogKey with Enter commits the cell edit, as pressing Enter would.
        grid.GetType().GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {Keys.Enter})
        For Each name As String In {"Other", "Pop"}
            rowOf(name).Cells("GenreName").Activate()
            Click(f.UltraToolbarsManager, "Delete")
        Next
        Click(f.UltraToolbarsManager, "AddNew")
        grid.ActiveRow.Cells("GenreName").Value = "Showtunes"
        f.EditGenreOKButton.PerformClick()
    End Sub

    <Fact>
    Public Sub HideAndShowSongsByDiscDuplicatesArtistAndGenre()
        Dim main As UltraToolbarsManager = _Form.MainUltraToolbarsManager
        ' Hide Disc marks the current disc's three songs as hidden, and the grid shows them in
        ' gray.
        Click(main, "Hide Disc")
        Assert.Equal(3, Hidden())
        Assert.All(_Form.SongsUltraGrid.Rows, Sub(r) Assert.Equal(Color.Gray, r.Appearance.ForeColor))
        Click(main, "Show Disc")
        Assert.Equal(0, Hidden())

        ShowView("SongView")
        ' The nine songs have five distinct titles, so four are hidden: one Song 2, two of the
        ' three Song 3 and one Song 4. All nine rows stay listed.
        Click(main, "Hide Duplicates")
        Assert.Equal(4, Hidden())
        Assert.Equal("Song 1,Song 2,Song 2,Song 3,Song 3,Song 3,Song 4,Song 4,Song 5", Titles(_Form.AllSongsUltraGrid))
        Click(main, "Show All Songs")
        Assert.Equal(0, Hidden())
        ' The current row in the song view is Song 1. Its artist, Artist 1, has only this song, so
        ' one song is hidden.
        Click(main, "Hide Songs for Artist")
        Assert.Equal(1, Hidden())
        Click(main, "Show Songs for Artist")
        ' Song 1's genre is Rock, which covers the odd songs: Song 1, the three Song 3 rows and
        ' Song 5, which makes five.
        Click(main, "Hide Songs for Genre")
        Assert.Equal(5, Hidden())
        Click(main, "Show Songs for Genre")
        Assert.Equal(0, Hidden())
    End Sub

    ''' <summary>A right click makes the row under the pointer current; the context menu's Delete Song deletes it alone.</summary>
    <Fact>
    Public Sub RightClickedRowIsTheOneContextMenuDeletes()
        ShowView("SongView")
        Dim grid As DataGridView = _Form.AllSongsUltraGrid
        ' The point 5 px inside the ArtistName cell of the fifth row (index 4) is used for both
        ' mouse events.
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(grid.Columns("ArtistName").Index, 4, False)
        Dim e As New MouseEventArgs(MouseButtons.Right, 1, cell.X + 5, cell.Y + 5, 0)
        Raise(grid, "OnMouseDown", e) : Raise(grid, "OnMouseUp", e)
        Assert.Equal(4, _Form.AllSongsUltraGrid.ActiveRow.Index)
        Dim songs = Function() Book.Songs.Select("", "SongID").Select(Function(s) s("SongID") & " " & s("SongTitle") & "/" & s("ArtistName")).ToList()
        Dim expected = songs()
        ' The expected list drops the active row's song by SongID. The trailing space keeps "1 "
        ' from also matching "10 ".
        expected.RemoveAll(Function(s) s.StartsWith(_Form.AllSongsUltraGrid.ActiveRow.Cells("SongID").Value & " "))
        Click(_Form.MainUltraToolbarsManager, "Delete Song")
        ' Eight expected songs shows that exactly one of the nine was removed.
        Assert.Equal(8, expected.Count)
        Assert.Equal(expected, songs())
    End Sub

    ''' <summary>
    ''' Dragging the selected songs out offers the existing files of each (the first extension found);
    ''' a call from another thread ends Mono's drag loop and reads the dragged data.
    ''' </summary>
    <Fact>
    Public Sub DraggingSongsOutGivesTheirExistingFiles()
        Dim disc As String = Path.Combine(_Folder, "SC8100")
        ' Song 1 has both a .cdg and an .mp3 file, song 3 has only an .mp3, and song 2 has no
        ' file.
        For Each name As String In {"1.cdg", "1.mp3", "3.mp3"} : IO.File.WriteAllText(Path.Combine(disc, name), "x") : Next
        Dim settings = SyviRix.ValbeTro.My.MySettings.Default
        ' The three settings are kept and restored after the drag, so other tests see them
        ' unchanged.
        Dim kept As Boolean() = {settings.SearchKaraokeFiles, settings.SearchMusicFiles, settings.DragAllFilesOption}
        settings.SearchKaraokeFiles = True : settings.SearchMusicFiles = True : settings.DragAllFilesOption = False
        Dim grid As DataGridView = _Form.SongsUltraGrid
        For Each row As DataGridViewRow In grid.Rows : row.Selected = True : Next
        ' The drag loop blocks the UI thread inside OnMouseMove. This thread waits 1 s and then
        ' posts EndDrag, which runs on the UI thread within that loop.
        Dim ender As New Threading.Thread(Sub()
                                              Threading.Thread.Sleep(1000)
                                              grid.BeginInvoke(New Action(AddressOf EndDrag))
                                          End Sub)
        ender.Start()
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(2, 0, False)
        ' A left press on the first row followed by a move of 35 px with the button held starts
        ' the drag of the selected rows.
        Raise(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0))
        Raise(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, cell.X + 40, cell.Y + 40, 0))
        ender.Join()
        settings.SearchKaraokeFiles = kept(0) : settings.SearchMusicFiles = kept(1) : settings.DragAllFilesOption = kept(2)
        ' Only existing files are offered, one per song: 1.cdg for song 1 and 3.mp3 for song 3.
        Assert.Equal({Path.Combine(disc, "1.cdg"), Path.Combine(disc, "3.mp3")}, _Dragged.GetFileDropList().Cast(Of String))
    End Sub

    ''' <summary>
    ''' EndDrag sets this while the drag is running, and the assert reads it after the thread has
    ''' been joined.
    ''' </summary>
    Private _Dragged As DataObject

    ''' <summary>Keeps the data of the drag in progress and ends Mono's drag loop.</summary>
    Private Sub EndDrag()
        ' Reads the drag state of Mono's X11 backend through its private static Dnd field.
        ' Clearing tracking makes the drag loop return.
        Dim dnd As Object = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("Dnd", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim data As Object = dnd.GetType().GetField("drag_data", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dnd)
        _Dragged = DirectCast(data.GetType().GetField("Data").GetValue(data), DataObject)
        dnd.GetType().GetField("tracking", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dnd, False)
    End Sub

End Class
