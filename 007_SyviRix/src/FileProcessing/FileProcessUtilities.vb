Imports System.IO

Imports Ionic.Zip


Namespace FileProcessing
''' <summary>
''' Shared helpers that return a readable result message and report success through a ByRef flag
''' instead of throwing. RenameZipFile is the one exception: it throws when its archive is missing.
''' </summary>
Public Class FileProcessUtilities

    ''' <summary>
    ''' These extensions have no leading dot. RenameFiles tries every one, so all files sharing a
    ''' song's folder and root name are renamed together.
    ''' </summary>
    Public Shared ReadOnly s_AllValidFileExtensions() As String = {"zip", "bin", "cdg", "mcg", "mp3", "wav", "wma"}
    ''' <summary>
    ''' The subset that ZipKaraokeFiles packs. bin, wma and zip files are never added to an archive.
    ''' </summary>
    Public Shared ReadOnly s_ZipableFileExtensions() As String = {"cdg", "mcg", "mp3", "wav"}

    ''' <summary>
    ''' If the names are equal apart from letter case, the only possible work is extraction.
    ''' Otherwise the archive's contents are checked, its entries and file are renamed, and it is
    ''' extracted when leaveFilesZipped is False. Example: "C:\K\Old.zip" with new root "Artist -
    ''' Song" and leaveFilesZipped False becomes "C:\K\Artist - Song.zip". It is then unpacked
    ''' beside itself and deleted.
    ''' </summary>
    Public Shared Function ProcessZipFile(ByVal zipFileToProcess As PreProcessedSongFile, _
                                          ByVal leaveFilesZipped As Boolean, _
                                          ByVal simulate As Boolean, _
                                          ByRef successful As Boolean) As String
        Dim message As String
        Dim newZipFilePath As String

        Dim path As String = zipFileToProcess.FileToProcess.FilePath
        Dim oldRootFileName As String = zipFileToProcess.FileToProcess.RootFileName
        Dim newRootFileName As String = zipFileToProcess.ToFileName()
        Dim oldPathAndFileName As String = zipFileToProcess.FileToProcess.PathAndFileName
        ' This is the folder plus the new root, with no extension. ExtractZipFile adds ".zip" to
        ' reach the renamed archive.
        newZipFilePath = System.IO.Path.Combine(path, newRootFileName)

        'If Old and new name of zip file is the same and we don't need to convert or unconvert to zip...
        If oldRootFileName.ToLower.Equals(newRootFileName.ToLower) Then
            ' A difference in letter case alone counts as the same name, so "song.zip" is not
            ' re-cased to "Song.zip". Extraction still happens when leaveFilesZipped is False.
            If Not leaveFilesZipped Then
                If simulate Then
                    successful = True
                    message = "No renaming required.  Conversion from zip not yet attempted."
                Else
                    ' ExtractZipFile sets successful itself. Its message is appended after the
                    ' prefix.
                    message = String.Format("No renaming required.  {0}", ExtractZipFile(oldPathAndFileName, successful))
                End If
            Else
                successful = True
                message = "No action required."
            End If
            Return message
        End If
        'Else Process the Zip File...
        Dim validZipContent As Boolean
        ' This runs even in simulation. On success it returns an empty string, so its message is
        ' used only when validation fails.
        Dim zipContentMessage = AnalyzeZipFile(oldPathAndFileName, validZipContent)
        Dim renameSuccessful As Boolean
        Dim renameMessage As String
        If validZipContent Then
            'Not the same name so rename it...
            'Simulate action if simulate flag is active.
            If simulate Then
                successful = True
                message = "Renaming required.  (Not yet attempted)."
            Else
                'Ok, now lets try to rename it.
                renameMessage = RenameZipFile(oldPathAndFileName, newRootFileName, renameSuccessful)
                ' A failed rename skips extraction. After a good rename, ExtractZipFile alone
                ' decides successful, while the message keeps both parts.
                If renameSuccessful Then
                    If Not leaveFilesZipped Then
                        'extract the Zip file if needed
                        message = String.Format("{0}  {1}", renameMessage, ExtractZipFile(newZipFilePath, successful))
                    Else
                        successful = True
                        message = renameMessage
                    End If
                Else
                    successful = False
                    message = renameMessage
                End If
            End If
        Else
            successful = False
            message = zipContentMessage
        End If
        Return message
    End Function

    ''' <summary>
    ''' Mirrors ProcessZipFile for loose files. Equal names only lead to optional zipping; otherwise
    ''' every sibling file with the same root is renamed, then zipped under the new name if
    ''' createZipArchive is set.
    ''' </summary>
    Public Shared Function ProcessNonZipFile(ByVal fileToProcess As PreProcessedSongFile, _
                                             ByVal createZipArchive As Boolean, ByVal simulate As Boolean, _
                                             ByRef successful As Boolean) As String
        Dim message As String

        Dim path As String = fileToProcess.FileToProcess.FilePath
        Dim oldRootFileName As String = fileToProcess.FileToProcess.RootFileName
        Dim newRootFileName As String = fileToProcess.ToFileName()
        Dim oldPathAndFileName As String = fileToProcess.FileToProcess.PathAndFileName
        ' Despite its name, this holds the folder plus the new root with no extension, which is
        ' the base that ZipKaraokeFiles expects.
        Dim newZipFilePath As String = System.IO.Path.Combine(path, newRootFileName)

        'If Old and new name of zip file (without .zip ext) is the same and we don't need to convert to zip...
        If oldRootFileName.ToLower.Equals(newRootFileName.ToLower) Then
            If createZipArchive Then
                If simulate Then
                    successful = True
                    message = "No renaming required.  Conversion to zip not yet attempted."
                Else
                    ' The names match apart from case, so zipping under the new root collects the
                    ' existing files.
                    message = String.Format("No renaming required.  {0}", ZipKaraokeFiles(newZipFilePath, successful))
                End If
            Else
                successful = True
                message = "No action required."
            End If
            Return message
        End If
        'Else Process the cdg/mp3 Files...
        Dim renameSuccessful As Boolean
        If Not simulate Then
            Dim renameMessage As String
            ' Passes the full old file name. ChangeExtension swaps its extension for each
            ' candidate, so "C:\K\Old.mp3" becomes "C:\K\Old.cdg" when cdg is tried.
            renameMessage = RenameFiles(oldPathAndFileName, newRootFileName, renameSuccessful)
            If renameSuccessful Then
                If createZipArchive Then
                    ' Zipping is tried only after a successful rename, and its flag becomes the
                    ' overall result.
                    message = String.Format("{0}  {1}", renameMessage, ZipKaraokeFiles(newZipFilePath, successful))
                Else
                    successful = True
                    message = renameMessage
                End If
            Else
                successful = False
                message = renameMessage
            End If
        Else
            ' Reported as success without checking that the file or its siblings exist on disk.
            successful = True
            message = "Renaming required.  (Not yet attempted)."
        End If
        Return message
    End Function

    ''' <summary>
    ''' Accepts a path with or without ".zip". It returns True and an empty message only when the
    ''' archive exists, reads as a zip, and every entry ends in one of the six listed extensions. An
    ''' archive with no entries passes. Folder entries, or a file such as "notes.txt", fail it.
    ''' </summary>
    Public Shared Function AnalyzeZipFile(ByVal zipFilePath As String, ByRef successful As Boolean) As String
        Dim message As String
        Dim zipFileName As String

        'Validate the filename
        If zipFilePath.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) Then
            zipFileName = zipFilePath
        Else
            zipFileName = ChangeExtension(zipFilePath, ".zip")
        End If

        If My.Computer.FileSystem.FileExists(zipFileName) Then
            Dim zipFile As ZipFile

            Try
                ' IsZipFile checks the file's contents before Read. A non-archive that merely has
                ' a zip name therefore gets its own error message instead of a read exception.
                If ZipFile.IsZipFile(zipFileName) Then
                    zipFile = ZipFile.Read(zipFileName)
                Else
                    successful = False
                    message = String.Format("ERROR - Not a valid zip file.")
                    Return message
                End If
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Could not open zip file. - ({0})", ex.Message)
                Return message
            End Try

            Dim e As ZipEntry
            Dim ext As String
            Try
                For Each e In zipFile.Entries
                    ext = System.IO.Path.GetExtension(e.FileName)
                    ' The match is exact and lower-case, so an entry named "SONG.MP3" makes the
                    ' archive invalid. The first bad entry ends the scan.
                    Select Case ext
                        Case ".mp3", ".bin", ".wma", ".wav", ".cdg", ".mcg"
                            Continue For
                        Case Else
                            successful = False
                            message = "ERROR - Not a valid karaoke zip file."
                            Return message
                    End Select
                Next
                successful = True
                message = String.Empty
                Return message
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Could not analyze zip file. - ({0})", ex.Message)
                Return message
            Finally
                zipFile.Dispose()
            End Try
        Else
            successful = False
            message = String.Format("ERROR - {0}{1}{0} does not exist.", """"c, zipFileName)
            Return message
        End If
    End Function

    ''' <summary>
    ''' Unpacks every entry into the archive's own folder, overwriting same-named files without
    ''' asking, then deletes the archive. Success needs all three steps. If only the delete fails,
    ''' the extracted files stay on disk but the result is False.
    ''' </summary>
    Public Shared Function ExtractZipFile(ByVal zipFilePath As String, ByRef successful As Boolean) As String
        Dim zipFileName As String
        Dim message As String

        'Validate the filename
        If zipFilePath.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) Then
            zipFileName = zipFilePath
        Else
            zipFileName = ChangeExtension(zipFilePath, ".zip")
        End If

        If ZipFile.IsZipFile(zipFileName) Then
            'Rename/Open/Extract Zip File
            Dim zipFile As ZipFile
            Try
                zipFile = ZipFile.Read(zipFileName)
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Unable to read zip file. - ({0})", ex.Message)
                Return message
            End Try

            Try
                ' GetDirectoryName of the archive path is the target folder. This is the same
                ' folder RenameFiles and ZipKaraokeFiles work in.
                zipFile.ExtractAll(System.IO.Path.GetDirectoryName(zipFileName), ExtractExistingFileAction.OverwriteSilently)
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Unable to extract zip file. - ({0})", ex.Message)
                Return message
            Finally
                zipFile.Dispose()
            End Try

            Try
                My.Computer.FileSystem.DeleteFile(zipFileName)
                successful = True
                message = "Zip file converted."
                Return message
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Unable to delete zip file after extraction. - ({0})", ex.Message)
                Return message
            End Try
        Else
            successful = False
            message = "ERROR - Unable to read zip file."
            Return message
        End If
    End Function

    ''' <summary>
    ''' Renames each entry to newRootFileName plus that entry's own extension, saves the archive in
    ''' place, then renames the archive file. Example: "Old.mp3" and "Old.cdg" inside
    ''' "C:\K\Old.zip", with new root "Artist - Song", become "Artist - Song.mp3" and "Artist -
    ''' Song.cdg" inside "C:\K\Artist - Song.zip". Any folder part of an entry name is dropped.
    ''' </summary>
    Public Shared Function RenameZipFile(ByVal oldPathAndRootFileName As String, ByVal newRootFileName As String, ByRef successful As Boolean) As String

        Dim message As String
        ' The input may end in any listed music extension or none; either way the result names the
        ' archive.
        Dim oldZipFileName As String = (ChangeExtension(oldPathAndRootFileName, ".zip"))

        If My.Computer.FileSystem.FileExists(oldZipFileName) Then
            'Rename/Open/Extract Zip File
            Dim zipFile As New ZipFile
            Try
                zipFile = ZipFile.Read(oldZipFileName)
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Unable to read zip file. - ({0})", ex.Message)
                Return message
            End Try

            Try
                'Change the Zip File's File Names.
                For Each e As ZipEntry In New List(Of ZipEntry)(zipFile.Entries)
                    Dim ext As String = Path.GetExtension(e.FileName)
                    e.FileName = ChangeExtension(newRootFileName, ext)
                Next
                ' Save commits the entry names before the file is renamed. If the file rename then
                ' fails, the archive keeps its new entry names under its old file name.
                zipFile.Save()
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Unable to rename files within the zip file. - ({0})", ex.Message)
                Return message
            Finally
                zipFile.Dispose()
            End Try

            Try
                ' RenameFile takes a bare new name rather than a path, so the archive stays in its
                ' folder.
                My.Computer.FileSystem.RenameFile(oldZipFileName, ChangeExtension(newRootFileName, ".zip"))
                successful = True
                message = "Zip file renamed."
                Return message
            Catch ex As Exception
                successful = False
                message = String.Format("ERROR - Unable to rename zip file. - ({0})", ex.Message)
                Return message
            End Try
        Else
            ' ProcessZipFile reaches this only after AnalyzeZipFile has confirmed that the archive
            ' exists.
            Throw New ArgumentException(String.Format("{0} does not point to a valid zip file.", oldZipFileName), "oldPathAndRootFileName")
        End If
    End Function

    ''' <summary>
    ''' Tries each known extension on the old base name and renames any file that exists to the new
    ''' root with that same extension. "Old.mp3" and "Old.cdg" both move, while unrelated files
    ''' stay. At least one rename is needed for success. An error stops the loop, and renames
    ''' already done are not undone.
    ''' </summary>
    Public Shared Function RenameFiles(ByVal oldPathAndRootFileName As String, ByVal newRootFileName As String, ByRef operationSuccessful As Boolean) As String
        Dim fileCount As Integer = 0
        Dim message As String
        For Each ext As String In s_AllValidFileExtensions
            Dim oldFileName As String
            Dim newFileName As String
            Try
                oldFileName = ChangeExtension(oldPathAndRootFileName, ext)
                ' A bare name, as RenameFile expects, so each file keeps its directory.
                newFileName = ChangeExtension(newRootFileName, ext)
                If My.Computer.FileSystem.FileExists(oldFileName) Then
                    My.Computer.FileSystem.RenameFile(oldFileName, newFileName)
                    fileCount += 1
                End If
            Catch ex As Exception
                operationSuccessful = False
                message = String.Format("ERROR renaming file. - ({0})", ex.Message)
                Return message
            End Try
        Next
        If fileCount > 0 Then
            operationSuccessful = True
            Return "Rename successful."
        Else
            operationSuccessful = False
            Return "No karaoke or song files exist."
        End If
    End Function

    ''' <summary>
    ''' Adds every existing file named base plus a zippable extension to "base.zip", saves the
    ''' archive, then deletes the originals. Example: for "C:\K\Song" with Song.mp3 and Song.cdg
    ''' present, the result is "C:\K\Song.zip" holding both, and the loose files are removed. When
    ''' no such file exists, nothing is written.
    ''' </summary>
    Public Shared Function ZipKaraokeFiles(ByVal pathAndRootFileNameWithNoExtension As String, ByRef successful As Boolean) As String
        Try
            Dim zipFile As New ZipFile(ChangeExtension(pathAndRootFileNameWithNoExtension, ".zip"))
            Dim filesToDelete As New List(Of String)

            For Each ext As String In s_ZipableFileExtensions
                Dim fileName As String = ChangeExtension(pathAndRootFileNameWithNoExtension, ext)

                If My.Computer.FileSystem.FileExists(fileName) Then
                    ' An empty archive folder puts each file at the root. RenameZipFile and
                    ' ExtractZipFile then see plain names.
                    zipFile.AddFile(fileName, String.Empty)
                    filesToDelete.Add(fileName)
                End If
            Next

            If filesToDelete.Count > 0 Then
                ' Originals are deleted only after a successful save. A failed delete stops the
                ' loop, so the files after it stay beside the archive.
                zipFile.Save()
                zipFile.Dispose()
                Try
                    For Each file As String In filesToDelete
                        My.Computer.FileSystem.DeleteFile(file)
                    Next
                Catch ex As Exception
                    successful = False
                    Return String.Format("ERROR deleting original files after zipping. - ({0})", ex.Message)
                End Try
                successful = True
                Return "Zip Successful."
            Else
                zipFile.Dispose()
                successful = False
                Return "Can only convert mp3+cdg, mp3+mcg, or wav+cdg to zip format."
            End If
        Catch ex As Exception
            successful = False
            Return String.Format("ERROR converting to zip. - ({0})", ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accepts the extension with or without a dot. The current extension is replaced only when it
    ''' is in ValidMusicFileExtensions, matched without regard to case; otherwise the text after the last
    ''' dot is kept as part of the name and the new extension is appended. Examples: "Old.mp3" with
    ''' "cdg" gives "Old.cdg"; "Mr. Smith" with ".zip" gives "Mr. Smith.zip"; "Old" gives "Old.zip".
    ''' A null or empty name gives an empty string.
    ''' </summary>
    Public Shared Function ChangeExtension(filename As String, extension As String) As String
        If String.IsNullOrEmpty(filename) Then
            Return String.Empty
        End If
        Dim extensionString As String = IIf(extension.StartsWith("."), extension, String.Format(".{0}", extension)).ToString()

        ' A name ending in a dot keeps that dot and gets the dotted extension added after it.
        If filename.EndsWith(".") Then
            Return filename + extensionString
        End If

        If Path.HasExtension(filename) Then
            Dim existingExtension As String = Path.GetExtension(filename)
            ' Length 4 means a dot plus three characters, which every entry in the list has, so
            ' longer tails such as ". Smith" are never replaced.
            If existingExtension.Length = 4 AndAlso ValidMusicFileExtensions.Contains(existingExtension.ToLowerInvariant()) Then
                Return Path.ChangeExtension(filename, extension)
            Else
                'only want to add the extension, as we assume file name is not intended to be a file extension/type.
                Return filename + extensionString
            End If
        Else
            Return Path.ChangeExtension(filename, extension)
        End If
    End Function

    ''' <summary>
    ''' Builds a new list on every call. Sorted, the order is .bin, .cdg, .kar, .kma, .mcg, .mp3, .ogg,
    ''' .wav, .wma, .zip. Within these files only membership is tested.
    ''' </summary>
    Public Shared ReadOnly Property ValidMusicFileExtensions() As List(Of String)
        Get
            'Array of valid files sorted alphabetically.
            'CAUTION!!  THIS SORT ALSO DEFINES THE FILE EXTENSION PRIORITY FOR PROCESSING.
            Dim musicFiles() As String = {".zip", ".mp3", ".wma", ".kma", ".kar", ".ogg", ".wav", ".cdg", ".mcg", ".bin"}
            Array.Sort(Of String)(musicFiles)
            Return New List(Of String)(musicFiles)
        End Get
    End Property

End Class
End Namespace
