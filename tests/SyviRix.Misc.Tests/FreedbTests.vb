' Runs the CDDB client against a local python3 server started from cddb_server.py, with query
' strings that CDDrive computes from table-of-contents files. Each test gets its own instance, so
' the field initializers start a fresh server on a free port and pick a fresh temporary drives
' folder, and Dispose ends the server and removes that folder.
Imports System.Linq
Imports System.Net
Imports SyviRix.CDServices
Imports SyviRix.Freedb

''' <summary>
''' The CDDB client against the CDDB server stand-in and its shipped records, with queries computed
''' by the CD drive stand-in from table-of-contents files.
''' </summary>
Public Class FreedbTests
  Implements IDisposable

  Private _Server As New LocalServer("""" & LocalServer.RepositoryPath("stubs/CddbServer/cddb_server.py") & """ --port {0}")
  ''' <summary>
  ''' Unique folder under the temp path; only QueryOf creates it, which is why Dispose checks that
  ''' it exists.
  ''' </summary>
  Private _Drives As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())

  Public Sub Dispose() Implements IDisposable.Dispose
    Me._Server.Dispose()
    If Directory.Exists(Me._Drives) Then Directory.Delete(Me._Drives, True)
  End Sub

  ''' <summary>
  ''' Puts a disc with this table of contents into drive T and returns its CDDB query string.
  ''' </summary>
  Private Function QueryOf(ByVal toc As String) As String
    Directory.CreateDirectory(Path.Combine(Me._Drives, "T"))
    IO.File.WriteAllText(Path.Combine(Me._Drives, "T", "disc.toc"), toc)
    ' Points CDDrive at the drives folder before the drive is created and opened, so letter T
    ' resolves to the disc.toc written above.
    Environment.SetEnvironmentVariable(CDDrive.DrivesFolderVariable, Me._Drives)
    Using drive As New CDDrive
      Assert.True(drive.Open("T"c))
      Return drive.GetCDDBQuery()
    End Using
  End Function

  Private Function NewHelper() As FreedbHelper
    Dim helper As New FreedbHelper
    helper.UserName = "tester"
    helper.Hostname = "SyviRix"
    helper.ClientName = "SyviRix.Misc.Tests"
    helper.Version = "1.0"
    ' All four hello words are set, so none goes out as "unknown", and every command goes to this
    ' test's server.
    helper.SetDefaultSiteAddress(Me._Server.Address)
    Return helper
  End Function

  Private Shared Function TrackList(ByVal entry As CDEntry) As List(Of Track)
    TrackList = New List(Of Track)
    ' TrackCollection hands out an ITrackEnumerator, stepped here with MoveNext and Current to
    ' collect the tracks in order.
    Dim tracks As ITrackEnumerator = entry.Tracks.GetEnumerator()
    While tracks.MoveNext()
      TrackList.Add(tracks.Current)
    End While
  End Function

  <Fact>
  Public Sub OneMatchIsReadIntoAnEntry()
    Dim result As QueryResult = Nothing
    Dim results As QueryResultCollection = Nothing
    Dim helper As FreedbHelper = NewHelper()

    Assert.Equal("200", helper.Query(QueryOf("150" & vbLf & "17882" & vbLf & "34567" & vbLf & "52000" & vbLf & "length 895"), result, results))
    Assert.Equal("2b037d04", result.Discid)
    Assert.Equal("The Loopbacks", result.Artist)

    Dim entry As CDEntry = Nothing
    ' Read sends the match's category and disc id; code 210 means the xmcd record followed and was
    ' parsed into the entry.
    Assert.Equal("210", helper.Read(result, entry))
    Assert.Equal("Local Host", entry.Title)
    Assert.Equal("2009", entry.Year)
    Assert.Equal("Rock", entry.Genre)
    Assert.Equal(New String() {"Port 8880", "Connection Refused", "Keep-Alive", "127 Reasons"}, TrackList(entry).ConvertAll(Function(t) t.Title))
  End Sub

  <Fact>
  Public Sub SeveralMatchesAreListed()
    Dim result As QueryResult = Nothing
    Dim results As QueryResultCollection = Nothing

    Assert.Equal("210", NewHelper().Query(QueryOf(IO.File.ReadAllText(LocalServer.RepositoryPath("stubs/CDServices/Drives/E/karaoke-hits-vol-1.toc"))), result, results))
    Assert.Null(result)
    ' Matches keep the order of the server's lines, so results(1) is the soundtrack match.
    Assert.Equal(New String() {"misc", "soundtrack"}, results.Select(Function(r) r.Category))
    Assert.Equal("Various Artists", results(1).Artist)
  End Sub

  <Fact>
  Public Sub UnknownDiscHasNoMatch()
    Dim result As QueryResult = Nothing
    Dim results As QueryResultCollection = Nothing

    Assert.Equal("202", NewHelper().Query(QueryOf("150" & vbLf & "20000" & vbLf & "length 600"), result, results))
    Assert.Null(result)
    ' Query clears both outputs first, so code 202 leaves them Nothing.
    Assert.Null(results)
  End Sub

  <Fact>
  Public Sub ServerThatIsDownRaisesWebException()
    Dim result As QueryResult = Nothing
    Dim results As QueryResultCollection = Nothing
    Dim helper As FreedbHelper = NewHelper()
    ' The port was free when FreePort checked it and nothing is started on it, so the download
    ' cannot connect.
    helper.SetDefaultSiteAddress("127.0.0.1:" & LocalServer.FreePort())

    Assert.Throws(Of WebException)(Function() helper.Query("02000302 2 150 300 5", result, results))
  End Sub

  <Fact>
  Public Sub ArtistSlashTitleTracksAreSplit()
    Dim result As QueryResult = Nothing
    Dim results As QueryResultCollection = Nothing
    Dim entry As CDEntry = Nothing
    Dim helper As FreedbHelper = NewHelper()
    helper.Query(QueryOf(IO.File.ReadAllText(LocalServer.RepositoryPath("stubs/CDServices/Drives/E/karaoke-hits-vol-1.toc"))), result, results)

    Assert.Equal("210", helper.Read(results(0), entry))
    Dim tracks As List(Of Track) = TrackList(entry)
    ' The third track's title holds " / " and is split; the fourth track's holds none, so both of
    ' its extracted values stay Nothing.
    Assert.Equal("Stack & The Overflows", tracks(2).ExtractedArtist)
    Assert.Equal("Too Deep", tracks(2).ExtractedTitle)
    Assert.Null(tracks(3).ExtractedArtist)
    Assert.Null(tracks(3).ExtractedTitle)
    Assert.Equal("Segmentation Fault (In My Heart)", tracks(4).ExtractedTitle)
  End Sub

End Class
