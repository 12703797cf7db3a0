<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileNameMaskGuesser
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileNameMaskGuesser))
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo11 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.VerifySongDataGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.DetermineDataTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ArtistTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.IgnoreAlbumCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IgnoreTitleCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.IgnoreArtistCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel2 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel3 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraFormattedLinkLabel4 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.TableLayoutPanelButtons = New System.Windows.Forms.TableLayoutPanel
        Me.ThisIsCorrectButton = New Infragistics.Win.Misc.UltraButton
        Me.TryNextButton = New Infragistics.Win.Misc.UltraButton
        Me.StartOverButton = New Infragistics.Win.Misc.UltraButton
        Me.TitleTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.AlbumTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TrackNumberTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.InstructionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.IntroductionLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.SelectFileGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.SelectFileTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.SongFileNameTextEditor = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton
        Me.ToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ExampleSongFileOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.MainTableLayoutPanel.SuspendLayout()
        CType(Me.VerifySongDataGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VerifySongDataGroupBox.SuspendLayout()
        Me.DetermineDataTableLayoutPanel.SuspendLayout()
        CType(Me.ArtistTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanelButtons.SuspendLayout()
        CType(Me.TitleTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlbumTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackNumberTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InstructionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InstructionsGroupBox.SuspendLayout()
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectFileGroupBox.SuspendLayout()
        Me.SelectFileTableLayoutPanel.SuspendLayout()
        CType(Me.SongFileNameTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.VerifySongDataGroupBox, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.InstructionsGroupBox, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.SelectFileGroupBox, 0, 1)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 4
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(425, 299)
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'VerifySongDataGroupBox
        '
        Me.VerifySongDataGroupBox.Controls.Add(Me.DetermineDataTableLayoutPanel)
        Me.VerifySongDataGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VerifySongDataGroupBox.Location = New System.Drawing.Point(3, 117)
        Me.VerifySongDataGroupBox.Name = "VerifySongDataGroupBox"
        Me.VerifySongDataGroupBox.Size = New System.Drawing.Size(419, 179)
        Me.VerifySongDataGroupBox.TabIndex = 2
        Me.VerifySongDataGroupBox.Text = "Step 2 - Review and verify the extracted data"
        '
        'DetermineDataTableLayoutPanel
        '
        Me.DetermineDataTableLayoutPanel.ColumnCount = 3
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DetermineDataTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.ArtistTextEditor, 1, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IgnoreAlbumCheckEditor, 2, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IgnoreTitleCheckEditor, 2, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.IgnoreArtistCheckEditor, 2, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel1, 0, 0)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel2, 0, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel3, 0, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.UltraFormattedLinkLabel4, 0, 3)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.TableLayoutPanelButtons, 0, 4)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.TitleTextEditor, 1, 1)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.AlbumTextEditor, 1, 2)
        Me.DetermineDataTableLayoutPanel.Controls.Add(Me.TrackNumberTextEditor, 1, 3)
        Me.DetermineDataTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetermineDataTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.DetermineDataTableLayoutPanel.Name = "DetermineDataTableLayoutPanel"
        Me.DetermineDataTableLayoutPanel.RowCount = 5
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.DetermineDataTableLayoutPanel.Size = New System.Drawing.Size(413, 160)
        Me.DetermineDataTableLayoutPanel.TabIndex = 0
        '
        'ArtistTextEditor
        '
        Me.ArtistTextEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ArtistTextEditor.Location = New System.Drawing.Point(71, 4)
        Me.ArtistTextEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.ArtistTextEditor.Name = "ArtistTextEditor"
        Me.ArtistTextEditor.ReadOnly = True
        Me.ArtistTextEditor.Size = New System.Drawing.Size(273, 21)
        Me.ArtistTextEditor.TabIndex = 1
        UltraToolTipInfo1.ToolTipTextFormatted = "This is the <span style=""font-weight:bold;"">artist</span> that was extracted fro" & _
            "m the song file.&edsp;&edsp;Verify it is correct and complete."
        Me.ToolTipManager.SetUltraToolTip(Me.ArtistTextEditor, UltraToolTipInfo1)
        '
        'IgnoreAlbumCheckEditor
        '
        Me.IgnoreAlbumCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreAlbumCheckEditor.Location = New System.Drawing.Point(350, 65)
        Me.IgnoreAlbumCheckEditor.Name = "IgnoreAlbumCheckEditor"
        Me.IgnoreAlbumCheckEditor.Size = New System.Drawing.Size(60, 25)
        Me.IgnoreAlbumCheckEditor.TabIndex = 8
        Me.IgnoreAlbumCheckEditor.Text = "Ignore?"
        UltraToolTipInfo2.ToolTipTextFormatted = "Check this box if you do NOT want this data to be imported into your song book.&e" & _
            "dsp;&edsp;(NOT Recommended)."
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreAlbumCheckEditor, UltraToolTipInfo2)
        '
        'IgnoreTitleCheckEditor
        '
        Me.IgnoreTitleCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreTitleCheckEditor.Location = New System.Drawing.Point(350, 34)
        Me.IgnoreTitleCheckEditor.Name = "IgnoreTitleCheckEditor"
        Me.IgnoreTitleCheckEditor.Size = New System.Drawing.Size(60, 25)
        Me.IgnoreTitleCheckEditor.TabIndex = 5
        Me.IgnoreTitleCheckEditor.Text = "Ignore?"
        UltraToolTipInfo3.ToolTipTextFormatted = "Check this box if you do NOT want this data to be imported into your song book.&e" & _
            "dsp;&edsp;(NOT Recommended)."
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreTitleCheckEditor, UltraToolTipInfo3)
        '
        'IgnoreArtistCheckEditor
        '
        Me.IgnoreArtistCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreArtistCheckEditor.Location = New System.Drawing.Point(350, 3)
        Me.IgnoreArtistCheckEditor.Name = "IgnoreArtistCheckEditor"
        Me.IgnoreArtistCheckEditor.Size = New System.Drawing.Size(60, 25)
        Me.IgnoreArtistCheckEditor.TabIndex = 2
        Me.IgnoreArtistCheckEditor.Text = "Ignore?"
        UltraToolTipInfo4.ToolTipTextFormatted = "Check this box if you do NOT want this data to be imported into your song book.&e" & _
            "dsp;&edsp;(NOT Recommended)."
        Me.ToolTipManager.SetUltraToolTip(Me.IgnoreArtistCheckEditor, UltraToolTipInfo4)
        '
        'UltraFormattedLinkLabel1
        '
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.FontData.Name = "Microsoft Sans Serif"
        Appearance8.FontData.SizeInPoints = 8.25!
        Appearance8.FontData.StrikeoutAsString = "False"
        Appearance8.FontData.UnderlineAsString = "False"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel1.Appearance = Appearance8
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
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.FontData.Name = "Microsoft Sans Serif"
        Appearance9.FontData.SizeInPoints = 8.25!
        Appearance9.FontData.StrikeoutAsString = "False"
        Appearance9.FontData.UnderlineAsString = "False"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel2.Appearance = Appearance9
        Me.UltraFormattedLinkLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel2.Location = New System.Drawing.Point(3, 34)
        Me.UltraFormattedLinkLabel2.Name = "UltraFormattedLinkLabel2"
        Me.UltraFormattedLinkLabel2.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel2.TabIndex = 3
        Me.UltraFormattedLinkLabel2.TabStop = True
        Me.UltraFormattedLinkLabel2.Value = "<span style=""font-weight:bold;"">Song Title</span>"
        '
        'UltraFormattedLinkLabel3
        '
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.FontData.Name = "Microsoft Sans Serif"
        Appearance10.FontData.SizeInPoints = 8.25!
        Appearance10.FontData.StrikeoutAsString = "False"
        Appearance10.FontData.UnderlineAsString = "False"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel3.Appearance = Appearance10
        Me.UltraFormattedLinkLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel3.Location = New System.Drawing.Point(3, 65)
        Me.UltraFormattedLinkLabel3.Name = "UltraFormattedLinkLabel3"
        Me.UltraFormattedLinkLabel3.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel3.TabIndex = 6
        Me.UltraFormattedLinkLabel3.TabStop = True
        Me.UltraFormattedLinkLabel3.Value = "<span style=""font-weight:bold;"">Album</span>"
        '
        'UltraFormattedLinkLabel4
        '
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.FontData.Name = "Microsoft Sans Serif"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.FontData.StrikeoutAsString = "False"
        Appearance7.FontData.UnderlineAsString = "False"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraFormattedLinkLabel4.Appearance = Appearance7
        Me.UltraFormattedLinkLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel4.Location = New System.Drawing.Point(3, 96)
        Me.UltraFormattedLinkLabel4.Name = "UltraFormattedLinkLabel4"
        Me.UltraFormattedLinkLabel4.Size = New System.Drawing.Size(62, 25)
        Me.UltraFormattedLinkLabel4.TabIndex = 9
        Me.UltraFormattedLinkLabel4.TabStop = True
        Me.UltraFormattedLinkLabel4.Value = "<span style=""font-weight:bold;"">Track #</span>"
        '
        'TableLayoutPanelButtons
        '
        Me.TableLayoutPanelButtons.ColumnCount = 4
        Me.DetermineDataTableLayoutPanel.SetColumnSpan(Me.TableLayoutPanelButtons, 3)
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelButtons.Controls.Add(Me.ThisIsCorrectButton, 1, 0)
        Me.TableLayoutPanelButtons.Controls.Add(Me.TryNextButton, 2, 0)
        Me.TableLayoutPanelButtons.Controls.Add(Me.StartOverButton, 3, 0)
        Me.TableLayoutPanelButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelButtons.Location = New System.Drawing.Point(3, 127)
        Me.TableLayoutPanelButtons.Name = "TableLayoutPanelButtons"
        Me.TableLayoutPanelButtons.RowCount = 1
        Me.TableLayoutPanelButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelButtons.Size = New System.Drawing.Size(407, 30)
        Me.TableLayoutPanelButtons.TabIndex = 11
        '
        'ThisIsCorrectButton
        '
        Me.ThisIsCorrectButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThisIsCorrectButton.Location = New System.Drawing.Point(110, 3)
        Me.ThisIsCorrectButton.Name = "ThisIsCorrectButton"
        Me.ThisIsCorrectButton.Size = New System.Drawing.Size(94, 24)
        Me.ThisIsCorrectButton.TabIndex = 0
        Me.ThisIsCorrectButton.Text = "This is &Correct"
        UltraToolTipInfo5.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo5.ToolTipTextFormatted")
        Me.ToolTipManager.SetUltraToolTip(Me.ThisIsCorrectButton, UltraToolTipInfo5)
        '
        'TryNextButton
        '
        Me.TryNextButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TryNextButton.Location = New System.Drawing.Point(210, 3)
        Me.TryNextButton.Name = "TryNextButton"
        Me.TryNextButton.Size = New System.Drawing.Size(94, 24)
        Me.TryNextButton.TabIndex = 1
        Me.TryNextButton.Text = "Try &Next"
        UltraToolTipInfo6.ToolTipTextFormatted = "If this data is not extracted from your song file correctly, then click this butto" & _
            "n to try the next common file name template."
        Me.ToolTipManager.SetUltraToolTip(Me.TryNextButton, UltraToolTipInfo6)
        '
        'StartOverButton
        '
        Me.StartOverButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StartOverButton.Location = New System.Drawing.Point(310, 3)
        Me.StartOverButton.Name = "StartOverButton"
        Me.StartOverButton.Size = New System.Drawing.Size(94, 24)
        Me.StartOverButton.TabIndex = 2
        Me.StartOverButton.Text = "Start Over"
        UltraToolTipInfo7.ToolTipTextFormatted = "Click to start over again with the first common file name template."
        Me.ToolTipManager.SetUltraToolTip(Me.StartOverButton, UltraToolTipInfo7)
        '
        'TitleTextEditor
        '
        Me.TitleTextEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleTextEditor.Location = New System.Drawing.Point(71, 35)
        Me.TitleTextEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.TitleTextEditor.Name = "TitleTextEditor"
        Me.TitleTextEditor.ReadOnly = True
        Me.TitleTextEditor.Size = New System.Drawing.Size(273, 21)
        Me.TitleTextEditor.TabIndex = 4
        UltraToolTipInfo8.ToolTipTextFormatted = "This is the <span style=""font-weight:bold;"">song title</span> that was extracted " & _
            "from the song file.&edsp;&edsp;Verify it is correct and complete."
        Me.ToolTipManager.SetUltraToolTip(Me.TitleTextEditor, UltraToolTipInfo8)
        '
        'AlbumTextEditor
        '
        Me.AlbumTextEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.AlbumTextEditor.Location = New System.Drawing.Point(71, 66)
        Me.AlbumTextEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.AlbumTextEditor.Name = "AlbumTextEditor"
        Me.AlbumTextEditor.ReadOnly = True
        Me.AlbumTextEditor.Size = New System.Drawing.Size(273, 21)
        Me.AlbumTextEditor.TabIndex = 7
        UltraToolTipInfo9.ToolTipTextFormatted = "This is the <span style=""font-weight:bold;"">album name</span> that was extracted" & _
            " from the song file.&edsp;&edsp;Verify it is correct and complete."
        Me.ToolTipManager.SetUltraToolTip(Me.AlbumTextEditor, UltraToolTipInfo9)
        '
        'TrackNumberTextEditor
        '
        Me.TrackNumberTextEditor.Location = New System.Drawing.Point(71, 97)
        Me.TrackNumberTextEditor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.TrackNumberTextEditor.Name = "TrackNumberTextEditor"
        Me.TrackNumberTextEditor.ReadOnly = True
        Me.TrackNumberTextEditor.Size = New System.Drawing.Size(75, 21)
        Me.TrackNumberTextEditor.TabIndex = 10
        UltraToolTipInfo10.ToolTipTextFormatted = "This is the <span style=""font-weight:bold;"">track number</span> that was extract" & _
            "ed from the song file.&edsp;&edsp;Verify it is correct."
        Me.ToolTipManager.SetUltraToolTip(Me.TrackNumberTextEditor, UltraToolTipInfo10)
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
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.FontData.Name = "Microsoft Sans Serif"
        Appearance11.FontData.SizeInPoints = 8.25!
        Appearance11.FontData.StrikeoutAsString = "False"
        Appearance11.FontData.UnderlineAsString = "False"
        Me.IntroductionLabel.Appearance = Appearance11
        Me.IntroductionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IntroductionLabel.Location = New System.Drawing.Point(3, 16)
        Me.IntroductionLabel.Name = "IntroductionLabel"
        Me.IntroductionLabel.Size = New System.Drawing.Size(413, 32)
        Me.IntroductionLabel.TabIndex = 0
        Me.IntroductionLabel.TabStop = True
        UltraToolTipInfo11.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo11.ToolTipTextFormatted")
        Me.ToolTipManager.SetUltraToolTip(Me.IntroductionLabel, UltraToolTipInfo11)
        Me.IntroductionLabel.Value = resources.GetString("IntroductionLabel.Value")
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
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(341, 3)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 23)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "&Browse"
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
        'FileNameMaskGuesser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.Name = "FileNameMaskGuesser"
        Me.Size = New System.Drawing.Size(425, 299)
        Me.MainTableLayoutPanel.ResumeLayout(False)
        CType(Me.VerifySongDataGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VerifySongDataGroupBox.ResumeLayout(False)
        Me.DetermineDataTableLayoutPanel.ResumeLayout(False)
        Me.DetermineDataTableLayoutPanel.PerformLayout()
        CType(Me.ArtistTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanelButtons.ResumeLayout(False)
        CType(Me.TitleTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlbumTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackNumberTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InstructionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InstructionsGroupBox.ResumeLayout(False)
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectFileGroupBox.ResumeLayout(False)
        Me.SelectFileTableLayoutPanel.ResumeLayout(False)
        Me.SelectFileTableLayoutPanel.PerformLayout()
        CType(Me.SongFileNameTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents VerifySongDataGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DetermineDataTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreAlbumCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IgnoreTitleCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents IgnoreArtistCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraFormattedLinkLabel1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel2 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel3 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents UltraFormattedLinkLabel4 As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents InstructionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents IntroductionLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents SelectFileGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SelectFileTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SongFileNameTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TableLayoutPanelButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TryNextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ThisIsCorrectButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents StartOverButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ArtistTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TitleTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AlbumTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TrackNumberTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ExampleSongFileOpenFileDialog As System.Windows.Forms.OpenFileDialog

End Class
