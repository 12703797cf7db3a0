Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data

''' <summary>
''' Find, Replace, Find Next and the text tools on the main window, which holds a book of three
''' discs (SC8100 to SC8102) of three songs each. Message boxes are answered and their texts kept.
''' </summary>
Public Class FindAndTextToolsTests
    Implements IDisposable

    Private ReadOnly _Folder As String = Path.Combine(Path.GetTempPath(), "FindAndTextToolsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _Main As New MainSongBookDataForm()
    Private ReadOnly _Closer As New Timer With {.Interval = 100}
    Private ReadOnly _Messages As New List(Of String)
    Private ReadOnly _Book As SongBookDBDataSet

    Public Sub New()
        Directory.CreateDirectory(_Folder)
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(_Folder, "log.txt"), 100000)
        AddHandler _Closer.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         Select Case f.GetType().Name
                                             Case "MessageBoxForm"
                                                 _Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                                 f.Close()
                                             Case "TrialMessageForm", "ExceptionForm"
                                                 _Messages.Add(f.GetType().Name)
                                                 f.Close()
                                         End Select
                                     Next
                                 End Sub
        _Closer.Start()
        ' The start-up job is not these jobs': the book is opened below.
        GetType(Form).GetEvent("Shown").RemoveEventHandler(_Main, [Delegate].CreateDelegate(GetType(EventHandler), _Main, "MainSongBookDataForm_Shown"))
        _Main.Show()
        Dim book As New SongBookDBDataSet(String.Empty)
        Dim discs = {({"SC8100", "Love Hits", "first disc"}), ({"SC8101", "Rock Anthems", "love remarks"}), ({"SC8102", "The Oldies", ""})}
        Dim songs = {({"The Beatles", "Love Me Do", "elton john", "your song", "Queen", "Bohemian Rhapsody"}),
                     ({"Queen", "We Will Rock You", "Lovers Inc", "Glove Story", "ABBA", "I Do I Do"}),
                     ({"The Rolling Stones", "Paint It Black", "Buddy Holly", "Everyday", "the platters", "only you (and you alone)"})}
        For d As Integer = 0 To 2
            Dim disc = book.Discs.AddDiscsRow(_Folder, discs(d)(2), discs(d)(0), discs(d)(1), Now)
            For track As Integer = 1 To 3
                book.Songs.AddSongsRow(songs(d)(track * 2 - 2), track, disc, songs(d)(track * 2 - 1), "", Now, "", book.Genre(0), False)
            Next
        Next
        book.AcceptChanges()
        book.ToFile(Path.Combine(_Folder, "book.psb"))
        Run("OpenDataFile", Path.Combine(_Folder, "book.psb"))
        _Book = DirectCast(GetType(MainSongBookDataForm).GetField("_SongBookData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_Main), SongBookDBDataSet)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Closer.Dispose()
        For Each f As Form In Application.OpenForms.OfType(Of FindAndReplaceForm)().ToList()
            f.Dispose()
        Next
        _Main.Dispose()
        Directory.Delete(_Folder, True)
    End Sub

    Private Sub Run(ByVal name As String, ByVal ParamArray args As Object())
        GetType(MainSongBookDataForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_Main, args)
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a tool of the main ribbon and gives back the find form if one is open.</summary>
    Private Function ClickTool(ByVal key As String) As FindAndReplaceForm
        Run("MainUltraToolbarsManager_ToolClick", _Main.MainUltraToolbarsManager, New ToolClickEventArgs(_Main.MainUltraToolbarsManager.Tools(key)))
        Return Application.OpenForms.OfType(Of FindAndReplaceForm)().FirstOrDefault()
    End Function

    Private Function Songs() As IEnumerable(Of SongBookDBDataSet.SongsRow)
        Return _Book.Songs.Cast(Of SongBookDBDataSet.SongsRow)()
    End Function

    Private Function ActiveSong(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid) As String
        Return grid.ActiveCell.Row.Cells("SongTitle").Value.ToString() & "/" & grid.ActiveCell.Column.Key & "/" & grid.ActiveCell.SelText
    End Function

    ''' <summary>Down walks forward: past the match in the last checked cell of a row, on to the next disc.</summary>
    <Fact>
    Public Sub FindNextDownGoesOnToTheNextMatch()
        Dim find As FindAndReplaceForm = ClickTool("Find")
        find.SearchDirectionUltraCombo.Value = FindAndReplaceForm.SearchDirection.Down
        find.FindWhatUltraComboEditor.Text = "Queen"

        find.FindNextButton.PerformClick()
        Assert.Equal(0, _Main.DiscsBindingSource.Position)
        Assert.Equal("Bohemian Rhapsody/ArtistName/Queen", ActiveSong(_Main.SongsUltraGrid))

        find.FindNextButton.PerformClick()
        Assert.Equal(1, _Main.DiscsBindingSource.Position)
        Assert.Equal("We Will Rock You/ArtistName/Queen", ActiveSong(_Main.SongsUltraGrid))
        ' The match left on the first disc is not written into the second disc's songs.
        Assert.Equal("ABBA", Songs().Single(Function(s) s.SongTitle = "I Do I Do").ArtistName)
    End Sub

    ''' <summary>Up walks back to an earlier disc, whose fields are searched too (without case).</summary>
    <Fact>
    Public Sub FindNextUpGoesBackToAnEarlierDiscField()
        _Main.DiscsBindingSource.Position = 2
        Dim find As FindAndReplaceForm = ClickTool("Find")
        find.SearchDirectionUltraCombo.Value = FindAndReplaceForm.SearchDirection.Up
        find.FindWhatUltraComboEditor.Text = "LOVE"

        find.FindNextButton.PerformClick()

        Assert.Equal(1, _Main.DiscsBindingSource.Position)
        Assert.Equal("love", _Main.RemarksTextBox.SelectedText)
    End Sub

    ''' <summary>Whole Words passes over the term inside a longer word and finds it standing alone.</summary>
    <Fact>
    Public Sub FindWholeWordsPassesOverTheTermInsideLongerWords()
        _Main.DiscsBindingSource.Position = 2
        _Main.RemarksTextBox.Text = "glove love"
        Dim find As FindAndReplaceForm = ClickTool("Find")
        find.SearchDirectionUltraCombo.Value = FindAndReplaceForm.SearchDirection.Down
        find.FindWholeWordsOnlyCheckEditor.Checked = True
        find.FindWhatUltraComboEditor.Text = "love"

        find.FindNextButton.PerformClick()

        Assert.Equal(6, _Main.RemarksTextBox.SelectionStart)
        Assert.Equal("love", _Main.RemarksTextBox.SelectedText)
    End Sub

    ''' <summary>Replace All replaces each match once, also when the replacement holds the search text.</summary>
    <Fact>
    Public Sub ReplaceAllEndsWhenTheReplacementHoldsTheSearchText()
        _Main.MainTabControl.SelectedTab = _Main.MainTabControl.Tabs("SongView")
        Dim grid = _Main.AllSongsUltraGrid
        grid.ActiveCell = grid.Rows(grid.Rows.Count - 1).Cells("SongTitle")
        Dim replace As FindAndReplaceForm = ClickTool("Replace")
        replace.SearchDirectionUltraCombo.Value = FindAndReplaceForm.SearchDirection.Up
        replace.ReplaceFindWhatUltraComboEditor.Text = "Queen"
        replace.ReplaceWithUltraComboEditor.Text = "Queen Band"
        ' Should it not end, the search text is taken away after a while, which ends it.
        Dim watchdog As New Timer With {.Interval = 8000}
        AddHandler watchdog.Tick, Sub() replace.ReplaceFindWhatUltraComboEditor.Text = "nowhere"
        watchdog.Start()

        replace.ReplaceAllButton.PerformClick()
        watchdog.Dispose()

        Assert.Equal({"ABBA", "Buddy Holly", "elton john", "Lovers Inc", "Queen Band", "Queen Band", "The Beatles", "the platters", "The Rolling Stones"},
                     Songs().Select(Function(s) s.ArtistName).OrderBy(Function(s) s, StringComparer.OrdinalIgnoreCase))
        Assert.Contains(_Messages, Function(m) m.Contains("finished searching"))
    End Sub

    ''' <summary>Find with no text gives the program's note and moves nowhere.</summary>
    <Fact>
    Public Sub FindWithEmptyTextGivesANote()
        Dim find As FindAndReplaceForm = ClickTool("Find")
        find.FindWhatUltraComboEditor.Text = ""

        find.FindNextButton.PerformClick()
        Application.DoEvents()

        Assert.Equal(0, _Main.DiscsBindingSource.Position)
        Assert.Equal("", _Main.DiscNumberTextBox.SelectedText)
        Assert.Contains(_Messages, Function(m) m.Contains("enter the text to find"))
    End Sub

    ''' <summary>Reverse Articles, Toggle Case and Reverse Names change the text box being edited.</summary>
    <Fact>
    Public Sub TextToolsChangeTheActiveTextBox()
        _Main.DiscsBindingSource.Position = 2
        _Main.AlbumTextBox.Focus()
        Application.DoEvents()

        ClickTool("Reverse Articles")
        Assert.Equal("Oldies, The", _Main.AlbumTextBox.Text)
        ClickTool("Toggle Case")
        Assert.Equal("oldies, the", _Main.AlbumTextBox.Text)
        ClickTool("Reverse Names")
        Assert.Equal("the oldies", _Main.AlbumTextBox.Text)
    End Sub

    ''' <summary>Runs a gallery item and gives back the report shown when it is done.</summary>
    Private Function RunGalleryItem(ByVal key As String) As String
        Dim gallery = DirectCast(_Main.MainUltraToolbarsManager.Tools("Song Book Tools Gallery"), PopupGalleryTool)
        Dim count As Integer = _Messages.Count
        Run("MainUltraToolbarsManager_GalleryToolItemClick", _Main.MainUltraToolbarsManager, New GalleryToolItemEventArgs(gallery, New GalleryToolItem(key)))
        Dim until As Date = Now.AddSeconds(20)
        While _Messages.Count = count AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return _Messages.Skip(count).FirstOrDefault()
    End Function

    ''' <summary>Title case runs over every song in the background; the grids show the result.</summary>
    <Fact>
    Public Sub TitleCaseChangesEverySong()
        Assert.Contains("Processing Complete", RunGalleryItem("ToNormalCase"))

        Assert.Equal("Elton John", Songs().Single(Function(s) s.SongTitle = "Your Song").ArtistName)
        Assert.Equal("Only You (And You Alone)", Songs().Single(Function(s) s.ArtistName = "The Platters").SongTitle)
        Assert.Contains(_Main.AllSongsUltraGrid.Rows, Function(r) r.Cells("SongTitle").Value.ToString() = "Your Song")
    End Sub

    ''' <summary>A song the job fails on gets a report, not a crash, and the book stays as it was.</summary>
    <Fact>
    Public Sub FailedGalleryJobIsReported()
        _Book.Songs(8).SongTitle = "hey {"
        _Book.AcceptChanges()

        Dim report As String = RunGalleryItem("ToNormalCase")

        Assert.NotNull(report)
        Assert.DoesNotContain("Processing Complete", report)
        Assert.Equal("elton john", Songs().Single(Function(s) s.SongTitle = "your song").ArtistName)
    End Sub

End Class
