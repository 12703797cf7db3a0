Imports System.Collections.ObjectModel
Imports M = SyviRix.FileProcessing.FileProcessUtilities

Namespace FileProcessing
''' <summary>
''' A list of song entries built by scanning a folder. Each file whose extension was requested and
''' whose name fits the input mask becomes one PreProcessedSongFile. Siblings that share a folder
''' and root name collapse into a single entry.
''' </summary>
Public Class FilesToProcess
    Inherits List(Of PreProcessedSongFile)
    ''' <summary>
    ''' This value is handed to each PreProcessedSongFile while Fill builds it. Changing it later
    ''' affects only later fills, not existing entries.
    ''' </summary>
    Private m_IgnoreDelimeterProblems As Boolean = False

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This overload has no search-type parameter and always searches subfolders.
    ''' </summary>
    Public Sub New(ByVal rootDirectoryToSearch As String, ByVal fileExtensionsToSearch() As String, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType, Optional ByVal ignoreDelimeterProblems As Boolean = False)
        m_IgnoreDelimeterProblems = ignoreDelimeterProblems

        Fill(rootDirectoryToSearch, fileExtensionsToSearch, SearchType.Recursive, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), processMethod)
    End Sub

    Public Sub New(ByVal rootDirectoryToSearch As String, ByVal fileExtensionsToSearch() As String, ByVal searchType As SearchType, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType, Optional ByVal ignoreDelimeterProblems As Boolean = False)
        m_IgnoreDelimeterProblems = ignoreDelimeterProblems

        Fill(rootDirectoryToSearch, fileExtensionsToSearch, searchType, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), processMethod)
    End Sub

    Public Sub New(ByVal rootDirectoryToSearch As String, ByVal fileExtensionsToSearch() As String, ByVal searchType As SearchType, ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask, ByVal processMethod As ProcessMethodType, Optional ByVal ignoreDelimeterProblems As Boolean = False)
        m_IgnoreDelimeterProblems = ignoreDelimeterProblems

        Fill(rootDirectoryToSearch, fileExtensionsToSearch, searchType, inputFileNameMask, outputFileNameMask, processMethod)
    End Sub

    Public Property IgnoreDelimiterProblems() As Boolean
        Get
            Return m_IgnoreDelimeterProblems
        End Get
        Set(ByVal value As Boolean)
            m_IgnoreDelimeterProblems = value
        End Set
    End Property

    Public Sub Fill(ByVal rootDirectory As String, ByVal fileExtensions() As String, ByVal searchType As SearchType, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType)
        Fill(rootDirectory, fileExtensions, searchType, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), processMethod)
    End Sub

    ''' <summary>
    ''' Arguments are checked before the list is cleared, so a bad folder or an empty extension
    ''' array leaves the current entries in place. An error during the scan leaves the list empty or
    ''' only partly filled.
    ''' </summary>
    Public Sub Fill(ByVal rootDirectory As String, ByVal fileExtensions() As String, ByVal searchType As SearchType, ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask, ByVal processMethod As ProcessMethodType)
        If String.IsNullOrEmpty(rootDirectory) Then
            Throw New ArgumentNullException("rootDirectory")
        End If
        If Not My.Computer.FileSystem.DirectoryExists(rootDirectory) Then
            Throw New ArgumentException(String.Format("The directory '{0}' does not exist on the file system.", rootDirectory), "rootDirectory")
        End If
        If fileExtensions.Length < 1 Then
            Throw New ArgumentException("Must provide at least one file extension to add.", "fileExtensions")
        End If
        Me.Clear()

        ' Maps the enum. Any value other than NonRecursive searches all subdirectories.
        Dim mySearchType As Microsoft.VisualBasic.FileIO.SearchOption = CInt(IIf(searchType = FileProcessing.SearchType.NonRecursive, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories))

        Dim filesToSearch As ReadOnlyCollection(Of String)
        Try
            ' No wildcard is given, so every file is listed. Filtering by extension happens in
            ' compareAndAddFiles.
            filesToSearch = My.Computer.FileSystem.GetFiles(rootDirectory, mySearchType)
            compareAndAddFiles(filesToSearch, fileExtensions, inputFileNameMask, outputFileNameMask, processMethod)
        Catch ex As UnauthorizedAccessException
            Dim sb As New Text.StringBuilder
            sb.AppendFormat("The search path '{0}' contains at least one folder for which you do not have access.  Narrow the search to exclude this folder.", rootDirectory)
            sb.AppendLine()
            sb.AppendLine()
            sb.AppendLine(ex.Message)
            Throw New UnauthorizedAccessException(sb.ToString, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists are scanned in the order GetFiles returns them. For example, if "Song.cdg" comes
    ''' before "Song.mp3", the cdg creates the entry and the mp3 is then skipped as a duplicate.
    ''' </summary>
    Private Sub compareAndAddFiles(ByVal filesToSearch As ReadOnlyCollection(Of String), ByVal fileExtensions() As String, ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask, ByVal processMethod As ProcessMethodType)
        Dim processedFiles As New List(Of UnprocessedFile)
        Using sm As New StatusMessenger(filesToSearch.Count, "Please Wait... Gathering Song Information...")
            sm.Show()
            For Each pf As String In filesToSearch
                Dim unprocessedFile As New UnprocessedFile(pf)
                For Each ext As String In fileExtensions
                    Dim isUnique As Boolean = False
                    ' Only the file's extension is lower-cased, so the requested extensions must
                    ' be lowercase and in the same form that FileExtension returns.
                    If unprocessedFile.FileExtension.ToLower = ext Then
                        ' Duplicates are found by folder and root name, not by the full file name.
                        If Not Contains(unprocessedFile) Then
                            isUnique = True
                        End If
                        If isUnique Then
                            Try
                                Dim s As New PreProcessedSongFile(unprocessedFile, inputFileNameMask, outputFileNameMask, processMethod, m_IgnoreDelimeterProblems)
                                ' A rejected file is not added. A later sibling with the same root
                                ' is therefore tried in its place.
                                If Not s.IgnoreFile And s.IsMatch Then
                                    Add(s)
                                End If
                            Catch ex As UserCancellationException
                                Throw
                            Catch ex As Exception
                                Throw
                            End Try
                        End If
                        'Song was processed, exit from current file processing.
                        Exit For
                    End If
                Next
                ' Advances once for every listed file, whether it matched or not.
                sm.UpdateProgress()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Declared Overloads alongside List.Contains. It matches on folder and root name, so another
    ''' extension of an already added song counts as present.
    ''' </summary>
    Public Overloads Function Contains(ByVal unprocessedFileToFind As UnprocessedFile) As Boolean
        For Each uf As PreProcessedSongFile In Me
            If uf.FileToProcess.FilePath = unprocessedFileToFind.FilePath AndAlso uf.FileToProcess.RootFileName = unprocessedFileToFind.RootFileName Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The same folder-and-root test, applied to a plain list of UnprocessedFile items.
    ''' </summary>
    Public Overloads Shared Function Contains(ByVal unprocessedFileList As List(Of UnprocessedFile), ByVal unprocessedFileToFind As UnprocessedFile) As Boolean
        For Each uf As UnprocessedFile In unprocessedFileList
            If uf.FilePath = unprocessedFileToFind.FilePath AndAlso uf.RootFileName = unprocessedFileToFind.RootFileName Then
                Return True
            End If
        Next
        Return False
    End Function
End Class
End Namespace
