<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportFileNameMaskEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.BasicModeFileNameMaskEditor = New SyviRix.FileNameMaskGuesser
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.IntermediateModeFileNameMaskEditor = New SyviRix.FileNameMaskGenerator
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AdvancedModeFileNameMaskEditor = New SyviRix.FileNameMaskAdvancedEditor
        Me.MainUltraTabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.FileNameMaskGenerator1 = New SyviRix.FileNameMaskGenerator
        Me.FileNameMaskAdvancedEditor1 = New SyviRix.FileNameMaskAdvancedEditor
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.MainUltraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainUltraTabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BasicModeFileNameMaskEditor)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(425, 373)
        '
        'BasicModeFileNameMaskEditor
        '
        Me.BasicModeFileNameMaskEditor.BaseSongFileName = ""
        Me.BasicModeFileNameMaskEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BasicModeFileNameMaskEditor.ImportFileNameMask = "{Album} - {TrackNumber} {Artist} - {Title}"
        Me.BasicModeFileNameMaskEditor.Location = New System.Drawing.Point(0, 0)
        Me.BasicModeFileNameMaskEditor.Name = "BasicModeFileNameMaskEditor"
        Me.BasicModeFileNameMaskEditor.Size = New System.Drawing.Size(425, 373)
        Me.BasicModeFileNameMaskEditor.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.IntermediateModeFileNameMaskEditor)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(425, 373)
        '
        'IntermediateModeFileNameMaskEditor
        '
        Me.IntermediateModeFileNameMaskEditor.BaseSongFileName = ""
        Me.IntermediateModeFileNameMaskEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IntermediateModeFileNameMaskEditor.ImportFileNameMask = ""
        Me.IntermediateModeFileNameMaskEditor.Location = New System.Drawing.Point(0, 0)
        Me.IntermediateModeFileNameMaskEditor.Name = "IntermediateModeFileNameMaskEditor"
        Me.IntermediateModeFileNameMaskEditor.Size = New System.Drawing.Size(425, 373)
        Me.IntermediateModeFileNameMaskEditor.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.AdvancedModeFileNameMaskEditor)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(425, 373)
        '
        'AdvancedModeFileNameMaskEditor
        '
        Me.AdvancedModeFileNameMaskEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvancedModeFileNameMaskEditor.ImportFileNameMask = ""
        Me.AdvancedModeFileNameMaskEditor.Location = New System.Drawing.Point(0, 0)
        Me.AdvancedModeFileNameMaskEditor.Name = "AdvancedModeFileNameMaskEditor"
        Me.AdvancedModeFileNameMaskEditor.Size = New System.Drawing.Size(425, 373)
        Me.AdvancedModeFileNameMaskEditor.TabIndex = 0
        '
        'MainUltraTabControl
        '
        Me.MainUltraTabControl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.MainUltraTabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.MainUltraTabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.MainUltraTabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.MainUltraTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainUltraTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainUltraTabControl.Name = "MainUltraTabControl"
        Me.MainUltraTabControl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.MainUltraTabControl.Size = New System.Drawing.Size(429, 399)
        Me.MainUltraTabControl.TabIndex = 0
        Me.MainUltraTabControl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab1.Key = "Basic"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Basic Mode"
        UltraTab2.Key = "Intermediate"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Intermediate Mode"
        UltraTab3.Key = "Advanced"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Advanced Mode"
        Me.MainUltraTabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(425, 373)
        '
        'FileNameMaskGenerator1
        '
        Me.FileNameMaskGenerator1.BaseSongFileName = ""
        Me.FileNameMaskGenerator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileNameMaskGenerator1.ImportFileNameMask = ""
        Me.FileNameMaskGenerator1.Location = New System.Drawing.Point(0, 0)
        Me.FileNameMaskGenerator1.Name = "FileNameMaskGenerator1"
        Me.FileNameMaskGenerator1.Size = New System.Drawing.Size(425, 373)
        Me.FileNameMaskGenerator1.TabIndex = 0
        '
        'FileNameMaskAdvancedEditor1
        '
        Me.FileNameMaskAdvancedEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileNameMaskAdvancedEditor1.ImportFileNameMask = ""
        Me.FileNameMaskAdvancedEditor1.Location = New System.Drawing.Point(0, 0)
        Me.FileNameMaskAdvancedEditor1.Name = "FileNameMaskAdvancedEditor1"
        Me.FileNameMaskAdvancedEditor1.Size = New System.Drawing.Size(425, 373)
        Me.FileNameMaskAdvancedEditor1.TabIndex = 0
        '
        'ImportFileNameMaskEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainUltraTabControl)
        Me.Name = "ImportFileNameMaskEditor"
        Me.Size = New System.Drawing.Size(429, 399)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.MainUltraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainUltraTabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainUltraTabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BasicModeFileNameMaskEditor As SyviRix.FileNameMaskGuesser
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IntermediateModeFileNameMaskEditor As SyviRix.FileNameMaskGenerator
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AdvancedModeFileNameMaskEditor As SyviRix.FileNameMaskAdvancedEditor
    Friend WithEvents FileNameMaskGenerator1 As SyviRix.FileNameMaskGenerator
    Friend WithEvents FileNameMaskAdvancedEditor1 As SyviRix.FileNameMaskAdvancedEditor

End Class
