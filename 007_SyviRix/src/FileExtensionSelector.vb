Option Explicit On
Option Strict On
Imports System.Text

''' <summary>
''' Wraps the designer's check boxes and Configure button so callers read the selection and set up
''' the extension data through properties and methods. It also keeps the FileExtensions data, its
''' CSV path and the optional help settings that the Configure dialog uses.
''' </summary>
Public Class FileExtensionSelector

#Region "Variables"
    ''' <summary>
    ''' One FileExtensions instance is shared by the tooltips, SelectedExtensions, the Configure
    ''' dialog and the save to CSV, so edits made in the dialog show up everywhere without
    ''' reloading.
    ''' </summary>
    Private _Extensions As FileExtensions
    Private _DataFileName As String

    Private _HelpFileName As String
    Private _HelpTopicID As String
#End Region

#Region "Public Properties - Prefer Over Controls for Encapsulation"
    ''' <summary>
    ''' Text to display in the group box
    ''' </summary>
    Public Property Title() As String
        Get
            Return FileExtensionsGroupBox.Text
        End Get
        Set(ByVal value As String)
            ' A null or empty title is ignored and the current group box text stays, so the getter
            ' never returns an empty title through this setter.
            If String.IsNullOrEmpty(value) = False Then
                FileExtensionsGroupBox.Text = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Is the Karaoke checkbox checked?
    ''' </summary>
    Public Property IsKaraokeChecked() As Boolean
        Get
            Return KaraokeCheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            KaraokeCheckBox.Checked = value
        End Set
    End Property
    ''' <summary>
    ''' Is the Music checkbox checked?
    ''' </summary>
    Public Property IsMusicChecked() As Boolean
        Get
            Return MusicCheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            MusicCheckBox.Checked = value
        End Set
    End Property
    ''' <summary>
    ''' Is the Video checkbox checked?
    ''' </summary>
    Public Property IsVideoChecked() As Boolean
        Get
            Return VideoCheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            VideoCheckBox.Checked = value
        End Set
    End Property
    ''' <summary>
    ''' Is the Other checkbox checked?
    ''' </summary>
    Public Property IsOtherChecked() As Boolean
        Get
            Return OtherCheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            OtherCheckBox.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Given which boxes are checked, what are the selected file extensions?
    ''' </summary>
    Public ReadOnly Property SelectedExtensions() As String()
        Get
            ' Categories are collected in the fixed order Karaoke, Music, Video, Other; for
            ' example, with Karaoke and Video ticked the list is {Karaoke, Video} and only those
            ' two lists are merged.
            Dim categories As New List(Of FileExtensionCategoryType)
            ' Use the checkboxes
            If IsKaraokeChecked Then categories.Add(FileExtensionCategoryType.Karaoke)
            If IsMusicChecked Then categories.Add(FileExtensionCategoryType.Music)
            If IsVideoChecked Then categories.Add(FileExtensionCategoryType.Video)
            If IsOtherChecked Then categories.Add(FileExtensionCategoryType.Other)
            ' When no box is ticked, a zero-length array is returned instead of Nothing, so
            ' callers can always check Length, as IsValid does.
            If categories.Count = 0 OrElse _Extensions Is Nothing Then
                Dim empty(-1) As String
                Return empty
            End If
            ' Duplicates and blanks are removed on the shared instance just before it is
            ' flattened, so this getter also tidies the data the dialog edits and SaveToCsv
            ' writes.
            _Extensions.RemoveDuplicatedAndEmptyItems()
            Return _Extensions.ToStringArray(categories.ToArray)
        End Get
    End Property

    ''' <summary>
    ''' Path/name of the help file
    ''' </summary>
    Public Property HelpFileName() As String
        Get
            Return _HelpFileName
        End Get
        Set(ByVal value As String)
            _HelpFileName = value
        End Set
    End Property

    ''' <summary>
    ''' Help Topic ID
    ''' </summary>
    Public Property HelpTopicId() As String
        Get
            Return _HelpTopicID
        End Get
        Set(ByVal value As String)
            _HelpTopicID = value
        End Set
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="extensions">A copy of the file extensions to associate with the various categories</param>
    Public Sub New(ByVal extensions As Object)
        InitializeComponent()
        ' CType throws InvalidCastException for any object that is not a FileExtensions; Nothing
        ' passes through and leaves _Extensions unset.
        _Extensions = CType(extensions, FileExtensions)
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Set the name of the CSV file to parse and show the appropriate tooltips
    ''' </summary>
    ''' <param name="filename">The file name</param>
    Public Sub SetDataFileName(ByVal filename As String)
        ' An empty string also raises ArgumentNullException, not only Nothing.
        If String.IsNullOrEmpty(filename) Then Throw New ArgumentNullException("DataFileName")

        If My.Computer.FileSystem.FileExists(filename) = False Then Throw New IO.FileNotFoundException("File not found", filename)

        ' The file is parsed into a local first, so if the file check or LoadFromCsv throws, the
        ' previous extensions and file name stay in place.
        Dim ext As FileExtensions = FileExtensions.LoadFromCsv(filename)
        _Extensions = ext
        ' The stored path is where the Configure dialog later saves its edits, so this method must
        ' run before Configure is clicked.
        _DataFileName = filename

        ' Setup the tool tips
        ConfigureToolTips()
    End Sub

    ''' <summary>
    ''' Validates that the file associations are valid.
    ''' </summary>
    ''' <returns>True if we have valid file extensions to serach for</returns>
    Public Function IsValid() As Boolean
        ' This is false when no box is ticked, and also when the ticked categories together hold
        ' no extensions after cleanup.
        If SelectedExtensions.Length = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Setup the tooltips for the 4 checkboxes
    ''' </summary>
    Private Sub ConfigureToolTips()
        ' At design time, no tooltips are built from the extension data and the designer-set
        ' tooltips stay.
        If Me.DesignMode Then Exit Sub

        UltraToolTipManager.SetUltraToolTip(KaraokeCheckBox, GetToolTipInfo(FileExtensionCategoryType.Karaoke))
        UltraToolTipManager.SetUltraToolTip(MusicCheckBox, GetToolTipInfo(FileExtensionCategoryType.Music))
        UltraToolTipManager.SetUltraToolTip(VideoCheckBox, GetToolTipInfo(FileExtensionCategoryType.Video))
        UltraToolTipManager.SetUltraToolTip(OtherCheckBox, GetToolTipInfo(FileExtensionCategoryType.Other))

    End Sub

    ''' <summary>
    ''' Get the tool tip text for the specified file extension.
    ''' </summary>
    ''' <param name="category">The category (Karaoke, Video, Music, Other)</param>
    ''' <returns>The formatted string to display in a tooltip</returns>
    Private Function GetToolTipInfo(ByVal category As FileExtensionCategoryType) As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        ' The tooltip title is the category name, for example "Karaoke", and it is shown with the
        ' Info image.
        Dim sb As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(String.Empty, Infragistics.Win.ToolTipImage.Info, category.ToString, Infragistics.Win.DefaultableBoolean.True)
        sb.ToolTipTextFormatted = GetToolTipFormattedText(category)
        Return sb
    End Function

    ''' <summary>
    ''' Gets the formatted tooltip text
    ''' </summary>
    Private Function GetToolTipFormattedText(ByVal category As FileExtensionCategoryType) As String
        Dim sb As New StringBuilder
        ' For Music this gives a bold "Music", then that category's extension list in brackets on
        ' the next line, then an italic hint about Configure. The tags are Infragistics
        ' formatted-text markup, which is why ToolTipTextFormatted is set with it.
        sb.AppendLine(String.Format("Check to include <span style='font-weight:bold;'>{0}</span> files<br/>({1})<br/><br/><span style='font-style:italic;'>Click <span style='font-weight:bold;'>Configure</span> to edit these file extensions.</span>", category.ToString, _Extensions.ToString(category)))

        Return sb.ToString
    End Function
#End Region

#Region "Events"
    Private Sub FileExtensionSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Enter event - set the focus to Karaoke checkbox
    ''' </summary>
    Private Sub FileExtensionSelector_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        ' Moving focus into the control always lands on the Karaoke box, whichever child was
        ' clicked or tabbed to.
        KaraokeCheckBox.Focus()
    End Sub

    ''' <summary>
    ''' Launch the dialog to edit the file extensions
    ''' </summary>
    Private Sub ConfigureButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigureButton.Click

        ' The dialog receives the same FileExtensions instance, not a fresh load from the CSV.
        Using frm As New EditFileExtensionsForm(_Extensions)
            ' Setup the help file if we need it
            If String.IsNullOrEmpty(_HelpFileName) = False AndAlso String.IsNullOrEmpty(_HelpTopicID) = False Then
                frm.SetHelpFileAndTopic(_HelpFileName, _HelpTopicID)
            End If
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Save the data to CSV, when SetDataFileName named one, and update the extensions
                If Not String.IsNullOrEmpty(_DataFileName) Then _Extensions.SaveToCsv(_DataFileName)
                ConfigureToolTips()
            End If
        End Using

    End Sub
#End Region

End Class
