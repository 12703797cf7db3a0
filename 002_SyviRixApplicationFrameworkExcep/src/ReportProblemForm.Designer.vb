<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportProblemForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportProblemForm))
        Me.IntroLabel = New System.Windows.Forms.Label()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.DescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.SendButton = New System.Windows.Forms.Button()
        Me.CancelReportButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'IntroLabel
        '
        Me.IntroLabel.Location = New System.Drawing.Point(12, 9)
        Me.IntroLabel.Name = "IntroLabel"
        Me.IntroLabel.Size = New System.Drawing.Size(394, 30)
        Me.IntroLabel.TabIndex = 0
        Me.IntroLabel.Text = "Please describe what you were doing when the problem occurred.  The report is sent by e-mail with the details of the problem."
        '
        'NameLabel
        '
        Me.NameLabel.Location = New System.Drawing.Point(12, 48)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(90, 20)
        Me.NameLabel.TabIndex = 1
        Me.NameLabel.Text = "Name:"
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(108, 45)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(298, 20)
        Me.NameTextBox.TabIndex = 2
        '
        'EmailLabel
        '
        Me.EmailLabel.Location = New System.Drawing.Point(12, 74)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(90, 20)
        Me.EmailLabel.TabIndex = 3
        Me.EmailLabel.Text = "Email Address:"
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(108, 71)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(298, 20)
        Me.EmailTextBox.TabIndex = 4
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Location = New System.Drawing.Point(12, 100)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(394, 20)
        Me.DescriptionLabel.TabIndex = 5
        Me.DescriptionLabel.Text = "What were you doing?"
        '
        'DescriptionTextBox
        '
        Me.DescriptionTextBox.AcceptsReturn = True
        Me.DescriptionTextBox.Location = New System.Drawing.Point(12, 123)
        Me.DescriptionTextBox.Multiline = True
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.DescriptionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionTextBox.Size = New System.Drawing.Size(394, 100)
        Me.DescriptionTextBox.TabIndex = 6
        '
        'SendButton
        '
        Me.SendButton.Location = New System.Drawing.Point(250, 232)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(75, 23)
        Me.SendButton.TabIndex = 7
        Me.SendButton.Text = "&Send"
        '
        'CancelReportButton
        '
        Me.CancelReportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelReportButton.Location = New System.Drawing.Point(331, 232)
        Me.CancelReportButton.Name = "CancelReportButton"
        Me.CancelReportButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelReportButton.TabIndex = 8
        Me.CancelReportButton.Text = "Cancel"
        '
        'ReportProblemForm
        '
        Me.AcceptButton = Me.SendButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelReportButton
        Me.ClientSize = New System.Drawing.Size(418, 267)
        Me.Controls.Add(Me.IntroLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.DescriptionTextBox)
        Me.Controls.Add(Me.SendButton)
        Me.Controls.Add(Me.CancelReportButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReportProblemForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report Problem"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IntroLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents CancelReportButton As System.Windows.Forms.Button
End Class
