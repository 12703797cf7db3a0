Imports Infragistics.Win.Misc
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnlockForm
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
        Dim UltraLabel2_Appearance As Appearance = New Appearance()
        Dim UltraLabel4_Appearance As Appearance = New Appearance()
        Dim UltraLabel3_Appearance As Appearance = New Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UnlockForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.NameTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UnlockCodeTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.emailTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.IntroMessageLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.UnlockButton = New Infragistics.Win.Misc.UltraButton()
        Me.CloseButton = New Infragistics.Win.Misc.UltraButton()
        Me.buttonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnlockCodeTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.buttonsTableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.NameTextBox, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UnlockCodeTextBox, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.emailTextBox, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.IntroMessageLabel, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(363, 131)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'NameTextBox
        '
        Me.NameTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.NameTextBox.Location = New System.Drawing.Point(103, 46)
        Me.NameTextBox.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(257, 21)
        Me.NameTextBox.TabIndex = 2
        '
        'UnlockCodeTextBox
        '
        Me.UnlockCodeTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.UnlockCodeTextBox.Location = New System.Drawing.Point(103, 106)
        Me.UnlockCodeTextBox.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.UnlockCodeTextBox.Name = "UnlockCodeTextBox"
        Me.UnlockCodeTextBox.Size = New System.Drawing.Size(257, 21)
        Me.UnlockCodeTextBox.TabIndex = 6
        '
        'emailTextBox
        '
        Me.emailTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.emailTextBox.Location = New System.Drawing.Point(103, 76)
        Me.emailTextBox.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.emailTextBox.Name = "emailTextBox"
        Me.emailTextBox.Size = New System.Drawing.Size(257, 21)
        Me.emailTextBox.TabIndex = 4
        '
        'UltraLabel2
        '
        UltraLabel2_Appearance.TextVAlignAsString = "Bottom"
        Me.UltraLabel2.Appearance = UltraLabel2_Appearance
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 50)
        Me.UltraLabel2.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(94, 14)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Full Name:"
        '
        'UltraLabel4
        '
        UltraLabel4_Appearance.TextVAlignAsString = "Bottom"
        Me.UltraLabel4.Appearance = UltraLabel4_Appearance
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 80)
        Me.UltraLabel4.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(94, 14)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "Email Address:"
        '
        'UltraLabel3
        '
        UltraLabel3_Appearance.TextVAlignAsString = "Bottom"
        Me.UltraLabel3.Appearance = UltraLabel3_Appearance
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 110)
        Me.UltraLabel3.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(94, 14)
        Me.UltraLabel3.TabIndex = 5
        Me.UltraLabel3.Text = "Unlock Code:"
        '
        'IntroMessageLabel
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.IntroMessageLabel, 2)
        Me.IntroMessageLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IntroMessageLabel.Location = New System.Drawing.Point(3, 3)
        Me.IntroMessageLabel.Name = "IntroMessageLabel"
        Me.IntroMessageLabel.Size = New System.Drawing.Size(357, 35)
        Me.IntroMessageLabel.TabIndex = 0
        Me.IntroMessageLabel.TabStop = True
        Me.IntroMessageLabel.Value = "Please enter your name and unlock code<span style=""font-weight:normal;""> EXACTLY a" & _
            "</span>s provided when you purchased this software."
        '
        'UnlockButton
        '
        Me.UnlockButton.Location = New System.Drawing.Point(3, 3)
        Me.UnlockButton.Name = "UnlockButton"
        Me.UnlockButton.Size = New System.Drawing.Size(74, 24)
        Me.UnlockButton.TabIndex = 0
        Me.UnlockButton.Text = "Unlock"
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Location = New System.Drawing.Point(83, 3)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(74, 24)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Close"
        '
        'buttonsTableLayoutPanel
        '
        Me.buttonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonsTableLayoutPanel.ColumnCount = 2
        Me.buttonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.buttonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.buttonsTableLayoutPanel.Controls.Add(Me.UnlockButton, 0, 0)
        Me.buttonsTableLayoutPanel.Controls.Add(Me.CloseButton, 1, 0)
        Me.buttonsTableLayoutPanel.Location = New System.Drawing.Point(195, 139)
        Me.buttonsTableLayoutPanel.Name = "buttonsTableLayoutPanel"
        Me.buttonsTableLayoutPanel.RowCount = 1
        Me.buttonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.buttonsTableLayoutPanel.Size = New System.Drawing.Size(157, 30)
        Me.buttonsTableLayoutPanel.TabIndex = 1
        '
        'UnlockForm
        '
        Me.AcceptButton = Me.UnlockButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(363, 177)
        Me.Controls.Add(Me.buttonsTableLayoutPanel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UnlockForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Registration Information"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.NameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnlockCodeTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.buttonsTableLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UnlockCodeTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UnlockButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents emailTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents buttonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IntroMessageLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
End Class
