<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindAndReplaceForm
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.FindOptionsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.FindWhatUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.FindMoreLessButton = New Infragistics.Win.Misc.UltraButton
        Me.FindNextButton = New Infragistics.Win.Misc.UltraButton
        Me.CancelFindButton = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ReplaceTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.ReplaceWithUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ReplaceFindWhatTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.ReplaceFindWhatUltraComboEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ReplaceButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.ReplaceMoreLessButton = New Infragistics.Win.Misc.UltraButton
        Me.ReplaceButton = New Infragistics.Win.Misc.UltraButton
        Me.ReplaceAllButton = New Infragistics.Win.Misc.UltraButton
        Me.ReplaceFindNextButton = New Infragistics.Win.Misc.UltraButton
        Me.CancelReplaceButton = New Infragistics.Win.Misc.UltraButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ReplaceOptionsLabel = New Infragistics.Win.Misc.UltraLabel
        Me.MainTabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.SearchOptionsGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.SearchOptionsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.SearchDirectionTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SearchDirectionUltraCombo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.MatchCaseCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.FindWholeWordsOnlyCheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.UltraTabPageControl1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.FindWhatUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.ReplaceTableLayoutPanel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ReplaceWithUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReplaceFindWhatTableLayoutPanel.SuspendLayout()
        CType(Me.ReplaceFindWhatUltraComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReplaceButtonsTableLayoutPanel.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.MainTableLayoutPanel.SuspendLayout()
        CType(Me.SearchOptionsGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchOptionsGroupBox.SuspendLayout()
        Me.SearchOptionsTableLayoutPanel.SuspendLayout()
        Me.SearchDirectionTableLayoutPanel.SuspendLayout()
        CType(Me.SearchDirectionUltraCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(543, 155)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel6, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 0, 6)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.TableLayoutPanel2, "other_find_and_replace_find.htm")
        Me.HelpProvider.SetHelpNavigator(Me.TableLayoutPanel2, System.Windows.Forms.HelpNavigator.Topic)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.HelpProvider.SetShowHelp(Me.TableLayoutPanel2, True)
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(543, 155)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.UltraLabel6, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.FindOptionsLabel, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 26)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(537, 26)
        Me.TableLayoutPanel6.TabIndex = 4
        '
        'UltraLabel6
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(79, 20)
        Me.UltraLabel6.TabIndex = 0
        Me.UltraLabel6.Text = "Options:"
        '
        'FindOptionsLabel
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.FindOptionsLabel.Appearance = Appearance4
        Me.FindOptionsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FindOptionsLabel.Location = New System.Drawing.Point(88, 3)
        Me.FindOptionsLabel.Name = "FindOptionsLabel"
        Me.FindOptionsLabel.Size = New System.Drawing.Size(446, 20)
        Me.FindOptionsLabel.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.UltraLabel5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.FindWhatUltraComboEditor, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(537, 26)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'UltraLabel5
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(79, 20)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "Find what:"
        '
        'FindWhatUltraComboEditor
        '
        Me.FindWhatUltraComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.FindWhatUltraComboEditor.Location = New System.Drawing.Point(88, 3)
        Me.FindWhatUltraComboEditor.Name = "FindWhatUltraComboEditor"
        Me.FindWhatUltraComboEditor.Size = New System.Drawing.Size(446, 21)
        Me.FindWhatUltraComboEditor.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 6
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.FindMoreLessButton, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.FindNextButton, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.CancelFindButton, 5, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 125)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(537, 27)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'FindMoreLessButton
        '
        Me.FindMoreLessButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.FindMoreLessButton, "other_find_and_replace_options.htm")
        Me.HelpProvider.SetHelpNavigator(Me.FindMoreLessButton, System.Windows.Forms.HelpNavigator.Topic)
        Me.FindMoreLessButton.Location = New System.Drawing.Point(5, 2)
        Me.FindMoreLessButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.FindMoreLessButton.Name = "FindMoreLessButton"
        Me.HelpProvider.SetShowHelp(Me.FindMoreLessButton, True)
        Me.FindMoreLessButton.Size = New System.Drawing.Size(75, 23)
        Me.FindMoreLessButton.TabIndex = 0
        Me.FindMoreLessButton.Text = "<< L&ess"
        '
        'FindNextButton
        '
        Me.FindNextButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FindNextButton.Location = New System.Drawing.Point(372, 2)
        Me.FindNextButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.FindNextButton.Name = "FindNextButton"
        Me.FindNextButton.Size = New System.Drawing.Size(75, 23)
        Me.FindNextButton.TabIndex = 0
        Me.FindNextButton.Text = "&Find Next"
        '
        'CancelFindButton
        '
        Me.CancelFindButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelFindButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CancelFindButton.Location = New System.Drawing.Point(457, 2)
        Me.CancelFindButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.CancelFindButton.Name = "CancelFindButton"
        Me.CancelFindButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelFindButton.TabIndex = 0
        Me.CancelFindButton.Text = "Cancel"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ReplaceTableLayoutPanel)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(543, 155)
        '
        'ReplaceTableLayoutPanel
        '
        Me.ReplaceTableLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.ReplaceTableLayoutPanel.ColumnCount = 1
        Me.ReplaceTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ReplaceTableLayoutPanel.Controls.Add(Me.TableLayoutPanel1, 0, 3)
        Me.ReplaceTableLayoutPanel.Controls.Add(Me.ReplaceFindWhatTableLayoutPanel, 0, 0)
        Me.ReplaceTableLayoutPanel.Controls.Add(Me.ReplaceButtonsTableLayoutPanel, 0, 6)
        Me.ReplaceTableLayoutPanel.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.ReplaceTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.ReplaceTableLayoutPanel, "other_find_and_replace_replace.htm")
        Me.HelpProvider.SetHelpNavigator(Me.ReplaceTableLayoutPanel, System.Windows.Forms.HelpNavigator.Topic)
        Me.ReplaceTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.ReplaceTableLayoutPanel.Name = "ReplaceTableLayoutPanel"
        Me.ReplaceTableLayoutPanel.RowCount = 7
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ReplaceTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.HelpProvider.SetShowHelp(Me.ReplaceTableLayoutPanel, True)
        Me.ReplaceTableLayoutPanel.Size = New System.Drawing.Size(543, 155)
        Me.ReplaceTableLayoutPanel.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ReplaceWithUltraComboEditor, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 61)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(537, 26)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(79, 20)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Text = "Replace with:"
        '
        'ReplaceWithUltraComboEditor
        '
        Me.ReplaceWithUltraComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReplaceWithUltraComboEditor.Location = New System.Drawing.Point(88, 3)
        Me.ReplaceWithUltraComboEditor.Name = "ReplaceWithUltraComboEditor"
        Me.ReplaceWithUltraComboEditor.Size = New System.Drawing.Size(446, 21)
        Me.ReplaceWithUltraComboEditor.TabIndex = 1
        '
        'ReplaceFindWhatTableLayoutPanel
        '
        Me.ReplaceFindWhatTableLayoutPanel.ColumnCount = 2
        Me.ReplaceFindWhatTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ReplaceFindWhatTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ReplaceFindWhatTableLayoutPanel.Controls.Add(Me.UltraLabel2, 0, 0)
        Me.ReplaceFindWhatTableLayoutPanel.Controls.Add(Me.ReplaceFindWhatUltraComboEditor, 1, 0)
        Me.ReplaceFindWhatTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceFindWhatTableLayoutPanel.Location = New System.Drawing.Point(3, 0)
        Me.ReplaceFindWhatTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ReplaceFindWhatTableLayoutPanel.Name = "ReplaceFindWhatTableLayoutPanel"
        Me.ReplaceFindWhatTableLayoutPanel.RowCount = 1
        Me.ReplaceFindWhatTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ReplaceFindWhatTableLayoutPanel.Size = New System.Drawing.Size(537, 26)
        Me.ReplaceFindWhatTableLayoutPanel.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(79, 20)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Find what:"
        '
        'ReplaceFindWhatUltraComboEditor
        '
        Me.ReplaceFindWhatUltraComboEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ReplaceFindWhatUltraComboEditor.Location = New System.Drawing.Point(88, 3)
        Me.ReplaceFindWhatUltraComboEditor.Name = "ReplaceFindWhatUltraComboEditor"
        Me.ReplaceFindWhatUltraComboEditor.Size = New System.Drawing.Size(446, 21)
        Me.ReplaceFindWhatUltraComboEditor.TabIndex = 1
        '
        'ReplaceButtonsTableLayoutPanel
        '
        Me.ReplaceButtonsTableLayoutPanel.ColumnCount = 6
        Me.ReplaceButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ReplaceButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ReplaceButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ReplaceButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ReplaceButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ReplaceButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.ReplaceButtonsTableLayoutPanel.Controls.Add(Me.ReplaceMoreLessButton, 0, 0)
        Me.ReplaceButtonsTableLayoutPanel.Controls.Add(Me.ReplaceButton, 2, 0)
        Me.ReplaceButtonsTableLayoutPanel.Controls.Add(Me.ReplaceAllButton, 3, 0)
        Me.ReplaceButtonsTableLayoutPanel.Controls.Add(Me.ReplaceFindNextButton, 4, 0)
        Me.ReplaceButtonsTableLayoutPanel.Controls.Add(Me.CancelReplaceButton, 5, 0)
        Me.ReplaceButtonsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceButtonsTableLayoutPanel.Location = New System.Drawing.Point(3, 125)
        Me.ReplaceButtonsTableLayoutPanel.Name = "ReplaceButtonsTableLayoutPanel"
        Me.ReplaceButtonsTableLayoutPanel.RowCount = 1
        Me.ReplaceButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ReplaceButtonsTableLayoutPanel.Size = New System.Drawing.Size(537, 27)
        Me.ReplaceButtonsTableLayoutPanel.TabIndex = 2
        '
        'ReplaceMoreLessButton
        '
        Me.ReplaceMoreLessButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.ReplaceMoreLessButton, "other_find_and_replace_options.htm")
        Me.HelpProvider.SetHelpNavigator(Me.ReplaceMoreLessButton, System.Windows.Forms.HelpNavigator.Topic)
        Me.ReplaceMoreLessButton.Location = New System.Drawing.Point(5, 2)
        Me.ReplaceMoreLessButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.ReplaceMoreLessButton.Name = "ReplaceMoreLessButton"
        Me.HelpProvider.SetShowHelp(Me.ReplaceMoreLessButton, True)
        Me.ReplaceMoreLessButton.Size = New System.Drawing.Size(75, 23)
        Me.ReplaceMoreLessButton.TabIndex = 0
        Me.ReplaceMoreLessButton.Text = "<< &Less"
        '
        'ReplaceButton
        '
        Me.ReplaceButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceButton.Location = New System.Drawing.Point(202, 2)
        Me.ReplaceButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.ReplaceButton.Name = "ReplaceButton"
        Me.ReplaceButton.Size = New System.Drawing.Size(75, 23)
        Me.ReplaceButton.TabIndex = 0
        Me.ReplaceButton.Text = "&Replace"
        '
        'ReplaceAllButton
        '
        Me.ReplaceAllButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceAllButton.Location = New System.Drawing.Point(287, 2)
        Me.ReplaceAllButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.ReplaceAllButton.Name = "ReplaceAllButton"
        Me.ReplaceAllButton.Size = New System.Drawing.Size(75, 23)
        Me.ReplaceAllButton.TabIndex = 0
        Me.ReplaceAllButton.Text = "Replace &All"
        '
        'ReplaceFindNextButton
        '
        Me.ReplaceFindNextButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceFindNextButton.Location = New System.Drawing.Point(372, 2)
        Me.ReplaceFindNextButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.ReplaceFindNextButton.Name = "ReplaceFindNextButton"
        Me.ReplaceFindNextButton.Size = New System.Drawing.Size(75, 23)
        Me.ReplaceFindNextButton.TabIndex = 0
        Me.ReplaceFindNextButton.Text = "&Find Next"
        '
        'CancelReplaceButton
        '
        Me.CancelReplaceButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelReplaceButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CancelReplaceButton.Location = New System.Drawing.Point(457, 2)
        Me.CancelReplaceButton.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.CancelReplaceButton.Name = "CancelReplaceButton"
        Me.CancelReplaceButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelReplaceButton.TabIndex = 0
        Me.CancelReplaceButton.Text = "Cancel"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.UltraLabel4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ReplaceOptionsLabel, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 26)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(537, 26)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'UltraLabel4
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance8
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(79, 20)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Text = "Options:"
        '
        'ReplaceOptionsLabel
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.ReplaceOptionsLabel.Appearance = Appearance12
        Me.ReplaceOptionsLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReplaceOptionsLabel.Location = New System.Drawing.Point(88, 3)
        Me.ReplaceOptionsLabel.Name = "ReplaceOptionsLabel"
        Me.ReplaceOptionsLabel.Size = New System.Drawing.Size(446, 20)
        Me.ReplaceOptionsLabel.TabIndex = 0
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.MainTabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.MainTabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(3, 3)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.MainTabControl.Size = New System.Drawing.Size(547, 181)
        Me.MainTabControl.TabIndex = 0
        UltraTab8.Key = "Find"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Fin&d"
        UltraTab9.Key = "Replace"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Re&place"
        Me.MainTabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(543, 155)
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.MainTabControl, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.SearchOptionsGroupBox, 0, 1)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 2
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(553, 245)
        Me.MainTableLayoutPanel.TabIndex = 1
        '
        'SearchOptionsGroupBox
        '
        Me.SearchOptionsGroupBox.Controls.Add(Me.SearchOptionsTableLayoutPanel)
        Me.SearchOptionsGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpProvider.SetHelpKeyword(Me.SearchOptionsGroupBox, "other_find_and_replace_options.htm")
        Me.HelpProvider.SetHelpNavigator(Me.SearchOptionsGroupBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.SearchOptionsGroupBox.Location = New System.Drawing.Point(3, 190)
        Me.SearchOptionsGroupBox.Name = "SearchOptionsGroupBox"
        Me.HelpProvider.SetShowHelp(Me.SearchOptionsGroupBox, True)
        Me.SearchOptionsGroupBox.Size = New System.Drawing.Size(547, 52)
        Me.SearchOptionsGroupBox.TabIndex = 1
        Me.SearchOptionsGroupBox.Text = "Search Options"
        '
        'SearchOptionsTableLayoutPanel
        '
        Me.SearchOptionsTableLayoutPanel.ColumnCount = 3
        Me.SearchOptionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.SearchOptionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.SearchOptionsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.SearchOptionsTableLayoutPanel.Controls.Add(Me.SearchDirectionTableLayoutPanel, 0, 0)
        Me.SearchOptionsTableLayoutPanel.Controls.Add(Me.MatchCaseCheckEditor, 1, 0)
        Me.SearchOptionsTableLayoutPanel.Controls.Add(Me.FindWholeWordsOnlyCheckEditor, 2, 0)
        Me.SearchOptionsTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchOptionsTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.SearchOptionsTableLayoutPanel.Name = "SearchOptionsTableLayoutPanel"
        Me.SearchOptionsTableLayoutPanel.RowCount = 1
        Me.SearchOptionsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SearchOptionsTableLayoutPanel.Size = New System.Drawing.Size(541, 33)
        Me.SearchOptionsTableLayoutPanel.TabIndex = 0
        '
        'SearchDirectionTableLayoutPanel
        '
        Me.SearchDirectionTableLayoutPanel.ColumnCount = 2
        Me.SearchDirectionTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.SearchDirectionTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SearchDirectionTableLayoutPanel.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.SearchDirectionTableLayoutPanel.Controls.Add(Me.SearchDirectionUltraCombo, 1, 0)
        Me.SearchDirectionTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.SearchDirectionTableLayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.SearchDirectionTableLayoutPanel.Name = "SearchDirectionTableLayoutPanel"
        Me.SearchDirectionTableLayoutPanel.RowCount = 1
        Me.SearchDirectionTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.SearchDirectionTableLayoutPanel.Size = New System.Drawing.Size(180, 30)
        Me.SearchDirectionTableLayoutPanel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(7, 3)
        Me.UltraLabel1.Margin = New System.Windows.Forms.Padding(7, 3, 3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(65, 24)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Search:"
        '
        'SearchDirectionUltraCombo
        '
        Me.SearchDirectionUltraCombo.CheckedListSettings.CheckStateMember = ""
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.SearchDirectionUltraCombo.DisplayLayout.Appearance = Appearance10
        Me.SearchDirectionUltraCombo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.SearchDirectionUltraCombo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.SearchDirectionUltraCombo.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SearchDirectionUltraCombo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.SearchDirectionUltraCombo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SearchDirectionUltraCombo.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.SearchDirectionUltraCombo.DisplayLayout.MaxColScrollRegions = 1
        Me.SearchDirectionUltraCombo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.CellAppearance = Appearance13
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance9.TextHAlignAsString = "Left"
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.RowAppearance = Appearance19
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SearchDirectionUltraCombo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.SearchDirectionUltraCombo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.SearchDirectionUltraCombo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.SearchDirectionUltraCombo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.SearchDirectionUltraCombo.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchDirectionUltraCombo.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.SearchDirectionUltraCombo.Location = New System.Drawing.Point(78, 4)
        Me.SearchDirectionUltraCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.SearchDirectionUltraCombo.Name = "SearchDirectionUltraCombo"
        Me.SearchDirectionUltraCombo.Size = New System.Drawing.Size(99, 22)
        Me.SearchDirectionUltraCombo.TabIndex = 1
        '
        'MatchCaseCheckEditor
        '
        Me.MatchCaseCheckEditor.Checked = My.MySettings.Default.FindReplaceMatchCase
        Me.MatchCaseCheckEditor.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "FindReplaceMatchCase", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MatchCaseCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MatchCaseCheckEditor.Location = New System.Drawing.Point(187, 3)
        Me.MatchCaseCheckEditor.Margin = New System.Windows.Forms.Padding(7, 3, 3, 3)
        Me.MatchCaseCheckEditor.Name = "MatchCaseCheckEditor"
        Me.MatchCaseCheckEditor.Size = New System.Drawing.Size(170, 27)
        Me.MatchCaseCheckEditor.TabIndex = 1
        Me.MatchCaseCheckEditor.Text = "Match Case"
        '
        'FindWholeWordsOnlyCheckEditor
        '
        Me.FindWholeWordsOnlyCheckEditor.Checked = My.MySettings.Default.FindReplaceMatchWholeWordOnly
        Me.FindWholeWordsOnlyCheckEditor.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "FindReplaceMatchWholeWordOnly", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FindWholeWordsOnlyCheckEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FindWholeWordsOnlyCheckEditor.Location = New System.Drawing.Point(367, 3)
        Me.FindWholeWordsOnlyCheckEditor.Margin = New System.Windows.Forms.Padding(7, 3, 3, 3)
        Me.FindWholeWordsOnlyCheckEditor.Name = "FindWholeWordsOnlyCheckEditor"
        Me.FindWholeWordsOnlyCheckEditor.Size = New System.Drawing.Size(171, 27)
        Me.FindWholeWordsOnlyCheckEditor.TabIndex = 2
        Me.FindWholeWordsOnlyCheckEditor.Text = "Find whole words only"
        '
        'FindAndReplaceForm
        '
        Me.AcceptButton = Me.FindNextButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelReplaceButton
        Me.ClientSize = New System.Drawing.Size(553, 245)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "other_find_and_replace.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FindAndReplaceForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Find and Replace"
        Me.TopMost = True
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.FindWhatUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.ReplaceTableLayoutPanel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ReplaceWithUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReplaceFindWhatTableLayoutPanel.ResumeLayout(False)
        Me.ReplaceFindWhatTableLayoutPanel.PerformLayout()
        CType(Me.ReplaceFindWhatUltraComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReplaceButtonsTableLayoutPanel.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.MainTableLayoutPanel.ResumeLayout(False)
        CType(Me.SearchOptionsGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchOptionsGroupBox.ResumeLayout(False)
        Me.SearchOptionsTableLayoutPanel.ResumeLayout(False)
        Me.SearchDirectionTableLayoutPanel.ResumeLayout(False)
        Me.SearchDirectionTableLayoutPanel.PerformLayout()
        CType(Me.SearchDirectionUltraCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainTabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents SearchOptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SearchOptionsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SearchDirectionTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SearchDirectionUltraCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents MatchCaseCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents FindWholeWordsOnlyCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ReplaceTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ReplaceFindWhatTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ReplaceFindWhatUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ReplaceWithUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ReplaceButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ReplaceMoreLessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReplaceButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReplaceAllButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReplaceFindNextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelReplaceButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FindWhatUltraComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FindMoreLessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FindNextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelFindButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FindOptionsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ReplaceOptionsLabel As Infragistics.Win.Misc.UltraLabel
End Class
