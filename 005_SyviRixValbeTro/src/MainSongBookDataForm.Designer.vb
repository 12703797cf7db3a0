Imports System.ComponentModel
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Partial Class MainSongBookDataForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SongsByDiscBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("FK_Songs_Discs", -1)
        Dim SongID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongID")
        Dim ArtistName1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ArtistName")
        Dim TrackNumber1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TrackNumber")
        Dim DiscID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim SongTitle1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongTitle")
        Dim Remarks1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Remarks")
        Dim CreatedDate1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreatedDate")
        Dim FileNamePath1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileNamePath")
        Dim GenreID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreID")
        Dim HideInSongBook1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HideInSongBook")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim QuickDiscSelectMini As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("BindingNavigatorToolbar")
        Dim MoveFirst1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveFirst")
        Dim MovePrevious1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovePrevious")
        Dim CurrentPosition1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CurrentPosition")
        Dim RecordCount1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecordCount")
        Dim MoveNext1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveNext")
        Dim MoveLast1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveLast")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("DiscSelect")
        Dim QuickDiscSelect1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim MoveFirst2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveFirst")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainSongBookDataForm))
        Dim MovePrevious2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MovePrevious")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CurrentPosition2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("CurrentPosition")
        Dim RecordCount2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecordCount")
        Dim MoveNext2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveNext")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim MoveLast2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MoveLast")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim QuickDiscSelect2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim Context_DiscSelect As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Context_DiscSelect")
        Dim QuickDiscSelect3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("QuickDiscSelect")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SongsBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Songs", -1)
        Dim SongID2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongID")
        Dim ArtistName2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ArtistName")
        Dim TrackNumber2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TrackNumber")
        Dim DiscID2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscID")
        Dim SongTitle2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SongTitle")
        Dim Remarks2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Remarks")
        Dim CreatedDate2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreatedDate")
        Dim FileNamePath2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FileNamePath")
        Dim GenreID2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GenreID")
        Dim HideInSongBook2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HideInSongBook")
        Dim DiscTitle1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscTitle", 0)
        Dim AlbumTitle1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AlbumTitle", 1)
        Dim DiscRemarks1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiscRemarks", 2)
        Dim CompletePathAndFilename1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompletePathAndFilename", 3)
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim About1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim Options1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim ExitApplication1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit Application")
        Dim New1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Open1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Save1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim SaveAs1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save As")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim Close1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim RecentDocuments1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecentDocuments")
        Dim MRUItems1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("MRUItems")
        Dim TrialVersionTabGroup As Infragistics.Win.UltraWinToolbars.ContextualTabGroup = New Infragistics.Win.UltraWinToolbars.ContextualTabGroup("Trial Version")
        Dim HomeRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Home")
        Dim SongBookRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Song Book")
        Dim ViewSongBook1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewSongBook")
        Dim ManualDataEntryRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ManualDataEntry")
        Dim AddNewDisc1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Disc")
        Dim DeleteDisc1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Disc")
        Dim SaveRecord1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim AddNewSong1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Song")
        Dim DeleteSong1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Song")
        Dim CancelEdit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim ToolsRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Tools")
        Dim SynchronizeDisc1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Synchronize Disc")
        Dim SynchronizeAll1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Synchronize All")
        Dim Statistics1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Statistics")
        Dim CheckForUpdates1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Check For Updates")
        Dim ClipboardRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Clipboard")
        Dim Paste1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Cut1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim EditingRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("EditingGroup")
        Dim Find1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim FindNext1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find Next")
        Dim Replace1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Replace")
        Dim TrialVersionRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Trial Version")
        Dim TrialVersionRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Trial Version")
        Dim BuyNow1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Buy Now")
        Dim Unlock1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Unlock")
        Dim ImportRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Import")
        Dim ImportSongDataRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ImportSongData")
        Dim ImportFromCD1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From CD")
        Dim ImportFromIndividualSongFiles1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Individual Song Files")
        Dim ImportFromFilesAndFolders1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Files and Folders")
        Dim ImportFromCSVFile1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From CSV File")
        Dim ImportFromAnotherSongBook1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Another Song Book")
        Dim ImportFromSiglosProData1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Siglos Pro Data")
        Dim SongBookRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Song Book")
        Dim ShowHideSongsRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Show/Hide Songs")
        Dim ShowAllSongs1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show All Songs")
        Dim HideDuplicates1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Duplicates")
        Dim ShowDuplicateSongs1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Duplicate Songs")
        Dim ShowDisc1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Disc")
        Dim HideDisc1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Disc")
        Dim HideSongsForArtist1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Songs for Artist")
        Dim ShowSongsForArtist1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Songs for Artist")
        Dim HideSongsForGenre1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Songs for Genre")
        Dim ShowSongsForGenre1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Songs for Genre")
        Dim GenreRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Genre")
        Dim EditGenres1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit Genres")
        Dim ChangeGenreForDisc1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim ChangeGenreForArtist1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Artist")
        Dim ToolsRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Tools")
        Dim TextToolsRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Text Tools")
        Dim SongBookToolsGallery1 As Infragistics.Win.UltraWinToolbars.PopupGalleryTool = New Infragistics.Win.UltraWinToolbars.PopupGalleryTool("Song Book Tools Gallery")
        Dim Open2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Save2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ImportFromIndividualSongFiles2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Individual Song Files")
        Dim ViewSongBook2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewSongBook")
        Dim SearchHelp1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Search Help")
        Dim Help1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help")
        Dim Paste2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Cut2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Copy2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Help2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Help")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteDisc2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Disc")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SaveRecord2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CancelEdit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AddNewSong2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Song")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteSong2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Song")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Open3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim New2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Save3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SaveAs2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save As")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Close2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RecentDocuments2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("RecentDocuments")
        Dim MRUItems2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("MRUItems")
        Dim Options2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExitApplication2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit Application")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AddNewDisc2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Disc")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewSongBook3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewSongBook")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ImportFromCD2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From CD")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ImportFromFilesAndFolders2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Files and Folders")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ImportFromCSVFile2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From CSV File")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ImportFromSiglosProData2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Siglos Pro Data")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SynchronizeDisc2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Synchronize Disc")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SynchronizeAll2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Synchronize All")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Statistics2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Statistics")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CheckForUpdates2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Check For Updates")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim BuyNow2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Buy Now")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Unlock2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Unlock")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ImportFromAnotherSongBook2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Another Song Book")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ImportFromIndividualSongFiles3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import From Individual Song Files")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ExportToCSV1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export To Comma Separated Value (CSV) File")
        Dim ExportToCSV2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export To Comma Separated Value (CSV) File")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim About2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ShowApplicationDataFolder1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Application Data Folder")
        Dim SearchHelp2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Search Help")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim Find2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Replace2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Replace")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FindNext2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find Next")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HideDisc2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Disc")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ShowDisc2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Disc")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HideDuplicates2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Duplicates")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ShowAllSongs2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show All Songs")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HideSongsForGenre2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Songs for Genre")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ShowSongsForGenre2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Songs for Genre")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HideSongsForArtist2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Songs for Artist")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ShowSongsForArtist2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Songs for Artist")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ChangeGenreForDisc2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim ValueList3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ChangeGenreForArtist2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Artist")
        Dim ValueList4 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim EditGenres2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit Genres")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ShowDuplicateSongs2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Duplicate Songs")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Context_DiscView_SongsGrid As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Context_DiscView_SongsGrid")
        Dim Cut3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Paste3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim AddNewDisc3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Disc")
        Dim DeleteDisc3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Disc")
        Dim AddNewSong3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Song")
        Dim DeleteSong3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Song")
        Dim HideDisc3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Disc")
        Dim ShowDisc3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Disc")
        Dim ChangeGenreForDisc3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim ChangeGenreForArtist3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Artist")
        Dim SaveRecord3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim CancelEdit3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim ViewSongBook4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewSongBook")
        Dim Context_SongsView As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Context_SongsView")
        Dim Cut4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Paste4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim DeleteSong4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Song")
        Dim HideDuplicates3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Duplicates")
        Dim ShowDuplicateSongs3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Duplicate Songs")
        Dim ShowAllSongs3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show All Songs")
        Dim HideSongsForArtist3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Songs for Artist")
        Dim ShowSongsForArtist3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Songs for Artist")
        Dim HideSongsForGenre3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Songs for Genre")
        Dim ShowSongsForGenre3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Songs for Genre")
        Dim ChangeGenreForArtist4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Artist")
        Dim SaveRecord4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim CancelEdit4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim ViewSongBook5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewSongBook")
        Dim Context_DiscView As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Context_DiscView")
        Dim Cut5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Paste5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim AddNewDisc4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add New Disc")
        Dim DeleteDisc4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete Disc")
        Dim HideDisc4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hide Disc")
        Dim ShowDisc4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Disc")
        Dim ChangeGenreForDisc4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Change Genre for Disc")
        Dim SaveRecord5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRecord")
        Dim CancelEdit5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelEdit")
        Dim ViewSongBook6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewSongBook")
        Dim ReverseNames1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reverse Names")
        Dim ReverseArticles1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reverse Articles")
        Dim ToggleCase1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toggle Case")
        Dim SongBookToolsGallery2 As Infragistics.Win.UltraWinToolbars.PopupGalleryTool = New Infragistics.Win.UltraWinToolbars.PopupGalleryTool("Song Book Tools Gallery")
        Dim CurrentTextGroup As Infragistics.Win.UltraWinToolbars.GalleryToolItemGroup = New Infragistics.Win.UltraWinToolbars.GalleryToolItemGroup("CurrentText", "Apply Only to Active Text", New String() {"ToggleNameOrder", "ToggleArticleOrder", "ToggleCase"})
        Dim AllDataGroup As Infragistics.Win.UltraWinToolbars.GalleryToolItemGroup = New Infragistics.Win.UltraWinToolbars.GalleryToolItemGroup("AllData", "Apply to ALL Artists and Titles", New String() {"ArticlesToEnd", "ArticlesToFront", "ToNormalCase", "ToUpperCase", "ToLowerCase"})
        Dim ToggleArticleOrderItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ToggleArticleOrder", "Toggle Article Order")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToggleNameOrderItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ToggleNameOrder", "Toggle Name Order")
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToggleCaseItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ToggleCase", "Toggle Case")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ArticlesToEndItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ArticlesToEnd", "Articles to End")
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ArticlesToFrontItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ArticlesToFront", "Articles to Front")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToUpperCaseItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ToUpperCase", "To Upper Case")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToLowerCaseItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ToLowerCase", "To Lower Case")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToNormalCaseItem As Infragistics.Win.UltraWinToolbars.GalleryToolItem = New Infragistics.Win.UltraWinToolbars.GalleryToolItem("ToNormalCase", "To Title Case")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.DiscViewTabPageControl = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.DiscViewGridBagLayoutPanel = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.DiscViewGridBagLayoutPanel_Fill_Panel = New System.Windows.Forms.Panel
        Me.DiscViewTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DiscHeaderGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.DiscInformationTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.DiscNumberLabel = New Infragistics.Win.Misc.UltraLabel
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
        Me.MainSongBookDataForm_Fill_Panel = New System.Windows.Forms.Panel
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel = New System.Windows.Forms.Panel
        Me.MainTabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.MainTabSharedControlsPage = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.MainStatusBar = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.MainUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ExportToCSVBackgroundWorker = New System.ComponentModel.BackgroundWorker
        Me.ExportToCSVFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.StatusMessageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AutoSaveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TrialVersionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.SearchHelpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UltraToolTipManager = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SongBookOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SongBookSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.GenreBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.MainSongBookDataForm_Fill_Panel.SuspendLayout()
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.SuspendLayout()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenreBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DiscViewTabPageControl
        '
        Me.DiscViewTabPageControl.Controls.Add(Me.DiscViewGridBagLayoutPanel)
        Me.DiscViewTabPageControl.Location = New System.Drawing.Point(22, 1)
        Me.DiscViewTabPageControl.Name = "DiscViewTabPageControl"
        Me.DiscViewTabPageControl.Size = New System.Drawing.Size(983, 476)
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
        Me.DiscViewGridBagLayoutPanel.Size = New System.Drawing.Size(983, 476)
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
        Me.DiscViewGridBagLayoutPanel_Fill_Panel.Size = New System.Drawing.Size(983, 449)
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
        Me.DiscViewTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 77.0!))
        Me.DiscViewTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DiscViewTableLayoutPanel.Size = New System.Drawing.Size(983, 449)
        Me.DiscViewTableLayoutPanel.TabIndex = 0
        '
        'DiscHeaderGroupBox
        '
        Me.DiscHeaderGroupBox.Controls.Add(Me.DiscInformationTableLayoutPanel)
        Me.DiscHeaderGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscHeaderGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.DiscHeaderGroupBox.Name = "DiscHeaderGroupBox"
        Me.DiscHeaderGroupBox.Size = New System.Drawing.Size(977, 71)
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
        Me.DiscInformationTableLayoutPanel.Controls.Add(Me.DiscNumberLabel, 0, 0)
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
        Me.DiscInformationTableLayoutPanel.Size = New System.Drawing.Size(971, 52)
        Me.DiscInformationTableLayoutPanel.TabIndex = 0
        '
        'DiscNumberLabel
        '
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextVAlignAsString = "Middle"
        Me.DiscNumberLabel.Appearance = Appearance1
        Me.DiscNumberLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscNumberLabel.Location = New System.Drawing.Point(3, 3)
        Me.DiscNumberLabel.Name = "DiscNumberLabel"
        Me.DiscNumberLabel.Size = New System.Drawing.Size(94, 19)
        Me.DiscNumberLabel.TabIndex = 10
        Me.DiscNumberLabel.Text = "Disc Number"
        '
        'UltraLabel2
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(94, 21)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Album"
        '
        'UltraLabel3
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel3.Location = New System.Drawing.Point(488, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(94, 19)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.Text = "Date Added"
        '
        'DiscNumberTextBox
        '
        Me.DiscViewUltraToolbarsManager.SetContextMenuUltra(Me.DiscNumberTextBox, "Context_DiscSelect")
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.DiscNumberTextBox, "Context_DiscView")
        Me.DiscNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DiscsBindingSource, "DiscTitle", True))
        Me.DiscNumberTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.DiscNumberTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.DiscNumberTextBox.Enabled = False
        Me.HelpProvider.SetHelpKeyword(Me.DiscNumberTextBox, "synchronization_discnumberfield.htm")
        Me.HelpProvider.SetHelpNavigator(Me.DiscNumberTextBox, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider.SetHelpString(Me.DiscNumberTextBox, "")
        Me.ErrorProvider.SetIconPadding(Me.DiscNumberTextBox, -18)
        Me.DiscNumberTextBox.Location = New System.Drawing.Point(103, 3)
        Me.DiscNumberTextBox.MaxLength = 255
        Me.DiscNumberTextBox.Name = "DiscNumberTextBox"
        Me.HelpProvider.SetShowHelp(Me.DiscNumberTextBox, True)
        Me.DiscNumberTextBox.Size = New System.Drawing.Size(379, 21)
        Me.DiscNumberTextBox.TabIndex = 1
        '
        'DiscsBindingSource
        '
        Me.DiscsBindingSource.DataMember = "Discs"
        Me.DiscsBindingSource.DataSource = GetType(SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'AlbumTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.AlbumTextBox, "Context_DiscView")
        Me.AlbumTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DiscsBindingSource, "AlbumTitle", True))
        Me.AlbumTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.AlbumTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.AlbumTextBox.Enabled = False
        Me.HelpProvider.SetHelpKeyword(Me.AlbumTextBox, "edit disc data")
        Me.HelpProvider.SetHelpNavigator(Me.AlbumTextBox, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider.SetHelpString(Me.AlbumTextBox, "")
        Me.AlbumTextBox.Location = New System.Drawing.Point(103, 28)
        Me.AlbumTextBox.MaxLength = 255
        Me.AlbumTextBox.Name = "AlbumTextBox"
        Me.HelpProvider.SetShowHelp(Me.AlbumTextBox, True)
        Me.AlbumTextBox.Size = New System.Drawing.Size(379, 21)
        Me.AlbumTextBox.TabIndex = 5
        '
        'DateAddedTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.DateAddedTextBox, "Context_DiscView")
        Me.DateAddedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DiscsBindingSource, "CreatedDate", True))
        Me.DateAddedTextBox.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.DateAddedTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.DateAddedTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.DateAddedTextBox.Enabled = False
        Me.HelpProvider.SetHelpKeyword(Me.DateAddedTextBox, "edit disc data")
        Me.HelpProvider.SetHelpNavigator(Me.DateAddedTextBox, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider.SetHelpString(Me.DateAddedTextBox, "")
        Me.DateAddedTextBox.Location = New System.Drawing.Point(588, 3)
        Me.DateAddedTextBox.Name = "DateAddedTextBox"
        Me.HelpProvider.SetShowHelp(Me.DateAddedTextBox, True)
        Me.DateAddedTextBox.Size = New System.Drawing.Size(144, 21)
        Me.DateAddedTextBox.TabIndex = 9
        Me.DateAddedTextBox.Value = Nothing
        '
        'UltraLabel4
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance39
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel4.Location = New System.Drawing.Point(488, 28)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(94, 21)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Text = "Remarks"
        '
        'RemarksTextBox
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.RemarksTextBox, "Context_DiscView")
        Me.RemarksTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DiscsBindingSource, "Remarks", True))
        Me.RemarksTextBox.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.RemarksTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.RemarksTextBox.Enabled = False
        Me.HelpProvider.SetHelpKeyword(Me.RemarksTextBox, "edit disc data")
        Me.HelpProvider.SetHelpNavigator(Me.RemarksTextBox, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.HelpProvider.SetHelpString(Me.RemarksTextBox, "")
        Me.RemarksTextBox.Location = New System.Drawing.Point(588, 28)
        Me.RemarksTextBox.MaxLength = 512
        Me.RemarksTextBox.Multiline = True
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider.SetShowHelp(Me.RemarksTextBox, True)
        Me.RemarksTextBox.Size = New System.Drawing.Size(380, 21)
        Me.RemarksTextBox.TabIndex = 7
        '
        'SongsByDiscGroupBox
        '
        Me.SongsByDiscGroupBox.Controls.Add(Me.TableLayoutPanel4)
        Me.SongsByDiscGroupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongsByDiscGroupBox.Location = New System.Drawing.Point(3, 80)
        Me.SongsByDiscGroupBox.Name = "SongsByDiscGroupBox"
        Me.SongsByDiscGroupBox.Size = New System.Drawing.Size(977, 366)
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
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 372.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(971, 347)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'SongsUltraGrid
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.SongsUltraGrid, "Context_DiscView_SongsGrid")
        Me.SongsUltraGrid.DataSource = Me.SongsByDiscBindingSource
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.SongsUltraGrid.DisplayLayout.Appearance = Appearance52
        Me.SongsUltraGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        SongID1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        SongID1.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        SongID1.Header.VisiblePosition = 0
        SongID1.Hidden = True
        ArtistName1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        ArtistName1.Header.Caption = "Artist"
        ArtistName1.Header.VisiblePosition = 2
        ArtistName1.Width = 221
        TrackNumber1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        TrackNumber1.Header.Caption = "Track"
        TrackNumber1.Header.VisiblePosition = 1
        TrackNumber1.Width = 42
        DiscID1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DiscID1.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        DiscID1.Header.VisiblePosition = 3
        DiscID1.Hidden = True
        SongTitle1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        SongTitle1.Header.Caption = "Title"
        SongTitle1.Header.VisiblePosition = 4
        SongTitle1.Width = 255
        Remarks1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Remarks1.Header.VisiblePosition = 8
        Remarks1.MaxLength = 512
        Remarks1.Width = 144
        CreatedDate1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        CreatedDate1.Header.Caption = "Date Added"
        CreatedDate1.Header.VisiblePosition = 7
        CreatedDate1.Width = 111
        FileNamePath1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        FileNamePath1.Header.Caption = "Filename"
        FileNamePath1.Header.VisiblePosition = 5
        FileNamePath1.Hidden = True
        GenreID1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        GenreID1.Header.Caption = "Genre"
        GenreID1.Header.VisiblePosition = 6
        GenreID1.Width = 119
        HideInSongBook1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        HideInSongBook1.Header.Caption = "Hide?"
        HideInSongBook1.Header.ToolTipText = "Hide from song book when checked"
        HideInSongBook1.Header.VisiblePosition = 9
        SongsByDiscBand.Columns.AddRange(New Object() {SongID1, ArtistName1, TrackNumber1, DiscID1, SongTitle1, Remarks1, CreatedDate1, FileNamePath1, GenreID1, HideInSongBook1})
        Me.SongsUltraGrid.DisplayLayout.BandsSerializer.Add(SongsByDiscBand)
        Me.SongsUltraGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.SongsUltraGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SongsUltraGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.SongsUltraGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.SongsUltraGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SongsUltraGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.SongsUltraGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.SongsUltraGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.SongsUltraGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.SongsUltraGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.SongsUltraGrid.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.SongsUltraGrid.DisplayLayout.Override.CellAppearance = Appearance68
        Me.SongsUltraGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.SongsUltraGrid.DisplayLayout.Override.CellPadding = 0
        Me.SongsUltraGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.SongsUltraGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.SongsUltraGrid.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.SongsUltraGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.SongsUltraGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.SongsUltraGrid.DisplayLayout.Override.RowAppearance = Appearance71
        Me.SongsUltraGrid.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.SongsUltraGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SongsUltraGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.SongsUltraGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.SongsUltraGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.SongsUltraGrid.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.SongsUltraGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongsUltraGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpKeyword(Me.SongsUltraGrid, "edit song data")
        Me.HelpProvider.SetHelpNavigator(Me.SongsUltraGrid, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.SongsUltraGrid.Location = New System.Drawing.Point(3, 3)
        Me.SongsUltraGrid.Name = "SongsUltraGrid"
        Me.HelpProvider.SetShowHelp(Me.SongsUltraGrid, True)
        Me.SongsUltraGrid.Size = New System.Drawing.Size(965, 341)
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
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 449)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        'DiscViewUltraToolbarsManager
        '
        Me.DiscViewUltraToolbarsManager.DesignerFlags = 1
        Me.DiscViewUltraToolbarsManager.DockWithinContainer = Me.DiscViewGridBagLayoutPanel
        Me.DiscViewUltraToolbarsManager.MiniToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {QuickDiscSelectMini})
        Me.DiscViewUltraToolbarsManager.MiniToolbar.ToolRowCount = 1
        Me.DiscViewUltraToolbarsManager.SaveSettings = True
        Me.DiscViewUltraToolbarsManager.SettingsKey = "MainSongBookDataForm.DiscViewUltraToolbarsManager"
        Me.DiscViewUltraToolbarsManager.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 1
        UltraToolbar1.DockedRow = 0
        MoveFirst1.InstanceProps.IsFirstInGroup = True
        CurrentPosition1.InstanceProps.IsFirstInGroup = True
        CurrentPosition1.InstanceProps.Width = 50
        RecordCount1.InstanceProps.MaxWidth = 95
        RecordCount1.InstanceProps.MinWidth = 40
        RecordCount1.InstanceProps.Spring = Infragistics.Win.DefaultableBoolean.[True]
        RecordCount1.InstanceProps.Width = 40
        MoveNext1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MoveFirst1, MovePrevious1, CurrentPosition1, RecordCount1, MoveNext1, MoveLast1})
        UltraToolbar1.Text = "Data Navigation Toolbar"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        QuickDiscSelect1.InstanceProps.Width = 416
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {QuickDiscSelect1})
        UltraToolbar2.Text = "DiscSelect"
        Me.DiscViewUltraToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        MoveFirst2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        MoveFirst2.SharedPropsInternal.Caption = "Move First"
        MoveFirst2.SharedPropsInternal.Category = "BindingNavigator"
        MoveFirst2.SharedPropsInternal.CustomizerCaption = "Move First"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        MovePrevious2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        MovePrevious2.SharedPropsInternal.Caption = "Move Previous"
        MovePrevious2.SharedPropsInternal.Category = "BindingNavigator"
        MovePrevious2.SharedPropsInternal.CustomizerCaption = "Move Previous"
        CurrentPosition2.SharedPropsInternal.Category = "BindingNavigator"
        CurrentPosition2.SharedPropsInternal.CustomizerCaption = "Current Position"
        CurrentPosition2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        RecordCount2.SharedPropsInternal.Caption = "of {0}"
        RecordCount2.SharedPropsInternal.Category = "BindingNavigator"
        RecordCount2.SharedPropsInternal.CustomizerCaption = "Record Count"
        RecordCount2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        MoveNext2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        MoveNext2.SharedPropsInternal.Caption = "Move Next"
        MoveNext2.SharedPropsInternal.Category = "BindingNavigator"
        MoveNext2.SharedPropsInternal.CustomizerCaption = "Move Next"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        MoveLast2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        MoveLast2.SharedPropsInternal.Caption = "Move Last"
        MoveLast2.SharedPropsInternal.Category = "BindingNavigator"
        MoveLast2.SharedPropsInternal.CustomizerCaption = "Move Last"
        QuickDiscSelect2.AutoComplete = True
        QuickDiscSelect2.SharedPropsInternal.Caption = "Quick Disc Select"
        QuickDiscSelect2.SharedPropsInternal.Category = "BindingNavigator"
        QuickDiscSelect2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        QuickDiscSelect2.Text = "Select Disc Number..."
        QuickDiscSelect2.ValueList = ValueList1
        Context_DiscSelect.SharedPropsInternal.Caption = "Context_DiscSelect"
        Context_DiscSelect.SharedPropsInternal.Category = "ContextMenus"
        Context_DiscSelect.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {QuickDiscSelect3})
        Me.DiscViewUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MoveFirst2, MovePrevious2, CurrentPosition2, RecordCount2, MoveNext2, MoveLast2, QuickDiscSelect2, Context_DiscSelect})
        '
        '_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right
        '
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(983, 27)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.Name = "_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right"
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 449)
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
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(983, 27)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        '_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom
        '
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(254, Byte), Integer))
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 476)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.Name = "_DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom"
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(983, 0)
        Me._DiscViewGridBagLayoutPanel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.DiscViewUltraToolbarsManager
        '
        'SongViewTabPageControl
        '
        Me.SongViewTabPageControl.Controls.Add(Me.TableLayoutPanel1)
        Me.SongViewTabPageControl.Location = New System.Drawing.Point(-10000, -10000)
        Me.SongViewTabPageControl.Name = "SongViewTabPageControl"
        Me.SongViewTabPageControl.Size = New System.Drawing.Size(983, 476)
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 476.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(983, 476)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'AllSongsUltraGrid
        '
        Me.MainUltraToolbarsManager.SetContextMenuUltra(Me.AllSongsUltraGrid, "Context_SongsView")
        Me.AllSongsUltraGrid.DataSource = Me.SongsBindingSource
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.AllSongsUltraGrid.DisplayLayout.Appearance = Appearance80
        Me.AllSongsUltraGrid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        SongID2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        SongID2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        SongID2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        SongID2.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        SongID2.Header.VisiblePosition = 0
        SongID2.Hidden = True
        ArtistName2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        ArtistName2.Header.Caption = "Artist"
        ArtistName2.Header.VisiblePosition = 2
        ArtistName2.RowLayoutColumnInfo.OriginX = 2
        ArtistName2.RowLayoutColumnInfo.OriginY = 0
        ArtistName2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(189, 21)
        ArtistName2.RowLayoutColumnInfo.SpanX = 2
        ArtistName2.RowLayoutColumnInfo.SpanY = 2
        TrackNumber2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        TrackNumber2.Header.Caption = "Track"
        TrackNumber2.Header.VisiblePosition = 4
        TrackNumber2.RowLayoutColumnInfo.OriginX = 6
        TrackNumber2.RowLayoutColumnInfo.OriginY = 0
        TrackNumber2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(0, 21)
        TrackNumber2.RowLayoutColumnInfo.SpanX = 2
        TrackNumber2.RowLayoutColumnInfo.SpanY = 2
        DiscID2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DiscID2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        DiscID2.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        DiscID2.Header.VisiblePosition = 8
        DiscID2.Hidden = True
        SongTitle2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        SongTitle2.Header.Caption = "Title"
        SongTitle2.Header.VisiblePosition = 1
        SongTitle2.RowLayoutColumnInfo.OriginX = 0
        SongTitle2.RowLayoutColumnInfo.OriginY = 0
        SongTitle2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(210, 21)
        SongTitle2.RowLayoutColumnInfo.SpanX = 2
        SongTitle2.RowLayoutColumnInfo.SpanY = 2
        Remarks2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Remarks2.Header.VisiblePosition = 7
        Remarks2.MaxLength = 512
        Remarks2.RowLayoutColumnInfo.OriginX = 12
        Remarks2.RowLayoutColumnInfo.OriginY = 0
        Remarks2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(160, 21)
        Remarks2.RowLayoutColumnInfo.SpanX = 2
        Remarks2.RowLayoutColumnInfo.SpanY = 2
        CreatedDate2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        CreatedDate2.Header.Caption = "Date Added"
        CreatedDate2.Header.VisiblePosition = 5
        CreatedDate2.RowLayoutColumnInfo.OriginX = 10
        CreatedDate2.RowLayoutColumnInfo.OriginY = 0
        CreatedDate2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(91, 21)
        CreatedDate2.RowLayoutColumnInfo.SpanX = 2
        CreatedDate2.RowLayoutColumnInfo.SpanY = 2
        FileNamePath2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        FileNamePath2.Header.Caption = "Filename"
        FileNamePath2.Header.VisiblePosition = 13
        FileNamePath2.Hidden = True
        GenreID2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        GenreID2.Header.Caption = "Genre"
        GenreID2.Header.VisiblePosition = 6
        GenreID2.RowLayoutColumnInfo.OriginX = 8
        GenreID2.RowLayoutColumnInfo.OriginY = 0
        GenreID2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(105, 21)
        GenreID2.RowLayoutColumnInfo.SpanX = 2
        GenreID2.RowLayoutColumnInfo.SpanY = 2
        HideInSongBook2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        HideInSongBook2.Header.Caption = "Hide?"
        HideInSongBook2.Header.ToolTipText = "Hide from song book when checked"
        HideInSongBook2.Header.VisiblePosition = 9
        HideInSongBook2.RowLayoutColumnInfo.OriginX = 14
        HideInSongBook2.RowLayoutColumnInfo.OriginY = 0
        HideInSongBook2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(45, 0)
        HideInSongBook2.RowLayoutColumnInfo.SpanX = 2
        HideInSongBook2.RowLayoutColumnInfo.SpanY = 2
        DiscTitle1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DiscTitle1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        DiscTitle1.Header.Caption = "Disc Number"
        DiscTitle1.Header.ToolTipText = "Note: Use Disc View to change the disc number for a song."
        DiscTitle1.Header.VisiblePosition = 3
        DiscTitle1.RowLayoutColumnInfo.OriginX = 4
        DiscTitle1.RowLayoutColumnInfo.OriginY = 0
        DiscTitle1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(100, 19)
        DiscTitle1.RowLayoutColumnInfo.SpanX = 2
        DiscTitle1.RowLayoutColumnInfo.SpanY = 2
        AlbumTitle1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        AlbumTitle1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        AlbumTitle1.Header.Caption = "Album Title"
        AlbumTitle1.Header.VisiblePosition = 10
        AlbumTitle1.Hidden = True
        DiscRemarks1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        DiscRemarks1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        DiscRemarks1.Header.Caption = "Disc Remarks"
        DiscRemarks1.Header.VisiblePosition = 11
        DiscRemarks1.Hidden = True
        CompletePathAndFilename1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        CompletePathAndFilename1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        CompletePathAndFilename1.Header.Caption = "Path & Filename"
        CompletePathAndFilename1.Header.VisiblePosition = 12
        CompletePathAndFilename1.Hidden = True
        SongsBand.Columns.AddRange(New Object() {SongID2, ArtistName2, TrackNumber2, DiscID2, SongTitle2, Remarks2, CreatedDate2, FileNamePath2, GenreID2, HideInSongBook2, DiscTitle1, AlbumTitle1, DiscRemarks1, CompletePathAndFilename1})
        SongsBand.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.AllSongsUltraGrid.DisplayLayout.BandsSerializer.Add(SongsBand)
        Me.AllSongsUltraGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.AllSongsUltraGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance81.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.Appearance = Appearance81
        Appearance82.ForeColor = System.Drawing.SystemColors.GrayText
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance82
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance83.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance83.BackColor2 = System.Drawing.SystemColors.Control
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance83.ForeColor = System.Drawing.SystemColors.GrayText
        Me.AllSongsUltraGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance83
        Me.AllSongsUltraGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.AllSongsUltraGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AllSongsUltraGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.Highlight
        Appearance85.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.AllSongsUltraGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance85
        Me.AllSongsUltraGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.AllSongsUltraGrid.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.AllSongsUltraGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.AllSongsUltraGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.AllSongsUltraGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Me.AllSongsUltraGrid.DisplayLayout.Override.CardAreaAppearance = Appearance86
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.AllSongsUltraGrid.DisplayLayout.Override.CellAppearance = Appearance87
        Me.AllSongsUltraGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.AllSongsUltraGrid.DisplayLayout.Override.CellPadding = 0
        Me.AllSongsUltraGrid.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance88.BackColor = System.Drawing.SystemColors.Control
        Appearance88.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance88.BorderColor = System.Drawing.SystemColors.Window
        Me.AllSongsUltraGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance88
        Appearance89.TextHAlignAsString = "Left"
        Me.AllSongsUltraGrid.DisplayLayout.Override.HeaderAppearance = Appearance89
        Me.AllSongsUltraGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.AllSongsUltraGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.AllSongsUltraGrid.DisplayLayout.Override.RowAppearance = Appearance97
        Me.AllSongsUltraGrid.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.AllSongsUltraGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLight
        Me.AllSongsUltraGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance98
        Me.AllSongsUltraGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.AllSongsUltraGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.AllSongsUltraGrid.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.AllSongsUltraGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.AllSongsUltraGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AllSongsUltraGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider.SetHelpKeyword(Me.AllSongsUltraGrid, "Song View")
        Me.AllSongsUltraGrid.Location = New System.Drawing.Point(3, 3)
        Me.AllSongsUltraGrid.Name = "AllSongsUltraGrid"
        Me.HelpProvider.SetShowHelp(Me.AllSongsUltraGrid, True)
        Me.AllSongsUltraGrid.Size = New System.Drawing.Size(977, 470)
        Me.AllSongsUltraGrid.TabIndex = 0
        Me.AllSongsUltraGrid.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'SongsBindingSource
        '
        Me.SongsBindingSource.AllowNew = False
        Me.SongsBindingSource.DataMember = "Songs"
        Me.SongsBindingSource.DataSource = GetType(SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'MainSongBookDataForm_Fill_Panel
        '
        Me.MainSongBookDataForm_Fill_Panel.Controls.Add(Me.MainSongBookDataForm_Fill_Panel_Fill_Panel)
        Me.MainSongBookDataForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainSongBookDataForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSongBookDataForm_Fill_Panel.Location = New System.Drawing.Point(8, 185)
        Me.MainSongBookDataForm_Fill_Panel.Name = "MainSongBookDataForm_Fill_Panel"
        Me.MainSongBookDataForm_Fill_Panel.Size = New System.Drawing.Size(1006, 478)
        Me.MainSongBookDataForm_Fill_Panel.TabIndex = 0
        '
        'MainSongBookDataForm_Fill_Panel_Fill_Panel
        '
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Controls.Add(Me.MainTabControl)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Name = "MainSongBookDataForm_Fill_Panel_Fill_Panel"
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.Size = New System.Drawing.Size(1006, 478)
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
        Me.MainTabControl.Size = New System.Drawing.Size(1006, 478)
        Me.MainTabControl.TabIndex = 0
        Me.MainTabControl.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.Key = "DiscView"
        UltraTab1.TabPage = Me.DiscViewTabPageControl
        UltraTab1.Text = "Disc View"
        UltraTab2.Key = "SongView"
        UltraTab2.TabPage = Me.SongViewTabPageControl
        UltraTab2.Text = "Song View"
        Me.MainTabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.MainTabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'MainTabSharedControlsPage
        '
        Me.MainTabSharedControlsPage.Location = New System.Drawing.Point(-10000, -10000)
        Me.MainTabSharedControlsPage.Name = "MainTabSharedControlsPage"
        Me.MainTabSharedControlsPage.Size = New System.Drawing.Size(983, 476)
        '
        'MainStatusBar
        '
        Me.MainStatusBar.Location = New System.Drawing.Point(0, 663)
        Me.MainStatusBar.Name = "MainStatusBar"
        UltraStatusPanel1.Key = "AutoStatusPanel"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel1.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.AutoStatusText
        UltraStatusPanel2.Key = "StatusMessageText"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        Me.MainStatusBar.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2})
        Me.MainStatusBar.Size = New System.Drawing.Size(1022, 23)
        Me.MainStatusBar.TabIndex = 5
        Me.MainStatusBar.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        '_MainSongBookDataForm_Toolbars_Dock_Area_Right
        '
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1014, 185)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.Name = "_MainSongBookDataForm_Toolbars_Dock_Area_Right"
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 478)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'MainUltraToolbarsManager
        '
        Me.MainUltraToolbarsManager.DesignerFlags = 1
        Me.MainUltraToolbarsManager.DockWithinContainer = Me
        Me.MainUltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.MainUltraToolbarsManager.MiniToolbar.ToolRowCount = 1
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.FooterToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {About1, Options1, ExitApplication1})
        Export1.InstanceProps.IsFirstInGroup = True
        Close1.InstanceProps.IsFirstInGroup = True
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {New1, Open1, Save1, SaveAs1, Export1, Close1})
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {RecentDocuments1, MRUItems1})
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenu.ToolAreaRight.Settings.LabelDisplayStyle = Infragistics.Win.UltraWinToolbars.LabelMenuDisplayStyle.Header
        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage = CType(resources.GetObject("MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage"), System.Drawing.Image)
        Me.MainUltraToolbarsManager.Ribbon.Caption = ""
        TrialVersionTabGroup.Caption = "Trial Version"
        TrialVersionTabGroup.Key = "Trial Version"
        TrialVersionTabGroup.Visible = False
        Me.MainUltraToolbarsManager.Ribbon.NonInheritedContextualTabGroups.AddRange(New Infragistics.Win.UltraWinToolbars.ContextualTabGroup() {TrialVersionTabGroup})
        HomeRibbonTab.Caption = "Home"
        SongBookRibbonGroup.Caption = "Song Book"
        ViewSongBook1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        SongBookRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewSongBook1})
        ManualDataEntryRibbonGroup.Caption = "Song Book Data"
        ManualDataEntryRibbonGroup.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Near
        AddNewSong1.InstanceProps.IsFirstInGroup = True
        ManualDataEntryRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {AddNewDisc1, DeleteDisc1, SaveRecord1, AddNewSong1, DeleteSong1, CancelEdit1})
        ToolsRibbonGroup.Caption = "Tools"
        SynchronizeDisc1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ToolsRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SynchronizeDisc1, SynchronizeAll1, Statistics1, CheckForUpdates1})
        ClipboardRibbonGroup.Caption = "Clipboard"
        ClipboardRibbonGroup.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Near
        Paste1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        Cut1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Normal
        Copy1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Normal
        ClipboardRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Paste1, Cut1, Copy1})
        EditingRibbonGroup.Caption = "Editing"
        EditingRibbonGroup.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Near
        EditingRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Find1, FindNext1, Replace1})
        HomeRibbonTab.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {SongBookRibbonGroup, ManualDataEntryRibbonGroup, ToolsRibbonGroup, ClipboardRibbonGroup, EditingRibbonGroup})
        TrialVersionRibbonTab.Caption = "Trial Version"
        TrialVersionRibbonTab.ContextualTabGroupKey = "Trial Version"
        TrialVersionRibbonGroup.Caption = "Trial Version"
        TrialVersionRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {BuyNow1, Unlock1})
        TrialVersionRibbonTab.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {TrialVersionRibbonGroup})
        TrialVersionRibbonTab.Visible = False
        ImportRibbonTab.Caption = "Import"
        ImportSongDataRibbonGroup.Caption = "Import Song Data"
        ImportFromCD1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ImportFromIndividualSongFiles1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ImportFromFilesAndFolders1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ImportSongDataRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ImportFromCD1, ImportFromIndividualSongFiles1, ImportFromFilesAndFolders1, ImportFromCSVFile1, ImportFromAnotherSongBook1, ImportFromSiglosProData1})
        ImportRibbonTab.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ImportSongDataRibbonGroup})
        SongBookRibbonTab.Caption = "Song Book"
        ShowHideSongsRibbonGroup.Caption = "Show/Hide Songs"
        ShowHideSongsRibbonGroup.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Near
        ShowDisc1.InstanceProps.IsFirstInGroup = True
        HideDisc1.InstanceProps.Caption = "Hide Songs on Disc"
        ShowHideSongsRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ShowAllSongs1, HideDuplicates1, ShowDuplicateSongs1, ShowDisc1, HideDisc1, HideSongsForArtist1, ShowSongsForArtist1, HideSongsForGenre1, ShowSongsForGenre1})
        GenreRibbonGroup.Caption = "Genre"
        GenreRibbonGroup.LayoutAlignment = Infragistics.Win.UltraWinToolbars.RibbonGroupLayoutAlignment.Near
        EditGenres1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        GenreRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {EditGenres1, ChangeGenreForDisc1, ChangeGenreForArtist1})
        SongBookRibbonTab.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {ShowHideSongsRibbonGroup, GenreRibbonGroup})
        ToolsRibbonTab.Caption = "Tools"
        TextToolsRibbonGroup.Caption = "Song Book Text Tools"
        TextToolsRibbonGroup.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SongBookToolsGallery1})
        ToolsRibbonTab.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {TextToolsRibbonGroup})
        Me.MainUltraToolbarsManager.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {HomeRibbonTab, TrialVersionRibbonTab, ImportRibbonTab, SongBookRibbonTab, ToolsRibbonTab})
        Me.MainUltraToolbarsManager.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Open2, Save2, ImportFromIndividualSongFiles2, ViewSongBook2})
        Me.MainUltraToolbarsManager.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SearchHelp1, Help1})
        Me.MainUltraToolbarsManager.Ribbon.Visible = True
        Me.MainUltraToolbarsManager.SaveSettings = True
        Me.MainUltraToolbarsManager.SettingsKey = "MainSongBookDataForm.MainUltraToolbarsManager"
        Me.MainUltraToolbarsManager.ShowFullMenusDelay = 500
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Paste2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Paste2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        Paste2.SharedPropsInternal.Caption = "Paste"
        Paste2.SharedPropsInternal.Category = "Clipboard"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Cut2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        Cut2.SharedPropsInternal.Caption = "Cut"
        Cut2.SharedPropsInternal.Category = "Clipboard"
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Copy2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        Copy2.SharedPropsInternal.Caption = "Copy"
        Copy2.SharedPropsInternal.Category = "Clipboard"
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Help2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        Help2.SharedPropsInternal.Caption = "Help Contents"
        Help2.SharedPropsInternal.Category = "Help"
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        DeleteDisc2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        DeleteDisc2.SharedPropsInternal.Caption = "Delete Disc"
        DeleteDisc2.SharedPropsInternal.Category = "BindingNavigator"
        DeleteDisc2.SharedPropsInternal.CustomizerCaption = "Delete Disc"
        DeleteDisc2.SharedPropsInternal.ToolTipText = "Permenently delete the current disc and all its songs from your song book."
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        SaveRecord2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        SaveRecord2.SharedPropsInternal.Caption = "Commit Changes"
        SaveRecord2.SharedPropsInternal.Category = "BindingNavigator"
        SaveRecord2.SharedPropsInternal.CustomizerCaption = "Commit Changes"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        CancelEdit2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        CancelEdit2.SharedPropsInternal.Caption = "Cancel Changes"
        CancelEdit2.SharedPropsInternal.Category = "BindingNavigator"
        CancelEdit2.SharedPropsInternal.CustomizerCaption = "Cancel Changes"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        AddNewSong2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        AddNewSong2.SharedPropsInternal.Caption = "Add New Song"
        AddNewSong2.SharedPropsInternal.Category = "BindingNavigator"
        AddNewSong2.SharedPropsInternal.ToolTipText = "Add a new song to the current disc (manually)."
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        DeleteSong2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        DeleteSong2.SharedPropsInternal.Caption = "Delete Song"
        DeleteSong2.SharedPropsInternal.Category = "BindingNavigator"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Open3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance18
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Open3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        Open3.SharedPropsInternal.Caption = "Open"
        Open3.SharedPropsInternal.Category = "ApplicationMenu"
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        New2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance20
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        New2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        New2.SharedPropsInternal.Caption = "New"
        New2.SharedPropsInternal.Category = "ApplicationMenu"
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Save3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance22
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Save3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        Save3.SharedPropsInternal.Caption = "Save"
        Save3.SharedPropsInternal.Category = "ApplicationMenu"
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        SaveAs2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance24
        SaveAs2.SharedPropsInternal.Caption = "Save As"
        SaveAs2.SharedPropsInternal.Category = "ApplicationMenu"
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Close2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance25
        Close2.SharedPropsInternal.Caption = "Close"
        Close2.SharedPropsInternal.Category = "ApplicationMenu"
        RecentDocuments2.SharedPropsInternal.Caption = "Recently Opened Song Books"
        RecentDocuments2.SharedPropsInternal.Category = "ApplicationMenu"
        MRUItems2.SharedPropsInternal.Caption = "Recently Opened Song Books"
        MRUItems2.SharedPropsInternal.Category = "ApplicationMenu"
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Options2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        Options2.SharedPropsInternal.Caption = "Options"
        Options2.SharedPropsInternal.Category = "ApplicationMenu"
        Options2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ExitApplication2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ExitApplication2.SharedPropsInternal.Caption = "Exit Application"
        ExitApplication2.SharedPropsInternal.Category = "ApplicationMenu"
        ExitApplication2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        AddNewDisc2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        AddNewDisc2.SharedPropsInternal.Caption = "Add New Disc"
        AddNewDisc2.SharedPropsInternal.Category = "BindingNavigator"
        AddNewDisc2.SharedPropsInternal.ToolTipText = "Add a new disc to your song book manually."
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ViewSongBook3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance29
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ViewSongBook3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ViewSongBook3.SharedPropsInternal.Caption = "View Song Book"
        ViewSongBook3.SharedPropsInternal.Category = "Song Book"
        ViewSongBook3.SharedPropsInternal.CustomizerCaption = "View Song Book"
        ViewSongBook3.SharedPropsInternal.StatusText = "Open the Song Book Viewer to view and customize the fisnished song book."
        ViewSongBook3.SharedPropsInternal.ToolTipText = "Open the Song Book Viewer to view and customize the fisnished song book."
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ImportFromCD2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance31
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ImportFromCD2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ImportFromCD2.SharedPropsInternal.Caption = "From CD"
        ImportFromCD2.SharedPropsInternal.Category = "Import"
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ImportFromFilesAndFolders2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance33
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ImportFromFilesAndFolders2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ImportFromFilesAndFolders2.SharedPropsInternal.Caption = "From Files and Folders"
        ImportFromFilesAndFolders2.SharedPropsInternal.Category = "Import"
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        ImportFromCSVFile2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ImportFromCSVFile2.SharedPropsInternal.Caption = "From CSV File"
        ImportFromCSVFile2.SharedPropsInternal.Category = "Import"
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        ImportFromSiglosProData2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ImportFromSiglosProData2.SharedPropsInternal.Caption = "From Siglos Pro Data"
        ImportFromSiglosProData2.SharedPropsInternal.Category = "Import"
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        SynchronizeDisc2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance37
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        SynchronizeDisc2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        SynchronizeDisc2.SharedPropsInternal.Caption = "Synchronize Disc"
        SynchronizeDisc2.SharedPropsInternal.Category = "Tools"
        SynchronizeDisc2.SharedPropsInternal.ToolTipText = "Synchronize the file names of the current disc with song book data"
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        SynchronizeAll2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance40
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        SynchronizeAll2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        SynchronizeAll2.SharedPropsInternal.Caption = "Synchronize All"
        SynchronizeAll2.SharedPropsInternal.Category = "Tools"
        SynchronizeAll2.SharedPropsInternal.ToolTipText = "Synchronize the file names of all discs with song book data."
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Statistics2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        Statistics2.SharedPropsInternal.Caption = "Statistics"
        Statistics2.SharedPropsInternal.Category = "Tools"
        Statistics2.SharedPropsInternal.ToolTipText = "Shows important song book data statistics such as the number of duplicate songs " & _
            "and the number of songs with links to song files."
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        CheckForUpdates2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        CheckForUpdates2.SharedPropsInternal.Caption = "Check For Updates"
        CheckForUpdates2.SharedPropsInternal.Category = "Tools"
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        BuyNow2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        BuyNow2.SharedPropsInternal.Caption = "Buy Now"
        BuyNow2.SharedPropsInternal.Category = "TrialVersion"
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Unlock2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        Unlock2.SharedPropsInternal.Caption = "Unlock"
        Unlock2.SharedPropsInternal.Category = "TrialVersion"
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        ImportFromAnotherSongBook2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance46
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        ImportFromAnotherSongBook2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        ImportFromAnotherSongBook2.SharedPropsInternal.Caption = "From Another Song Book"
        ImportFromAnotherSongBook2.SharedPropsInternal.Category = "Import"
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        ImportFromIndividualSongFiles3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance48
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        ImportFromIndividualSongFiles3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        ImportFromIndividualSongFiles3.SharedPropsInternal.Caption = "From Individual Song Files"
        ImportFromIndividualSongFiles3.SharedPropsInternal.Category = "Import"
        Export2.SharedPropsInternal.Caption = "Export"
        Export2.SharedPropsInternal.Category = "ApplicationMenu"
        Export2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ExportToCSV1})
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        ExportToCSV2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance50
        ExportToCSV2.SharedPropsInternal.Caption = "To Comma Separated Value (CSV) File"
        ExportToCSV2.SharedPropsInternal.Category = "ApplicationMenu"
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        About2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance51
        Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        About2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
        About2.SharedPropsInternal.Caption = "About"
        About2.SharedPropsInternal.Category = "ApplicationMenu"
        About2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ShowApplicationDataFolder1.SharedPropsInternal.Caption = "Show Application Data Folder"
        ShowApplicationDataFolder1.SharedPropsInternal.Category = "Other"
        ShowApplicationDataFolder1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        ShowApplicationDataFolder1.SharedPropsInternal.Visible = False
        SearchHelp2.DropDownStyle = Infragistics.Win.DropDownStyle.[Default]
        SearchHelp2.SharedPropsInternal.Caption = "Search Help Index"
        SearchHelp2.SharedPropsInternal.Category = "Help"
        SearchHelp2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        SearchHelp2.ValueList = ValueList2
        Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        Find2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        Find2.SharedPropsInternal.Caption = "Find"
        Find2.SharedPropsInternal.Category = "Editing"
        Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        Replace2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
        Replace2.SharedPropsInternal.Caption = "Replace"
        Replace2.SharedPropsInternal.Category = "Editing"
        Replace2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Appearance59.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        FindNext2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance59
        FindNext2.SharedPropsInternal.Caption = "Find Next"
        FindNext2.SharedPropsInternal.Category = "Editing"
        FindNext2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Appearance60.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        HideDisc2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
        HideDisc2.SharedPropsInternal.Caption = "Hide Songs on Disc"
        HideDisc2.SharedPropsInternal.Category = "Song Book"
        HideDisc2.SharedPropsInternal.ToolTipTextFormatted = "Hides all songs on the current disc from the generated song book.&edsp;<span styl" & _
            "e=""font-style:italic;"">&edsp;(This does NOT delete the songs from your song data" & _
            "base.)</span>"
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        ShowDisc2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
        ShowDisc2.SharedPropsInternal.Caption = "Show Songs on Disc"
        ShowDisc2.SharedPropsInternal.Category = "Song Book"
        ShowDisc2.SharedPropsInternal.ToolTipTextFormatted = "Ensures all songs on the current disc will show in the song book."
        Appearance62.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        HideDuplicates2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        HideDuplicates2.SharedPropsInternal.Caption = "Hide Duplicate Songs"
        HideDuplicates2.SharedPropsInternal.Category = "Song Book"
        Appearance63.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        ShowAllSongs2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        ShowAllSongs2.SharedPropsInternal.Caption = "Show All Songs"
        ShowAllSongs2.SharedPropsInternal.Category = "Song Book"
        Appearance64.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        HideSongsForGenre2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        HideSongsForGenre2.SharedPropsInternal.Caption = "Hide Songs for Genre"
        HideSongsForGenre2.SharedPropsInternal.Category = "Song Book"
        Appearance73.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        ShowSongsForGenre2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        ShowSongsForGenre2.SharedPropsInternal.Caption = "Show Songs for Genre"
        ShowSongsForGenre2.SharedPropsInternal.Category = "Song Book"
        Appearance74.Image = CType(resources.GetObject("Appearance74.Image"), Object)
        HideSongsForArtist2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
        HideSongsForArtist2.SharedPropsInternal.Caption = "Hide Songs for Artist"
        HideSongsForArtist2.SharedPropsInternal.Category = "Song Book"
        Appearance75.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        ShowSongsForArtist2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        ShowSongsForArtist2.SharedPropsInternal.Caption = "Show Songs for Artist"
        ShowSongsForArtist2.SharedPropsInternal.Category = "Song Book"
        ChangeGenreForDisc2.AutoComplete = True
        ChangeGenreForDisc2.SharedPropsInternal.Caption = "Change Genre for Disc to"
        ChangeGenreForDisc2.SharedPropsInternal.Category = "Genre"
        ChangeGenreForDisc2.ValueList = ValueList3
        ChangeGenreForArtist2.SharedPropsInternal.Caption = "Change Genre for Artist to"
        ChangeGenreForArtist2.SharedPropsInternal.Category = "Genre"
        ChangeGenreForArtist2.ValueList = ValueList4
        Appearance76.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        EditGenres2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance76
        Appearance77.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        EditGenres2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance77
        EditGenres2.SharedPropsInternal.Caption = "Edit Genres"
        EditGenres2.SharedPropsInternal.Category = "Genre"
        Appearance78.Image = CType(resources.GetObject("Appearance78.Image"), Object)
        ShowDuplicateSongs2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
        ShowDuplicateSongs2.SharedPropsInternal.Caption = "Show Duplicate Songs"
        ShowDuplicateSongs2.SharedPropsInternal.Category = "Song Book"
        Context_DiscView_SongsGrid.SharedPropsInternal.Caption = "Context_DiscView_SongsGrid"
        Context_DiscView_SongsGrid.SharedPropsInternal.Category = "ContextMenus"
        AddNewDisc3.InstanceProps.IsFirstInGroup = True
        AddNewSong3.InstanceProps.IsFirstInGroup = True
        HideDisc3.InstanceProps.IsFirstInGroup = True
        ChangeGenreForDisc3.InstanceProps.IsFirstInGroup = True
        SaveRecord3.InstanceProps.IsFirstInGroup = True
        ViewSongBook4.InstanceProps.IsFirstInGroup = True
        Context_DiscView_SongsGrid.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Cut3, Copy3, Paste3, AddNewDisc3, DeleteDisc3, AddNewSong3, DeleteSong3, HideDisc3, ShowDisc3, ChangeGenreForDisc3, ChangeGenreForArtist3, SaveRecord3, CancelEdit3, ViewSongBook4})
        Context_SongsView.SharedPropsInternal.Caption = "Context_SongsView"
        Context_SongsView.SharedPropsInternal.Category = "ContextMenus"
        DeleteSong4.InstanceProps.IsFirstInGroup = True
        HideDuplicates3.InstanceProps.IsFirstInGroup = True
        HideSongsForArtist3.InstanceProps.IsFirstInGroup = True
        ChangeGenreForArtist4.InstanceProps.IsFirstInGroup = True
        SaveRecord4.InstanceProps.IsFirstInGroup = True
        ViewSongBook5.InstanceProps.IsFirstInGroup = True
        Context_SongsView.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Cut4, Copy4, Paste4, DeleteSong4, HideDuplicates3, ShowDuplicateSongs3, ShowAllSongs3, HideSongsForArtist3, ShowSongsForArtist3, HideSongsForGenre3, ShowSongsForGenre3, ChangeGenreForArtist4, SaveRecord4, CancelEdit4, ViewSongBook5})
        Context_DiscView.SharedPropsInternal.Caption = "Context_DiscView"
        Context_DiscView.SharedPropsInternal.Category = "ContextMenus"
        AddNewDisc4.InstanceProps.IsFirstInGroup = True
        HideDisc4.InstanceProps.IsFirstInGroup = True
        ChangeGenreForDisc4.InstanceProps.IsFirstInGroup = True
        SaveRecord5.InstanceProps.IsFirstInGroup = True
        ViewSongBook6.InstanceProps.IsFirstInGroup = True
        Context_DiscView.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Cut5, Copy5, Paste5, AddNewDisc4, DeleteDisc4, HideDisc4, ShowDisc4, ChangeGenreForDisc4, SaveRecord5, CancelEdit5, ViewSongBook6})
        ReverseNames1.SharedPropsInternal.Caption = "Toggle Name Order"
        ReverseNames1.SharedPropsInternal.Category = "Song Book"
        ReverseNames1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F2
        ReverseArticles1.SharedPropsInternal.Caption = "Toggle Article Order"
        ReverseArticles1.SharedPropsInternal.Category = "Song Book"
        ReverseArticles1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F4
        ToggleCase1.SharedPropsInternal.Caption = "Toggle Case"
        ToggleCase1.SharedPropsInternal.Category = "Song Book"
        ToggleCase1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F3
        SongBookToolsGallery2.GroupsInternal.AddRange(New Infragistics.Win.UltraWinToolbars.GalleryToolItemGroup() {CurrentTextGroup, AllDataGroup})
        ToggleArticleOrderItem.Description = "Reserves the order of articles&edsp;<br/>in the active text box."
        Appearance79.Image = CType(resources.GetObject("Appearance79.Image"), Object)
        ToggleArticleOrderItem.Settings.Appearance = Appearance79
        ToggleArticleOrderItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ToggleNameOrderItem.Description = "Reverses the order of names <br/>in the active text box.<br/>"
        Appearance90.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        ToggleNameOrderItem.Settings.Appearance = Appearance90
        ToggleNameOrderItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ToggleCaseItem.Description = "Toggles the case of the text<br/>in the active text box.<br/>"
        Appearance91.Image = CType(resources.GetObject("Appearance91.Image"), Object)
        ToggleCaseItem.Settings.Appearance = Appearance91
        ToggleCaseItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ArticlesToEndItem.Description = "Moves <span style=""font-weight:bold;"">all</span> English language <br/>articles t" & _
            "o the <span style=""font-weight:bold;"">end</span> the text.<br/>"
        Appearance92.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        ArticlesToEndItem.Settings.Appearance = Appearance92
        ArticlesToEndItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ArticlesToFrontItem.Description = "Moves <span style=""font-weight:bold;"">all</span> English language <br/>articles t" & _
            "o the <span style=""font-weight:bold;"">front</span> the text."
        Appearance93.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        ArticlesToFrontItem.Settings.Appearance = Appearance93
        ArticlesToFrontItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ToUpperCaseItem.Description = "Converts the text of <span style=""font-weight:bold;"">all</span> artists<br/>and s" & _
            "ong titles to <span style=""font-weight:bold;"">uppercase</span>."
        Appearance94.Image = CType(resources.GetObject("Appearance94.Image"), Object)
        ToUpperCaseItem.Settings.Appearance = Appearance94
        ToUpperCaseItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ToLowerCaseItem.Description = "Converts the text of <span style=""font-weight:bold;"">all</span> artists<br/>and s" & _
            "ong titles to <span style=""font-weight:bold;"">lowercase</span>."
        Appearance95.Image = CType(resources.GetObject("Appearance95.Image"), Object)
        ToLowerCaseItem.Settings.Appearance = Appearance95
        ToLowerCaseItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        ToNormalCaseItem.Description = "Converts the text of <span style=""font-weight:bold;"">all</span> artists<br/>and s" & _
            "ong titles to <span style=""font-weight:bold;"">title case</span>."
        Appearance96.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        ToNormalCaseItem.Settings.Appearance = Appearance96
        ToNormalCaseItem.Settings.ImageAreaSize = New System.Drawing.Size(64, 48)
        SongBookToolsGallery2.ItemsInternal.AddRange(New Infragistics.Win.UltraWinToolbars.GalleryToolItem() {ToggleArticleOrderItem, ToggleNameOrderItem, ToggleCaseItem, ArticlesToEndItem, ArticlesToFrontItem, ToUpperCaseItem, ToLowerCaseItem, ToNormalCaseItem})
        SongBookToolsGallery2.MinDropDownColumns = 3
        SongBookToolsGallery2.MinPreviewColumns = 5
        SongBookToolsGallery2.PreferredDropDownColumns = 3
        SongBookToolsGallery2.SharedPropsInternal.Caption = "Song Book Text Tools"
        SongBookToolsGallery2.SharedPropsInternal.Category = "Song Book"
        SongBookToolsGallery2.ShowItemText = Infragistics.Win.UltraWinToolbars.ShowGalleryItemText.DropDownOnly
        Me.MainUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Paste2, Cut2, Copy2, Help2, DeleteDisc2, SaveRecord2, CancelEdit2, AddNewSong2, DeleteSong2, Open3, New2, Save3, SaveAs2, Close2, RecentDocuments2, MRUItems2, Options2, ExitApplication2, AddNewDisc2, ViewSongBook3, ImportFromCD2, ImportFromFilesAndFolders2, ImportFromCSVFile2, ImportFromSiglosProData2, SynchronizeDisc2, SynchronizeAll2, Statistics2, CheckForUpdates2, BuyNow2, Unlock2, ImportFromAnotherSongBook2, ImportFromIndividualSongFiles3, Export2, ExportToCSV2, About2, ShowApplicationDataFolder1, SearchHelp2, Find2, Replace2, FindNext2, HideDisc2, ShowDisc2, HideDuplicates2, ShowAllSongs2, HideSongsForGenre2, ShowSongsForGenre2, HideSongsForArtist2, ShowSongsForArtist2, ChangeGenreForDisc2, ChangeGenreForArtist2, EditGenres2, ShowDuplicateSongs2, Context_DiscView_SongsGrid, Context_SongsView, Context_DiscView, ReverseNames1, ReverseArticles1, ToggleCase1, SongBookToolsGallery2})
        '
        '_MainSongBookDataForm_Toolbars_Dock_Area_Left
        '
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 185)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.Name = "_MainSongBookDataForm_Toolbars_Dock_Area_Left"
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 478)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_MainSongBookDataForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 663)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.Name = "_MainSongBookDataForm_Toolbars_Dock_Area_Bottom"
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1022, 0)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        '_MainSongBookDataForm_Toolbars_Dock_Area_Top
        '
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.Name = "_MainSongBookDataForm_Toolbars_Dock_Area_Top"
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1022, 185)
        Me._MainSongBookDataForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.MainUltraToolbarsManager
        '
        'ExportToCSVFileDialog
        '
        Me.ExportToCSVFileDialog.DefaultExt = "csv"
        Me.ExportToCSVFileDialog.Filter = "CSV Files|*.csv"
        '
        'StatusMessageTimer
        '
        Me.StatusMessageTimer.Interval = 5000
        '
        'TrialVersionTimer
        '
        Me.TrialVersionTimer.Enabled = True
        Me.TrialVersionTimer.Interval = 300000
        '
        'SearchHelpTimer
        '
        Me.SearchHelpTimer.Interval = 1000
        '
        'UltraToolTipManager
        '
        Me.UltraToolTipManager.ContainingControl = Me
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'SongBookOpenFileDialog
        '
        Me.SongBookOpenFileDialog.Filter = "Song Book Data Files|*.[ext]"
        Me.SongBookOpenFileDialog.Title = "Open Song Book"
        '
        'SongBookSaveFileDialog
        '
        Me.SongBookSaveFileDialog.Filter = "Song Book Data Files|*.[ext]"
        Me.SongBookSaveFileDialog.SupportMultiDottedExtensions = True
        Me.SongBookSaveFileDialog.Title = "Save Song Book As"
        '
        'GenreBindingSource
        '
        Me.GenreBindingSource.DataMember = "Genre"
        Me.GenreBindingSource.DataSource = GetType(SyviRix.ValbeTro.Data.SongBookDBDataSet)
        '
        'MainSongBookDataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 686)
        Me.Controls.Add(Me.MainSongBookDataForm_Fill_Panel)
        Me.Controls.Add(Me._MainSongBookDataForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainSongBookDataForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainSongBookDataForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainSongBookDataForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.MainStatusBar)
        Me.HelpProvider.SetHelpKeyword(Me, "introduction_ribbon_ui.htm")
        Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainSongBookDataForm"
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Song Book Creator"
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
        Me.DiscViewUltraToolbarsManager.LoadComponentSettings()
        CType(Me.DiscViewUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SongViewTabPageControl.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AllSongsUltraGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SongsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSongBookDataForm_Fill_Panel.ResumeLayout(False)
        Me.MainSongBookDataForm_Fill_Panel_Fill_Panel.ResumeLayout(False)
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.MainUltraToolbarsManager.LoadComponentSettings()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenreBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
