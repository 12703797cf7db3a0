Imports Infragistics.Win
Imports System.ComponentModel
Imports System.Text
Imports SyviRix.FileProcessing
Imports System.IO
Imports System.Collections.ObjectModel

<CLSCompliant(True)> _
Public Class FileNameMaskGuesser
    Inherits Windows.Forms.UserControl
    Implements IImportFileNameMaskEditor

    ''' <summary>
    ''' Both the getter and the setter work through _CommonFileNameMasksCurrentIndex, so this
    ''' reports whichever common template the user is viewing now.
    ''' </summary>
    Public Property ImportFileNameMask() As String Implements IImportFileNameMaskEditor.ImportFileNameMask
        Get
            Return FileNameMask.CommonFileNameMasks(_CommonFileNameMasksCurrentIndex)
        End Get
        Set(ByVal value As String)
            ' Only an exact entry of the common list moves the index. Any other value is ignored,
            ' and the displayed fields are not refreshed because ApplyCurrentFileNameMask is not
            ' called.
            Dim commonFileNameMaskMatchIndex As Integer = FileNameMask.CommonFileNameMasks.IndexOf(value)
            If commonFileNameMaskMatchIndex >= 0 Then
                _CommonFileNameMasksCurrentIndex = commonFileNameMaskMatchIndex
            End If
        End Set
    End Property

    Public ReadOnly Property TestSongFileName() As String Implements IImportFileNameMaskEditor.TestSongFileName
        Get
            Return _ExampleSongFileNameAndPath
        End Get
    End Property

#Region " Properties "

    ''' <summary>
    ''' Full path of the sample song. It is set only by SetTestSongFileName, after that method
    ''' checks the file exists, or cleared there in design mode.
    ''' </summary>
    Private _ExampleSongFileNameAndPath As String
    ''' <summary>
    ''' Holds either an existing directory or an empty string, which it gets in design mode or when
    ''' SetRootDirectory receives an empty value.
    ''' </summary>
    Private _RootDirectory As String
    Private _CurrentFileNameMask As String
    Public ReadOnly Property InvalidUserInputMessage() As String Implements IImportFileNameMaskEditor.InvalidUserInputMessage
        Get
            Return "Please click the 'This is Correct' button to select the matching file name template."
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Opens the file dialog in the root directory. A Cancel leaves the sample file, the index and
    ''' the Try Next state unchanged.
    ''' </summary>
    Private Sub SetExampleFileFromUserInput()

        ExampleSongFileOpenFileDialog.InitialDirectory = GetRootDirectory()

        ' Preselects the current sample only while it still exists, so a moved or deleted file is
        ' not offered again.
        If My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
            ExampleSongFileOpenFileDialog.FileName = _ExampleSongFileNameAndPath
        End If

        If ExampleSongFileOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Going through the property validates the file and restarts the templates from the
            ' first one.
            Me.BaseSongFileName = ExampleSongFileOpenFileDialog.FileName
        End If

    End Sub

    ''' <summary>
    ''' Shows what the template at the current index extracts. On a non-match it advances and calls
    ''' itself, so it stops on the next matching template or when the index reaches Count. For
    ''' example, with three masks where index 1 and index 2 both fail, the index becomes 3, which
    ''' equals Count and brings up the prompt.
    ''' </summary>
    Private Sub ApplyCurrentFileNameMask()

        ' With an empty path, or a file that has gone, nothing changes: not the index and not the
        ' displayed fields.
        If Not String.IsNullOrEmpty(_ExampleSongFileNameAndPath) Then

            ' System, not code, error, and can occur if the file we are using as our base has been
            'moved or renamed or deleted
            If My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then

                ' An index equal to Count means every template has been tried. Try Next is
                ' disabled so it cannot step further past the end.
                If _CommonFileNameMasksCurrentIndex = FileNameMask.CommonFileNameMasks.Count Then
                    TryNextButton.Enabled = False
                    Dim msgBuilder As New System.Text.StringBuilder
                    msgBuilder.AppendLine(String.Format("All common file name templates have been applied to {0}.  If none have matched, your song file may be named with an un-common song file naming convention.", Path.GetFileName(_ExampleSongFileNameAndPath)))
                    msgBuilder.AppendLine()
                    msgBuilder.AppendLine("Click ABORT to switch to Intermediate Mode (Remommended).")
                    msgBuilder.AppendLine("Click RETRY to try again with a new song file.")
                    msgBuilder.AppendLine("Click IGNORE to start over with the first common file name template.")
                    Select Case MessageBox.Show(msgBuilder.ToString, "All Common File Name Templates have been Tried", MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Information)
                        ' Abort passes the sample file to NoMaskMatch handlers and leaves the
                        ' index at Count.
                        Case DialogResult.Abort
                            Dim e As New NoMaskMatchEventArgs(_ExampleSongFileNameAndPath)
                            OnNoMaskMatch(e)
                        ' Retry reopens the dialog. Only a chosen file resets the index through
                        ' SetTestSongFileName; a Cancel leaves Try Next disabled.
                        Case DialogResult.Retry
                            SetExampleFileFromUserInput()
                        Case DialogResult.Ignore
                            ' Ignore resets to index 0 and re-enables Try Next.
                            StartOverWithFirstCommonMask()
                        Case Else
                            'IGNORE this case
                    End Select
                Else
                    Dim songFileNameMask As String = FileNameMask.CommonFileNameMasks(_CommonFileNameMasksCurrentIndex)

                    Dim preProcessedSongFile As PreProcessedSongFile
                    Dim unprocessedFile As UnprocessedFile = New UnprocessedFile(_ExampleSongFileNameAndPath)
                    ' The same template is passed for both mask arguments.
                    preProcessedSongFile = New PreProcessedSongFile(unprocessedFile, songFileNameMask, songFileNameMask, ProcessMethodType.IgnoreMismatch)
                    If preProcessedSongFile.IsMatch Then
                        ' The fields are written only on a match, so the values from the last
                        ' matching template stay on screen while later templates are skipped.
                        ArtistTextEditor.Text = preProcessedSongFile.ProcessedSong.Artist
                        TitleTextEditor.Text = preProcessedSongFile.ProcessedSong.Title
                        AlbumTextEditor.Text = preProcessedSongFile.ProcessedSong.Album
                        TrackNumberTextEditor.Text = preProcessedSongFile.ProcessedSong.Track.ToString
                    Else
                        _CommonFileNameMasksCurrentIndex += 1
                        ApplyCurrentFileNameMask()
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Used whenever a new sample file is accepted. Re-enabling Try Next undoes the disable applied
    ''' at the end of the list.
    ''' </summary>
    Private Sub StartOverWithFirstCommonMask()

        _CommonFileNameMasksCurrentIndex = 0

        TryNextButton.Enabled = True
        ApplyCurrentFileNameMask()

    End Sub

#Region " SetRootDirectory / GetGuessedExampleSongFileName "

    ''' <summary>
    ''' Returns the first top-level file in the directory that matches any of the listed song
    ''' extensions. It returns an empty string for an empty argument, a missing directory or no
    ''' match.
    ''' </summary>
    Private Shared Function GetGuessedExampleSongFileName(ByVal rootDirectoryToSearch As Object) As String

        If String.IsNullOrEmpty(rootDirectoryToSearch) Then
            Return String.Empty
        End If


        If My.Computer.FileSystem.DirectoryExists(rootDirectoryToSearch) Then

            Dim validSongFiles As ReadOnlyCollection(Of String)

            Dim fileMasksToSearchFor() As String = {"*.zip", "*.cdg", "*.mcg", "*.mp3", "*.wav", "*.wma"}
            validSongFiles = My.Computer.FileSystem.GetFiles(rootDirectoryToSearch, FileIO.SearchOption.SearchTopLevelOnly, fileMasksToSearchFor)

            If validSongFiles.Count >= 1 Then
                Return validSongFiles(0)   'Grab just the first file
            End If

            Return String.Empty

        End If

        Return String.Empty

    End Function

#End Region

#Region " SetFocus "

    ''' <summary>
    ''' Focus goes to Browse because choosing a file is step 1.
    ''' </summary>
    Public Sub SetFocus() Implements IImportFileNameMaskEditor.SetFocus

        Me.BrowseButton.Focus()

    End Sub

#End Region

#Region " SetRootDirectory / GetRootDirectory "

    ''' <summary>
    ''' Stores the directory and guesses a sample song from it. A missing directory throws, and an
    ''' empty value or design mode clears the stored directory. When no song is found, the previous
    ''' sample file is kept, because SetTestSongFileName does nothing for an empty name.
    ''' </summary>
    Public Sub SetRootDirectory(ByVal directory As String) Implements IImportFileNameMaskEditor.SetRootDirectory

        If Not Me.DesignMode And Not String.IsNullOrEmpty(directory) Then
            If My.Computer.FileSystem.DirectoryExists(directory) Then
                _RootDirectory = directory
                Me.BaseSongFileName = GetGuessedExampleSongFileName(_RootDirectory)
            Else
                Throw New ArgumentException(String.Format("{0} does not exist.", directory), "value")
            End If
        Else
            _RootDirectory = String.Empty
        End If

    End Sub

    Public Function GetRootDirectory() As String Implements IImportFileNameMaskEditor.GetRootDirectory

        Return _RootDirectory

    End Function

#End Region

#Region " SetExampleGuidedSongFileName / GetExampleGuidedSongFileName "

    ''' <summary>
    ''' Accepts only a file that exists. It then shows the file name, clears the Ignore boxes,
    ''' enables step 2 and starts with the first template. An empty name is a no-op and a missing
    ''' file throws ArgumentException.
    ''' </summary>
    Public Sub SetTestSongFileName(ByVal fileName As String) Implements IImportFileNameMaskEditor.SetTestSongFileName

        If Not Me.DesignMode Then
            If String.IsNullOrEmpty(fileName) Then
                'Just show blank
            Else
                If My.Computer.FileSystem.FileExists(fileName) Then
                    _ExampleSongFileNameAndPath = fileName
                    ConfigureUserControl()
                    StartOverWithFirstCommonMask()
                Else
                    Throw New ArgumentException(String.Format("{0} must be a valid file that exists on the file system.", fileName), "value")
                End If
            End If
        Else
            _ExampleSongFileNameAndPath = String.Empty
        End If

    End Sub

    Public Property BaseSongFileName() As String
        Get
            Return _ExampleSongFileNameAndPath
        End Get
        Set(ByVal value As String)
            SetTestSongFileName(value)
        End Set
    End Property

    ''' <summary>
    ''' Index into FileNameMask.CommonFileNameMasks. Its range is 0 to Count, where Count marks that
    ''' every template has been tried.
    ''' </summary>
    Private _CommonFileNameMasksCurrentIndex As Integer = 0

#End Region

#Region " ConfigureUserControl / ResetCheckboxes / EnableStep2AndUpGroupBoxes / DisableStep2AndUpGroupBoxes / ConfigureSongFileTextBox "

    Private Sub ConfigureUserControl()

        ConfigureSongFileTextBox()
        ResetCheckBoxes()

    End Sub

    Private Sub ResetCheckBoxes()
        IgnoreArtistCheckEditor.Checked = False
        IgnoreTitleCheckEditor.Checked = False
        IgnoreAlbumCheckEditor.Checked = False
    End Sub

    Private Sub DisableStep2AndUpGroupBoxes()
        VerifySongDataGroupBox.Enabled = False
    End Sub

    Private Sub EnableStep2AndUpGroupBoxes()
        VerifySongDataGroupBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Enables step 2 only while the sample file exists and disables it otherwise, so the verify
    ''' buttons never act without a file.
    ''' </summary>
    Private Function ConfigureSongFileTextBox() As Boolean

        If Not String.IsNullOrEmpty(_ExampleSongFileNameAndPath) Then
            If My.Computer.FileSystem.FileExists(_ExampleSongFileNameAndPath) Then
                SongFileNameTextEditor.Text = Path.GetFileName(_ExampleSongFileNameAndPath)
                EnableStep2AndUpGroupBoxes()
                'Return True if we are all good (the song file passed in existed!)
                Return True
            End If
        End If

        'Since we made it this far, something went wrong! 
        DisableStep2AndUpGroupBoxes()
        Return False

    End Function

    Public Function IsUserInputValid() As Boolean Implements IImportFileNameMaskEditor.IsUserInputValid

        Return False

    End Function

#End Region

#Region " MaskConfirmed Event "

    Public Event MaskConfirmed(ByVal sender As Object, ByVal e As MaskConfirmedEventArgs)

    Protected Sub OnMaskConfirmed(ByVal e As MaskConfirmedEventArgs)
        RaiseEvent MaskConfirmed(Me, e)
    End Sub

#End Region

#Region " NoMaskMatch Event "

    Public Event NoMaskMatch(ByVal sender As Object, ByVal e As NoMaskMatchEventArgs)

    Protected Sub OnNoMaskMatch(ByVal e As NoMaskMatchEventArgs)
        RaiseEvent NoMaskMatch(Me, e)
    End Sub

#End Region

#Region " Events "

    Private Sub FileNameMaskGuesser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If no sample file has been set by load time, step 2 starts disabled.
        ConfigureUserControl()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        SetExampleFileFromUserInput()
    End Sub

    Private Sub StartOverButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartOverButton.Click
        StartOverWithFirstCommonMask()
    End Sub

    Private Sub TryNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TryNextButton.Click
        ' Advancing past the last template lands on Count, which ApplyCurrentFileNameMask turns
        ' into the all-tried prompt.
        _CommonFileNameMasksCurrentIndex += 1
        ApplyCurrentFileNameMask()
    End Sub

    Private Sub ThisIsCorrectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThisIsCorrectButton.Click
        ' The confirmation carries the template at the current index plus the three Ignore flags
        ' to handlers of MaskConfirmed.
        If _CommonFileNameMasksCurrentIndex >= FileNameMask.CommonFileNameMasks.Count Then
            Exit Sub
        End If
        Dim args As New MaskConfirmedEventArgs(FileNameMask.CommonFileNameMasks(_CommonFileNameMasksCurrentIndex), IgnoreArtistCheckEditor.Checked, IgnoreTitleCheckEditor.Checked, IgnoreAlbumCheckEditor.Checked)
        OnMaskConfirmed(args)
    End Sub

#End Region

End Class
