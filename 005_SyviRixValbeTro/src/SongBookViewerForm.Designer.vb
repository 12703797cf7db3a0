<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SongBookViewerForm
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
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close Form")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("SongBook")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("SongBook")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SongBookRefresh")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SongBookEditFonts")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("SongBookStyle")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("SongBookGroup")
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Case")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("SongBookTitles")
        Dim TextBoxTool10 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("SongBookTitle")
        Dim ComboBoxTool31 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("SongBookSubTitle")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("SongBookFilter")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Only Show Songs After", "")
        Dim MaskedEditTool1 As Infragistics.Win.UltraWinToolbars.MaskedEditTool = New Infragistics.Win.UltraWinToolbars.MaskedEditTool("Filter Date")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close Form")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close Form")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool5 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("SongBookStyle")
        Dim ValueList16 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool6 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("SongBookGroup")
        Dim ValueList17 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Only Show Songs After", "")
        Dim MaskedEditTool2 As Infragistics.Win.UltraWinToolbars.MaskedEditTool = New Infragistics.Win.UltraWinToolbars.MaskedEditTool("Filter Date")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SongBookRefresh")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SongBookEditFonts")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TextBoxTool11 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("SongBookTitle")
        Dim ComboBoxTool7 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("SongBookSubTitle")
        Dim ValueList18 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool8 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Search Help")
        Dim ValueList19 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool32 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Case")
        Dim ValueList20 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SongBookViewerForm))
        Me.MainStatusBar = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.InboxControlStyler = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.SongBookViewerForm_Fill_Panel = New System.Windows.Forms.Panel()
        Me.SongBookReportViewer = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.DatabaseConversionBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.MainUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FlatSongBookBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReloadDataAndRefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SearchHelpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider()
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SongBookViewerForm_Fill_Panel.SuspendLayout()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlatSongBookBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainStatusBar
        '
        Me.MainStatusBar.Location = New System.Drawing.Point(0, 605)
        Me.MainStatusBar.Name = "MainStatusBar"
        Me.MainStatusBar.Size = New System.Drawing.Size(1024, 23)
        Me.MainStatusBar.TabIndex = 0
        Me.MainStatusBar.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'SongBookViewerForm_Fill_Panel
        '
        Me.SongBookViewerForm_Fill_Panel.Controls.Add(Me.SongBookReportViewer)
        Me.SongBookViewerForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SongBookViewerForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookViewerForm_Fill_Panel.Location = New System.Drawing.Point(8, 160)
        Me.SongBookViewerForm_Fill_Panel.Name = "SongBookViewerForm_Fill_Panel"
        Me.SongBookViewerForm_Fill_Panel.Size = New System.Drawing.Size(1008, 445)
        Me.InboxControlStyler.SetStyleSettings(Me.SongBookViewerForm_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.SongBookViewerForm_Fill_Panel.TabIndex = 14
        '
        'SongBookReportViewer
        '
        Me.SongBookReportViewer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SongBookReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongBookReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.SongBookReportViewer.Name = "SongBookReportViewer"
        Me.SongBookReportViewer.ShowBackButton = False
        Me.SongBookReportViewer.ShowCredentialPrompts = False
        Me.SongBookReportViewer.ShowDocumentMapButton = False
        Me.SongBookReportViewer.ShowProgress = False
        Me.SongBookReportViewer.ShowPromptAreaButton = False
        Me.SongBookReportViewer.ShowRefreshButton = False
        Me.SongBookReportViewer.Size = New System.Drawing.Size(1008, 445)
        Me.SongBookReportViewer.TabIndex = 0
        '
        '_SongBookViewerForm_Toolbars_Dock_Area_Left
        '
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 160)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.Name = "_SongBookViewerForm_Toolbars_Dock_Area_Left"
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 445)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'MainUltraToolbarsManager
        '
        Me.MainUltraToolbarsManager.DesignerFlags = 1
        Me.MainUltraToolbarsManager.DockWithinContainer = Me
        Me.MainUltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.FooterToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool49})
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.MaxWidth = 1
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.MinWidth = 1
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage = CType(resources.GetObject("MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage"), System.Drawing.Image)
        RibbonTab1.Caption = "Home"
        RibbonGroup1.Caption = "Song Book"
        RibbonGroup1.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Far
        ButtonTool2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool3.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ComboBoxTool1.InstanceProps.Width = 245
        ComboBoxTool2.InstanceProps.Width = 245
        ComboBoxTool3.InstanceProps.Width = 245
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ComboBoxTool1, ComboBoxTool2, ComboBoxTool3})
        RibbonGroup3.Caption = "Title and Sub Title"
        RibbonGroup3.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Far
        TextBoxTool10.InstanceProps.Width = 300
        ComboBoxTool31.InstanceProps.Width = 300
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TextBoxTool10, ComboBoxTool31})
        RibbonGroup4.Caption = "Filter"
        RibbonGroup4.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Far
        StateButtonTool2.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        MaskedEditTool1.InstanceProps.Width = 113
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool2, MaskedEditTool1})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup3, RibbonGroup4})
        Me.MainUltraToolbarsManager.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.MainUltraToolbarsManager.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        Me.MainUltraToolbarsManager.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6})
        Me.MainUltraToolbarsManager.Ribbon.Visible = True
        Me.MainUltraToolbarsManager.SaveSettings = True
        Me.MainUltraToolbarsManager.SettingsKey = "SongBookViewerForm.MainUltraToolbarsManager"
        Me.MainUltraToolbarsManager.ShowFullMenusDelay = 500
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool7.SharedPropsInternal.Caption = "Close"
        ButtonTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance12
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool8.SharedPropsInternal.Caption = "Print"
        ButtonTool8.SharedPropsInternal.Category = "Application Menu"
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool9.SharedPropsInternal.Caption = "Help"
        ButtonTool9.SharedPropsInternal.Category = "Help"
        ComboBoxTool5.SharedPropsInternal.Caption = "Style"
        ComboBoxTool5.SharedPropsInternal.Category = "Song Book"
        ComboBoxTool5.SharedPropsInternal.ToolTipTextFormatted = "Select your desired song book format."
        ComboBoxTool5.ValueList = ValueList16
        ComboBoxTool6.SharedPropsInternal.Caption = "Group By"
        ComboBoxTool6.SharedPropsInternal.Category = "Song Book"
        ComboBoxTool6.SharedPropsInternal.ToolTipTextFormatted = "Select how you would like to group your songs in your song book."
        ComboBoxTool6.ValueList = ValueList17
        StateButtonTool1.SharedPropsInternal.Caption = "Only Show Songs After"
        StateButtonTool1.SharedPropsInternal.Category = "Song Book"
        StateButtonTool1.SharedPropsInternal.ToolTipTextFormatted = "Click to toggle showing ALL songs, or only songs after the specified date."
        StateButtonTool1.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        MaskedEditTool2.MaskInput = "{LOC}mm/dd/yyyy"
        MaskedEditTool2.SharedPropsInternal.Caption = "Date"
        MaskedEditTool2.SharedPropsInternal.Category = "Song Book"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance15
        ButtonTool10.SharedPropsInternal.Caption = "Refresh"
        ButtonTool10.SharedPropsInternal.Category = "Song Book"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool11.SharedPropsInternal.AppearancesLarge.Appearance = Appearance16
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool11.SharedPropsInternal.Caption = "Customize Fonts"
        ButtonTool11.SharedPropsInternal.Category = "Song Book"
        TextBoxTool11.SharedPropsInternal.Caption = "Song Book Title"
        TextBoxTool11.SharedPropsInternal.Category = "Song Book"
        ComboBoxTool7.DropDownStyle = Infragistics.Win.DropDownStyle.[Default]
        ComboBoxTool7.SharedPropsInternal.Caption = "Sub Title"
        ComboBoxTool7.SharedPropsInternal.Category = "Song Book"
        ComboBoxTool7.ValueList = ValueList18
        ComboBoxTool8.DropDownStyle = Infragistics.Win.DropDownStyle.[Default]
        ComboBoxTool8.SharedPropsInternal.Caption = "Search Help Index"
        ComboBoxTool8.SharedPropsInternal.Category = "Help"
        ComboBoxTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ComboBoxTool8.ValueList = ValueList19
        ComboBoxTool32.SharedPropsInternal.Caption = "Case"
        ComboBoxTool32.SharedPropsInternal.Category = "Song Book"
        ComboBoxTool32.ValueList = ValueList20
        Me.MainUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, ComboBoxTool5, ComboBoxTool6, StateButtonTool1, MaskedEditTool2, ButtonTool10, ButtonTool11, TextBoxTool11, ComboBoxTool7, ComboBoxTool8, ComboBoxTool32})
        '
        '_SongBookViewerForm_Toolbars_Dock_Area_Right
        '
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1016, 160)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.Name = "_SongBookViewerForm_Toolbars_Dock_Area_Right"
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 445)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_SongBookViewerForm_Toolbars_Dock_Area_Top
        '
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.Name = "_SongBookViewerForm_Toolbars_Dock_Area_Top"
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1024, 160)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_SongBookViewerForm_Toolbars_Dock_Area_Bottom
        '
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 605)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.Name = "_SongBookViewerForm_Toolbars_Dock_Area_Bottom"
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1024, 0)
        Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 500
        '
        'FlatSongBookBindingSource
        '
        Me.FlatSongBookBindingSource.DataMember = "Songs"
        Me.FlatSongBookBindingSource.DataSource = GetType(SyviRix.ValbeTro.Data.SongBookFlat)
        '
        'ReloadDataAndRefreshTimer
        '
        Me.ReloadDataAndRefreshTimer.Interval = 500
        '
        'SearchHelpTimer
        '
        Me.SearchHelpTimer.Interval = 1000
        '
        'SongBookViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 628)
        Me.Controls.Add(Me.SongBookViewerForm_Fill_Panel)
        Me.Controls.Add(Me._SongBookViewerForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._SongBookViewerForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._SongBookViewerForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._SongBookViewerForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.MainStatusBar)
        Me.DoubleBuffered = True
        Me.HelpProvider.SetHelpKeyword(Me, "songbooks_view.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SongBookViewerForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "Song Book Viewer"
        CType(Me.InboxControlStyler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongBookViewerForm_Fill_Panel.ResumeLayout(False)
        CType(Me.MainUltraToolbarsManager, System.Configuration.IPersistComponentSettings).LoadComponentSettings()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlatSongBookBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainStatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents InboxControlStyler As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents DatabaseConversionBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents MainUltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents SongBookViewerForm_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents SongBookReportViewer As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents _SongBookViewerForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SongBookViewerForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SongBookViewerForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _SongBookViewerForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents FlatSongBookBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ReloadDataAndRefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SearchHelpTimer As System.Windows.Forms.Timer
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider

End Class
