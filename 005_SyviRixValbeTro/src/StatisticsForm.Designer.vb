<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatisticsForm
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FileExtensionStatistic", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Extension")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Count")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StatisticsForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TotalsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SongsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.DiscsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.UniqueSongsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.UniqueArtistsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.FileStatsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.FileExtensionStatisticsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.StatisticsOkayButton = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraFormattedLinkLabel3 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.TotalFileLinksLabel = New Infragistics.Win.Misc.UltraLabel
        Me.LinkedDiscsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.UnlinkedDiscsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel2 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.TotalSongsNoLinksLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TotalsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TotalsGroupBox.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.FileStatsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileStatsGroupBox.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileExtensionStatisticsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TotalsGroupBox, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FileStatsGroupBox, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(284, 385)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TotalsGroupBox
        '
        Me.TotalsGroupBox.Controls.Add(Me.TableLayoutPanel2)
        Me.TotalsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.TotalsGroupBox.Name = "TotalsGroupBox"
        Me.TotalsGroupBox.Size = New System.Drawing.Size(278, 99)
        Me.TotalsGroupBox.TabIndex = 0
        Me.TotalsGroupBox.Text = "Totals"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SongsLabel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel5, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.DiscsLabel, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UniqueSongsLabel, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.UniqueArtistsLabel, 1, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(272, 80)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(206, 14)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Songs"
        '
        'SongsLabel
        '
        Appearance73.TextHAlignAsString = "Right"
        Appearance73.TextVAlignAsString = "Middle"
        Me.SongsLabel.Appearance = Appearance73
        Me.SongsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongsLabel.Location = New System.Drawing.Point(215, 3)
        Me.SongsLabel.Name = "SongsLabel"
        Me.SongsLabel.Size = New System.Drawing.Size(54, 14)
        Me.SongsLabel.TabIndex = 1
        UltraToolTipInfo1.ToolTipTextFormatted = "Total number of songs in the database."
        Me.UltraToolTipManager.SetUltraToolTip(Me.SongsLabel, UltraToolTipInfo1)
        '
        'UltraLabel3
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance68
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 23)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(206, 14)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Discs"
        '
        'UltraLabel4
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 43)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(206, 14)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Unique song titles"
        '
        'UltraLabel5
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance69
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 63)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(206, 14)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Unique artists"
        '
        'DiscsLabel
        '
        Appearance49.TextHAlignAsString = "Right"
        Appearance49.TextVAlignAsString = "Middle"
        Me.DiscsLabel.Appearance = Appearance49
        Me.DiscsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscsLabel.Location = New System.Drawing.Point(215, 23)
        Me.DiscsLabel.Name = "DiscsLabel"
        Me.DiscsLabel.Size = New System.Drawing.Size(54, 14)
        Me.DiscsLabel.TabIndex = 3
        UltraToolTipInfo2.ToolTipTextFormatted = "Total number of discs in the database."
        Me.UltraToolTipManager.SetUltraToolTip(Me.DiscsLabel, UltraToolTipInfo2)
        '
        'UniqueSongsLabel
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.UniqueSongsLabel.Appearance = Appearance46
        Me.UniqueSongsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UniqueSongsLabel.Location = New System.Drawing.Point(215, 43)
        Me.UniqueSongsLabel.Name = "UniqueSongsLabel"
        Me.UniqueSongsLabel.Size = New System.Drawing.Size(54, 14)
        Me.UniqueSongsLabel.TabIndex = 5
        UltraToolTipInfo3.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.UniqueSongsLabel, UltraToolTipInfo3)
        '
        'UniqueArtistsLabel
        '
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UniqueArtistsLabel.Appearance = Appearance31
        Me.UniqueArtistsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UniqueArtistsLabel.Location = New System.Drawing.Point(215, 63)
        Me.UniqueArtistsLabel.Name = "UniqueArtistsLabel"
        Me.UniqueArtistsLabel.Size = New System.Drawing.Size(54, 14)
        Me.UniqueArtistsLabel.TabIndex = 7
        UltraToolTipInfo4.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo4.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.UniqueArtistsLabel, UltraToolTipInfo4)
        '
        'FileStatsGroupBox
        '
        Me.FileStatsGroupBox.Controls.Add(Me.TableLayoutPanel3)
        Me.FileStatsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileStatsGroupBox.Location = New System.Drawing.Point(3, 213)
        Me.FileStatsGroupBox.Name = "FileStatsGroupBox"
        Me.FileStatsGroupBox.Size = New System.Drawing.Size(278, 119)
        Me.FileStatsGroupBox.TabIndex = 2
        Me.FileStatsGroupBox.Text = "File Type Link Statistics"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.UltraGrid1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(272, 100)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.FileExtensionStatisticsBindingSource
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn4.Header.Caption = "File Type"
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Width = 151
        UltraGridColumn5.Header.Caption = "# of Linked Files"
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn5.Width = 113
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn4, UltraGridColumn5})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Override.RowAlternateAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ExtendFirstColumn
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(266, 94)
        Me.UltraGrid1.TabIndex = 2
        UltraToolTipInfo5.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo5.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.UltraGrid1, UltraToolTipInfo5)
        '
        'FileExtensionStatisticsBindingSource
        '
        Me.FileExtensionStatisticsBindingSource.DataSource = GetType(SyviRix.ValbeTro.FileExtensionStatistic)
        Me.FileExtensionStatisticsBindingSource.Filter = ""
        Me.FileExtensionStatisticsBindingSource.Sort = ""
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.StatisticsOkayButton, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(199, 346)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(75, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'StatisticsOkayButton
        '
        Me.StatisticsOkayButton.Location = New System.Drawing.Point(3, 3)
        Me.StatisticsOkayButton.Name = "StatisticsOkayButton"
        Me.StatisticsOkayButton.Size = New System.Drawing.Size(69, 23)
        Me.StatisticsOkayButton.TabIndex = 0
        Me.StatisticsOkayButton.Text = "&OK"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 108)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(278, 99)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "Link Statistics"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.UltraFormattedLinkLabel3, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TotalFileLinksLabel, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.LinkedDiscsLabel, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.UnlinkedDiscsLabel, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraLabel8, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraFormattedLinkLabel1, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraFormattedLinkLabel2, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TotalSongsNoLinksLabel, 1, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(272, 80)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'UltraFormattedLinkLabel3
        '
        Appearance47.FontData.BoldAsString = "False"
        Appearance47.FontData.ItalicAsString = "False"
        Appearance47.FontData.Name = "Microsoft Sans Serif"
        Appearance47.FontData.SizeInPoints = 8.25!
        Appearance47.FontData.StrikeoutAsString = "False"
        Appearance47.FontData.UnderlineAsString = "False"
        Me.UltraFormattedLinkLabel3.Appearance = Appearance47
        Me.UltraFormattedLinkLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel3.Location = New System.Drawing.Point(3, 63)
        Me.UltraFormattedLinkLabel3.Name = "UltraFormattedLinkLabel3"
        Me.UltraFormattedLinkLabel3.Size = New System.Drawing.Size(206, 14)
        Me.UltraFormattedLinkLabel3.TabIndex = 6
        Me.UltraFormattedLinkLabel3.TabStop = True
        Me.UltraFormattedLinkLabel3.Value = "# Songs with <span style=""text-decoration:underline;"">no</span> link to <span styl" & _
            "e=""text-decoration:underline;"">any</span> file"
        '
        'TotalFileLinksLabel
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.TotalFileLinksLabel.Appearance = Appearance6
        Me.TotalFileLinksLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalFileLinksLabel.Location = New System.Drawing.Point(215, 43)
        Me.TotalFileLinksLabel.Name = "TotalFileLinksLabel"
        Me.TotalFileLinksLabel.Size = New System.Drawing.Size(54, 14)
        Me.TotalFileLinksLabel.TabIndex = 1
        UltraToolTipInfo6.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo6.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.TotalFileLinksLabel, UltraToolTipInfo6)
        '
        'LinkedDiscsLabel
        '
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.LinkedDiscsLabel.Appearance = Appearance48
        Me.LinkedDiscsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkedDiscsLabel.Location = New System.Drawing.Point(215, 3)
        Me.LinkedDiscsLabel.Name = "LinkedDiscsLabel"
        Me.LinkedDiscsLabel.Size = New System.Drawing.Size(54, 14)
        Me.LinkedDiscsLabel.TabIndex = 1
        UltraToolTipInfo7.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo7.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.LinkedDiscsLabel, UltraToolTipInfo7)
        '
        'UnlinkedDiscsLabel
        '
        Appearance74.TextHAlignAsString = "Right"
        Appearance74.TextVAlignAsString = "Middle"
        Me.UnlinkedDiscsLabel.Appearance = Appearance74
        Me.UnlinkedDiscsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UnlinkedDiscsLabel.Location = New System.Drawing.Point(215, 23)
        Me.UnlinkedDiscsLabel.Name = "UnlinkedDiscsLabel"
        Me.UnlinkedDiscsLabel.Size = New System.Drawing.Size(54, 14)
        Me.UnlinkedDiscsLabel.TabIndex = 3
        UltraToolTipInfo8.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo8.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.UnlinkedDiscsLabel, UltraToolTipInfo8)
        '
        'UltraLabel8
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance9
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel8.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(206, 14)
        Me.UltraLabel8.TabIndex = 0
        Me.UltraLabel8.Text = "# Discs with a current link to a folder"
        '
        'UltraFormattedLinkLabel1
        '
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.FontData.ItalicAsString = "False"
        Appearance17.FontData.Name = "Microsoft Sans Serif"
        Appearance17.FontData.SizeInPoints = 8.25!
        Appearance17.FontData.StrikeoutAsString = "False"
        Appearance17.FontData.UnderlineAsString = "False"
        Me.UltraFormattedLinkLabel1.Appearance = Appearance17
        Me.UltraFormattedLinkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel1.Location = New System.Drawing.Point(3, 43)
        Me.UltraFormattedLinkLabel1.Name = "UltraFormattedLinkLabel1"
        Me.UltraFormattedLinkLabel1.Size = New System.Drawing.Size(206, 14)
        Me.UltraFormattedLinkLabel1.TabIndex = 4
        Me.UltraFormattedLinkLabel1.TabStop = True
        Me.UltraFormattedLinkLabel1.Value = "# Songs linked to <span style=""text-decoration:underline;"">any</span> file type"
        '
        'UltraFormattedLinkLabel2
        '
        Appearance70.FontData.BoldAsString = "False"
        Appearance70.FontData.ItalicAsString = "False"
        Appearance70.FontData.Name = "Microsoft Sans Serif"
        Appearance70.FontData.SizeInPoints = 8.25!
        Appearance70.FontData.StrikeoutAsString = "False"
        Appearance70.FontData.UnderlineAsString = "False"
        Me.UltraFormattedLinkLabel2.Appearance = Appearance70
        Me.UltraFormattedLinkLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel2.Location = New System.Drawing.Point(3, 23)
        Me.UltraFormattedLinkLabel2.Name = "UltraFormattedLinkLabel2"
        Me.UltraFormattedLinkLabel2.Size = New System.Drawing.Size(206, 14)
        Me.UltraFormattedLinkLabel2.TabIndex = 5
        Me.UltraFormattedLinkLabel2.TabStop = True
        Me.UltraFormattedLinkLabel2.Value = "# Discs with <span style=""text-decoration:underline;"">no</span> folder link"
        '
        'TotalSongsNoLinksLabel
        '
        Appearance72.TextHAlignAsString = "Right"
        Me.TotalSongsNoLinksLabel.Appearance = Appearance72
        Me.TotalSongsNoLinksLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TotalSongsNoLinksLabel.Location = New System.Drawing.Point(215, 63)
        Me.TotalSongsNoLinksLabel.Name = "TotalSongsNoLinksLabel"
        Me.TotalSongsNoLinksLabel.Size = New System.Drawing.Size(54, 14)
        Me.TotalSongsNoLinksLabel.TabIndex = 7
        Me.TotalSongsNoLinksLabel.TabStop = True
        Me.TotalSongsNoLinksLabel.TreatValueAs = Infragistics.Win.FormattedLinkLabel.TreatValueAs.URL
        Me.TotalSongsNoLinksLabel.Value = ""
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'StatisticsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 385)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "other_statistics.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StatisticsForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Song Book Statistics"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TotalsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TotalsGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.FileStatsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileStatsGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileExtensionStatisticsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TotalsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FileStatsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SongsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UniqueSongsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UniqueArtistsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TotalFileLinksLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StatisticsOkayButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LinkedDiscsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnlinkedDiscsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents FileExtensionStatisticsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraFormattedLinkLabel1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel2 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel3 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents TotalSongsNoLinksLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
End Class
