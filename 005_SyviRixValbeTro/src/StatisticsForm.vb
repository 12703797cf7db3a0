Imports SyviRix.ValbeTro.Data

''' <summary>
''' Takes precomputed collection counts, a file-type statistics list, the song data set and a list
''' of songs without file links, and only displays them. The constructor stores the inputs, trims
''' and sorts the file-type statistics before binding them to the grid, points help at the help
''' file, and decides whether the no-link count acts as a link. Load writes every count into its
''' label, and clicking the no-link count opens ShowSongDataForm modally over the data set and the
''' unlinked songs. Shown clears the application-wide wait cursor once the dialog is on screen.
''' </summary>
Friend Class StatisticsForm

#Region " Class Fields "

    Private _SongsCount As Integer
    Private _DiscsCount As Integer
    Private _UniqueSongsCount As Integer
    Private _UniqueArtistsCount As Integer
    Private _LinkedDiscsCount As Integer
    Private _UnLinkedDiscsCount As Integer
    Private _TotalValidFileLinks As Integer
    Private _TotalSongsWithNoLink As Integer

    ''' <summary>
    ''' Holds the caller's statistics object, which SetDataSources trims and sorts before the grid
    ''' binds to it; the grid's Extension and Count columns come from the designer layout.
    ''' </summary>
    Private _FileExtensionStatistics As FileExtensionStatistics

#End Region

#Region " Song Data Variables "

    Private _SongData As SongBookDBDataSet
    ''' <summary>
    ''' Must not be Nothing: ConfigureForm and the link click handler read its Count without a
    ''' check.
    ''' </summary>
    Private _UnlinkedSongs As List(Of SongBookDBDataSet.SongsRow)

#End Region

#Region "Create New Statistics Form"

    ''' <summary>
    ''' InitializeComponent must run first because SetDataSources and ConfigureForm use controls it
    ''' creates. The shown no-link count and the list's Count are separate inputs, so they can
    ''' disagree.
    ''' </summary>
    Friend Sub New(ByVal songsCount As Integer, ByVal discsCount As Integer, ByVal uniqueSongsCount As Integer, ByVal uniqueArtistsCount As Integer, _
   ByVal linkedDiscsCount As Integer, ByVal unLinkedDiscsCount As Integer, ByVal totalValidFileLinks As Integer, _
   ByVal totalSongsWithNoLink As Integer, ByVal fileStatistics As FileExtensionStatistics, _
   ByVal data As SongBookDBDataSet, ByVal unlinkedSongs As List(Of SongBookDBDataSet.SongsRow))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Set data variables.
        Me._SongsCount = songsCount
        Me._DiscsCount = discsCount
        Me._UniqueSongsCount = uniqueSongsCount
        Me._UniqueArtistsCount = uniqueArtistsCount
        Me._LinkedDiscsCount = linkedDiscsCount
        Me._UnLinkedDiscsCount = unLinkedDiscsCount
        Me._TotalValidFileLinks = totalValidFileLinks
        Me._TotalSongsWithNoLink = totalSongsWithNoLink

        Me._FileExtensionStatistics = fileStatistics

        ' Init the private song data variables.
        Me._SongData = data
        Me._UnlinkedSongs = unlinkedSongs

        ' Look after data bindings.
        Me.SetDataSources()

        ' Setup the help provider.
        InitializeHelpProvider()

        ' Perform configuration steps.
        Me.ConfigureForm()

    End Sub


#End Region

#Region "Initialize Help Provider"

    Private Sub InitializeHelpProvider()
        ' Get the path to the file, via the assembly location.
        Me.HelpProvider.HelpNamespace = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
    End Sub

#End Region

#Region "Set the File Statistics Binding Source"

    Private Sub SetDataSources()

        ' Remove any statistics with no linked files and sort the statistics.
        _FileExtensionStatistics.RemoveStatisticsWithZeros()
        ' Sorting before binding means the grid shows this order from its first display.
        _FileExtensionStatistics.Sort()

        ' Since we now have a file statistics object, lets add that to our binding sources.
        Me.FileExtensionStatisticsBindingSource.DataSource = Me._FileExtensionStatistics

        ' Rebind it.
        Me.FileExtensionStatisticsBindingSource.ResetBindings(False)

    End Sub

#End Region

#Region "Other Configuration Code"

    Private Sub ConfigureForm()

        ' STEP 1: Setup the total and no link hyper link.

        ' Enable or disable the total no link song hyperlink based upon the amount of
        ' unlinked songs.
        If Me._UnlinkedSongs.Count = 0 Then
            ' With no unlinked songs the value, such as "0", is no longer forced to render as a
            ' URL, so it does not look clickable.
            Me.TotalSongsNoLinksLabel.TreatValueAs = Infragistics.Win.FormattedLinkLabel.TreatValueAs.Auto
        Else
            Me.TotalSongsNoLinksLabel.TreatValueAs = Infragistics.Win.FormattedLinkLabel.TreatValueAs.URL
        End If

    End Sub

#End Region

#Region "Button Events"

    Private Sub StatisticsOkayButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatisticsOkayButton.Click
        ' Nothing to do, just close the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' DialogResult is set before Close so the caller's ShowDialog returns OK.
        Me.Close()
    End Sub

#End Region

#Region "Load Statistics Form"

    Private Sub StatisticsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Assign form icon.
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

        ' Assign data values
        Me.SongsLabel.Text = String.Format("{0:N0}", Me._SongsCount)
        Me.DiscsLabel.Text = String.Format("{0:N0}", Me._DiscsCount)
        Me.UniqueSongsLabel.Text = String.Format("{0:N0}", Me._UniqueSongsCount)
        Me.UniqueArtistsLabel.Text = String.Format("{0:N0}", Me._UniqueArtistsCount)
        Me.LinkedDiscsLabel.Text = String.Format("{0:N0}", Me._LinkedDiscsCount)
        Me.UnlinkedDiscsLabel.Text = String.Format("{0:N0}", Me._UnLinkedDiscsCount)
        Me.TotalFileLinksLabel.Text = String.Format("{0:N0}", Me._TotalValidFileLinks)
        ' This is a formatted link label, so the text goes into Value rather than Text.
        Me.TotalSongsNoLinksLabel.Value = String.Format("{0:N0}", Me._TotalSongsWithNoLink)

    End Sub

#End Region

#Region "Handle Unlinked Song Selection"

    Private Sub TotalSongsNoLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As Infragistics.Win.FormattedLinkLabel.LinkClickedEventArgs) Handles TotalSongsNoLinksLabel.LinkClicked

        ' Ensure we have songs to display.
        If Me._UnlinkedSongs.Count > 0 Then

            ' Create new instance of the form.
            Using songsForm As New ShowSongDataForm(Me._SongData, Me._UnlinkedSongs)

                ' Show the form.
                songsForm.ShowDialog()

            End Using

        End If

    End Sub

#End Region

#Region "Handle the Form Shown Event"

    Private Sub StatisticsForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' When shown, assign the wait cursor to false.
        Windows.Forms.Application.UseWaitCursor = False

    End Sub

#End Region

End Class
