<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOutputFileNameMaskForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOutputFileNameMaskForm))
        Me.navigationButtonTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.okButton = New Infragistics.Win.Misc.UltraButton()
        Me.cancelEditFileNameMaskButton = New Infragistics.Win.Misc.UltraButton()
        Me.outputFileNameMaskEditor = New SyviRix.FileProcessing.FileNameMaskEditor()
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.navigationButtonTableLayoutPanel.SuspendLayout()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTableLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'navigationButtonTableLayoutPanel
        '
        Me.navigationButtonTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.navigationButtonTableLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.navigationButtonTableLayoutPanel.ColumnCount = 2
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.navigationButtonTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.navigationButtonTableLayoutPanel.Controls.Add(Me.okButton, 0, 0)
        Me.navigationButtonTableLayoutPanel.Controls.Add(Me.cancelEditFileNameMaskButton, 1, 0)
        Me.navigationButtonTableLayoutPanel.Location = New System.Drawing.Point(260, 121)
        Me.navigationButtonTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.navigationButtonTableLayoutPanel.Name = "navigationButtonTableLayoutPanel"
        Me.navigationButtonTableLayoutPanel.RowCount = 1
        Me.navigationButtonTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.navigationButtonTableLayoutPanel.Size = New System.Drawing.Size(159, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.navigationButtonTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.navigationButtonTableLayoutPanel.TabIndex = 1
        '
        'okButton
        '
        Me.okButton.Location = New System.Drawing.Point(3, 3)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(73, 23)
        Me.okButton.TabIndex = 0
        Me.okButton.Text = "&OK"
        '
        'cancelEditFileNameMaskButton
        '
        Me.cancelEditFileNameMaskButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelEditFileNameMaskButton.Location = New System.Drawing.Point(82, 3)
        Me.cancelEditFileNameMaskButton.Name = "cancelEditFileNameMaskButton"
        Me.cancelEditFileNameMaskButton.Size = New System.Drawing.Size(74, 23)
        Me.cancelEditFileNameMaskButton.TabIndex = 1
        Me.cancelEditFileNameMaskButton.Text = "&Cancel"
        '
        'outputFileNameMaskEditor
        '
        Me.outputFileNameMaskEditor.ControlPurpose = SyviRix.FileProcessing.FileNameMaskEditor.Purpose.CreateOutputFileNameMask
        Me.outputFileNameMaskEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.outputFileNameMaskEditor.FileNameMaskString = ""
        Me.outputFileNameMaskEditor.Location = New System.Drawing.Point(3, 3)
        Me.outputFileNameMaskEditor.Name = "outputFileNameMaskEditor"
        Me.outputFileNameMaskEditor.Size = New System.Drawing.Size(423, 104)
        Me.outputFileNameMaskEditor.TabIndex = 0
        '
        'InboxControlStyler
        '
        Me.InboxControlStyler.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.[False]
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.navigationButtonTableLayoutPanel, 0, 2)
        Me.MainTableLayoutPanel.Controls.Add(Me.outputFileNameMaskEditor, 0, 0)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 3
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(429, 160)
        Me.InboxControlStyler.SetStyleSettings(Me.MainTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'EditOutputFileNameMaskForm
        '
        Me.AcceptButton = Me.okButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cancelEditFileNameMaskButton
        Me.ClientSize = New System.Drawing.Size(429, 160)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.HelpButton = true
        Me.HelpProvider.SetHelpKeyword(Me, "synchronization.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "EditOutputFileNameMaskForm"
        Me.HelpProvider.SetShowHelp(Me, true)
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "New File Name Template Editor"
        Me.navigationButtonTableLayoutPanel.ResumeLayout(false)
        CType(Me.InboxControlStyler,System.ComponentModel.ISupportInitialize).EndInit
        Me.MainTableLayoutPanel.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents outputFileNameMaskEditor As SyviRix.FileProcessing.FileNameMaskEditor
    Friend WithEvents navigationButtonTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents okButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cancelEditFileNameMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents HelpProvider As HelpProvider
    Friend WithEvents MainTableLayoutPanel As TableLayoutPanel
End Class
