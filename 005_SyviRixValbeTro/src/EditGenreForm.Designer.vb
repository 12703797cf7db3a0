<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditGenreForm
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Genre", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreName")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FK_Songs_Genre")
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_Songs_Genre", 0)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongID")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ArtistName")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TrackNumber")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongTitle")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Remarks")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreatedDate")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileNamePath")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreID")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HideInSongBook")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("BindingNavigatorToolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovePrevious")
        Dim TextBoxTool1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CurrentPosition")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecordCount")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveLast")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddNew")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveFirst")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditGenreForm))
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovePrevious")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TextBoxTool2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CurrentPosition")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecordCount")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveNext")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveLast")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddNew")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Apply changes", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Close window without applying any changes", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.GenreBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.EditGenreUltraGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ButtonsTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.EditGenreOKButton = New Infragistics.Win.Misc.UltraButton()
        Me.EditGenreCancelButton = New Infragistics.Win.Misc.UltraButton()
        Me.GenreFormUltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.EditGenreForm_Fill_Panel = New System.Windows.Forms.Panel()
        Me._EditGenreForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._EditGenreForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._EditGenreForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        CType(Me.GenreBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTableLayoutPanel.SuspendLayout()
        CType(Me.EditGenreUltraGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsTableLayoutPanel.SuspendLayout()
        Me.EditGenreForm_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GenreBindingSource
        '
        Me.GenreBindingSource.DataMember = "Genre"
        Me.GenreBindingSource.DataSource = GetType(SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'MainTableLayoutPanel
        '
        Me.MainTableLayoutPanel.ColumnCount = 1
        Me.MainTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainTableLayoutPanel.Controls.Add(Me.EditGenreUltraGrid, 0, 0)
        Me.MainTableLayoutPanel.Controls.Add(Me.ButtonsTableLayoutPanel, 0, 1)
        Me.MainTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainTableLayoutPanel.Name = "MainTableLayoutPanel"
        Me.MainTableLayoutPanel.RowCount = 2
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainTableLayoutPanel.Size = New System.Drawing.Size(313, 294)
        Me.MainTableLayoutPanel.TabIndex = 0
        '
        'EditGenreUltraGrid
        '
        Me.EditGenreUltraGrid.DataSource = Me.GenreBindingSource
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.EditGenreUltraGrid.DisplayLayout.Appearance = Appearance1
        Me.EditGenreUltraGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.Caption = "Genre"
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn41.Header.VisiblePosition = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn41})
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.VisiblePosition = 3
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.VisiblePosition = 7
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn12.Header.VisiblePosition = 9
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        Me.EditGenreUltraGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.EditGenreUltraGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.EditGenreUltraGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.EditGenreUltraGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.EditGenreUltraGrid.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.EditGenreUltraGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.EditGenreUltraGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.EditGenreUltraGrid.DisplayLayout.GroupByBox.Hidden = True
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Control
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.EditGenreUltraGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance23
        Me.EditGenreUltraGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.EditGenreUltraGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditGenreUltraGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.EditGenreUltraGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.EditGenreUltraGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.EditGenreUltraGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.EditGenreUltraGrid.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.EditGenreUltraGrid.DisplayLayout.Override.CellAppearance = Appearance37
        Me.EditGenreUltraGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.EditGenreUltraGrid.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.EditGenreUltraGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance19.TextHAlignAsString = "Left"
        Me.EditGenreUltraGrid.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.EditGenreUltraGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.EditGenreUltraGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.EditGenreUltraGrid.DisplayLayout.Override.RowAppearance = Appearance18
        Me.EditGenreUltraGrid.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ExtendFirstColumn
        Me.EditGenreUltraGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.EditGenreUltraGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.EditGenreUltraGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.EditGenreUltraGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.EditGenreUltraGrid.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.EditGenreUltraGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.EditGenreUltraGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditGenreUltraGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditGenreUltraGrid.Location = New System.Drawing.Point(3, 3)
        Me.EditGenreUltraGrid.Name = "EditGenreUltraGrid"
        Me.EditGenreUltraGrid.Size = New System.Drawing.Size(307, 238)
        Me.EditGenreUltraGrid.TabIndex = 0
        Me.EditGenreUltraGrid.Text = "UltraGrid1"
        '
        'ButtonsTableLayoutPanel
        '
        Me.ButtonsTableLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsTableLayoutPanel.ColumnCount = 2
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.EditGenreOKButton, 0, 0)
        Me.ButtonsTableLayoutPanel.Controls.Add(Me.EditGenreCancelButton, 1, 0)
        Me.ButtonsTableLayoutPanel.Location = New System.Drawing.Point(153, 255)
        Me.ButtonsTableLayoutPanel.Margin = New System.Windows.Forms.Padding(3, 3, 10, 10)
        Me.ButtonsTableLayoutPanel.Name = "ButtonsTableLayoutPanel"
        Me.ButtonsTableLayoutPanel.RowCount = 1
        Me.ButtonsTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonsTableLayoutPanel.Size = New System.Drawing.Size(150, 29)
        Me.ButtonsTableLayoutPanel.TabIndex = 1
        '
        'EditGenreOKButton
        '
        Me.EditGenreOKButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditGenreOKButton.Location = New System.Drawing.Point(3, 3)
        Me.EditGenreOKButton.Name = "EditGenreOKButton"
        Me.EditGenreOKButton.Size = New System.Drawing.Size(69, 23)
        Me.EditGenreOKButton.TabIndex = 0
        Me.EditGenreOKButton.Text = "&OK"
        UltraToolTipInfo1.ToolTipText = "Apply changes"
        Me.GenreFormUltraToolTipManager.SetUltraToolTip(Me.EditGenreOKButton, UltraToolTipInfo1)
        '
        'EditGenreCancelButton
        '
        Me.EditGenreCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EditGenreCancelButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditGenreCancelButton.Location = New System.Drawing.Point(78, 3)
        Me.EditGenreCancelButton.Name = "EditGenreCancelButton"
        Me.EditGenreCancelButton.Size = New System.Drawing.Size(69, 23)
        Me.EditGenreCancelButton.TabIndex = 1
        Me.EditGenreCancelButton.Text = "&Cancel"
        UltraToolTipInfo2.ToolTipText = "Close window without applying any changes"
        Me.GenreFormUltraToolTipManager.SetUltraToolTip(Me.EditGenreCancelButton, UltraToolTipInfo2)
        '
        'GenreFormUltraToolTipManager
        '
        Me.GenreFormUltraToolTipManager.ContainingControl = Me
        Me.GenreFormUltraToolTipManager.ToolTipTitle = "Edit Genres"
        '
        'EditGenreForm_Fill_Panel
        '
        Me.EditGenreForm_Fill_Panel.Controls.Add(Me.MainTableLayoutPanel)
        Me.EditGenreForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditGenreForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditGenreForm_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.EditGenreForm_Fill_Panel.Name = "EditGenreForm_Fill_Panel"
        Me.EditGenreForm_Fill_Panel.Size = New System.Drawing.Size(313, 294)
        Me.EditGenreForm_Fill_Panel.TabIndex = 0
        '
        '_EditGenreForm_Toolbars_Dock_Area_Left
        '
        Me._EditGenreForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditGenreForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._EditGenreForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._EditGenreForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditGenreForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._EditGenreForm_Toolbars_Dock_Area_Left.Name = "_EditGenreForm_Toolbars_Dock_Area_Left"
        Me._EditGenreForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 294)
        Me._EditGenreForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager
        '
        'UltraToolbarsManager
        '
        Me.UltraToolbarsManager.DesignerFlags = 1
        Me.UltraToolbarsManager.DockWithinContainer = Me
        Me.UltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        TextBoxTool1.InstanceProps.IsFirstInGroup = True
        TextBoxTool1.InstanceProps.Width = 50
        LabelTool1.InstanceProps.MaxWidth = 95
        LabelTool1.InstanceProps.MinWidth = 40
        LabelTool1.InstanceProps.Spring = Infragistics.Win.DefaultableBoolean.[True]
        LabelTool1.InstanceProps.Width = 40
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, TextBoxTool1, LabelTool1, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6})
        UltraToolbar1.Text = "Data Navigation Toolbar"
        Me.UltraToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool7.SharedPropsInternal.Caption = "Move First"
        ButtonTool7.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool7.SharedPropsInternal.CustomizerCaption = "Move First"
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool8.SharedPropsInternal.Caption = "Move Previous"
        ButtonTool8.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool8.SharedPropsInternal.CustomizerCaption = "Move Previous"
        TextBoxTool2.SharedPropsInternal.Category = "BindingNavigator"
        TextBoxTool2.SharedPropsInternal.CustomizerCaption = "Current Position"
        TextBoxTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool2.SharedPropsInternal.Caption = "of {0}"
        LabelTool2.SharedPropsInternal.Category = "BindingNavigator"
        LabelTool2.SharedPropsInternal.CustomizerCaption = "Record Count"
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool9.SharedPropsInternal.Caption = "Move Next"
        ButtonTool9.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool9.SharedPropsInternal.CustomizerCaption = "Move Next"
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool10.SharedPropsInternal.Caption = "Move Last"
        ButtonTool10.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool10.SharedPropsInternal.CustomizerCaption = "Move Last"
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool11.SharedPropsInternal.Caption = "Add New"
        ButtonTool11.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool11.SharedPropsInternal.CustomizerCaption = "Add New Faq"
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        ButtonTool12.SharedPropsInternal.Caption = "Delete"
        ButtonTool12.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool12.SharedPropsInternal.CustomizerCaption = "Delete Current Faq"
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        ButtonTool13.SharedPropsInternal.Caption = "Save Record"
        ButtonTool13.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool13.SharedPropsInternal.CustomizerCaption = "Save Changes"
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        ButtonTool14.SharedPropsInternal.Caption = "Cancel Changes"
        ButtonTool14.SharedPropsInternal.Category = "BindingNavigator"
        ButtonTool14.SharedPropsInternal.CustomizerCaption = "Cancel Changes"
        Me.UltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, TextBoxTool2, LabelTool2, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14})
        '
        '_EditGenreForm_Toolbars_Dock_Area_Right
        '
        Me._EditGenreForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditGenreForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._EditGenreForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._EditGenreForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditGenreForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(313, 27)
        Me._EditGenreForm_Toolbars_Dock_Area_Right.Name = "_EditGenreForm_Toolbars_Dock_Area_Right"
        Me._EditGenreForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 294)
        Me._EditGenreForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_EditGenreForm_Toolbars_Dock_Area_Top
        '
        Me._EditGenreForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditGenreForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._EditGenreForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._EditGenreForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditGenreForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._EditGenreForm_Toolbars_Dock_Area_Top.Name = "_EditGenreForm_Toolbars_Dock_Area_Top"
        Me._EditGenreForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(313, 27)
        Me._EditGenreForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager
        '
        '_EditGenreForm_Toolbars_Dock_Area_Bottom
        '
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 321)
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.Name = "_EditGenreForm_Toolbars_Dock_Area_Bottom"
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(313, 0)
        Me._EditGenreForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager
        '
        'EditGenreForm
        '
        Me.AcceptButton = Me.EditGenreOKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.EditGenreCancelButton
        Me.ClientSize = My.MySettings.Default.EditGenresFormClientSize
        Me.Controls.Add(Me.EditGenreForm_Fill_Panel)
        Me.Controls.Add(Me._EditGenreForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._EditGenreForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._EditGenreForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._EditGenreForm_Toolbars_Dock_Area_Bottom)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("ClientSize", My.MySettings.Default, "EditGenresFormClientSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HelpButton = True
        Me.HelpProvider.SetHelpKeyword(Me, "data_discview_editgenre.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditGenreForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Genres"
        CType(Me.GenreBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTableLayoutPanel.ResumeLayout(False)
        CType(Me.EditGenreUltraGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsTableLayoutPanel.ResumeLayout(False)
        Me.EditGenreForm_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GenreBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MainTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents EditGenreUltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents EditGenreOKButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents EditGenreCancelButton As Infragistics.Win.Misc.UltraButton

    Friend WithEvents GenreFormUltraToolTipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents EditGenreForm_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _EditGenreForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _EditGenreForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditGenreForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _EditGenreForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ButtonsTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
