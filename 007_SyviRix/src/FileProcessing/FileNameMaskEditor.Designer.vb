Namespace FileProcessing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileNameMaskEditor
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
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "[Tool Tip Title]", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "{Artist}", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "{Title}", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, " - ", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "{TrackNumber}", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "{Album}", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Info, "_-_", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.errorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.FileNameMaskTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.IgnoreOrDiscMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.ClearFileNameMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.ArtistMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.TitleMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.DelimiterDashMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.TrackMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.AlbumMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.DelimiterMaskButton = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileNameMaskTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'errorProvider
        '
        Me.errorProvider.ContainerControl = Me
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.AcceptsReturn = True
        Me.UltraTextEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.errorProvider.SetIconAlignment(Me.UltraTextEditor1, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.UltraTextEditor1.Location = New System.Drawing.Point(3, 3)
        Me.UltraTextEditor1.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(395, 21)
        Me.UltraTextEditor1.TabIndex = 0
        '
        'FileNameMaskTextBox
        '
        Me.FileNameMaskTextBox.AcceptsReturn = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.FileNameMaskTextBox, 4)
        Me.FileNameMaskTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.errorProvider.SetIconPadding(Me.FileNameMaskTextBox, -18)
        Me.FileNameMaskTextBox.Location = New System.Drawing.Point(4, 3)
        Me.FileNameMaskTextBox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.FileNameMaskTextBox.Name = "FileNameMaskTextBox"
        Me.FileNameMaskTextBox.Size = New System.Drawing.Size(411, 21)
        Me.FileNameMaskTextBox.TabIndex = 0
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'IgnoreOrDiscMaskButton
        '
        Me.IgnoreOrDiscMaskButton.AcceptsFocus = False
        Me.IgnoreOrDiscMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IgnoreOrDiscMaskButton.Location = New System.Drawing.Point(211, 58)
        Me.IgnoreOrDiscMaskButton.Name = "IgnoreOrDiscMaskButton"
        Me.IgnoreOrDiscMaskButton.Size = New System.Drawing.Size(98, 24)
        Me.IgnoreOrDiscMaskButton.TabIndex = 7
        Me.IgnoreOrDiscMaskButton.Text = "[IgnoreOrDisc]"
        UltraToolTipInfo5.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo5.ToolTipTextFormatted = "[Tool Tip Text]"
        UltraToolTipInfo5.ToolTipTitle = "[Tool Tip Title]"
        Me.UltraToolTipManager.SetUltraToolTip(Me.IgnoreOrDiscMaskButton, UltraToolTipInfo5)
        '
        'ClearFileNameMaskButton
        '
        Me.ClearFileNameMaskButton.AcceptsFocus = False
        Appearance2.FontData.BoldAsString = "True"
        Me.ClearFileNameMaskButton.Appearance = Appearance2
        Me.ClearFileNameMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClearFileNameMaskButton.Location = New System.Drawing.Point(315, 58)
        Me.ClearFileNameMaskButton.Name = "ClearFileNameMaskButton"
        Me.ClearFileNameMaskButton.Size = New System.Drawing.Size(101, 24)
        Me.ClearFileNameMaskButton.TabIndex = 8
        Me.ClearFileNameMaskButton.Text = "Clear"
        UltraToolTipInfo7.ToolTipTextFormatted = "Clears the current File Name Template."
        Me.UltraToolTipManager.SetUltraToolTip(Me.ClearFileNameMaskButton, UltraToolTipInfo7)
        '
        'ArtistMaskButton
        '
        Me.ArtistMaskButton.AcceptsFocus = False
        Me.ArtistMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ArtistMaskButton.Location = New System.Drawing.Point(3, 28)
        Me.ArtistMaskButton.Name = "ArtistMaskButton"
        Me.ArtistMaskButton.Size = New System.Drawing.Size(98, 24)
        Me.ArtistMaskButton.TabIndex = 1
        Me.ArtistMaskButton.Text = "{Artist}"
        UltraToolTipInfo1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo1.ToolTipTextFormatted = "Insert &quot;<span style=""font-weight:bold;"">{Artist}</span>&quot; into the file " & _
            "name template at the location of the cursor<br/>to represent the &quot;Artist&quot; " & _
            "data element."
        UltraToolTipInfo1.ToolTipTitle = "{Artist}"
        Me.UltraToolTipManager.SetUltraToolTip(Me.ArtistMaskButton, UltraToolTipInfo1)
        '
        'TitleMaskButton
        '
        Me.TitleMaskButton.AcceptsFocus = False
        Me.TitleMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TitleMaskButton.Location = New System.Drawing.Point(107, 28)
        Me.TitleMaskButton.Name = "TitleMaskButton"
        Me.TitleMaskButton.Size = New System.Drawing.Size(98, 24)
        Me.TitleMaskButton.TabIndex = 2
        Me.TitleMaskButton.Text = "{Title}"
        UltraToolTipInfo2.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo2.ToolTipTextFormatted = "Insert &quot;<span style=""font-weight:bold;"">{Title}</span>&quot; into the file na" & _
            "me template at the location of the cursor<br/>to represent the &quot;Song Title&quot;" & _
            " data element."
        UltraToolTipInfo2.ToolTipTitle = "{Title}"
        Me.UltraToolTipManager.SetUltraToolTip(Me.TitleMaskButton, UltraToolTipInfo2)
        '
        'DelimiterDashMaskButton
        '
        Me.DelimiterDashMaskButton.AcceptsFocus = False
        Me.DelimiterDashMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DelimiterDashMaskButton.Location = New System.Drawing.Point(315, 28)
        Me.DelimiterDashMaskButton.Name = "DelimiterDashMaskButton"
        Me.DelimiterDashMaskButton.Size = New System.Drawing.Size(101, 24)
        Me.DelimiterDashMaskButton.TabIndex = 4
        Me.DelimiterDashMaskButton.Text = " - "
        UltraToolTipInfo4.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo4.ToolTipTextFormatted = "Insert &quot; - &quot; into the file name template at the location of the cursor<br" & _
            "/>which is typically used to separate the data elements in a file name."
        UltraToolTipInfo4.ToolTipTitle = " - "
        Me.UltraToolTipManager.SetUltraToolTip(Me.DelimiterDashMaskButton, UltraToolTipInfo4)
        '
        'TrackMaskButton
        '
        Me.TrackMaskButton.AcceptsFocus = False
        Me.TrackMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackMaskButton.Location = New System.Drawing.Point(3, 58)
        Me.TrackMaskButton.Name = "TrackMaskButton"
        Me.TrackMaskButton.Size = New System.Drawing.Size(98, 24)
        Me.TrackMaskButton.TabIndex = 5
        Me.TrackMaskButton.Text = "{TrackNumber}"
        UltraToolTipInfo3.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo3.ToolTipTextFormatted = "Insert &quot;<span style=""font-weight:bold;"">{TrackNumber}</span>&quot; into the " & _
            "file name template at the location of the cursor<br/>to represent the &quot;Track " & _
            "Number&quot; data element."
        UltraToolTipInfo3.ToolTipTitle = "{TrackNumber}"
        Me.UltraToolTipManager.SetUltraToolTip(Me.TrackMaskButton, UltraToolTipInfo3)
        '
        'AlbumMaskButton
        '
        Me.AlbumMaskButton.AcceptsFocus = False
        Me.AlbumMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlbumMaskButton.Location = New System.Drawing.Point(107, 58)
        Me.AlbumMaskButton.Name = "AlbumMaskButton"
        Me.AlbumMaskButton.Size = New System.Drawing.Size(98, 24)
        Me.AlbumMaskButton.TabIndex = 6
        Me.AlbumMaskButton.Text = "{Album}"
        UltraToolTipInfo6.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo6.ToolTipTextFormatted = "Insert &quot;<span style=""font-weight:bold;"">{Album}</span>&quot; into the file na" & _
            "me template at the location of the cursor<br/>to represent the &quot;Album Name&quot;" & _
            " data element."
        UltraToolTipInfo6.ToolTipTitle = "{Album}"
        Me.UltraToolTipManager.SetUltraToolTip(Me.AlbumMaskButton, UltraToolTipInfo6)
        '
        'DelimiterMaskButton
        '
        Me.DelimiterMaskButton.AcceptsFocus = False
        Me.DelimiterMaskButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DelimiterMaskButton.Location = New System.Drawing.Point(211, 28)
        Me.DelimiterMaskButton.Name = "DelimiterMaskButton"
        Me.DelimiterMaskButton.Size = New System.Drawing.Size(98, 24)
        Me.DelimiterMaskButton.TabIndex = 3
        Me.DelimiterMaskButton.Text = "_-_"
        UltraToolTipInfo8.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo8.ToolTipTextFormatted = "Insert &quot;_-_&quot; into the file name template at the location of the cursor<br/" & _
            ">which is typically used to separate the data elements in a file name."
        UltraToolTipInfo8.ToolTipTitle = "_-_"
        Me.UltraToolTipManager.SetUltraToolTip(Me.DelimiterMaskButton, UltraToolTipInfo8)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(200, 110)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UltraButton1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraButton2, 3, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UltraButton1
        '
        Me.UltraButton1.AcceptsFocus = False
        Me.UltraButton1.Location = New System.Drawing.Point(103, 43)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(44, 24)
        Me.UltraButton1.TabIndex = 7
        Me.UltraButton1.Text = "{Ignore}"
        '
        'UltraButton2
        '
        Me.UltraButton2.AcceptsFocus = False
        Appearance1.FontData.BoldAsString = "True"
        Me.UltraButton2.Appearance = Appearance1
        Me.UltraButton2.Location = New System.Drawing.Point(153, 43)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(44, 24)
        Me.UltraButton2.TabIndex = 8
        Me.UltraButton2.Text = "Clear"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(425, 104)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "File Name Template"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ClearFileNameMaskButton, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.FileNameMaskTextBox, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ArtistMaskButton, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TitleMaskButton, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TrackMaskButton, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.IgnoreOrDiscMaskButton, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.AlbumMaskButton, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.DelimiterDashMaskButton, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.DelimiterMaskButton, 2, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(419, 85)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'FileNameMaskEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Name = "FileNameMaskEditor"
        Me.Size = New System.Drawing.Size(425, 104)
        CType(Me.errorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileNameMaskTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents errorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents IgnoreOrDiscMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ClearFileNameMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FileNameMaskTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ArtistMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TitleMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DelimiterDashMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TrackMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents AlbumMaskButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DelimiterMaskButton As Infragistics.Win.Misc.UltraButton

End Class
End Namespace
