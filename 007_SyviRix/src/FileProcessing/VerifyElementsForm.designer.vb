Namespace FileProcessing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerifyElementsForm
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("File name of this file prior to any processing.", Infragistics.Win.ToolTipImage.[Default], "Original File Name", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerifyElementsForm))
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("If you're not sure what song file this is, you can drag me to any karaoke or musi" & _
                "c player program that can read this file type!", Infragistics.Win.ToolTipImage.[Default], "Drag Me to a Karaoke Player Program!", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.confirmButton = New Infragistics.Win.Misc.UltraButton
        Me.ignoreButton = New Infragistics.Win.Misc.UltraButton
        Me.cancelAllButton = New Infragistics.Win.Misc.UltraButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TrackNumberlNumericEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.artistTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.titleTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.albumTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.discNumberTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.messageLabel = New Infragistics.Win.Misc.UltraLabel
        Me.originalFileNameTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.originalFileDragLabel = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.MainUltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.TrackNumberlNumericEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.artistTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.titleTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.albumTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.discNumberTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.originalFileNameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.confirmButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ignoreButton, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cancelAllButton, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(210, 200)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(214, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[True]))
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'confirmButton
        '
        Me.confirmButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.confirmButton.Location = New System.Drawing.Point(3, 3)
        Me.confirmButton.Name = "confirmButton"
        Me.confirmButton.Size = New System.Drawing.Size(58, 23)
        Me.confirmButton.TabIndex = 0
        Me.confirmButton.Text = "&Confirm"
        '
        'ignoreButton
        '
        Me.ignoreButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ignoreButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ignoreButton.Location = New System.Drawing.Point(67, 3)
        Me.ignoreButton.Name = "ignoreButton"
        Me.ignoreButton.Size = New System.Drawing.Size(58, 23)
        Me.ignoreButton.TabIndex = 1
        Me.ignoreButton.Text = "&Ignore"
        '
        'cancelAllButton
        '
        Me.cancelAllButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cancelAllButton.Location = New System.Drawing.Point(131, 3)
        Me.cancelAllButton.Name = "cancelAllButton"
        Me.cancelAllButton.Size = New System.Drawing.Size(80, 23)
        Me.cancelAllButton.TabIndex = 2
        Me.cancelAllButton.Text = "Cancel &All"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TrackNumberlNumericEditor, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel6, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.artistTextBox, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.titleTextBox, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.albumTextBox, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.discNumberTextBox, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.messageLabel, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.originalFileNameTextBox, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.originalFileDragLabel, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel4, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 1, 8)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(434, 239)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[True]))
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TrackNumberlNumericEditor
        '
        Me.TrackNumberlNumericEditor.Enabled = False
        Me.TrackNumberlNumericEditor.FormatProvider = New System.Globalization.CultureInfo("en-US")
        Me.TrackNumberlNumericEditor.FormatString = "#0"
        Me.TrackNumberlNumericEditor.Location = New System.Drawing.Point(111, 165)
        Me.TrackNumberlNumericEditor.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.TrackNumberlNumericEditor.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TrackNumberlNumericEditor.MaskInput = "nnnnnnnnn"
        Me.TrackNumberlNumericEditor.MinValue = 0
        Me.TrackNumberlNumericEditor.Name = "TrackNumberlNumericEditor"
        Me.TrackNumberlNumericEditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TrackNumberlNumericEditor.Size = New System.Drawing.Size(69, 21)
        Me.TrackNumberlNumericEditor.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.TrackNumberlNumericEditor.SpinIncrement = 1
        Me.TrackNumberlNumericEditor.SpinWrap = True
        Me.TrackNumberlNumericEditor.TabIndex = 12
        '
        'UltraLabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(102, 21)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Original File Name:"
        '
        'UltraLabel2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 57)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(102, 21)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Artist:"
        '
        'UltraLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 84)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(102, 21)
        Me.UltraLabel3.TabIndex = 5
        Me.UltraLabel3.Text = "Title:"
        '
        'UltraLabel5
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance4
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 111)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(102, 21)
        Me.UltraLabel5.TabIndex = 7
        Me.UltraLabel5.Text = "Album:"
        '
        'UltraLabel6
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(3, 138)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(102, 21)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.Text = "Disc Number:"
        '
        'artistTextBox
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.artistTextBox.Appearance = Appearance6
        Me.artistTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.artistTextBox.Enabled = False
        Me.ErrorProvider.SetIconPadding(Me.artistTextBox, -18)
        Me.artistTextBox.Location = New System.Drawing.Point(111, 57)
        Me.artistTextBox.Name = "artistTextBox"
        Me.artistTextBox.Size = New System.Drawing.Size(320, 21)
        Me.artistTextBox.TabIndex = 4
        Me.artistTextBox.Text = "N/A"
        '
        'titleTextBox
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.titleTextBox.Appearance = Appearance8
        Me.titleTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.titleTextBox.Enabled = False
        Me.ErrorProvider.SetIconPadding(Me.titleTextBox, -18)
        Me.titleTextBox.Location = New System.Drawing.Point(111, 84)
        Me.titleTextBox.Name = "titleTextBox"
        Me.titleTextBox.Size = New System.Drawing.Size(320, 21)
        Me.titleTextBox.TabIndex = 6
        Me.titleTextBox.Text = "N/A"
        '
        'albumTextBox
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.albumTextBox.Appearance = Appearance9
        Me.albumTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.albumTextBox.Enabled = False
        Me.ErrorProvider.SetIconPadding(Me.albumTextBox, -18)
        Me.albumTextBox.Location = New System.Drawing.Point(111, 111)
        Me.albumTextBox.Name = "albumTextBox"
        Me.albumTextBox.Size = New System.Drawing.Size(320, 21)
        Me.albumTextBox.TabIndex = 8
        Me.albumTextBox.Text = "N/A"
        '
        'discNumberTextBox
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.discNumberTextBox.Appearance = Appearance10
        Me.discNumberTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.discNumberTextBox.Enabled = False
        Me.ErrorProvider.SetIconPadding(Me.discNumberTextBox, -18)
        Me.discNumberTextBox.Location = New System.Drawing.Point(111, 138)
        Me.discNumberTextBox.Name = "discNumberTextBox"
        Me.discNumberTextBox.Size = New System.Drawing.Size(320, 21)
        Me.discNumberTextBox.TabIndex = 10
        Me.discNumberTextBox.Text = "N/A"
        '
        'messageLabel
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.messageLabel, 2)
        Me.messageLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.messageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messageLabel.Location = New System.Drawing.Point(3, 3)
        Me.messageLabel.Name = "messageLabel"
        Me.messageLabel.Size = New System.Drawing.Size(428, 21)
        Me.messageLabel.TabIndex = 0
        Me.messageLabel.Text = "Verify the accuracy of the extracted song data for this song below."
        '
        'originalFileNameTextBox
        '
        Me.originalFileNameTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.originalFileNameTextBox.Location = New System.Drawing.Point(111, 30)
        Me.originalFileNameTextBox.Name = "originalFileNameTextBox"
        Me.originalFileNameTextBox.ReadOnly = True
        Me.originalFileNameTextBox.Size = New System.Drawing.Size(320, 21)
        Me.originalFileNameTextBox.TabIndex = 2
        Me.originalFileNameTextBox.Text = "[Original File Name]"
        UltraToolTipInfo1.ToolTipText = "File name of this file prior to any processing."
        UltraToolTipInfo1.ToolTipTitle = "Original File Name"
        Me.MainUltraToolTipManager.SetUltraToolTip(Me.originalFileNameTextBox, UltraToolTipInfo1)
        '
        'originalFileDragLabel
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.originalFileDragLabel.Appearance = Appearance7
        Me.originalFileDragLabel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.originalFileDragLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.originalFileDragLabel.Location = New System.Drawing.Point(8, 197)
        Me.originalFileDragLabel.Margin = New System.Windows.Forms.Padding(8)
        Me.originalFileDragLabel.Name = "originalFileDragLabel"
        Me.originalFileDragLabel.Size = New System.Drawing.Size(92, 34)
        Me.originalFileDragLabel.TabIndex = 13
        Me.originalFileDragLabel.Text = "Drag me to a  Player!"
        UltraToolTipInfo2.ToolTipText = "If you're not sure what song file this is, you can drag me to any karaoke or musi" & _
            "c player program that can read this file type!"
        UltraToolTipInfo2.ToolTipTitle = "Drag Me to a Karaoke Player Program!"
        Me.MainUltraToolTipManager.SetUltraToolTip(Me.originalFileDragLabel, UltraToolTipInfo2)
        '
        'UltraLabel4
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance11
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 165)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(102, 21)
        Me.UltraLabel4.TabIndex = 11
        Me.UltraLabel4.Text = "Track Number:"
        '
        'MainUltraToolTipManager
        '
        Me.MainUltraToolTipManager.ContainingControl = Me
        '
        'InboxControlStyler
        '
        Me.InboxControlStyler.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.[False]
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'VerifyElementsForm
        '
        Me.AcceptButton = Me.confirmButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ignoreButton
        Me.ClientSize = New System.Drawing.Size(434, 239)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VerifyElementsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[True]))
        Me.Text = "Confirm or Edit Extracted Elements"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.TrackNumberlNumericEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.artistTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.titleTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.albumTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.discNumberTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.originalFileNameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents artistTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents titleTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents albumTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents discNumberTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MainUltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents messageLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents originalFileNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents originalFileDragLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents confirmButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ignoreButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cancelAllButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents TrackNumberlNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor

End Class
End Namespace
