Imports System.Collections.Generic
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.FileProcessing
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data

''' <summary>
''' Synchronize All and Statistics on a song book whose discs point at folders of song files made
''' here: SC8100 (Queen as .cdg+.mp3, ABBA zipped, Nirvana's file missing, one file not in the
''' book), "Old Folder" for disc SC8200, and a folder that does not exist for SC8300. Modal dialogs
''' are answered by a timer, as a user would.
''' </summary>
Public Class SynchronizeAndStatisticsTests
    Implements IDisposable

    Private ReadOnly _Folder As String = Path.Combine(Path.GetTempPath(), "SyncStatsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _Book As New SongBookDBDataSet(String.Empty)
    Private ReadOnly _Seen As New List(Of String)
    Private ReadOnly _Answers As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly _Done As New HashSet(Of Form)
    Private ReadOnly _Driver As New Timer With {.Interval = 100}

    Public Sub New()
        ' Started first: the registration check opens the trial message when it loads.
        AddHandler _Driver.Tick, AddressOf Answer
        _Driver.Start()
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(Path.GetTempPath(), "SyncStatsTests.log"), 100000)
        If ApplicationGlobals.g_RegistrationInformation Is Nothing Then SyviRix.ValbeTro.Utilities.LoadRegistrationInformation()
        Dim sc8100 As String = Song("SC8100", "SC8100-05 - Queen - Bohemian Rhapsody", "cdg", "mp3")
        Song("SC8100", "tmp", "cdg", "mp3")
        Dim ok As Boolean
        FileProcessUtilities.ZipKaraokeFiles(Path.Combine(sc8100, "tmp"), ok)
        IO.File.Move(Path.Combine(sc8100, "tmp.zip"), Path.Combine(sc8100, "SC8100-06 - ABBA - Waterloo.zip"))
        Song("SC8100", "SC8100-09 - Extra - Not In Book", "cdg")
        Dim disc = _Book.Discs.AddDiscsRow(sc8100, "", "SC8100", "Pop Hits", Now)
        AddSong(disc, "Queen", 5, "Bohemian Rhapsody", "SC8100-05 - Queen - Bohemian Rhapsody.cdg")
        AddSong(disc, "ABBA", 6, "Waterloo", "SC8100-06 - ABBA - Waterloo.zip")
        AddSong(disc, "Nirvana", 7, "Lithium", "SC8100-07 - Nirvana - Lithium.cdg")
        AddSong(disc, "Gone", 8, "Deleted Song", "SC8100-08 - Gone - Deleted Song.cdg")
        disc = _Book.Discs.AddDiscsRow(Song("Old Folder", "01 Track", "cdg", "mp3"), "", "SC8200", "Rock Hits", Now)
        AddSong(disc, "Queen", 1, "We Will Rock You", "01 Track.cdg")
        disc = _Book.Discs.AddDiscsRow(Path.Combine(_Folder, "Missing"), "", "SC8300", "Gone", Now)
        AddSong(disc, "Toto", 1, "Africa", "01 - Toto - Africa.cdg")
        _Book.AcceptChanges()
        SongRow("Deleted Song").Delete()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Driver.Dispose()
        Directory.Delete(_Folder, True)
        Assert.DoesNotContain(_Seen, Function(s) s.StartsWith("Unexpected"))
    End Sub

#Region " Helpers "

    ''' <summary>Makes the song's files in the folder and returns the folder.</summary>
    Private Function Song(ByVal folder As String, ByVal name As String, ByVal ParamArray extensions As String()) As String
        Dim path As String = IO.Path.Combine(_Folder, folder)
        Directory.CreateDirectory(path)
        For Each extension As String In extensions
            IO.File.WriteAllText(IO.Path.Combine(path, name & "." & extension), extension)
        Next
        Return path
    End Function

    Private Function SongRow(ByVal title As String) As SongBookDBDataSet.SongsRow
        Return _Book.Songs.Cast(Of SongBookDBDataSet.SongsRow).First(Function(s) s.RowState <> DataRowState.Deleted AndAlso s.SongTitle = title)
    End Function

    Private Sub AddSong(ByVal disc As SongBookDBDataSet.DiscsRow, ByVal artist As String, ByVal track As Integer, ByVal title As String, ByVal file As String)
        _Book.Songs.AddSongsRow(artist, track, disc, title, "", Now, file, _Book.Genre.FindByGenreID(1), False)
    End Sub

    ''' <summary>
    ''' Answers each dialog once when it is the last form opened, after the tick so the timer keeps
    ''' ticking under it; message boxes are noted and closed, and so is any other dialog, as unexpected.
    ''' </summary>
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim form As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible)
        Dim name As String = form?.GetType().Name
        If form Is Nothing OrElse name = "StatusForm" OrElse Not _Done.Add(form) Then Exit Sub
        Dim message = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(form)
        If Not _Answers.ContainsKey(name) Then _Seen.Add(If(message Is Nothing AndAlso name <> "TrialMessageForm", "Unexpected ", "") & name & ": " & Convert.ToString(message))
        form.BeginInvoke(New Action(Sub()
                                        Try
                                            If _Answers.ContainsKey(name) Then _Answers(name)(form) Else form.Close()
                                        Catch ex As Exception
                                            _Seen.Add("Unexpected " & ex.GetBaseException().Message)
                                            form.Close()
                                        End Try
                                    End Sub))
    End Sub

    Private Shared Function Cells(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal ParamArray keys As String()) As String()
        Return Enumerable.Range(0, grid.Rows.Count).Select(Function(i) String.Join(" > ", keys.Select(Function(k) Convert.ToString(grid.Rows(i).Cells(k).Value)))).OrderBy(Function(s) s).ToArray()
    End Function

    Private Function FilesIn(ByVal folder As String) As String()
        Return Directory.GetFiles(Path.Combine(_Folder, folder)).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
    End Function

#End Region

    ''' <summary>
    ''' Synchronize All with the template "{Artist} - {Title}" and Convert ZIP to MP3+G: the folder
    ''' list holds the two discs whose folder differs from their number, renaming skips the missing
    ''' folder with a message, and the preview lists each song file with its new name. Proceed in
    ''' the trial shows the trial message, and no file is renamed.
    ''' </summary>
    <Fact>
    Public Sub SynchronizeAllPreviewsNewNamesAndRenamesNoFileInTrial()
        Dim folders As String() = Nothing, preview As String() = Nothing
        Dim zipOption As Boolean
        _Answers("SynchronizeFileAndFolderNamesForm") = Sub(f)
                                                            Dim sync = DirectCast(f, SynchronizeFileAndFolderNamesForm)
                                                            sync.ConvertFromZip = True
                                                            sync.editOutputFileNameMaskButton.PerformClick()
                                                            zipOption = sync.ConvertFromZip
                                                            sync.okButton.PerformClick()
                                                        End Sub
        _Answers("EditOutputFileNameMaskForm") = Sub(f)
                                                     DirectCast(f, EditOutputFileNameMaskForm).OutputFileNameMask = "{Artist} - {Title}"
                                                     DirectCast(f, EditOutputFileNameMaskForm).okButton.PerformClick()
                                                 End Sub
        _Answers("FoldersToRenameForm") = Sub(f)
                                              folders = Cells(DirectCast(f, FoldersToRenameForm).discsToRenameGrid, "OldPath", "NewPath")
                                              DirectCast(f, FoldersToRenameForm).okButton.PerformClick()
                                          End Sub
        _Answers("RenameResultsForm") = Sub(f)
                                            Dim results = DirectCast(f, RenameResultsForm)
                                            preview = Cells(results.ProcessedFilesUltraGrid, "OldFileName", "NewFileName")
                                            results.processButton.PerformClick()
                                            results.CancelResultsButton.PerformClick()
                                        End Sub
        Dim renamer As New FileAndFolderRenamer(_Book)

        renamer.RenameAllFilesAndFolders()

        Assert.True(zipOption)
        Assert.Equal({Path.Combine(_Folder, "Missing") & " > " & Path.Combine(_Folder, "SC8300"),
                      Path.Combine(_Folder, "Old Folder") & " > " & Path.Combine(_Folder, "SC8200")}, folders)
        Assert.Equal({"01 Track > Queen - We Will Rock You",
                      "SC8100-05 - Queen - Bohemian Rhapsody > Queen - Bohemian Rhapsody",
                      "SC8100-06 - ABBA - Waterloo > ABBA - Waterloo"}, preview)
        Assert.Contains(_Seen, Function(s) s.Contains("Missing"" cannot be renamed") AndAlso s.Contains("does not exist"))
        Assert.Contains(_Seen, Function(s) s.Contains("Trial Version mode"))
        Assert.Equal({"01 Track.cdg", "01 Track.mp3"}, FilesIn("SC8200"))
        Assert.Equal({"SC8100-05 - Queen - Bohemian Rhapsody.cdg", "SC8100-05 - Queen - Bohemian Rhapsody.mp3", "SC8100-06 - ABBA - Waterloo.zip", "SC8100-09 - Extra - Not In Book.cdg"}, FilesIn("SC8100"))
        Assert.Equal("01 Track.cdg", SongRow("We Will Rock You").FileNamePath)
    End Sub

    ''' <summary>
    ''' The renaming behind the trial check, as FileRenamer runs it after Proceed: first renamed and
    ''' converted to zip, then converted back from zip; the book follows the new names.
    ''' </summary>
    <Fact>
    Public Sub RenamingBehindTheTrialCheckRenamesZipsAndUnzips()
        For Each toZip As Boolean In {True, False}
            Dim processor As New FileProcessor(FileAndFolderRenamer.GetFilesToProcess(_Book.Songs, "{Artist} - {Title}"), toZip, toZip, False)
            processor.ConvertFiles()
            Assert.All(processor.ProcessedSongFiles, Sub(p) Assert.True(p.WasSuccessful, p.Status))
            FileAndFolderRenamer.UpdateFilePaths(processor.ProcessedSongFiles, _Book.Songs)
            If toZip Then Assert.Equal({"ABBA - Waterloo.zip", "Queen - Bohemian Rhapsody.zip", "SC8100-09 - Extra - Not In Book.cdg"}, FilesIn("SC8100"))
        Next

        Assert.Equal({"ABBA - Waterloo.cdg", "ABBA - Waterloo.mp3", "Queen - Bohemian Rhapsody.cdg", "Queen - Bohemian Rhapsody.mp3", "SC8100-09 - Extra - Not In Book.cdg"}, FilesIn("SC8100"))
        Assert.Equal({"Queen - We Will Rock You.cdg", "Queen - We Will Rock You.mp3"}, FilesIn("Old Folder"))
        Assert.Equal("Queen - Bohemian Rhapsody", SongRow("Bohemian Rhapsody").FileNamePath)
    End Sub

    ''' <summary>Each ZIP option of the synchronize dialog takes the value it is given.</summary>
    <Fact>
    Public Sub ZipOptionsTakeTheirValue()
        Using sync As New SynchronizeFileAndFolderNamesForm()
            sync.ConvertToZip = True
            Assert.True(sync.ConvertToZip)
            sync.ConvertToZip = False
            sync.ConvertFromZip = False
            Assert.False(sync.ConvertToZip OrElse sync.ConvertFromZip)
        End Using
    End Sub

    ''' <summary>An invalid template is refused with a message and the template dialog stays open.</summary>
    <Fact>
    Public Sub InvalidTemplateIsRefused()
        _Answers("EditOutputFileNameMaskForm") = Sub(f)
                                                     Dim edit = DirectCast(f, EditOutputFileNameMaskForm)
                                                     edit.OutputFileNameMask = "{Artist} - {Bogus}"
                                                     edit.okButton.PerformClick()
                                                     edit.cancelEditFileNameMaskButton.PerformClick()
                                                 End Sub
        Using edit As New EditOutputFileNameMaskForm("{Artist} - {Title}")
            Assert.Equal(DialogResult.Cancel, edit.ShowDialog())
        End Using
        Assert.Contains(_Seen, Function(s) s.Contains("Please correct the errors"))
    End Sub

    ''' <summary>
    ''' Statistics leave out the deleted song, count the discs whose folder exists, the songs with a
    ''' file by extension, and list the songs whose file is missing with their disc and folder.
    ''' </summary>
    <Fact>
    Public Sub StatisticsCountDiscsSongsAndFilesOnDisk()
        Dim totals As String = Nothing, extensions As String() = Nothing, missing As String() = Nothing
        _Answers("StatisticsForm") = Sub(f)
                                         Dim stats = DirectCast(f, StatisticsForm)
                                         totals = String.Join(",", {stats.SongsLabel.Text, stats.DiscsLabel.Text, stats.UniqueSongsLabel.Text, stats.UniqueArtistsLabel.Text,
                                                                    stats.LinkedDiscsLabel.Text, stats.UnlinkedDiscsLabel.Text, stats.TotalFileLinksLabel.Text, stats.TotalSongsNoLinksLabel.Text})
                                         extensions = Cells(stats.UltraGrid1, "Extension", "Count")
                                         GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(stats.TotalSongsNoLinksLabel, {New LinkLabelLinkClickedEventArgs(stats.TotalSongsNoLinksLabel.Links(0))})
                                         stats.StatisticsOkayButton.PerformClick()
                                     End Sub
        _Answers("ShowSongDataForm") = Sub(f)
                                           missing = Cells(DirectCast(f, ShowSongDataForm).UnlinkedSongsUltraGrid, "SongTitle", "DiscNumber", "Folder")
                                           DirectCast(f, ShowSongDataForm).OKButton.PerformClick()
                                       End Sub

        ' The extensions counted are those of the file types the user searches: karaoke files only.
        With SyviRix.ValbeTro.My.MySettings.Default
            .SearchKaraokeFiles = True : .SearchMusicFiles = False : .SearchVideoFiles = False : .SearchOtherFiles = False
        End With
        Using generator As New SongBookStatisticsGenerator(_Book)
            generator.GatherStatistics()
            generator.ShowStatisticsForm()
        End Using

        Assert.Equal("5,3,5,4,2,1,3,2", totals)
        Assert.Equal({"cdg > 2", "zip > 1"}, extensions)
        Assert.Equal({"Africa > SC8300 > " & Path.Combine(_Folder, "Missing"), "Lithium > SC8100 > " & Path.Combine(_Folder, "SC8100")}, missing)
    End Sub

End Class
