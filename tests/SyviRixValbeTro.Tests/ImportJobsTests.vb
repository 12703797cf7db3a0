Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.Linq
Imports System.Windows.Forms
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data
Imports Settings = SyviRix.ValbeTro.My.MySettings

''' <summary>
''' The five imports, run as the main window runs them, into a song book that already holds the
''' discs SC1001 and SC1002 with three songs each. Timers fill in and confirm the modal dialogs.
''' </summary>
Public Class ImportJobsTests
    Implements IDisposable

    Private ReadOnly _Folder As String = Path.Combine(Path.GetTempPath(), "ImportJobsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _Book As SongBookDBDataSet = NewBook("SC1001", "SC1002")
    Private ReadOnly _OldSongs As String() = SongRows()
    Private ReadOnly _Guard As Timer = StartGuard()
    Private Shared ReadOnly AppName As String = SyviRix.ValbeTro.Utilities.GetResolvedApplicationName()

    Public Sub New()
        Directory.CreateDirectory(_Folder)
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(_Folder, "log.txt"), 100000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Guard.Dispose()
        Directory.Delete(_Folder, True)
    End Sub

#Region " Helpers "

    Private Shared Function NewBook(ByVal ParamArray discTitles As String()) As SongBookDBDataSet
        Dim book As New SongBookDBDataSet()
        For Each title As String In discTitles
            Dim disc As SongBookDBDataSet.DiscsRow = book.Discs.AddDiscsRow("", "", title, title & " Album", Now)
            For track As Integer = 1 To 3
                book.Songs.AddSongsRow(title & " Artist " & track, track, disc, title & " Song " & track, "", Now, "", Nothing, False)
            Next
        Next
        book.AcceptChanges()
        Return book
    End Function

    ''' <summary>Every song of the book as "id disc track artist - title", in row order.</summary>
    Private Function SongRows() As String()
        Return (From s As SongBookDBDataSet.SongsRow In _Book.Songs
                Select s.SongID & " " & s.DiscsRow.DiscTitle & " " & s.TrackNumber & " " & s.ArtistName & " - " & s.SongTitle).ToArray()
    End Function

    ''' <summary>The songs of one disc as "track artist - title", in track order.</summary>
    Private Function SongsOf(ByVal discTitle As String) As String()
        Return (From s As SongBookDBDataSet.SongsRow In _Book.Songs Where s.DiscsRow.DiscTitle = discTitle
                Order By s.TrackNumber Select s.TrackNumber & " " & s.ArtistName & " - " & s.SongTitle).ToArray()
    End Function

    Private Sub AssertOldSongsIntact()
        Assert.Equal(_OldSongs, SongRows().Take(_OldSongs.Length))
    End Sub

    ''' <summary>Notes and closes the message box with the given caption, as the user's OK does.</summary>
    Private Shared Sub CloseMessageBox(ByVal caption As String, ByVal seen As List(Of String))
        WhenShown(Of Form)(Sub(f)
                               seen.Add(f.Text)
                               f.Close()
                           End Sub, Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Text = caption)
    End Sub

    Private Function WriteFile(ByVal relativePath As String, Optional ByVal content As String = "x") As String
        Dim file As String = Path.Combine(_Folder, relativePath)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, content)
        Return file
    End Function

    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

#End Region

    ''' <summary>
    ''' Song files dragged into the list, the template made on the editor's intermediate tab: the
    ''' folder becomes the disc, and a song's .cdg and .mp3 make one song.
    ''' </summary>
    <Fact>
    Public Sub ImportIndividualSongFiles()
        Dim files As New List(Of String)
        For Each name As String In {"SC8100-05 - Queen - Bohemian Rhapsody.cdg", "SC8100-05 - Queen - Bohemian Rhapsody.mp3", "SC8100-06 - Queen - Radio Ga Ga.cdg"}
            files.Add(WriteFile("SC8100/" & name))
        Next
        WhenShown(Of IndividualFileNameImportOptionsForm)(
            Sub(f)
                ' Mono hands a file manager's drop over as a String array.
                Dim drop As New DataObject(DataFormats.FileDrop, files.ToArray())
                GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.FilesToImportListView, {New DragEventArgs(drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                f.ImportOperation = FileAndFolderImporter.ImportOperationType.Import
                f.MismatchOptionSet.CheckedIndex = 2
                f.ImportFileNameTemplateTextBox.Text = "{Artist} - {Title}"
                WhenShown(Of EditImportFileNameTemplateForm)(
                    Sub(editor)
                        ' In the example file the user marks the track and the text to ignore.
                        editor.ImportFileNameMaskEditor.EditMode = SyviRix.ImportFileNameMaskEditor.EditModeType.Intermediate
                        Dim generator As Control = Find(Of Control)(editor, "IntermediateModeFileNameMaskEditor")
                        DirectCast(generator, SyviRix.IImportFileNameMaskEditor).SetTestSongFileName(files(0))
                        For Each marked As String() In {({"IsTrackNumberPresentCheckEditor", "TrackNumberComboEditor", "05"}), ({"IgnoreData1CheckEditor", "IgnoreData1ComboEditor", "SC8100"})}
                            Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(generator, marked(0)).Checked = True
                            Find(Of Control)(generator, marked(1)).Text = marked(2)
                        Next
                        editor.OKButton.PerformClick()
                    End Sub)
                f.ChangeButton.PerformClick()
                f.ImportOrMergeButton.PerformClick()
            End Sub)

        Dim importer As New FileAndFolderImporter(_Book, _Folder)
        importer.ImportIndividualSongs()

        Assert.True(importer.ImportComplete)
        Assert.Equal({"5 Queen - Bohemian Rhapsody", "6 Queen - Radio Ga Ga"}, SongsOf("SC8100"))
        AssertOldSongsIntact()
    End Sub

    ''' <summary>In the template editor's Basic mode, "This is Correct" with Ignore? ticked gives {Ignore} for that element.</summary>
    <Fact>
    Public Sub BasicTemplateHonoursIgnoreBoxes()
        Dim file As String = WriteFile("SC8100 - 05 Queen - Bohemian Rhapsody.cdg")
        Dim editor As New EditImportFileNameTemplateForm(_Folder, "{Artist} - {Title}")
        WhenShown(Of EditImportFileNameTemplateForm)(
            Sub(f)
                f.ImportFileNameMaskEditor.EditMode = SyviRix.ImportFileNameMaskEditor.EditModeType.Basic
                Dim guesser As Control = Find(Of Control)(f, "BasicModeFileNameMaskEditor")
                DirectCast(guesser, SyviRix.IImportFileNameMaskEditor).SetTestSongFileName(file)
                Find(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(guesser, "IgnoreAlbumCheckEditor").Checked = True
                Find(Of Button)(guesser, "ThisIsCorrectButton").PerformClick()
            End Sub)

        Assert.Equal(DialogResult.OK, editor.ShowDialog())
        Assert.Equal("{Ignore} - {TrackNumber} {Artist} - {Title}", editor.ImportFileNameMask)
    End Sub

    ''' <summary>An empty file list and an invalid template are refused; the user cancels and nothing is imported.</summary>
    <Fact>
    Public Sub IndividualImportRefusesEmptyListAndInvalidTemplate()
        Dim seen As New List(Of String)
        Dim errors As String() = Nothing
        WhenShown(Of IndividualFileNameImportOptionsForm)(
            Sub(f)
                f.ImportFileNameTemplateTextBox.Text = "{Artist} - {Singer}"
                CloseMessageBox("Please Correct Errors", seen)
                f.ImportOrMergeButton.PerformClick()
                errors = {f.ErrorProvider.GetError(f.FilesToImportListView), f.ErrorProvider.GetError(f.ImportFileNameTemplateTextBox)}
                f.CancelMergeButton.PerformClick()
            End Sub)

        Dim importer As New FileAndFolderImporter(_Book)
        importer.ImportIndividualSongs()

        Assert.Single(seen)
        Assert.Equal({"You must select at least one file to import.", "Template contains one or more invalid data elements."}, errors)
        Assert.False(importer.ImportComplete)
        Assert.Equal(_OldSongs, SongRows())
    End Sub

    ''' <summary>A folder tree read recursively and merged; the file that doesn't fit the template is put right in the verify dialog.</summary>
    <Fact>
    Public Sub ImportFilesAndFolders()
        For Each name As String In {"SC8100/SC8100-05 - Queen - Bohemian Rhapsody", "SC8100/SC8102/SC8102-04 - Abba - Waterloo", "SC8101/Fernando by Abba"}
            WriteFile("Karaoke/" & name & ".cdg")
            WriteFile("Karaoke/" & name & ".mp3")
        Next
        Settings.Default.SearchKaraokeFiles = True
        WhenShown(Of FileNameImportOptionsForm)(
            Sub(f)
                f.RootFolderNameTextBox.Text = Path.Combine(_Folder, "Karaoke")
                f.ImportFileNameTemplateTextBox.Text = "{Ignore}-{TrackNumber} - {Artist} - {Title}"
                f.SearchSubFoldersCheckBox.Checked = True
                f.mismatchOptionSet.CheckedIndex = 1
                f.ImportOperation = FileAndFolderImporter.ImportOperationType.Merge
                f.IgnoreNewCheckBox.Checked = False
                f.ImportOrMergeButton.PerformClick()
            End Sub)
        WhenShown(Of SyviRix.FileProcessing.VerifyElementsForm)(
            Sub(f)
                Find(Of Control)(f, "artistTextBox").Text = "Abba"
                Find(Of Control)(f, "titleTextBox").Text = "Fernando"
                Find(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(f, "TrackNumberlNumericEditor").Value = 1
                Find(Of Infragistics.Win.Misc.UltraButton)(f, "confirmButton").PerformClick()
            End Sub)

        Dim importer As New FileAndFolderImporter(_Book)
        importer.ImportOrMergeFilesAndFolders()

        Assert.True(importer.ImportComplete)
        Assert.Equal({"5 Queen - Bohemian Rhapsody"}, SongsOf("SC8100"))
        Assert.Equal({"1 Abba - Fernando"}, SongsOf("SC8101"))
        Assert.Equal({"4 Abba - Waterloo"}, SongsOf("SC8102"))
        AssertOldSongsIntact()
    End Sub

    ''' <summary>A CSV file merged in the field order clicked on the form: a new song on an old disc, and a new disc.</summary>
    <Fact>
    Public Sub ImportCsvFile()
        Dim csv As String = WriteFile("songs.csv", "Disc,Track,Artist,Title" & vbLf & "SC1001,4,Abba,Waterloo" & vbLf & "SC4001,1,""Queen"",""We Will Rock You""" & vbLf)
        WhenShown(Of CsvFileImportForm)(
            Sub(f)
                f.CSVFileNameTextBox.Text = csv
                For Each field As Infragistics.Win.Misc.UltraButton In {f.DiscNumberButton, f.TrackNumberButton, f.ArtistButton, f.SongTitleButton}
                    field.PerformClick()
                Next
                f.ImportOperation = CSVFileImporter.ImportOperationType.Merge
                f.IgnoreNewCheckBox.Checked = False
                f.ImportOrMergeButton.PerformClick()
            End Sub)

        Using importer As New CSVFileImporter(_Book)
            importer.BeginImportProcess()
        End Using

        Assert.Equal("4 Abba - Waterloo", SongsOf("SC1001")(3))
        Assert.Equal({"1 Queen - We Will Rock You"}, SongsOf("SC4001"))
        AssertOldSongsIntact()
    End Sub

    ''' <summary>
    ''' Another song book, of the kind the Browse dialog offers, merged: the disc both books hold
    ''' gets the new track, and the other disc comes in whole.
    ''' </summary>
    <Fact>
    Public Sub ImportAnotherSongBook()
        Dim other As SongBookDBDataSet = NewBook("SC1002", "SC2001")
        other.Songs(0).SongTitle = "Changed"
        other.Songs.AddSongsRow("Abba", 4, other.Discs(0), "SOS", "", Now, "", Nothing, False)
        Dim otherFile As String = Path.Combine(_Folder, "Other." & Settings.Default.MyDataFileExtension)
        other.ToFile(otherFile)
        Dim filter As String = Nothing
        WhenShown(Of PilotSongBookDataFileImportForm)(
            Sub(f)
                filter = f.OpenFileDialog.Filter
                f.SongBookDataFileNameTextBox.Text = otherFile
                f.ImportOperation = PilotSongBookImporter.ImportOperationType.Merge
                f.IgnoreNewCheckBox.Checked = False
                f.PreferNewSongTitleCheckBox.Checked = False
                f.ImportOrMergeButton.PerformClick()
            End Sub)

        Using importer As New PilotSongBookImporter(_Book)
            importer.BeginImportProcess()
        End Using

        Assert.EndsWith("|*." & Settings.Default.MyDataFileExtension, filter)
        Assert.Equal("4 Abba - SOS", SongsOf("SC1002")(3))
        Assert.Equal(3, SongsOf("SC2001").Length)
        AssertOldSongsIntact()
    End Sub

    ''' <summary>A file that isn't a song book gets the program's message and leaves the book as it was.</summary>
    <Fact>
    Public Sub AnotherSongBookOfTheWrongKindIsRefused()
        Dim seen As New List(Of String)
        WhenShown(Of PilotSongBookDataFileImportForm)(
            Sub(f)
                f.SongBookDataFileNameTextBox.Text = WriteFile("songs.csv", "SC1001,4,Abba,Waterloo")
                CloseMessageBox(AppName, seen)
                f.ImportOrMergeButton.PerformClick()
            End Sub)

        Using importer As New PilotSongBookImporter(_Book)
            importer.BeginImportProcess()
        End Using

        Assert.Single(seen)
        Assert.Equal(_OldSongs, SongRows())
    End Sub

    ''' <summary>
    ''' Siglos Pro data read in the background and merged, one disc per song folder, with ids past
    ''' the book's own so that the songs already there stay.
    ''' </summary>
    <Fact>
    Public Sub ImportSiglosProData()
        Dim siglos As New SiglosSongDatabase()
        siglos.Song.AddSongRow(1, "Abba", "Mamma Mia", "Pop Hits", "/music/SC5001/SC5001-01 - Abba - Mamma Mia.cdg", "01")
        siglos.Song.AddSongRow(2, "Abba", "SOS", "Pop Hits", "/music/SC5001/SC5001-02 - Abba - SOS.cdg", "02")
        siglos.Song.AddSongRow(3, "Queen", "Killer Queen", "Rock", "/music/SC5002/SC5002-01 - Queen - Killer Queen.cdg", "1")
        Dim siglosFile As String = Path.Combine(_Folder, "siglos.xml")
        siglos.WriteXml(siglosFile)

        RunSiglosImport(siglosFile, Nothing)

        Assert.Equal({"1 Abba - Mamma Mia", "2 Abba - SOS"}, SongsOf("SC5001"))
        Assert.Equal({"1 Queen - Killer Queen"}, SongsOf("SC5002"))
        AssertOldSongsIntact()
        Assert.Equal(5, _Book.Discs.AddDiscsRow("", "", "SC9999", "", Now).DiscID)
    End Sub

    ''' <summary>A file that isn't Siglos XML gets the program's message and leaves the book as it was.</summary>
    <Fact>
    Public Sub SiglosDataOfTheWrongKindIsRefused()
        Dim seen As New List(Of String)
        CloseMessageBox(AppName, seen)

        RunSiglosImport(WriteFile("notsiglos.xml", "Disc,Track,Artist,Title"), seen)

        Assert.Single(seen)
        Assert.Equal(_OldSongs, SongRows())
    End Sub

    ''' <summary>Runs the Siglos import, with the main window's synchronization context, until it completes or its message is seen.</summary>
    Private Sub RunSiglosImport(ByVal file As String, ByVal seen As List(Of String))
        Dim done As Boolean = False
        WhenShown(Of SiglosDataFileImportForm)(Sub(f)
                                                   f.SiglosProDataFileNameTextBox.Text = file
                                                   f.ImportButton.PerformClick()
                                               End Sub)
        Dim previous As Threading.SynchronizationContext = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            Using importer As New SiglosImporter(_Book)
                AddHandler importer.SiglosImportComplete, Sub() done = True
                importer.BeginImportProcess()
                Dim until As Date = Now.AddSeconds(30)
                Do Until done OrElse (seen IsNot Nothing AndAlso seen.Count > 0) OrElse Now > until
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
            End Using
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(previous)
            Application.UseWaitCursor = False
        End Try
    End Sub

End Class
