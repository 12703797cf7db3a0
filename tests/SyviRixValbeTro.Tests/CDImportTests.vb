Imports System.Diagnostics
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.CDServices
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data
Imports Xunit

''' <summary>
''' Import From CD against the CD drive stand-in (a copy of stubs/CDServices/Drives: drive D holds a
''' disc the server knows once, drive E one it knows in two categories) and the CDDB server
''' stand-in, started on a free port. Modal dialogs are answered by timers, as a user would.
''' </summary>
Public Class CDImportTests
    Implements IDisposable

    Private ReadOnly _Drives As String = Path.Combine(Path.GetTempPath(), "CDImportTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _Server As Process
    Private ReadOnly _Address As String = "127.0.0.1:" & FreePort()
    Private ReadOnly _Seen As New List(Of String)
    Private ReadOnly _Guard As Timer = StartGuard()

    Public Sub New()
        Dim stubs As String = StubsFolder()
        For Each toc As String In Directory.GetFiles(Path.Combine(stubs, "CDServices", "Drives"), "*.toc", SearchOption.AllDirectories)
            Dim drive As String = Path.Combine(_Drives, Path.GetFileName(Path.GetDirectoryName(toc)))
            Directory.CreateDirectory(drive)
            IO.File.Copy(toc, Path.Combine(drive, Path.GetFileName(toc)))
        Next
        Environment.SetEnvironmentVariable(CDDrive.DrivesFolderVariable, _Drives)

        Dim port As Integer = CInt(_Address.Split(":"c)(1))
        _Server = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" --port {1}", Path.Combine(stubs, "CddbServer", "cddb_server.py"), port)) With {.UseShellExecute = False})
        For attempt As Integer = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next

        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(_Drives, "log.txt"), 100000)
        If ApplicationGlobals.g_RegistrationInformation Is Nothing Then
            ' The trial notice shows as the registration loads: the user continues the trial.
            WhenShown(Of Form)(Sub(f) f.Close(), Function(f) f.GetType().Name = "TrialMessageForm")
            SyviRix.ValbeTro.Utilities.LoadRegistrationInformation()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Guard.Dispose()
        _Server.Kill()
        _Server.WaitForExit()
        Directory.Delete(_Drives, True)
    End Sub

#Region " Helpers "

    ''' <summary>The repository's stubs folder, found from this source file's path.</summary>
    Private Shared Function StubsFolder(<CallerFilePath> Optional ByVal sourceFile As String = "") As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(sourceFile), "..", "..", "stubs"))
    End Function

    Private Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    ''' <summary>Closes the next message box, noting its caption.</summary>
    Private Sub AnswerMessageBox()
        WhenShown(Of Form)(Sub(f)
                               _Seen.Add(f.Text)
                               f.Close()
                           End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Sub

    ''' <summary>Clicks a ribbon tool of the import form, as the user does.</summary>
    Private Shared Sub ClickTool(ByVal form As AddCDFromOnlineDataBaseForm, ByVal key As String)
        form.GetType().GetMethod("MainUltraToolbarsManager_ToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form.MainUltraToolbarsManager, New ToolClickEventArgs(form.MainUltraToolbarsManager.Tools(key))})
    End Sub

    Private Shared Function Combo(ByVal form As AddCDFromOnlineDataBaseForm, ByVal key As String) As ComboBoxTool
        Return DirectCast(form.MainUltraToolbarsManager.Tools(key), ComboBoxTool)
    End Function

    ''' <summary>Imports the disc in the drive with the server stand-in, with no form around it.</summary>
    Private Function Import(ByVal driveLetter As Char, ByVal book As SongBookDBDataSet, Optional ByVal server As String = Nothing) As Boolean
        Using importer As New CddbImporter(driveLetter, book, If(server, _Address))
            Return importer.ImportCDData()
        End Using
    End Function

#End Region

    ''' <summary>
    ''' From the open song book's Import From CD: the drive and server lists, Read From CD on the
    ''' disc with two matches (the user picks the first), the user's edits and genre, another disc
    ''' added, then Save and Close merges both discs into the book with new ids.
    ''' </summary>
    <Fact>
    Public Sub ImportFromCDMergesDiscsIntoSongBook()
        Dim main As New MainSongBookDataForm()
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(MainSongBookDataForm).GetMethod("CreateNewDataFile", flags).Invoke(main, Nothing)
        Dim book As SongBookDBDataSet = DirectCast(GetType(MainSongBookDataForm).GetField("_SongBookData", flags).GetValue(main), SongBookDBDataSet)
        Dim oldDisc As SongBookDBDataSet.DiscsRow = book.Discs.AddDiscsRow("", "", "SC1001", "Old Album", Now)
        book.Songs.AddSongsRow("Old Artist", 1, oldDisc, "Old Song", "", Now, "", Nothing, False)
        book.AcceptChanges()
        Dim rock As SongBookDBDataSet.GenreRow = (From g As SongBookDBDataSet.GenreRow In book.Genre Where g.GenreName = "Rock").First()

        Dim drives, servers As String() : drives = Nothing : servers = Nothing
        Dim remarks As String = Nothing
        WhenShown(Of AddCDFromOnlineDataBaseForm)(
            Sub(f)
                drives = Combo(f, "Select CD/DVD Drive").ValueList.ValueListItems.Cast(Of Infragistics.Win.ValueListItem).Select(Function(i) i.DisplayText).ToArray()
                servers = Combo(f, "Select Database").ValueList.ValueListItems.Cast(Of Infragistics.Win.ValueListItem).Select(Function(i) i.DisplayText).ToArray()
                Combo(f, "Select Database").Value = _Address
                Combo(f, "Select CD/DVD Drive").SelectedIndex = 1
                WhenShown(Of SelectCddbQueryResultForm)(Sub(s)
                                                            s.QueryResultBindingSource.Position = 0
                                                            s.SelectButton.PerformClick()
                                                        End Sub)
                ClickTool(f, "Read from CD")
                remarks = f.RemarksTextBox.Text
                ' The user renames the disc and a song, and gives the disc's songs a genre.
                DirectCast(f.DiscsBindingSource.Current, DataRowView)("DiscTitle") = "KH001"
                f.SongsByDiscBindingSource.Position = 3
                DirectCast(f.SongsByDiscBindingSource.Current, DataRowView)("SongTitle") = "Interlude"
                Combo(f, "Change Genre for Disc").Value = rock.GenreID
                ClickTool(f, "AddAnotherDisc")
                Combo(f, "Select CD/DVD Drive").SelectedIndex = 0
                ClickTool(f, "Read from CD")
                ClickTool(f, "Save and Close")
            End Sub)
        GetType(MainSongBookDataForm).GetMethod("ImportFromCD", flags).Invoke(main, Nothing)

        Assert.Equal({"D:", "E:"}, drives)
        Assert.Contains("127.0.0.1:8880", servers)
        Assert.Equal("Release Year: 2011, Genre: Karaoke", remarks)
        Assert.Equal({"1 SC1001 Old Artist - Old Song",
                      "2 KH001 The Loopbacks - Port 8880", "2 KH001 Nora Null - Undefined Love", "2 KH001 Stack & The Overflows - Too Deep",
                      "2 KH001 Various - Interlude", "2 KH001 Nora Null - Segmentation Fault (In My Heart)",
                      "3 Local Host The Loopbacks - Port 8880", "3 Local Host The Loopbacks - Connection Refused",
                      "3 Local Host The Loopbacks - Keep-Alive", "3 Local Host The Loopbacks - 127 Reasons"},
                     From s As SongBookDBDataSet.SongsRow In book.Songs Order By s.SongID Select s.DiscID & " " & s.DiscsRow.DiscTitle & " " & s.ArtistName & " - " & s.SongTitle)
        Assert.Equal(Of Integer)({1, 2, 3, 4, 5, 6, 7, 8, 9, 10}, From s As SongBookDBDataSet.SongsRow In book.Songs Order By s.SongID Select s.SongID)
        Assert.All(From s As SongBookDBDataSet.SongsRow In book.Songs Where s.DiscID = 2, Sub(s) Assert.Equal(rock.GenreID, s.GenreID))
        Assert.True(File.Exists(Path.Combine(_Drives, "E", "karaoke-hits-vol-1.toc.ejected")))
        main.Dispose()
    End Sub

    ''' <summary>
    ''' The mistakes the importer checks for: a drive with no disc, and a disc the server doesn't
    ''' know. Each is told to the user, and nothing is added.
    ''' </summary>
    <Fact>
    Public Sub EmptyDriveAndUnknownDiscAddNothing()
        Dim book As New SongBookDBDataSet()
        IO.File.Move(Path.Combine(_Drives, "D", "loopbacks-local-host.toc"), Path.Combine(_Drives, "D", "loopbacks-local-host.toc.ejected"))
        IO.File.WriteAllText(Path.Combine(_Drives, "E", "karaoke-hits-vol-1.toc"), "150" & vbLf & "20000" & vbLf & "length 600")

        AnswerMessageBox()
        Assert.False(Import("D"c, book))
        AnswerMessageBox()
        Assert.False(Import("E"c, book))

        Assert.Equal({"CD/DVD Drive Not Ready", "No Record Found"}, _Seen)
        Assert.Equal(0, book.Discs.Count)
    End Sub

    ''' <summary>
    ''' A server that can't be reached, and several matches where the user cancels the choice, end
    ''' the import as failed.
    ''' </summary>
    <Fact>
    Public Sub UnreachableServerAndCancelledChoiceFail()
        Dim book As New SongBookDBDataSet()

        AnswerMessageBox()
        Assert.False(Import("D"c, book, "127.0.0.1:" & FreePort()))
        WhenShown(Of SelectCddbQueryResultForm)(Sub(s) s.CancelSelectButton.PerformClick())
        Assert.False(Import("E"c, book))

        Assert.Equal({"Problem Acessing Database Server"}, _Seen)
        Assert.Equal(0, book.Discs.Count)
    End Sub

    ''' <summary>
    ''' A disc whose title the user cleared still lists its songs in the song view, with no title.
    ''' </summary>
    <Fact>
    Public Sub DiscWithoutTitleListsItsSongs()
        Using f As New AddCDFromOnlineDataBaseForm(New SongBookDBDataSet().Genre, 1, 1, "")
            f.Show()
            Assert.True(Import("D"c, f.AddedSongsDatabase))
            DirectCast(f.DiscsBindingSource.Current, DataRowView)("DiscTitle") = DBNull.Value
            DirectCast(f.SongsBindingSource(0), DataRowView)("SongTitle") = "127 Reasons Why"
            Assert.Equal("", f.AllSongsUltraGrid.Rows(0).Cells("DiscTitle").Value)
            ClickTool(f, "Delete")
        End Using
    End Sub

End Class
