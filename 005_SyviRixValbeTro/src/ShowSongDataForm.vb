Imports System.IO

''' <summary>
''' Shows the supplied song rows in a read-only grid and fills each row's disc columns from the full
''' data set.
''' </summary>
Public Class ShowSongDataForm

    ''' <summary>
    ''' The full data set, used only to look up each grid row's song by SongID and reach its disc.
    ''' </summary>
    Private _SongData As Data.SongBookDBDataSet
    Private _SongRows As List(Of Data.SongBookDBDataSet.SongsRow)

#Region "Form Constructor/Load"

    Public Sub New(ByVal data As Data.SongBookDBDataSet, ByVal songs As List(Of Data.SongBookDBDataSet.SongsRow))
        InitializeComponent()
        ' _SongData must be assigned before SetDataSources, because binding raises InitializeRow,
        ' which reads it.
        _SongData = data
        _SongRows = songs
        SetDataSources()
        InitializeHelpProvider()
    End Sub

    Private Sub SetDataSources()
        ' Set the Grid data source
        SongsBindingSource.DataSource = _SongRows

        ' False tells the grid that the row values changed but the column schema did not.
        SongsBindingSource.ResetBindings(False)
    End Sub

    Private Sub InitializeHelpProvider()
        ' The help file is expected in the application's own folder.
        Me.HelpProvider.HelpNamespace = Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Triggered as each row is initialized, this procedure is used to set the DiscNumber and Folder columns
    ''' </summary>
    Private Sub SongsUltraGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UnlinkedSongsUltraGrid.InitializeRow
        Dim songRow = _SongData.Songs.FindBySongID(Convert.ToInt32(e.Row.Cells("SongID").Value))
        ' If the song or its disc is not found, DiscNumber and Folder stay empty.
        If songRow Is Nothing Then Exit Sub
        Dim disc = songRow.DiscsRow
        If disc Is Nothing Then Exit Sub
        ' The DiscNumber column shows the disc title, not a number.
        e.Row.Cells("DiscNumber").Value = disc.DiscTitle
        e.Row.Cells("Folder").Value = disc.CompletePath
    End Sub

    Private Sub ShowSongDataForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Utilities.LoadUltraGridLayout(Me.UnlinkedSongsUltraGrid)
    End Sub

    Private Sub ShowSongDataForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saving the layout on close lets the next Load restore the user's column layout.
        Utilities.SaveUltraGridLayout(Me.UnlinkedSongsUltraGrid)
    End Sub

#End Region

End Class
