Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TipsForm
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
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.NextButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.PreviousButton = New System.Windows.Forms.Button
        Me.ShowTipsAtStartupCheckBox = New System.Windows.Forms.CheckBox
        Me.TipTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.TipCaptionLabel = New System.Windows.Forms.Label
        Me.TipsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TipContentRichTextBox = New System.Windows.Forms.RichTextBox
        Me.IconPictureBox = New System.Windows.Forms.PictureBox
        Me.TipIconImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        Me.TipTableLayoutPanel.SuspendLayout()
        CType(Me.TipsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 4
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.NextButton, 2, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.CloseButton, 3, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.PreviousButton, 1, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.ShowTipsAtStartupCheckBox, 0, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(12, 149)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(395, 29)
        Me.ButtonsTableLayoutPanel.TabIndex = 0
        '
        'NextButton
        '
        Me.NextButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NextButton.Location = New System.Drawing.Point(228, 3)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(79, 23)
        Me.NextButton.TabIndex = 1
        Me.NextButton.Text = "Next >>"
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.CloseButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CloseButton.Location = New System.Drawing.Point(313, 3)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(79, 23)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.Text = "Close"
        '
        'PreviousButton
        '
        Me.PreviousButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviousButton.Location = New System.Drawing.Point(143, 3)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(79, 23)
        Me.PreviousButton.TabIndex = 1
        Me.PreviousButton.Text = "<< Previous"
        '
        'ShowTipsAtStartupCheckBox
        '
        Me.ShowTipsAtStartupCheckBox.AutoSize = True
        Me.ShowTipsAtStartupCheckBox.Checked = True
        Me.ShowTipsAtStartupCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTipsAtStartupCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShowTipsAtStartupCheckBox.Location = New System.Drawing.Point(3, 3)
        Me.ShowTipsAtStartupCheckBox.Name = "ShowTipsAtStartupCheckBox"
        Me.ShowTipsAtStartupCheckBox.Size = New System.Drawing.Size(134, 23)
        Me.ShowTipsAtStartupCheckBox.TabIndex = 2
        Me.ShowTipsAtStartupCheckBox.Text = "Show tips at startup?"
        Me.ShowTipsAtStartupCheckBox.UseVisualStyleBackColor = True
        '
        'TipTableLayoutPanel
        '
        Me.TipTableLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TipTableLayoutPanel.BackColor = System.Drawing.Color.White
        Me.TipTableLayoutPanel.ColumnCount = 2
        Me.TipTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TipTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TipTableLayoutPanel.Controls.Add(Me.TipCaptionLabel, 1, 0)
        Me.TipTableLayoutPanel.Controls.Add(Me.TipContentRichTextBox, 0, 1)
        Me.TipTableLayoutPanel.Controls.Add(Me.IconPictureBox, 0, 0)
        Me.TipTableLayoutPanel.Location = New System.Drawing.Point(12, 13)
        Me.TipTableLayoutPanel.Name = "TipTableLayoutPanel"
        Me.TipTableLayoutPanel.RowCount = 2
        Me.TipTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TipTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TipTableLayoutPanel.Size = New System.Drawing.Size(395, 130)
        Me.TipTableLayoutPanel.TabIndex = 1
        '
        'TipCaptionLabel
        '
        Me.TipCaptionLabel.AutoSize = True
        Me.TipCaptionLabel.BackColor = System.Drawing.Color.White
        Me.TipCaptionLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TipsBindingSource, "TipCaption", True))
        Me.TipCaptionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TipCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipCaptionLabel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TipCaptionLabel.Location = New System.Drawing.Point(32, 1)
        Me.TipCaptionLabel.Margin = New System.Windows.Forms.Padding(1)
        Me.TipCaptionLabel.Name = "TipCaptionLabel"
        Me.TipCaptionLabel.Size = New System.Drawing.Size(362, 29)
        Me.TipCaptionLabel.TabIndex = 0
        Me.TipCaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TipsBindingSource
        '
        Me.TipsBindingSource.AllowNew = False
        Me.TipsBindingSource.DataMember = "Tips"
        Me.TipsBindingSource.DataSource = GetType(SyviRix.ApplicationFramework.ApplicationTips.TipsDataSet)
        Me.TipsBindingSource.Filter = "ISNULL(LastDisplayedDate,#1/1/1900#) = #1/1/1900#"
        '
        'TipContentRichTextBox
        '
        Me.TipContentRichTextBox.BackColor = System.Drawing.Color.White
        Me.TipContentRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TipTableLayoutPanel.SetColumnSpan(Me.TipContentRichTextBox, 2)
        Me.TipContentRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Rtf", Me.TipsBindingSource, "TipContent", True))
        Me.TipContentRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TipContentRichTextBox.Location = New System.Drawing.Point(3, 34)
        Me.TipContentRichTextBox.Name = "TipContentRichTextBox"
        Me.TipContentRichTextBox.ReadOnly = True
        Me.TipContentRichTextBox.Size = New System.Drawing.Size(389, 93)
        Me.TipContentRichTextBox.TabIndex = 1
        Me.TipContentRichTextBox.Text = ""
        '
        'IconPictureBox
        '
        Me.IconPictureBox.BackColor = System.Drawing.Color.White
        Me.IconPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IconPictureBox.ErrorImage = Nothing
        Me.IconPictureBox.Image = My.Resources.Resources.TipIcon
        Me.IconPictureBox.InitialImage = Nothing
        Me.IconPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.IconPictureBox.Margin = New System.Windows.Forms.Padding(0)
        Me.IconPictureBox.Name = "IconPictureBox"
        Me.IconPictureBox.Size = New System.Drawing.Size(31, 31)
        Me.IconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.IconPictureBox.TabIndex = 2
        Me.IconPictureBox.TabStop = False
        '
        'TipIconImageList
        '
        Me.TipIconImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.TipIconImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.TipIconImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'TipsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 190)
        Me.Controls.Add(Me.TipTableLayoutPanel)
        Me.Controls.Add(Me.ButtonsTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TipsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "{0} Tip"
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        Me.ButtonsTableLayoutPanel.PerformLayout()
        Me.TipTableLayoutPanel.ResumeLayout(False)
        Me.TipTableLayoutPanel.PerformLayout()
        CType(Me.TipsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Friend WithEvents ShowTipsAtStartupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TipTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TipCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents TipContentRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents TipIconImageList As System.Windows.Forms.ImageList
    Friend WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TipsBindingSource As System.Windows.Forms.BindingSource

End Class
End Namespace
