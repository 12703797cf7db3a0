<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrialMessageForm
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrialMessageForm))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel5Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel5TextAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Restriction1LabelAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPictureBox1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Restriction2LabelAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Restriction3LabelAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPictureBox2Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraPictureBox3Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ContinueTrailButton = New Infragistics.Win.Misc.UltraButton()
        Me.UnlockButton = New Infragistics.Win.Misc.UltraButton()
        Me.PurchaseButton = New Infragistics.Win.Misc.UltraButton()
        Me.TrialMessageLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.Restriction1Label = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.Restriction2Label = New Infragistics.Win.Misc.UltraLabel()
        Me.Restriction3Label = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraPictureBox3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContinueTrailButton
        '
        Me.ContinueTrailButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ContinueTrailButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContinueTrailButton.Location = New System.Drawing.Point(3, 3)
        Me.ContinueTrailButton.Name = "ContinueTrailButton"
        Me.ContinueTrailButton.Size = New System.Drawing.Size(90, 25)
        Me.ContinueTrailButton.TabIndex = 0
        Me.ContinueTrailButton.Text = "&Continue Trial"
        '
        'UnlockButton
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.UnlockButton.Appearance = Appearance11
        Me.UnlockButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UnlockButton.Location = New System.Drawing.Point(99, 3)
        Me.UnlockButton.Name = "UnlockButton"
        Me.UnlockButton.Size = New System.Drawing.Size(90, 25)
        Me.UnlockButton.TabIndex = 1
        Me.UnlockButton.Text = "&Unlock"
        '
        'PurchaseButton
        '
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.PurchaseButton.Appearance = Appearance10
        Me.PurchaseButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PurchaseButton.Location = New System.Drawing.Point(195, 3)
        Me.PurchaseButton.Name = "PurchaseButton"
        Me.PurchaseButton.Size = New System.Drawing.Size(92, 25)
        Me.PurchaseButton.TabIndex = 2
        Me.PurchaseButton.Text = "&Purchase"
        '
        'TrialMessageLabel
        '
        UltraLabel1Appearance.TextHAlignAsString = "Center"
        UltraLabel1Appearance.TextVAlignAsString = "Middle"
        Me.TrialMessageLabel.Appearance = UltraLabel1Appearance
        Me.TrialMessageLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrialMessageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TrialMessageLabel.Location = New System.Drawing.Point(3, 3)
        Me.TrialMessageLabel.Name = "TrialMessageLabel"
        Me.TrialMessageLabel.Size = New System.Drawing.Size(546, 29)
        Me.TrialMessageLabel.TabIndex = 4
        Me.TrialMessageLabel.Text = "[trial message]"
        '
        'UltraLabel2
        '
        UltraLabel5Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = UltraLabel5Appearance
        Me.TableLayoutPanel3.SetColumnSpan(Me.UltraLabel2, 2)
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(60, 3)
        Me.UltraLabel2.Margin = New System.Windows.Forms.Padding(60, 3, 3, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(483, 19)
        Me.UltraLabel2.TabIndex = 5
        Me.UltraLabel2.Text = "The following limitations apply to the trial version:"
        '
        'UltraLabel5
        '
        UltraLabel5TextAppearance.TextHAlignAsString = "Center"
        UltraLabel5TextAppearance.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = UltraLabel5TextAppearance
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 143)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(546, 19)
        Me.UltraLabel5.TabIndex = 8
        Me.UltraLabel5.Text = "Unlocking the software will eliminate these restrictions!"
        '
        'Restriction1Label
        '
        Restriction1LabelAppearance.TextVAlignAsString = "Middle"
        Me.Restriction1Label.Appearance = Restriction1LabelAppearance
        Me.Restriction1Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Restriction1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restriction1Label.Location = New System.Drawing.Point(100, 25)
        Me.Restriction1Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Restriction1Label.Name = "Restriction1Label"
        Me.Restriction1Label.Size = New System.Drawing.Size(446, 25)
        Me.Restriction1Label.TabIndex = 6
        Me.Restriction1Label.Text = "[Restriction 1]"
        '
        'UltraPictureBox1
        '
        UltraPictureBox1Appearance.ImageHAlign = Infragistics.Win.HAlign.Right
        UltraPictureBox1Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraPictureBox1.Appearance = UltraPictureBox1Appearance
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(78, 28)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(19, 19)
        Me.UltraPictureBox1.TabIndex = 9
        '
        'Restriction2Label
        '
        Restriction2LabelAppearance.TextVAlignAsString = "Middle"
        Me.Restriction2Label.Appearance = Restriction2LabelAppearance
        Me.Restriction2Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Restriction2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restriction2Label.Location = New System.Drawing.Point(100, 50)
        Me.Restriction2Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Restriction2Label.Name = "Restriction2Label"
        Me.Restriction2Label.Size = New System.Drawing.Size(446, 25)
        Me.Restriction2Label.TabIndex = 7
        Me.Restriction2Label.Text = "[Restriction 2]"
        '
        'Restriction3Label
        '
        Restriction3LabelAppearance.TextVAlignAsString = "Middle"
        Me.Restriction3Label.Appearance = Restriction3LabelAppearance
        Me.Restriction3Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Restriction3Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restriction3Label.Location = New System.Drawing.Point(100, 75)
        Me.Restriction3Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Restriction3Label.Name = "Restriction3Label"
        Me.Restriction3Label.Size = New System.Drawing.Size(446, 25)
        Me.Restriction3Label.TabIndex = 7
        Me.Restriction3Label.Text = "[Restriction 3]"
        '
        'UltraPictureBox2
        '
        UltraPictureBox2Appearance.ImageHAlign = Infragistics.Win.HAlign.Right
        UltraPictureBox2Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraPictureBox2.Appearance = UltraPictureBox2Appearance
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox2.Image = CType(resources.GetObject("UltraPictureBox2.Image"), Object)
        Me.UltraPictureBox2.Location = New System.Drawing.Point(78, 53)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(19, 19)
        Me.UltraPictureBox2.TabIndex = 9
        '
        'UltraPictureBox3
        '
        UltraPictureBox3Appearance.ImageHAlign = Infragistics.Win.HAlign.Right
        UltraPictureBox3Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraPictureBox3.Appearance = UltraPictureBox3Appearance
        Me.UltraPictureBox3.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox3.Image = CType(resources.GetObject("UltraPictureBox3.Image"), Object)
        Me.UltraPictureBox3.Location = New System.Drawing.Point(78, 78)
        Me.UltraPictureBox3.Name = "UltraPictureBox3"
        Me.UltraPictureBox3.Size = New System.Drawing.Size(19, 19)
        Me.UltraPictureBox3.TabIndex = 9
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.TrialMessageLabel, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.UltraLabel5, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.MainTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 4)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 5
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(552, 215)
        Me.MainTableLayoutPanel.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.UltraLabel2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraPictureBox1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraPictureBox2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraPictureBox3, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Restriction3Label, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Restriction1Label, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Restriction2Label, 1, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 38)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(546, 99)
        Me.TableLayoutPanel3.TabIndex = 9
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 3
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.PurchaseButton, 2, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.UnlockButton, 1, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.ContinueTrailButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(252, 174)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(290, 31)
        Me.ButtonsTableLayoutPanel.TabIndex = 10
        '
        'TrialMessageForm
        '
        Me.AcceptButton = Me.ContinueTrailButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ContinueTrailButton
        Me.ClientSize = New System.Drawing.Size(552, 215)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrialMessageForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[title]"
        Me.TopMost = True
        Me.MainTableLayoutPanel.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContinueTrailButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UnlockButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PurchaseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TrialMessageLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Restriction1Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Restriction3Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Restriction2Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
End Class
