Imports System.IO
Imports System.Text
Imports SyviRix.ValbeTro.Data
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Reads a CSV song list row by row into Song values and either adds them to the dataset or merges
''' them into matching discs and tracks. A progress window sized to the file's length is shown while
''' it runs.
''' </summary>
<CLSCompliant(True)> Public Class CSVFileImporter : Implements IDisposable

#Region " CSV File Import "

    ''' <summary>
    ''' Shared with the caller; every imported or merged row lands here.
    ''' </summary>
    Private m_SongBookData As SongBookDBDataSet

    Private m_DisposedValue As Boolean = False        ' To detect redundant calls
    ''' <summary>
    ''' Running estimate of bytes read, reset at the start of each import and fed to the progress
    ''' window.
    ''' </summary>
    Private m_ImportProgress As Integer = 0

#Region " Import Options "

    ''' <summary>
    ''' Names what a CSV column holds; the order of these values in a field list gives the column
    ''' order of the file.
    ''' </summary>
    Friend Enum FieldType
      DiscNumber = 0
      AlbumTitle
      Artist
      SongTitle
      TrackNumber
    End Enum

    ''' <summary>
    ''' Used only for merges: IgnoreNewSongs stops discs and tracks that are not already present
    ''' from being added, and each PreferNew flag lets a non-placeholder CSV value replace a stored
    ''' one.
    ''' </summary>
    Friend Structure MergeOptionsType
      Friend IgnoreNewSongs As Boolean
      Friend PreferNewArtist As Boolean
      Friend PreferNewAlbum As Boolean
      Friend PreferNewSongTitle As Boolean

      ''' <summary>
      ''' Parameter order is ignore, album, artist, title, which differs from the field order above,
      ''' so positional callers must follow this signature.
      ''' </summary>
      Friend Sub New(ByVal ignoreSongs As Boolean, ByVal preferAlbum As Boolean, _
      ByVal preferArtist As Boolean, ByVal preferTitle As Boolean)
        IgnoreNewSongs = ignoreSongs
        PreferNewAlbum = preferAlbum
        PreferNewArtist = preferArtist
        PreferNewSongTitle = preferTitle
      End Sub

    End Structure

    ''' <summary>
    ''' Import always adds songs; Merge updates existing discs and tracks and adds the rest only if
    ''' allowed.
    ''' </summary>
    Friend Enum ImportOperationType
      [Import] = 0
      Merge
    End Enum

#End Region


    Friend Sub New(ByVal songBookData As SongBookDBDataSet)
      m_SongBookData = songBookData
    End Sub


#Region " CSV File Import Functions "

    ''' <summary>
    ''' One parsed CSV row; DiscNumber is matched against a disc's DiscTitle, and TrackNumber is 0
    ''' when the column is absent or not numeric.
    ''' </summary>
    Friend Structure Song
      Friend DiscNumber As String
      Friend TrackNumber As Integer
      Friend AlbumTitle As String
      Friend ArtistName As String
      Friend SongTitle As String

      Friend Sub New(ByVal disc As String, ByVal track As Integer, ByVal album As String, _
      ByVal artist As String, ByVal title As String)
        DiscNumber = disc
        TrackNumber = track
        AlbumTitle = album
        ArtistName = artist
        SongTitle = title
      End Sub

    End Structure


    ''' <summary>
    ''' Imports only when the dialog returns OK, using its file name, field order, operation and
    ''' merge options.
    ''' </summary>
    Friend Sub BeginImportProcess()
      Using dialog As New CsvFileImportForm

        If dialog.ShowDialog() = DialogResult.OK Then
          ImportOrMergeFromCsvFile(dialog.CsvFileName, dialog.FieldOrder, _
          dialog.ImportOperation, dialog.MergeOptions)
        End If
      End Using
    End Sub

    ''' <summary>
    ''' Stops at the first bad line; rows processed before it stay in the dataset, and the user sees
    ''' one message listing the likely causes.
    ''' </summary>
    Friend Sub ImportOrMergeFromCsvFile(ByVal csvFile As String, ByVal fields As List(Of FieldType), _
    ByVal operation As ImportOperationType, ByVal options As MergeOptionsType)

      ' Thrown before the progress window opens, and this is the only failure here that reaches
      ' the caller rather than the message box.
      If Not My.Computer.FileSystem.FileExists(csvFile) Then
        Throw New FileNotFoundException( _
        "CSV File not found.  Import cannot continue.", csvFile)
      End If

      m_ImportProgress = 0

      Using progressBar As FileProcessing.StatusMessenger = _
          GetInitializedProgressBar(GetFileLength(csvFile))

        Try
          Using parser As New TextFieldParser(csvFile)

            parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited    ' comma delimited
            parser.SetDelimiters(",")                     ' comma delimited
            parser.HasFieldsEnclosedInQuotes = True       ' fields are enclosed in quotes
            parser.TrimWhiteSpace = True                  ' delete leading/trailing spaces

            Dim row() As String
            Dim song As Song

            ' The first line is read and discarded without parsing, so a file without a header row
            ' loses its first song.
            parser.ReadLine()                             ' Skip the first line (should be fields)

            While Not parser.EndOfData
              Try
                row = parser.ReadFields()

                ' Each of these checks throws into the outer handler, so one blank line ends the
                ' whole import.
                If row.Length = 0 Then
                  Throw New System.ApplicationException("A line was empty during the CSV import process.")
                End If

                If row.Length = 1 AndAlso String.IsNullOrEmpty(row(0)) Then
                  Throw New System.ApplicationException("A line contained only one empty entry during the CSV import process.")
                End If

                ' A row needs at least one column per requested field, so three fields against a
                ' two-column row stop the import; extra columns are ignored.
                If fields.Count > row.Length Then
                  Throw New System.ApplicationException( _
                  "Number of desired import fields exceeded the number of actual import fields during a CSV import.")
                End If

                ' Extract the information needed for import to a song object
                song = ExtractSongData(row, fields)
                ImportOrMergeSong(song, m_SongBookData, operation, options)

                ' Update the progress monitor
                UpdateProgress(row, progressBar)

              Catch ex As MalformedLineException
                ' Wraps the parser error with the approximate byte position; the outer handler
                ' then catches it like any other failure.
                Throw New MalformedLineException( _
                 String.Format("MalformedLineException occured on an CSV Import after approximately {0} of {1} bytes.", _
                 progressBar.FilesProcessed, progressBar.TotalFiles), ex)
              End Try

            End While

          End Using
        Catch ex As Exception
          Dim message As New System.Text.StringBuilder

          message.AppendFormat("The file '{0}' cannot be imported for one of the following reasons:", _
          System.IO.Path.GetFileName(csvFile))
          message.AppendLine() : message.AppendLine()
          message.AppendLine("(1) The file may not be a Comma Separated Value (CSV) file.  You cannot import Microsoft Excel (or other) spreadsheets directly without first saving them as a CSV file.")
          message.AppendLine()
          message.AppendLine("(2) The field order you specified does not match the CSV file in a way that prevents import.  Be sure the field order you specify matches each line in your CSV file.")
          message.AppendLine()
          message.AppendLine("(3) The file should have importable data on each line.  Blank or empty lines must be removed from the file before attempting to import it.")

          MessageBox.Show(message.ToString, "Cannot Import", _
          MessageBoxButtons.OK, MessageBoxIcon.Error)
          ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, _
          "Exception occured during the CSV Import Process.")
          ' The outer Using still closes the progress window on this exit.
          Exit Sub
        End Try

      End Using

    End Sub

    ''' <summary>
    ''' Rows with an empty disc number are skipped; all others go to ImportSong or MergeSong
    ''' depending on the operation.
    ''' </summary>
    Friend Shared Sub ImportOrMergeSong(ByVal song As Song, ByVal songDataBase As SongBookDBDataSet, _
    ByVal operation As ImportOperationType, ByVal options As MergeOptionsType)

      If Not String.IsNullOrEmpty(song.DiscNumber) Then
        If operation = ImportOperationType.Import Then
          ImportSong(song, songDataBase)
        Else
          MergeSong(song, songDataBase, options)
        End If
      End If

    End Sub

    ''' <summary>
    ''' Maps columns to fields by position: the first field reads column 0, the second column 1, and
    ''' so on. With fields DiscNumber, TrackNumber, SongTitle and the row "SC101","03","Hello", the
    ''' song gets disc "SC101", track 3 and title "Hello". Artist and album keep the placeholder
    ''' settings.
    ''' </summary>
    Friend Shared Function ExtractSongData(ByVal csvFileRow() As String, _
    ByVal fields As List(Of FieldType)) As Song

      Dim artist As String = My.MySettings.Default.NoArtistString
      Dim title As String = My.MySettings.Default.NoSongString
      Dim album As String = My.MySettings.Default.NoAlbumString
      Dim discNumber As String = My.MySettings.Default.NoDiscString
      Dim trackNumber As Integer = 0
      Dim rowPosition As Integer = 0

      For Each type As FieldType In fields
        If rowPosition < csvFileRow.Length Then
          Select Case type
            Case FieldType.DiscNumber
              discNumber = csvFileRow(rowPosition)
            Case FieldType.TrackNumber
              ' A non-numeric track such as "A1" becomes 0.
              If Not Integer.TryParse(csvFileRow(rowPosition), trackNumber) Then
                trackNumber = 0
              End If
            Case FieldType.AlbumTitle
              album = csvFileRow(rowPosition)
            Case FieldType.Artist
              artist = csvFileRow(rowPosition)
            Case FieldType.SongTitle
              title = csvFileRow(rowPosition)
          End Select

          rowPosition += 1
        End If
      Next

      Dim result As New Song(discNumber, trackNumber, album, artist, title)
      Return result

    End Function

    ''' <summary>
    ''' Looks the disc up by a DiscTitle equal to the CSV disc number and creates the disc the first
    ''' time it is seen, so later rows with that number join it. The song is always added, with no
    ''' check for an existing track.
    ''' </summary>
    Private Shared Sub ImportSong(ByVal song As Song, ByVal songDataBase As SongBookDBDataSet)

      Dim disc As SongBookDBDataSet.DiscsRow = _
        songDataBase.Discs.FindByDiscTitle(song.DiscNumber)

      If disc Is Nothing Then
        Dim discID As Integer = AddAndLoadNewDiscRow(song, songDataBase)
        AddAndLoadNewSongRow(song, songDataBase, discID)
      Else
        AddAndLoadNewSongRow(song, songDataBase, disc.DiscID)
      End If

    End Sub

    ''' <summary>
    ''' For an existing disc, merges the album title, then looks the track up by DiscID and
    ''' TrackNumber and merges it; unknown discs and tracks are added unless IgnoreNewSongs is set.
    ''' </summary>
    Private Shared Sub MergeSong(ByVal song As Song, ByVal songDataBase As SongBookDBDataSet, _
    ByVal options As MergeOptionsType)

      Dim disc As SongBookDBDataSet.DiscsRow = _
      songDataBase.Discs.FindByDiscTitle(song.DiscNumber)

      If disc Is Nothing Then
        If Not options.IgnoreNewSongs Then
          ImportSong(song, songDataBase)
        End If
      Else
        MergeDisc(song, disc, options)

        Dim currentSong As SongBookDBDataSet.SongsRow = _
          songDataBase.Songs.FindByDiscIDAndTrackNumber(disc.DiscID, song.TrackNumber)

        If currentSong Is Nothing Then
          If Not options.IgnoreNewSongs Then
            AddAndLoadNewSongRow(song, songDataBase, disc.DiscID)
          End If
        Else
          MergeSong(song, currentSong, options)
        End If

      End If

    End Sub

    ''' <summary>
    ''' A field is overwritten when the stored value is the placeholder, or when its PreferNew
    ''' option is on and the CSV value is not the placeholder. For example, a stored real artist
    ''' stays unless PreferNewArtist is set and the CSV gives a real name.
    ''' </summary>
    Private Shared Sub MergeSong(ByVal song As Song, ByVal songRow As SongBookDBDataSet.SongsRow, _
    ByVal mergeOptions As MergeOptionsType)

      If songRow.ArtistName.Equals(My.MySettings.Default.NoArtistString) OrElse _
        (mergeOptions.PreferNewArtist AndAlso _
        Not song.ArtistName.Equals(My.MySettings.Default.NoArtistString)) Then

        songRow.ArtistName = song.ArtistName
      End If

      If songRow.SongTitle.Equals(My.MySettings.Default.NoSongString) OrElse _
        (mergeOptions.PreferNewSongTitle AndAlso _
        Not song.SongTitle.Equals(My.MySettings.Default.NoSongString)) Then

        songRow.SongTitle = song.SongTitle
      End If

    End Sub

    ''' <summary>
    ''' Applies the same placeholder rule to the disc's album title.
    ''' </summary>
    Private Shared Sub MergeDisc(ByVal song As Song, ByVal discRow As SongBookDBDataSet.DiscsRow, _
    ByVal mergeOptions As MergeOptionsType)

      If discRow.AlbumTitle.Equals(My.MySettings.Default.NoAlbumString) OrElse _
        (mergeOptions.PreferNewAlbum AndAlso _
        Not song.AlbumTitle.Equals(My.MySettings.Default.NoAlbumString)) Then

        discRow.AlbumTitle = song.AlbumTitle
      End If

    End Sub


    Private Shared Function AddAndLoadNewDiscRow(ByVal song As Song, _
    ByVal songDataBase As SongBookDBDataSet) As Integer

      Dim newDiscRow As SongBookDBDataSet.DiscsRow = songDataBase.Discs.NewDiscsRow
      newDiscRow.DiscTitle = song.DiscNumber
      newDiscRow.AlbumTitle = song.AlbumTitle
      songDataBase.Discs.Rows.Add(newDiscRow)

      ' Returned so the caller can link the first song to the new disc.
      Return newDiscRow.DiscID

    End Function

    Private Shared Sub AddAndLoadNewSongRow(ByVal song As Song, ByVal songDataBase As SongBookDBDataSet, _
    ByVal discID As Integer)

      Dim newSongRow As SongBookDBDataSet.SongsRow = songDataBase.Songs.NewSongsRow
      newSongRow.DiscID = discID
      newSongRow.ArtistName = song.ArtistName
      newSongRow.SongTitle = song.SongTitle
      newSongRow.TrackNumber = song.TrackNumber
      songDataBase.Songs.Rows.Add(newSongRow)

    End Sub

#End Region

#Region " File Processing Status Update"
    ''' <summary>
    ''' Shown at once, with the file's byte length as the total work.
    ''' </summary>
    Friend Function GetInitializedProgressBar(ByVal totalWork As Long) _
     As FileProcessing.StatusMessenger

      Dim bar As New FileProcessing.StatusMessenger(CInt(totalWork))
      bar.UpdateMessage("Please wait... Importing...")
      bar.Show()

      Return bar
    End Function

    ''' <summary>
    ''' Estimates the bytes this row took: the field lengths, plus 2 for the quotes assumed around
    ''' any value containing a space, plus one comma between fields. The row "SC101","3","My Song"
    ''' adds 5+1+7, then 2, then 2 commas, for 17.
    ''' </summary>
    Friend Sub UpdateProgress(ByVal csvFileRow() As String, _
    ByVal progressBar As FileProcessing.StatusMessenger)
      For Each value As String In csvFileRow
        m_ImportProgress += value.Length
        If value.Contains(" ") Then
          m_ImportProgress += 2
        End If
      Next

      m_ImportProgress += (csvFileRow.Length - 1)
      UpdateProgress(m_ImportProgress, progressBar)
    End Sub

    Friend Sub UpdateProgress(ByVal progress As Integer, ByVal progressBar As FileProcessing.StatusMessenger)
      progressBar.UpdateProgress(progress)
    End Sub

    Friend Function GetFileLength(ByVal csvFile As String) As Long
      Dim dbInfo As New IO.FileInfo(csvFile)
      Return dbInfo.Length
    End Function
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

#Region " IDisposable Support "

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      ' There is nothing to release; only the flag is set.
      If Not Me.m_DisposedValue Then
      End If
      Me.m_DisposedValue = True
    End Sub

#End Region

#End Region

  End Class
