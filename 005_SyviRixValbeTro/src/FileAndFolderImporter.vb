Imports SyviRix.ValbeTro.Data
Imports SyviRix.FileProcessing
Imports System.IO

<CLSCompliant(True)> _
Public Class FileAndFolderImporter

    Private _SongData As SongBookDBDataSet
    ''' <summary>
    ''' Only the two-argument constructor sets this, so after the one-argument constructor it is
    ''' Nothing when ImportIndividualSongs passes it to the options form.
    ''' </summary>
    Private _DefaultFolder As String
    ''' <summary>
    ''' Becomes True only after an import or merge runs through without an exception. It stays
    ''' False if the dialog is not confirmed or processing fails. Nothing resets it, so one
    ''' success keeps it True for the life of the instance.
    ''' </summary>
    Private _ImportComplete As Boolean = False

    ''' <summary>
    ''' Chains to the one-argument constructor first, so _SongData is set before the default
    ''' folder is stored.
    ''' </summary>
    Public Sub New(ByVal data As SongBookDBDataSet, ByVal defaultImportFolder As String)
        Me.New(data)
        Me._DefaultFolder = defaultImportFolder
    End Sub

    Public Sub New(ByVal data As SongBookDBDataSet)
        Me._SongData = data
    End Sub


    ''' <summary>
    ''' Lets the caller tell, after calling one of the import methods, whether the dataset was
    ''' changed by a completed run.
    ''' </summary>
    Public ReadOnly Property ImportComplete() As Boolean
        Get
            Return Me._ImportComplete
        End Get
    End Property

    ''' <summary>
    ''' Builds the file collection itself from the files picked in the dialog, unlike
    ''' ImportOrMergeFilesAndFolders, whose FilesToProcess constructor finds the files.
    ''' </summary>
    Friend Sub ImportIndividualSongs()
        Using import As New IndividualFileNameImportOptionsForm(Me._DefaultFolder)
            If import.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    Dim songFiles As New FilesToProcess
                    Dim fnm As New FileNameMask(import.ImportFileNameMask)
                    For Each file As String In import.FilesToImport
                        ' The same FileNameMask is passed for both mask arguments. Files
                        ' flagged IgnoreFile are dropped here, before any database work, so
                        ' they never reach the progress count.
                        Dim songFile As New PreProcessedSongFile(New UnprocessedFile(file), fnm, fnm, import.GetProcessMethod, True)
                        If songFile.IgnoreFile = False Then
                            songFiles.Add(songFile)
                        End If 'else do not add to songFiles collection
                    Next
                    ' Import passes all-false options, so new discs and songs are added and
                    ' existing rows only get their path fields refreshed. Merge uses the
                    ' choices made in the dialog.
                    Select Case import.ImportOperation
                        Case ImportOperationType.Import
                            AddSongsAndDiscsToDatabase(songFiles, New MergeOptionsType(False, False, False, False))
                        Case ImportOperationType.Merge
                            AddSongsAndDiscsToDatabase(songFiles, import.MergeOptions)
                    End Select
                    Me._ImportComplete = True
                Catch wouldHappen As UserCancellationException
                    MessageBox.Show("User cancelled processing.", Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    g_EventLogger.AddEntry("User cancelled the indivudual file name import.")
                Catch uaex As UnauthorizedAccessException
                    MessageBox.Show(uaex.Message, Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    g_EventLogger.AddExceptionInformation(uaex, String.Empty)
                Catch ex As Exception
                    Utilities.ReportException(ex)
                End Try
            End If
        End Using
    End Sub

    Public Sub ImportOrMergeFilesAndFolders()
        Using import As New FileNameImportOptionsForm
            If import.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' Processes pending window messages so the screen repaints after the
                    ' dialog closes, before the scan and import run on this same thread.
                    Application.DoEvents()
                    g_EventLogger.AddEntry("Getting list of song files to process...")
                    ' The folder scan, extension filtering and mask parsing all happen inside
                    ' this constructor. The same mask is again passed twice.
                    Dim songFiles As New FilesToProcess(import.RootFolder, import.GetFileExtensions, import.ImportSearchType, import.ImportFileNameMask, import.ImportFileNameMask, import.GetProcessMethod, True)
                    g_EventLogger.AddEntry(String.Format("Retrieved list of files to process.  Now {0} {1} song files...", IIf(import.ImportOperation = FileAndFolderImporter.ImportOperationType.Merge, "merging", "importing"), songFiles.Count.ToString))
                    Select Case import.ImportOperation
                        Case ImportOperationType.Import
                            AddSongsAndDiscsToDatabase(songFiles, New MergeOptionsType(False, False, False, False))
                        Case ImportOperationType.Merge
                            AddSongsAndDiscsToDatabase(songFiles, import.MergeOptions)
                    End Select
                    g_EventLogger.AddEntry(String.Format("Song file {0} process complete.", IIf(import.ImportOperation = FileAndFolderImporter.ImportOperationType.Merge, "merge", "import")))
                    Me._ImportComplete = True
                Catch wouldHappen As UserCancellationException
                    MessageBox.Show("User cancelled processing.", Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    g_EventLogger.AddEntry("User Cancelled File and Folder Import.")
                Catch uae As UnauthorizedAccessException
                    MessageBox.Show(uae.Message, Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    g_EventLogger.AddExceptionInformation(uae, String.Empty)
                Catch ex As Exception
                    Utilities.ReportException(ex)
                End Try
            End If
        End Using
    End Sub


    ''' <summary>
    ''' The constructor takes its flags in the order ignore, album, artist, title, which differs
    ''' from the field order here. Positional arguments must follow the constructor: New
    ''' MergeOptionsType(False, True, False, False) sets only PreferNewAlbum.
    ''' </summary>
    Friend Structure MergeOptionsType
        Friend IgnoreNewSongs As Boolean
        Friend PreferNewArtist As Boolean
        Friend PreferNewAlbum As Boolean
        Friend PreferNewSongTitle As Boolean
        Friend Sub New(ByVal ignoreSongs As Boolean, ByVal preferAlbum As Boolean, ByVal preferArtist As Boolean, ByVal preferTitle As Boolean)
            Me.IgnoreNewSongs = ignoreSongs
            Me.PreferNewAlbum = preferAlbum
            Me.PreferNewArtist = preferArtist
            Me.PreferNewSongTitle = preferTitle
        End Sub
    End Structure

    Friend Enum ImportOperationType
        [Import]
        [Merge]
    End Enum

    ''' <summary>
    ''' For each file, the disc is found by its parsed disc number and the song by disc ID plus
    ''' parsed track. A negative ID from either lookup means no match, and a missing row is
    ''' created.
    ''' </summary>
    Friend Sub AddSongsAndDiscsToDatabase(ByVal songFiles As FilesToProcess, ByVal options As MergeOptionsType)
        ' The messenger is sized to the file count and shown only when there is work. Every
        ' path through the loop, skips included, calls UpdateProgress exactly once, so
        ' progress ends at the count.
        Using msg As New StatusMessenger(songFiles.Count, "Importing or Merging Songs...")
            If songFiles.Count > 0 Then
                msg.Show()
            End If
            Try
                For Each file As PreProcessedSongFile In songFiles
                    ' The parsed DiscNumber is matched against the DiscTitle column, and a new
                    ' disc stores it as its DiscTitle, so later files with the same value
                    ' reuse that disc.
                    Dim resultingDiscID As Integer = Me._SongData.Discs.GetDiscIDFromDiscTitle(file.ProcessedSong.DiscNumber)
                    Dim bIsNewDisc As Boolean = False
                    If resultingDiscID < 0 Then
                        bIsNewDisc = True
                    End If

                    'Get the Discs Information and Add it
                    If bIsNewDisc = True Then
                        ' IgnoreNewSongs also blocks new discs. A file whose disc is unknown
                        ' is skipped whole, song included.
                        If Not options.IgnoreNewSongs Then
                            Dim discRow As SongBookDBDataSet.DiscsRow = Me._SongData.Discs.NewDiscsRow
                            discRow.AlbumTitle = file.ProcessedSong.Album
                            discRow.DiscTitle = file.ProcessedSong.DiscNumber
                            discRow.CompletePath = file.FileToProcess.FilePath
                            discRow.CreatedDate = Now
                            discRow.Remarks = ""
                            Me._SongData.Discs.Rows.Add(discRow)
                            ' DiscID is read after the row joins the table, so the song row
                            ' links to the ID the table holds for the added disc.
                            resultingDiscID = discRow.DiscID
                        Else
                            msg.UpdateProgress()
                            Continue For
                        End If
                    Else
                        ' For an existing disc, CompletePath is always overwritten, whatever
                        ' the options are. When several files share a disc, the last one
                        ' processed sets the path. The album changes only with PreferNewAlbum.
                        Dim discRow As SongBookDBDataSet.DiscsRow = Me._SongData.Discs.FindByDiscID(resultingDiscID)
                        If Not discRow Is Nothing Then
                            If options.PreferNewAlbum Then
                                discRow.AlbumTitle = file.ProcessedSong.Album
                            End If
                            discRow.CompletePath = file.FileToProcess.FilePath
                        End If
                    End If

                    'add the song
                    Dim resultingSongID As Integer = Me._SongData.Songs.GetSongIDByDiscIDAndTrackNumber(resultingDiscID, file.ProcessedSong.Track)
                    ' A file with Track 0 is looked up as track 0. If no row has that number,
                    ' it becomes a new song and takes GetNextTracknumber's value, so two such
                    ' files on one disc become two separate songs.
                    Dim bIsNewsong As Boolean = False
                    If resultingSongID < 0 Then
                        bIsNewsong = True
                    End If

                    If bIsNewsong Then
                        ' With IgnoreNewSongs, an existing disc has already had its path and
                        ' album updated above even though this new song is skipped.
                        If Not options.IgnoreNewSongs Then
                            Dim songRow As SongBookDBDataSet.SongsRow = Me._SongData.Songs.NewSongsRow
                            songRow.ArtistName = file.ProcessedSong.Artist
                            songRow.SongTitle = file.ProcessedSong.Title
                            If file.ProcessedSong.Track = 0 Then
                                songRow.TrackNumber = Me._SongData.Songs.GetNextTracknumber(resultingDiscID)
                            Else
                                songRow.TrackNumber = file.ProcessedSong.Track
                            End If
                            songRow.DiscID = resultingDiscID
                            songRow.Remarks = ""
                            ' The song stores RootFileName, while the disc stores the file's
                            ' FilePath as CompletePath.
                            songRow.FileNamePath = file.FileToProcess.RootFileName
                            songRow.CreatedDate = Now
                            Me._SongData.Songs.Rows.Add(songRow)
                        Else
                            msg.UpdateProgress()
                            Continue For
                        End If
                    Else
                        ' For an existing song, FileNamePath is always refreshed. Artist and
                        ' title change only when their Prefer flags are set, so a plain Import
                        ' touches only the path.
                        Dim songRow As SongBookDBDataSet.SongsRow = Me._SongData.Songs.FindBySongID(resultingSongID)
                        If Not songRow Is Nothing Then
                            songRow.FileNamePath = file.FileToProcess.RootFileName
                            If options.PreferNewArtist Then
                                songRow.ArtistName = file.ProcessedSong.Artist
                            End If
                            If options.PreferNewSongTitle Then
                                songRow.SongTitle = file.ProcessedSong.Title
                            End If
                        End If
                    End If
                    msg.UpdateProgress()
                Next

            Catch ex As Exception
                ' A bare Throw rethrows the original exception with its stack intact. Leaving
                ' through the Using block still disposes the messenger, and the calling
                ' method's handlers report the error.
                Throw
            End Try
        End Using
    End Sub



End Class
