Imports SyviRix.ValbeTro.Data
Imports SyviRix.FileProcessing

''' <summary>
''' Copies discs, songs and genres from another song book data set into the one given to the
''' constructor. It either adds everything as new rows or matches by disc title and track number
''' and then updates fields according to the merge preferences.
''' </summary>
<CLSCompliant(True)> _
Public Class PilotSongBookImporter
    Implements IDisposable

    ''' <summary>
    ''' All new and updated rows go into this data set; the source data set is only read.
    ''' </summary>
    Friend Sub New(ByVal songBookData As SongBookDBDataSet)
        m_SongBookData = songBookData
    End Sub

    Private m_SongBookData As SongBookDBDataSet
    Private m_DisposedValue As Boolean = False
    Private m_ImportProgress As Integer = 0

    Friend Enum FieldType
        DiscNumber
        AlbumTitle
        Artist
        SongTitle
        TrackNumber
    End Enum

    ''' <summary>
    ''' Import always adds new disc and song rows; Merge looks for existing ones first.
    ''' </summary>
    Friend Enum ImportOperationType
        [Import]
        Merge
    End Enum

    ''' <summary>
    ''' Per-field merge choices. A PreferNew flag only matters when both the existing and the
    ''' incoming value are present, because an empty existing field is filled from a present
    ''' incoming one, placeholder strings aside. IgnoreNewSongs blocks unmatched discs as well
    ''' as unmatched songs.
    ''' </summary>
    Friend Structure MergeOptionsType
        Friend Sub New(ByVal ignoreSongs As Boolean, ByVal preferAlbum As Boolean, ByVal preferDiscPath As Boolean, _
                       ByVal preferDiscRemarks As Boolean, ByVal preferArtist As Boolean, ByVal preferTitle As Boolean, _
                       ByVal preferGenre As Boolean, ByVal preferSongFileName As Boolean, ByVal preferSongRemarks As Boolean)
            Me.IgnoreNewSongs = ignoreSongs
            Me.PreferNewAlbum = preferAlbum
            Me.PreferNewDiscPath = preferDiscPath
            Me.PreferNewDiscRemarks = preferDiscRemarks
            Me.PreferNewArtist = preferArtist
            Me.PreferNewSongTitle = preferTitle
            Me.PreferNewGenre = preferGenre
            Me.PreferNewSongFileName = preferSongFileName
            Me.PreferNewSongRemarks = preferSongRemarks
        End Sub
        Friend IgnoreNewSongs As Boolean
        Friend PreferNewAlbum As Boolean
        Friend PreferNewDiscPath As Boolean
        Friend PreferNewDiscRemarks As Boolean
        Friend PreferNewArtist As Boolean
        Friend PreferNewSongTitle As Boolean
        Friend PreferNewGenre As Boolean
        Friend PreferNewSongFileName As Boolean
        Friend PreferNewSongRemarks As Boolean
    End Structure

    ''' <summary>
    ''' Asks for the file and the operation, checks the extension, loads the file and hands it
    ''' on. A wrong extension or an XmlException shows a message and leaves the song book
    ''' untouched.
    ''' </summary>
    Friend Sub BeginImportProcess()

        Using importForm As New PilotSongBookDataFileImportForm

            If importForm.ShowDialog() = DialogResult.OK Then

                'Now we need to validate the data file is a valid Pilot data file. If not, share this with the user.
                If IO.Path.GetExtension(importForm.SongBookFileName).EndsWith(My.Settings.MyDataFileExtension, StringComparison.OrdinalIgnoreCase) = True Then
                    Dim mergeSongBook As SongBookDBDataSet = Nothing
                    Try
                        ' Only XmlException is caught here, which leaves mergeSongBook as Nothing;
                        ' other load errors propagate to the caller.
                        mergeSongBook = New SongBookDBDataSet(importForm.SongBookFileName)

                    Catch ex As System.Xml.XmlException
                        Dim errMessage As String = String.Format("'{0}' does not appear to be a valid {1} data file.  Please select a valid data file ('{2}' file extension) and try again.", _
                                                                 IO.Path.GetFileName(importForm.SongBookFileName), GetResolvedApplicationName(), My.Settings.MyDataFileExtension)

                        MessageBox.Show(errMessage, GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        g_EventLogger.AddExceptionInformation(ex, "Invalid song book data file selected for import.")

                    End Try

                    ' Skips the import when loading failed.
                    If mergeSongBook Is Nothing = False Then
                        ImportOrMergeAPilotSongBook(mergeSongBook, importForm.ImportOperation, importForm.MergeOptions)
                    End If

                Else
                    Dim errMessage As String = String.Format("This process is only inteded to import from another {0} data file ('{1}' file extension).  Please select a valid data file and try again.", _
                                                             GetResolvedApplicationName(), My.Settings.MyDataFileExtension)

                    MessageBox.Show(errMessage, GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Merges genres first, then processes each source disc in turn with one progress step per
    ''' disc. The progress window is disposed when the loop ends or throws.
    ''' </summary>
    Friend Sub ImportOrMergeAPilotSongBook(ByVal mergeSongBook As SongBookDBDataSet, _
                                          ByVal operation As ImportOperationType, ByVal options As MergeOptionsType)

        'Merge the Genres from the import song book into this song book
        MergeGenres(mergeSongBook)

        Using progressBar As StatusMessenger = GetInitializedProgressBar(mergeSongBook.Discs.Count)

            For Each disc As SongBookDBDataSet.DiscsRow In mergeSongBook.Discs
                If operation = PilotSongBookImporter.ImportOperationType.Import Then
                    ImportDisc(disc)
                Else
                    MergeDisc(disc, options)
                End If

                progressBar.UpdateProgress()
            Next
        End Using
    End Sub

    Friend Sub MergeGenres(ByVal mergeSongBook As SongBookDBDataSet)
        ' DataTable.Merge with preserveChanges False: source genre rows that match existing
        ' rows by primary key overwrite their values, and the rest are added.
        m_SongBookData.Genre.Merge(mergeSongBook.Genre, False)
    End Sub

    ''' <summary>
    ''' Always adds a new disc, even when one with the same title already exists, then adds each
    ''' of its songs under the new disc's ID.
    ''' </summary>
    Friend Sub ImportDisc(ByVal discRow As SongBookDBDataSet.DiscsRow)

        Dim newDiscRow As SongBookDBDataSet.DiscsRow = m_SongBookData.Discs.NewDiscsRow
        ' The ID is read from the row before AddDiscsRow, and every imported song of this disc
        ' is tied to it.
        Dim currentDiscID As Integer = newDiscRow.DiscID   'Save the disc id of the disc we just added
        If discRow.IsDiscTitleNull = False Then
            newDiscRow.DiscTitle = discRow.DiscTitle
        End If

        ' Copied without a null check, unlike the other disc fields.
        newDiscRow.CreatedDate = discRow.CreatedDate

        If discRow.IsCompletePathNull = False Then
            newDiscRow.CompletePath = discRow.CompletePath
        End If

        If discRow.IsAlbumTitleNull = False Then
            newDiscRow.AlbumTitle = discRow.AlbumTitle
        Else
            ' A missing album title becomes the NoAlbumString placeholder, which MergeDisc
            ' later never copies over a stored title.
            newDiscRow.AlbumTitle = My.Settings.NoAlbumString
        End If

        If discRow.IsRemarksNull = False Then
            newDiscRow.Remarks = discRow.Remarks
        End If

        m_SongBookData.Discs.AddDiscsRow(newDiscRow)


        ' Songs come from the source disc's related rows, not from the target data set.
        Dim songRows As SongBookDBDataSet.SongsRow() = discRow.GetSongsRows
        For Each song As SongBookDBDataSet.SongsRow In songRows
            ImportSong(song, currentDiscID)
        Next
    End Sub

    ''' <summary>
    ''' Merges one disc. Untitled or unmatched discs are imported whole unless IgnoreNewSongs is
    ''' set, while a title match updates the existing disc and merges its songs by track number.
    ''' A Nothing row is ignored.
    ''' </summary>
    Friend Sub MergeDisc(ByVal discRow As SongBookDBDataSet.DiscsRow, ByVal options As MergeOptionsType)

        If discRow Is Nothing = False Then
            'First try and find the matching disc in the current song book database via the disc title

            If discRow.IsDiscTitleNull = True Then
                'No disc title, all we have to do is add, but only if we're not ignoring new songs
                If options.IgnoreNewSongs = False Then
                    ImportDisc(discRow)
                End If

            Else
                ' The lookup runs in the target data set, so a match means a disc with this
                ' exact title already exists there.
                Dim importedDiscRow As SongBookDBDataSet.DiscsRow = m_SongBookData.Discs.FindByDiscTitle(discRow.DiscTitle)

                If importedDiscRow Is Nothing Then
                    'Didn't find a disc with this title yet, only add if we're not ignoring new songs
                    If options.IgnoreNewSongs = False Then
                        ImportDisc(discRow)
                    End If

                Else
                    'Found the matching disc, handle the disc info and then also any matching songs by their track number
                    Dim currentDiscID As Integer = importedDiscRow.DiscID

                    ' Suppose the stored title is A and the incoming one is B: A is kept
                    ' unless PreferNewAlbum is set. An incoming placeholder is never copied. A
                    ' stored placeholder counts as present, so a real incoming title replaces
                    ' it only with PreferNewAlbum.
                    If discRow.IsAlbumTitleNull = False AndAlso discRow.AlbumTitle.Equals(My.Settings.NoAlbumString) = False AndAlso _
                       (importedDiscRow.IsAlbumTitleNull = True Or options.PreferNewAlbum = True) Then

                        importedDiscRow.AlbumTitle = discRow.AlbumTitle
                    End If

                    ' Same rule as the album title, without a placeholder check.
                    If discRow.IsCompletePathNull = False AndAlso (importedDiscRow.IsCompletePathNull = True Or options.PreferNewDiscPath = True) Then
                        importedDiscRow.CompletePath = discRow.CompletePath
                    End If

                    If discRow.IsRemarksNull = False AndAlso (importedDiscRow.IsRemarksNull = True Or options.PreferNewDiscRemarks = True) Then
                        importedDiscRow.Remarks = discRow.Remarks
                    End If

                    'Finished handling the disc fields, now do the song table
                    Dim songRows As SongBookDBDataSet.SongsRow() = discRow.GetSongsRows
                    ' Songs are merged under the matched disc's ID, so track numbers are
                    ' compared within that disc only.
                    For Each song As SongBookDBDataSet.SongsRow In songRows
                        MergeSong(song, currentDiscID, options)
                    Next

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a new song under discID. A missing artist or title becomes the NoArtistString or
    ''' NoSongString placeholder, other missing fields stay null, and CreatedDate is copied
    ''' without a check.
    ''' </summary>
    Friend Sub ImportSong(ByVal song As SongBookDBDataSet.SongsRow, ByVal discID As Integer)

        Dim newSongRow As SongBookDBDataSet.SongsRow = m_SongBookData.Songs.NewSongsRow
        newSongRow.DiscID = discID

        If song.IsGenreIDNull = False Then
            newSongRow.GenreID = song.GenreID
        End If

        If song.IsArtistNameNull = False Then
            newSongRow.ArtistName = song.ArtistName
        Else
            newSongRow.ArtistName = My.Settings.NoArtistString
        End If

        If song.IsFileNamePathNull = False Then
            newSongRow.FileNamePath = song.FileNamePath
        End If

        If song.IsSongTitleNull = False Then
            newSongRow.SongTitle = song.SongTitle
        Else
            newSongRow.SongTitle = My.Settings.NoSongString
        End If

        If song.IsRemarksNull = False Then
            newSongRow.Remarks = song.Remarks
        End If

        If song.IsTrackNumberNull = False Then
            newSongRow.TrackNumber = song.TrackNumber
        End If

        newSongRow.CreatedDate = song.CreatedDate

        m_SongBookData.Songs.AddSongsRow(newSongRow)
    End Sub

    Friend Sub MergeSong(ByVal newSong As SongBookDBDataSet.SongsRow, ByVal currentDiscID As Integer, ByVal options As MergeOptionsType)
        If newSong Is Nothing = False Then
            ' OrElse keeps TrackNumber from being read when it is null. Songs with no track or
            ' track 0 never match, so every merge adds them again unless IgnoreNewSongs is
            ' set.
            If newSong.IsTrackNumberNull = True OrElse newSong.TrackNumber = 0 Then
                If options.IgnoreNewSongs = False Then
                    ImportSong(newSong, currentDiscID)
                End If

            Else
                ' Matches by disc and track: an incoming track 3 for disc 12 finds only the
                ' existing track 3 of disc 12.
                Dim matchingSong As SongBookDBDataSet.SongsRow = m_SongBookData.Songs.FindByDiscIDAndTrackNumber(currentDiscID, newSong.TrackNumber)

                If matchingSong Is Nothing Then
                    If options.IgnoreNewSongs = False Then
                        ImportSong(newSong, currentDiscID)
                    End If

                Else
                    'Found matching song on track number, update the remaining fields
                    If newSong.IsGenreIDNull = False AndAlso (matchingSong.IsGenreIDNull = True Or options.PreferNewGenre = True) Then
                        matchingSong.GenreID = newSong.GenreID
                    End If

                    ' Same placeholder rule as the album title: NoArtistString never
                    ' overwrites, and a stored placeholder is replaced only with
                    ' PreferNewArtist. TrackNumber, DiscID and CreatedDate of a matched song
                    ' never change.
                    If newSong.IsArtistNameNull = False AndAlso newSong.ArtistName.Equals(My.Settings.NoArtistString) = False AndAlso _
                       (matchingSong.IsArtistNameNull = True Or options.PreferNewArtist = True) Then

                        matchingSong.ArtistName = newSong.ArtistName
                    End If

                    If newSong.IsFileNamePathNull = False AndAlso (matchingSong.IsFileNamePathNull = True Or options.PreferNewSongFileName = True) Then
                        matchingSong.FileNamePath = newSong.FileNamePath
                    End If

                    ' Same placeholder rule, applied with NoSongString.
                    If newSong.IsSongTitleNull = False AndAlso newSong.SongTitle.Equals(My.Settings.NoSongString) = False AndAlso _
                       (matchingSong.IsSongTitleNull = True Or options.PreferNewSongTitle = True) Then

                        matchingSong.SongTitle = newSong.SongTitle
                    End If

                    If newSong.IsRemarksNull = False AndAlso (matchingSong.IsRemarksNull = True Or options.PreferNewSongRemarks = True) Then
                        matchingSong.Remarks = newSong.Remarks
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the window before returning; the caller owns it and must dispose it, as the Using
    ''' in ImportOrMergeAPilotSongBook does.
    ''' </summary>
    Friend Function GetInitializedProgressBar(ByVal totalWork As Integer) As StatusMessenger
        Dim progressBar As New StatusMessenger(totalWork)
        progressBar.UpdateMessage("Please wait... Importing...")
        progressBar.Show()
        Return progressBar
    End Function

    ''' <summary>
    ''' Advances the given progress window by one step.
    ''' </summary>
    Friend Sub UpdateProgress(ByVal progressBar As StatusMessenger)
        progressBar.UpdateProgress()
    End Sub


#Region "IDisposable Support"
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.m_DisposedValue Then
        End If
        Me.m_DisposedValue = True
    End Sub


    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
