Imports SyviRix.Freedb
Imports SyviRix.CDServices
Imports SyviRix.ValbeTro.Data

''' <summary>
''' Reads one CD from the drive given at construction, asks the freedb helper for its record, and
''' adds a disc row plus one song row per track to the supplied dataset. Disposing it releases the
''' opened drive.
''' </summary>
Public Class CddbImporter : Implements IDisposable

  ''' <summary>
  ''' Created in ConfigureCddb by both constructors, so it is never Nothing when an import runs;
  ''' Dispose only drops the reference.
  ''' </summary>
  Private m_Cddb As Freedb.FreedbHelper
  Private m_disposed As Boolean = False
  Private m_DriveLetter As Char
  ''' <summary>
  ''' Opened by LoadCD on each import and kept until the next import or Dispose, because the
  ''' query is built from this drive's disc.
  ''' </summary>
  Private m_Drive As CDDrive
  ''' <summary>
  ''' Receives the new Discs and Songs rows; the caller owns the dataset and any saving of it.
  ''' </summary>
  Private m_SongBookDataBase As SyviRix.ValbeTro.Data.SongBookDBDataSet

#Region " Constructors "
  ''' <summary>
  ''' Uses the helper's default server; the overload below picks a server by name instead.
  ''' </summary>
  Friend Sub New(ByVal driveLetter As Char, _
  ByVal database As SyviRix.ValbeTro.Data.SongBookDBDataSet)

    ConfigureCddb()
    m_DriveLetter = driveLetter
    m_SongBookDataBase = database
  End Sub

  Friend Sub New(ByVal driveLetter As Char, _
  ByVal database As SyviRix.ValbeTro.Data.SongBookDBDataSet, _
  ByVal serverName As String)

    ' ConfigureCddb has to run first, because it creates the helper whose default site is set
    ' here.
    ConfigureCddb()
    m_Cddb.SetDefaultSiteAddress(serverName)
    m_DriveLetter = driveLetter
    m_SongBookDataBase = database
  End Sub
#End Region

#Region " Import Process "
  ''' <summary>
  ''' Returns False when LoadCD fails, the server cannot be reached or reports no record or an
  ''' unsuccessful code, the user cancels the choice of matches, or the chosen record cannot be
  ''' read; nothing is queried unless the drive opened and reported ready.
  ''' </summary>
  Friend Function ImportCDData() As Boolean
    Cursor.Current = Cursors.WaitCursor

    ApplicationGlobals.g_EventLogger.AddEntry( _
    String.Format("Begin CDDB Data Import from CD in the {0}: drive...", _
    m_DriveLetter))

    If LoadCD() Then

      Try
        ' The query string is taken from the loaded disc and is what identifies the CD to the
        ' server.
        Dim query As String = m_Drive.GetCDDBQuery
        Dim result As QueryResult = Nothing
        Dim multipleMatches As QueryResultCollection = Nothing

        Dim cddbResponseCode As String = String.Empty

        Try
          ' Query fills either result or multipleMatches, depending on the code it returns, so
          ' each case below reads only the variable that belongs to its code.
          cddbResponseCode = m_Cddb.Query(query, result, multipleMatches)

          ApplicationGlobals.g_EventLogger.AddEntry( _
          String.Format("CDDB query complete.  Server returned a {0} code.", _
          cddbResponseCode))

          Select Case cddbResponseCode
            ' Codes 210 and 211 are handled as several or inexact matches: the user picks one
            ' from the list, and cancelling only logs the choice without adding anything.
            Case "210", "211"
              Dim dlg As New SelectCddbQueryResultForm(multipleMatches)
              If dlg.ShowDialog() = DialogResult.OK Then
                If Not ReadQueryResult(dlg.SelectedQueryResult) Then Return False
              Else
                ApplicationGlobals.g_EventLogger.AddEntry( _
                "Multiple matches or less than exact match found, user canceled.")
                Return False
              End If
            ' 200 is handled as the single exact match and is read straight from result.
            Case "200"
              If Not ReadQueryResult(result) Then Return False
            ' 202 is handled as no record for this disc, and the user is pointed to another
            ' server.
            Case "202"
              Dim message As New System.Text.StringBuilder
              message.AppendLine( _
              String.Concat(m_Cddb.MainSite.SiteAddress, _
              " does not have a record for this CD.  You may have success with a different database server."))
              MessageBox.Show(message.ToString, "No Record Found", _
              MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
              ApplicationGlobals.g_EventLogger.AddEntry( _
              String.Format("No match was found for the current CD on the {0} server.", _
              m_Cddb.MainSite.SiteAddress))
              Return False
            Case Else
              Dim message As New System.Text.StringBuilder
              message.AppendLine( _
              String.Format("The {0} server returned an unsuccessful ({1}) code.  You may have success with a different database server.", _
              m_Cddb.MainSite.SiteAddress, cddbResponseCode))
              MessageBox.Show(message.ToString, "Query Unsuccessful", _
              MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
              ApplicationGlobals.g_EventLogger.AddEntry( _
              String.Format("Query for the current CD on the {0} server was NOT successful.", _
              m_Cddb.MainSite.SiteAddress))
              Return False
          End Select

        Catch ex As Net.WebException
          Dim message As New System.Text.StringBuilder
          message.AppendFormat("There was a problem accessing the {0} server.  " & _
          "The server may be temporarily unavailable.  Please try another server.", _
          m_Cddb.MainSite.SiteAddress) : message.AppendLine()
          message.AppendLine()
          ' Shows "(outer message)" alone, or "(outer message) - (inner message)" when the
          ' WebException wraps another exception.
          message.AppendFormat("({0}){1}", ex.Message, _
          If(ex.InnerException Is Nothing, String.Empty, _
          String.Format(" - ({0})", ex.InnerException.Message))) : message.AppendLine()
          MessageBox.Show(message.ToString, "Problem Acessing Database Server", _
          MessageBoxButtons.OK)
          Return False
        Catch ex As Exception
          Utilities.ReportException(ex, _
          String.Format("An error occured while accessing the {0} server to retrieve data.  The server may be temporarily unavailable.", _
          m_Cddb.MainSite.SiteAddress), "Problem Accessing Database Server", Nothing, "")
          Return False
        End Try

      Catch ex As Exception
        Utilities.ReportException(ex, _
        String.Format("Drive {0}: is not ready or cannot read CD.", _
        m_DriveLetter), "Problem Reading CD/DVD Drive", Nothing, "")
        Return False
      Finally
        ' Runs on every exit from this Try, including the Return statements inside it, so the
        ' wait cursor is cleared once the drive has loaded.
        Cursor.Current = Cursors.Arrow
      End Try

      Return True

    End If

    Return False
  End Function
  ''' <summary>
  ''' Fetches the full record for one match and hands it to ProcessCDEntry; any exception from the
  ''' helper is rethrown, so ImportCDData's handler reports it.
  ''' </summary>
  Private Function ReadQueryResult(ByVal result As QueryResult) As Boolean
    Dim entry As CDEntry = Nothing
    Dim readResult As String

    Try
      ApplicationGlobals.g_EventLogger.AddEntry( _
      String.Format("Beginning request for detailed record from the {0} server...", _
      m_Cddb.MainSite.SiteAddress))

      readResult = m_Cddb.Read(result, entry)

      ApplicationGlobals.g_EventLogger.AddEntry( _
      String.Format("Read complete.  {0} server returned the {1} code.", _
      m_Cddb.MainSite.SiteAddress, readResult))

      ' Only 210 is treated as a successful read; any other code shows a message and returns
      ' False, which ImportCDData passes on.
      If readResult = "210" Then
        ProcessCDEntry(entry)
      Else
        Dim message As New System.Text.StringBuilder
        message.AppendFormat("The {0} server returned an unsuccessful ({1}) code and was unable to read the result of the query from the server.  You may have success with a different database server.", _
        m_Cddb.MainSite.SiteAddress, readResult)
        MessageBox.Show(message.ToString, "Query Unsuccessful", _
        MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        ApplicationGlobals.g_EventLogger.AddEntry( _
        String.Format("Read request for the current CD on the {0} server was NOT successful.", _
        m_Cddb.MainSite.SiteAddress))
        Return False
      End If

    Catch ex As System.Exception
      Throw
    End Try

    Return True
  End Function
  ''' <summary>
  ''' Adds the comma only when both parts exist: year "1999" with genre "rock" gives "Release
  ''' Year: 1999, Genre: rock", year alone gives "Release Year: 1999", and neither gives an empty
  ''' string.
  ''' </summary>
  Private Function GetDiscRemarks(ByVal entry As SyviRix.Freedb.CDEntry) As String
    Dim results As New System.Text.StringBuilder

    If Not String.IsNullOrEmpty(entry.Year) Then
      results.AppendFormat("Release Year: {0}", CStr(entry.Year))
      If Not String.IsNullOrEmpty(entry.Genre) Then
        results.Append(", ")
      End If
    End If

    If Not String.IsNullOrEmpty(entry.Genre) Then
      results.AppendFormat("Genre: {0}", CStr(entry.Genre))
    End If

    Return results.ToString

  End Function
  ''' <summary>
  ''' Adds one disc row, then one song row per track in enumeration order, each linked to the disc
  ''' through its DiscID.
  ''' </summary>
  Private Sub ProcessCDEntry(ByVal entry As CDEntry)

    ApplicationGlobals.g_EventLogger.AddEntry("Adding disc record to the temporary database...")

    Dim disc As SongBookDBDataSet.DiscsRow = m_SongBookDataBase.Discs.NewDiscsRow
    disc.AlbumTitle = entry.Title.Trim
    disc.DiscTitle = entry.Title.Trim
    disc.CreatedDate = Now
    disc.Remarks = GetDiscRemarks(entry)

    ' The disc row is added before any song, so the songs' DiscID refers to a row already in the
    ' Discs table.
    m_SongBookDataBase.Discs.AddDiscsRow(disc)

    Dim track As Freedb.Track
    ' Track numbers are counted from 1 in the order the tracks are enumerated, so the third
    ' track read gets TrackNumber 3.
    Dim i As Integer = 1
    Dim song As SongBookDBDataSet.SongsRow
    Dim trackEnumerator As Freedb.ITrackEnumerator = entry.Tracks.GetEnumerator

    While trackEnumerator.MoveNext
      track = trackEnumerator.Current

      song = m_SongBookDataBase.Songs.NewSongsRow
      song.DiscID = disc.DiscID
      song.CreatedDate = Now
      song.TrackNumber = i
      ' A per-track artist, when the helper extracted one, overrides the album artist; otherwise
      ' every song gets the album's artist.
      If track.ExtractedArtist Is Nothing Then
        song.ArtistName = entry.Artist.Trim
      Else
        song.ArtistName = track.ExtractedArtist.Trim
      End If

      ' Same rule for titles: the extracted title wins, otherwise the track's raw title is used.
      If track.ExtractedTitle Is Nothing Then
        song.SongTitle = track.Title.Trim
      Else
        song.SongTitle = track.ExtractedTitle.Trim
      End If

      m_SongBookDataBase.Songs.AddSongsRow(song)

      i += 1
    End While

    ApplicationGlobals.g_EventLogger.AddEntry( _
    String.Format("DiscID {0} added to the temporary database.", disc.DiscID))

  End Sub
#End Region

  ''' <summary>
  ''' Each failed check shows a message, logs it and returns False, so ImportCDData never queries
  ''' an unopened or unready drive.
  ''' </summary>
  Private Function LoadCD() As Boolean

    ' A new drive object is created on every call and kept in m_Drive for the query that
    ' follows.
    If Not m_Drive Is Nothing Then
      m_Drive.Dispose()
    End If
    m_Drive = New CDDrive

    If Not m_Drive.Open(m_DriveLetter) Then
      Dim message As New System.Text.StringBuilder
      message.AppendLine( _
      String.Format("Unable to access the {0}: drive.  Please ensure the drive is properly connected and a CD is properly inserted.", _
      m_DriveLetter))
      MessageBox.Show(message.AppendLine.ToString, "Unable to Access CD/DVD Drive", _
      MessageBoxButtons.OK, MessageBoxIcon.Error)
      ApplicationGlobals.g_EventLogger.AddEntry( _
      String.Format("Unable to access the {0}: CD/DVD drive!", m_DriveLetter))
      Return False
    End If

    If Not m_Drive.IsCDReady Then
      Dim message As New System.Text.StringBuilder
      message.AppendLine( _
      String.Format("The {0}: drive is not ready.  Please ensure the drive is properly connected and a CD is properly inserted.", _
      m_DriveLetter))
      MessageBox.Show(message.AppendLine.ToString, "CD/DVD Drive Not Ready", _
      MessageBoxButtons.OK, MessageBoxIcon.Error)
      ApplicationGlobals.g_EventLogger.AddEntry( _
      String.Format("The {0}: drive is not ready!", m_DriveLetter))
      Return False
    End If

    ' Load, refresh and unlock run only after the drive opened and reported ready.
    m_Drive.LoadCD()
    m_Drive.Refresh()
    m_Drive.UnLockCD()

    Return True

  End Function

  ''' <summary>
  ''' Identifies this client to the server with the registered user's name and the application's
  ''' company, product and version.
  ''' </summary>
  Private Sub ConfigureCddb()
    m_Cddb = New SyviRix.Freedb.FreedbHelper

    ' Spaces become underscores in the user name and are removed from the host and client names,
    ' so each value stays one space-free word.
    m_Cddb.UserName = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.Name.Replace(" ", "_")
    m_Cddb.Hostname = My.Application.Info.CompanyName.Replace(" ", String.Empty)
    m_Cddb.ClientName = My.Application.Info.ProductName.Replace(" ", String.Empty)
    m_Cddb.Version = My.Application.Info.Version.ToString
  End Sub

#Region " IDisposable Support "

  ''' <summary>
  ''' Does its cleanup only on the first call; later calls just set the flag again. The drive is
  ''' disposed, while the helper is only released.
  ''' </summary>
  Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
    If Not m_disposed Then
      If disposing Then
        If Not m_Cddb Is Nothing Then
          m_Cddb = Nothing
        End If

        If Not m_Drive Is Nothing Then
          m_Drive.Dispose()
        End If

      End If

    End If
    m_disposed = True
  End Sub

#Region " IDisposable Support "
  ' Do not change or add Overridable to these methods.
  ' Put cleanup code in Dispose(ByVal disposing As Boolean).
  Public Overloads Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

#End Region

#End Region

End Class

''' <summary>
''' Pairs a drive letter with its colon form: New("E"c) gives Drive "E:" and DriveLetter "E".
''' </summary>
Structure CDDevice
  Private m_drive As String
  Private m_driveLetter As Char

  Public Property Drive() As String
    Get
      Return m_drive
    End Get
    Set(ByVal value As String)
      m_drive = value
    End Set
  End Property

  Public Property DriveLetter() As Char
    Get
      Return m_driveLetter
    End Get
    Set(ByVal value As Char)
      m_driveLetter = value
    End Set
  End Property

  Public Sub New(ByVal letter As Char)
    Drive = String.Format("{0}:", letter)
    DriveLetter = letter
  End Sub

End Structure
