<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PilotSongBookDataFileImportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PilotSongBookDataFileImportForm))
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ImportOrMergeButton = New Infragistics.Win.Misc.UltraButton
        Me.CancelMergeOrImportButton = New Infragistics.Win.Misc.UltraButton
        Me.MergeOptionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.MergerOptionsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.IgnoreNewCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewSongFileNameCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewSongRemarksCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewGenreCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewSongTitleCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewArtistCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewDiscPathCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewRemarksCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewAlbumCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.SelectFileGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.SongBookDataFileNameTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton
        Me.MergeOrImportGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.ImportTypeOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        CType(Me.MergeOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOptionsGroupBox.SuspendLayout()
        Me.MergerOptionsTableLayoutPanel.SuspendLayout()
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectFileGroupBox.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.SongBookDataFileNameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOrImportGroupBox.SuspendLayout()
        CType(Me.ImportTypeOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "sbz"
        Me.OpenFileDialog.Filter = "Song Book data files|*.sbz"
        Me.OpenFileDialog.Title = "Select the Song Book data file to Import"
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 4)
        Me.MainTableLayoutPanel.Controls.Add(Me.MergeOptionsGroupBox, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.SelectFileGroupBox, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.MergeOrImportGroupBox, 0, 1)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 5
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(464, 430)
        Me.InboxControlStyler.SetStyleSettings(Me.MainTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 2
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.ImportOrMergeButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.CancelMergeOrImportButton, 1, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(304, 391)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(150, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.ButtonsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.ButtonsTableLayoutPanel.TabIndex = 3
        '
        'ImportOrMergeButton
        '
        Me.ImportOrMergeButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportOrMergeButton.Location = New System.Drawing.Point(3, 3)
        Me.ImportOrMergeButton.Name = "ImportOrMergeButton"
        Me.ImportOrMergeButton.Size = New System.Drawing.Size(69, 23)
        Me.ImportOrMergeButton.TabIndex = 0
        Me.ImportOrMergeButton.Text = "&Merge"
        '
        'CancelMergeOrImportButton
        '
        Me.CancelMergeOrImportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelMergeOrImportButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CancelMergeOrImportButton.Location = New System.Drawing.Point(78, 3)
        Me.CancelMergeOrImportButton.Name = "CancelMergeOrImportButton"
        Me.CancelMergeOrImportButton.Size = New System.Drawing.Size(69, 23)
        Me.CancelMergeOrImportButton.TabIndex = 1
        Me.CancelMergeOrImportButton.Text = "&Cancel"
        '
        'MergeOptionsGroupBox
        '
        Me.MainTableLayoutPanel.SetColumnSpan(Me.MergeOptionsGroupBox, 2)
        Me.MergeOptionsGroupBox.Controls.Add(Me.MergerOptionsTableLayoutPanel)
        Me.MergeOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergeOptionsGroupBox.Location = New System.Drawing.Point(3, 113)
        Me.MergeOptionsGroupBox.Name = "MergeOptionsGroupBox"
        Me.MergeOptionsGroupBox.Size = New System.Drawing.Size(458, 264)
        Me.MergeOptionsGroupBox.TabIndex = 2
        Me.MergeOptionsGroupBox.Text = "Merge Options (How to Hande Conflicts)"
        '
        'MergerOptionsTableLayoutPanel
        '
        Me.MergerOptionsTableLayoutPanel.ColumnCount = 1
        Me.MergerOptionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.IgnoreNewCheckBox, 0, 0)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewSongFileNameCheckBox, 0, 8)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewSongRemarksCheckBox, 0, 7)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewGenreCheckBox, 0, 6)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewSongTitleCheckBox, 0, 5)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewArtistCheckBox, 0, 4)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewDiscPathCheckBox, 0, 3)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewRemarksCheckBox, 0, 2)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewAlbumCheckBox, 0, 1)
        Me.MergerOptionsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergerOptionsTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.MergerOptionsTableLayoutPanel.Name = "MergerOptionsTableLayoutPanel"
        Me.MergerOptionsTableLayoutPanel.RowCount = 9
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.MergerOptionsTableLayoutPanel.Size = New System.Drawing.Size(452, 245)
        Me.InboxControlStyler.SetStyleSettings(Me.MergerOptionsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.MergerOptionsTableLayoutPanel.TabIndex = 0
        '
        'IgnoreNewCheckBox
        '
        Me.IgnoreNewCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_IgnoreNewSongs
        Me.IgnoreNewCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_IgnoreNewSongs", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IgnoreNewCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreNewCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.IgnoreNewCheckBox.Name = "IgnoreNewCheckBox"
        Me.IgnoreNewCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.IgnoreNewCheckBox.TabIndex = 0
        Me.IgnoreNewCheckBox.Text = "Ignore NEW Discs and Songs?"
        '
        'PreferNewSongFileNameCheckBox
        '
        Me.PreferNewSongFileNameCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewSongFileName
        Me.PreferNewSongFileNameCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewSongFileNameCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewSongFileName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewSongFileNameCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewSongFileNameCheckBox.Location = New System.Drawing.Point(3, 219)
        Me.PreferNewSongFileNameCheckBox.Name = "PreferNewSongFileNameCheckBox"
        Me.PreferNewSongFileNameCheckBox.Size = New System.Drawing.Size(446, 23)
        Me.PreferNewSongFileNameCheckBox.TabIndex = 8
        Me.PreferNewSongFileNameCheckBox.Text = "Prefer NEW SONG FILE NAME over current song file name?"
        UltraToolTipInfo4.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo1.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.PreferNewSongFileNameCheckBox, UltraToolTipInfo4)
        '
        'PreferNewSongRemarksCheckBox
        '
        Me.PreferNewSongRemarksCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewSongRemarks
        Me.PreferNewSongRemarksCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewSongRemarksCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewSongRemarks", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewSongRemarksCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewSongRemarksCheckBox.Location = New System.Drawing.Point(3, 192)
        Me.PreferNewSongRemarksCheckBox.Name = "PreferNewSongRemarksCheckBox"
        Me.PreferNewSongRemarksCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewSongRemarksCheckBox.TabIndex = 7
        Me.PreferNewSongRemarksCheckBox.Text = "Prefer NEW SONG REMARKS over current song remarks?"
        '
        'PreferNewGenreCheckBox
        '
        Me.PreferNewGenreCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewGenre
        Me.PreferNewGenreCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewGenreCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewGenre", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewGenreCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewGenreCheckBox.Location = New System.Drawing.Point(3, 165)
        Me.PreferNewGenreCheckBox.Name = "PreferNewGenreCheckBox"
        Me.PreferNewGenreCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewGenreCheckBox.TabIndex = 6
        Me.PreferNewGenreCheckBox.Text = "Prefer NEW SONG GENRE over current genre?"
        UltraToolTipInfo5.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo2.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.PreferNewGenreCheckBox, UltraToolTipInfo5)
        '
        'PreferNewSongTitleCheckBox
        '
        Me.PreferNewSongTitleCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewSongTitle
        Me.PreferNewSongTitleCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewSongTitleCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewSongTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewSongTitleCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewSongTitleCheckBox.Location = New System.Drawing.Point(3, 138)
        Me.PreferNewSongTitleCheckBox.Name = "PreferNewSongTitleCheckBox"
        Me.PreferNewSongTitleCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewSongTitleCheckBox.TabIndex = 5
        Me.PreferNewSongTitleCheckBox.Text = "Prefer NEW SONG TITLE over current song title?"
        '
        'PreferNewArtistCheckBox
        '
        Me.PreferNewArtistCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewArtist
        Me.PreferNewArtistCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewArtistCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewArtist", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewArtistCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewArtistCheckBox.Location = New System.Drawing.Point(3, 111)
        Me.PreferNewArtistCheckBox.Name = "PreferNewArtistCheckBox"
        Me.PreferNewArtistCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewArtistCheckBox.TabIndex = 4
        Me.PreferNewArtistCheckBox.Text = "Prefer NEW ARTIST over current artist?"
        '
        'PreferNewDiscPathCheckBox
        '
        Me.PreferNewDiscPathCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewDiscPath
        Me.PreferNewDiscPathCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewDiscPathCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewDiscPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewDiscPathCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewDiscPathCheckBox.Location = New System.Drawing.Point(3, 84)
        Me.PreferNewDiscPathCheckBox.Name = "PreferNewDiscPathCheckBox"
        Me.PreferNewDiscPathCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewDiscPathCheckBox.TabIndex = 3
        Me.PreferNewDiscPathCheckBox.Text = "Prefer NEW DISC DIRECTORY PATH over current directory path?"
        UltraToolTipInfo6.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.PreferNewDiscPathCheckBox, UltraToolTipInfo6)
        '
        'PreferNewRemarksCheckBox
        '
        Me.PreferNewRemarksCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewDiscRemarks
        Me.PreferNewRemarksCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewRemarksCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewDiscRemarks", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewRemarksCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewRemarksCheckBox.Location = New System.Drawing.Point(3, 57)
        Me.PreferNewRemarksCheckBox.Name = "PreferNewRemarksCheckBox"
        Me.PreferNewRemarksCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewRemarksCheckBox.TabIndex = 2
        Me.PreferNewRemarksCheckBox.Text = "Prefer NEW DISC REMARKS over current disc remarks?"
        '
        'PreferNewAlbumCheckBox
        '
        Me.PreferNewAlbumCheckBox.Checked = Global.SyviRix.ValbeTro.My.MySettings.Default.DataFileMerge_PreferNewAlbum
        Me.PreferNewAlbumCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewAlbumCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.SyviRix.ValbeTro.My.MySettings.Default, "DataFileMerge_PreferNewAlbum", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewAlbumCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewAlbumCheckBox.Location = New System.Drawing.Point(3, 30)
        Me.PreferNewAlbumCheckBox.Name = "PreferNewAlbumCheckBox"
        Me.PreferNewAlbumCheckBox.Size = New System.Drawing.Size(446, 21)
        Me.PreferNewAlbumCheckBox.TabIndex = 1
        Me.PreferNewAlbumCheckBox.Text = "Prefer NEW ALBUM over current album?"
        '
        'SelectFileGroupBox
        '
        Me.SelectFileGroupBox.Controls.Add(Me.TableLayoutPanel2)
        Me.SelectFileGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectFileGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.SelectFileGroupBox.Name = "SelectFileGroupBox"
        Me.SelectFileGroupBox.Size = New System.Drawing.Size(458, 49)
        Me.SelectFileGroupBox.TabIndex = 0
        Me.SelectFileGroupBox.Text = "Song Book Data File Name"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SongBookDataFileNameTextBox, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BrowseButton, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(452, 30)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'SongBookDataFileNameTextBox
        '
        Me.SongBookDataFileNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SyviRix.ValbeTro.My.MySettings.Default, "SongBookDataFileImport_DataFileName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SongBookDataFileNameTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.SongBookDataFileNameTextBox.Location = New System.Drawing.Point(3, 3)
        Me.SongBookDataFileNameTextBox.Name = "SongBookDataFileNameTextBox"
        Me.SongBookDataFileNameTextBox.Size = New System.Drawing.Size(371, 21)
        Me.SongBookDataFileNameTextBox.TabIndex = 0
        Me.SongBookDataFileNameTextBox.Text = Global.SyviRix.ValbeTro.My.MySettings.Default.SongBookDataFileImport_DataFileName
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(380, 3)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 23)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Browse"
        '
        'MergeOrImportGroupBox
        '
        Me.MergeOrImportGroupBox.Controls.Add(Me.ImportTypeOptionSet)
        Me.MergeOrImportGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergeOrImportGroupBox.Location = New System.Drawing.Point(3, 58)
        Me.MergeOrImportGroupBox.Name = "MergeOrImportGroupBox"
        Me.MergeOrImportGroupBox.Size = New System.Drawing.Size(458, 49)
        Me.MergeOrImportGroupBox.TabIndex = 1
        Me.MergeOrImportGroupBox.Text = "Import or Merge?"
        '
        'ImportTypeOptionSet
        '
        Me.ImportTypeOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ImportTypeOptionSet.CheckedIndex = Global.SyviRix.ValbeTro.My.MySettings.Default.ImportOrMergeCheckedIndex
        Me.ImportTypeOptionSet.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", Global.SyviRix.ValbeTro.My.MySettings.Default, "ImportOrMergeCheckedIndex", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ImportTypeOptionSet.Dock = System.Windows.Forms.DockStyle.Fill
        ValueListItem11.DataValue = "Import"
        ValueListItem11.DisplayText = "Import - Treat all data in this file as new data, making no attempt to merge."
        ValueListItem12.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem12.DataValue = "Merge"
        ValueListItem12.DisplayText = "Merge - Combine new data with current data, merging when disc and track num matc" & _
            "h."
        Me.ImportTypeOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem12})
        Me.ImportTypeOptionSet.Location = New System.Drawing.Point(3, 16)
        Me.ImportTypeOptionSet.Name = "ImportTypeOptionSet"
        Me.ImportTypeOptionSet.Size = New System.Drawing.Size(452, 30)
        Me.ImportTypeOptionSet.TabIndex = 0
        Me.ImportTypeOptionSet.Text = "Import - Treat all data in this file as new data, making no attempt to merge."
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'PilotSongBookDataFileImportForm
        '
        Me.AcceptButton = Me.ImportOrMergeButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelMergeOrImportButton
        Me.ClientSize = New System.Drawing.Size(464, 430)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "import_fromsongbook.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PilotSongBookDataFileImportForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "[Form Title]"
        Me.MainTableLayoutPanel.ResumeLayout(False)
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.MergeOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOptionsGroupBox.ResumeLayout(False)
        Me.MergerOptionsTableLayoutPanel.ResumeLayout(False)
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectFileGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.SongBookDataFileNameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOrImportGroupBox.ResumeLayout(False)
        CType(Me.ImportTypeOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImportOrMergeButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelMergeOrImportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MergeOptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MergerOptionsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreNewCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewSongTitleCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewArtistCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewRemarksCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents SelectFileGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SongBookDataFileNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MergeOrImportGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImportTypeOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PreferNewDiscPathCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewSongRemarksCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewSongFileNameCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewGenreCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewAlbumCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
