<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SynchronizeFileAndFolderNamesForm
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SynchronizeFileAndFolderNamesForm))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], "ZIP Conversion Options", Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.okButton = New Infragistics.Win.Misc.UltraButton
        Me.cancelRenameButton = New Infragistics.Win.Misc.UltraButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.outputFileNameMaskGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.outputFileNameMaskTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.editOutputFileNameMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.outputFileNameMaskTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ZipConversionGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.ZipConversionOptionSet = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.outputFileNameMaskGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.outputFileNameMaskGroupBox.SuspendLayout()
        Me.outputFileNameMaskTableLayoutPanel.SuspendLayout()
        CType(Me.outputFileNameMaskTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZipConversionGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZipConversionGroupBox.SuspendLayout()
        CType(Me.ZipConversionOptionSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.okButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cancelRenameButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(294, 112)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'okButton
        '
        Me.okButton.Location = New System.Drawing.Point(3, 3)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(67, 23)
        Me.okButton.TabIndex = 0
        Me.okButton.Text = "&OK"
        '
        'cancelRenameButton
        '
        Me.cancelRenameButton.Location = New System.Drawing.Point(76, 3)
        Me.cancelRenameButton.Name = "cancelRenameButton"
        Me.cancelRenameButton.Size = New System.Drawing.Size(67, 23)
        Me.cancelRenameButton.TabIndex = 1
        Me.cancelRenameButton.Text = "&Cancel"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.outputFileNameMaskGroupBox, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ZipConversionGroupBox, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(450, 151)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'outputFileNameMaskGroupBox
        '
        Me.outputFileNameMaskGroupBox.Controls.Add(Me.outputFileNameMaskTableLayoutPanel)
        Me.outputFileNameMaskGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.outputFileNameMaskGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.outputFileNameMaskGroupBox.Name = "outputFileNameMaskGroupBox"
        Me.outputFileNameMaskGroupBox.Size = New System.Drawing.Size(444, 45)
        Me.outputFileNameMaskGroupBox.TabIndex = 0
        Me.outputFileNameMaskGroupBox.Text = "Specify NEW File Name Format"
        '
        'outputFileNameMaskTableLayoutPanel
        '
        Me.outputFileNameMaskTableLayoutPanel.ColumnCount = 2
        Me.outputFileNameMaskTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.outputFileNameMaskTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.outputFileNameMaskTableLayoutPanel.Controls.Add(Me.editOutputFileNameMaskButton, 1, 0)
        Me.outputFileNameMaskTableLayoutPanel.Controls.Add(Me.outputFileNameMaskTextBox, 0, 0)
        Me.outputFileNameMaskTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.outputFileNameMaskTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.outputFileNameMaskTableLayoutPanel.Name = "outputFileNameMaskTableLayoutPanel"
        Me.outputFileNameMaskTableLayoutPanel.RowCount = 1
        Me.outputFileNameMaskTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.outputFileNameMaskTableLayoutPanel.Size = New System.Drawing.Size(438, 26)
        Me.InboxControlStyler.SetStyleSettings(Me.outputFileNameMaskTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.outputFileNameMaskTableLayoutPanel.TabIndex = 0
        '
        'editOutputFileNameMaskButton
        '
        Me.editOutputFileNameMaskButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.editOutputFileNameMaskButton.Location = New System.Drawing.Point(359, 2)
        Me.editOutputFileNameMaskButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.editOutputFileNameMaskButton.Name = "editOutputFileNameMaskButton"
        Me.editOutputFileNameMaskButton.Size = New System.Drawing.Size(76, 22)
        Me.editOutputFileNameMaskButton.TabIndex = 1
        Me.editOutputFileNameMaskButton.Text = "Edit"
        '
        'outputFileNameMaskTextBox
        '
        Me.outputFileNameMaskTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.outputFileNameMaskTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.SyviRix.ValbeTro.My.MySettings.Default, "OutputFileNameMask", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ErrorProvider.SetIconPadding(Me.outputFileNameMaskTextBox, -18)
        Me.outputFileNameMaskTextBox.Location = New System.Drawing.Point(3, 3)
        Me.outputFileNameMaskTextBox.Name = "outputFileNameMaskTextBox"
        Me.outputFileNameMaskTextBox.ReadOnly = True
        Me.outputFileNameMaskTextBox.Size = New System.Drawing.Size(350, 21)
        Me.outputFileNameMaskTextBox.TabIndex = 0
        Me.outputFileNameMaskTextBox.Text = Global.SyviRix.ValbeTro.My.MySettings.Default.OutputFileNameMask
        '
        'ZipConversionGroupBox
        '
        Me.ZipConversionGroupBox.Controls.Add(Me.ZipConversionOptionSet)
        Me.ZipConversionGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZipConversionGroupBox.Location = New System.Drawing.Point(3, 54)
        Me.ZipConversionGroupBox.Name = "ZipConversionGroupBox"
        Me.ZipConversionGroupBox.Size = New System.Drawing.Size(444, 44)
        Me.ZipConversionGroupBox.TabIndex = 1
        Me.ZipConversionGroupBox.Text = "ZIP Conversion Options"
        '
        'ZipConversionOptionSet
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.ZipConversionOptionSet.Appearance = Appearance1
        Me.ZipConversionOptionSet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ZipConversionOptionSet.CheckedIndex = Global.SyviRix.ValbeTro.My.MySettings.Default.SynchronizeZipConversionOptionSelectedIndex
        Me.ZipConversionOptionSet.DataBindings.Add(New System.Windows.Forms.Binding("CheckedIndex", Global.SyviRix.ValbeTro.My.MySettings.Default, "SynchronizeZipConversionOptionSelectedIndex", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ZipConversionOptionSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZipConversionOptionSet.ItemOrigin = New System.Drawing.Point(13, 5)
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "NoConversion"
        ValueListItem1.DisplayText = "No ZIP Conversion"
        ValueListItem2.DataValue = "ConvertToZip"
        ValueListItem2.DisplayText = "Convert MP3+G to ZIP"
        ValueListItem3.DataValue = "ConvertFromZip"
        ValueListItem3.DisplayText = "Convert ZIP to MP3+G"
        Me.ZipConversionOptionSet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.ZipConversionOptionSet.Location = New System.Drawing.Point(3, 16)
        Me.ZipConversionOptionSet.Name = "ZipConversionOptionSet"
        Me.ZipConversionOptionSet.Size = New System.Drawing.Size(438, 25)
        Me.ZipConversionOptionSet.TabIndex = 0
        Me.ZipConversionOptionSet.Text = "No ZIP Conversion"
        UltraToolTipInfo1.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo1.ToolTipTextFormatted")
        UltraToolTipInfo1.ToolTipTitle = "ZIP Conversion Options"
        Me.UltraToolTipManager.SetUltraToolTip(Me.ZipConversionOptionSet, UltraToolTipInfo1)
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'SynchronizeFileAndFolderNamesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 151)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "synchronization.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SynchronizeFileAndFolderNamesForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Synchronize File And Folder Names"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.outputFileNameMaskGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.outputFileNameMaskGroupBox.ResumeLayout(False)
        Me.outputFileNameMaskTableLayoutPanel.ResumeLayout(False)
        Me.outputFileNameMaskTableLayoutPanel.PerformLayout()
        CType(Me.outputFileNameMaskTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZipConversionGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZipConversionGroupBox.ResumeLayout(False)
        CType(Me.ZipConversionOptionSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents okButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cancelRenameButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents outputFileNameMaskGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents outputFileNameMaskTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents editOutputFileNameMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents outputFileNameMaskTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents ZipConversionGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ZipConversionOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
End Class
