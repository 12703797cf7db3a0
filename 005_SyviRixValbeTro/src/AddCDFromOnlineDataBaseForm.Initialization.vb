Imports SyviRix.ValbeTro.Data
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.FileProcessing
Imports SyviRix.CDServices
Imports SyviRix.ApplicationFramework.Misc
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Partial Public Class AddCDFromOnlineDataBaseForm
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal genreTable As SongBookDBDataSet.GenreDataTable, ByVal discIDSeed As Integer, ByVal songIDSeed As Integer, ByVal dataFileName As String)
        InitializeComponent()
        ' m_ThisSongDatabase already exists here because VB runs field initializers before the
        ' constructor body. Merge copies the genre rows into it so genre lookups work inside this
        ' form.
        m_ThisSongDatabase.Genre.Merge(genreTable)
        ' Seeds must be set before any disc row is added, or the first rows would get the column's
        ' previous seed.
        m_ThisSongDatabase.Discs.DiscIDColumn.AutoIncrementSeed = discIDSeed
        m_ThisSongDatabase.Songs.SongIDColumn.AutoIncrementSeed = songIDSeed
        ' Runs after the genre merge and the seeds, so the bound controls see the prepared tables.
        SetDataSources()
        ' Only the file name part of this path is ever shown, through GetDataFileName.
        m_DataFileName = dataFileName
    End Sub

    ''' <summary>
    ''' Hands back the form's own dataset rather than a copy, so the caller reads the discs and
    ''' songs added here, including their seeded IDs.
    ''' </summary>
    Public ReadOnly Property AddedSongsDatabase() As SongBookDBDataSet
        Get
            Return m_ThisSongDatabase
        End Get
    End Property

#Region "Help Provider Stuff"

    ''' <summary>
    ''' Points help at the help file named in settings, inside the application folder. It then syncs
    ''' the recent-search list with the "Search Help" combo and puts "&lt;Clear Entries&gt;" at the
    ''' top.
    ''' </summary>
    Private Sub InitializeHelpProvider()
        With HelpProvider
            .HelpNamespace = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
        End With
        InitializeHelpIndexSearchStrings()
        InsertHelpIndexSearchStringEntry("<Clear Entries>", 0)
    End Sub

    ''' <summary>
    ''' The field starts as an empty list, so the Else branch normally runs. It rebuilds the list
    ''' from the combo's display texts so that both hold the same entries.
    ''' </summary>
    Private Overloads Sub InitializeHelpIndexSearchStrings()
        If m_HelpIndexSearchStrings Is Nothing Then
            m_HelpIndexSearchStrings = New List(Of String)
        Else
            m_HelpIndexSearchStrings.Clear()
            Dim tool As ComboBoxTool = DirectCast(MainUltraToolbarsManager.Tools.Item("Search Help"), ComboBoxTool)
            Dim item As ValueListItem
            For Each item In tool.ValueList.ValueListItems
                m_HelpIndexSearchStrings.Add(item.DisplayText)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Duplicates are ignored, so repeating a search never adds a second row. The default index 1
    ''' places a new entry just under the "&lt;Clear Entries&gt;" item at index 0, so the newest
    ''' search appears first.
    ''' </summary>
    Private Overloads Sub InsertHelpIndexSearchStringEntry(ByVal entry As String, Optional ByVal index As Integer = 1)
        Dim helpIndexSearchTool As ComboBoxTool = DirectCast(MainUltraToolbarsManager.Tools.Item("Search Help"), ComboBoxTool)
        If Not m_HelpIndexSearchStrings.Contains(entry) Then
            ' Trimming before the insert keeps the combo at 21 items at most: "<Clear Entries>"
            ' plus 20 searches. For example, 21 items drop to 20, and the insert brings them back
            ' to 21.
            CheckHelpIndexSearchStringCount()
            ' The entry text serves as both data value and display text.
            helpIndexSearchTool.ValueList.ValueListItems.Insert(index, New ValueListItem(entry, entry))
            m_HelpIndexSearchStrings.Add(entry)
        End If
    End Sub

    ''' <summary>
    ''' Empties the combo and the list, then puts the "&lt;Clear Entries&gt;" row back so the user
    ''' can still clear again later.
    ''' </summary>
    Private Overloads Sub ClearHelpIndexSearchStrings()
        Dim helpIndexSearchTool As ComboBoxTool = DirectCast(MainUltraToolbarsManager.Tools.Item("Search Help"), ComboBoxTool)
        helpIndexSearchTool.ValueList.ValueListItems.Clear()
        m_HelpIndexSearchStrings.Clear()
        ' The data value and the display text are both "<Clear Entries>", the string that
        ' SearchHelpTimer_Tick and InsertHelpIndexSearchStringEntry check against.
        helpIndexSearchTool.ValueList.ValueListItems.Insert(0, New ValueListItem("<Clear Entries>", "<Clear Entries>"))
        m_HelpIndexSearchStrings.Add("<Clear Entries>")
    End Sub

    ''' <summary>
    ''' When the combo holds exactly 21, its item at index 20 is removed from the combo and its text
    ''' from the list.
    ''' </summary>
    Private Overloads Sub CheckHelpIndexSearchStringCount()
        Dim helpIndexSearchTool As ComboBoxTool = DirectCast(MainUltraToolbarsManager.Tools.Item("Search Help"), ComboBoxTool)
        If helpIndexSearchTool.ValueList.ValueListItems.Count = 21 Then
            m_HelpIndexSearchStrings.Remove(helpIndexSearchTool.ValueList.ValueListItems(20).DisplayText)
            helpIndexSearchTool.ValueList.ValueListItems.RemoveAt(20)
        End If
    End Sub

#End Region

#Region "Form Initialization"

    ''' <summary>
    ''' Restores the maximized state if it was saved. Otherwise it uses the saved size and always
    ''' places the window at (5, 5), because no saved location is read.
    ''' </summary>
    Private Sub InitializeForm()
        If My.Settings.ImportFromCDWindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            ' Size is set before the state becomes Normal, so the restored window opens at the
            ' saved dimensions.
            Me.Size = My.Settings.ImportFromCDSize
            Me.WindowState = FormWindowState.Normal
            Me.Location = New Point(5, 5)
        End If
    End Sub

    ''' <summary>
    ''' Shows the open file's name in the ribbon caption, the inactive caption and the window text,
    ''' or only the import title when no file is set. For example, "C:\Books\Main.xml" gives
    ''' "Main.xml - Import CDs from Online Database" for the inactive caption and the text.
    ''' </summary>
    Private Sub ConfigureFormTitle()
        Dim dataFileName As String = Me.GetDataFileName
        If Not String.IsNullOrEmpty(dataFileName) Then
            ' The active caption's layout comes from a resource format string that takes the file
            ' name as {0} and the title as {1}.
            Me.MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileOpen, dataFileName, "Import CDs from Online Database")
            Me.MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0} - {1}", dataFileName, "Import CDs from Online Database")
            Me.Text = String.Format("{0} - {1}", dataFileName, "Import CDs from Online Database")
        Else
            Me.MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileClosed, "Import CDs from Online Database")
            Me.MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0}", "Import CDs from Online Database")
            Me.Text = String.Format("{0}", "Import CDs from Online Database")
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string for a null or empty path, so ConfigureFormTitle needs only one
    ''' IsNullOrEmpty test. Otherwise it strips the folders.
    ''' </summary>
    Private Function GetDataFileName() As String
        If String.IsNullOrEmpty(m_DataFileName) Then
            Return String.Empty
        End If
        Return IO.Path.GetFileName(m_DataFileName)
    End Function

#End Region

    ''' <summary>
    ''' Holds only the genres copied in plus the discs and songs created in this form.
    ''' AddedSongsDatabase exposes it to the caller.
    ''' </summary>
    Private m_ThisSongDatabase As SongBookDBDataSet = New SongBookDBDataSet
    Private m_AddingAnotherCD As Boolean = True
    Private m_NoDrivesInstalled As Boolean = False
    Private m_OkToClose As Boolean = False

    ''' <summary>
    ''' Mirrors the display texts of the "Search Help" combo items, so Contains can test for a
    ''' duplicate without walking the combo.
    ''' </summary>
    Private m_HelpIndexSearchStrings As List(Of String) = New List(Of String)
End Class
