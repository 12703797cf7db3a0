<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExceptionForm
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExceptionForm))
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.MessageGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ErrorMessageTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.ExceptionFormOKButton = New Infragistics.Win.Misc.UltraButton()
        Me.ReportProblemButton = New Infragistics.Win.Misc.UltraButton()
        Me.MainTableLayoutPanel.SuspendLayout()
        CType(Me.MessageGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MessageGroupBox.SuspendLayout()
        CType(Me.ErrorMessageTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.MessageGroupBox, 0, 0)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 1
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(418, 129)
        Me.MainTableLayoutPanel.TabIndex = 1
        '
        'MessageGroupBox
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.MessageGroupBox.Appearance = Appearance4
        Me.MessageGroupBox.Controls.Add(Me.ErrorMessageTextBox)
        Me.MessageGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MessageGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.MessageGroupBox.Name = "MessageGroupBox"
        Me.MessageGroupBox.Size = New System.Drawing.Size(412, 123)
        Me.MessageGroupBox.TabIndex = 2
        Me.MessageGroupBox.Text = "{0} has encountered the following problem:"
        '
        'ErrorMessageTextBox
        '
        Me.ErrorMessageTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorMessageTextBox.Location = New System.Drawing.Point(3, 16)
        Me.ErrorMessageTextBox.Multiline = True
        Me.ErrorMessageTextBox.Name = "ErrorMessageTextBox"
        Me.ErrorMessageTextBox.ReadOnly = True
        Me.ErrorMessageTextBox.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.ErrorMessageTextBox.Size = New System.Drawing.Size(406, 104)
        Me.ErrorMessageTextBox.TabIndex = 1
        Me.ErrorMessageTextBox.TabStop = False
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 2
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.ExceptionFormOKButton, 1, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.ReportProblemButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(205, 141)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(201, 29)
        Me.ButtonsTableLayoutPanel.TabIndex = 3
        '
        'ExceptionFormOKButton
        '
        Me.ExceptionFormOKButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExceptionFormOKButton.Location = New System.Drawing.Point(123, 3)
        Me.ExceptionFormOKButton.Name = "ExceptionFormOKButton"
        Me.ExceptionFormOKButton.Size = New System.Drawing.Size(75, 23)
        Me.ExceptionFormOKButton.TabIndex = 1
        Me.ExceptionFormOKButton.Text = "&OK"
        '
        'ReportProblemButton
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.ReportProblemButton.Appearance = Appearance1
        Me.ReportProblemButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportProblemButton.Location = New System.Drawing.Point(3, 3)
        Me.ReportProblemButton.Name = "ReportProblemButton"
        Me.ReportProblemButton.Size = New System.Drawing.Size(114, 23)
        Me.ReportProblemButton.TabIndex = 0
        Me.ReportProblemButton.Text = "Report Problem"
        '
        'ExceptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 182)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.Controls.Add(Me.ButtonsTableLayoutPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExceptionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Error!"
        Me.MainTableLayoutPanel.ResumeLayout(False)
        CType(Me.MessageGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MessageGroupBox.ResumeLayout(False)
        Me.MessageGroupBox.PerformLayout()
        CType(Me.ErrorMessageTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MessageGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ErrorMessageTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ExceptionFormOKButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReportProblemButton As Infragistics.Win.Misc.UltraButton
End Class
