<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileNameImportOptionsForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
        Me.components = New System.ComponentModel.Container()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Begin the process", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "Import File Name Template", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "Modify File Name Template", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Browse for the root folder for which to import", Infragistics.Win.ToolTipImage.Info, "Browse", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Base folder for which to begin the import  (song files in this folder and ALL sub" & _
            "-folders will be imported)", Infragistics.Win.ToolTipImage.Info, "Root Folder for Folder and File Name Import", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("When checked, will not import any songs or discs not currently in the song book  " & _
            "(used to update current song and disc data)", Infragistics.Win.ToolTipImage.Info, "Ignore NEW Discs and Songs?", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Check to overwrite the current song title for a song with the new one from the CS" & _
            "V file (applied when a new song matches a current song)", Infragistics.Win.ToolTipImage.Info, "Prefer NEW Song Title over current song title?", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Check to overwrite the current artist name for a song with the new one from the C" & _
            "SV file (applied when a new song matches a current song)", Infragistics.Win.ToolTipImage.Info, "Prefer NEW Artist over current artist?", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Check to overwrite the current album title for a song with the new one from the C" & _
            "SV file (applied when a new song matches a current song)", Infragistics.Win.ToolTipImage.Info, "Prefer NEW Album over current album?", Infragistics.Win.DefaultableBoolean.[Default])
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileNameImportOptionsForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.MergeOrImportGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ImportTypeOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.navigationButtonTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.ImportOrMergeButton = New Infragistics.Win.Misc.UltraButton()
        Me.CancelMergeButton = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mismatchOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ImportFileNameTemplateTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ChangeButton = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.SearchSubFoldersCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton()
        Me.RootFolderNameTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.MergeOptionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.IgnoreNewCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PreferNewSongTitleCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PreferNewArtistCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PreferNewAlbumCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.FileExtensionSelector = New SyviRix.FileExtensionSelector()
        Me.RootSearchFolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.FileNameImportUltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOrImportGroupBox.SuspendLayout()
        CType(Me.ImportTypeOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.navigationButtonTableLayoutPanel.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.mismatchOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.ImportFileNameTemplateTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.SearchSubFoldersCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootFolderNameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MergeOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOptionsGroupBox.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.IgnoreNewCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferNewSongTitleCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferNewArtistCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferNewAlbumCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MergeOrImportGroupBox, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.navigationButtonTableLayoutPanel, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MergeOptionsGroupBox, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.FileExtensionSelector, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(472, 460)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'MergeOrImportGroupBox
        '
        Me.MergeOrImportGroupBox.Controls.Add(Me.ImportTypeOptionSet)
        Me.MergeOrImportGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergeOrImportGroupBox.Location = New System.Drawing.Point(3, 233)
        Me.MergeOrImportGroupBox.Name = "MergeOrImportGroupBox"
        Me.MergeOrImportGroupBox.Size = New System.Drawing.Size(466, 49)
        Me.MergeOrImportGroupBox.TabIndex = 4
        Me.MergeOrImportGroupBox.Text = "Import or Merge?"
        '
        'ImportTypeOptionSet
        '
        Me.ImportTypeOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ImportTypeOptionSet.CheckedIndex = My.MySettings.Default.ImportOrMergeCheckedIndex
        Me.ImportTypeOptionSet.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", My.MySettings.Default, "ImportOrMergeCheckedIndex", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ImportTypeOptionSet.Dock = System.Windows.Forms.DockStyle.Fill
        ValueListItem3.DataValue = "Import"
        ValueListItem3.DisplayText = "Import - Treat all data in file names as new data, making no attempt to merge."
        ValueListItem4.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem4.DataValue = "Merge"
        ValueListItem4.DisplayText = "Merge - Combine new data with current data, merging when disc # and track # mat" & _
            "ch."
        Me.ImportTypeOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.ImportTypeOptionSet.Location = New System.Drawing.Point(3, 16)
        Me.ImportTypeOptionSet.Name = "ImportTypeOptionSet"
        Me.ImportTypeOptionSet.Size = New System.Drawing.Size(460, 30)
        Me.ImportTypeOptionSet.TabIndex = 0
        Me.ImportTypeOptionSet.Text = "Import - Treat all data in file names as new data, making no attempt to merge."
        '
        'navigationButtonTableLayoutPanel
        '
        Me.navigationButtonTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.navigationButtonTableLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.navigationButtonTableLayoutPanel.ColumnCount = 2
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.navigationButtonTableLayoutPanel.Controls.Add(Me.ImportOrMergeButton, 0, 0)
        Me.navigationButtonTableLayoutPanel.Controls.Add(Me.CancelMergeButton, 1, 0)
        Me.navigationButtonTableLayoutPanel.Location = New System.Drawing.Point(303, 421)
        Me.navigationButtonTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.navigationButtonTableLayoutPanel.Name = "navigationButtonTableLayoutPanel"
        Me.navigationButtonTableLayoutPanel.RowCount = 1
        Me.navigationButtonTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.navigationButtonTableLayoutPanel.Size = New System.Drawing.Size(159, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.navigationButtonTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.navigationButtonTableLayoutPanel.TabIndex = 6
        '
        'ImportOrMergeButton
        '
        Me.ImportOrMergeButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportOrMergeButton.Location = New System.Drawing.Point(3, 3)
        Me.ImportOrMergeButton.Name = "ImportOrMergeButton"
        Me.ImportOrMergeButton.Size = New System.Drawing.Size(73, 23)
        Me.ImportOrMergeButton.TabIndex = 0
        Me.ImportOrMergeButton.Text = "Merge"
        UltraToolTipInfo1.ToolTipText = "Begin the process"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.ImportOrMergeButton, UltraToolTipInfo1)
        '
        'CancelMergeButton
        '
        Me.CancelMergeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelMergeButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CancelMergeButton.Location = New System.Drawing.Point(82, 3)
        Me.CancelMergeButton.Name = "CancelMergeButton"
        Me.CancelMergeButton.Size = New System.Drawing.Size(74, 23)
        Me.CancelMergeButton.TabIndex = 1
        Me.CancelMergeButton.Text = "Cancel"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.mismatchOptionSet)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 183)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(466, 44)
        Me.UltraGroupBox3.TabIndex = 3
        Me.UltraGroupBox3.Text = "How do you want to handle files that do not match the template?"
        '
        'mismatchOptionSet
        '
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.mismatchOptionSet.Appearance = Appearance10
        Me.mismatchOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.mismatchOptionSet.CheckedIndex = My.MySettings.Default.MismatchHandling
        Me.mismatchOptionSet.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", My.MySettings.Default, "MismatchHandling", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mismatchOptionSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorProvider.SetIconPadding(Me.mismatchOptionSet, -18)
        Me.mismatchOptionSet.ItemOrigin = New System.Drawing.Point(15, 6)
        ValueListItem5.DataValue = "AlwaysPrompt"
        ValueListItem5.DisplayText = "Always prompt"
        ValueListItem1.DataValue = "PromptOnMismatch"
        ValueListItem1.DisplayText = "Prompt on mismatch"
        ValueListItem2.DataValue = "IgnoreMismatch"
        ValueListItem2.DisplayText = "Ignore files that do not match"
        Me.mismatchOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem1, ValueListItem2})
        Me.mismatchOptionSet.Location = New System.Drawing.Point(3, 16)
        Me.mismatchOptionSet.Name = "mismatchOptionSet"
        Me.mismatchOptionSet.Size = New System.Drawing.Size(460, 25)
        Me.mismatchOptionSet.TabIndex = 0
        Me.mismatchOptionSet.Text = "Prompt on mismatch"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.TableLayoutPanel4)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 80)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(466, 47)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Import Song File Name Template"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ImportFileNameTemplateTextBox, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ChangeButton, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(460, 28)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'ImportFileNameTemplateTextBox
        '
        Me.ImportFileNameTemplateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ImportFileNameMask", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ImportFileNameTemplateTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.ImportFileNameTemplateTextBox, -18)
        Me.ImportFileNameTemplateTextBox.Location = New System.Drawing.Point(3, 3)
        Me.ImportFileNameTemplateTextBox.Name = "ImportFileNameTemplateTextBox"
        Me.ImportFileNameTemplateTextBox.ReadOnly = True
        Me.ImportFileNameTemplateTextBox.Size = New System.Drawing.Size(379, 21)
        Me.ImportFileNameTemplateTextBox.TabIndex = 0
        Me.ImportFileNameTemplateTextBox.Text = My.MySettings.Default.ImportFileNameMask
        UltraToolTipInfo2.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo2.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo2.ToolTipTextFormatted")
        UltraToolTipInfo2.ToolTipTitle = "Import File Name Template"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.ImportFileNameTemplateTextBox, UltraToolTipInfo2)
        '
        'ChangeButton
        '
        Me.ChangeButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChangeButton.Location = New System.Drawing.Point(388, 3)
        Me.ChangeButton.Name = "ChangeButton"
        Me.ChangeButton.Size = New System.Drawing.Size(69, 22)
        Me.ChangeButton.TabIndex = 1
        Me.ChangeButton.Text = "&Modify"
        UltraToolTipInfo3.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo3.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        UltraToolTipInfo3.ToolTipTitle = "Modify File Name Template"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.ChangeButton, UltraToolTipInfo3)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(466, 71)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Root Folder for Folder and File Name Import"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SearchSubFoldersCheckBox, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.BrowseButton, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.RootFolderNameTextBox, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(460, 52)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'SearchSubFoldersCheckBox
        '
        Me.SearchSubFoldersCheckBox.Checked = My.MySettings.Default.SearchSubfolders
        Me.SearchSubFoldersCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SearchSubfolders", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SearchSubFoldersCheckBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchSubFoldersCheckBox.Location = New System.Drawing.Point(3, 29)
        Me.SearchSubFoldersCheckBox.Name = "SearchSubFoldersCheckBox"
        Me.SearchSubFoldersCheckBox.Size = New System.Drawing.Size(379, 20)
        Me.SearchSubFoldersCheckBox.TabIndex = 2
        Me.SearchSubFoldersCheckBox.Text = "Search root folder and ALL subfolders?"
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(388, 2)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 22)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Browse"
        UltraToolTipInfo4.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo4.ToolTipText = "Browse for the root folder for which to import"
        UltraToolTipInfo4.ToolTipTitle = "Browse"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.BrowseButton, UltraToolTipInfo4)
        '
        'RootFolderNameTextBox
        '
        Me.RootFolderNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "FileNameImportRootFolder", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RootFolderNameTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.RootFolderNameTextBox, -18)
        Me.RootFolderNameTextBox.Location = New System.Drawing.Point(3, 3)
        Me.RootFolderNameTextBox.Name = "RootFolderNameTextBox"
        Me.RootFolderNameTextBox.Size = New System.Drawing.Size(379, 21)
        Me.RootFolderNameTextBox.TabIndex = 0
        Me.RootFolderNameTextBox.Text = My.MySettings.Default.FileNameImportRootFolder
        UltraToolTipInfo5.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo5.ToolTipText = "Base folder for which to begin the import  (song files in this folder and ALL sub" & _
            "-folders will be imported)"
        UltraToolTipInfo5.ToolTipTitle = "Root Folder for Folder and File Name Import"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.RootFolderNameTextBox, UltraToolTipInfo5)
        '
        'MergeOptionsGroupBox
        '
        Me.MergeOptionsGroupBox.Controls.Add(Me.TableLayoutPanel3)
        Me.MergeOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergeOptionsGroupBox.Location = New System.Drawing.Point(3, 288)
        Me.MergeOptionsGroupBox.Name = "MergeOptionsGroupBox"
        Me.MergeOptionsGroupBox.Size = New System.Drawing.Size(466, 119)
        Me.MergeOptionsGroupBox.TabIndex = 5
        Me.MergeOptionsGroupBox.Text = "Merge Options (How to Hande Conflicts)"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.IgnoreNewCheckBox, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PreferNewSongTitleCheckBox, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.PreferNewArtistCheckBox, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.PreferNewAlbumCheckBox, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(460, 100)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'IgnoreNewCheckBox
        '
        Me.IgnoreNewCheckBox.Checked = My.MySettings.Default.Merge_IgnoreNewSongs
        Me.IgnoreNewCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_IgnoreNewSongs", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IgnoreNewCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreNewCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.IgnoreNewCheckBox.Name = "IgnoreNewCheckBox"
        Me.IgnoreNewCheckBox.Size = New System.Drawing.Size(454, 19)
        Me.IgnoreNewCheckBox.TabIndex = 0
        Me.IgnoreNewCheckBox.Text = "Ignore NEW Discs and Songs?"
        UltraToolTipInfo6.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo6.ToolTipText = "When checked, will not import any songs or discs not currently in the song book  " & _
            "(used to update current song and disc data)"
        UltraToolTipInfo6.ToolTipTitle = "Ignore NEW Discs and Songs?"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.IgnoreNewCheckBox, UltraToolTipInfo6)
        '
        'PreferNewSongTitleCheckBox
        '
        Me.PreferNewSongTitleCheckBox.Checked = My.MySettings.Default.Merge_PreferNewSongTitle
        Me.PreferNewSongTitleCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_PreferNewSongTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewSongTitleCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewSongTitleCheckBox.Location = New System.Drawing.Point(3, 78)
        Me.PreferNewSongTitleCheckBox.Name = "PreferNewSongTitleCheckBox"
        Me.PreferNewSongTitleCheckBox.Size = New System.Drawing.Size(454, 19)
        Me.PreferNewSongTitleCheckBox.TabIndex = 3
        Me.PreferNewSongTitleCheckBox.Text = "Prefer NEW SONG TITLE over current song title?"
        UltraToolTipInfo7.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo7.ToolTipText = "Check to overwrite the current song title for a song with the new one from the CS" & _
            "V file (applied when a new song matches a current song)"
        UltraToolTipInfo7.ToolTipTitle = "Prefer NEW Song Title over current song title?"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.PreferNewSongTitleCheckBox, UltraToolTipInfo7)
        '
        'PreferNewArtistCheckBox
        '
        Me.PreferNewArtistCheckBox.Checked = My.MySettings.Default.Merge_PreferNewArtist
        Me.PreferNewArtistCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_PreferNewArtist", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewArtistCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewArtistCheckBox.Location = New System.Drawing.Point(3, 53)
        Me.PreferNewArtistCheckBox.Name = "PreferNewArtistCheckBox"
        Me.PreferNewArtistCheckBox.Size = New System.Drawing.Size(454, 19)
        Me.PreferNewArtistCheckBox.TabIndex = 2
        Me.PreferNewArtistCheckBox.Text = "Prefer NEW ARTIST over current artist?"
        UltraToolTipInfo8.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo8.ToolTipText = "Check to overwrite the current artist name for a song with the new one from the C" & _
            "SV file (applied when a new song matches a current song)"
        UltraToolTipInfo8.ToolTipTitle = "Prefer NEW Artist over current artist?"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.PreferNewArtistCheckBox, UltraToolTipInfo8)
        '
        'PreferNewAlbumCheckBox
        '
        Me.PreferNewAlbumCheckBox.Checked = My.MySettings.Default.Merge_PreferNewAlbum
        Me.PreferNewAlbumCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Merge_PreferNewAlbum", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PreferNewAlbumCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreferNewAlbumCheckBox.Location = New System.Drawing.Point(3, 28)
        Me.PreferNewAlbumCheckBox.Name = "PreferNewAlbumCheckBox"
        Me.PreferNewAlbumCheckBox.Size = New System.Drawing.Size(454, 19)
        Me.PreferNewAlbumCheckBox.TabIndex = 1
        Me.PreferNewAlbumCheckBox.Text = "Prefer NEW ALBUM over current album?"
        UltraToolTipInfo9.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo9.ToolTipText = "Check to overwrite the current album title for a song with the new one from the C" & _
            "SV file (applied when a new song matches a current song)"
        UltraToolTipInfo9.ToolTipTitle = "Prefer NEW Album over current album?"
        Me.FileNameImportUltraToolTipManager.SetUltraToolTip(Me.PreferNewAlbumCheckBox, UltraToolTipInfo9)
        '
        'FileExtensionSelector
        '
        Me.FileExtensionSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileExtensionSelector.HelpFileName = Nothing
        Me.FileExtensionSelector.HelpTopicId = Nothing
        Me.ErrorProvider.SetIconPadding(Me.FileExtensionSelector, -115)
        Me.FileExtensionSelector.IsKaraokeChecked = True
        Me.FileExtensionSelector.IsMusicChecked = False
        Me.FileExtensionSelector.IsOtherChecked = False
        Me.FileExtensionSelector.IsVideoChecked = False
        Me.FileExtensionSelector.Location = New System.Drawing.Point(3, 133)
        Me.FileExtensionSelector.Name = "FileExtensionSelector"
        Me.FileExtensionSelector.Size = New System.Drawing.Size(466, 44)
        Me.FileExtensionSelector.TabIndex = 7
        Me.FileExtensionSelector.Title = "Select the File Types to Include in the Search"
        '
        'RootSearchFolderDialog
        '
        Me.RootSearchFolderDialog.Description = "[desc]"
        Me.RootSearchFolderDialog.ShowNewFolderButton = False
        '
        'FileNameImportUltraToolTipManager
        '
        Me.FileNameImportUltraToolTipManager.ContainingControl = Me
        '
        'InboxControlStyler
        '
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'FileNameImportOptionsForm
        '
        Me.AcceptButton = Me.ImportOrMergeButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelMergeButton
        Me.ClientSize = New System.Drawing.Size(472, 460)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "import_fromsongfilesandfolders.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FileNameImportOptionsForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Merge File Names Into Current Song Book"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOrImportGroupBox.ResumeLayout(False)
        CType(Me.ImportTypeOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.navigationButtonTableLayoutPanel.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.mismatchOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.ImportFileNameTemplateTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.SearchSubFoldersCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootFolderNameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MergeOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOptionsGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.IgnoreNewCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferNewSongTitleCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferNewArtistCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferNewAlbumCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RootFolderNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MergeOptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreNewCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewSongTitleCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewArtistCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PreferNewAlbumCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents RootSearchFolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImportFileNameTemplateTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ChangeButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FileNameImportUltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents mismatchOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents SearchSubFoldersCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents navigationButtonTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImportOrMergeButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelMergeButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MergeOrImportGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImportTypeOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents FileExtensionSelector As FileExtensionSelector
#End Region

End Class
