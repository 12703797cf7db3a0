<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileNameMaskGenerator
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
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo11 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo12 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "Examples", Infragistics.Win.DefaultableBoolean.[Default])
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileNameMaskGenerator))
        Dim UltraToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo15 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo16 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo17 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo18 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo19 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "Template Preview", Infragistics.Win.DefaultableBoolean.[Default])
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DetermineSongDataGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.DetermineDataTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.TrackNumberComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IsTrackNumberPresentCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IgnoreAlbumCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.AlbumComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IsAlbumPresentCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IgnoreTitleCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.TitleComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IsTitlePresentCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IgnoreArtistCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IsArtistPresentCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ArtistComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel2 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel3 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel4 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.InstructionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.IntroductionLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.SelectFileGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.SelectFileTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.SongFileNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton
        Me.DetermineOtherDataGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.DataToIgnoreTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.IgnoreData2ComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IgnoreData1ComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IgnoreData2CheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IgnoreData1CheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.VerifyFileNameTemplateGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.FileNameMaskPreviewTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.FileNameTemplatePreviewTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ExampleSongFileOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainTableLayoutPanel.SuspendLayout()
        CType(Me.DetermineSongDataGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetermineSongDataGroupBox.SuspendLayout()
        Me.DetermineDataTableLayoutPanel.SuspendLayout()
        CType(Me.TrackNumberComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlbumComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArtistComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InstructionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InstructionsGroupBox.SuspendLayout()
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectFileGroupBox.SuspendLayout()
        Me.SelectFileTableLayoutPanel.SuspendLayout()
        CType(Me.SongFileNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetermineOtherDataGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetermineOtherDataGroupBox.SuspendLayout()
        Me.DataToIgnoreTableLayoutPanel.SuspendLayout()
        CType(Me.IgnoreData2ComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IgnoreData1ComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VerifyFileNameTemplateGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VerifyFileNameTemplateGroupBox.SuspendLayout()
        Me.FileNameMaskPreviewTableLayoutPanel.SuspendLayout()
        CType(Me.FileNameTemplatePreviewTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.DetermineSongDataGroupBox, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.InstructionsGroupBox, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.SelectFileGroupBox, 0, 1)
        Me.MainTableLayoutPanel.Controls.Add(Me.DetermineOtherDataGroupBox, 0, 3)
        Me.MainTableLayoutPanel.Controls.Add(Me.VerifyFileNameTemplateGroupBox, 0, 4)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 6
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 148.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(425, 379)
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'DetermineSongDataGroupBox
        '
        Me.DetermineSongDataGroupBox.Controls.Add(Me.DetermineDataTableLayoutPanel)
        Me.DetermineSongDataGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetermineSongDataGroupBox.Location = New System.Drawing.Point(3, 117)
        Me.DetermineSongDataGroupBox.Name = "DetermineSongDataGroupBox"
        Me.DetermineSongDataGroupBox.Size = New System.Drawing.Size(419, 142)
        Me.DetermineSongDataGroupBox.TabIndex = 2
        Me.DetermineSongDataGroupBox.Text = "Step 2 - Determine what song data is present in the song file name"
        '
        'DetermineDataTableLayoutPanel
        '
        Me.DetermineDataTableLayoutPanel.ColumnCount = 4
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.TrackNumberComboEditor, 2, 3)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IsTrackNumberPresentCheckEditor, 1, 3)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IgnoreAlbumCheckEditor, 3, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.AlbumComboEditor, 2, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IsAlbumPresentCheckEditor, 1, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IgnoreTitleCheckEditor, 3, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.TitleComboEditor, 2, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IsTitlePresentCheckEditor, 1, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IgnoreArtistCheckEditor, 3, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IsArtistPresentCheckEditor, 1, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.ArtistComboEditor, 2, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel1, 0, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel2, 0, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel3, 0, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel4, 0, 3)
        Me.DetermineDataTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetermineDataTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.DetermineDataTableLayoutPanel.Name = "DetermineDataTableLayoutPanel"
        Me.DetermineDataTableLayoutPanel.RowCount = 4
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.Size = New System.Drawing.Size(413, 123)
        Me.DetermineDataTableLayoutPanel.TabIndex = 0
        '
        'TrackNumberComboEditor
        '
        Me.TrackNumberComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.TrackNumberComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.TrackNumberComboEditor, -35)
        Me.TrackNumberComboEditor.Location = New System.Drawing.Point(163, 97)
        Me.TrackNumberComboEditor.Margin = New System.Windows.Forms.Padding(3, 4, 94, 3)
        Me.TrackNumberComboEditor.Name = "TrackNumberComboEditor"
        Me.TrackNumberComboEditor.Size = New System.Drawing.Size(90, 21)
        Me.TrackNumberComboEditor.TabIndex = 14
        UltraToolTipInfo1.ToolTipTextFormatted = "Enterthe EXACT text in the above file name that represents the <span style=""font-weight:bold;"">track number<span style=""font-weight:normal;""> for this song file</span></span>."
        Me.ToolTipManager.SetUltraToolTip(Me.TrackNumberComboEditor, UltraToolTipInfo1)
        '
        'IsTrackNumberPresentCheckEditor
        '
        Me.IsTrackNumberPresentCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IsTrackNumberPresentCheckEditor.Location = New System.Drawing.Point(71, 96)
        Me.IsTrackNumberPresentCheckEditor.Name = "IsTrackNumberPresentCheckEditor"
        Me.IsTrackNumberPresentCheckEditor.Size = New System.Drawing.Size(86, 25)
        Me.IsTrackNumberPresentCheckEditor.TabIndex = 13
        Me.IsTrackNumberPresentCheckEditor.Text = "In file name?"
        UltraToolTipInfo2.ToolTipTextFormatted = "Is the <span style=""font-weight:bold;"">track number</span> present in the file nam" & _
            "e shown above?&edsp;&edsp;(Check this box if it is present, even if you do not w" & _
            "ish to import it)."
        Me.ToolTipManager.SetUltraToolTip(Me.IsTrackNumberPresentCheckEditor, UltraToolTipInfo2)
        '
        'IgnoreAlbumCheckEditor
        '
        Me.IgnoreAlbumCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreAlbumCheckEditor.Location = New System.Drawing.Point(350, 65)
        Me.IgnoreAlbumCheckEditor.Name = "IgnoreAlbumCheckEditor"
        Me.IgnoreAlbumCheckEditor.Size = New System.Drawing.Size(60, 25)
        Me.IgnoreAlbumCheckEditor.TabIndex = 11
        Me.IgnoreAlbumCheckEditor.Text = "Ignore?"
        UltraToolTipInfo3.ToolTipTextFormatted = "Check this box to ignore the <span style=""font-weight:bold;"">album name</span> du" & _
            "ring the import.&edsp;"
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreAlbumCheckEditor, UltraToolTipInfo3)
        '
        'AlbumComboEditor
        '
        Me.AlbumComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.AlbumComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.AlbumComboEditor, -35)
        Me.AlbumComboEditor.Location = New System.Drawing.Point(163, 66)
        Me.AlbumComboEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.AlbumComboEditor.Name = "AlbumComboEditor"
        Me.AlbumComboEditor.Size = New System.Drawing.Size(181, 21)
        Me.AlbumComboEditor.TabIndex = 10
        UltraToolTipInfo4.ToolTipTextFormatted = "Enterthe EXACT text in the above file name that represents the <span style=""font-weight:bold;"">album name<span style=""font-weight:normal;""> for this song file</span></span>."
        Me.ToolTipManager.SetUltraToolTip(Me.AlbumComboEditor, UltraToolTipInfo4)
        '
        'IsAlbumPresentCheckEditor
        '
        Me.IsAlbumPresentCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IsAlbumPresentCheckEditor.Location = New System.Drawing.Point(71, 65)
        Me.IsAlbumPresentCheckEditor.Name = "IsAlbumPresentCheckEditor"
        Me.IsAlbumPresentCheckEditor.Size = New System.Drawing.Size(86, 25)
        Me.IsAlbumPresentCheckEditor.TabIndex = 9
        Me.IsAlbumPresentCheckEditor.Text = "In file name?"
        UltraToolTipInfo5.ToolTipTextFormatted = "Is the <span style=""font-weight:bold;"">album name</span> present in the file name " & _
            "shown above?&edsp;&edsp;(Check this box if it is present, even if you do not wi" & _
            "sh to import it)."
        Me.ToolTipManager.SetUltraToolTip(Me.IsAlbumPresentCheckEditor, UltraToolTipInfo5)
        '
        'IgnoreTitleCheckEditor
        '
        Me.IgnoreTitleCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreTitleCheckEditor.Location = New System.Drawing.Point(350, 34)
        Me.IgnoreTitleCheckEditor.Name = "IgnoreTitleCheckEditor"
        Me.IgnoreTitleCheckEditor.Size = New System.Drawing.Size(60, 25)
        Me.IgnoreTitleCheckEditor.TabIndex = 7
        Me.IgnoreTitleCheckEditor.Text = "Ignore?"
        UltraToolTipInfo6.ToolTipTextFormatted = "Check this box to ignore the <span style=""font-weight:bold;"">song title</span> du" & _
            "ring the import. <span style=""font-weight:normal;"">(NOT recommended)</span>"
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreTitleCheckEditor, UltraToolTipInfo6)
        '
        'TitleComboEditor
        '
        Me.TitleComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.TitleComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.TitleComboEditor, -35)
        Me.TitleComboEditor.Location = New System.Drawing.Point(163, 35)
        Me.TitleComboEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.TitleComboEditor.Name = "TitleComboEditor"
        Me.TitleComboEditor.Size = New System.Drawing.Size(181, 21)
        Me.TitleComboEditor.TabIndex = 6
        UltraToolTipInfo7.ToolTipTextFormatted = "Enterthe EXACT text in the above file name that represents the <span style=""font-weight:bold;"">song title<span style=""font-weight:normal;""> for this song file</span></span>."
        Me.ToolTipManager.SetUltraToolTip(Me.TitleComboEditor, UltraToolTipInfo7)
        '
        'IsTitlePresentCheckEditor
        '
        Me.IsTitlePresentCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IsTitlePresentCheckEditor.Location = New System.Drawing.Point(71, 34)
        Me.IsTitlePresentCheckEditor.Name = "IsTitlePresentCheckEditor"
        Me.IsTitlePresentCheckEditor.Size = New System.Drawing.Size(86, 25)
        Me.IsTitlePresentCheckEditor.TabIndex = 5
        Me.IsTitlePresentCheckEditor.Text = "In file name?"
        UltraToolTipInfo8.ToolTipTextFormatted = "Is the <span style=""font-weight:bold;"">song title</span> present in the file name" & _
            " shown above?&edsp;&edsp;(Check this box if it is present, even if you do not wi" & _
            "sh to import it)."
        Me.ToolTipManager.SetUltraToolTip(Me.IsTitlePresentCheckEditor, UltraToolTipInfo8)
        '
        'IgnoreArtistCheckEditor
        '
        Me.IgnoreArtistCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreArtistCheckEditor.Location = New System.Drawing.Point(350, 3)
        Me.IgnoreArtistCheckEditor.Name = "IgnoreArtistCheckEditor"
        Me.IgnoreArtistCheckEditor.Size = New System.Drawing.Size(60, 25)
        Me.IgnoreArtistCheckEditor.TabIndex = 3
        Me.IgnoreArtistCheckEditor.Text = "Ignore?"
        UltraToolTipInfo9.ToolTipTextFormatted = "Check this box to ignore the <span style=""font-weight:bold;"">artist</span> during" & _
            " the import. <span style=""font-weight:normal;"">(NOT recommended)</span>"
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreArtistCheckEditor, UltraToolTipInfo9)
        '
        'IsArtistPresentCheckEditor
        '
        Me.IsArtistPresentCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IsArtistPresentCheckEditor.Location = New System.Drawing.Point(71, 3)
        Me.IsArtistPresentCheckEditor.Name = "IsArtistPresentCheckEditor"
        Me.IsArtistPresentCheckEditor.Size = New System.Drawing.Size(86, 25)
        Me.IsArtistPresentCheckEditor.TabIndex = 1
        Me.IsArtistPresentCheckEditor.Text = "In file name?"
        UltraToolTipInfo10.ToolTipTextFormatted = "Is the <span style=""font-weight:bold;"">artist</span> present in the file name sho" & _
            "wn above?&edsp;&edsp;(Check this box if it is present, even if you do not wish t" & _
            "o import it)."
        Me.ToolTipManager.SetUltraToolTip(Me.IsArtistPresentCheckEditor, UltraToolTipInfo10)
        '
        'ArtistComboEditor
        '
        Me.ArtistComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.ArtistComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.ArtistComboEditor, -35)
        Me.ArtistComboEditor.Location = New System.Drawing.Point(163, 4)
        Me.ArtistComboEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.ArtistComboEditor.Name = "ArtistComboEditor"
        Me.ArtistComboEditor.Size = New System.Drawing.Size(181, 21)
        Me.ArtistComboEditor.TabIndex = 2
        UltraToolTipInfo11.ToolTipTextFormatted = "Enterthe EXACT text in the above file name that represents the <span style=""font-weight:bold;"">artist<span style=""font-weight:normal;""> for this song file</span></span>."
        Me.ToolTipManager.SetUltraToolTip(Me.ArtistComboEditor, UltraToolTipInfo11)
        '
        'UltraFormattedLinkLabel1
        '
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Microsoft Sans Serif"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.FontData.StrikeoutAsString = "False"
        Appearance3.FontData.UnderlineAsString = "False"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel1.Appearance = Appearance3
        Me.UltraFormattedLinkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraFormattedLinkLabel1.Name = "UltraFormattedLinkLabel1"
        Me.UltraFormattedLinkLabel1.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel1.TabIndex = 0
        Me.UltraFormattedLinkLabel1.TabStop = True
        Me.UltraFormattedLinkLabel1.Value = "<span style=""font-weight:bold;"">Artist</span>"
        '
        'UltraFormattedLinkLabel2
        '
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.FontData.Name = "Microsoft Sans Serif"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.FontData.StrikeoutAsString = "False"
        Appearance4.FontData.UnderlineAsString = "False"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel2.Appearance = Appearance4
        Me.UltraFormattedLinkLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel2.Location = New System.Drawing.Point(3, 34)
        Me.UltraFormattedLinkLabel2.Name = "UltraFormattedLinkLabel2"
        Me.UltraFormattedLinkLabel2.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel2.TabIndex = 4
        Me.UltraFormattedLinkLabel2.TabStop = True
        Me.UltraFormattedLinkLabel2.Value = "<span style=""font-weight:bold;"">Song Title</span>"
        '
        'UltraFormattedLinkLabel3
        '
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.FontData.Name = "Microsoft Sans Serif"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.FontData.StrikeoutAsString = "False"
        Appearance5.FontData.UnderlineAsString = "False"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel3.Appearance = Appearance5
        Me.UltraFormattedLinkLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel3.Location = New System.Drawing.Point(3, 65)
        Me.UltraFormattedLinkLabel3.Name = "UltraFormattedLinkLabel3"
        Me.UltraFormattedLinkLabel3.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel3.TabIndex = 8
        Me.UltraFormattedLinkLabel3.TabStop = True
        Me.UltraFormattedLinkLabel3.Value = "<span style=""font-weight:bold;"">Album</span>"
        '
        'UltraFormattedLinkLabel4
        '
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.FontData.Name = "Microsoft Sans Serif"
        Appearance2.FontData.SizeInPoints = 8.25!
        Appearance2.FontData.StrikeoutAsString = "False"
        Appearance2.FontData.UnderlineAsString = "False"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel4.Appearance = Appearance2
        Me.UltraFormattedLinkLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel4.Location = New System.Drawing.Point(3, 96)
        Me.UltraFormattedLinkLabel4.Name = "UltraFormattedLinkLabel4"
        Me.UltraFormattedLinkLabel4.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel4.TabIndex = 12
        Me.UltraFormattedLinkLabel4.TabStop = True
        Me.UltraFormattedLinkLabel4.Value = "<span style=""font-weight:bold;"">Track #</span>"
        '
        'InstructionsGroupBox
        '
        Me.InstructionsGroupBox.Controls.Add(Me.IntroductionLabel)
        Me.InstructionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InstructionsGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.InstructionsGroupBox.Name = "InstructionsGroupBox"
        Me.InstructionsGroupBox.Size = New System.Drawing.Size(419, 51)
        Me.InstructionsGroupBox.TabIndex = 0
        Me.InstructionsGroupBox.Text = "Introduction"
        '
        'IntroductionLabel
        '
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.FontData.Name = "Microsoft Sans Serif"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.FontData.StrikeoutAsString = "False"
        Appearance1.FontData.UnderlineAsString = "False"
        Me.IntroductionLabel.Appearance = Appearance1
        Me.IntroductionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IntroductionLabel.Location = New System.Drawing.Point(3, 16)
        Me.IntroductionLabel.Name = "IntroductionLabel"
        Me.IntroductionLabel.Size = New System.Drawing.Size(413, 32)
        Me.IntroductionLabel.TabIndex = 0
        Me.IntroductionLabel.TabStop = True
        UltraToolTipInfo12.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo12.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo12.ToolTipTextFormatted")
        UltraToolTipInfo12.ToolTipTitle = "Examples"
        Me.ToolTipManager.SetUltraToolTip(Me.IntroductionLabel, UltraToolTipInfo12)
        Me.IntroductionLabel.Value = "The steps below will determine how the song files you intend to import are named." & _
            "&edsp;&edsp;&edsp;This will ensure a proper and complete import of your song dat" & _
            "a."
        '
        'SelectFileGroupBox
        '
        Me.SelectFileGroupBox.Controls.Add(Me.SelectFileTableLayoutPanel)
        Me.SelectFileGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectFileGroupBox.Location = New System.Drawing.Point(3, 60)
        Me.SelectFileGroupBox.Name = "SelectFileGroupBox"
        Me.SelectFileGroupBox.Size = New System.Drawing.Size(419, 51)
        Me.SelectFileGroupBox.TabIndex = 1
        Me.SelectFileGroupBox.Text = "Step 1 - Browse to any one of the song files you wish to import"
        '
        'SelectFileTableLayoutPanel
        '
        Me.SelectFileTableLayoutPanel.ColumnCount = 2
        Me.SelectFileTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SelectFileTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.SelectFileTableLayoutPanel.Controls.Add(Me.SongFileNameTextEditor, 0, 0)
        Me.SelectFileTableLayoutPanel.Controls.Add(Me.BrowseButton, 1, 0)
        Me.SelectFileTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectFileTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.SelectFileTableLayoutPanel.Name = "SelectFileTableLayoutPanel"
        Me.SelectFileTableLayoutPanel.RowCount = 1
        Me.SelectFileTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SelectFileTableLayoutPanel.Size = New System.Drawing.Size(413, 32)
        Me.SelectFileTableLayoutPanel.TabIndex = 0
        '
        'SongFileNameTextEditor
        '
        Me.SongFileNameTextEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.SongFileNameTextEditor.Location = New System.Drawing.Point(3, 4)
        Me.SongFileNameTextEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.SongFileNameTextEditor.Name = "SongFileNameTextEditor"
        Me.SongFileNameTextEditor.ReadOnly = True
        Me.SongFileNameTextEditor.Size = New System.Drawing.Size(332, 21)
        Me.SongFileNameTextEditor.TabIndex = 0
        UltraToolTipInfo13.ToolTipTextFormatted = "To change this click the <span style=""font-weight:bold;"">Browse</span> button.&ed" & _
            "sp;&edsp;(This can not be edited directly)"
        Me.ToolTipManager.SetUltraToolTip(Me.SongFileNameTextEditor, UltraToolTipInfo13)
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(341, 3)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 23)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "&Browse"
        UltraToolTipInfo14.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo14.ToolTipTextFormatted")
        Me.ToolTipManager.SetUltraToolTip(Me.BrowseButton, UltraToolTipInfo14)
        '
        'DetermineOtherDataGroupBox
        '
        Me.DetermineOtherDataGroupBox.Controls.Add(Me.DataToIgnoreTableLayoutPanel)
        Me.DetermineOtherDataGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetermineOtherDataGroupBox.Location = New System.Drawing.Point(3, 265)
        Me.DetermineOtherDataGroupBox.Name = "DetermineOtherDataGroupBox"
        Me.DetermineOtherDataGroupBox.Size = New System.Drawing.Size(419, 51)
        Me.DetermineOtherDataGroupBox.TabIndex = 3
        Me.DetermineOtherDataGroupBox.Text = "Step 3 - Specify if there is any data in the file name that should be ignored?"
        '
        'DataToIgnoreTableLayoutPanel
        '
        Me.DataToIgnoreTableLayoutPanel.ColumnCount = 4
        Me.DataToIgnoreTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.DataToIgnoreTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DataToIgnoreTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.DataToIgnoreTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DataToIgnoreTableLayoutPanel.Controls.Add(Me.IgnoreData2ComboEditor, 3, 0)
        Me.DataToIgnoreTableLayoutPanel.Controls.Add(Me.IgnoreData1ComboEditor, 1, 0)
        Me.DataToIgnoreTableLayoutPanel.Controls.Add(Me.IgnoreData2CheckEditor, 2, 0)
        Me.DataToIgnoreTableLayoutPanel.Controls.Add(Me.IgnoreData1CheckEditor, 0, 0)
        Me.DataToIgnoreTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataToIgnoreTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.DataToIgnoreTableLayoutPanel.Name = "DataToIgnoreTableLayoutPanel"
        Me.DataToIgnoreTableLayoutPanel.RowCount = 1
        Me.DataToIgnoreTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DataToIgnoreTableLayoutPanel.Size = New System.Drawing.Size(413, 32)
        Me.DataToIgnoreTableLayoutPanel.TabIndex = 0
        '
        'IgnoreData2ComboEditor
        '
        Me.IgnoreData2ComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.IgnoreData2ComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.IgnoreData2ComboEditor, -35)
        Me.IgnoreData2ComboEditor.Location = New System.Drawing.Point(271, 5)
        Me.IgnoreData2ComboEditor.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.IgnoreData2ComboEditor.Name = "IgnoreData2ComboEditor"
        Me.IgnoreData2ComboEditor.Size = New System.Drawing.Size(139, 21)
        Me.IgnoreData2ComboEditor.TabIndex = 3
        UltraToolTipInfo15.ToolTipTextFormatted = "Enterthe EXACT text in the above file name that represents the data to be ignored.&edsp;&edsp;(e.g. a genre, or a disc number)"
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreData2ComboEditor, UltraToolTipInfo15)
        '
        'IgnoreData1ComboEditor
        '
        Me.IgnoreData1ComboEditor.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.IgnoreData1ComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.IgnoreData1ComboEditor, -35)
        Me.IgnoreData1ComboEditor.Location = New System.Drawing.Point(65, 5)
        Me.IgnoreData1ComboEditor.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.IgnoreData1ComboEditor.Name = "IgnoreData1ComboEditor"
        Me.IgnoreData1ComboEditor.Size = New System.Drawing.Size(138, 21)
        Me.IgnoreData1ComboEditor.TabIndex = 1
        UltraToolTipInfo16.ToolTipTextFormatted = "Enterthe EXACT text in the above file name that represents the data to be ignored.&edsp;&edsp;(e.g. a genre, or a disc number)"
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreData1ComboEditor, UltraToolTipInfo16)
        '
        'IgnoreData2CheckEditor
        '
        Me.IgnoreData2CheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreData2CheckEditor.Location = New System.Drawing.Point(209, 3)
        Me.IgnoreData2CheckEditor.Name = "IgnoreData2CheckEditor"
        Me.IgnoreData2CheckEditor.Size = New System.Drawing.Size(56, 26)
        Me.IgnoreData2CheckEditor.TabIndex = 2
        Me.IgnoreData2CheckEditor.Text = "Ignore:"
        UltraToolTipInfo17.ToolTipTextFormatted = "IF there is additrional data in the above file name that cannot be imported (such as Genre or Disc Number), check this box and enter that data."
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreData2CheckEditor, UltraToolTipInfo17)
        '
        'IgnoreData1CheckEditor
        '
        Me.IgnoreData1CheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreData1CheckEditor.Location = New System.Drawing.Point(3, 3)
        Me.IgnoreData1CheckEditor.Name = "IgnoreData1CheckEditor"
        Me.IgnoreData1CheckEditor.Size = New System.Drawing.Size(56, 26)
        Me.IgnoreData1CheckEditor.TabIndex = 0
        Me.IgnoreData1CheckEditor.Text = "Ignore:"
        UltraToolTipInfo18.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo18.ToolTipTextFormatted")
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreData1CheckEditor, UltraToolTipInfo18)
        '
        'VerifyFileNameTemplateGroupBox
        '
        Me.VerifyFileNameTemplateGroupBox.Controls.Add(Me.FileNameMaskPreviewTableLayoutPanel)
        Me.VerifyFileNameTemplateGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VerifyFileNameTemplateGroupBox.Location = New System.Drawing.Point(3, 322)
        Me.VerifyFileNameTemplateGroupBox.Name = "VerifyFileNameTemplateGroupBox"
        Me.VerifyFileNameTemplateGroupBox.Size = New System.Drawing.Size(419, 51)
        Me.VerifyFileNameTemplateGroupBox.TabIndex = 4
        Me.VerifyFileNameTemplateGroupBox.Text = "Step 4 - Verify this generated file name template contains no song data"
        '
        'FileNameMaskPreviewTableLayoutPanel
        '
        Me.FileNameMaskPreviewTableLayoutPanel.ColumnCount = 1
        Me.FileNameMaskPreviewTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.FileNameMaskPreviewTableLayoutPanel.Controls.Add(Me.FileNameTemplatePreviewTextEditor, 0, 0)
        Me.FileNameMaskPreviewTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileNameMaskPreviewTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.FileNameMaskPreviewTableLayoutPanel.Name = "FileNameMaskPreviewTableLayoutPanel"
        Me.FileNameMaskPreviewTableLayoutPanel.RowCount = 1
        Me.FileNameMaskPreviewTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.FileNameMaskPreviewTableLayoutPanel.Size = New System.Drawing.Size(413, 32)
        Me.FileNameMaskPreviewTableLayoutPanel.TabIndex = 0
        '
        'FileNameTemplatePreviewTextEditor
        '
        Appearance8.FontData.Name = "Courier New"
        Me.FileNameTemplatePreviewTextEditor.Appearance = Appearance8
        Me.FileNameTemplatePreviewTextEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.FileNameTemplatePreviewTextEditor, -18)
        Me.FileNameTemplatePreviewTextEditor.Location = New System.Drawing.Point(3, 4)
        Me.FileNameTemplatePreviewTextEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.FileNameTemplatePreviewTextEditor.Name = "FileNameTemplatePreviewTextEditor"
        Me.FileNameTemplatePreviewTextEditor.ReadOnly = True
        Me.FileNameTemplatePreviewTextEditor.Size = New System.Drawing.Size(407, 21)
        Me.FileNameTemplatePreviewTextEditor.TabIndex = 0
        UltraToolTipInfo19.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo19.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo19.ToolTipTextFormatted")
        UltraToolTipInfo19.ToolTipTitle = "Template Preview"
        Me.ToolTipManager.SetUltraToolTip(Me.FileNameTemplatePreviewTextEditor, UltraToolTipInfo19)
        '
        'ToolTipManager
        '
        Me.ToolTipManager.ContainingControl = Me
        '
        'ExampleSongFileOpenFileDialog
        '
        Me.ExampleSongFileOpenFileDialog.DefaultExt = "cdg"
        Me.ExampleSongFileOpenFileDialog.Filter = "Importable Files|*.bin; *.zip;*.cdg;*.mcg; *.mp3; *.wma; *.wav"
        Me.ExampleSongFileOpenFileDialog.Title = "Select any of the files you intend to import"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'FileNameMaskGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.Name = "FileNameMaskGenerator"
        Me.Size = New System.Drawing.Size(425, 379)
        Me.MainTableLayoutPanel.ResumeLayout(False)
        CType(Me.DetermineSongDataGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetermineSongDataGroupBox.ResumeLayout(False)
        Me.DetermineDataTableLayoutPanel.ResumeLayout(False)
        Me.DetermineDataTableLayoutPanel.PerformLayout()
        CType(Me.TrackNumberComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlbumComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArtistComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InstructionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InstructionsGroupBox.ResumeLayout(False)
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectFileGroupBox.ResumeLayout(False)
        Me.SelectFileTableLayoutPanel.ResumeLayout(False)
        Me.SelectFileTableLayoutPanel.PerformLayout()
        CType(Me.SongFileNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetermineOtherDataGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetermineOtherDataGroupBox.ResumeLayout(False)
        Me.DataToIgnoreTableLayoutPanel.ResumeLayout(False)
        Me.DataToIgnoreTableLayoutPanel.PerformLayout()
        CType(Me.IgnoreData2ComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IgnoreData1ComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerifyFileNameTemplateGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VerifyFileNameTemplateGroupBox.ResumeLayout(False)
        Me.FileNameMaskPreviewTableLayoutPanel.ResumeLayout(False)
        Me.FileNameMaskPreviewTableLayoutPanel.PerformLayout()
        CType(Me.FileNameTemplatePreviewTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents InstructionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SelectFileGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SelectFileTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SongFileNameTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DetermineSongDataGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DetermineDataTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreArtistCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IsArtistPresentCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ArtistComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IgnoreAlbumCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents AlbumComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IsAlbumPresentCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IgnoreTitleCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TitleComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IsTitlePresentCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraFormattedLinkLabel1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel2 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel3 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel4 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents IsTrackNumberPresentCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents TrackNumberComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DetermineOtherDataGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DataToIgnoreTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreData2ComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IgnoreData1ComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IgnoreData2CheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IgnoreData1CheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IntroductionLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents ExampleSongFileOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents VerifyFileNameTemplateGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FileNameMaskPreviewTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FileNameTemplatePreviewTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
