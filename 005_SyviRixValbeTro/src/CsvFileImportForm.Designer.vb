<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CsvFileImportForm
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
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CsvFileImportForm))
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ImportOrMergeButton = New Infragistics.Win.Misc.UltraButton
        Me.CancelMergeOrImportButton = New Infragistics.Win.Misc.UltraButton
        Me.MergeOptionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.MergerOptionsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.IgnoreNewCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewSongTitleCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewArtistCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PreferNewAlbumCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.CSVFileNameTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton
        Me.FieldOrderGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.FieldButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DiscNumberButton = New Infragistics.Win.Misc.UltraButton
        Me.SongTitleButton = New Infragistics.Win.Misc.UltraButton
        Me.AlbumTitleButton = New Infragistics.Win.Misc.UltraButton
        Me.TrackNumberButton = New Infragistics.Win.Misc.UltraButton
        Me.ArtistButton = New Infragistics.Win.Misc.UltraButton
        Me.ResetButton = New Infragistics.Win.Misc.UltraButton
        Me.InstructionsLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.PreviewGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.PreviewLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.MergeOrImportGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.ImportTypeOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.OpenCSVFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        CType(Me.MergeOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOptionsGroupBox.SuspendLayout()
        Me.MergerOptionsTableLayoutPanel.SuspendLayout()
        CType(Me.IgnoreNewCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferNewSongTitleCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferNewArtistCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferNewAlbumCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.CSVFileNameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldOrderGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FieldOrderGroupBox.SuspendLayout()
        Me.FieldButtonsTableLayoutPanel.SuspendLayout()
        CType(Me.PreviewGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PreviewGroupBox.SuspendLayout()
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOrImportGroupBox.SuspendLayout()
        CType(Me.ImportTypeOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 6)
        Me.MainTableLayoutPanel.Controls.Add(Me.MergeOptionsGroupBox, 0, 4)
        Me.MainTableLayoutPanel.Controls.Add(Me.UltraGroupBox1, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.FieldOrderGroupBox, 0, 1)
        Me.MainTableLayoutPanel.Controls.Add(Me.PreviewGroupBox, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.MergeOrImportGroupBox, 0, 3)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 7
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(470, 455)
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
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(310, 416)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(150, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.ButtonsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.ButtonsTableLayoutPanel.TabIndex = 5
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
        Me.MergeOptionsGroupBox.Location = New System.Drawing.Point(3, 288)
        Me.MergeOptionsGroupBox.Name = "MergeOptionsGroupBox"
        Me.MergeOptionsGroupBox.Size = New System.Drawing.Size(464, 119)
        Me.MergeOptionsGroupBox.TabIndex = 4
        Me.MergeOptionsGroupBox.Text = "Merge Options (How to Hande Conflicts)"
        '
        'MergerOptionsTableLayoutPanel
        '
        Me.MergerOptionsTableLayoutPanel.ColumnCount = 1
        Me.MergerOptionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.IgnoreNewCheckBox, 0, 0)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewSongTitleCheckBox, 0, 3)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewArtistCheckBox, 0, 2)
        Me.MergerOptionsTableLayoutPanel.Controls.Add(Me.PreferNewAlbumCheckBox, 0, 1)
        Me.MergerOptionsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergerOptionsTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.MergerOptionsTableLayoutPanel.Name = "MergerOptionsTableLayoutPanel"
        Me.MergerOptionsTableLayoutPanel.RowCount = 4
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.MergerOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.MergerOptionsTableLayoutPanel.Size = New System.Drawing.Size(458, 100)
        Me.InboxControlStyler.SetStyleSettings(Me.MergerOptionsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.MergerOptionsTableLayoutPanel.TabIndex = 0
        '
        'IgnoreNewCheckBox
        '
        Me.IgnoreNewCheckBox.Checked = My.MySettings.Default.Merge_IgnoreNewSongs
        Me.IgnoreNewCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IgnoreNewCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_IgnoreNewSongs", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IgnoreNewCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreNewCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.IgnoreNewCheckBox.Name = "IgnoreNewCheckBox"
        Me.IgnoreNewCheckBox.Size = New System.Drawing.Size(452, 19)
        Me.IgnoreNewCheckBox.TabIndex = 0
        Me.IgnoreNewCheckBox.Text = "Ignore NEW Discs and Songs?"
        UltraToolTipInfo1.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo1.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.IgnoreNewCheckBox, UltraToolTipInfo1)
        '
        'PreferNewSongTitleCheckBox
        '
        Me.PreferNewSongTitleCheckBox.Checked = My.MySettings.Default.Merge_PreferCSVSongTitle
        Me.PreferNewSongTitleCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewSongTitleCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_PreferCSVSongTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewSongTitleCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewSongTitleCheckBox.Location = New System.Drawing.Point(3, 78)
        Me.PreferNewSongTitleCheckBox.Name = "PreferNewSongTitleCheckBox"
        Me.PreferNewSongTitleCheckBox.Size = New System.Drawing.Size(452, 19)
        Me.PreferNewSongTitleCheckBox.TabIndex = 3
        Me.PreferNewSongTitleCheckBox.Text = "Prefer NEW SONG TITLE over current song title?"
        UltraToolTipInfo2.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo2.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.PreferNewSongTitleCheckBox, UltraToolTipInfo2)
        '
        'PreferNewArtistCheckBox
        '
        Me.PreferNewArtistCheckBox.Checked = My.MySettings.Default.Merge_PreferCSVArtist
        Me.PreferNewArtistCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewArtistCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_PreferCSVArtist", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewArtistCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewArtistCheckBox.Location = New System.Drawing.Point(3, 53)
        Me.PreferNewArtistCheckBox.Name = "PreferNewArtistCheckBox"
        Me.PreferNewArtistCheckBox.Size = New System.Drawing.Size(452, 19)
        Me.PreferNewArtistCheckBox.TabIndex = 2
        Me.PreferNewArtistCheckBox.Text = "Prefer NEW ARTIST over current artist?"
        UltraToolTipInfo3.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.PreferNewArtistCheckBox, UltraToolTipInfo3)
        '
        'PreferNewAlbumCheckBox
        '
        Me.PreferNewAlbumCheckBox.Checked = My.MySettings.Default.Merge_PreferCSVAlbum
        Me.PreferNewAlbumCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PreferNewAlbumCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_PreferCSVAlbum", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewAlbumCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewAlbumCheckBox.Location = New System.Drawing.Point(3, 28)
        Me.PreferNewAlbumCheckBox.Name = "PreferNewAlbumCheckBox"
        Me.PreferNewAlbumCheckBox.Size = New System.Drawing.Size(452, 19)
        Me.PreferNewAlbumCheckBox.TabIndex = 1
        Me.PreferNewAlbumCheckBox.Text = "Prefer NEW ALBUM over current album?"
        UltraToolTipInfo4.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo4.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.PreferNewAlbumCheckBox, UltraToolTipInfo4)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(464, 49)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Comma Separated Value (CSV) File Name"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.CSVFileNameTextBox, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BrowseButton, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(458, 30)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'CSVFileNameTextBox
        '
        Me.CSVFileNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CSVImportFileName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CSVFileNameTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.CSVFileNameTextBox, -20)
        Me.CSVFileNameTextBox.Location = New System.Drawing.Point(3, 3)
        Me.CSVFileNameTextBox.Name = "CSVFileNameTextBox"
        Me.CSVFileNameTextBox.Size = New System.Drawing.Size(377, 21)
        Me.CSVFileNameTextBox.TabIndex = 0
        Me.CSVFileNameTextBox.Text = My.MySettings.Default.CSVImportFileName
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(386, 3)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 23)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Browse"
        '
        'FieldOrderGroupBox
        '
        Me.FieldOrderGroupBox.Controls.Add(Me.FieldButtonsTableLayoutPanel)
        Me.FieldOrderGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FieldOrderGroupBox.Location = New System.Drawing.Point(3, 58)
        Me.FieldOrderGroupBox.Name = "FieldOrderGroupBox"
        Me.FieldOrderGroupBox.Size = New System.Drawing.Size(464, 114)
        Me.FieldOrderGroupBox.TabIndex = 1
        Me.FieldOrderGroupBox.Text = "Determine Field Order"
        '
        'FieldButtonsTableLayoutPanel
        '
        Me.FieldButtonsTableLayoutPanel.ColumnCount = 3
        Me.FieldButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.FieldButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.FieldButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.DiscNumberButton, 0, 1)
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.SongTitleButton, 0, 2)
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.AlbumTitleButton, 1, 1)
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.TrackNumberButton, 1, 2)
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.ArtistButton, 2, 1)
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.ResetButton, 2, 2)
        Me.FieldButtonsTableLayoutPanel.Controls.Add(Me.InstructionsLabel, 0, 0)
        Me.FieldButtonsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FieldButtonsTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.FieldButtonsTableLayoutPanel.Name = "FieldButtonsTableLayoutPanel"
        Me.FieldButtonsTableLayoutPanel.RowCount = 3
        Me.FieldButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.FieldButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.FieldButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.FieldButtonsTableLayoutPanel.Size = New System.Drawing.Size(458, 95)
        Me.InboxControlStyler.SetStyleSettings(Me.FieldButtonsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.FieldButtonsTableLayoutPanel.TabIndex = 0
        '
        'DiscNumberButton
        '
        Me.DiscNumberButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorProvider.SetIconPadding(Me.DiscNumberButton, -20)
        Me.DiscNumberButton.Location = New System.Drawing.Point(3, 38)
        Me.DiscNumberButton.Name = "DiscNumberButton"
        Me.DiscNumberButton.Size = New System.Drawing.Size(146, 24)
        Me.DiscNumberButton.TabIndex = 1
        Me.DiscNumberButton.Text = "Disc Number"
        '
        'SongTitleButton
        '
        Me.SongTitleButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongTitleButton.Location = New System.Drawing.Point(3, 68)
        Me.SongTitleButton.Name = "SongTitleButton"
        Me.SongTitleButton.Size = New System.Drawing.Size(146, 24)
        Me.SongTitleButton.TabIndex = 4
        Me.SongTitleButton.Text = "Song Title"
        '
        'AlbumTitleButton
        '
        Me.AlbumTitleButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlbumTitleButton.Location = New System.Drawing.Point(155, 38)
        Me.AlbumTitleButton.Name = "AlbumTitleButton"
        Me.AlbumTitleButton.Size = New System.Drawing.Size(146, 24)
        Me.AlbumTitleButton.TabIndex = 2
        Me.AlbumTitleButton.Text = "Album Title"
        '
        'TrackNumberButton
        '
        Me.TrackNumberButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackNumberButton.Location = New System.Drawing.Point(155, 68)
        Me.TrackNumberButton.Name = "TrackNumberButton"
        Me.TrackNumberButton.Size = New System.Drawing.Size(146, 24)
        Me.TrackNumberButton.TabIndex = 5
        Me.TrackNumberButton.Text = "Track Number"
        '
        'ArtistButton
        '
        Me.ArtistButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArtistButton.Location = New System.Drawing.Point(307, 38)
        Me.ArtistButton.Name = "ArtistButton"
        Me.ArtistButton.Size = New System.Drawing.Size(148, 24)
        Me.ArtistButton.TabIndex = 3
        Me.ArtistButton.Text = "Artist"
        '
        'ResetButton
        '
        Appearance3.FontData.BoldAsString = "True"
        Me.ResetButton.Appearance = Appearance3
        Me.ResetButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResetButton.Location = New System.Drawing.Point(307, 68)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(148, 24)
        Me.ResetButton.TabIndex = 6
        Me.ResetButton.Text = "Reset"
        '
        'InstructionsLabel
        '
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.FontData.Name = "Microsoft Sans Serif"
        Appearance2.FontData.SizeInPoints = 8.25!
        Appearance2.FontData.StrikeoutAsString = "False"
        Appearance2.FontData.UnderlineAsString = "False"
        Me.InstructionsLabel.Appearance = Appearance2
        Me.FieldButtonsTableLayoutPanel.SetColumnSpan(Me.InstructionsLabel, 3)
        Me.InstructionsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstructionsLabel.Location = New System.Drawing.Point(3, 3)
        Me.InstructionsLabel.Name = "InstructionsLabel"
        Me.InstructionsLabel.Size = New System.Drawing.Size(452, 29)
        Me.InstructionsLabel.TabIndex = 0
        Me.InstructionsLabel.TabStop = True
        Me.InstructionsLabel.Value = "Click the buttons below in the order the fields appear in the above CSV file.&edsp;&edsp;If you make a mis" & _
            "take, click &quot;Reset&quot;."
        '
        'PreviewGroupBox
        '
        Me.PreviewGroupBox.Controls.Add(Me.PreviewLabel)
        Me.PreviewGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewGroupBox.Location = New System.Drawing.Point(3, 178)
        Me.PreviewGroupBox.Name = "PreviewGroupBox"
        Me.PreviewGroupBox.Size = New System.Drawing.Size(464, 49)
        Me.PreviewGroupBox.TabIndex = 2
        Me.PreviewGroupBox.Text = "Field Order Preview"
        '
        'PreviewLabel
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Courier New"
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.PreviewLabel.Appearance = Appearance1
        Me.PreviewLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewLabel.Location = New System.Drawing.Point(3, 16)
        Me.PreviewLabel.Name = "PreviewLabel"
        Me.PreviewLabel.Size = New System.Drawing.Size(458, 30)
        Me.PreviewLabel.TabIndex = 0
        Me.PreviewLabel.TabStop = True
        Me.PreviewLabel.Value = "[preview]"
        '
        'MergeOrImportGroupBox
        '
        Me.MergeOrImportGroupBox.Controls.Add(Me.ImportTypeOptionSet)
        Me.MergeOrImportGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergeOrImportGroupBox.Location = New System.Drawing.Point(3, 233)
        Me.MergeOrImportGroupBox.Name = "MergeOrImportGroupBox"
        Me.MergeOrImportGroupBox.Size = New System.Drawing.Size(464, 49)
        Me.MergeOrImportGroupBox.TabIndex = 3
        Me.MergeOrImportGroupBox.Text = "Import or Merge?"
        '
        'ImportTypeOptionSet
        '
        Me.ImportTypeOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ImportTypeOptionSet.CheckedIndex = My.MySettings.Default.ImportOrMergeCheckedIndex
        Me.ImportTypeOptionSet.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", My.MySettings.Default, "ImportOrMergeCheckedIndex", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ImportTypeOptionSet.Dock = System.Windows.Forms.DockStyle.Fill
        ValueListItem1.DataValue = "Import"
        ValueListItem1.DisplayText = "Import - Treat all data in this CSV file as new data, making no attempt to merge." & _
            ""
        ValueListItem2.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem2.DataValue = "Merge"
        ValueListItem2.DisplayText = "Merge - Combine new data with current data, merging when disc # and track # match" & _
            "."
        Me.ImportTypeOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.ImportTypeOptionSet.Location = New System.Drawing.Point(3, 16)
        Me.ImportTypeOptionSet.Name = "ImportTypeOptionSet"
        Me.ImportTypeOptionSet.Size = New System.Drawing.Size(458, 30)
        Me.ImportTypeOptionSet.TabIndex = 0
        Me.ImportTypeOptionSet.Text = "Import - Treat all data in this CSV file as new data, making no attempt to merge." & _
            ""
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'OpenCSVFileDialog
        '
        Me.OpenCSVFileDialog.DefaultExt = "csv"
        Me.OpenCSVFileDialog.Filter = "Comma Separated Values (CSV) files|*.csv"
        Me.OpenCSVFileDialog.Title = "Select the CSV file to Import"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'CsvFileImportForm
        '
        Me.AcceptButton = Me.ImportOrMergeButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelMergeOrImportButton
        Me.ClientSize = New System.Drawing.Size(470, 455)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "import_fromcsv.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CsvFileImportForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Merge a CSV File"
        Me.MainTableLayoutPanel.ResumeLayout(False)
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.MergeOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOptionsGroupBox.ResumeLayout(False)
        Me.MergerOptionsTableLayoutPanel.ResumeLayout(False)
        CType(Me.IgnoreNewCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferNewSongTitleCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferNewArtistCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferNewAlbumCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.CSVFileNameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldOrderGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FieldOrderGroupBox.ResumeLayout(False)
        Me.FieldButtonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.PreviewGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PreviewGroupBox.ResumeLayout(False)
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOrImportGroupBox.ResumeLayout(False)
        CType(Me.ImportTypeOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CSVFileNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FieldOrderGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FieldButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DiscNumberButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SongTitleButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents AlbumTitleButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TrackNumberButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ArtistButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ResetButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PreviewGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PreviewLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents InstructionsLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents MergeOptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MergerOptionsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreNewCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewSongTitleCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewArtistCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewAlbumCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImportOrMergeButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelMergeOrImportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OpenCSVFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MergeOrImportGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImportTypeOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
