Imports System.IO
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports SyviRix.FileProcessing

''' <summary>
''' Implements the mask-editor interface that callers use to read and set the mask, the root
''' directory and the test song, and to check that the input is valid before moving on.
''' </summary>
<CLSCompliant(True)> _
Public Class FileNameMaskAdvancedEditor
    Implements IImportFileNameMaskEditor

#Region " LOCAL VARIABLES "
    ''' <summary>
    ''' Root folder that the test song must sit under; it also decides where the song guess searches
    ''' and where the browse dialog opens.
    ''' </summary>
    Private _RootDirectory As String
#End Region

#Region " CONSTRUCTOR "
    ''' <summary>
    ''' Default constructor for designer
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Me.New() must run first so InitializeComponent has created InputFileNameMaskEditor before
    ''' the mask is written into it. The root is only stored here; the test song guess waits until
    ''' Load calls ConfigureControl.
    ''' </summary>
    Public Sub New(ByVal rootDirectory As String, ByVal fileNameMask As String)
        Me.New()
        Me._RootDirectory = rootDirectory
        Me.ImportFileNameMask = fileNameMask
    End Sub


#End Region

#Region " PROPERTIES "

#Region " PUBLIC "

    ''' <summary>
    ''' Returns the text box as typed, whether or not it has passed validation.
    ''' </summary>
    Public ReadOnly Property TestSongFileName() As String Implements IImportFileNameMaskEditor.TestSongFileName
        Get
            Return TestSongFileTextBox.Text
        End Get
    End Property
    ''' <summary>
    ''' Get/Set the file name mask being edited by this form.
    ''' </summary>
    Public Property ImportFileNameMask() As String Implements IImportFileNameMaskEditor.ImportFileNameMask
        Get
            ' The mask lives only in the embedded editor, so reads and writes pass straight
            ' through with no copy kept here.
            Return Me.InputFileNameMaskEditor.FileNameMaskString
        End Get
        Set(ByVal value As String)
            Me.InputFileNameMaskEditor.FileNameMaskString = value
        End Set
    End Property

    ''' <summary>
    ''' The text is the same whichever error is present; the error icons and the editor show the
    ''' details.
    ''' </summary>
    Public ReadOnly Property InvalidUserInputMessage() As String Implements IImportFileNameMaskEditor.InvalidUserInputMessage
        Get
            Return "Please correct errors before continuing."
        End Get
    End Property
#End Region

#End Region

#Region " PUBLIC METHODS "
    ''' <summary>
    ''' Focus goes to the mask editor, not to the test song box, because the mask is the main thing
    ''' being edited.
    ''' </summary>
    Public Sub SetFocus() Implements IImportFileNameMaskEditor.SetFocus
        Me.InputFileNameMaskEditor.Focus()
    End Sub

    
    ''' <summary>
    ''' Setting the root re-runs ConfigureControl, so the test song box is replaced by a fresh guess
    ''' from the new folder.
    ''' </summary>
    Public Sub SetRootDirectory(ByVal value As String) Implements IImportFileNameMaskEditor.SetRootDirectory
        Me._RootDirectory = value
        ConfigureControl()
    End Sub
    Public Function GetRootDirectory() As String Implements IImportFileNameMaskEditor.GetRootDirectory
        Return Me._RootDirectory
    End Function


    ''' <summary>
    ''' Call this after Load or SetRootDirectory; both run ConfigureControl, which overwrites the
    ''' box with a guessed file.
    ''' </summary>
    Public Sub SetTestSongFileName(ByVal fileName As String) Implements IImportFileNameMaskEditor.SetTestSongFileName
        Me.TestSongFileTextBox.Text = fileName
    End Sub

    ''' <summary>
    ''' Only the mask's errors decide the result; the error state of the test song box plays no part
    ''' here.
    ''' </summary>
    Public Function IsUserInputValid() As Boolean Implements IImportFileNameMaskEditor.IsUserInputValid
        InputFileNameMaskEditor.ValidateFileNameMaskTextBox()
        If InputFileNameMaskEditor.ValidationErrorString = String.Empty Then
            Return True
        End If
            Return False
    End Function
#End Region

#Region " PRIVATE METHODS "

    ''' <summary>
    ''' Writes the mask back into the editor, then replaces the test song box with the first song
    ''' file found at the top of the root. An empty root gives an empty box.
    ''' </summary>
    Private Sub ConfigureControl()

        ' Populate the file name mask text box
        Me.InputFileNameMaskEditor.FileNameMaskString = Me.ImportFileNameMask

        ' Populate the test song file name
        Me.TestSongFileTextBox.Text = GetGuessedTestSongFileName(_RootDirectory)

    End Sub


    ''' <summary>
    ''' Searches the top level of the root directory for a song file (zip, cdg, mcg, mp3, wav or wma)
    ''' to test the file name mask against.
    ''' </summary>
    Private Shared Function GetGuessedTestSongFileName(ByVal rootDirectoryToSearch As String) As String
        ' A null or empty root gives an empty guess before any file system call is made.
        If String.IsNullOrEmpty(rootDirectoryToSearch) Then Return String.Empty

        If My.Computer.FileSystem.DirectoryExists(rootDirectoryToSearch) Then

            ' Search for a file
            Dim filesFound As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(rootDirectoryToSearch, FileIO.SearchOption.SearchTopLevelOnly, New String() {"*.zip", "*.cdg", "*.mcg", "*.mp3", "*.wav", "*.wma"})

            ' Of the files returned for the six patterns, the first one is taken. If none match,
            ' or the folder does not exist, the result is an empty string.
            If filesFound.Count >= 1 Then
                Return filesFound(0)
            End If
                Return String.Empty
        End If
            Return String.Empty
    End Function

    ''' <summary>
    ''' Validate the 'Test Song File Name' text box 
    ''' </summary>
    Private Sub ValidateTestSongFileTextBox()

        ' The test is on text only: the typed path must begin with the root string as stored,
        ' followed by a directory separator. For
        ' example, with root C:\Karaoke, C:\Karaoke\Pop\a.mp3 passes this step and then has to
        ' exist on disk.
        Dim rootPrefix As String = Me._RootDirectory
        If Not rootPrefix.EndsWith(Path.DirectorySeparatorChar.ToString()) Then rootPrefix &= Path.DirectorySeparatorChar.ToString()
        If Not Me.TestSongFileTextBox.Text.StartsWith(rootPrefix) Then
            Me.errorProvider.SetError(Me.TestSongFileTextBox, "Test song file must exist within the specified root directory (" & Me._RootDirectory & ") or one of its sub directories.")
        Else
            If Not My.Computer.FileSystem.FileExists(Me.TestSongFileTextBox.Text) Then

                Me.errorProvider.SetError(Me.TestSongFileTextBox, "Test song file must exist on the file system.")
            Else
                ' An empty string clears the icon. TestButton_Click relies on this, since it
                ' treats an empty GetError as valid.
                Me.errorProvider.SetError(Me.TestSongFileTextBox, String.Empty)

            End If
        End If

    End Sub

#End Region

#Region " EVENT HANDLERS "

    ''' <summary>
    ''' On Load, the box is filled with a guess from the root set by the constructor or by
    ''' SetRootDirectory.
    ''' </summary>
    Private Sub EditImportFileNameMaskForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Configure the contained controls
        Me.ConfigureControl()

    End Sub

    ''' <summary>
    ''' Validates that the user has entered a test file name in the 'Test Song File Name'
    ''' </summary>
    ''' <remarks>Handles the 'TestSongFileTextBox.Validating' target event handler</remarks>
    Private Sub TestSongFileTextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TestSongFileTextBox.Validating
        ' Validate the file name entered
        Me.ValidateTestSongFileTextBox()

    End Sub


    ''' <summary>
    ''' Browse the file system for a file to test the current file name mask against.
    ''' </summary>
    ''' <remarks>Handles the 'BrowseButton.Click' target event handler</remarks>
    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

        ' Set the initial search directory.  Always start at the root and navigate down from there.
        Me.TestSongFileOpenFileDialog.InitialDirectory = Me._RootDirectory

        ' Initialize to previously selected file, if there is one
        Me.TestSongFileOpenFileDialog.FileName = TestSongFileTextBox.Text

        ' Browse for an input file
        If Me.TestSongFileOpenFileDialog.ShowDialog() = DialogResult.OK Then

            ' Save the newly selected file to the text box
            Me.TestSongFileTextBox.Text = Me.TestSongFileOpenFileDialog.FileName

            ' Validate the file name entered
            Me.ValidateTestSongFileTextBox()

        End If

    End Sub

    ''' <summary>
    ''' Test the file name mask currently being edited against the file specified on the 'Test Song File Name' text box.
    ''' </summary>
    ''' <remarks>Handles the 'TestButton.Click' target event handler.</remarks>
    Private Sub TestButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestButton.Click


        ' Validate the file name mask
        Me.InputFileNameMaskEditor.ValidateFileNameMaskTextBox()
        ' Validate the test song file name
        ValidateTestSongFileTextBox()
        ' Continue if no validation errors
        If Me.InputFileNameMaskEditor.ValidationErrorString = String.Empty AndAlso _
            Me.errorProvider.GetError(Me.TestSongFileTextBox) = String.Empty Then

            ' Process a file using the current caption mask
            ' Create a song file only for the purpose of processing the file name.
            Dim preProcessedSong As New PreProcessedSongFile(Me.TestSongFileTextBox.Text, Me.InputFileNameMaskEditor.FileNameMaskString, Me.InputFileNameMaskEditor.FileNameMaskString, ProcessMethodType.IgnoreMismatch)

            ' Display the extracted information.
            Me.TestArtistLabel.Text = preProcessedSong.ProcessedSong.Artist
            Me.TestTitleLabel.Text = preProcessedSong.ProcessedSong.Title
            ' Track goes through ToString to become label text. Each label keeps its old value
            ' until the next test that passes.
            Me.TestTrackLabel.Text = preProcessedSong.ProcessedSong.Track.ToString
            Me.TestAlbumLabel.Text = preProcessedSong.ProcessedSong.Album
            Me.TestDiscLabel.Text = preProcessedSong.ProcessedSong.DiscNumber

        Else

            ' Validation errors are present that need to be corrected before parsing the file name, if possible
            MessageBox.Show("Please correct the errors on this page before testing.", "Please Correct Errors.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If


    End Sub

    ''' <summary>
    ''' When the control itself gets focus, it is passed on to the mask editor through SetFocus.
    ''' </summary>
    Private Sub FileNameMaskAdvancedEditor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Me.SetFocus()
    End Sub
#End Region

End Class
