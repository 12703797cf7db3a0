<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FileNameMaskAdvancedEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim FileNameMaskUltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Path and file name of one of the songs to import (Used to test your file name ma" & _
                "sk below)", Infragistics.Win.ToolTipImage.Info, "Test Song File Name", Infragistics.Win.DefaultableBoolean.[Default])
        Dim FileNameMaskUltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Browse for a song to test your file name mask", Infragistics.Win.ToolTipImage.Info, "Browse", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FileNameMaskUltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Artist name as extracted during the above test", Infragistics.Win.ToolTipImage.Info, "Artist Test Output", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FileNameMaskUltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Song title as extracted during the above test", Infragistics.Win.ToolTipImage.Info, "Title Test Output", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FileNameMaskUltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Track number as extracted during the above test", Infragistics.Win.ToolTipImage.Info, "Track Number Test Output", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FileNameMaskUltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Album name as extracted during the above test", Infragistics.Win.ToolTipImage.Info, "Album Test Output", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FileNameMaskUltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Disc # as extracted during the above test", Infragistics.Win.ToolTipImage.Info, "Disc # Test Output", Infragistics.Win.DefaultableBoolean.[Default])
        Dim FileNameMaskUltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Test the above song file by applying the above file name mask and displaying the " & _
                "extracted information below", Infragistics.Win.ToolTipImage.Info, "Test File Name Mask with Selected Song File", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TestSongFileOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.errorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TestSongFileTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.FileNameMaskUltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton
        Me.TestArtistLabel = New Infragistics.Win.Misc.UltraLabel
        Me.TestTitleLabel = New Infragistics.Win.Misc.UltraLabel
        Me.TestTrackLabel = New Infragistics.Win.Misc.UltraLabel
        Me.TestAlbumLabel = New Infragistics.Win.Misc.UltraLabel
        Me.TestDiscLabel = New Infragistics.Win.Misc.UltraLabel
        Me.TestButton = New Infragistics.Win.Misc.UltraButton
        Me.mainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.InputFileNameMaskEditor = New SyviRix.FileProcessing.FileNameMaskEditor
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TestSongFileTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainTableLayoutPanel.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TestSongFileOpenFileDialog
        '
        Me.TestSongFileOpenFileDialog.DefaultExt = "mp3"
        Me.TestSongFileOpenFileDialog.Filter = "Importable Files|*.bin; *.zip;*.cdg;*.mcg; *.mp3; *.wma; *.wav"
        Me.TestSongFileOpenFileDialog.Title = "Select a File to Test Against Your File Name Template"
        '
        'errorProvider
        '
        Me.errorProvider.ContainerControl = Me
        '
        'TestSongFileTextBox
        '
        Me.TestSongFileTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.errorProvider.SetIconPadding(Me.TestSongFileTextBox, -18)
        Me.TestSongFileTextBox.Location = New System.Drawing.Point(3, 4)
        Me.TestSongFileTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.TestSongFileTextBox.Name = "TestSongFileTextBox"
        Me.TestSongFileTextBox.Size = New System.Drawing.Size(320, 21)
        Me.TestSongFileTextBox.TabIndex = 0
        FileNameMaskUltraToolTipInfo1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo1.ToolTipText = "Path and file name of one of the songs to import (Used to test your file name ma" & _
            "sk below)"
        FileNameMaskUltraToolTipInfo1.ToolTipTitle = "Test Song File Name"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestSongFileTextBox, FileNameMaskUltraToolTipInfo1)
        Me.FileNameMaskUltraToolTipManager.ContainingControl = Me
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(329, 3)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(3, 3, 3, 4)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 23)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "&Browse"
        FileNameMaskUltraToolTipInfo2.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo2.ToolTipText = "Browse for a song to test your file name mask"
        FileNameMaskUltraToolTipInfo2.ToolTipTitle = "Browse"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.BrowseButton, FileNameMaskUltraToolTipInfo2)
        '
        'TestArtistLabel
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.TestArtistLabel.Appearance = Appearance1
        Me.TestArtistLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestArtistLabel.Location = New System.Drawing.Point(56, 3)
        Me.TestArtistLabel.Name = "TestArtistLabel"
        Me.TestArtistLabel.Size = New System.Drawing.Size(342, 19)
        Me.TestArtistLabel.TabIndex = 1
        Me.TestArtistLabel.Text = "(Not Yet Tested)"
        FileNameMaskUltraToolTipInfo3.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo3.ToolTipText = "Artist name as extracted during the above test"
        FileNameMaskUltraToolTipInfo3.ToolTipTitle = "Artist Test Output"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestArtistLabel, FileNameMaskUltraToolTipInfo3)
        '
        'TestTitleLabel
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.TestTitleLabel.Appearance = Appearance2
        Me.TestTitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestTitleLabel.Location = New System.Drawing.Point(56, 28)
        Me.TestTitleLabel.Name = "TestTitleLabel"
        Me.TestTitleLabel.Size = New System.Drawing.Size(342, 19)
        Me.TestTitleLabel.TabIndex = 3
        Me.TestTitleLabel.Text = "(Not Yet Tested)"
        FileNameMaskUltraToolTipInfo4.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo4.ToolTipText = "Song title as extracted during the above test"
        FileNameMaskUltraToolTipInfo4.ToolTipTitle = "Title Test Output"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestTitleLabel, FileNameMaskUltraToolTipInfo4)
        '
        'TestTrackLabel
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.TestTrackLabel.Appearance = Appearance3
        Me.TestTrackLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestTrackLabel.Location = New System.Drawing.Point(56, 53)
        Me.TestTrackLabel.Name = "TestTrackLabel"
        Me.TestTrackLabel.Size = New System.Drawing.Size(342, 19)
        Me.TestTrackLabel.TabIndex = 5
        Me.TestTrackLabel.Text = "(Not Yet Tested)"
        FileNameMaskUltraToolTipInfo5.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo5.ToolTipText = "Track number as extracted during the above test"
        FileNameMaskUltraToolTipInfo5.ToolTipTitle = "Track Number Test Output"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestTrackLabel, FileNameMaskUltraToolTipInfo5)
        '
        'TestAlbumLabel
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.TestAlbumLabel.Appearance = Appearance4
        Me.TestAlbumLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestAlbumLabel.Location = New System.Drawing.Point(56, 78)
        Me.TestAlbumLabel.Name = "TestAlbumLabel"
        Me.TestAlbumLabel.Size = New System.Drawing.Size(342, 19)
        Me.TestAlbumLabel.TabIndex = 7
        Me.TestAlbumLabel.Text = "(Not Yet Tested)"
        FileNameMaskUltraToolTipInfo6.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo6.ToolTipText = "Album name as extracted during the above test"
        FileNameMaskUltraToolTipInfo6.ToolTipTitle = "Album Test Output"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestAlbumLabel, FileNameMaskUltraToolTipInfo6)
        '
        'TestDiscLabel
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.TestDiscLabel.Appearance = Appearance5
        Me.TestDiscLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestDiscLabel.Location = New System.Drawing.Point(56, 103)
        Me.TestDiscLabel.Name = "TestDiscLabel"
        Me.TestDiscLabel.Size = New System.Drawing.Size(342, 19)
        Me.TestDiscLabel.TabIndex = 9
        Me.TestDiscLabel.Text = "(Not Yet Tested)"
        FileNameMaskUltraToolTipInfo7.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo7.ToolTipText = "Disc # as extracted during the above test"
        FileNameMaskUltraToolTipInfo7.ToolTipTitle = "Disc # Test Output"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestDiscLabel, FileNameMaskUltraToolTipInfo7)
        '
        'TestButton
        '
        Me.TestButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TestButton.Location = New System.Drawing.Point(3, 58)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(407, 24)
        Me.TestButton.TabIndex = 1
        Me.TestButton.Text = "Test File Name Template with Selected Song File"
        FileNameMaskUltraToolTipInfo8.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        FileNameMaskUltraToolTipInfo8.ToolTipText = "Test the above song file by applying the above file name mask and displaying the " & _
            "extracted information below"
        FileNameMaskUltraToolTipInfo8.ToolTipTitle = "Test File Name Mask with Selected Song File"
        Me.FileNameMaskUltraToolTipManager.SetUltraToolTip(Me.TestButton, FileNameMaskUltraToolTipInfo8)
        '
        'mainTableLayoutPanel
        '
        Me.mainTableLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.mainTableLayoutPanel.ColumnCount = 1
        Me.mainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.mainTableLayoutPanel.Controls.Add(Me.UltraGroupBox1, 0, 1)
        Me.mainTableLayoutPanel.Controls.Add(Me.InputFileNameMaskEditor, 0, 0)
        Me.mainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.mainTableLayoutPanel.Name = "mainTableLayoutPanel"
        Me.mainTableLayoutPanel.RowCount = 4
        Me.mainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.mainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 260.0!))
        Me.mainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.mainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.mainTableLayoutPanel.Size = New System.Drawing.Size(425, 373)
        Me.mainTableLayoutPanel.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 113)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(419, 254)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "Test File Name Template with a File from your Collection"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.UltraGroupBox3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraGroupBox4, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TestButton, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(413, 235)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.TableLayoutPanel4)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(407, 49)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.Text = "Select a Test Song File"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TestSongFileTextBox, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BrowseButton, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(401, 30)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.TableLayoutPanel5)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 88)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(407, 144)
        Me.UltraGroupBox4.TabIndex = 2
        Me.UltraGroupBox4.Text = "Test Output (How the test song will import with the above file name template)"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.28502!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 86.71497!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TestArtistLabel, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraLabel3, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraLabel5, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.UltraLabel6, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.TestTitleLabel, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.TestTrackLabel, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TestAlbumLabel, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.TestDiscLabel, 1, 4)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(401, 125)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(47, 19)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Artist:"
        '
        'UltraLabel3
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 28)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(47, 19)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Title:"
        '
        'UltraLabel4
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance8
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 53)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(47, 19)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Track:"
        '
        'UltraLabel5
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance9
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 78)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(47, 19)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Album:"
        '
        'UltraLabel6
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(3, 103)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(47, 19)
        Me.UltraLabel6.TabIndex = 8
        Me.UltraLabel6.Text = "Disk #:"
        '
        'InputFileNameMaskEditor
        '
        Me.InputFileNameMaskEditor.ControlPurpose = SyviRix.FileProcessing.FileNameMaskEditor.Purpose.CreateInputFileNameMask
        Me.InputFileNameMaskEditor.FileNameMaskString = ""
        Me.InputFileNameMaskEditor.Location = New System.Drawing.Point(3, 3)
        Me.InputFileNameMaskEditor.Name = "InputFileNameMaskEditor"
        Me.InputFileNameMaskEditor.Size = New System.Drawing.Size(419, 104)
        Me.InputFileNameMaskEditor.TabIndex = 0
        '
        'FileNameMaskAdvancedEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mainTableLayoutPanel)
        Me.Name = "FileNameMaskAdvancedEditor"
        Me.Size = New System.Drawing.Size(425, 373)
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TestSongFileTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainTableLayoutPanel.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TestSongFileOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents errorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents mainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TestSongFileTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FileNameMaskUltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TestArtistLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TestTitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TestTrackLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TestAlbumLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TestDiscLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TestButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents InputFileNameMaskEditor As SyviRix.FileProcessing.FileNameMaskEditor

End Class
