Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ProgramOptionsTabPage = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TipsAtStartupGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ShowTipsButton = New Infragistics.Win.Misc.UltraButton
        Me.ShowTipsAtStartupCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.AutoSaveCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.AutoSaveIntervalLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.AutoSaveIntervalLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.AutoSaveIntervalNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UpdatesGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.CheckForUpdatesButton = New Infragistics.Win.Misc.UltraButton
        Me.AutomaticallyCheckForUpdatesCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ColorSchemeComboBox = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.FileTypeDefaultsTabPage = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ImportOptionsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DragDropGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel
        Me.DragAllFilesCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.FileExtensionSelector = New FileExtensionSelector
        Me.SongBookDefaultsTabPage = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.DefaultsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.SongBookDefaultsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.SongBookDefaultsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.SongBookTitleLabel = New Infragistics.Win.Misc.UltraLabel
        Me.SongBookTitleTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DefaultSongBookStyleComboBox = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.SongBookSubTitleTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.EditGenresButton = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.ImportDefaultsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.NoAlbumTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.NoDiscTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.NoArtistTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.NoSongTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.NoSongsTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridsUltraGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel
        Me.ResetDataGridsLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.ResetGridsButton = New Infragistics.Win.Misc.UltraButton
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.OKButton = New Infragistics.Win.Misc.UltraButton
        Me.Cancel_Button = New Infragistics.Win.Misc.UltraButton
        Me.MainTabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.DataFileTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DataFileGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.DataFileSubTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UltraFormattedLinkLabel5 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.FileNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel4 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.ServerPathTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel3 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.PasswordTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel2 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UserNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.ServerNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.EmailSettingsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraFormattedLinkLabel6 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.EmailServerTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.EmailUserNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.EmailPasswordTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.FromEmailTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel7 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel8 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel9 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel10 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.FromDisplayNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.EmailBaseUrlTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PrimaryAttachmentTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.SecondaryAttachmentTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel11 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel12 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel13 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.MainUltraTabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraFormattedLinkLabel14 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel15 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel16 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel17 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel18 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraFormattedLinkLabel19 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor8 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor9 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel20 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel21 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel22 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel23 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTextEditor10 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor11 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor12 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTextEditor13 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormattedLinkLabel24 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel25 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel26 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.ProgramOptionsTabPage.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TipsAtStartupGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TipsAtStartupGroupBox.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.ShowTipsAtStartupCheckEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        CType(Me.AutoSaveCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoSaveIntervalNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpdatesGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UpdatesGroupBox.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.AutomaticallyCheckForUpdatesCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.ColorSchemeComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileTypeDefaultsTabPage.SuspendLayout()
        Me.ImportOptionsTableLayoutPanel.SuspendLayout()
        CType(Me.DragDropGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DragDropGroupBox.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.DragAllFilesCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SongBookDefaultsTabPage.SuspendLayout()
        Me.DefaultsTableLayoutPanel.SuspendLayout()
        CType(Me.SongBookDefaultsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SongBookDefaultsGroupBox.SuspendLayout()
        Me.SongBookDefaultsTableLayoutPanel.SuspendLayout()
        CType(Me.SongBookTitleTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultSongBookStyleComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongBookSubTitleTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportDefaultsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImportDefaultsGroupBox.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.NoAlbumTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoDiscTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoArtistTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoSongTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoSongsTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GridsUltraGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridsUltraGroupBox.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.DataFileTableLayoutPanel.SuspendLayout()
        CType(Me.DataFileGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataFileGroupBox.SuspendLayout()
        Me.DataFileSubTableLayoutPanel.SuspendLayout()
        CType(Me.FileNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerPathTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.EmailSettingsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmailSettingsGroupBox.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.EmailServerTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailUserNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailPasswordTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromEmailTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDisplayNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailBaseUrlTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryAttachmentTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryAttachmentTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainUltraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainUltraTabControl.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgramOptionsTabPage
        '
        Me.ProgramOptionsTabPage.Controls.Add(Me.TableLayoutPanel1)
        Me.HelpProvider.SetHelpKeyword(Me.ProgramOptionsTabPage, "options_program.htm")
        Me.HelpProvider.SetHelpNavigator(Me.ProgramOptionsTabPage, System.Windows.Forms.HelpNavigator.Topic)
        Me.ProgramOptionsTabPage.Location = New System.Drawing.Point(1, 23)
        Me.ProgramOptionsTabPage.Name = "ProgramOptionsTabPage"
        Me.HelpProvider.SetShowHelp(Me.ProgramOptionsTabPage, True)
        Me.ProgramOptionsTabPage.Size = New System.Drawing.Size(412, 305)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TipsAtStartupGroupBox, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UpdatesGroupBox, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraGroupBox2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.TableLayoutPanel1, "options_program.htm")
        Me.HelpProvider.SetHelpNavigator(Me.TableLayoutPanel1, System.Windows.Forms.HelpNavigator.Topic)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.HelpProvider.SetShowHelp(Me.TableLayoutPanel1, True)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(412, 305)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TipsAtStartupGroupBox
        '
        Me.TipsAtStartupGroupBox.Controls.Add(Me.TableLayoutPanel2)
        Me.TipsAtStartupGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.TipsAtStartupGroupBox, "options_program.htm#tipsatstartup")
        Me.HelpProvider.SetHelpNavigator(Me.TipsAtStartupGroupBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.TipsAtStartupGroupBox.Location = New System.Drawing.Point(3, 198)
        Me.TipsAtStartupGroupBox.Name = "TipsAtStartupGroupBox"
        Me.HelpProvider.SetShowHelp(Me.TipsAtStartupGroupBox, True)
        Me.TipsAtStartupGroupBox.Size = New System.Drawing.Size(406, 49)
        Me.TipsAtStartupGroupBox.TabIndex = 3
        Me.TipsAtStartupGroupBox.Text = "Tips at Startup"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ShowTipsButton, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ShowTipsAtStartupCheckEditor, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(400, 30)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'ShowTipsButton
        '
        Me.ShowTipsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.ShowTipsButton, "options_program.htm#tipsatstartup")
        Me.HelpProvider.SetHelpNavigator(Me.ShowTipsButton, System.Windows.Forms.HelpNavigator.Topic)
        Me.ShowTipsButton.Location = New System.Drawing.Point(253, 3)
        Me.ShowTipsButton.Name = "ShowTipsButton"
        Me.HelpProvider.SetShowHelp(Me.ShowTipsButton, True)
        Me.ShowTipsButton.Size = New System.Drawing.Size(144, 24)
        Me.ShowTipsButton.TabIndex = 1
        Me.ShowTipsButton.Text = "Show Next Tip Now"
        '
        'ShowTipsAtStartupCheckEditor
        '
        Me.ShowTipsAtStartupCheckEditor.Checked = My.MySettings.Default.ShowTipsAtStartup
        Me.ShowTipsAtStartupCheckEditor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTipsAtStartupCheckEditor.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ShowTipsAtStartup", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ShowTipsAtStartupCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.ShowTipsAtStartupCheckEditor, "options_program.htm#tipsatstartup")
        Me.HelpProvider.SetHelpNavigator(Me.ShowTipsAtStartupCheckEditor, System.Windows.Forms.HelpNavigator.Topic)
        Me.ShowTipsAtStartupCheckEditor.Location = New System.Drawing.Point(3, 3)
        Me.ShowTipsAtStartupCheckEditor.Name = "ShowTipsAtStartupCheckEditor"
        Me.HelpProvider.SetShowHelp(Me.ShowTipsAtStartupCheckEditor, True)
        Me.ShowTipsAtStartupCheckEditor.Size = New System.Drawing.Size(244, 24)
        Me.ShowTipsAtStartupCheckEditor.TabIndex = 0
        Me.ShowTipsAtStartupCheckEditor.Text = "Show Tip at Startup?"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel13)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.UltraGroupBox1, "options_program.htm#autosave")
        Me.HelpProvider.SetHelpNavigator(Me.UltraGroupBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 58)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.HelpProvider.SetShowHelp(Me.UltraGroupBox1, True)
        Me.UltraGroupBox1.Size = New System.Drawing.Size(406, 79)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "Auto Save"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 3
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 172.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.AutoSaveCheckBox, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.AutoSaveIntervalLabel1, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.AutoSaveIntervalLabel2, 2, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.AutoSaveIntervalNumericEditor, 1, 1)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(400, 60)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'AutoSaveCheckBox
        '
        Me.AutoSaveCheckBox.Checked = My.MySettings.Default.AutoSave
        Me.AutoSaveCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel13.SetColumnSpan(Me.AutoSaveCheckBox, 3)
        Me.AutoSaveCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AutoSaveCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.AutoSaveCheckBox, "options_program.htm#autosave")
        Me.HelpProvider.SetHelpNavigator(Me.AutoSaveCheckBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.AutoSaveCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.AutoSaveCheckBox.Name = "AutoSaveCheckBox"
        Me.HelpProvider.SetShowHelp(Me.AutoSaveCheckBox, True)
        Me.AutoSaveCheckBox.Size = New System.Drawing.Size(394, 24)
        Me.AutoSaveCheckBox.TabIndex = 0
        Me.AutoSaveCheckBox.Text = "Automatically save your song book as you work?"
        '
        'AutoSaveIntervalLabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.AutoSaveIntervalLabel1.Appearance = Appearance1
        Me.AutoSaveIntervalLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.AutoSaveIntervalLabel1, "options_program.htm#autosave")
        Me.HelpProvider.SetHelpNavigator(Me.AutoSaveIntervalLabel1, System.Windows.Forms.HelpNavigator.Topic)
        Me.AutoSaveIntervalLabel1.Location = New System.Drawing.Point(3, 33)
        Me.AutoSaveIntervalLabel1.Name = "AutoSaveIntervalLabel1"
        Me.HelpProvider.SetShowHelp(Me.AutoSaveIntervalLabel1, True)
        Me.AutoSaveIntervalLabel1.Size = New System.Drawing.Size(166, 24)
        Me.AutoSaveIntervalLabel1.TabIndex = 1
        Me.AutoSaveIntervalLabel1.Text = "If so, save your song book every"
        '
        'AutoSaveIntervalLabel2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.AutoSaveIntervalLabel2.Appearance = Appearance2
        Me.HelpProvider.SetHelpKeyword(Me.AutoSaveIntervalLabel2, "options_program.htm#autosave")
        Me.HelpProvider.SetHelpNavigator(Me.AutoSaveIntervalLabel2, System.Windows.Forms.HelpNavigator.Topic)
        Me.AutoSaveIntervalLabel2.Location = New System.Drawing.Point(250, 33)
        Me.AutoSaveIntervalLabel2.Name = "AutoSaveIntervalLabel2"
        Me.HelpProvider.SetShowHelp(Me.AutoSaveIntervalLabel2, True)
        Me.AutoSaveIntervalLabel2.Size = New System.Drawing.Size(100, 21)
        Me.AutoSaveIntervalLabel2.TabIndex = 3
        Me.AutoSaveIntervalLabel2.Text = "Minute(s)"
        '
        'AutoSaveIntervalNumericEditor
        '
        Me.AutoSaveIntervalNumericEditor.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "AutoSaveInterval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AutoSaveIntervalNumericEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AutoSaveIntervalNumericEditor.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.AutoSaveIntervalNumericEditor.FormatString = "#0"
        Me.HelpProvider.SetHelpKeyword(Me.AutoSaveIntervalNumericEditor, "options_program.htm#autosave")
        Me.HelpProvider.SetHelpNavigator(Me.AutoSaveIntervalNumericEditor, System.Windows.Forms.HelpNavigator.Topic)
        Me.AutoSaveIntervalNumericEditor.Location = New System.Drawing.Point(175, 33)
        Me.AutoSaveIntervalNumericEditor.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.AutoSaveIntervalNumericEditor.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
        Me.AutoSaveIntervalNumericEditor.MaskInput = "nnnnnnnnn"
        Me.AutoSaveIntervalNumericEditor.MaxValue = 60
        Me.AutoSaveIntervalNumericEditor.MinValue = 1
        Me.AutoSaveIntervalNumericEditor.Name = "AutoSaveIntervalNumericEditor"
        Me.AutoSaveIntervalNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider.SetShowHelp(Me.AutoSaveIntervalNumericEditor, True)
        Me.AutoSaveIntervalNumericEditor.Size = New System.Drawing.Size(69, 21)
        Me.AutoSaveIntervalNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.AutoSaveIntervalNumericEditor.SpinIncrement = 1
        Me.AutoSaveIntervalNumericEditor.SpinWrap = True
        Me.AutoSaveIntervalNumericEditor.TabIndex = 2
        Me.AutoSaveIntervalNumericEditor.Value = 10
        '
        'UpdatesGroupBox
        '
        Me.UpdatesGroupBox.Controls.Add(Me.TableLayoutPanel10)
        Me.UpdatesGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.UpdatesGroupBox, "options_program.htm#programupdates")
        Me.HelpProvider.SetHelpNavigator(Me.UpdatesGroupBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.UpdatesGroupBox.Location = New System.Drawing.Point(3, 143)
        Me.UpdatesGroupBox.Name = "UpdatesGroupBox"
        Me.HelpProvider.SetShowHelp(Me.UpdatesGroupBox, True)
        Me.UpdatesGroupBox.Size = New System.Drawing.Size(406, 49)
        Me.UpdatesGroupBox.TabIndex = 2
        Me.UpdatesGroupBox.Text = "Program Updates"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.CheckForUpdatesButton, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.AutomaticallyCheckForUpdatesCheckBox, 0, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(400, 30)
        Me.TableLayoutPanel10.TabIndex = 0
        '
        'CheckForUpdatesButton
        '
        Me.CheckForUpdatesButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.CheckForUpdatesButton, "options_program.htm#programupdates")
        Me.HelpProvider.SetHelpNavigator(Me.CheckForUpdatesButton, System.Windows.Forms.HelpNavigator.Topic)
        Me.CheckForUpdatesButton.Location = New System.Drawing.Point(253, 3)
        Me.CheckForUpdatesButton.Name = "CheckForUpdatesButton"
        Me.HelpProvider.SetShowHelp(Me.CheckForUpdatesButton, True)
        Me.CheckForUpdatesButton.Size = New System.Drawing.Size(144, 24)
        Me.CheckForUpdatesButton.TabIndex = 1
        Me.CheckForUpdatesButton.Text = "Check for Updates Now"
        '
        'AutomaticallyCheckForUpdatesCheckBox
        '
        Me.AutomaticallyCheckForUpdatesCheckBox.Checked = My.MySettings.Default.AutomaticUpdate
        Me.AutomaticallyCheckForUpdatesCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutomaticallyCheckForUpdatesCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutomaticUpdate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AutomaticallyCheckForUpdatesCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.AutomaticallyCheckForUpdatesCheckBox, "options_program.htm#programupdates")
        Me.HelpProvider.SetHelpNavigator(Me.AutomaticallyCheckForUpdatesCheckBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.AutomaticallyCheckForUpdatesCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.AutomaticallyCheckForUpdatesCheckBox.Name = "AutomaticallyCheckForUpdatesCheckBox"
        Me.HelpProvider.SetShowHelp(Me.AutomaticallyCheckForUpdatesCheckBox, True)
        Me.AutomaticallyCheckForUpdatesCheckBox.Size = New System.Drawing.Size(244, 24)
        Me.AutomaticallyCheckForUpdatesCheckBox.TabIndex = 0
        Me.AutomaticallyCheckForUpdatesCheckBox.Text = "Automatically check for updates on start up?"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.ColorSchemeComboBox)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.UltraGroupBox2, "options_program.htm#colorscheme")
        Me.HelpProvider.SetHelpNavigator(Me.UltraGroupBox2, System.Windows.Forms.HelpNavigator.Topic)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.HelpProvider.SetShowHelp(Me.UltraGroupBox2, True)
        Me.UltraGroupBox2.Size = New System.Drawing.Size(406, 49)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Color Scheme"
        '
        'ColorSchemeComboBox
        '
        Me.ColorSchemeComboBox.CheckedListSettings.CheckStateMember = ""
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ColorSchemeComboBox.DisplayLayout.Appearance = Appearance3
        Me.ColorSchemeComboBox.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Me.ColorSchemeComboBox.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ColorSchemeComboBox.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.ColorSchemeComboBox.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ColorSchemeComboBox.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.ColorSchemeComboBox.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ColorSchemeComboBox.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ColorSchemeComboBox.DisplayLayout.MaxColScrollRegions = 1
        Me.ColorSchemeComboBox.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ColorSchemeComboBox.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ColorSchemeComboBox.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.ColorSchemeComboBox.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ColorSchemeComboBox.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.ColorSchemeComboBox.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ColorSchemeComboBox.DisplayLayout.Override.CellAppearance = Appearance10
        Me.ColorSchemeComboBox.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ColorSchemeComboBox.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.ColorSchemeComboBox.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.TextHAlignAsString = "Left"
        Me.ColorSchemeComboBox.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.ColorSchemeComboBox.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ColorSchemeComboBox.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.ColorSchemeComboBox.DisplayLayout.Override.RowAppearance = Appearance13
        Me.ColorSchemeComboBox.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ColorSchemeComboBox.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ColorSchemeComboBox.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ColorSchemeComboBox.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ColorSchemeComboBox.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ColorSchemeComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColorSchemeComboBox.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ColorSchemeComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpKeyword(Me.ColorSchemeComboBox, "options_program.htm#colorscheme")
        Me.HelpProvider.SetHelpNavigator(Me.ColorSchemeComboBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.ColorSchemeComboBox.Location = New System.Drawing.Point(3, 16)
        Me.ColorSchemeComboBox.Name = "ColorSchemeComboBox"
        Me.HelpProvider.SetShowHelp(Me.ColorSchemeComboBox, True)
        Me.ColorSchemeComboBox.Size = New System.Drawing.Size(400, 22)
        Me.ColorSchemeComboBox.TabIndex = 0
        '
        'FileTypeDefaultsTabPage
        '
        Me.FileTypeDefaultsTabPage.Controls.Add(Me.ImportOptionsTableLayoutPanel)
        Me.HelpProvider.SetHelpKeyword(Me.FileTypeDefaultsTabPage, "options_filetypes.htm")
        Me.HelpProvider.SetHelpNavigator(Me.FileTypeDefaultsTabPage, System.Windows.Forms.HelpNavigator.Topic)
        Me.FileTypeDefaultsTabPage.Location = New System.Drawing.Point(-10000, -10000)
        Me.FileTypeDefaultsTabPage.Name = "FileTypeDefaultsTabPage"
        Me.HelpProvider.SetShowHelp(Me.FileTypeDefaultsTabPage, True)
        Me.FileTypeDefaultsTabPage.Size = New System.Drawing.Size(412, 305)
        '
        'ImportOptionsTableLayoutPanel
        '
        Me.ImportOptionsTableLayoutPanel.ColumnCount = 1
        Me.ImportOptionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ImportOptionsTableLayoutPanel.Controls.Add(Me.DragDropGroupBox, 0, 1)
        Me.ImportOptionsTableLayoutPanel.Controls.Add(Me.FileExtensionSelector, 0, 0)
        Me.ImportOptionsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.ImportOptionsTableLayoutPanel, "options_filetypes.htm")
        Me.HelpProvider.SetHelpNavigator(Me.ImportOptionsTableLayoutPanel, System.Windows.Forms.HelpNavigator.Topic)
        Me.ImportOptionsTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.ImportOptionsTableLayoutPanel.Name = "ImportOptionsTableLayoutPanel"
        Me.ImportOptionsTableLayoutPanel.RowCount = 3
        Me.ImportOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.ImportOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.ImportOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ImportOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.HelpProvider.SetShowHelp(Me.ImportOptionsTableLayoutPanel, True)
        Me.ImportOptionsTableLayoutPanel.Size = New System.Drawing.Size(412, 305)
        Me.ImportOptionsTableLayoutPanel.TabIndex = 0
        '
        'DragDropGroupBox
        '
        Me.DragDropGroupBox.Controls.Add(Me.TableLayoutPanel11)
        Me.HelpProvider.SetHelpKeyword(Me.DragDropGroupBox, "options_program.htm#draganddropbehavior")
        Me.HelpProvider.SetHelpNavigator(Me.DragDropGroupBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.DragDropGroupBox.Location = New System.Drawing.Point(3, 53)
        Me.DragDropGroupBox.Name = "DragDropGroupBox"
        Me.HelpProvider.SetShowHelp(Me.DragDropGroupBox, True)
        Me.DragDropGroupBox.Size = New System.Drawing.Size(406, 49)
        Me.DragDropGroupBox.TabIndex = 1
        Me.DragDropGroupBox.Text = "Drag and Drop Behavior"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.DragAllFilesCheckBox, 0, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(400, 30)
        Me.TableLayoutPanel11.TabIndex = 0
        '
        'DragAllFilesCheckBox
        '
        Me.DragAllFilesCheckBox.Checked = My.MySettings.Default.DragAllFilesOption
        Me.DragAllFilesCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DragAllFilesOption", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DragAllFilesCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.DragAllFilesCheckBox, "options_filetypes.htm")
        Me.HelpProvider.SetHelpNavigator(Me.DragAllFilesCheckBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.DragAllFilesCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.DragAllFilesCheckBox.Name = "DragAllFilesCheckBox"
        Me.HelpProvider.SetShowHelp(Me.DragAllFilesCheckBox, True)
        Me.DragAllFilesCheckBox.Size = New System.Drawing.Size(394, 24)
        Me.DragAllFilesCheckBox.TabIndex = 0
        Me.DragAllFilesCheckBox.Text = "Drag ALL files associated with song?"
        '
        'FileExtensionSelector
        '
        Me.FileExtensionSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileExtensionSelector.HelpFileName = Nothing
        Me.HelpProvider.SetHelpKeyword(Me.FileExtensionSelector, "options_filetypes.htm#defaultfiletypes")
        Me.HelpProvider.SetHelpNavigator(Me.FileExtensionSelector, System.Windows.Forms.HelpNavigator.Topic)
        Me.FileExtensionSelector.HelpTopicId = Nothing
        Me.FileExtensionSelector.IsKaraokeChecked = True
        Me.FileExtensionSelector.IsMusicChecked = False
        Me.FileExtensionSelector.IsOtherChecked = False
        Me.FileExtensionSelector.IsVideoChecked = False
        Me.FileExtensionSelector.Location = New System.Drawing.Point(3, 3)
        Me.FileExtensionSelector.Name = "FileExtensionSelector"
        Me.HelpProvider.SetShowHelp(Me.FileExtensionSelector, True)
        Me.FileExtensionSelector.Size = New System.Drawing.Size(406, 44)
        Me.FileExtensionSelector.TabIndex = 0
        Me.FileExtensionSelector.Title = "Select Default File Types for Import and Synchronization"
        '
        'SongBookDefaultsTabPage
        '
        Me.SongBookDefaultsTabPage.Controls.Add(Me.DefaultsTableLayoutPanel)
        Me.HelpProvider.SetHelpKeyword(Me.SongBookDefaultsTabPage, "options_songbookdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.SongBookDefaultsTabPage, System.Windows.Forms.HelpNavigator.Topic)
        Me.SongBookDefaultsTabPage.Location = New System.Drawing.Point(-10000, -10000)
        Me.SongBookDefaultsTabPage.Name = "SongBookDefaultsTabPage"
        Me.HelpProvider.SetShowHelp(Me.SongBookDefaultsTabPage, True)
        Me.SongBookDefaultsTabPage.Size = New System.Drawing.Size(412, 305)
        '
        'DefaultsTableLayoutPanel
        '
        Me.DefaultsTableLayoutPanel.ColumnCount = 1
        Me.DefaultsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DefaultsTableLayoutPanel.Controls.Add(Me.SongBookDefaultsGroupBox, 0, 0)
        Me.DefaultsTableLayoutPanel.Controls.Add(Me.ImportDefaultsGroupBox, 0, 1)
        Me.DefaultsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DefaultsTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.DefaultsTableLayoutPanel.Name = "DefaultsTableLayoutPanel"
        Me.DefaultsTableLayoutPanel.RowCount = 3
        Me.DefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.DefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.DefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DefaultsTableLayoutPanel.Size = New System.Drawing.Size(412, 305)
        Me.DefaultsTableLayoutPanel.TabIndex = 0
        '
        'SongBookDefaultsGroupBox
        '
        Me.SongBookDefaultsGroupBox.Controls.Add(Me.SongBookDefaultsTableLayoutPanel)
        Me.SongBookDefaultsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookDefaultsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.SongBookDefaultsGroupBox.Name = "SongBookDefaultsGroupBox"
        Me.SongBookDefaultsGroupBox.Size = New System.Drawing.Size(406, 129)
        Me.SongBookDefaultsGroupBox.TabIndex = 0
        Me.SongBookDefaultsGroupBox.Text = "Song Book Defaults"
        '
        'SongBookDefaultsTableLayoutPanel
        '
        Me.SongBookDefaultsTableLayoutPanel.AutoScroll = True
        Me.SongBookDefaultsTableLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.SongBookDefaultsTableLayoutPanel.ColumnCount = 2
        Me.SongBookDefaultsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.SongBookDefaultsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SongBookDefaultsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.UltraLabel18, 0, 2)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.UltraLabel10, 0, 1)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.SongBookTitleLabel, 0, 0)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.SongBookTitleTextBox, 1, 0)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.DefaultSongBookStyleComboBox, 1, 2)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.SongBookSubTitleTextBox, 1, 1)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.EditGenresButton, 1, 3)
        Me.SongBookDefaultsTableLayoutPanel.Controls.Add(Me.UltraLabel6, 0, 3)
        Me.SongBookDefaultsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookDefaultsTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.SongBookDefaultsTableLayoutPanel.Name = "SongBookDefaultsTableLayoutPanel"
        Me.SongBookDefaultsTableLayoutPanel.RowCount = 4
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SongBookDefaultsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SongBookDefaultsTableLayoutPanel.Size = New System.Drawing.Size(400, 110)
        Me.SongBookDefaultsTableLayoutPanel.TabIndex = 0
        '
        'UltraLabel18
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance15
        Me.UltraLabel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel18.Location = New System.Drawing.Point(3, 57)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(149, 21)
        Me.UltraLabel18.TabIndex = 4
        Me.UltraLabel18.Text = "Default Song Book Style:"
        '
        'UltraLabel10
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance16
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel10.Location = New System.Drawing.Point(3, 30)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(149, 21)
        Me.UltraLabel10.TabIndex = 2
        Me.UltraLabel10.Text = "Default Song Book Sub Title:"
        '
        'SongBookTitleLabel
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.SongBookTitleLabel.Appearance = Appearance17
        Me.SongBookTitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookTitleLabel.Location = New System.Drawing.Point(3, 3)
        Me.SongBookTitleLabel.Name = "SongBookTitleLabel"
        Me.SongBookTitleLabel.Size = New System.Drawing.Size(149, 21)
        Me.SongBookTitleLabel.TabIndex = 0
        Me.SongBookTitleLabel.Text = "Default Song Book Title:"
        '
        'SongBookTitleTextBox
        '
        Me.SongBookTitleTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.SongBookTitleTextBox, "options_songbookdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.SongBookTitleTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.SongBookTitleTextBox.Location = New System.Drawing.Point(158, 3)
        Me.SongBookTitleTextBox.Name = "SongBookTitleTextBox"
        Me.HelpProvider.SetShowHelp(Me.SongBookTitleTextBox, True)
        Me.SongBookTitleTextBox.Size = New System.Drawing.Size(239, 21)
        Me.SongBookTitleTextBox.TabIndex = 1
        '
        'DefaultSongBookStyleComboBox
        '
        Me.DefaultSongBookStyleComboBox.CheckedListSettings.CheckStateMember = ""
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Appearance = Appearance18
        Me.DefaultSongBookStyleComboBox.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Me.DefaultSongBookStyleComboBox.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DefaultSongBookStyleComboBox.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.DefaultSongBookStyleComboBox.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DefaultSongBookStyleComboBox.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.DefaultSongBookStyleComboBox.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DefaultSongBookStyleComboBox.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.DefaultSongBookStyleComboBox.DisplayLayout.MaxColScrollRegions = 1
        Me.DefaultSongBookStyleComboBox.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.CellAppearance = Appearance25
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.CellPadding = 0
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance27.TextHAlignAsString = "Left"
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.RowAppearance = Appearance28
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DefaultSongBookStyleComboBox.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.DefaultSongBookStyleComboBox.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.DefaultSongBookStyleComboBox.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.DefaultSongBookStyleComboBox.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.DefaultSongBookStyleComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DefaultSongBookStyleComboBox.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.DefaultSongBookStyleComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpKeyword(Me.DefaultSongBookStyleComboBox, "options_songbookdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.DefaultSongBookStyleComboBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.DefaultSongBookStyleComboBox.Location = New System.Drawing.Point(158, 57)
        Me.DefaultSongBookStyleComboBox.Name = "DefaultSongBookStyleComboBox"
        Me.HelpProvider.SetShowHelp(Me.DefaultSongBookStyleComboBox, True)
        Me.DefaultSongBookStyleComboBox.Size = New System.Drawing.Size(239, 22)
        Me.DefaultSongBookStyleComboBox.TabIndex = 5
        '
        'SongBookSubTitleTextBox
        '
        Me.SongBookSubTitleTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.SongBookSubTitleTextBox, "options_songbookdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.SongBookSubTitleTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.SongBookSubTitleTextBox.Location = New System.Drawing.Point(158, 30)
        Me.SongBookSubTitleTextBox.Name = "SongBookSubTitleTextBox"
        Me.HelpProvider.SetShowHelp(Me.SongBookSubTitleTextBox, True)
        Me.SongBookSubTitleTextBox.Size = New System.Drawing.Size(239, 21)
        Me.SongBookSubTitleTextBox.TabIndex = 3
        '
        'EditGenresButton
        '
        Me.EditGenresButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.EditGenresButton, "options_songbookdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.EditGenresButton, System.Windows.Forms.HelpNavigator.Topic)
        Me.EditGenresButton.Location = New System.Drawing.Point(158, 84)
        Me.EditGenresButton.Name = "EditGenresButton"
        Me.HelpProvider.SetShowHelp(Me.EditGenresButton, True)
        Me.EditGenresButton.Size = New System.Drawing.Size(239, 23)
        Me.EditGenresButton.TabIndex = 7
        Me.EditGenresButton.Text = "Edit Default Song Book Genres"
        '
        'UltraLabel6
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance30
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(3, 84)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(149, 23)
        Me.UltraLabel6.TabIndex = 6
        Me.UltraLabel6.Text = "Default Genres:"
        '
        'ImportDefaultsGroupBox
        '
        Me.ImportDefaultsGroupBox.Controls.Add(Me.TableLayoutPanel7)
        Me.ImportDefaultsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportDefaultsGroupBox.Location = New System.Drawing.Point(3, 138)
        Me.ImportDefaultsGroupBox.Name = "ImportDefaultsGroupBox"
        Me.ImportDefaultsGroupBox.Size = New System.Drawing.Size(406, 156)
        Me.ImportDefaultsGroupBox.TabIndex = 1
        Me.ImportDefaultsGroupBox.Text = "Imported Data Default Values"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 245.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.UltraLabel2, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.UltraLabel3, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.UltraLabel4, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.UltraLabel5, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.NoAlbumTextBox, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.NoDiscTextBox, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.NoArtistTextBox, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.NoSongTextBox, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.NoSongsTextBox, 1, 4)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 6
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(400, 137)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance31
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(239, 21)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Default Text When No Album"
        '
        'UltraLabel2
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance32
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 30)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(239, 21)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Default text when no Disc Number"
        '
        'UltraLabel3
        '
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance33
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 57)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(239, 21)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Default text when no Artist"
        '
        'UltraLabel4
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance34
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 84)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(239, 21)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Text = "Default text when no Song Title"
        '
        'UltraLabel5
        '
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance35
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 111)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(239, 21)
        Me.UltraLabel5.TabIndex = 8
        Me.UltraLabel5.Text = "Default Album Name When no Songs in Folder"
        '
        'NoAlbumTextBox
        '
        Me.NoAlbumTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NoAlbumString", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NoAlbumTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider.SetHelpKeyword(Me.NoAlbumTextBox, "options_importdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.NoAlbumTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.NoAlbumTextBox.Location = New System.Drawing.Point(248, 3)
        Me.NoAlbumTextBox.Name = "NoAlbumTextBox"
        Me.HelpProvider.SetShowHelp(Me.NoAlbumTextBox, True)
        Me.NoAlbumTextBox.Size = New System.Drawing.Size(149, 21)
        Me.NoAlbumTextBox.TabIndex = 1
        Me.NoAlbumTextBox.Text = My.MySettings.Default.NoAlbumString
        '
        'NoDiscTextBox
        '
        Me.NoDiscTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NoDiscString", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NoDiscTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider.SetHelpKeyword(Me.NoDiscTextBox, "options_importdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.NoDiscTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.NoDiscTextBox.Location = New System.Drawing.Point(248, 30)
        Me.NoDiscTextBox.Name = "NoDiscTextBox"
        Me.HelpProvider.SetShowHelp(Me.NoDiscTextBox, True)
        Me.NoDiscTextBox.Size = New System.Drawing.Size(149, 21)
        Me.NoDiscTextBox.TabIndex = 3
        Me.NoDiscTextBox.Text = My.MySettings.Default.NoDiscString
        '
        'NoArtistTextBox
        '
        Me.NoArtistTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NoArtistString", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NoArtistTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider.SetHelpKeyword(Me.NoArtistTextBox, "options_importdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.NoArtistTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.NoArtistTextBox.Location = New System.Drawing.Point(248, 57)
        Me.NoArtistTextBox.Name = "NoArtistTextBox"
        Me.HelpProvider.SetShowHelp(Me.NoArtistTextBox, True)
        Me.NoArtistTextBox.Size = New System.Drawing.Size(149, 21)
        Me.NoArtistTextBox.TabIndex = 5
        Me.NoArtistTextBox.Text = My.MySettings.Default.NoArtistString
        '
        'NoSongTextBox
        '
        Me.NoSongTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NoSongString", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NoSongTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider.SetHelpKeyword(Me.NoSongTextBox, "options_importdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.NoSongTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.NoSongTextBox.Location = New System.Drawing.Point(248, 84)
        Me.NoSongTextBox.Name = "NoSongTextBox"
        Me.HelpProvider.SetShowHelp(Me.NoSongTextBox, True)
        Me.NoSongTextBox.Size = New System.Drawing.Size(149, 21)
        Me.NoSongTextBox.TabIndex = 7
        Me.NoSongTextBox.Text = My.MySettings.Default.NoSongString
        '
        'NoSongsTextBox
        '
        Me.NoSongsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NoSongsString", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NoSongsTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider.SetHelpKeyword(Me.NoSongsTextBox, "options_importdefaults.htm")
        Me.HelpProvider.SetHelpNavigator(Me.NoSongsTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.NoSongsTextBox.Location = New System.Drawing.Point(248, 111)
        Me.NoSongsTextBox.Name = "NoSongsTextBox"
        Me.HelpProvider.SetShowHelp(Me.NoSongsTextBox, True)
        Me.NoSongsTextBox.Size = New System.Drawing.Size(149, 21)
        Me.NoSongsTextBox.TabIndex = 9
        Me.NoSongsTextBox.Text = My.MySettings.Default.NoSongsString
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GridsUltraGroupBox)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(412, 305)
        '
        'GridsUltraGroupBox
        '
        Me.GridsUltraGroupBox.Controls.Add(Me.TableLayoutPanel12)
        Me.GridsUltraGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridsUltraGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.GridsUltraGroupBox.Name = "GridsUltraGroupBox"
        Me.GridsUltraGroupBox.Size = New System.Drawing.Size(412, 305)
        Me.GridsUltraGroupBox.TabIndex = 1
        Me.GridsUltraGroupBox.Text = "Data Grids"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.ResetDataGridsLabel, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.ResetGridsButton, 0, 1)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 3
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(406, 286)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'ResetDataGridsLabel
        '
        Appearance36.FontData.BoldAsString = "False"
        Appearance36.FontData.ItalicAsString = "False"
        Appearance36.FontData.Name = "Microsoft Sans Serif"
        Appearance36.FontData.SizeInPoints = 8.25!
        Appearance36.FontData.StrikeoutAsString = "False"
        Appearance36.FontData.UnderlineAsString = "False"
        Me.ResetDataGridsLabel.Appearance = Appearance36
        Me.ResetDataGridsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResetDataGridsLabel.Location = New System.Drawing.Point(3, 3)
        Me.ResetDataGridsLabel.Name = "ResetDataGridsLabel"
        Me.ResetDataGridsLabel.Size = New System.Drawing.Size(400, 49)
        Me.ResetDataGridsLabel.TabIndex = 0
        Me.ResetDataGridsLabel.TabStop = True
        Me.ResetDataGridsLabel.Value = resources.GetString("ResetDataGridsLabel.Value")
        '
        'ResetGridsButton
        '
        Me.ResetGridsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.ResetGridsButton, "options_grids.htm")
        Me.HelpProvider.SetHelpNavigator(Me.ResetGridsButton, System.Windows.Forms.HelpNavigator.Topic)
        Me.ResetGridsButton.Location = New System.Drawing.Point(3, 58)
        Me.ResetGridsButton.Name = "ResetGridsButton"
        Me.HelpProvider.SetShowHelp(Me.ResetGridsButton, True)
        Me.ResetGridsButton.Size = New System.Drawing.Size(400, 24)
        Me.ResetGridsButton.TabIndex = 1
        Me.ResetGridsButton.Text = "Reset ALL Grids to Default Layouts"
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 1)
        Me.MainTableLayoutPanel.Controls.Add(Me.MainTabControl, 0, 0)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 2
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(422, 387)
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 2
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.OKButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(262, 348)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(150, 29)
        Me.ButtonsTableLayoutPanel.TabIndex = 1
        '
        'OKButton
        '
        Me.OKButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OKButton.Location = New System.Drawing.Point(3, 3)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(69, 23)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(78, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(69, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "&Cancel"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.MainTabControl.Controls.Add(Me.ProgramOptionsTabPage)
        Me.MainTabControl.Controls.Add(Me.SongBookDefaultsTabPage)
        Me.MainTabControl.Controls.Add(Me.FileTypeDefaultsTabPage)
        Me.MainTabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.MainTabControl, "options_program.htm")
        Me.HelpProvider.SetHelpNavigator(Me.MainTabControl, System.Windows.Forms.HelpNavigator.Topic)
        Me.MainTabControl.Location = New System.Drawing.Point(3, 3)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.HelpProvider.SetShowHelp(Me.MainTabControl, True)
        Me.MainTabControl.Size = New System.Drawing.Size(416, 331)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.Key = "ProgramOptions"
        UltraTab1.TabPage = Me.ProgramOptionsTabPage
        UltraTab1.Text = "Program Options"
        UltraTab1.ToolTipText = "Configure the main program options."
        UltraTab2.Key = "ImportOptions"
        UltraTab2.TabPage = Me.FileTypeDefaultsTabPage
        UltraTab2.Text = "File Type Defaults"
        UltraTab3.Key = "SongBookDefaults"
        UltraTab3.TabPage = Me.SongBookDefaultsTabPage
        UltraTab3.Text = "Song Book Defaults"
        UltraTab3.ToolTipText = "Configure the default Song Book Title, etc to use when creating a new song book." & _
            ""
        UltraTab4.Key = "Grids"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Grids"
        Me.MainTabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(412, 305)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(196, 77)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.DataFileTableLayoutPanel)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(331, 227)
        '
        'DataFileTableLayoutPanel
        '
        Me.DataFileTableLayoutPanel.ColumnCount = 1
        Me.DataFileTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DataFileTableLayoutPanel.Controls.Add(Me.DataFileGroupBox, 0, 0)
        Me.DataFileTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataFileTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.DataFileTableLayoutPanel.Name = "DataFileTableLayoutPanel"
        Me.DataFileTableLayoutPanel.RowCount = 1
        Me.DataFileTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DataFileTableLayoutPanel.Size = New System.Drawing.Size(331, 227)
        Me.DataFileTableLayoutPanel.TabIndex = 0
        '
        'DataFileGroupBox
        '
        Me.DataFileGroupBox.Controls.Add(Me.DataFileSubTableLayoutPanel)
        Me.DataFileGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataFileGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.DataFileGroupBox.Name = "DataFileGroupBox"
        Me.DataFileGroupBox.Size = New System.Drawing.Size(325, 221)
        Me.DataFileGroupBox.TabIndex = 0
        Me.DataFileGroupBox.Text = "Data File Server Settings"
        '
        'DataFileSubTableLayoutPanel
        '
        Me.DataFileSubTableLayoutPanel.ColumnCount = 2
        Me.DataFileSubTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.DataFileSubTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel5, 0, 5)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.FileNameTextEditor, 1, 5)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel4, 0, 4)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.ServerPathTextEditor, 1, 4)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel3, 0, 3)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.PasswordTextEditor, 1, 3)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel2, 0, 2)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.UserNameTextEditor, 1, 2)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel1, 0, 1)
        Me.DataFileSubTableLayoutPanel.Controls.Add(Me.ServerNameTextEditor, 1, 1)
        Me.DataFileSubTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataFileSubTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.DataFileSubTableLayoutPanel.Name = "DataFileSubTableLayoutPanel"
        Me.DataFileSubTableLayoutPanel.RowCount = 7
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DataFileSubTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DataFileSubTableLayoutPanel.Size = New System.Drawing.Size(319, 202)
        Me.DataFileSubTableLayoutPanel.TabIndex = 0
        '
        'UltraFormattedLinkLabel5
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel5.Appearance = Appearance37
        Me.UltraFormattedLinkLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel5.Location = New System.Drawing.Point(3, 141)
        Me.UltraFormattedLinkLabel5.Name = "UltraFormattedLinkLabel5"
        Me.UltraFormattedLinkLabel5.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel5.TabIndex = 0
        Me.UltraFormattedLinkLabel5.TabStop = True
        Me.UltraFormattedLinkLabel5.Value = "File Name"
        '
        'FileNameTextEditor
        '
        Me.FileNameTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileNameTextEditor.Location = New System.Drawing.Point(103, 141)
        Me.FileNameTextEditor.Name = "FileNameTextEditor"
        Me.FileNameTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.FileNameTextEditor.TabIndex = 1
        '
        'UltraFormattedLinkLabel4
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel4.Appearance = Appearance38
        Me.UltraFormattedLinkLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel4.Location = New System.Drawing.Point(3, 116)
        Me.UltraFormattedLinkLabel4.Name = "UltraFormattedLinkLabel4"
        Me.UltraFormattedLinkLabel4.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel4.TabIndex = 0
        Me.UltraFormattedLinkLabel4.TabStop = True
        Me.UltraFormattedLinkLabel4.Value = "Server path"
        '
        'ServerPathTextEditor
        '
        Me.ServerPathTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServerPathTextEditor.Location = New System.Drawing.Point(103, 116)
        Me.ServerPathTextEditor.Name = "ServerPathTextEditor"
        Me.ServerPathTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.ServerPathTextEditor.TabIndex = 1
        '
        'UltraFormattedLinkLabel3
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel3.Appearance = Appearance39
        Me.UltraFormattedLinkLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel3.Location = New System.Drawing.Point(3, 91)
        Me.UltraFormattedLinkLabel3.Name = "UltraFormattedLinkLabel3"
        Me.UltraFormattedLinkLabel3.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel3.TabIndex = 0
        Me.UltraFormattedLinkLabel3.TabStop = True
        Me.UltraFormattedLinkLabel3.Value = "Password"
        '
        'PasswordTextEditor
        '
        Me.PasswordTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PasswordTextEditor.Location = New System.Drawing.Point(103, 91)
        Me.PasswordTextEditor.Name = "PasswordTextEditor"
        Me.PasswordTextEditor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.PasswordTextEditor.TabIndex = 1
        '
        'UltraFormattedLinkLabel2
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel2.Appearance = Appearance40
        Me.UltraFormattedLinkLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel2.Location = New System.Drawing.Point(3, 65)
        Me.UltraFormattedLinkLabel2.Name = "UltraFormattedLinkLabel2"
        Me.UltraFormattedLinkLabel2.Size = New System.Drawing.Size(94, 20)
        Me.UltraFormattedLinkLabel2.TabIndex = 0
        Me.UltraFormattedLinkLabel2.TabStop = True
        Me.UltraFormattedLinkLabel2.Value = "User name"
        '
        'UserNameTextEditor
        '
        Me.UserNameTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserNameTextEditor.Location = New System.Drawing.Point(103, 65)
        Me.UserNameTextEditor.Name = "UserNameTextEditor"
        Me.UserNameTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.UserNameTextEditor.TabIndex = 1
        '
        'UltraFormattedLinkLabel1
        '
        Appearance41.FontData.BoldAsString = "False"
        Appearance41.FontData.ItalicAsString = "False"
        Appearance41.FontData.Name = "Microsoft Sans Serif"
        Appearance41.FontData.SizeInPoints = 8.25!
        Appearance41.FontData.StrikeoutAsString = "False"
        Appearance41.FontData.UnderlineAsString = "False"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel1.Appearance = Appearance41
        Me.UltraFormattedLinkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel1.Location = New System.Drawing.Point(3, 41)
        Me.UltraFormattedLinkLabel1.Name = "UltraFormattedLinkLabel1"
        Me.UltraFormattedLinkLabel1.Size = New System.Drawing.Size(94, 18)
        Me.UltraFormattedLinkLabel1.TabIndex = 0
        Me.UltraFormattedLinkLabel1.TabStop = True
        Me.UltraFormattedLinkLabel1.Value = "Server name"
        '
        'ServerNameTextEditor
        '
        Me.ServerNameTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ServerNameTextEditor.Location = New System.Drawing.Point(103, 41)
        Me.ServerNameTextEditor.Name = "ServerNameTextEditor"
        Me.ServerNameTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.ServerNameTextEditor.TabIndex = 1
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TableLayoutPanel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(331, 227)
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.EmailSettingsGroupBox, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(331, 227)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'EmailSettingsGroupBox
        '
        Me.EmailSettingsGroupBox.Controls.Add(Me.TableLayoutPanel4)
        Me.EmailSettingsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailSettingsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.EmailSettingsGroupBox.Name = "EmailSettingsGroupBox"
        Me.EmailSettingsGroupBox.Size = New System.Drawing.Size(325, 221)
        Me.EmailSettingsGroupBox.TabIndex = 0
        Me.EmailSettingsGroupBox.Text = "Email Settings"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel6, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.EmailServerTextEditor, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.EmailUserNameTextEditor, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.EmailPasswordTextEditor, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.FromEmailTextEditor, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel7, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel8, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel9, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel10, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.FromDisplayNameTextEditor, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.EmailBaseUrlTextEditor, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.PrimaryAttachmentTextEditor, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.SecondaryAttachmentTextEditor, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel11, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel12, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraFormattedLinkLabel13, 0, 8)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 10
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(319, 202)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'UltraFormattedLinkLabel6
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel6.Appearance = Appearance42
        Me.UltraFormattedLinkLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel6.Location = New System.Drawing.Point(3, 4)
        Me.UltraFormattedLinkLabel6.Name = "UltraFormattedLinkLabel6"
        Me.UltraFormattedLinkLabel6.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel6.TabIndex = 0
        Me.UltraFormattedLinkLabel6.TabStop = True
        Me.UltraFormattedLinkLabel6.Value = "Email server"
        '
        'EmailServerTextEditor
        '
        Me.EmailServerTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailServerTextEditor.Location = New System.Drawing.Point(103, 4)
        Me.EmailServerTextEditor.Name = "EmailServerTextEditor"
        Me.EmailServerTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.EmailServerTextEditor.TabIndex = 1
        '
        'EmailUserNameTextEditor
        '
        Me.EmailUserNameTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailUserNameTextEditor.Location = New System.Drawing.Point(103, 29)
        Me.EmailUserNameTextEditor.Name = "EmailUserNameTextEditor"
        Me.EmailUserNameTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.EmailUserNameTextEditor.TabIndex = 1
        '
        'EmailPasswordTextEditor
        '
        Me.EmailPasswordTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailPasswordTextEditor.Location = New System.Drawing.Point(103, 54)
        Me.EmailPasswordTextEditor.Name = "EmailPasswordTextEditor"
        Me.EmailPasswordTextEditor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EmailPasswordTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.EmailPasswordTextEditor.TabIndex = 1
        '
        'FromEmailTextEditor
        '
        Me.FromEmailTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FromEmailTextEditor.Location = New System.Drawing.Point(103, 79)
        Me.FromEmailTextEditor.Name = "FromEmailTextEditor"
        Me.FromEmailTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.FromEmailTextEditor.TabIndex = 1
        '
        'UltraFormattedLinkLabel7
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel7.Appearance = Appearance43
        Me.UltraFormattedLinkLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel7.Location = New System.Drawing.Point(3, 29)
        Me.UltraFormattedLinkLabel7.Name = "UltraFormattedLinkLabel7"
        Me.UltraFormattedLinkLabel7.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel7.TabIndex = 0
        Me.UltraFormattedLinkLabel7.TabStop = True
        Me.UltraFormattedLinkLabel7.Value = "User name"
        '
        'UltraFormattedLinkLabel8
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel8.Appearance = Appearance44
        Me.UltraFormattedLinkLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel8.Location = New System.Drawing.Point(3, 54)
        Me.UltraFormattedLinkLabel8.Name = "UltraFormattedLinkLabel8"
        Me.UltraFormattedLinkLabel8.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel8.TabIndex = 0
        Me.UltraFormattedLinkLabel8.TabStop = True
        Me.UltraFormattedLinkLabel8.Value = "Password"
        '
        'UltraFormattedLinkLabel9
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel9.Appearance = Appearance45
        Me.UltraFormattedLinkLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel9.Location = New System.Drawing.Point(3, 79)
        Me.UltraFormattedLinkLabel9.Name = "UltraFormattedLinkLabel9"
        Me.UltraFormattedLinkLabel9.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel9.TabIndex = 0
        Me.UltraFormattedLinkLabel9.TabStop = True
        Me.UltraFormattedLinkLabel9.Value = "From email"
        '
        'UltraFormattedLinkLabel10
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel10.Appearance = Appearance46
        Me.UltraFormattedLinkLabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel10.Location = New System.Drawing.Point(3, 104)
        Me.UltraFormattedLinkLabel10.Name = "UltraFormattedLinkLabel10"
        Me.UltraFormattedLinkLabel10.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel10.TabIndex = 0
        Me.UltraFormattedLinkLabel10.TabStop = True
        Me.UltraFormattedLinkLabel10.Value = "From display name"
        '
        'FromDisplayNameTextEditor
        '
        Me.FromDisplayNameTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FromDisplayNameTextEditor.Location = New System.Drawing.Point(103, 104)
        Me.FromDisplayNameTextEditor.Name = "FromDisplayNameTextEditor"
        Me.FromDisplayNameTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.FromDisplayNameTextEditor.TabIndex = 1
        '
        'EmailBaseUrlTextEditor
        '
        Me.EmailBaseUrlTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmailBaseUrlTextEditor.Location = New System.Drawing.Point(103, 129)
        Me.EmailBaseUrlTextEditor.Name = "EmailBaseUrlTextEditor"
        Me.EmailBaseUrlTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.EmailBaseUrlTextEditor.TabIndex = 1
        '
        'PrimaryAttachmentTextEditor
        '
        Me.PrimaryAttachmentTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrimaryAttachmentTextEditor.Location = New System.Drawing.Point(103, 154)
        Me.PrimaryAttachmentTextEditor.Name = "PrimaryAttachmentTextEditor"
        Me.PrimaryAttachmentTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.PrimaryAttachmentTextEditor.TabIndex = 1
        '
        'SecondaryAttachmentTextEditor
        '
        Me.SecondaryAttachmentTextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecondaryAttachmentTextEditor.Location = New System.Drawing.Point(103, 179)
        Me.SecondaryAttachmentTextEditor.Name = "SecondaryAttachmentTextEditor"
        Me.SecondaryAttachmentTextEditor.Size = New System.Drawing.Size(213, 21)
        Me.SecondaryAttachmentTextEditor.TabIndex = 1
        '
        'UltraFormattedLinkLabel11
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel11.Appearance = Appearance47
        Me.UltraFormattedLinkLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel11.Location = New System.Drawing.Point(3, 129)
        Me.UltraFormattedLinkLabel11.Name = "UltraFormattedLinkLabel11"
        Me.UltraFormattedLinkLabel11.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel11.TabIndex = 0
        Me.UltraFormattedLinkLabel11.TabStop = True
        Me.UltraFormattedLinkLabel11.Value = "Base URL"
        '
        'UltraFormattedLinkLabel12
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel12.Appearance = Appearance48
        Me.UltraFormattedLinkLabel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel12.Location = New System.Drawing.Point(3, 154)
        Me.UltraFormattedLinkLabel12.Name = "UltraFormattedLinkLabel12"
        Me.UltraFormattedLinkLabel12.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel12.TabIndex = 0
        Me.UltraFormattedLinkLabel12.TabStop = True
        Me.UltraFormattedLinkLabel12.Value = "1st document"
        '
        'UltraFormattedLinkLabel13
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel13.Appearance = Appearance49
        Me.UltraFormattedLinkLabel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel13.Location = New System.Drawing.Point(3, 179)
        Me.UltraFormattedLinkLabel13.Name = "UltraFormattedLinkLabel13"
        Me.UltraFormattedLinkLabel13.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel13.TabIndex = 0
        Me.UltraFormattedLinkLabel13.TabStop = True
        Me.UltraFormattedLinkLabel13.Value = "2nd document"
        '
        'MainUltraTabControl
        '
        Me.MainUltraTabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.MainUltraTabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.MainUltraTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainUltraTabControl.Name = "MainUltraTabControl"
        Me.MainUltraTabControl.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.MainUltraTabControl.Size = New System.Drawing.Size(200, 100)
        Me.MainUltraTabControl.TabIndex = 0
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(196, 77)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TableLayoutPanel5)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(331, 227)
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.UltraGroupBox3, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(331, 227)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.TableLayoutPanel6)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(325, 221)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.Text = "Data File Server Settings"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.UltraFormattedLinkLabel14, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraTextEditor1, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraFormattedLinkLabel15, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraTextEditor2, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraFormattedLinkLabel16, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraTextEditor3, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraFormattedLinkLabel17, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraTextEditor4, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraFormattedLinkLabel18, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.UltraTextEditor5, 1, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 7
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(319, 202)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'UltraFormattedLinkLabel14
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel14.Appearance = Appearance50
        Me.UltraFormattedLinkLabel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel14.Location = New System.Drawing.Point(3, 141)
        Me.UltraFormattedLinkLabel14.Name = "UltraFormattedLinkLabel14"
        Me.UltraFormattedLinkLabel14.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel14.TabIndex = 0
        Me.UltraFormattedLinkLabel14.TabStop = True
        Me.UltraFormattedLinkLabel14.Value = "File Name"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor1.Location = New System.Drawing.Point(103, 141)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor1.TabIndex = 1
        '
        'UltraFormattedLinkLabel15
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel15.Appearance = Appearance51
        Me.UltraFormattedLinkLabel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel15.Location = New System.Drawing.Point(3, 116)
        Me.UltraFormattedLinkLabel15.Name = "UltraFormattedLinkLabel15"
        Me.UltraFormattedLinkLabel15.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel15.TabIndex = 0
        Me.UltraFormattedLinkLabel15.TabStop = True
        Me.UltraFormattedLinkLabel15.Value = "Server path"
        '
        'UltraTextEditor2
        '
        Me.UltraTextEditor2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor2.Location = New System.Drawing.Point(103, 116)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor2.TabIndex = 1
        '
        'UltraFormattedLinkLabel16
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel16.Appearance = Appearance52
        Me.UltraFormattedLinkLabel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel16.Location = New System.Drawing.Point(3, 91)
        Me.UltraFormattedLinkLabel16.Name = "UltraFormattedLinkLabel16"
        Me.UltraFormattedLinkLabel16.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel16.TabIndex = 0
        Me.UltraFormattedLinkLabel16.TabStop = True
        Me.UltraFormattedLinkLabel16.Value = "Password"
        '
        'UltraTextEditor3
        '
        Me.UltraTextEditor3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor3.Location = New System.Drawing.Point(103, 91)
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.UltraTextEditor3.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor3.TabIndex = 1
        '
        'UltraFormattedLinkLabel17
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel17.Appearance = Appearance53
        Me.UltraFormattedLinkLabel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel17.Location = New System.Drawing.Point(3, 65)
        Me.UltraFormattedLinkLabel17.Name = "UltraFormattedLinkLabel17"
        Me.UltraFormattedLinkLabel17.Size = New System.Drawing.Size(94, 20)
        Me.UltraFormattedLinkLabel17.TabIndex = 0
        Me.UltraFormattedLinkLabel17.TabStop = True
        Me.UltraFormattedLinkLabel17.Value = "User name"
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor4.Location = New System.Drawing.Point(103, 65)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor4.TabIndex = 1
        '
        'UltraFormattedLinkLabel18
        '
        Appearance54.FontData.BoldAsString = "False"
        Appearance54.FontData.ItalicAsString = "False"
        Appearance54.FontData.Name = "Microsoft Sans Serif"
        Appearance54.FontData.SizeInPoints = 8.25!
        Appearance54.FontData.StrikeoutAsString = "False"
        Appearance54.FontData.UnderlineAsString = "False"
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel18.Appearance = Appearance54
        Me.UltraFormattedLinkLabel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel18.Location = New System.Drawing.Point(3, 41)
        Me.UltraFormattedLinkLabel18.Name = "UltraFormattedLinkLabel18"
        Me.UltraFormattedLinkLabel18.Size = New System.Drawing.Size(94, 18)
        Me.UltraFormattedLinkLabel18.TabIndex = 0
        Me.UltraFormattedLinkLabel18.TabStop = True
        Me.UltraFormattedLinkLabel18.Value = "Server name"
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor5.Location = New System.Drawing.Point(103, 41)
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor5.TabIndex = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TableLayoutPanel8)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(331, 227)
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.UltraGroupBox4, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(331, 227)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.TableLayoutPanel9)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(325, 221)
        Me.UltraGroupBox4.TabIndex = 0
        Me.UltraGroupBox4.Text = "Email Settings"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel19, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor6, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor7, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor8, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor9, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel20, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel21, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel22, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel23, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor10, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor11, 1, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor12, 1, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraTextEditor13, 1, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel24, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel25, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.UltraFormattedLinkLabel26, 0, 8)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 10
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(319, 202)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'UltraFormattedLinkLabel19
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel19.Appearance = Appearance55
        Me.UltraFormattedLinkLabel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel19.Location = New System.Drawing.Point(3, 4)
        Me.UltraFormattedLinkLabel19.Name = "UltraFormattedLinkLabel19"
        Me.UltraFormattedLinkLabel19.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel19.TabIndex = 0
        Me.UltraFormattedLinkLabel19.TabStop = True
        Me.UltraFormattedLinkLabel19.Value = "Email server"
        '
        'UltraTextEditor6
        '
        Me.UltraTextEditor6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor6.Location = New System.Drawing.Point(103, 4)
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor6.TabIndex = 1
        '
        'UltraTextEditor7
        '
        Me.UltraTextEditor7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor7.Location = New System.Drawing.Point(103, 29)
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        Me.UltraTextEditor7.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor7.TabIndex = 1
        '
        'UltraTextEditor8
        '
        Me.UltraTextEditor8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor8.Location = New System.Drawing.Point(103, 54)
        Me.UltraTextEditor8.Name = "UltraTextEditor8"
        Me.UltraTextEditor8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.UltraTextEditor8.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor8.TabIndex = 1
        '
        'UltraTextEditor9
        '
        Me.UltraTextEditor9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor9.Location = New System.Drawing.Point(103, 79)
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        Me.UltraTextEditor9.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor9.TabIndex = 1
        '
        'UltraFormattedLinkLabel20
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel20.Appearance = Appearance56
        Me.UltraFormattedLinkLabel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel20.Location = New System.Drawing.Point(3, 29)
        Me.UltraFormattedLinkLabel20.Name = "UltraFormattedLinkLabel20"
        Me.UltraFormattedLinkLabel20.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel20.TabIndex = 0
        Me.UltraFormattedLinkLabel20.TabStop = True
        Me.UltraFormattedLinkLabel20.Value = "User name"
        '
        'UltraFormattedLinkLabel21
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel21.Appearance = Appearance57
        Me.UltraFormattedLinkLabel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel21.Location = New System.Drawing.Point(3, 54)
        Me.UltraFormattedLinkLabel21.Name = "UltraFormattedLinkLabel21"
        Me.UltraFormattedLinkLabel21.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel21.TabIndex = 0
        Me.UltraFormattedLinkLabel21.TabStop = True
        Me.UltraFormattedLinkLabel21.Value = "Password"
        '
        'UltraFormattedLinkLabel22
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel22.Appearance = Appearance58
        Me.UltraFormattedLinkLabel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel22.Location = New System.Drawing.Point(3, 79)
        Me.UltraFormattedLinkLabel22.Name = "UltraFormattedLinkLabel22"
        Me.UltraFormattedLinkLabel22.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel22.TabIndex = 0
        Me.UltraFormattedLinkLabel22.TabStop = True
        Me.UltraFormattedLinkLabel22.Value = "From email"
        '
        'UltraFormattedLinkLabel23
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel23.Appearance = Appearance59
        Me.UltraFormattedLinkLabel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel23.Location = New System.Drawing.Point(3, 104)
        Me.UltraFormattedLinkLabel23.Name = "UltraFormattedLinkLabel23"
        Me.UltraFormattedLinkLabel23.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel23.TabIndex = 0
        Me.UltraFormattedLinkLabel23.TabStop = True
        Me.UltraFormattedLinkLabel23.Value = "From display name"
        '
        'UltraTextEditor10
        '
        Me.UltraTextEditor10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor10.Location = New System.Drawing.Point(103, 104)
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        Me.UltraTextEditor10.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor10.TabIndex = 1
        '
        'UltraTextEditor11
        '
        Me.UltraTextEditor11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor11.Location = New System.Drawing.Point(103, 129)
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        Me.UltraTextEditor11.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor11.TabIndex = 1
        '
        'UltraTextEditor12
        '
        Me.UltraTextEditor12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor12.Location = New System.Drawing.Point(103, 154)
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        Me.UltraTextEditor12.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor12.TabIndex = 1
        '
        'UltraTextEditor13
        '
        Me.UltraTextEditor13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor13.Location = New System.Drawing.Point(103, 179)
        Me.UltraTextEditor13.Name = "UltraTextEditor13"
        Me.UltraTextEditor13.Size = New System.Drawing.Size(213, 21)
        Me.UltraTextEditor13.TabIndex = 1
        '
        'UltraFormattedLinkLabel24
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel24.Appearance = Appearance60
        Me.UltraFormattedLinkLabel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel24.Location = New System.Drawing.Point(3, 129)
        Me.UltraFormattedLinkLabel24.Name = "UltraFormattedLinkLabel24"
        Me.UltraFormattedLinkLabel24.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel24.TabIndex = 0
        Me.UltraFormattedLinkLabel24.TabStop = True
        Me.UltraFormattedLinkLabel24.Value = "Base URL"
        '
        'UltraFormattedLinkLabel25
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel25.Appearance = Appearance61
        Me.UltraFormattedLinkLabel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel25.Location = New System.Drawing.Point(3, 154)
        Me.UltraFormattedLinkLabel25.Name = "UltraFormattedLinkLabel25"
        Me.UltraFormattedLinkLabel25.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel25.TabIndex = 0
        Me.UltraFormattedLinkLabel25.TabStop = True
        Me.UltraFormattedLinkLabel25.Value = "1st document"
        '
        'UltraFormattedLinkLabel26
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel26.Appearance = Appearance62
        Me.UltraFormattedLinkLabel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel26.Location = New System.Drawing.Point(3, 179)
        Me.UltraFormattedLinkLabel26.Name = "UltraFormattedLinkLabel26"
        Me.UltraFormattedLinkLabel26.Size = New System.Drawing.Size(94, 19)
        Me.UltraFormattedLinkLabel26.TabIndex = 0
        Me.UltraFormattedLinkLabel26.TabStop = True
        Me.UltraFormattedLinkLabel26.Value = "2nd document"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl1.Size = New System.Drawing.Size(200, 100)
        Me.UltraTabControl1.TabIndex = 0
        '
        'OptionsForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(422, 387)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "options.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.ProgramOptionsTabPage.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TipsAtStartupGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TipsAtStartupGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.ShowTipsAtStartupCheckEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        CType(Me.AutoSaveCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoSaveIntervalNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpdatesGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UpdatesGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        CType(Me.AutomaticallyCheckForUpdatesCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.ColorSchemeComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileTypeDefaultsTabPage.ResumeLayout(False)
        Me.ImportOptionsTableLayoutPanel.ResumeLayout(False)
        CType(Me.DragDropGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DragDropGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        CType(Me.DragAllFilesCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongBookDefaultsTabPage.ResumeLayout(False)
        Me.DefaultsTableLayoutPanel.ResumeLayout(False)
        CType(Me.SongBookDefaultsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongBookDefaultsGroupBox.ResumeLayout(False)
        Me.SongBookDefaultsTableLayoutPanel.ResumeLayout(False)
        Me.SongBookDefaultsTableLayoutPanel.PerformLayout()
        CType(Me.SongBookTitleTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultSongBookStyleComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongBookSubTitleTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportDefaultsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImportDefaultsGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.NoAlbumTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoDiscTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoArtistTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoSongTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoSongsTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GridsUltraGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridsUltraGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.MainTableLayoutPanel.ResumeLayout(False)
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.DataFileTableLayoutPanel.ResumeLayout(False)
        CType(Me.DataFileGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataFileGroupBox.ResumeLayout(False)
        Me.DataFileSubTableLayoutPanel.ResumeLayout(False)
        Me.DataFileSubTableLayoutPanel.PerformLayout()
        CType(Me.FileNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerPathTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.EmailSettingsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmailSettingsGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.EmailServerTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailUserNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailPasswordTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromEmailTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDisplayNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailBaseUrlTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryAttachmentTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryAttachmentTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainUltraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainUltraTabControl.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
