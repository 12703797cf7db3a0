Imports SyviRix.ValbeTro.Data
Imports SyviRix.ValbeTro.Data.SongBookDBDataSet
Imports SyviRix.FileProcessing

<CLSCompliant(True)> _
 Public Class SongBookStatisticsGenerator
    Implements IDisposable

    ''' <summary>
    ''' Dataset given by the caller; all three gathering passes read it, and ShowStatisticsForm
    ''' passes it on to the dialog.
    ''' </summary>
    Private _SongBookData As SongBookDBDataSet
    ''' <summary>
    ''' Only GatherFileExtensionStatistics fills this; it holds songs with no file name or disc
    ''' path, and songs whose file is not found under any extension.
    ''' </summary>
    Private _UnlinkedSongs As New List(Of SongsRow)
    ''' <summary>
    ''' GatherUniqueStatistics overwrites these on each run, while the totals below only ever
    ''' add up.
    ''' </summary>
    Private _UniqueSongs As Integer = 0
    Private _UniqueArtists As Integer = 0
    ''' <summary>
    ''' A deleted disc or one with no path is counted in neither total, so linked plus unlinked
    ''' can be less than Discs.Count.
    ''' </summary>
    Private _TotalLinkedDiscs As Integer = 0
    Private _TotalUnLinkedDiscs As Integer = 0
    ''' <summary>
    ''' Each song row not deleted adds to exactly one of these two, so after one run they sum
    ''' to the song count shown.
    ''' </summary>
    Private _TotalLinkedSongs As Integer = 0
    Private _TotalUnlinkedSongs As Integer = 0

    ''' <summary>
    ''' Holds one counter per resolved file extension, and a single song can raise several of
    ''' them.
    ''' </summary>
    Private _FileExtensionStatistics As FileExtensionStatistics

    Friend Sub New(ByVal songData As SongBookDBDataSet)
        _SongBookData = songData
        _FileExtensionStatistics = New FileExtensionStatistics(Utilities.GetResolvedFileExtensions())
    End Sub

    ''' <summary>
    ''' Call GatherStatistics first, or the dialog gets zero totals and an empty unlinked list;
    ''' the song and disc counts passed here leave out rows marked deleted.
    ''' </summary>
    Friend Sub ShowStatisticsForm()
        Dim frm As StatisticsForm = New StatisticsForm(_SongBookData.Songs.Select(String.Empty, String.Empty, DataViewRowState.CurrentRows).Length, _
                                                               _SongBookData.Discs.Select(String.Empty, String.Empty, DataViewRowState.CurrentRows).Length, _
                                                               _UniqueSongs, _UniqueArtists, _TotalLinkedDiscs, _
                                                               _TotalUnLinkedDiscs, _TotalLinkedSongs, _TotalUnlinkedSongs, _
                                                               _FileExtensionStatistics, _SongBookData, _UnlinkedSongs)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Discs, then uniqueness, then files, each with its own progress messenger; totals are
    ''' never reset, so a second call adds to the first call's totals and appends the same songs
    ''' to _UnlinkedSongs again.
    ''' </summary>
    Friend Sub GatherStatistics()
        Me.GatherDiscStatistics()
        Me.GatherUniqueStatistics()
        Me.GatherFileExtensionStatistics()
    End Sub

    Private Sub GatherFileExtensionStatistics()
        ' The progress maximum is the song count, and each song calls UpdateProgress once,
        ' whichever path it takes.
        Using status As StatusMessenger = New StatusMessenger(_SongBookData.Songs.Count)
            status.UpdateMessage("Please Wait... Gathering File Statistics...")
            status.Show()
            For Each song As SongsRow In _SongBookData.Songs
                ' Deleted rows are passed over, as in the other passes, because their values cannot
                ' be read and they are no longer songs of the book.
                If song.RowState = DataRowState.Deleted Then
                    status.UpdateProgress()
                    Continue For
                End If
                Dim disc As DiscsRow = song.DiscsRow
                ' Songs that cannot make a full path are marked unlinked without any file
                ' check.
                If song.RowState = DataRowState.Deleted OrElse song.IsFileNamePathNull() OrElse _
                                    disc Is Nothing OrElse disc.IsCompletePathNull Then
                    _TotalUnlinkedSongs += 1
                    _UnlinkedSongs.Add(song)
                    status.UpdateProgress()
                    Continue For
                End If

                Dim linked As Boolean = False

                ' Every extension is tried, not only the first match: if files exist for two
                ' extensions, both counters gain one while _TotalLinkedSongs gains one.
                For Each stat As FileExtensionStatistic In _FileExtensionStatistics
                    ' The stored file name, given this statistic's extension, is joined to the
                    ' disc folder, so the extension saved in the row plays no part.
                    Dim musicFileName As String = IO.Path.Combine(disc.CompletePath, FileProcessUtilities.ChangeExtension(song.FileNamePath, stat.Extension))
                    If My.Computer.FileSystem.FileExists(musicFileName) Then
                        stat.IncrementCount()
                        linked = True
                    End If
                Next

                If linked Then
                    _TotalLinkedSongs += 1
                Else
                    _UnlinkedSongs.Add(song)
                    _TotalUnlinkedSongs += 1
                End If

                status.UpdateProgress()
            Next
        End Using

    End Sub

    Private Sub GatherUniqueStatistics()
        ' List.Contains compares strings with case sensitivity, so titles or artists that
        ' differ only in case count twice.
        Dim uniqueSongs As New List(Of String)
        Dim uniqueArtists As New List(Of String)

        Using status As StatusMessenger = New StatusMessenger(_SongBookData.Songs.Count)
            status.UpdateMessage("Please Wait... Gathering Uniqueness Statistics...")
            status.Show()
            For Each song As SongsRow In _SongBookData.Songs
                ' Deleted rows are passed over because their field values cannot be read.
                If song.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                ' Null titles and null artist names are left out of the unique counts.
                If Not song.IsSongTitleNull AndAlso Not uniqueSongs.Contains(song.SongTitle) Then
                    uniqueSongs.Add(song.SongTitle)
                End If

                If Not song.IsArtistNameNull AndAlso Not uniqueArtists.Contains(song.ArtistName) Then
                    uniqueArtists.Add(song.ArtistName)
                End If
            Next
        End Using

        Me._UniqueSongs = uniqueSongs.Count
        Me._UniqueArtists = uniqueArtists.Count
    End Sub

    Private Sub GatherDiscStatistics()
        Using status As StatusMessenger = New StatusMessenger(_SongBookData.Discs.Count)
            status.UpdateMessage("Please Wait... Gathering Disc Statistics...")
            status.Show()
            Dim disc As DiscsRow

            For Each disc In _SongBookData.Discs
                ' Deleted or pathless discs move the progress bar on but add to neither disc
                ' total.
                If disc.RowState = DataRowState.Deleted OrElse disc.IsCompletePathNull Then
                    status.UpdateProgress()
                    Continue For
                End If

                ' A disc is linked when its folder exists at the time of this check; its
                ' contents are not checked.
                If My.Computer.FileSystem.DirectoryExists(disc.CompletePath) Then
                    _TotalLinkedDiscs += 1
                Else
                    _TotalUnLinkedDiscs += 1
                End If
                status.UpdateProgress()
            Next
        End Using
    End Sub

#Region " IDisposable Support "

    Private _Disposed As Boolean = False        ' To detect redundant calls

    ''' <summary>
    ''' Only the extension counters are released; the dataset and the unlinked list stay
    ''' referenced.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not _Disposed Then
            If disposing Then
                _FileExtensionStatistics = Nothing
            End If
        End If
        _Disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
