Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data

''' <summary>
''' The File jobs on the main window, for a user in trial: New, Open, recent files, Close and Exit,
''' and Save, Save As, auto-save and Export, which show the trial message. A timer notes the caption
''' of each message box and trial dialog and answers it (OK, or the button named in _Answer).
''' </summary>
Public Class FileJobsTests
    Implements IDisposable

    Private ReadOnly _Folder As String = Path.Combine(Path.GetTempPath(), "FileJobsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _Closer As New Timer With {.Interval = 200}
    Private ReadOnly _Seen As New List(Of String)
    Private ReadOnly _AppName As String = SyviRix.ValbeTro.Utilities.GetResolvedApplicationName()
    Private _Answer As String
    Private _Form As MainSongBookDataForm

    Public Sub New()
        Directory.CreateDirectory(_Folder)
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(_Folder, "log.txt"), 100000)
        AddHandler _Closer.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         If f.GetType().Name = "TrialMessageForm" OrElse f.GetType().Name = "MessageBoxForm" Then
                                             _Seen.Add(If(f.GetType().Name = "TrialMessageForm", "trial dialog", f.Text))
                                             Dim button As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = _Answer)
                                             If button IsNot Nothing Then button.PerformClick() Else f.Close()
                                         End If
                                     Next
                                 End Sub
        _Closer.Start()
        _Form = NewMainForm()
        _Seen.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Closer.Dispose()
        _Form.Dispose()
        Directory.Delete(_Folder, True)
    End Sub

#Region " Helpers "

    ''' <summary>The main window as the program loads it; the start-up job's Shown (splash, command line) is left out.</summary>
    Private Shared Function NewMainForm() As MainSongBookDataForm
        Dim form As New MainSongBookDataForm()
        GetType(Form).GetEvent("Shown").RemoveEventHandler(form, [Delegate].CreateDelegate(GetType(EventHandler), form, "MainSongBookDataForm_Shown"))
        form.Show()
        Return form
    End Function

    Private Function Run(ByVal name As String, ByVal ParamArray args As Object()) As Object
        Dim result As Object = GetType(MainSongBookDataForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(_Form, args)
        Application.DoEvents()
        Return result
    End Function

    Private ReadOnly Property Book As SongBookDBDataSet
        Get
            Return CType(GetType(MainSongBookDataForm).GetField("_SongBookData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_Form), SongBookDBDataSet)
        End Get
    End Property

    ''' <summary>The menu items that show a tool (the toolbar stand-in keeps them in UiItems).</summary>
    Private Shared Function MenuItems(ByVal form As MainSongBookDataForm, ByVal key As String) As List(Of ToolStripItem)
        Return DirectCast(GetType(ToolBase).GetField("UiItems", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form.MainUltraToolbarsManager.Tools(key)), List(Of ToolStripItem))
    End Function

    ''' <summary>A song book of two discs with three songs each, written by the data set itself.</summary>
    Private Function WriteBook(ByVal fileName As String) As String
        Dim songBook As New SongBookDBDataSet(String.Empty)
        For Each title As String In {"SC8100", "SC8101"}
            Dim disc = songBook.Discs.AddDiscsRow("/karaoke/" & title, "", title, title & " Album", Now)
            For track As Integer = 1 To 3
                songBook.Songs.AddSongsRow(title & " Artist " & track, track, disc, title & " Song " & track, "", Now, track & ".cdg", songBook.Genre.FindByGenreID(1), False)
            Next
        Next
        songBook.AcceptChanges()
        Dim file As String = Path.Combine(_Folder, fileName)
        songBook.ToFile(file)
        Return file
    End Function

#End Region

    <Fact>
    Public Sub NewSongBookHasTheDefaultGenresAndSettings()
        Assert.True(CBool(Run("CreateNewDataFile")))

        Assert.Equal(0, Book.Discs.Count)
        Assert.Equal(DefaultGenresHelper.GetGenreDefaults().Genre.Count, Book.Genre.Count)
        Assert.Equal(SongBookSettingsHelper.GetDefaultSongBookSettings().Settings.GetSettingValue("SongBookTitle", ""), Book.SongBookSettings.GetSettingValue("SongBookTitle", "?"))
        Assert.StartsWith(SyviRix.ValbeTro.My.Resources.UntitledFileName & " - ", _Form.Text)
    End Sub

    ''' <summary>
    ''' An opened book joins the recent files; after the window closes and a new one loads, the
    ''' entry reopens it. The file was renamed after it was written, as a user's copy would be. A
    ''' copy whose extension is in upper case opens too.
    ''' </summary>
    <Fact>
    Public Sub OpenedBookReopensFromRecentFilesAfterRestart()
        Dim file As String = Path.Combine(_Folder, "Copy of Party.sbz")
        IO.File.Move(WriteBook("Party.sbz"), file)

        Run("OpenDataFile", file)
        Assert.Equal(6, Book.Songs.Count)
        Assert.StartsWith("Copy of Party.sbz - ", _Form.Text)
        _Form.Close()

        _Form = NewMainForm()
        Dim entry As ToolStripItem = CType(MenuItems(_Form, "MRUItems")(0), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.ToolTipText = file)
        entry.PerformClick()
        Application.DoEvents()

        Assert.Equal(2, Book.Discs.Count)
        Assert.Equal(6, Book.Songs.Count)
        Assert.StartsWith("Copy of Party.sbz - ", _Form.Text)

        IO.File.Copy(file, Path.Combine(_Folder, "PARTY.SBZ"))
        Run("OpenDataFile", Path.Combine(_Folder, "PARTY.SBZ"))
        Assert.StartsWith("PARTY.SBZ - ", _Form.Text)
    End Sub

    ''' <summary>A legacy book opens after its notice, then Save As shows the trial reminder.</summary>
    <Fact>
    Public Sub LegacyBookOpensThenAsksForSaveAs()
        Dim file As String = Path.Combine(_Folder, "Old Book.sb")
        IO.File.Move(WriteBook("Legacy.sb"), file)

        Run("OpenDataFile", file)

        Assert.Equal(6, Book.Songs.Count)
        Assert.Equal({"Important Message", _AppName & " Trial Version", "trial dialog"}, _Seen)
        Assert.Equal({file}, Directory.GetFiles(_Folder, "*.s*"))
    End Sub

    <Fact>
    Public Sub CloseAndExitAskBeforeDroppingChanges()
        Run("OpenDataFile", WriteBook("Party.psb"))
        Book.Discs(0).AlbumTitle = "Changed"
        _Answer = "No"

        Assert.False(CBool(Run("CloseDataFile")))
        _Form.Close()
        Application.DoEvents()
        Assert.Equal({"Are You Sure?", "Are You Sure?"}, _Seen)
        Assert.False(_Form.IsDisposed)
        Assert.Equal("Changed", Book.Discs(0).AlbumTitle)

        _Answer = "Yes"
        Assert.True(CBool(Run("CloseDataFile")))
        Assert.Equal(_AppName, _Form.Text)
    End Sub

    ''' <summary>Moving through the disc boxes without typing is no change, so Close does not ask.</summary>
    <Fact>
    Public Sub BookLeftUnchangedClosesWithoutAsking()
        Run("OpenDataFile", WriteBook("Party.sbz"))
        _Form.Activate()
        _Form.DiscNumberTextBox.Focus()
        _Form.AlbumTextBox.Focus()
        _Form.SongsUltraGrid.Focus()
        Application.DoEvents()

        Assert.True(CBool(Run("CloseDataFile")))
        Assert.DoesNotContain("Are You Sure?", _Seen)
    End Sub

    <Fact>
    Public Sub SaveSaveAsAutoSaveAndExportShowTheTrialMessageAndWriteNothing()
        Dim file As String = WriteBook("Party.sbz")
        Dim before As Byte() = IO.File.ReadAllBytes(file)
        Run("OpenDataFile", file)
        Book.Discs(0).AlbumTitle = "Changed"

        Run("SaveDataFile")
        Run("SaveDataFileAs")
        Run("AutoSaveTimer_Tick", _Form, EventArgs.Empty)
        MenuItems(_Form, "Export To Comma Separated Value (CSV) File")(0).PerformClick()
        Application.DoEvents()

        Dim trial As String = _AppName & " Trial Version"
        Assert.Equal({trial, "trial dialog", trial, "trial dialog", "Exporting Disabled", "trial dialog"}, _Seen)
        Assert.Equal(before, IO.File.ReadAllBytes(file))
        Assert.Equal({file}, Directory.GetFiles(_Folder, "*.*").Where(Function(f) Not f.EndsWith("log.txt")))
    End Sub

    ''' <summary>The export worker writes the book's CSV: one quoted line per song, quotes doubled.</summary>
    <Fact>
    Public Sub ExportWorkerWritesTheSongsAsCsv()
        Run("OpenDataFile", WriteBook("Party.sbz"))
        Book.Songs(0).SongTitle = "Theme From ""Shaft"""
        Dim csvFile As String = Path.Combine(_Folder, "songs.csv")

        _Form.ExportToCSVBackgroundWorker.RunWorkerAsync(csvFile)
        While _Form.ExportToCSVBackgroundWorker.IsBusy
            Application.DoEvents()
        End While

        Dim lines As String() = IO.File.ReadAllLines(csvFile)
        Assert.Equal(7, lines.Length)
        Assert.Equal("""Artist"",""Title"",""Genre"",""Album"",""Disc #"",""Track #"",""Remarks"",""File Path""", lines(0))
        Assert.Equal("""SC8100 Artist 1"",""Theme From """"Shaft"""""",""" & Book.Genre.FindByGenreID(1).GenreName & """,""SC8100 Album"",""SC8100"",""01"","""",""/karaoke/SC8100/1.cdg""", lines(1))
    End Sub

    ''' <summary>A file that isn't a song book, or has another extension, gives the program's message.</summary>
    <Fact>
    Public Sub FileThatIsNotASongBookGivesAMessage()
        Dim notABook As String = Path.Combine(_Folder, "notes.sbz")
        IO.File.WriteAllText(notABook, "not a song book")
        Dim text As String = Path.Combine(_Folder, "readme.txt")
        IO.File.WriteAllText(text, "hello")

        Run("CreateNewDataFile")
        Run("OpenDataFile", notABook)
        Run("OpenDataFile", text)

        Assert.Equal({_AppName, _AppName}, _Seen)
        Assert.Equal(_AppName, _Form.Text)
        Assert.Equal("not a song book", IO.File.ReadAllText(notABook))
    End Sub

End Class
