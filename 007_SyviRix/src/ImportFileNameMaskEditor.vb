Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinTabControl
Imports System.Text
Imports SyviRix.My
Imports SyviRix.FileProcessing

<CLSCompliant(True)> _
Partial Public Class ImportFileNameMaskEditor
    Inherits System.Windows.Forms.UserControl
    Implements IImportFileNameMaskEditor

    ''' <summary>
    ''' The values match the tab keys "Basic", "Intermediate" and "Advanced". The EditMode setter
    ''' sends any other value to the Basic tab. Reading EditMode turns any unknown tab key into
    ''' Advanced.
    ''' </summary>
    Public Enum EditModeType
        Basic
        Intermediate
        Advanced
    End Enum

#Region " Win Form Custom Code "

    ''' <summary>
    ''' ConfigureToolTips finds tabs by their keys, so it must run after InitializeComponent has
    ''' added the three tabs.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ConfigureToolTips()
    End Sub

    ''' <summary>
    ''' This value comes from the editor on the active tab only.
    ''' </summary>
    Public ReadOnly Property TestSongFileName() As String Implements IImportFileNameMaskEditor.TestSongFileName
        Get
            Return ActiveEditorControl.TestSongFileName
        End Get
    End Property

    ''' <summary>
    ''' Reading returns the active editor's mask. Writing pushes the same value into all three
    ''' editors, so whichever tab is shown next starts from the mask that was set.
    ''' </summary>
    Public Property ImportFileNameMask() As String Implements IImportFileNameMaskEditor.ImportFileNameMask
        Get
            Return ActiveEditorControl.ImportFileNameMask
        End Get
        Set(ByVal value As String)
            BasicModeFileNameMaskEditor.ImportFileNameMask = value
            IntermediateModeFileNameMaskEditor.ImportFileNameMask = value
            AdvancedModeFileNameMaskEditor.ImportFileNameMask = value
        End Set
    End Property

    ''' <summary>
    ''' The message comes from the active editor, so it describes only the tab the user is on.
    ''' </summary>
    Public ReadOnly Property InvalidUserInputMessage() As String Implements IImportFileNameMaskEditor.InvalidUserInputMessage
        Get
            Return ActiveEditorControl.InvalidUserInputMessage
        End Get
    End Property

    ''' <summary>
    ''' The setter only changes SelectedTab. Carrying the test song over, moving focus and raising
    ''' ActiveEditorChanged are left to the SelectedTabChanged handler.
    ''' </summary>
    Public Property EditMode() As EditModeType
        Get
            Return GetEditModeFromTab(MainUltraTabControl.ActiveTab)
        End Get
        Set(ByVal value As EditModeType)
            Dim newtab As UltraTab
            Select Case value
                Case EditModeType.Intermediate
                    newtab = MainUltraTabControl.Tabs("Intermediate")
                Case EditModeType.Advanced
                    newtab = MainUltraTabControl.Tabs("Advanced")
                Case Else
                    newtab = MainUltraTabControl.Tabs("Basic")
            End Select
            MainUltraTabControl.SelectedTab = newtab
        End Set
    End Property

    ''' <summary>
    ''' GetEditorFromTab falls back to the Basic editor when no tab is active, so this property
    ''' returns one of the three editors rather than Nothing.
    ''' </summary>
    Public ReadOnly Property ActiveEditorControl() As IImportFileNameMaskEditor
        Get
            Return GetEditorFromTab(MainUltraTabControl.ActiveTab)
        End Get
    End Property

    Public Sub SetFocus() Implements IImportFileNameMaskEditor.SetFocus
        ActiveEditorControl.SetFocus()
    End Sub

    ''' <summary>
    ''' The folder goes to all three editors, so each tab works on the same folder whichever one is
    ''' shown later.
    ''' </summary>
    Public Sub SetRootDirectory(ByVal value As String) Implements IImportFileNameMaskEditor.SetRootDirectory
        BasicModeFileNameMaskEditor.SetRootDirectory(value)
        IntermediateModeFileNameMaskEditor.SetRootDirectory(value)
        AdvancedModeFileNameMaskEditor.SetRootDirectory(value)
    End Sub

    ''' <summary>
    ''' Only the active editor is asked, even though SetRootDirectory gives all three editors the
    ''' same value.
    ''' </summary>
    Public Function GetRootDirectory() As String Implements IImportFileNameMaskEditor.GetRootDirectory
        Return ActiveEditorControl.GetRootDirectory()
    End Function

    ''' <summary>
    ''' All three editors get the name here. On a tab change the handler copies the name only from
    ''' the previous editor to the new one.
    ''' </summary>
    Public Sub SetTestSongFileName(ByVal fileName As String) Implements IImportFileNameMaskEditor.SetTestSongFileName
        BasicModeFileNameMaskEditor.SetTestSongFileName(fileName)
        IntermediateModeFileNameMaskEditor.SetTestSongFileName(fileName)
        AdvancedModeFileNameMaskEditor.SetTestSongFileName(fileName)
    End Sub

    ''' <summary>
    ''' Only the active editor is checked; input left on the other tabs is not validated.
    ''' </summary>
    Public Function IsUserInputValid() As Boolean Implements IImportFileNameMaskEditor.IsUserInputValid
        Return ActiveEditorControl.IsUserInputValid()
    End Function

    ''' <summary>
    ''' AppendLine ends every tooltip with a line break, and the bare AppendLine puts a blank line
    ''' after the mode name. The keys used here must match the tab keys set in the designer.
    ''' </summary>
    Private Sub ConfigureToolTips()
        Dim ttSB As New StringBuilder
        With ttSB
            .AppendLine("Basic Mode")
            .AppendLine()
            .AppendLine("Tests a song file from your collection with the most common file name templates.")
            .AppendLine("When you find a match, just click 'This is Correct'.  Not all songs will match one ")
            .AppendLine("of the common templates; if not try Intermediate or Advanced Mode.")
            MainUltraTabControl.Tabs("Basic").ToolTipText = .ToString
        End With

        ttSB = New StringBuilder
        With ttSB
            .AppendLine("Intermediate Mode")
            .AppendLine()
            .AppendLine("Select a song from your collection and specify the artist, title, etc in the")
            .AppendLine("filename and the correct file name template will be generated for you!")
            MainUltraTabControl.Tabs("Intermediate").ToolTipText = .ToString
        End With

        ttSB = New StringBuilder
        With ttSB
            .AppendLine("Advanced Mode")
            .AppendLine()
            .AppendLine("When you need to (or would prefer to) specify the file name template manually.")
            MainUltraTabControl.Tabs("Advanced").ToolTipText = .ToString
        End With
    End Sub

    ''' <summary>
    ''' A Nothing tab maps to Basic, and any key other than "Basic" or "Intermediate" maps to
    ''' Advanced. The result is therefore never Nothing, even when SelectedTabChanged passes a
    ''' PreviousSelectedTab of Nothing on the first selection.
    ''' </summary>
    Private Function GetEditorFromTab(ByVal tab As UltraTab) As IImportFileNameMaskEditor
        If tab Is Nothing Then Return BasicModeFileNameMaskEditor
        Select Case tab.Key
            Case "Basic"
                Return BasicModeFileNameMaskEditor
            Case "Intermediate"
                Return IntermediateModeFileNameMaskEditor
            Case Else
                Return AdvancedModeFileNameMaskEditor
        End Select
    End Function

    ''' <summary>
    ''' This uses the same key fallbacks as GetEditorFromTab, so EditMode and ActiveEditorControl
    ''' always refer to the same tab.
    ''' </summary>
    Private Function GetEditModeFromTab(ByVal tab As UltraTab) As EditModeType
        If tab Is Nothing Then Return EditModeType.Basic
        Select Case tab.Key
            Case "Basic"
                Return EditModeType.Basic
            Case "Intermediate"
                Return EditModeType.Intermediate
            Case Else
                Return EditModeType.Advanced
        End Select
    End Function

    ''' <summary>
    ''' In this control the event is raised only when the Basic editor confirms a mask.
    ''' </summary>
    Public Event MaskConfirmed(ByVal sender As Object, ByVal e As MaskConfirmedEventArgs)
    Protected Sub OnMaskConfirmed(ByVal e As MaskConfirmedEventArgs)
        RaiseEvent MaskConfirmed(Me, e)
    End Sub

    Public Event ActiveEditorChanged(ByVal sender As Object, ByVal e As ActiveEditorChangedEventArgs)
    Protected Sub OnActiveEditorChanged(ByVal e As ActiveEditorChangedEventArgs)
        RaiseEvent ActiveEditorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' The args object is passed on unchanged, but the sender becomes this control instead of the
    ''' inner editor.
    ''' </summary>
    Private Sub FileNameMaskGuesser_MaskConfirmed(ByVal sender As Object, ByVal e As MaskConfirmedEventArgs) Handles _
        BasicModeFileNameMaskEditor.MaskConfirmed

        OnMaskConfirmed(e)
    End Sub

    ''' <summary>
    ''' When the test song fits no common pattern, the user is moved to the Intermediate tab. The
    ''' tab change handler then hands over the test song if its file exists.
    ''' </summary>
    Private Sub BasicModeFileNameMaskEditor_NoMaskMatch(ByVal sender As Object, ByVal e As NoMaskMatchEventArgs) Handles BasicModeFileNameMaskEditor.NoMaskMatch
        Dim newtab As UltraTab = MainUltraTabControl.Tabs("Intermediate")
        MainUltraTabControl.SelectedTab = newtab
    End Sub

    ''' <summary>
    ''' Focus is passed on to the editor on the active tab.
    ''' </summary>
    Private Sub ImportFileNameMaskEditor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ActiveEditorControl.SetFocus()
    End Sub

    Private Sub MainUltraTabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles _
        MainUltraTabControl.SelectedTabChanged

        ' In the designer nothing here runs, so clicking tabs there touches neither the file
        ' system nor the editors.
        If Not Me.DesignMode Then
            Dim newEditor As IImportFileNameMaskEditor
            Dim previousEditor As IImportFileNameMaskEditor = GetEditorFromTab(e.PreviousSelectedTab)
            ' If there is a test song previously selected by the user, copy this value to the new active editor
            newEditor = GetEditorFromTab(e.Tab)
            ' The copy happens only when the previous editor holds a non-empty name of a file that
            ' exists on disk. Otherwise the new editor keeps whatever test song it already had.
            If Not String.IsNullOrEmpty(previousEditor.TestSongFileName) AndAlso My.Computer.FileSystem.FileExists(previousEditor.TestSongFileName) Then
                newEditor.SetTestSongFileName(previousEditor.TestSongFileName)
            End If

            newEditor.SetFocus()
            ' This is raised after focus has moved, and it carries the newly active editor.
            OnActiveEditorChanged(New ActiveEditorChangedEventArgs(newEditor))
        End If
    End Sub

#End Region

End Class

<CLSCompliant(True)> _
Public Class MaskConfirmedEventArgs
    Inherits EventArgs

    Private m_ConfirmedFileNameMask As String

    ''' <summary>
    ''' With this constructor ConfirmedFileNameMask stays Nothing until the property is set.
    ''' </summary>
    Public Sub New()
        MyBase.new()
    End Sub
    ''' <summary>
    ''' The mask must not be Nothing, because Contains is called on it. Each true flag replaces
    ''' every occurrence of that element with IgnoreElement. For example, "{Artist} - {Title}" with
    ''' ignoreArtist true keeps " - {Title}" and swaps the artist part for IgnoreElement. The
    ''' Contains checks look at the original mask, not at the partly rewritten builder.
    ''' </summary>
    Public Sub New(ByVal mask As String, ByVal ignoreArtist As Boolean, ByVal ignoreTitle As Boolean, ByVal ignoreAlbum As Boolean)
        MyBase.new()

        Dim tempMask As New StringBuilder(mask)
        If ignoreArtist AndAlso mask.Contains(FileNameMask.ArtistElement) Then tempMask.Replace(FileNameMask.ArtistElement, FileNameMask.IgnoreElement)
        If ignoreTitle AndAlso mask.Contains(FileNameMask.TitleElement) Then tempMask.Replace(FileNameMask.TitleElement, FileNameMask.IgnoreElement)
        If ignoreAlbum AndAlso mask.Contains(FileNameMask.AlbumElement) Then tempMask.Replace(FileNameMask.AlbumElement, FileNameMask.IgnoreElement)
        m_ConfirmedFileNameMask = tempMask.ToString
    End Sub

    Public Property ConfirmedFileNameMask() As String
        Get
            Return m_ConfirmedFileNameMask
        End Get
        Set(ByVal value As String)
            m_ConfirmedFileNameMask = value
        End Set
    End Property


End Class
