<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileExtensionSelector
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.FileExtensionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.fileExtensionsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.KaraokeCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.MusicCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.OtherCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.VideoCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ConfigureButton = New Infragistics.Win.Misc.UltraButton
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.FileExtensionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileExtensionsGroupBox.SuspendLayout()
        Me.fileExtensionsTableLayoutPanel.SuspendLayout()
        CType(Me.KaraokeCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MusicCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OtherCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VideoCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileExtensionsGroupBox
        '
        Me.FileExtensionsGroupBox.Controls.Add(Me.fileExtensionsTableLayoutPanel)
        Me.FileExtensionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileExtensionsGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.FileExtensionsGroupBox.Name = "FileExtensionsGroupBox"
        Me.FileExtensionsGroupBox.Size = New System.Drawing.Size(444, 44)
        Me.FileExtensionsGroupBox.TabIndex = 0
        Me.FileExtensionsGroupBox.Text = "Select the File Types to Include in the Search"
        '
        'fileExtensionsTableLayoutPanel
        '
        Me.fileExtensionsTableLayoutPanel.ColumnCount = 5
        Me.fileExtensionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.fileExtensionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.fileExtensionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.fileExtensionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.fileExtensionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.fileExtensionsTableLayoutPanel.Controls.Add(Me.KaraokeCheckBox, 0, 0)
        Me.fileExtensionsTableLayoutPanel.Controls.Add(Me.MusicCheckBox, 1, 0)
        Me.fileExtensionsTableLayoutPanel.Controls.Add(Me.OtherCheckBox, 3, 0)
        Me.fileExtensionsTableLayoutPanel.Controls.Add(Me.VideoCheckBox, 2, 0)
        Me.fileExtensionsTableLayoutPanel.Controls.Add(Me.ConfigureButton, 4, 0)
        Me.fileExtensionsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fileExtensionsTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.fileExtensionsTableLayoutPanel.Name = "fileExtensionsTableLayoutPanel"
        Me.fileExtensionsTableLayoutPanel.RowCount = 1
        Me.fileExtensionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.fileExtensionsTableLayoutPanel.Size = New System.Drawing.Size(438, 25)
        Me.InboxControlStyler.SetStyleSettings(Me.fileExtensionsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.fileExtensionsTableLayoutPanel.TabIndex = 0
        '
        'KaraokeCheckBox
        '
        Me.KaraokeCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.TextVAlignAsString = "Middle"
        Me.KaraokeCheckBox.Appearance = Appearance1
        Me.KaraokeCheckBox.Checked = True
        Me.KaraokeCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KaraokeCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.KaraokeCheckBox.Name = "KaraokeCheckBox"
        Me.KaraokeCheckBox.Size = New System.Drawing.Size(83, 19)
        Me.KaraokeCheckBox.TabIndex = 0
        Me.KaraokeCheckBox.Text = "Karaoke"
        UltraToolTipInfo1.ToolTipTextStyle = Infragistics.Win.ToolTipTextStyle.Formatted
        Me.UltraToolTipManager.SetUltraToolTip(Me.KaraokeCheckBox, UltraToolTipInfo1)
        '
        'MusicCheckBox
        '
        Me.MusicCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.TextVAlignAsString = "Middle"
        Me.MusicCheckBox.Appearance = Appearance2
        Me.MusicCheckBox.Location = New System.Drawing.Point(92, 3)
        Me.MusicCheckBox.Name = "MusicCheckBox"
        Me.MusicCheckBox.Size = New System.Drawing.Size(83, 19)
        Me.MusicCheckBox.TabIndex = 1
        Me.MusicCheckBox.Text = "Music"
        '
        'OtherCheckBox
        '
        Me.OtherCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.TextVAlignAsString = "Middle"
        Me.OtherCheckBox.Appearance = Appearance3
        Me.OtherCheckBox.Location = New System.Drawing.Point(270, 3)
        Me.OtherCheckBox.Name = "OtherCheckBox"
        Me.OtherCheckBox.Size = New System.Drawing.Size(83, 19)
        Me.OtherCheckBox.TabIndex = 3
        Me.OtherCheckBox.Text = "Other"
        '
        'VideoCheckBox
        '
        Me.VideoCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.TextVAlignAsString = "Middle"
        Me.VideoCheckBox.Appearance = Appearance4
        Me.VideoCheckBox.Location = New System.Drawing.Point(181, 3)
        Me.VideoCheckBox.Name = "VideoCheckBox"
        Me.VideoCheckBox.Size = New System.Drawing.Size(83, 19)
        Me.VideoCheckBox.TabIndex = 2
        Me.VideoCheckBox.Text = "Video"
        '
        'ConfigureButton
        '
        Me.ConfigureButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigureButton.Location = New System.Drawing.Point(359, 2)
        Me.ConfigureButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.ConfigureButton.Name = "ConfigureButton"
        Me.ConfigureButton.Size = New System.Drawing.Size(76, 22)
        Me.ConfigureButton.TabIndex = 4
        Me.ConfigureButton.Text = "Configure"
        UltraToolTipInfo2.ToolTipTextFormatted = "Click to configure which file extensions are associated with each of these check " & _
            "boxes.&edsp;&edsp;You can use this feature to search for literally any file type."
        Me.UltraToolTipManager.SetUltraToolTip(Me.ConfigureButton, UltraToolTipInfo2)
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'FileExtensionSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FileExtensionsGroupBox)
        Me.Name = "FileExtensionSelector"
        Me.Size = New System.Drawing.Size(444, 44)
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        CType(Me.FileExtensionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileExtensionsGroupBox.ResumeLayout(False)
        Me.fileExtensionsTableLayoutPanel.ResumeLayout(False)
        CType(Me.KaraokeCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MusicCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OtherCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VideoCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FileExtensionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents fileExtensionsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KaraokeCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents MusicCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents OtherCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents VideoCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ConfigureButton As Infragistics.Win.Misc.UltraButton

End Class
