<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class CustomizeSongBookFontsForm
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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomizeSongBookFontsForm))
        Me.SongBookSettingsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.OKButton = New Infragistics.Win.Misc.UltraButton
        Me.Cancel_Button = New Infragistics.Win.Misc.UltraButton
        Me.FooterFontEditButton = New Infragistics.Win.Misc.UltraButton
        Me.FooterFontTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.SongDetailFontEditButton = New Infragistics.Win.Misc.UltraButton
        Me.SongDetailFontTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.GroupHeaderFontEditButton = New Infragistics.Win.Misc.UltraButton
        Me.GroupHeaderFontTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.HeaderFontEditButton = New Infragistics.Win.Misc.UltraButton
        Me.HeaderFontTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.SongBookSubTitleFontEditButton = New Infragistics.Win.Misc.UltraButton
        Me.SongBookSubTitleFontTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.SongBookTitleFontLabel = New Infragistics.Win.Misc.UltraLabel
        Me.SongBookTitleFontTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.SongBookTitleFontEditButton = New Infragistics.Win.Misc.UltraButton
        Me.SongBookFontDialog = New System.Windows.Forms.FontDialog
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.SongBookSettingsTableLayoutPanel.SuspendLayout()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        CType(Me.FooterFontTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongDetailFontTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderFontTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderFontTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongBookSubTitleFontTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongBookTitleFontTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SongBookSettingsTableLayoutPanel
        '
        Me.SongBookSettingsTableLayoutPanel.ColumnCount = 3
        Me.SongBookSettingsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.SongBookSettingsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SongBookSettingsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 7)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.FooterFontEditButton, 2, 5)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.FooterFontTextBox, 1, 5)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.UltraLabel10, 0, 5)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongDetailFontEditButton, 2, 4)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongDetailFontTextBox, 1, 4)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.UltraLabel9, 0, 4)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.GroupHeaderFontEditButton, 2, 2)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.GroupHeaderFontTextBox, 1, 2)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.UltraLabel8, 0, 2)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.HeaderFontEditButton, 2, 3)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.HeaderFontTextBox, 1, 3)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.UltraLabel7, 0, 3)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongBookSubTitleFontEditButton, 2, 1)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongBookSubTitleFontTextBox, 1, 1)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.UltraLabel6, 0, 1)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongBookTitleFontLabel, 0, 0)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongBookTitleFontTextBox, 1, 0)
        Me.SongBookSettingsTableLayoutPanel.Controls.Add(Me.SongBookTitleFontEditButton, 2, 0)
        Me.SongBookSettingsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookSettingsTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.SongBookSettingsTableLayoutPanel.Name = "SongBookSettingsTableLayoutPanel"
        Me.SongBookSettingsTableLayoutPanel.RowCount = 8
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SongBookSettingsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.SongBookSettingsTableLayoutPanel.Size = New System.Drawing.Size(456, 262)
        Me.SongBookSettingsTableLayoutPanel.TabIndex = 0
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 2
        Me.SongBookSettingsTableLayoutPanel.SetColumnSpan(Me.ButtonsTableLayoutPanel, 3)
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.OKButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(296, 223)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(150, 29)
        Me.ButtonsTableLayoutPanel.TabIndex = 18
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
        'FooterFontEditButton
        '
        Me.FooterFontEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FooterFontEditButton.Location = New System.Drawing.Point(384, 181)
        Me.FooterFontEditButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.FooterFontEditButton.Name = "FooterFontEditButton"
        Me.FooterFontEditButton.Size = New System.Drawing.Size(69, 23)
        Me.FooterFontEditButton.TabIndex = 17
        Me.FooterFontEditButton.Text = "Change"
        '
        'FooterFontTextBox
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.TextVAlignAsString = "Middle"
        Me.FooterFontTextBox.Appearance = Appearance10
        Me.FooterFontTextBox.BackColor = System.Drawing.Color.White
        Me.FooterFontTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FooterFontTextBox.Location = New System.Drawing.Point(118, 178)
        Me.FooterFontTextBox.Multiline = True
        Me.FooterFontTextBox.Name = "FooterFontTextBox"
        Me.FooterFontTextBox.ReadOnly = True
        Me.FooterFontTextBox.Size = New System.Drawing.Size(260, 29)
        Me.FooterFontTextBox.TabIndex = 16
        Me.FooterFontTextBox.TabStop = False
        '
        'UltraLabel10
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance7
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel10.Location = New System.Drawing.Point(3, 178)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.UltraLabel10.Size = New System.Drawing.Size(109, 29)
        Me.UltraLabel10.TabIndex = 15
        Me.UltraLabel10.Text = "Footer Font:"
        '
        'SongDetailFontEditButton
        '
        Me.SongDetailFontEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongDetailFontEditButton.Location = New System.Drawing.Point(384, 146)
        Me.SongDetailFontEditButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.SongDetailFontEditButton.Name = "SongDetailFontEditButton"
        Me.SongDetailFontEditButton.Size = New System.Drawing.Size(69, 23)
        Me.SongDetailFontEditButton.TabIndex = 14
        Me.SongDetailFontEditButton.Text = "Change"
        '
        'SongDetailFontTextBox
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.TextVAlignAsString = "Middle"
        Me.SongDetailFontTextBox.Appearance = Appearance8
        Me.SongDetailFontTextBox.BackColor = System.Drawing.Color.White
        Me.SongDetailFontTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongDetailFontTextBox.Location = New System.Drawing.Point(118, 143)
        Me.SongDetailFontTextBox.Multiline = True
        Me.SongDetailFontTextBox.Name = "SongDetailFontTextBox"
        Me.SongDetailFontTextBox.ReadOnly = True
        Me.SongDetailFontTextBox.Size = New System.Drawing.Size(260, 29)
        Me.SongDetailFontTextBox.TabIndex = 13
        Me.SongDetailFontTextBox.TabStop = False
        '
        'UltraLabel9
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance9
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel9.Location = New System.Drawing.Point(3, 143)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(109, 29)
        Me.UltraLabel9.TabIndex = 12
        Me.UltraLabel9.Text = "Song Details Font:"
        '
        'GroupHeaderFontEditButton
        '
        Me.GroupHeaderFontEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupHeaderFontEditButton.Location = New System.Drawing.Point(384, 76)
        Me.GroupHeaderFontEditButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.GroupHeaderFontEditButton.Name = "GroupHeaderFontEditButton"
        Me.GroupHeaderFontEditButton.Size = New System.Drawing.Size(69, 23)
        Me.GroupHeaderFontEditButton.TabIndex = 8
        Me.GroupHeaderFontEditButton.Text = "Change"
        '
        'GroupHeaderFontTextBox
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.TextVAlignAsString = "Middle"
        Me.GroupHeaderFontTextBox.Appearance = Appearance4
        Me.GroupHeaderFontTextBox.BackColor = System.Drawing.Color.White
        Me.GroupHeaderFontTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupHeaderFontTextBox.Location = New System.Drawing.Point(118, 73)
        Me.GroupHeaderFontTextBox.Multiline = True
        Me.GroupHeaderFontTextBox.Name = "GroupHeaderFontTextBox"
        Me.GroupHeaderFontTextBox.ReadOnly = True
        Me.GroupHeaderFontTextBox.Size = New System.Drawing.Size(260, 29)
        Me.GroupHeaderFontTextBox.TabIndex = 7
        Me.GroupHeaderFontTextBox.TabStop = False
        '
        'UltraLabel8
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance5
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel8.Location = New System.Drawing.Point(3, 73)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(109, 29)
        Me.UltraLabel8.TabIndex = 6
        Me.UltraLabel8.Text = "Group Header Font:"
        '
        'HeaderFontEditButton
        '
        Me.HeaderFontEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderFontEditButton.Location = New System.Drawing.Point(384, 111)
        Me.HeaderFontEditButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.HeaderFontEditButton.Name = "HeaderFontEditButton"
        Me.HeaderFontEditButton.Size = New System.Drawing.Size(69, 23)
        Me.HeaderFontEditButton.TabIndex = 11
        Me.HeaderFontEditButton.Text = "Change"
        '
        'HeaderFontTextBox
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.TextVAlignAsString = "Middle"
        Me.HeaderFontTextBox.Appearance = Appearance2
        Me.HeaderFontTextBox.BackColor = System.Drawing.Color.White
        Me.HeaderFontTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderFontTextBox.Location = New System.Drawing.Point(118, 108)
        Me.HeaderFontTextBox.Multiline = True
        Me.HeaderFontTextBox.Name = "HeaderFontTextBox"
        Me.HeaderFontTextBox.ReadOnly = True
        Me.HeaderFontTextBox.Size = New System.Drawing.Size(260, 29)
        Me.HeaderFontTextBox.TabIndex = 10
        Me.HeaderFontTextBox.TabStop = False
        '
        'UltraLabel7
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 108)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(109, 29)
        Me.UltraLabel7.TabIndex = 9
        Me.UltraLabel7.Text = "Header Font:"
        '
        'SongBookSubTitleFontEditButton
        '
        Me.SongBookSubTitleFontEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookSubTitleFontEditButton.Location = New System.Drawing.Point(384, 41)
        Me.SongBookSubTitleFontEditButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.SongBookSubTitleFontEditButton.Name = "SongBookSubTitleFontEditButton"
        Me.SongBookSubTitleFontEditButton.Size = New System.Drawing.Size(69, 23)
        Me.SongBookSubTitleFontEditButton.TabIndex = 5
        Me.SongBookSubTitleFontEditButton.Text = "Change"
        '
        'SongBookSubTitleFontTextBox
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.TextVAlignAsString = "Middle"
        Me.SongBookSubTitleFontTextBox.Appearance = Appearance6
        Me.SongBookSubTitleFontTextBox.BackColor = System.Drawing.Color.White
        Me.SongBookSubTitleFontTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookSubTitleFontTextBox.Location = New System.Drawing.Point(118, 38)
        Me.SongBookSubTitleFontTextBox.Multiline = True
        Me.SongBookSubTitleFontTextBox.Name = "SongBookSubTitleFontTextBox"
        Me.SongBookSubTitleFontTextBox.ReadOnly = True
        Me.SongBookSubTitleFontTextBox.Size = New System.Drawing.Size(260, 29)
        Me.SongBookSubTitleFontTextBox.TabIndex = 4
        Me.SongBookSubTitleFontTextBox.TabStop = False
        '
        'UltraLabel6
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance1
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(3, 38)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(109, 29)
        Me.UltraLabel6.TabIndex = 3
        Me.UltraLabel6.Text = "Sub Title Font:"
        '
        'SongBookTitleFontLabel
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.SongBookTitleFontLabel.Appearance = Appearance11
        Me.SongBookTitleFontLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookTitleFontLabel.Location = New System.Drawing.Point(3, 3)
        Me.SongBookTitleFontLabel.Name = "SongBookTitleFontLabel"
        Me.SongBookTitleFontLabel.Size = New System.Drawing.Size(109, 29)
        Me.SongBookTitleFontLabel.TabIndex = 0
        Me.SongBookTitleFontLabel.Text = "Title Font:"
        '
        'SongBookTitleFontTextBox
        '
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.TextVAlignAsString = "Middle"
        Me.SongBookTitleFontTextBox.Appearance = Appearance12
        Me.SongBookTitleFontTextBox.BackColor = System.Drawing.Color.White
        Me.SongBookTitleFontTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookTitleFontTextBox.Location = New System.Drawing.Point(118, 3)
        Me.SongBookTitleFontTextBox.Multiline = True
        Me.SongBookTitleFontTextBox.Name = "SongBookTitleFontTextBox"
        Me.SongBookTitleFontTextBox.ReadOnly = True
        Me.SongBookTitleFontTextBox.Size = New System.Drawing.Size(260, 29)
        Me.SongBookTitleFontTextBox.TabIndex = 1
        Me.SongBookTitleFontTextBox.TabStop = False
        '
        'SongBookTitleFontEditButton
        '
        Me.SongBookTitleFontEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookTitleFontEditButton.Location = New System.Drawing.Point(384, 6)
        Me.SongBookTitleFontEditButton.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.SongBookTitleFontEditButton.Name = "SongBookTitleFontEditButton"
        Me.SongBookTitleFontEditButton.Size = New System.Drawing.Size(69, 23)
        Me.SongBookTitleFontEditButton.TabIndex = 2
        Me.SongBookTitleFontEditButton.Text = "Change"
        '
        'SongBookFontDialog
        '
        Me.SongBookFontDialog.AllowVectorFonts = False
        Me.SongBookFontDialog.AllowVerticalFonts = False
        Me.SongBookFontDialog.FontMustExist = True
        Me.SongBookFontDialog.ShowColor = True
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'CustomizeSongBookFontsForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(456, 262)
        Me.Controls.Add(Me.SongBookSettingsTableLayoutPanel)
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "songbooks_customize.htm#customize_fonts")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomizeSongBookFontsForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Song Book Fonts"
        Me.SongBookSettingsTableLayoutPanel.ResumeLayout(False)
        Me.SongBookSettingsTableLayoutPanel.PerformLayout()
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.FooterFontTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongDetailFontTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderFontTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderFontTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongBookSubTitleFontTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongBookTitleFontTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SongBookSettingsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FooterFontEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FooterFontTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SongDetailFontEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SongDetailFontTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupHeaderFontEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupHeaderFontTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HeaderFontEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HeaderFontTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SongBookSubTitleFontEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SongBookSubTitleFontTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SongBookTitleFontLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SongBookTitleFontTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SongBookTitleFontEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OKButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Cancel_Button As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SongBookFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
