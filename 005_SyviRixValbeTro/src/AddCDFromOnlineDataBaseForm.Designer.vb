Partial Class AddCDFromOnlineDataBaseForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_Songs_Discs", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ArtistName")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TrackNumber")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongTitle")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Remarks")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreatedDate")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileNamePath")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreID")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HideInSongBook")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("BindingNavigatorToolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveFirst")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovePrevious")
        Dim TextBoxTool1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CurrentPosition")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecordCount")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveNext")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveLast")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("DiscSelect")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveFirst")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovePrevious")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TextBoxTool2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CurrentPosition")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecordCount")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveNext")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveLast")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Context_DiscSelect")
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Songs", -1)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongID")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ArtistName")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TrackNumber")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongTitle")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Remarks")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreatedDate")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileNamePath")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreID")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HideInSongBook")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscTitle", 0)
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab28 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab29 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelAndClose")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim ContextualTabGroup1 As Infragistics.Win.UltraWinToolbars.ContextualTabGroup = New Infragistics.Win.UltraWinToolbars.ContextualTabGroup("TrialVersion")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Home")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("CDDrive")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Read from CD")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Eject CD")
        Dim ComboBoxTool5 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Select CD/DVD Drive")
        Dim ComboBoxTool6 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Select Database")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ManualDataEntry")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddAnotherDisc")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Song")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Clipboard")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Song Book")
        Dim ComboBoxTool7 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit Genres")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelAndClose")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelAndClose")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddAnotherDisc")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Song")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Song")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Read from CD")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Eject CD")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool8 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Select CD/DVD Drive")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool9 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Select Database")
        Dim ValueList3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool10 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Search Help")
        Dim ValueList4 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ComboBoxTool11 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim ValueList5 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit Genres")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ContextMenu")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddAnotherDisc")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ComboBoxTool12 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Select CD/DVD Drive")
        Dim ComboBoxTool13 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Select Database")
        Dim ComboBoxTool14 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelAndClose")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save and Close")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddCDFromOnlineDataBaseForm))
        Me.DiscViewTabPageControl = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.DiscViewGridBagLayoutPanel = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.DiscViewGridBagLayoutPanel_Fill_Panel = New System.Windows.Forms.Panel
        Me.DiscViewTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DiscHeaderGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.DiscInformationTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.DiscNumberTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DiscsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AlbumTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.DateAddedTextBox = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.RemarksTextBox = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.SongsByDiscGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.SongsUltraGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.SongsByDiscBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.DiscViewUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.SongViewTabPageControl = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.AllSongsUltraGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.SongsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GenreBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainSongBookDataForm_Fill_Panel = New System.Windows.Forms.Panel
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel = New System.Windows.Forms.Panel
        Me.MainTabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.MainTabSharedControlsPage = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.MainStatusBar = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.MainUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.SearchHelpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DiscViewTabPageControl.SuspendLayout()
        CType(Me.DiscViewGridBagLayoutPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiscViewGridBagLayoutPanel.SuspendLayout()
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.SuspendLayout()
        Me.DiscViewTableLayoutPanel.SuspendLayout()
        CType(Me.DiscHeaderGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiscHeaderGroupBox.SuspendLayout()
        Me.DiscInformationTableLayoutPanel.SuspendLayout()
        CType(Me.DiscNumberTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlbumTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateAddedTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemarksTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongsByDiscGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SongsByDiscGroupBox.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.SongsUltraGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongsByDiscBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscViewUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SongViewTabPageControl.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AllSongsUltraGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SongsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenreBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSongBookDataForm_Fill_Panel.SuspendLayout()
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.SuspendLayout()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DiscViewTabPageControl
        '
        Me.DiscViewTabPageControl.Controls.Add(Me.DiscViewGridBagLayoutPanel)
        Me.DiscViewTabPageControl.Location = New System.Drawing.Point(-10000, -10000)
        Me.DiscViewTabPageControl.Name = "DiscViewTabPageControl"
        Me.DiscViewTabPageControl.Size = New System.Drawing.Size(977, 499)
        '
        'DiscViewGridBagLayoutPanel
        '
        Me.DiscViewGridBagLayoutPanel.Controls.Add(Me.DiscViewGridBagLayoutPanel_Fill_Panel)
        Me.DiscViewGridBagLayoutPanel.Controls.Add(Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left)
        Me.DiscViewGridBagLayoutPanel.Controls.Add(Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right)
        Me.DiscViewGridBagLayoutPanel.Controls.Add(Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top)
        Me.DiscViewGridBagLayoutPanel.Controls.Add(Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom)
        Me.DiscViewGridBagLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscViewGridBagLayoutPanel.ExpandToFitHeight = True
        Me.DiscViewGridBagLayoutPanel.ExpandToFitWidth = True
        Me.DiscViewGridBagLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.DiscViewGridBagLayoutPanel.Name = "DiscViewGridBagLayoutPanel"
        Me.DiscViewGridBagLayoutPanel.Size = New System.Drawing.Size(977, 499)
        Me.DiscViewGridBagLayoutPanel.TabIndex = 0
        '
        'DiscViewGridBagLayoutPanel_Fill_Panel
        '
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Controls.Add(Me.DiscViewTableLayoutPanel)
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        GridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both
        Me.DiscViewGridBagLayoutPanel.SetGridBagConstraint(Me.DiscViewGridBagLayoutPanel_Fill_Panel, GridBagConstraint1)
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Name = "DiscViewGridBagLayoutPanel_Fill_Panel"
        Me.DiscViewGridBagLayoutPanel.SetPreferredSize(Me.DiscViewGridBagLayoutPanel_Fill_Panel, New System.Drawing.Size(985, 504))
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Size = New System.Drawing.Size(977, 472)
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.TabIndex = 0
        '
        'DiscViewTableLayoutPanel
        '
        Me.DiscViewTableLayoutPanel.ColumnCount = 1
        Me.DiscViewTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DiscViewTableLayoutPanel.Controls.Add(Me.DiscHeaderGroupBox, 0, 0)
        Me.DiscViewTableLayoutPanel.Controls.Add(Me.SongsByDiscGroupBox, 0, 1)
        Me.DiscViewTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscViewTableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.DiscViewTableLayoutPanel.Name = "DiscViewTableLayoutPanel"
        Me.DiscViewTableLayoutPanel.RowCount = 2
        Me.DiscViewTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.DiscViewTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DiscViewTableLayoutPanel.Size = New System.Drawing.Size(977, 472)
        Me.DiscViewTableLayoutPanel.TabIndex = 0
        '
        'DiscHeaderGroupBox
        '
        Me.DiscHeaderGroupBox.Controls.Add(Me.DiscInformationTableLayoutPanel)
        Me.DiscHeaderGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscHeaderGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.DiscHeaderGroupBox.Name = "DiscHeaderGroupBox"
        Me.DiscHeaderGroupBox.Size = New System.Drawing.Size(971, 72)
        Me.DiscHeaderGroupBox.TabIndex = 0
        Me.DiscHeaderGroupBox.Text = "Disc Information"
        '
        'DiscInformationTableLayoutPanel
        '
        Me.DiscInformationTableLayoutPanel.ColumnCount = 4
        Me.DiscInformationTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.DiscInformationTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DiscInformationTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.DiscInformationTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.UltraLabel2, 0, 1)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.UltraLabel3, 2, 0)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.DiscNumberTextBox, 1, 0)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.AlbumTextBox, 1, 1)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.DateAddedTextBox, 3, 0)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.UltraLabel4, 2, 1)
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.RemarksTextBox, 3, 1)
        Me.DiscInformationTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscInformationTableLayoutPanel.Location = New System.Drawing.Point(3, 16)
        Me.DiscInformationTableLayoutPanel.Name = "DiscInformationTableLayoutPanel"
        Me.DiscInformationTableLayoutPanel.RowCount = 2
        Me.DiscInformationTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.DiscInformationTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.DiscInformationTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.DiscInformationTableLayoutPanel.Size = New System.Drawing.Size(965, 53)
        Me.DiscInformationTableLayoutPanel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance40
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(94, 19)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Disc Number"
        '
        'UltraLabel2
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance41
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(94, 22)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Album"
        '
        'UltraLabel3
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance42
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(485, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(94, 19)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.Text = "Date Added"
        '
        'DiscNumberTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.DiscNumberTextBox, "ContextMenu")
        Me.DiscNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DiscsBindingSource, "DiscTitle", True))
        Me.DiscNumberTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.DiscNumberTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DiscNumberTextBox.Enabled = False
        Me.DiscNumberTextBox.Location = New System.Drawing.Point(103, 3)
        Me.DiscNumberTextBox.MaxLength = 255
        Me.DiscNumberTextBox.Name = "DiscNumberTextBox"
        Me.DiscNumberTextBox.Size = New System.Drawing.Size(376, 21)
        Me.DiscNumberTextBox.TabIndex = 1
        '
        'DiscsBindingSource
        '
        Me.DiscsBindingSource.DataMember = "Discs"
        Me.DiscsBindingSource.DataSource = GetType(Global.SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'AlbumTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.AlbumTextBox, "ContextMenu")
        Me.AlbumTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DiscsBindingSource, "AlbumTitle", True))
        Me.AlbumTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.AlbumTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AlbumTextBox.Enabled = False
        Me.AlbumTextBox.Location = New System.Drawing.Point(103, 28)
        Me.AlbumTextBox.MaxLength = 255
        Me.AlbumTextBox.Name = "AlbumTextBox"
        Me.AlbumTextBox.Size = New System.Drawing.Size(376, 21)
        Me.AlbumTextBox.TabIndex = 5
        '
        'DateAddedTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.DateAddedTextBox, "ContextMenu")
        Me.DateAddedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DiscsBindingSource, "CreatedDate", True))
        Me.DateAddedTextBox.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.DateAddedTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.DateAddedTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.DateAddedTextBox.Enabled = False
        Me.DateAddedTextBox.Location = New System.Drawing.Point(585, 3)
        Me.DateAddedTextBox.Name = "DateAddedTextBox"
        Me.DateAddedTextBox.Size = New System.Drawing.Size(144, 21)
        Me.DateAddedTextBox.TabIndex = 9
        Me.DateAddedTextBox.Value = Nothing
        '
        'UltraLabel4
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance30
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel4.Location = New System.Drawing.Point(485, 28)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(94, 22)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Text = "Remarks"
        '
        'RemarksTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.RemarksTextBox, "ContextMenu")
        Me.RemarksTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DiscsBindingSource, "Remarks", True))
        Me.RemarksTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.RemarksTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.RemarksTextBox.Enabled = False
        Me.RemarksTextBox.Location = New System.Drawing.Point(585, 28)
        Me.RemarksTextBox.MaxLength = 512
        Me.RemarksTextBox.Multiline = True
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(377, 21)
        Me.RemarksTextBox.TabIndex = 7
        '
        'SongsByDiscGroupBox
        '
        Me.SongsByDiscGroupBox.Controls.Add(Me.TableLayoutPanel4)
        Me.SongsByDiscGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongsByDiscGroupBox.Location = New System.Drawing.Point(3, 81)
        Me.SongsByDiscGroupBox.Name = "SongsByDiscGroupBox"
        Me.SongsByDiscGroupBox.Size = New System.Drawing.Size(971, 388)
        Me.SongsByDiscGroupBox.TabIndex = 1
        Me.SongsByDiscGroupBox.Text = "Songs"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.SongsUltraGrid, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 369.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(965, 369)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'SongsUltraGrid
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.SongsUltraGrid, "ContextMenu")
        Me.SongsUltraGrid.DataSource = Me.SongsByDiscBindingSource
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.SongsUltraGrid.DisplayLayout.Appearance = Appearance5
        Me.SongsUltraGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn1.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn2.Header.Caption = "Artist"
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 221
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn3.Header.Caption = "Track"
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridColumn3.Width = 42
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn4.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn5.Header.Caption = "Title"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 255
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn6.Header.VisiblePosition = 8
        UltraGridColumn6.MaxLength = 512
        UltraGridColumn6.Width = 138
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn7.Header.Caption = "Date Added"
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Width = 111
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn8.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn8.Header.Caption = "File Name Path"
        UltraGridColumn8.Header.VisiblePosition = 5
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn9.Header.Caption = "Genre"
        UltraGridColumn9.Header.VisiblePosition = 6
        UltraGridColumn9.Width = 125
        UltraGridColumn10.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn10.Header.Caption = "Hide?"
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10})
        Me.SongsUltraGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.SongsUltraGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.SongsUltraGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.SongsUltraGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.SongsUltraGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SongsUltraGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.SongsUltraGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.SongsUltraGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.SongsUltraGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.SongsUltraGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.SongsUltraGrid.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.SongsUltraGrid.DisplayLayout.Override.CellAppearance = Appearance12
        Me.SongsUltraGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.SongsUltraGrid.DisplayLayout.Override.CellPadding = 0
        Me.SongsUltraGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.SongsUltraGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlignAsString = "Left"
        Me.SongsUltraGrid.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.SongsUltraGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.SongsUltraGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.SongsUltraGrid.DisplayLayout.Override.RowAppearance = Appearance19
        Me.SongsUltraGrid.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.SongsUltraGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SongsUltraGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.SongsUltraGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.SongsUltraGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.SongsUltraGrid.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.SongsUltraGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongsUltraGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SongsUltraGrid.Location = New System.Drawing.Point(3, 3)
        Me.SongsUltraGrid.Name = "SongsUltraGrid"
        Me.SongsUltraGrid.Size = New System.Drawing.Size(959, 363)
        Me.SongsUltraGrid.TabIndex = 0
        Me.SongsUltraGrid.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.SongsUltraGrid.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'SongsByDiscBindingSource
        '
        Me.SongsByDiscBindingSource.DataMember = "FK_Songs_Discs"
        Me.SongsByDiscBindingSource.DataSource = Me.DiscsBindingSource
        '
        '_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left
        '
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.Name = "_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left"
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 472)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        'DiscViewUltraToolbarsManager
        '
        Me.DiscViewUltraToolbarsManager.DesignerFlags = 1
        Me.DiscViewUltraToolbarsManager.DockWithinContainer = Me.DiscViewGridBagLayoutPanel
        Me.DiscViewUltraToolbarsManager.MiniToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool1})
        Me.DiscViewUltraToolbarsManager.MiniToolbar.ToolRowCount = 1
        Me.DiscViewUltraToolbarsManager.SaveSettings = True
        Me.DiscViewUltraToolbarsManager.SettingsKey = "MainSongBookDataForm.DiscViewUltraToolbarsManager"
        Me.DiscViewUltraToolbarsManager.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 1
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        TextBoxTool1.InstanceProps.IsFirstInGroup = True
        TextBoxTool1.InstanceProps.Width = 50
        LabelTool1.InstanceProps.MaxWidth = 95
        LabelTool1.InstanceProps.MinWidth = 40
        LabelTool1.InstanceProps.Spring = Infragistics.Win.DefaultableBoolean.[True]
        LabelTool1.InstanceProps.Width = 40
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, TextBoxTool1, LabelTool1, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "Data Navigation Toolbar"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ComboBoxTool2.InstanceProps.Width = 416
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool2})
        UltraToolbar2.Text = "DiscSelect"
        Me.DiscViewUltraToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool5.SharedProps.Caption = "Move First"
        ButtonTool5.SharedProps.Category = "BindingNavigator"
        ButtonTool5.SharedProps.CustomizerCaption = "Move First"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedProps.Caption = "Move Previous"
        ButtonTool6.SharedProps.Category = "BindingNavigator"
        ButtonTool6.SharedProps.CustomizerCaption = "Move Previous"
        TextBoxTool2.SharedProps.Category = "BindingNavigator"
        TextBoxTool2.SharedProps.CustomizerCaption = "Current Position"
        TextBoxTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool2.SharedProps.Caption = "of {0}"
        LabelTool2.SharedProps.Category = "BindingNavigator"
        LabelTool2.SharedProps.CustomizerCaption = "Record Count"
        LabelTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedProps.Caption = "Move Next"
        ButtonTool7.SharedProps.Category = "BindingNavigator"
        ButtonTool7.SharedProps.CustomizerCaption = "Move Next"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool8.SharedProps.Caption = "Move Last"
        ButtonTool8.SharedProps.Category = "BindingNavigator"
        ButtonTool8.SharedProps.CustomizerCaption = "Move Last"
        ComboBoxTool3.AutoComplete = True
        ComboBoxTool3.SharedProps.Caption = "Quick Disc Select"
        ComboBoxTool3.SharedProps.Category = "BindingNavigator"
        ComboBoxTool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ComboBoxTool3.Text = "Select Disc Number..."
        ComboBoxTool3.ValueList = ValueList1
        PopupMenuTool1.SharedProps.Caption = "Context_DiscSelect"
        PopupMenuTool1.SharedProps.Category = "ContextMenus"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool4})
        Me.DiscViewUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, TextBoxTool2, LabelTool2, ButtonTool7, ButtonTool8, ComboBoxTool3, PopupMenuTool1})
        '
        '_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right
        '
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(977, 27)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.Name = "_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right"
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 472)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        '_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top
        '
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.Name = "_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top"
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(977, 27)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        '_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom
        '
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 499)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.Name = "_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom"
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(977, 0)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        'SongViewTabPageControl
        '
        Me.SongViewTabPageControl.Controls.Add(Me.TableLayoutPanel1)
        Me.SongViewTabPageControl.Location = New System.Drawing.Point(22, 1)
        Me.SongViewTabPageControl.Name = "SongViewTabPageControl"
        Me.SongViewTabPageControl.Size = New System.Drawing.Size(977, 499)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.AllSongsUltraGrid, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 504.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(977, 499)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'AllSongsUltraGrid
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.AllSongsUltraGrid, "ContextMenu")
        Me.AllSongsUltraGrid.DataSource = Me.SongsBindingSource
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.AllSongsUltraGrid.DisplayLayout.Appearance = Appearance21
        Me.AllSongsUltraGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn11.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn11.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn12.Header.Caption = "Artist"
        UltraGridColumn12.Header.VisiblePosition = 2
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(198, 20)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn13.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn13.Header.Caption = "Track"
        UltraGridColumn13.Header.VisiblePosition = 4
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(0, 20)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn14.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn14.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn14.Header.VisiblePosition = 8
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn15.Header.Caption = "Title"
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn15.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn15.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn15.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(195, 20)
        UltraGridColumn15.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn15.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn16.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn16.Header.VisiblePosition = 7
        UltraGridColumn16.MaxLength = 512
        UltraGridColumn16.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn16.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(148, 20)
        UltraGridColumn16.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn16.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn17.Header.Caption = "Date Added"
        UltraGridColumn17.Header.VisiblePosition = 5
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(91, 20)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn18.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn18.Header.Caption = "File Name Path"
        UltraGridColumn18.Header.VisiblePosition = 9
        UltraGridColumn18.Hidden = True
        UltraGridColumn19.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn19.Header.Caption = "Genre"
        UltraGridColumn19.Header.VisiblePosition = 6
        UltraGridColumn19.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn19.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn19.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(116, 20)
        UltraGridColumn19.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn19.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn20.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn20.Header.Caption = "Hide?"
        UltraGridColumn20.Header.VisiblePosition = 10
        UltraGridColumn21.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn21.Header.Caption = "Disc Number"
        UltraGridColumn21.Header.VisiblePosition = 3
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(100, 19)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21})
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.AllSongsUltraGrid.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.AllSongsUltraGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.AllSongsUltraGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance29
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.AllSongsUltraGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.AllSongsUltraGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllSongsUltraGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance32
        Appearance35.BackColor = System.Drawing.SystemColors.Highlight
        Appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.AllSongsUltraGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.AllSongsUltraGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.AllSongsUltraGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.AllSongsUltraGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.AllSongsUltraGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Me.AllSongsUltraGrid.DisplayLayout.Override.CardAreaAppearance = Appearance36
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.AllSongsUltraGrid.DisplayLayout.Override.CellAppearance = Appearance37
        Me.AllSongsUltraGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.AllSongsUltraGrid.DisplayLayout.Override.CellPadding = 0
        Me.AllSongsUltraGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance38.BackColor = System.Drawing.SystemColors.Control
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.AllSongsUltraGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance38
        Appearance39.TextHAlignAsString = "Left"
        Me.AllSongsUltraGrid.DisplayLayout.Override.HeaderAppearance = Appearance39
        Me.AllSongsUltraGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.AllSongsUltraGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.AllSongsUltraGrid.DisplayLayout.Override.RowAppearance = Appearance43
        Me.AllSongsUltraGrid.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.AllSongsUltraGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLight
        Me.AllSongsUltraGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance44
        Me.AllSongsUltraGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.AllSongsUltraGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.AllSongsUltraGrid.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.AllSongsUltraGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.AllSongsUltraGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AllSongsUltraGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllSongsUltraGrid.Location = New System.Drawing.Point(3, 3)
        Me.AllSongsUltraGrid.Name = "AllSongsUltraGrid"
        Me.AllSongsUltraGrid.Size = New System.Drawing.Size(971, 493)
        Me.AllSongsUltraGrid.TabIndex = 0
        Me.AllSongsUltraGrid.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'SongsBindingSource
        '
        Me.SongsBindingSource.AllowNew = False
        Me.SongsBindingSource.DataMember = "Songs"
        Me.SongsBindingSource.DataSource = GetType(Global.SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'GenreBindingSource
        '
        Me.GenreBindingSource.DataMember = "Genre"
        Me.GenreBindingSource.DataSource = GetType(Global.SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'MainSongBookDataForm_Fill_Panel
        '
        Me.MainSongBookDataForm_Fill_Panel.Controls.Add(Me.MainSongBookDataForm_Fill_Panel_Fill_Panel)
        Me.MainSongBookDataForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainSongBookDataForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSongBookDataForm_Fill_Panel.Location = New System.Drawing.Point(8, 162)
        Me.MainSongBookDataForm_Fill_Panel.Name = "MainSongBookDataForm_Fill_Panel"
        Me.MainSongBookDataForm_Fill_Panel.Size = New System.Drawing.Size(1000, 501)
        Me.MainSongBookDataForm_Fill_Panel.TabIndex = 0
        '
        'MainSongBookDataForm_Fill_Panel_Fill_Panel
        '
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Controls.Add(Me.MainTabControl)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Name = "MainSongBookDataForm_Fill_Panel_Fill_Panel"
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Size = New System.Drawing.Size(1000, 501)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.TabIndex = 0
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.MainTabSharedControlsPage)
        Me.MainTabControl.Controls.Add(Me.DiscViewTabPageControl)
        Me.MainTabControl.Controls.Add(Me.SongViewTabPageControl)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SharedControlsPage = Me.MainTabSharedControlsPage
        Me.MainTabControl.Size = New System.Drawing.Size(1000, 501)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab28.Key = "DiscView"
        UltraTab28.TabPage = Me.DiscViewTabPageControl
        UltraTab28.Text = "Disc View"
        UltraTab29.Key = "SongView"
        UltraTab29.TabPage = Me.SongViewTabPageControl
        UltraTab29.Text = "Song View"
        Me.MainTabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab28, UltraTab29})
        Me.MainTabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'MainTabSharedControlsPage
        '
        Me.MainTabSharedControlsPage.Location = New System.Drawing.Point(-10000, -10000)
        Me.MainTabSharedControlsPage.Name = "MainTabSharedControlsPage"
        Me.MainTabSharedControlsPage.Size = New System.Drawing.Size(977, 499)
        '
        'MainStatusBar
        '
        Me.MainStatusBar.Location = New System.Drawing.Point(0, 663)
        Me.MainStatusBar.Name = "MainStatusBar"
        Me.MainStatusBar.Size = New System.Drawing.Size(1016, 23)
        Me.MainStatusBar.TabIndex = 5
        Me.MainStatusBar.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        '_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left
        '
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 162)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.Name = "_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left"
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 501)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'MainUltraToolbarsManager
        '
        Me.MainUltraToolbarsManager.DesignerFlags = 1
        Me.MainUltraToolbarsManager.DockWithinContainer = Me
        Me.MainUltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.FooterToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9})
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10})
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.MaxWidth = 1
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.MinWidth = 1
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.Settings.LabelDisplayStyle = Infragistics.Win.UltraWinToolbars.LabelMenuDisplayStyle.TextOnly
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage = CType(resources.GetObject("MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage"), System.Drawing.Image)
        Me.MainUltraToolbarsManager.Ribbon.Caption = "Import CD From Online Database"
        ContextualTabGroup1.Caption = "Trial Version"
        ContextualTabGroup1.Key = "TrialVersion"
        ContextualTabGroup1.Visible = False
        Me.MainUltraToolbarsManager.Ribbon.NonInheritedContextualTabGroups.AddRange(New Infragistics.Win.UltraWinToolbars.ContextualTabGroup() {ContextualTabGroup1})
        RibbonTab1.Caption = "Home"
        RibbonGroup1.Caption = "CD/DVD Drive / Online Database"
        RibbonGroup1.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Center
        ButtonTool11.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool12.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ComboBoxTool5.InstanceProps.IsFirstInGroup = True
        ComboBoxTool5.InstanceProps.Width = 177
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ComboBoxTool5, ComboBoxTool6})
        RibbonGroup2.Caption = "Song Book Data"
        RibbonGroup2.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Center
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17})
        RibbonGroup3.Caption = "Clipboard"
        RibbonGroup3.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Center
        ButtonTool18.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool19.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Normal
        ButtonTool20.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Normal
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19, ButtonTool20})
        RibbonGroup4.Caption = "Song Book"
        RibbonGroup4.LayoutDirection = Infragistics.Win.UltraWinToolbars.RibbonGroupToolLayoutDirection.Horizontal
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool7, ButtonTool21})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup2, RibbonGroup3, RibbonGroup4})
        Me.MainUltraToolbarsManager.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.MainUltraToolbarsManager.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23})
        Me.MainUltraToolbarsManager.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24})
        Me.MainUltraToolbarsManager.Ribbon.Visible = True
        Me.MainUltraToolbarsManager.ShowFullMenusDelay = 500
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool25.SharedProps.AppearancesSmall.Appearance = Appearance15
        ButtonTool25.SharedProps.Caption = "Cancel and Close"
        ButtonTool25.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        ButtonTool26.SharedProps.AppearancesLarge.Appearance = Appearance50
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        ButtonTool26.SharedProps.AppearancesSmall.Appearance = Appearance51
        ButtonTool26.SharedProps.Caption = "Paste"
        ButtonTool26.SharedProps.Category = "Clipboard"
        Appearance76.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        ButtonTool27.SharedProps.AppearancesSmall.Appearance = Appearance76
        ButtonTool27.SharedProps.Caption = "Cut"
        ButtonTool27.SharedProps.Category = "Clipboard"
        Appearance77.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        ButtonTool28.SharedProps.AppearancesSmall.Appearance = Appearance77
        ButtonTool28.SharedProps.Caption = "Copy"
        ButtonTool28.SharedProps.Category = "Clipboard"
        Appearance78.Image = CType(resources.GetObject("Appearance78.Image"), Object)
        ButtonTool29.SharedProps.AppearancesSmall.Appearance = Appearance78
        ButtonTool29.SharedProps.Caption = "Help"
        ButtonTool29.SharedProps.Category = "Help"
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        ButtonTool30.SharedProps.AppearancesSmall.Appearance = Appearance26
        ButtonTool30.SharedProps.Caption = "Add Another Disc"
        ButtonTool30.SharedProps.Category = "BindingNavigator"
        ButtonTool30.SharedProps.CustomizerCaption = "Add Another Disc"
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool31.SharedProps.AppearancesSmall.Appearance = Appearance27
        ButtonTool31.SharedProps.Caption = "Delete Disc"
        ButtonTool31.SharedProps.Category = "BindingNavigator"
        ButtonTool31.SharedProps.CustomizerCaption = "Delete Disc"
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        ButtonTool32.SharedProps.AppearancesSmall.Appearance = Appearance48
        ButtonTool32.SharedProps.Caption = "Commit Changes"
        ButtonTool32.SharedProps.Category = "BindingNavigator"
        ButtonTool32.SharedProps.CustomizerCaption = "Commit Changes"
        ButtonTool32.SharedProps.ToolTipTextFormatted = resources.GetString("resource.ToolTipTextFormatted")
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        ButtonTool33.SharedProps.AppearancesSmall.Appearance = Appearance49
        ButtonTool33.SharedProps.Caption = "Cancel Changes"
        ButtonTool33.SharedProps.Category = "BindingNavigator"
        ButtonTool33.SharedProps.CustomizerCaption = "Cancel Changes"
        ButtonTool33.SharedProps.ToolTipTextFormatted = "Cancels the most recent changes (since the last commit)."
        Appearance79.Image = CType(resources.GetObject("Appearance79.Image"), Object)
        ButtonTool34.SharedProps.AppearancesSmall.Appearance = Appearance79
        ButtonTool34.SharedProps.Caption = "Add New Song"
        ButtonTool34.SharedProps.Category = "BindingNavigator"
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool35.SharedProps.AppearancesSmall.Appearance = Appearance28
        ButtonTool35.SharedProps.Caption = "Delete Song"
        ButtonTool35.SharedProps.Category = "BindingNavigator"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool36.SharedProps.AppearancesLarge.Appearance = Appearance18
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool36.SharedProps.AppearancesSmall.Appearance = Appearance23
        ButtonTool36.SharedProps.Caption = "Read from CD"
        ButtonTool36.SharedProps.Category = "CD/DVD Drive"
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        ButtonTool37.SharedProps.AppearancesLarge.Appearance = Appearance24
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        ButtonTool37.SharedProps.AppearancesSmall.Appearance = Appearance25
        ButtonTool37.SharedProps.Caption = "Eject CD"
        ButtonTool37.SharedProps.Category = "CD/DVD Drive"
        ComboBoxTool8.SharedProps.Caption = "Select CD/DVD Drive"
        ComboBoxTool8.SharedProps.Category = "CD/DVD Drive"
        ComboBoxTool8.ValueList = ValueList2
        ComboBoxTool9.SharedProps.Caption = "Select Database"
        ComboBoxTool9.SharedProps.Category = "OnlineDatabase"
        ComboBoxTool9.ValueList = ValueList3
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool38.SharedProps.AppearancesLarge.Appearance = Appearance16
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool38.SharedProps.AppearancesSmall.Appearance = Appearance17
        ButtonTool38.SharedProps.Caption = "Save and Close"
        ButtonTool38.SharedProps.Category = "ApplicationMenu"
        ComboBoxTool10.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ComboBoxTool10.SharedProps.Caption = "Search Help Index"
        ComboBoxTool10.SharedProps.Category = "Help"
        ComboBoxTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ComboBoxTool10.ValueList = ValueList4
        ComboBoxTool11.SharedProps.Caption = "Change Genre for Disc to"
        ComboBoxTool11.SharedProps.Category = "Genre"
        ComboBoxTool11.ValueList = ValueList5
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool39.SharedProps.AppearancesLarge.Appearance = Appearance33
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool39.SharedProps.AppearancesSmall.Appearance = Appearance34
        ButtonTool39.SharedProps.Caption = "Edit Genres"
        ButtonTool39.SharedProps.Category = "Genre"
        PopupMenuTool2.SharedProps.Caption = "ContextMenu"
        PopupMenuTool2.SharedProps.Category = "ContextMenus"
        ComboBoxTool12.InstanceProps.IsFirstInGroup = True
        ComboBoxTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool42.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool40, ButtonTool41, ComboBoxTool12, ComboBoxTool13, ComboBoxTool14, ButtonTool42, ButtonTool43})
        Me.MainUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ComboBoxTool8, ComboBoxTool9, ButtonTool38, ComboBoxTool10, ComboBoxTool11, ButtonTool39, PopupMenuTool2})
        '
        '_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right
        '
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1008, 162)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.Name = "_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right"
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 501)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top
        '
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.Name = "_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top"
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1016, 162)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom
        '
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 663)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.Name = "_AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom"
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1016, 0)
        Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'SearchHelpTimer
        '
        Me.SearchHelpTimer.Interval = 1000
        '
        'AddCDFromOnlineDataBaseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 686)
        Me.Controls.Add(Me.MainSongBookDataForm_Fill_Panel)
        Me.Controls.Add(Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._AddCDFromOnlineDataBaseForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.MainStatusBar)
        Me.HelpProvider.SetHelpKeyword(Me, "import_fromcd.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddCDFromOnlineDataBaseForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.DiscViewTabPageControl.ResumeLayout(False)
        CType(Me.DiscViewGridBagLayoutPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiscViewGridBagLayoutPanel.ResumeLayout(False)
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.ResumeLayout(False)
        Me.DiscViewTableLayoutPanel.ResumeLayout(False)
        CType(Me.DiscHeaderGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiscHeaderGroupBox.ResumeLayout(False)
        Me.DiscInformationTableLayoutPanel.ResumeLayout(False)
        Me.DiscInformationTableLayoutPanel.PerformLayout()
        CType(Me.DiscNumberTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlbumTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateAddedTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemarksTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongsByDiscGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongsByDiscGroupBox.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.SongsUltraGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongsByDiscBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscViewUltraToolbarsManager, System.Configuration.IPersistComponentSettings).LoadComponentSettings()
        CType(Me.DiscViewUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongViewTabPageControl.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AllSongsUltraGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenreBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSongBookDataForm_Fill_Panel.ResumeLayout(False)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.ResumeLayout(False)
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
