Imports SyviRix.FileProcessing
Imports SyviRix.ApplicationFramework

''' <summary>
''' Wraps one rename job. It holds the folder, extension and mask settings, builds the file list
''' from them on demand, and runs a simulated pass that is followed by the real pass only if the
''' user approves.
''' </summary>
Public Class FileRenamer

    ''' <summary>
    ''' This constructor takes settings only. The file list is built on the first read of
    ''' FilesForProcessing, so the root folder and masks can still be changed through the
    ''' properties until then.
    ''' </summary>
    Public Sub New(ByVal rootDirectory As String, ByVal searchSubFolders As Boolean, ByVal fileExtensions As String(), _
        ByVal leaveFilesZipped As Boolean, ByVal convertFilesToZip As Boolean, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType)
        _RootDirectory = rootDirectory
        _SearchAllSubFolders = searchSubFolders
        _FileExtensions = fileExtensions
        _LeaveFilesZipped = leaveFilesZipped
        _ConvertToZip = convertFilesToZip
        _InputFileNameMask = inputFileNameMask
        _OutputFileNameMask = outputFileNameMask
        _ProcessMethod = processMethod
    End Sub

    ''' <summary>
    ''' This constructor takes a ready-made file list. Root, masks, extensions and method stay
    ''' unset. Because FilesForProcessing is already non-null, GetFilesToProcess and its checks
    ''' never run unless the list is later set back to Nothing.
    ''' </summary>
    Public Sub New(ByVal files As FilesToProcess, ByVal leaveFilesZipped As Boolean, ByVal convertFilesToZip As Boolean)
        _FilesForProcessing = files
        _LeaveFilesZipped = leaveFilesZipped
        _ConvertToZip = convertFilesToZip
    End Sub

    Private _RootDirectory As String
    Private _SearchAllSubFolders As Boolean
    Private _FileExtensions As String()
    Private _LeaveFilesZipped As Boolean
    Private _ConvertToZip As Boolean
    Private _InputFileNameMask As String
    Private _OutputFileNameMask As String
    Private _ProcessMethod As ProcessMethodType
    ''' <summary>
    ''' Starts True, so the first Process call on any instance is always the simulated pass.
    ''' Only approval in the results dialog clears it, and nothing sets it back, so a later call
    ''' on the same instance goes straight to the real pass.
    ''' </summary>
    Private _Simulate As Boolean = True
    Private _FilesForProcessing As FilesToProcess
    Private _Processor As FileProcessor
    ''' <summary>
    ''' Becomes True only after the real ConvertFiles call returns, never after a simulation.
    ''' </summary>
    Private _FilesProcessed As Boolean = False

    Public Property RootDirectory As String
        Get
            Return _RootDirectory
        End Get
        Set(ByVal value As String)
            _RootDirectory = value
        End Set
    End Property

    Public Property SearchAllSubFolders As Boolean
        Get
            Return _SearchAllSubFolders
        End Get
        Set(ByVal value As Boolean)
            _SearchAllSubFolders = value
        End Set
    End Property

    Public Property FileExtensions As String()
        Get
            Return _FileExtensions
        End Get
        Set(ByVal value() As String)
            _FileExtensions = value
        End Set
    End Property

    Public Property LeaveFilesZipped As Boolean
        Get
            Return _LeaveFilesZipped
        End Get
        Set(ByVal value As Boolean)
            _LeaveFilesZipped = value
        End Set
    End Property

    Public Property ConvertToZip As Boolean
        Get
            Return _ConvertToZip
        End Get
        Set(ByVal value As Boolean)
            _ConvertToZip = value
        End Set
    End Property

    Public Property InputFileNameMask As String
        Get
            Return _InputFileNameMask
        End Get
        Set(ByVal value As String)
            _InputFileNameMask = value
        End Set
    End Property

    Public Property OutputFileNameMask As String
        Get
            Return _OutputFileNameMask
        End Get
        Set(ByVal value As String)
            _OutputFileNameMask = value
        End Set
    End Property

    Public Property ProcessMethod As ProcessMethodType
        Get
            Return _ProcessMethod
        End Get
        Set(ByVal value As ProcessMethodType)
            _ProcessMethod = value
        End Set
    End Property

    Public Property FilesForProcessing As FilesToProcess
        Get
            ' The list is built lazily and cached, so the simulated and real passes share the
            ' same list object. Changing the mask or folder properties after the first access
            ' has no effect unless this property is set to Nothing first.
            If _FilesForProcessing Is Nothing Then
                _FilesForProcessing = GetFilesToProcess()
            End If
            Return _FilesForProcessing
        End Get
        Set(ByVal value As FilesToProcess)
            _FilesForProcessing = value
        End Set
    End Property

    Public ReadOnly Property Processor As FileProcessor
        Get
            Return _Processor
        End Get
    End Property

    Public ReadOnly Property FilesProcessed As Boolean
        Get
            Return _FilesProcessed
        End Get
    End Property

    ''' <summary>
    ''' Runs in two stages. With _Simulate True it creates the processor with a last argument of
    ''' True, converts, logs and shows the simulated results. OK clears _Simulate and calls
    ''' Process again, which takes the Else branch with False. Any other answer ends here and
    ''' leaves FilesProcessed False.
    ''' </summary>
    Public Sub Process()
        Try
            If _Simulate Then
                _Processor = New FileProcessor(FilesForProcessing, ConvertToZip, LeaveFilesZipped, True)
                g_EventLogger.AddEntry("Beginning rename process in SIMULATE mode...")
                _Processor.ConvertFiles()
                g_EventLogger.AddEntry("File processing complete.")
                ' Processor returns _Processor, so these results come from the processor
                ' created just above.
                AddResultsToEventLog(Processor.ProcessedSongFiles)
                Using RenameResults As New RenameResultsForm(RenameResultsForm.FormPurposeType.SimultatedResults, Processor.ProcessedSongFiles)
                    g_EventLogger.AddEntry("Showing results form.")
                    If RenameResults.ShowDialog() = DialogResult.OK Then
                        _Simulate = False
                        ' The nested call has its own Try, so failures in the real pass are
                        ' reported there and never reach this call's handlers.
                        Process()
                    End If
                End Using

            Else
                _Processor = New FileProcessor(FilesForProcessing, ConvertToZip, LeaveFilesZipped, False)
                g_EventLogger.AddEntry("Beginning rename process in normal mode...")
                g_EventLogger.AddEntry("ConvertFilesToZip = " & ConvertToZip.ToString)
                g_EventLogger.AddEntry("LeaveFilesZipped  = " & LeaveFilesZipped.ToString)
                _Processor.ConvertFiles()
                _FilesProcessed = True
                g_EventLogger.AddEntry("File processing complete.")
                AddResultsToEventLog(Processor.ProcessedSongFiles)
                Using RenameResults As New RenameResultsForm(RenameResultsForm.FormPurposeType.ActualResults, Processor.ProcessedSongFiles)
                    g_EventLogger.AddEntry("Showing results form.")
                    RenameResults.ShowDialog()
                End Using
            End If
        Catch userCancel As UserCancellationException
            ' A cancellation is shown as information, not as an error, and because it skips
            ' the rest of the Try, no results form appears for that pass.
            MessageBox.Show("User cancelled processing.", GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            g_EventLogger.AddEntry("User Cancelled File Renaming.")
        Catch accessDenied As UnauthorizedAccessException
            ' Access errors show only the exception message and are logged; every other
            ' exception goes to the general reporter below.
            MessageBox.Show(accessDenied.Message, GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Error)
            g_EventLogger.AddExceptionInformation(accessDenied, String.Empty)
        Catch ex As Exception
            Utilities.ReportException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the file list from the current properties. It throws InvalidOperationException
    ''' naming the first missing value, checked in the order root, input mask, output mask, so
    ''' with all three empty the message names RootDirectory. FileExtensions and ProcessMethod
    ''' are not checked here.
    ''' </summary>
    Private Function GetFilesToProcess() As FilesToProcess

        If String.IsNullOrEmpty(RootDirectory) Then
            Throw New System.InvalidOperationException("RootDirectory must not be null or empty.")

        ElseIf String.IsNullOrEmpty(InputFileNameMask) Then
            Throw New System.InvalidOperationException("InputFileNameMask must not be null or empty.")

        ElseIf String.IsNullOrEmpty(OutputFileNameMask) Then
            Throw New System.InvalidOperationException("OutputFileNameMask must not be null or empty.")

        Else
            Try
                ' IIf returns Object and evaluates both choices, hence the CType back to
                ' SearchType; SearchAllSubFolders True selects Recursive. Each
                ' mask string gets its own FileNameMask.
                Return New FilesToProcess(RootDirectory, _
                                          FileExtensions, _
                                          CType(IIf(SearchAllSubFolders, SearchType.Recursive, SearchType.NonRecursive), SearchType), _
                                          New FileNameMask(InputFileNameMask), _
                                          New FileNameMask(OutputFileNameMask), _
                                          ProcessMethod, _
                                          False)
            Catch userCancel As UserCancellationException
                ' These two exceptions are rethrown unchanged so Process can show its specific
                ' messages; any other exception also propagates, to Process's general handler.
                Throw
            Catch noAccess As UnauthorizedAccessException
                Throw
            End Try
        End If
    End Function

End Class

''' <summary>
''' Recent-file entry that can turn itself into a toolbar list item.
''' </summary>
<Serializable()> _
Friend Class MostRecentlyUsedFile
    Inherits SyviRix.ApplicationFramework.Misc.MostRecentlyUsedFileBase

    Friend Sub New(ByVal fileName As String)
        MyBase.New(fileName)
    End Sub

    ''' <summary>
    ''' Creates a new ListToolItem on every call, passing FilePath first, FileName second and
    ''' False third; nothing is cached between calls.
    ''' </summary>
    Friend Function GetListToolItem() As Infragistics.Win.UltraWinToolbars.ListToolItem
        Return New Infragistics.Win.UltraWinToolbars.ListToolItem(Me.FilePath, Me.FileName, False)
    End Function

End Class
