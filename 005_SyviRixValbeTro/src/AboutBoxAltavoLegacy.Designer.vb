<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBoxAltavoLegacy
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
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ProductGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.productTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.versionValueLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.copyrightValueLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.companyNameValueLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.descriptionValueLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.UserGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.userTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.licenseLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.buttonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.updateButton = New Infragistics.Win.Misc.UltraButton()
        Me.OKButton = New Infragistics.Win.Misc.UltraButton()
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.TableLayoutPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProductGroupBox.SuspendLayout()
        Me.productTableLayoutPanel.SuspendLayout()
        CType(Me.UserGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserGroupBox.SuspendLayout()
        Me.userTableLayoutPanel.SuspendLayout()
        Me.buttonsTableLayoutPanel.SuspendLayout()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.ColumnCount = 2
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.0!))
        Me.TableLayoutPanel.Controls.Add(Me.LogoPictureBox, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.ProductGroupBox, 1, 0)
        Me.TableLayoutPanel.Controls.Add(Me.UserGroupBox, 1, 1)
        Me.TableLayoutPanel.Controls.Add(Me.buttonsTableLayoutPanel, 1, 2)
        Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel.Location = New System.Drawing.Point(9, 9)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 3
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.55556!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 44.44444!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(396, 258)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel.TabIndex = 0
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPictureBox.Image = My.Resources.Resources.ALTAVO_AboutBoxImage
        Me.LogoPictureBox.Location = New System.Drawing.Point(3, 3)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.TableLayoutPanel.SetRowSpan(Me.LogoPictureBox, 3)
        Me.LogoPictureBox.Size = New System.Drawing.Size(124, 252)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.InboxControlStyler.SetStyleSettings(Me.LogoPictureBox, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'ProductGroupBox
        '
        Me.ProductGroupBox.Controls.Add(Me.productTableLayoutPanel)
        Me.ProductGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductGroupBox.Location = New System.Drawing.Point(133, 3)
        Me.ProductGroupBox.Name = "ProductGroupBox"
        Me.ProductGroupBox.Size = New System.Drawing.Size(260, 121)
        Me.ProductGroupBox.TabIndex = 0
        Me.ProductGroupBox.Text = "[ProductName]"
        '
        'productTableLayoutPanel
        '
        Me.productTableLayoutPanel.ColumnCount = 1
        Me.productTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.productTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.productTableLayoutPanel.Controls.Add(Me.versionValueLabel, 0, 0)
        Me.productTableLayoutPanel.Controls.Add(Me.copyrightValueLabel, 0, 2)
        Me.productTableLayoutPanel.Controls.Add(Me.companyNameValueLabel, 0, 1)
        Me.productTableLayoutPanel.Controls.Add(Me.descriptionValueLabel, 0, 3)
        Me.productTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.productTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.productTableLayoutPanel.Name = "productTableLayoutPanel"
        Me.productTableLayoutPanel.RowCount = 4
        Me.productTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.productTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.productTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.productTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.productTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.productTableLayoutPanel.Size = New System.Drawing.Size(254, 102)
        Me.InboxControlStyler.SetStyleSettings(Me.productTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.productTableLayoutPanel.TabIndex = 0
        '
        'versionValueLabel
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.versionValueLabel.Appearance = Appearance1
        Me.versionValueLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.versionValueLabel.Location = New System.Drawing.Point(3, 3)
        Me.versionValueLabel.Name = "versionValueLabel"
        Me.versionValueLabel.Size = New System.Drawing.Size(248, 14)
        Me.versionValueLabel.TabIndex = 0
        Me.versionValueLabel.Text = "[Version]"
        '
        'copyrightValueLabel
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.copyrightValueLabel.Appearance = Appearance2
        Me.copyrightValueLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.copyrightValueLabel.Location = New System.Drawing.Point(3, 43)
        Me.copyrightValueLabel.Name = "copyrightValueLabel"
        Me.copyrightValueLabel.Size = New System.Drawing.Size(248, 14)
        Me.copyrightValueLabel.TabIndex = 1
        Me.copyrightValueLabel.Text = "[Copyright]"
        '
        'companyNameValueLabel
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.companyNameValueLabel.Appearance = Appearance3
        Me.companyNameValueLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.companyNameValueLabel.Location = New System.Drawing.Point(3, 23)
        Me.companyNameValueLabel.Name = "companyNameValueLabel"
        Me.companyNameValueLabel.Size = New System.Drawing.Size(248, 14)
        Me.companyNameValueLabel.TabIndex = 2
        Me.companyNameValueLabel.Text = "[Company Name]"
        '
        'descriptionValueLabel
        '
        Me.descriptionValueLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.descriptionValueLabel.Location = New System.Drawing.Point(3, 63)
        Me.descriptionValueLabel.Name = "descriptionValueLabel"
        Me.descriptionValueLabel.Size = New System.Drawing.Size(248, 36)
        Me.descriptionValueLabel.TabIndex = 3
        Me.descriptionValueLabel.Text = "[Description]"
        '
        'UserGroupBox
        '
        Me.UserGroupBox.Controls.Add(Me.userTableLayoutPanel)
        Me.UserGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserGroupBox.Location = New System.Drawing.Point(133, 130)
        Me.UserGroupBox.Name = "UserGroupBox"
        Me.UserGroupBox.Size = New System.Drawing.Size(260, 95)
        Me.UserGroupBox.TabIndex = 1
        Me.UserGroupBox.Text = "License Status"
        '
        'userTableLayoutPanel
        '
        Me.userTableLayoutPanel.ColumnCount = 1
        Me.userTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.userTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.userTableLayoutPanel.Controls.Add(Me.licenseLabel, 0, 0)
        Me.userTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.userTableLayoutPanel.Name = "userTableLayoutPanel"
        Me.userTableLayoutPanel.RowCount = 1
        Me.userTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.userTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.userTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.userTableLayoutPanel.Size = New System.Drawing.Size(254, 76)
        Me.InboxControlStyler.SetStyleSettings(Me.userTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.userTableLayoutPanel.TabIndex = 0
        '
        'licenseLabel
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.licenseLabel.Appearance = Appearance4
        Me.licenseLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.licenseLabel.Location = New System.Drawing.Point(3, 3)
        Me.licenseLabel.Name = "licenseLabel"
        Me.licenseLabel.Size = New System.Drawing.Size(248, 70)
        Me.licenseLabel.TabIndex = 0
        Me.licenseLabel.Text = "[license]"
        '
        'buttonsTableLayoutPanel
        '
        Me.buttonsTableLayoutPanel.ColumnCount = 2
        Me.buttonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.buttonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.buttonsTableLayoutPanel.Controls.Add(Me.updateButton, 0, 0)
        Me.buttonsTableLayoutPanel.Controls.Add(Me.OKButton, 1, 0)
        Me.buttonsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.buttonsTableLayoutPanel.Location = New System.Drawing.Point(130, 228)
        Me.buttonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.buttonsTableLayoutPanel.Name = "buttonsTableLayoutPanel"
        Me.buttonsTableLayoutPanel.RowCount = 1
        Me.buttonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.buttonsTableLayoutPanel.Size = New System.Drawing.Size(266, 30)
        Me.InboxControlStyler.SetStyleSettings(Me.buttonsTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.buttonsTableLayoutPanel.TabIndex = 2
        '
        'updateButton
        '
        Me.updateButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.updateButton.Location = New System.Drawing.Point(3, 3)
        Me.updateButton.Name = "updateButton"
        Me.updateButton.Size = New System.Drawing.Size(108, 24)
        Me.updateButton.TabIndex = 0
        Me.updateButton.Text = "Check for Updates"
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.OKButton.Location = New System.Drawing.Point(188, 3)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 24)
        Me.OKButton.TabIndex = 1
        Me.OKButton.Text = "&OK"
        '
        'InboxControlStyler
        '
        Me.InboxControlStyler.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.[False]
        '
        'AboutBoxAltavo
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(414, 276)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBoxAltavo"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "AboutBox"
        Me.TableLayoutPanel.ResumeLayout(False)
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProductGroupBox.ResumeLayout(False)
        Me.productTableLayoutPanel.ResumeLayout(False)
        CType(Me.UserGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UserGroupBox.ResumeLayout(False)
        Me.userTableLayoutPanel.ResumeLayout(False)
        Me.buttonsTableLayoutPanel.ResumeLayout(False)
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProductGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UserGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents productTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents userTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents descriptionValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents versionValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents copyrightValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents companyNameValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents licenseLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents buttonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents updateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents OKButton As Infragistics.Win.Misc.UltraButton

End Class
