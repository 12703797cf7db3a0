<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FoldersToRenameForm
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
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], "Rename", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], "Cancel", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], "Ignore", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DiscToRename", -1)
        Dim DiscID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim OldDiscTitle As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OldDiscTitle")
        Dim NewDiscTitleFolderName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NewDiscTitleFolderName")
        Dim NewDiscTitle As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NewDiscTitle")
        Dim [UltraGridColumn1] As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OldAndNewTitleMatch")
        Dim OldPath As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OldPath")
        Dim NewPath As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NewPath")
        Dim [UltraGridColumn] As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AlbumName")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FoldersToRenameForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.okButton = New Infragistics.Win.Misc.UltraButton()
        Me.cancelRenameButton = New Infragistics.Win.Misc.UltraButton()
        Me.ignoreButton = New Infragistics.Win.Misc.UltraButton()
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.discsToRenameGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        Me.DiscToRenameBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTableLayoutPanel.SuspendLayout()
        CType(Me.discsToRenameGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscToRenameBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.okButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cancelRenameButton, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ignoreButton, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(455, 360)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(219, 29)
        Me.InboxControlStyler.SetStyleSettings(Me.TableLayoutPanel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'okButton
        '
        Me.okButton.Location = New System.Drawing.Point(3, 3)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(66, 23)
        Me.okButton.TabIndex = 0
        Me.okButton.Text = "&Rename"
        UltraToolTipInfo2.ToolTipTextFormatted = "<span style=""font-weight:bold;"">Continue</span> the synchronization process,<sp" & _
                        "an style=""font-weight:bold;""> renaming the folders</span> as specified on this" & _
                        " form."
        UltraToolTipInfo2.ToolTipTitle = "Rename"
        Me.UltraToolTipManager.SetUltraToolTip(Me.okButton, UltraToolTipInfo2)
        '
        'cancelRenameButton
        '
        Me.cancelRenameButton.Location = New System.Drawing.Point(149, 3)
        Me.cancelRenameButton.Name = "cancelRenameButton"
        Me.cancelRenameButton.Size = New System.Drawing.Size(67, 23)
        Me.cancelRenameButton.TabIndex = 2
        Me.cancelRenameButton.Text = "&Cancel"
        UltraToolTipInfo3.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        UltraToolTipInfo3.ToolTipTitle = "Cancel"
        Me.UltraToolTipManager.SetUltraToolTip(Me.cancelRenameButton, UltraToolTipInfo3)
        '
        'ignoreButton
        '
        Me.ignoreButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ignoreButton.Location = New System.Drawing.Point(75, 3)
        Me.ignoreButton.Name = "ignoreButton"
        Me.ignoreButton.Size = New System.Drawing.Size(68, 23)
        Me.ignoreButton.TabIndex = 1
        Me.ignoreButton.Text = "&Ignore"
        UltraToolTipInfo1.ToolTipTextFormatted = "<span style=""font-weight:bold;"">Continue</span> the synchonization process,<sp" & _
                        "an style=""font-weight:bold;""> without</span> renaming the above folders."
        UltraToolTipInfo1.ToolTipTitle = "Ignore"
        Me.UltraToolTipManager.SetUltraToolTip(Me.ignoreButton, UltraToolTipInfo1)
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.discsToRenameGrid, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 2
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(684, 399)
        Me.InboxControlStyler.SetStyleSettings(Me.MainTableLayoutPanel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'discsToRenameGrid
        '
        Me.discsToRenameGrid.DataSource = Me.DiscToRenameBindingSource
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.discsToRenameGrid.DisplayLayout.Appearance = Appearance2
        Me.discsToRenameGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        DiscID.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DiscID.Header.VisiblePosition = 0
        DiscID.Hidden = True
        OldDiscTitle.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        OldDiscTitle.Header.VisiblePosition = 1
        OldDiscTitle.Hidden = True
        NewDiscTitleFolderName.Header.VisiblePosition = 2
        NewDiscTitleFolderName.Hidden = True
        NewDiscTitle.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        NewDiscTitle.Header.Caption = "Disc Number"
        NewDiscTitle.Header.VisiblePosition = 3
        NewDiscTitle.Width = 112
        [UltraGridColumn1].AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        [UltraGridColumn1].Header.VisiblePosition = 4
        [UltraGridColumn1].Hidden = True
        OldPath.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        OldPath.Header.Caption = "Current Folder Name"
        OldPath.Header.VisiblePosition = 5
        OldPath.Width = 274
        NewPath.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        NewPath.Header.Caption = "New Folder Name"
        NewPath.Header.VisiblePosition = 6
        [UltraGridColumn].AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        [UltraGridColumn].Header.VisiblePosition = 7
        [UltraGridColumn].Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {DiscID, OldDiscTitle, NewDiscTitleFolderName, NewDiscTitle, [UltraGridColumn1], OldPath, NewPath, [UltraGridColumn]})
        Me.discsToRenameGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.discsToRenameGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.discsToRenameGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.discsToRenameGrid.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.discsToRenameGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.discsToRenameGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.discsToRenameGrid.DisplayLayout.GroupByBox.Hidden = True
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.discsToRenameGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.discsToRenameGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.discsToRenameGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.discsToRenameGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.discsToRenameGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.discsToRenameGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.discsToRenameGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.discsToRenameGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.discsToRenameGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.discsToRenameGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.discsToRenameGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Me.discsToRenameGrid.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.discsToRenameGrid.DisplayLayout.Override.CellAppearance = Appearance5
        Me.discsToRenameGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.discsToRenameGrid.DisplayLayout.Override.CellPadding = 0
        Me.discsToRenameGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.discsToRenameGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance6
        Appearance9.TextHAlignAsString = "Left"
        Me.discsToRenameGrid.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.discsToRenameGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.discsToRenameGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.discsToRenameGrid.DisplayLayout.Override.RowAppearance = Appearance14
        Me.discsToRenameGrid.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.discsToRenameGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.discsToRenameGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.discsToRenameGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.discsToRenameGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.discsToRenameGrid.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.discsToRenameGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.discsToRenameGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.discsToRenameGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discsToRenameGrid.Location = New System.Drawing.Point(3, 3)
        Me.discsToRenameGrid.Name = "discsToRenameGrid"
        Me.discsToRenameGrid.Size = New System.Drawing.Size(678, 343)
        Me.discsToRenameGrid.TabIndex = 0
        Me.discsToRenameGrid.Text = "UltraGrid1"
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'DiscToRenameBindingSource
        '
        Me.DiscToRenameBindingSource.DataSource = GetType(SyviRix.ValbeTro.DiscToRename)
        '
        'FoldersToRenameForm
        '
        Me.AcceptButton = Me.okButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ignoreButton
        Me.ClientSize = New System.Drawing.Size(684, 399)
        Me.Controls.Add(Me.MainTableLayoutPanel)
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "synchronization.htm#folders_to_rename")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FoldersToRenameForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Folders to Rename"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTableLayoutPanel.ResumeLayout(False)
        CType(Me.discsToRenameGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscToRenameBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents okButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cancelRenameButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents discsToRenameGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DiscToRenameBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ignoreButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
End Class
