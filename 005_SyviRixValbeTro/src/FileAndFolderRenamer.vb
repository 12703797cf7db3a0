Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Imports SyviRix.ValbeTro.Data
Imports SyviRix.FileProcessing

''' <summary>
''' Renames disc folders and song files on disk so they match the titles in the shared
''' SongBookDBDataSet, then writes the new locations back into that dataset. Both entry points
''' show an options dialog, then collect discs whose folder name differs from their title. A
''' folder-list dialog then lets the user rename the folders, skip that step or cancel. The code
''' then finds each song's file on disk, hands the list to FileRenamer and copies each
''' successful new name into the Songs table. Folders must be renamed before song files are
''' gathered, because each file path is built from the disc's CompletePath, which the folder
''' rename updates. The file also holds FileExtensionStatistic, a per-extension file count that
''' sorts by count in descending order, and a list of these that can drop zero-count entries.
''' </summary>
Friend Class FileAndFolderRenamer

''' <summary>
''' The shared dataset that the instance methods read and write; disc and song path updates
''' always land here, not in the copies built for single-disc runs.
''' </summary>
Private _SongData As SongBookDBDataSet

#Region "Constructor"

    Friend Sub New(ByVal data As SongBookDBDataSet)
        ' Keeps the caller's dataset reference rather than a copy, so the caller sees every
        ' path change made here.
        _SongData = data
    End Sub

#End Region 'Constructor

#Region "Properties"

    ''' <summary>
    ''' Builds a display string of the characters a folder name may not contain: each printable
    ''' character from GetInvalidPathChars followed by ", ", then the directory separator with
    ''' no trailing comma. Control characters are skipped so the string stays readable in a
    ''' message.
    ''' </summary>
    Public Shared ReadOnly Property InvalidFolderNamesCharsString() As String
        Get
            Dim invalidCharsBuilder As New System.Text.StringBuilder
            Dim invalidChars() As Char = System.IO.Path.GetInvalidPathChars

            For Each invalidChar As Char In invalidChars
                If Char.IsControl(invalidChar) = False Then
                    invalidCharsBuilder.AppendFormat("{0}, ", invalidChar.ToString)
                End If
            Next

            invalidCharsBuilder.AppendFormat("{0}", System.IO.Path.DirectorySeparatorChar)

            Return invalidCharsBuilder.ToString
        End Get
    End Property

    ''' <summary>
    ''' Set True only after the song rename stage finishes without an exception; no shown code
    ''' resets it, so once set it stays True for the life of the instance.
    ''' </summary>
    Private _SynchronizationComplete As Boolean = False
    Public ReadOnly Property SynchronizationComplete() As Boolean
        Get
            Return _SynchronizationComplete
        End Get
    End Property

#End Region 'Properties

#Region "Friend Methods"

    ''' <summary>
    ''' Synchronizes a single disc. The options dialog comes first; closing it with anything but
    ''' OK leaves the disk and the data untouched.
    ''' </summary>
    Friend Sub RenameFilesAndFolderForDisc(ByVal discID As Integer)
        Dim syncForm As New SynchronizeFileAndFolderNamesForm
        If syncForm.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Try
            ' Stays True when the disc needs no folder rename, so song renaming still runs.
            Dim continueRenameProcess As Boolean = True
            g_EventLogger.AddEntry("Checking if this disc requires renaming...")
            ' Nothing here means the disc is missing or deleted, lacks a path or title, or its
            ' folder already matches its title.
            Dim discCandidate As DiscToRename = Me.GetDiscToRename(discID)

            If Not discCandidate Is Nothing Then
                Dim discsToRename As New List(Of DiscToRename)
                discsToRename.Add(item:=discCandidate)
                ' The list always holds exactly one disc here, so the False that the helper
                ' returns for an empty list cannot happen on this path.
                continueRenameProcess = ContinueAfterInformingUserOfDiscsToRename(discsToRename)
            End If

            If continueRenameProcess = True Then
                ' Built after any folder rename, so the copied disc row carries the updated
                ' CompletePath that GetFilesToProcess joins with each song's FileNamePath.
                Dim songsToRenameData As SongBookDBDataSet = Me.GetSongsToRenameSongBookDBDataSet(discID)
                ' leaveFilesZipped is the inverse of the dialog's convert-from-zip choice;
                ' both flags go straight to FileRenamer.
                RenameSongFiles(songsToRenameData.Songs, _
                        outputFileNameMask:=syncForm.outputFileNameMaskTextBox.Text, _
                        leaveFilesZipped:=Not syncForm.ConvertFromZip, convertToZip:=syncForm.ConvertToZip)
                _SynchronizationComplete = True
            End If
        Catch userEx As UserCancellationException
            ' Cancellation is only logged, so SynchronizationComplete stays False.
            g_EventLogger.AddEntry("User cancelled file and folder synchronization.")
        Catch ex As Exception
            ' Any other error goes to the shared reporter, and SynchronizationComplete also
            ' stays False.
            Utilities.ReportException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Synchronizes the whole catalogue. It follows the same flow as the single-disc version,
    ''' but checks every disc row and handles the folder-list dialog inline.
    ''' </summary>
    Friend Sub RenameAllFilesAndFolders()
        Dim syncForm As New SynchronizeFileAndFolderNamesForm
        If syncForm.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        Try
            Dim continueRenameProcess As Boolean = True
            g_EventLogger.AddEntry("Getting the list of discs to rename...")
            ' Walks all Discs rows; rows that are deleted, incomplete or already matching are
            ' left out.
            Dim discs As List(Of DiscToRename) = GetDiscsToRename(_SongData.Discs)

            ' With no discs to rename, the dialog is skipped and continueRenameProcess stays
            ' True, so songs are still processed.
            If discs.Count > 0 Then
                g_EventLogger.AddEntry("Retrieved list of " & discs.Count & " discs that could be renamed.")

                Dim foldersForm As New FoldersToRenameForm(discs)
                Select Case foldersForm.ShowDialog
                    Case DialogResult.OK
                        g_EventLogger.AddEntry("Renaming the discs...")
                        ' Updates CompletePath in _SongData.Discs for each folder actually
                        ' renamed; the song stage below reads those paths, which is why this
                        ' must run first.
                        RenameDiscFolders(discs, _SongData.Discs)
                        continueRenameProcess = True
                    ' Ignore means the folders keep their names, but the song files are still
                    ' renamed inside their current folders.
                    Case DialogResult.Ignore
                        g_EventLogger.AddEntry("User elected to skip disc rename, continuing with song rename...")
                        continueRenameProcess = True
                    Case Else
                        g_EventLogger.AddEntry("User canceled the entire synchronization process.")
                        continueRenameProcess = False
                End Select
            End If

            If continueRenameProcess = True Then
                ' Passes the full Songs table, so every song with both a disc path and a file
                ' path is considered.
                RenameSongFiles(_SongData.Songs, _
                        outputFileNameMask:=syncForm.outputFileNameMaskTextBox.Text, _
                        leaveFilesZipped:=Not syncForm.ConvertFromZip, convertToZip:=syncForm.ConvertToZip)
                _SynchronizationComplete = True
            End If
        Catch userEx As UserCancellationException
            g_EventLogger.AddEntry("User cancelled file and folder synchronization.")
        Catch ex As Exception
            Utilities.ReportException(ex)
        End Try
    End Sub

#End Region 'Friend Methods

#Region "Private Methods"

    'Rename the song files based on the OutputFileNameMaskTextBox text for each song.
    Private Function RenameSongFiles(ByVal songsToRename As SongBookDBDataSet.SongsDataTable, _
            ByVal outputFileNameMask As String, _
            ByVal leaveFilesZipped As Boolean, ByVal convertToZip As Boolean) As Boolean
        ' Gathers the song files, lets FileRenamer rename them (and zip or unzip them), then
        ' writes the new names back. Database updates always target _SongData.Songs, matched
        ' by SongID, even when songsToRename is a copy built for one disc. The Boolean result
        ' is always True.
        g_EventLogger.AddEntry("Getting the list of song files to process...")
        Dim songFiles As FilesToProcess = GetFilesToProcess(songsToRename, outputFileNameMask)
        g_EventLogger.AddEntry("Retrieved list of files to process.")

        Dim fileRen As New FileRenamer(songFiles, leaveFilesZipped, convertToZip)
        g_EventLogger.AddEntry("Beginning file rename process...")
        fileRen.Process()

        ' FilesProcessed being False is treated as a user cancel: nothing is written back,
        ' although the calling entry point still sets SynchronizationComplete.
        If fileRen.FilesProcessed = True Then
            g_EventLogger.AddEntry("File rename process complete.")
            'Now update the FilePaths in the database for every file that was converted.
            g_EventLogger.AddEntry("Updating songs in database to reflect to new FileNamePath...")
            ' Only entries that the processor marks successful change FileNamePath.
            UpdateFilePaths(fileRen.Processor.ProcessedSongFiles, _SongData.Songs)
            g_EventLogger.AddEntry("Update complete.")
        Else
            g_EventLogger.AddEntry("User canceled song rename processing.")
        End If

        Return True
    End Function

    'Return True if user wants to continue, otherwise return False
    Private Function ContinueAfterInformingUserOfDiscsToRename(ByVal discs As List(Of DiscToRename)) As Boolean
        ' Returns True for OK (folders renamed) and for Ignore (folders kept), and False for
        ' any other dialog result. An empty list also gives False.
        If discs.Count > 0 Then
            g_EventLogger.AddEntry("Retrieved list of " & discs.Count & " discs that could be renamed.")

            Dim foldersForm As New FoldersToRenameForm(discs)
            Select Case foldersForm.ShowDialog
                Case DialogResult.OK
                    g_EventLogger.AddEntry("Renaming the discs...")
                    RenameDiscFolders(discs, _SongData.Discs)
                    Return True
                Case DialogResult.Ignore
                    g_EventLogger.AddEntry("User elected to skip disc rename, continuing with song rename...")
                    Return True
                Case Else
                    g_EventLogger.AddEntry("User canceled the entire synchronization process.")
                    Return False
            End Select
        End If

        Return False
    End Function

    ''' <summary>
    ''' Builds a separate dataset holding the Genre table, one disc row and that disc's live
    ''' songs, so song processing can be limited to that disc. ImportRow copies rows, so edits
    ''' to this copy do not reach _SongData.
    ''' </summary>
    Friend Function GetSongsToRenameSongBookDBDataSet(ByVal discID As Integer) As SongBookDBDataSet
        Dim returnData As New SongBookDBDataSet(String.Empty)

        returnData.Genre.Merge(table:=_SongData.Genre)

        Dim disc As SongBookDBDataSet.DiscsRow = _SongData.Discs.FindByDiscID(discID)
        ' The song rows imported below link to this copied disc through the dataset's
        ' relation, which GetFilesToProcess follows through DiscsRow.
        returnData.Discs.ImportRow(disc)

        Dim songs As SongBookDBDataSet.SongsRow() = disc.GetSongsRows
        For Each song As SongBookDBDataSet.SongsRow In songs
            ' Deleted and detached songs are left out, so only songs still in the catalogue
            ' are processed.
            If song.RowState <> DataRowState.Deleted AndAlso song.RowState <> DataRowState.Detached Then
                returnData.Songs.ImportRow(song)
            End If
        Next

        Return returnData
    End Function

    ''' <summary>
    ''' Looks up the disc in _SongData; returns Nothing when the disc is not found or needs no
    ''' rename.
    ''' </summary>
    Friend Function GetDiscToRename(ByVal discID As Integer) As DiscToRename
        Return GetDiscToRename(_SongData.Discs, discID)
    End Function

    Friend Shared Function GetDiscToRename(ByVal discData As SongBookDBDataSet.DiscsDataTable, ByVal discID As Integer) As DiscToRename
        Dim disc As SongBookDBDataSet.DiscsRow = discData.FindByDiscID(discID)
        Return GetDiscToRename(disc)
    End Function

    ''' <summary>
    ''' Decides whether one disc row has a pending folder rename. Returns Nothing for a null or
    ''' deleted row, for a row missing CompletePath or DiscTitle, or when DiscToRename reports
    ''' that the old and new titles already match. A null AlbumTitle is passed as an empty
    ''' string.
    ''' </summary>
    Friend Shared Function GetDiscToRename(ByVal discRow As SongBookDBDataSet.DiscsRow) As DiscToRename
        If discRow Is Nothing Then
            Return Nothing
        End If

        If discRow.RowState = DataRowState.Deleted OrElse discRow.IsCompletePathNull OrElse discRow.IsDiscTitleNull Then
            Return Nothing
        End If

        Dim returnDisc As New DiscToRename(discRow.DiscID, discRow.DiscTitle, discRow.CompletePath, _
                Convert.ToString(IIf(discRow.IsAlbumTitleNull, String.Empty, discRow.AlbumTitle)))
        If returnDisc.OldAndNewTitleMatch = False Then
            Return returnDisc
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Previews the folder path a disc would get under a title that has not been saved yet,
    ''' without touching the disk; returns Nothing when the disc or its path is missing.
    ''' </summary>
    Friend Shared Function GetProposedPath(ByVal data As SongBookDBDataSet, ByVal discId As Integer, ByVal newDiscTitle As String) As String
        Dim updatedDiscToRename As DiscToRename = GetDiscToRename(data, discId, newDiscTitle)
        If updatedDiscToRename Is Nothing Then
            Return Nothing
        End If

        Return updatedDiscToRename.NewPath
    End Function

    ''' <summary>
    ''' Unlike the row overload, this always returns a DiscToRename when the disc exists and has
    ''' a path: it makes no title comparison and no deleted-row check, and it passes the album
    ''' title as empty.
    ''' </summary>
    Friend Shared Function GetDiscToRename(ByVal data As SongBookDBDataSet, ByVal discID As Integer, ByVal newDiscTitle As String) As DiscToRename
        Dim disc As SongBookDBDataSet.DiscsRow = data.Discs.FindByDiscID(discID)
        If disc Is Nothing Then
            Return Nothing
        End If

        If disc.IsCompletePathNull Then
            Return Nothing
        End If

        Return New DiscToRename(disc.DiscID, newDiscTitle, disc.CompletePath, String.Empty)
    End Function

    'What it says on the tin.  This removes invalid characters from the [directory] path
    'string.  It can then be used as a folder or file name.
    Friend Shared Function GetPathWithInvalidCharactersRemoved(ByVal directory As String) As String
        ' Strips every character listed by GetInvalidPathChars; the directory separator is not
        ' in that list, so a full path keeps its folder structure. For example, "Best|Of"
        ' becomes "BestOf".
        Dim pathWithInvalidCharsRemoved As New System.Text.StringBuilder(directory)

        For Each invalidChar As Char In System.IO.Path.GetInvalidPathChars
            ' The Contains test only avoids a Replace call when the character is absent; the
            ' result is the same either way.
            If directory.Contains(CType(invalidChar, String)) Then
                pathWithInvalidCharsRemoved.Replace(CType(invalidChar, String), String.Empty)
            End If
        Next

        Return pathWithInvalidCharsRemoved.ToString
    End Function

    'Return the path of the parent folder of the directory that is passed in.
    Friend Shared Function GetParentFolderPath(ByVal directory As String) As String
        'Return immediately if the string does not contain any path separation characters
        If (String.IsNullOrEmpty(directory) = True) OrElse (directory.Contains(System.IO.Path.DirectorySeparatorChar) = False) Then
            ' Empty input, or a bare name such as "Music", gives an empty string.
            Return String.Empty
        End If

        'Now trim any trailing "\" characters
        Dim workPath As String = _
                IIf(directory.EndsWith(System.IO.Path.DirectorySeparatorChar), directory.TrimEnd(System.IO.Path.DirectorySeparatorChar), directory).ToString()

        If workPath.Contains(System.IO.Path.DirectorySeparatorChar) Then
            'If we make it here then there is at least one "\" character in the [directory] string.
            Dim lastSlashIndex As Integer = workPath.LastIndexOf(System.IO.Path.DirectorySeparatorChar)

            ' For "C:\Music\Disc1\", the trim leaves "C:\Music\Disc1". The last separator is
            ' at index 8, so the result is "C:\Music\", with its trailing separator kept.
            Return workPath.Substring(0, lastSlashIndex + 1)
        End If

        ' Reached when the only separators were trailing ones: "C:\" trims to "C:", which has
        ' none, and GetPathRoot then gives back "C:\".
        Return System.IO.Path.GetPathRoot(directory)
    End Function

    'Should rename the folders in the disc.CompletePath to the value in DiscToRename.NewPath.
    'This method also take the updated paths and assigns them to the passed in DiscsDataTable instance.  
    'Then the DiscsDataTable can be saved to refect the update folder names in the database.
    Friend Shared Function RenameDiscFolders(ByVal discs As List(Of DiscToRename), ByRef discsTable As SongBookDBDataSet.DiscsDataTable) As Long
        ' Counts only the folders actually renamed. Discs whose folder is missing, whose
        ' target already exists, or whose rename throws are reported to the user and skipped,
        ' and the loop moves on to the next disc.
        Dim foldersRenamed As Long = 0

        'Disc Renaming
        Using messenger As New StatusMessenger(discs.Count, "Renaming folders...")
            ' The progress window is shown only when there is at least one disc.
            If discs.Count > 0 Then messenger.Show()
            For Each discItem As DiscToRename In discs
                Try
                    If My.Computer.FileSystem.DirectoryExists(discItem.OldPath) = True Then
                        If My.Computer.FileSystem.DirectoryExists(discItem.NewPath) = False Then
                            ' RenameDirectory takes only the new folder name, not a full path,
                            ' so the last segment is passed here. NewPath is used for the
                            ' existence check and is the value stored in the table.
                            My.Computer.FileSystem.RenameDirectory(discItem.OldPath, discItem.NewDiscTitleFolderName)
                            ' CompletePath is updated only after the disk rename has returned.
                            discsTable.FindByDiscID(discItem.DiscID).CompletePath = discItem.NewPath
                            foldersRenamed += 1
                        Else
                            Dim message As New System.Text.StringBuilder
                            message.AppendFormat("{0}{1}{0} cannot be renamed to {0}{2}{0} because the folder {0}{2}{0} already exists on the file system.", _
                                    Chr(34), discItem.OldPath, discItem.NewPath)
                            message.AppendLine()
                            MessageBox.Show(message.ToString(), Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        Dim message As New System.Text.StringBuilder
                        message.AppendFormat("{0}{1}{0} cannot be renamed to {0}{2}{0} because it does not exist on the file system.", _
                                Chr(34), discItem.OldPath, discItem.NewPath)
                        message.AppendLine()
                        MessageBox.Show(message.ToString(), Utilities.GetResolvedApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' Skipped when an exception is caught, so the progress count can end short
                    ' of the disc count.
                    messenger.UpdateProgress()
                Catch sEx As Security.SecurityException
                    Dim message As New System.Text.StringBuilder
                    message.AppendFormat("{0}{1}{0} cannot be renamed to {0}{2}{0}.", Chr(34), discItem.OldPath, discItem.NewPath)
                    message.AppendLine()
                    message.AppendLine()
                    message.AppendFormat("{0} does not have the permissions needed to make changes to this folder.", Utilities.GetResolvedApplicationName)
                    Utilities.ReportException(sEx, message.ToString, "Error Renaming Folder", Nothing, String.Empty)
                Catch uaEx As UnauthorizedAccessException
                    Dim message As New System.Text.StringBuilder
                    message.AppendFormat("{0}{1}{0} cannot be renamed to {0}{2}{0}.", Chr(34), discItem.OldPath, discItem.NewPath)
                    message.AppendLine()
                    message.AppendLine()
                    message.AppendFormat("{0} does not have the authorization needed to make changes to this folder.", Utilities.GetResolvedApplicationName)
                    Utilities.ReportException(uaEx, message.ToString, "Error Renaming Folder", Nothing, String.Empty)
                Catch ex As Exception
                    Dim message As New System.Text.StringBuilder
                    message.AppendFormat("{0}{1}{0} cannot be renamed to {0}{2}{0}.", Chr(34), discItem.OldPath, discItem.NewPath)
                    message.AppendLine()
                    message.AppendLine()
                    message.AppendLine("This can occur for many reasons.  Please ensure the folder exists and you have the permissions to rename it.")
                    Utilities.ReportException(ex, message.ToString, "Error Renaming Folder", Nothing, String.Empty)
                End Try
            Next discItem
        End Using

        Return foldersRenamed
    End Function

    ''' <summary>
    ''' Turns song rows into a FilesToProcess list of songs whose file exists on disk. Each
    ''' candidate is the disc's CompletePath joined with FileNamePath, tried with each
    ''' configured extension in order, and the first file that exists is used. A null table
    ''' gives an empty list.
    ''' </summary>
    Friend Shared Function GetFilesToProcess(ByVal songs As SongBookDBDataSet.SongsDataTable, ByVal outputFileNameMask As String) As FilesToProcess
        Dim returnFiles As New FilesToProcess
        If songs Is Nothing Then Return returnFiles

        Dim fileExtensions As String() = Utilities.GetResolvedFileExtensions()
        ' One mask object is shared by every song added.
        Dim outputFileNameMaskValue As New FileProcessing.FileNameMask(outputFileNameMask)

        Using messenger As New StatusMessenger(songs.Count, "Gathering Song Information...")
            If songs.Count > 0 Then messenger.Show()
            For Each songItem As SongBookDBDataSet.SongsRow In songs
                Try
                    ' Deleted songs, songs with no disc, or where the disc or song lacks a path,
                    ' are skipped without advancing the progress count.
                    If songItem.RowState = DataRowState.Deleted OrElse songItem.DiscsRow Is Nothing Then
                        Continue For
                    End If
                    If songItem.DiscsRow.IsCompletePathNull OrElse songItem.IsFileNamePathNull Then
                        Continue For
                    End If

                    'If the file exists on disc then add it to the collection of files to process.
                    Dim basisFileNamePath As String = System.IO.Path.Combine(songItem.DiscsRow.CompletePath, songItem.FileNamePath)
                    ' With a disc at "D:\Karaoke\Disc1" and FileNamePath "Track01.cdg", the
                    ' base is "D:\Karaoke\Disc1\Track01.cdg", and each configured extension is
                    ' swapped in until a matching file is found.
                    Dim fileFound As Boolean = False
                    Dim unprocessedSongFile As FileProcessing.UnprocessedFile = Nothing
                    For Each extension As String In fileExtensions
                        Dim basisFileName As String = _
                                FileProcessing.FileProcessUtilities.ChangeExtension(basisFileNamePath, extension)
                        If System.IO.File.Exists(basisFileName) Then
                            unprocessedSongFile = New UnprocessedFile(basisFileName)
                            fileFound = True
                            Exit For
                        End If
                    Next

                    ' A song with no matching file on disk is left out silently.
                    If fileFound = True AndAlso Not unprocessedSongFile Is Nothing Then
                        Try
                            'Determine the track number.
                            Dim trackNumber As Integer = 0
                            ' A missing track number is sent as 0.
                            If Not songItem.IsTrackNumberNull Then
                                trackNumber = songItem.TrackNumber
                            End If

                            Dim newFile As New FileProcessing.PreProcessedSongFile(songItem.SongID, songItem.ArtistName, _
                                songItem.SongTitle, trackNumber, _
                                songItem.DiscsRow.AlbumTitle, songItem.DiscsRow.DiscTitle, unprocessedSongFile, _
                                outputFileNameMaskValue)
                            returnFiles.Add(newFile)
                        Catch userEx As UserCancellationException
                            Throw
                        End Try
                    End If

                    messenger.UpdateProgress()
                Catch userEx As UserCancellationException
                    Throw
                Catch ex As Exception
                    Utilities.ReportException(ex)
                End Try
            Next songItem
        End Using

        Return returnFiles
    End Function

    'This is called after a song has been renamed.  It needs to update the Song.FileNamePath value
    'for the row in the database.
    Friend Shared Sub UpdateFilePaths(ByVal songsToUpdate As List(Of ProcessedFile), ByRef songsTable As SongBookDBDataSet.SongsDataTable)
        ' Writes NewFileName into FileNamePath for each successful ProcessedFile, finding the
        ' row by SongID in songsTable; failed entries keep their old path. An error on one
        ' song is reported and the rest continue.
        Using messenger As New StatusMessenger(songsToUpdate.Count, "Updating Song Database...")
            If songsToUpdate.Count > 0 Then messenger.Show()
            For Each songItem As ProcessedFile In songsToUpdate
                Try
                    If songItem.WasSuccessful = True Then
                        songsTable.FindBySongID(songItem.SongID).FileNamePath = songItem.NewFileName
                    End If
                    messenger.UpdateProgress()
                Catch ex As Exception
                    Utilities.ReportException(ex)
                End Try
            Next songItem
        End Using
    End Sub

    'Return a DiscToRename for each disc that has a pending name change.
    Friend Shared Function GetDiscsToRename(ByRef discs As SongBookDBDataSet.DiscsDataTable) As List(Of DiscToRename)
        ' Applies the single-row rule to every row of the table and collects the discs that
        ' need a new folder name, in table order.
        Dim returnDiscs As New List(Of DiscToRename)

        Using messenger As New StatusMessenger(discs.Count, "Gathering Disc Information...")
            If discs.Count > 0 Then messenger.Show()
            For Each disc As SongBookDBDataSet.DiscsRow In discs
                Dim returnDisc As DiscToRename = GetDiscToRename(disc)
                If Not returnDisc Is Nothing Then
                    returnDiscs.Add(returnDisc)
                End If
                messenger.UpdateProgress()
            Next disc
        End Using

        Return returnDiscs
    End Function

    'What it says on the tin.
    Friend Shared Function GetLowestLevelFolderNameFromPath(ByVal path As String) As String
        ' Takes backslashes and the platform's separator. "C:\Music\Disc1\", "C:\Music\Disc1" and
        ' "/music/Disc1" all give "Disc1", while null or a string with no separator gives an empty string.
        Dim separators() As Char = {"\"c, System.IO.Path.DirectorySeparatorChar}
        If String.IsNullOrEmpty(path) = False AndAlso path.IndexOfAny(separators) >= 0 Then
            'Trim any trailing separators first.
            Dim workPath As String = path.TrimEnd(separators)
            Return workPath.Substring(workPath.LastIndexOfAny(separators) + 1)
        End If

        Return String.Empty
    End Function

#End Region 'Private Methods

End Class

''' <summary>
''' Pairs a file extension with a file count. Two statistics are equal only when both the count
''' and the extension match, with the extension compared by ordinal string equality; sorting
''' puts higher counts first.
''' </summary>
<CLSCompliant(True)> _
Friend Class FileExtensionStatistic
    Implements IEquatable(Of FileExtensionStatistic), IComparable(Of FileExtensionStatistic)

    ''' <summary>
    ''' Leaves Extension as Nothing and Count as 0.
    ''' </summary>
    Friend Sub New()
    End Sub

#Region "Constructor"

    ''' <summary>
    ''' Starts the count at zero; IncrementCount then raises it by one per file.
    ''' </summary>
    Public Sub New(ByVal extension As String)
        _Extension = extension
        _Count = 0
    End Sub

    Friend Sub New(ByVal extension As String, ByVal count As Integer)
        _Extension = extension
        _Count = count
    End Sub

#End Region 'Constructor

#Region "Properties"

    Private _Extension As String
    Public Property Extension() As String
        Get
            Return _Extension
        End Get
        Set(ByVal value As String)
            _Extension = value
        End Set
    End Property

    Private _Count As Integer
    Public Property Count() As Integer
        Get
            Return _Count
        End Get
        Set(ByVal value As Integer)
            _Count = value
        End Set
    End Property

#End Region 'Properties

#Region "Methods"

    ''' <summary>
    ''' Equality uses both fields, so ".cdg" with 3 files is not equal to ".cdg" with 4, and a
    ''' null argument is never equal.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As FileExtensionStatistic) As Boolean Implements System.IEquatable(Of FileExtensionStatistic).Equals
        If ReferenceEquals(Nothing, other) Then Return False
        If ReferenceEquals(Me, other) Then Return True

        Return other._Count = _Count AndAlso Object.Equals(other._Extension, _Extension)
    End Function

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If ReferenceEquals(Nothing, obj) Then Return False
        If ReferenceEquals(Me, obj) Then Return True

        ' Any object that is not a FileExtensionStatistic becomes Nothing here and so compares
        ' unequal.
        Return Me.Equals(TryCast(obj, FileExtensionStatistic))
    End Function

    ''' <summary>
    ''' Built from the same two fields as Equals, so equal instances hash alike; a null
    ''' extension contributes 0.
    ''' </summary>
    Public Overrides Function GetHashCode() As Integer
        Dim hashCode As Integer = 0

        If Not _Extension Is Nothing Then
            hashCode = _Extension.GetHashCode
        End If

        Return hashCode Xor _Count.GetHashCode
    End Function

    Public Shared Operator =(ByVal left As FileExtensionStatistic, ByVal right As FileExtensionStatistic) As Boolean
        ' Object.Equals handles Nothing on either side, then defers to the overridden Equals.
        Return Object.Equals(left, right)
    End Operator

    Public Shared Operator <>(ByVal left As FileExtensionStatistic, ByVal right As FileExtensionStatistic) As Boolean
        Return Not Object.Equals(left, right)
    End Operator

    Public Overrides Function ToString() As String
        Return String.Format("Extension: {0}, Count: {1}", _Extension, _Count)
    End Function

    Public Function CompareTo(ByVal other As FileExtensionStatistic) As Integer Implements IComparable(Of FileExtensionStatistic).CompareTo
        ' Negating the count comparison gives descending order: with counts 3 and 7,
        ' 3.CompareTo(7) is -1, negated to 1, so the entry with 7 sorts first. The extension
        ' plays no part, so equal counts compare as 0.
        Return 0 - Me.Count.CompareTo(other.Count)
    End Function

    Public Sub IncrementCount()
        _Count += 1
    End Sub

#End Region 'Methods

End Class

''' <summary>
''' A list of extension statistics that can be seeded with one zero-count entry per extension
''' and later pruned of entries that stayed at zero.
''' </summary>
<CLSCompliant(True)> _
Friend Class FileExtensionStatistics
    Inherits List(Of FileExtensionStatistic)

#Region "Constructor"

Public Sub New()
    MyBase.New()
End Sub

''' <summary>
''' Each array element becomes its own entry with count 0, in array order; duplicate extensions
''' are not merged.
''' </summary>
Public Sub New(ByVal extensions() As String)
    MyBase.New()
    AddExtensionStatisticsFromStringArray(extensions)
End Sub

#End Region 'Constructor

#Region "Private Methods"

    Private Sub AddExtensionStatisticsFromStringArray(ByVal extensions() As String)
        For Each extension As String In extensions
            Me.Add(New FileExtensionStatistic(extension))
        Next
    End Sub

#End Region 'Private Methods

#Region "Friend Methods"

    'Remove any file extension statistics from the list that have no files counts.
    Friend Sub RemoveStatisticsWithZeros()
        ' Removes only the first zero-count entry and then stops, because RemoveAt shifts
        ' later items down while the For bound was fixed at the start. The recursion then
        ' rescans from index 0. For example, counts [0, 2, 0] become [2, 0], then [2], and the
        ' third pass finds nothing. The recursion depth equals the number of zero entries.
        Dim removedStatistic As Boolean = False
        For index As Integer = 0 To Me.Count - 1
            If Me(index).Count = 0 Then
                Me.RemoveAt(index)
                removedStatistic = True
                Exit For
            End If
        Next

        'Keep running this method until no more statistics are removed.
        If removedStatistic = True Then RemoveStatisticsWithZeros()
    End Sub

#End Region 'Friend Methods

End Class
