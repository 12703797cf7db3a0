<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SiglosDataFileImportForm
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
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SiglosDataFileImportForm))
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ImportButton = New Infragistics.Win.Misc.UltraButton
        Me.CancelImportButton = New Infragistics.Win.Misc.UltraButton
        Me.SelectFileGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.BrowseButton = New Infragistics.Win.Misc.UltraButton
        Me.MergeOrImportGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.IntroductionGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.IntroLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SiglosProDataFileNameTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.IgnoreNewCheckBox = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectFileGroupBox.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MergeOrImportGroupBox.SuspendLayout()
        CType(Me.IntroductionGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IntroductionGroupBox.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiglosProDataFileNameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IgnoreNewCheckBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 4)
        Me.MainTableLayoutPanel.Controls.Add(Me.SelectFileGroupBox, 0, 1)
        Me.MainTableLayoutPanel.Controls.Add(Me.MergeOrImportGroupBox, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.IntroductionGroupBox, 0, 0)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 5
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(464, 220)
        Me.InboxControlStyler.SetStyleSettings(Me.MainTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.Default))
        Me.MainTableLayoutPanel.TabIndex = 1
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 2
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.ImportButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.CancelImportButton, 1, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(304, 181)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(150, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.ButtonsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.Default))
        Me.ButtonsTableLayoutPanel.TabIndex = 3
        '
        'ImportButton
        '
        Me.ImportButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportButton.Location = New System.Drawing.Point(3, 3)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(69, 23)
        Me.ImportButton.TabIndex = 0
        Me.ImportButton.Text = "&Import"
        '
        'CancelImportButton
        '
        Me.CancelImportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelImportButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CancelImportButton.Location = New System.Drawing.Point(78, 3)
        Me.CancelImportButton.Name = "CancelImportButton"
        Me.CancelImportButton.Size = New System.Drawing.Size(69, 23)
        Me.CancelImportButton.TabIndex = 1
        Me.CancelImportButton.Text = "&Cancel"
        '
        'SelectFileGroupBox
        '
        Me.SelectFileGroupBox.Controls.Add(Me.TableLayoutPanel2)
        Me.SelectFileGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectFileGroupBox.Location = New System.Drawing.Point(3, 73)
        Me.SelectFileGroupBox.Name = "SelectFileGroupBox"
        Me.SelectFileGroupBox.Size = New System.Drawing.Size(458, 49)
        Me.SelectFileGroupBox.TabIndex = 0
        Me.SelectFileGroupBox.Text = "Siglos Karaoke Professional Data File Name"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SiglosProDataFileNameTextBox, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BrowseButton, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(452, 30)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.Default))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'BrowseButton
        '
        Me.BrowseButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.BrowseButton.Location = New System.Drawing.Point(380, 3)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(69, 23)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Browse"
        UltraToolTipInfo2.ToolTipTextFormatted = "Browse your hard drive to locate an exported Siglos Karaoke Professional database" & _
            " (xml file)."
        Me.UltraToolTipManager.SetUltraToolTip(Me.BrowseButton, UltraToolTipInfo2)
        '
        'MergeOrImportGroupBox
        '
        Me.MergeOrImportGroupBox.Controls.Add(Me.IgnoreNewCheckBox)
        Me.MergeOrImportGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MergeOrImportGroupBox.Location = New System.Drawing.Point(3, 128)
        Me.MergeOrImportGroupBox.Name = "MergeOrImportGroupBox"
        Me.MergeOrImportGroupBox.Size = New System.Drawing.Size(458, 39)
        Me.MergeOrImportGroupBox.TabIndex = 1
        Me.MergeOrImportGroupBox.Text = "Options"
        '
        'IntroductionGroupBox
        '
        Me.IntroductionGroupBox.Controls.Add(Me.IntroLabel)
        Me.IntroductionGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IntroductionGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.IntroductionGroupBox.Name = "IntroductionGroupBox"
        Me.IntroductionGroupBox.Size = New System.Drawing.Size(458, 64)
        Me.IntroductionGroupBox.TabIndex = 4
        Me.IntroductionGroupBox.Text = "Introduction"
        '
        'IntroLabel
        '
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Microsoft Sans Serif"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.FontData.StrikeoutAsString = "False"
        Appearance3.FontData.UnderlineAsString = "False"
        Me.IntroLabel.Appearance = Appearance3
        Me.IntroLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IntroLabel.Location = New System.Drawing.Point(3, 16)
        Me.IntroLabel.Name = "IntroLabel"
        Me.IntroLabel.Size = New System.Drawing.Size(452, 45)
        Me.IntroLabel.TabIndex = 0
        Me.IntroLabel.TabStop = True
        Me.IntroLabel.Value = resources.GetString("IntroLabel.Value")
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "xml"
        Me.OpenFileDialog.Filter = "Siglos XML Export Files|*.xml"
        Me.OpenFileDialog.Title = "Select a Siglos Professional Database Export File (XML)"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'SiglosProDataFileNameTextBox
        '
        Me.SiglosProDataFileNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SiglosDataFileImportFileName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SiglosProDataFileNameTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorProvider.SetIconPadding(Me.SiglosProDataFileNameTextBox, -17)
        Me.SiglosProDataFileNameTextBox.Location = New System.Drawing.Point(3, 3)
        Me.SiglosProDataFileNameTextBox.Name = "SiglosProDataFileNameTextBox"
        Me.SiglosProDataFileNameTextBox.Size = New System.Drawing.Size(371, 21)
        Me.SiglosProDataFileNameTextBox.TabIndex = 0
        Me.SiglosProDataFileNameTextBox.Text = My.MySettings.Default.SiglosDataFileImportFileName
        UltraToolTipInfo3.ToolTipTextFormatted = "Enter (or browse to) the file name of the Siglos Karaoke Professional (xml) file " & _
            "you wish to import."
        Me.UltraToolTipManager.SetUltraToolTip(Me.SiglosProDataFileNameTextBox, UltraToolTipInfo3)
        '
        'IgnoreNewCheckBox
        '
        Me.IgnoreNewCheckBox.Checked = My.MySettings.Default.CheckForInvalidCharactersDuringSiglosImport
        Me.IgnoreNewCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckForInvalidCharactersDuringSiglosImport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IgnoreNewCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreNewCheckBox.Location = New System.Drawing.Point(3, 16)
        Me.IgnoreNewCheckBox.Name = "IgnoreNewCheckBox"
        Me.IgnoreNewCheckBox.Size = New System.Drawing.Size(452, 20)
        Me.IgnoreNewCheckBox.TabIndex = 0
        Me.IgnoreNewCheckBox.Text = "Remove invalid characters from Siglos Pro data file before importing?"
        UltraToolTipInfo4.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        Me.UltraToolTipManager.SetUltraToolTip(Me.IgnoreNewCheckBox, UltraToolTipInfo4)
        '
        'SiglosDataFileImportForm
        '
        Me.AcceptButton = Me.BrowseButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelImportButton
        Me.ClientSize = New System.Drawing.Size(464, 220)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "import_fromsiglos.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SiglosDataFileImportForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.Default))
        Me.Text = "[Form Title]"
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTableLayoutPanel.ResumeLayout(False)
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.SelectFileGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectFileGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.MergeOrImportGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MergeOrImportGroupBox.ResumeLayout(False)
        CType(Me.IntroductionGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IntroductionGroupBox.ResumeLayout(False)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiglosProDataFileNameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IgnoreNewCheckBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelImportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents IgnoreNewCheckBox As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents SelectFileGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SiglosProDataFileNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MergeOrImportGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents IntroductionGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents IntroLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
End Class
