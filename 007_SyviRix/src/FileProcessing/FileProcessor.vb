Imports System.Windows.Forms

Namespace FileProcessing
''' <summary>
''' Runs a set of song entries through the helpers in FileProcessUtilities and keeps one
''' ProcessedFile per handled entry. Archives go to the zip path and every other extension goes to
''' the loose-file path.
''' </summary>
Public Class FileProcessor
    Public Const SuccessString As String = "SUCCESS!"
    Public Const SimulateSuccessString As String = ""

    ''' <summary>
    ''' Only the constructors and ConvertFiles(FilesToProcess) set this field. After the
    ''' parameterless constructor it stays Nothing, so callers must use the overload that takes the
    ''' files.
    ''' </summary>
    Private m_filesToConvert As FilesToProcess

    ''' <summary>
    ''' Applies only to entries that are not archives. When True, the song's loose files are packed
    ''' into a zip after any rename.
    ''' </summary>
    Private m_ConvertToZip As Boolean = False
    ''' <summary>
    ''' Applies only to archive entries. False extracts the archive after any rename and deletes it.
    ''' </summary>
    Private m_LeaveFilesZipped As Boolean = True
    ''' <summary>
    ''' Skips renaming, zipping and extracting. Archives are still opened to check their contents,
    ''' so a preview can still report a bad zip.
    ''' </summary>
    Private m_Simulate As Boolean = False

    ''' <summary>
    ''' Holds the results of the latest run. Ignored entries get no record, so this can hold fewer
    ''' items than the input set.
    ''' </summary>
    Private m_ProcessedSongFiles As List(Of ProcessedFile)
#Region "Constructors"
    Public Sub New()

    End Sub
    Public Sub New(ByVal filesToConvert As FilesToProcess)
        m_filesToConvert = filesToConvert
    End Sub
    Public Sub New(ByVal filesToConvert As FilesToProcess, ByVal zipFiles As Boolean, ByVal reZipFiles As Boolean, ByVal simulate As Boolean)
        m_filesToConvert = filesToConvert
        m_ConvertToZip = zipFiles
        m_LeaveFilesZipped = reZipFiles
        m_Simulate = simulate
    End Sub

    Public Sub New(ByVal rootDirectory As String, _
                   ByVal fileExtensions As String(), _
                   ByVal searchType As SearchType, _
                   ByVal inputFileNameMask As FileNameMask, _
                   ByVal outputFileNameMask As FileNameMask, _
                   ByVal processMethod As ProcessMethodType)

        Me.New(New FilesToProcess(rootDirectory, fileExtensions, searchType, inputFileNameMask, outputFileNameMask, processMethod))
    End Sub
    ''' <summary>
    ''' Only the simulate flag is set here. The zip flags keep their defaults: do not zip loose
    ''' files, leave archives zipped.
    ''' </summary>
    Public Sub New(ByVal rootDirectory As String, _
                          ByVal fileExtensions As String(), _
                          ByVal searchType As SearchType, _
                          ByVal inputFileNameMask As FileNameMask, _
                          ByVal outputFileNameMask As FileNameMask, _
                          ByVal processMethod As ProcessMethodType, _
                          ByVal simulate As Boolean)
        Me.New(New FilesToProcess(rootDirectory, fileExtensions, searchType, inputFileNameMask, outputFileNameMask, processMethod))
        m_Simulate = simulate
    End Sub
    ''' <summary>
    ''' Simulate keeps its default of False in this overload.
    ''' </summary>
    Public Sub New(ByVal rootDirectory As String, ByVal fileExtensions As String(), _
                                         ByVal searchType As SearchType, ByVal inputFileNameMask As FileNameMask, _
                                         ByVal outputFileNameMask As FileNameMask, ByVal processMethod As ProcessMethodType, _
                                         ByVal zipFiles As Boolean, ByVal reZipFiles As Boolean)

        Me.New(New FilesToProcess(rootDirectory, fileExtensions, searchType, inputFileNameMask, outputFileNameMask, processMethod))

        m_ConvertToZip = zipFiles
        m_LeaveFilesZipped = reZipFiles
    End Sub
#End Region

    Public Property ConvertToZip() As Boolean
        Get
            Return m_ConvertToZip
        End Get
        Set(ByVal value As Boolean)
            m_ConvertToZip = value
        End Set
    End Property

    Public Property LeaveFilesZipped() As Boolean
        Get
            Return m_LeaveFilesZipped
        End Get
        Set(ByVal value As Boolean)
            m_LeaveFilesZipped = value
        End Set
    End Property

    Public Property Simulate() As Boolean
        Get
            Return m_Simulate
        End Get
        Set(ByVal value As Boolean)
            m_Simulate = value
        End Set
    End Property

    Public Property ProcessedSongFiles() As List(Of ProcessedFile)
        Get
            Return m_ProcessedSongFiles
        End Get
        Set(ByVal value As List(Of ProcessedFile))
            m_ProcessedSongFiles = value
        End Set
    End Property

    ''' <summary>
    ''' Simulation takes priority over the zip flag. The text never mentions extraction, even when
    ''' LeaveFilesZipped is False.
    ''' </summary>
    Private Function getStatusString() As String
        If m_Simulate Then
            Return "Simulating File Renaming..."
        Else
            If m_ConvertToZip Then
                Return "Renaming and Ziping Files..."
            Else
                Return "Renaming Files..."
            End If
        End If
    End Function

    Public Sub ConvertFiles()
        ' The existing list is cleared rather than replaced. A reference taken earlier from
        ' ProcessedSongFiles therefore shows this run's results, not old ones.
        If m_ProcessedSongFiles Is Nothing Then
            m_ProcessedSongFiles = New List(Of ProcessedFile)
        Else
            m_ProcessedSongFiles.Clear()
        End If

        ' The progress maximum is the full count, ignored entries included. This matches the one
        ' UpdateProgress call made on every pass of the loop.
        Using sm As New StatusMessenger(m_filesToConvert.Count, getStatusString)
            sm.Show()
            ' The loop runs on the calling thread, so this lets the status form paint before the
            ' work blocks it.
            Application.DoEvents()
            For Each song As PreProcessedSongFile In m_filesToConvert
                If Not song.IgnoreFile Then
                    ' The extension is compared without a dot and with case ignored, so "Song.ZIP"
                    ' takes the archive path. bin, wma and every other extension go through
                    ' ProcessNonZipFile.
                    If song.FileToProcess.FileExtension.ToLower = "zip" Then
                        Dim success As Boolean
                        Dim result As String
                        ' Archives get LeaveFilesZipped, never ConvertToZip. The success flag
                        ' comes back ByRef.
                        result = FileProcessUtilities.ProcessZipFile(song, m_LeaveFilesZipped, m_Simulate, success)
                        m_ProcessedSongFiles.Add(New ProcessedFile(song, result, success))
                    Else
                        Dim success As Boolean
                        Dim result As String = FileProcessUtilities.ProcessNonZipFile(song, m_ConvertToZip, m_Simulate, success)
                        m_ProcessedSongFiles.Add(New ProcessedFile(song, result, success))
                    End If
                End If
                ' This call sits outside the IgnoreFile check, so the bar also advances for
                ' skipped entries.
                sm.UpdateProgress()
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Replaces the stored set, so later parameterless calls process these files.
    ''' </summary>
    Public Sub ConvertFiles(ByVal filesToConvert As FilesToProcess)
        m_filesToConvert = filesToConvert
        ConvertFiles()
    End Sub

End Class
End Namespace
