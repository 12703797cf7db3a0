<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditImportFileNameTemplateForm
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OKButton = New Infragistics.Win.Misc.UltraButton
        Me.CancelEditButton = New Infragistics.Win.Misc.UltraButton
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ImportFileNameMaskEditor = New SyviRix.ImportFileNameMaskEditor
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OKButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CancelEditButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(279, 416)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(3, 3)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(67, 23)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&OK"
        '
        'CancelEditButton
        '
        Me.CancelEditButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelEditButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CancelEditButton.Location = New System.Drawing.Point(76, 3)
        Me.CancelEditButton.Name = "CancelEditButton"
        Me.CancelEditButton.Size = New System.Drawing.Size(67, 23)
        Me.CancelEditButton.TabIndex = 1
        Me.CancelEditButton.Text = "&Cancel"
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.MainTableLayoutPanel.Controls.Add(Me.ImportFileNameMaskEditor, 0, 0)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 2
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(435, 455)
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'ImportFileNameMaskEditor
        '
        Me.ImportFileNameMaskEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImportFileNameMaskEditor.EditMode = SyviRix.ImportFileNameMaskEditor.EditModeType.Basic
        Me.ImportFileNameMaskEditor.ImportFileNameMask = "{Album} - {TrackNumber} {Artist} - {Title}"
        Me.ImportFileNameMaskEditor.Location = New System.Drawing.Point(3, 3)
        Me.ImportFileNameMaskEditor.Name = "ImportFileNameMaskEditor"
        Me.ImportFileNameMaskEditor.Size = New System.Drawing.Size(429, 399)
        Me.ImportFileNameMaskEditor.TabIndex = 0
        '
        'EditImportFileNameTemplateForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelEditButton
        Me.ClientSize = New System.Drawing.Size(435, 455)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditImportFileNameTemplateForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Import File Name Template"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MainTableLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ImportFileNameMaskEditor As SyviRix.ImportFileNameMaskEditor
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CancelEditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OKButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider

End Class
