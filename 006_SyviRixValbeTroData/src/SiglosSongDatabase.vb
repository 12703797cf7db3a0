Option Strict On
Option Explicit On
Imports SyviRix.FileProcessing

Partial Public Class SiglosSongDatabase


#Region " ToSongBookDBDataSet "

    ''' <summary>
    ''' Builds a new songbook DataSet from the Song rows, making or reusing one disc per song folder
    ''' and adding each song to it. Disc and song ids start at the given seeds, so the result can
    ''' be merged into a song book whose ids lie below them.
    ''' </summary>
    Public Function ToSongBookDBDataSet(ByVal discIDSeed As Integer, ByVal songIDSeed As Integer) As SongBookDBDataSet
        Dim songBookDB As New SongBookDBDataSet()
        songBookDB.Discs.DiscIDColumn.AutoIncrementSeed = discIDSeed
        songBookDB.Songs.SongIDColumn.AutoIncrementSeed = songIDSeed

        ' The progress window is sized to the row count and advanced once per row, so its steps
        ' end exactly at the last song; Using disposes it even if a row throws.
        Using statusMessenger As New StatusMessenger(Song.Count, "Please wait... Importing data...")

            statusMessenger.Show()

            For Each siglosRow As Data.SiglosSongDatabase.SongRow In Song
                ' A disc is matched by folder name and full folder path, and the exported DiscID
                ' value is stored as the disc's album title.
                Dim discID As Integer = AddDiscToSongBookDB(songBookDB, GetDiscTitleFromPath(siglosRow.File), siglosRow.DiscID, GetRootPath(siglosRow.File))
                Dim trackNumber As Integer = 0
                ' A failed parse, such as "A3", empty or Nothing, leaves trackNumber at 0, which
                ' means no track number.
                Integer.TryParse(siglosRow.TrackNo, trackNumber)
                ' Rows with no positive disc ID are skipped, but progress still advances for them.
                If discID > 0 Then
                    AddSongToSongBookDB(songBookDB, discID, siglosRow.Artist, siglosRow.Title, trackNumber, GetFileNameFromPath(siglosRow.File), siglosRow.File)
                End If
                statusMessenger.UpdateProgress()
            Next siglosRow

        End Using

        Return songBookDB
    End Function

#End Region

#Region " ToSongBookDBDataSet - Helper Functions "

    ''' <summary>
    ''' Null, empty, or any character from GetInvalidPathChars makes the path invalid, so the
    ''' helpers below return fallbacks instead of letting IO.Path throw.
    ''' </summary>
    Private Function IsPathValid(ByVal songPath As String) As Boolean
        If String.IsNullOrEmpty(songPath) Then
            Return False
        Else
            For Each invalidChar As Char In IO.Path.GetInvalidPathChars
                If songPath.Contains(invalidChar) Then
                    Return False
                End If
            Next invalidChar
            Return True
        End If
    End Function

    Private Function GetDiscTitleFromPath(ByVal songPath As String) As String
        If IsPathValid(songPath) Then
            Dim title As String = IO.Path.GetDirectoryName(songPath)
            ' For example, "C:\Karaoke\Pop Hits\01.cdg" gives "C:\Karaoke\Pop Hits" and then "Pop
            ' Hits"; with no separator, -1 + 1 keeps the whole string.
            Return title.Substring(title.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
        Else
            Return "<No Disc Number>"
        End If
    End Function

    Private Function GetRootPath(ByVal songPath As String) As String
        If IsPathValid(songPath) Then
            Return IO.Path.GetDirectoryName(songPath)
        Else
            Return String.Empty
        End If
    End Function

    Private Function GetFileNameFromPath(ByVal songPath As String) As String
        If IsPathValid(songPath) Then
            Return IO.Path.GetFileNameWithoutExtension(songPath)
        Else
            Return ""
        End If
    End Function

    Private Function AddDiscToSongBookDB(ByVal songBookDB As SongBookDBDataSet, ByVal discTitle As String, ByVal albumTitle As String, ByVal path As String) As Integer
        ' A result of -1 means no matching disc yet, so a new row is added; otherwise songs share
        ' the existing disc.
        Dim discID As Integer = songBookDB.Discs.GetDiscIDFromDiscTitleAndPath(discTitle, path)
        If discID = -1 Then
            Dim discRow As SongBookDBDataSet.DiscsRow = songBookDB.Discs.NewDiscsRow()
            discRow.DiscTitle = discTitle
            discRow.AlbumTitle = albumTitle
            discRow.CompletePath = path
            discRow.CreatedDate = Now
            songBookDB.Discs.AddDiscsRow(discRow)
            Return discRow.DiscID
        Else
            Return discID
        End If
    End Function

    Private Sub AddSongToSongBookDB(ByVal songBookDB As SongBookDBDataSet, ByVal discID As Integer, ByVal artist As String, ByVal title As String, ByVal trackNumber As Integer, ByVal fileName As String, ByVal completePath As String)
        Dim songRow As SongBookDBDataSet.SongsRow = songBookDB.Songs.NewSongsRow()
        songRow.DiscID = discID
        songRow.ArtistName = artist
        songRow.SongTitle = title
        ' Track 0 leaves the TrackNumber column unset.
        If Not trackNumber.Equals(0) Then
            songRow.TrackNumber = trackNumber
        End If
        songRow.CreatedDate = Now
        songRow.FileNamePath = fileName
        songBookDB.Songs.AddSongsRow(songRow)
    End Sub

#End Region

End Class
