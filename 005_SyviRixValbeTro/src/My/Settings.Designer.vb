Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CSVArtistIgnore() As Boolean
            Get
                Return CType(Me("CSVArtistIgnore"),Boolean)
            End Get
            Set
                Me("CSVArtistIgnore") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CSVSongIgnore() As Boolean
            Get
                Return CType(Me("CSVSongIgnore"),Boolean)
            End Get
            Set
                Me("CSVSongIgnore") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CSVAlbumIgnore() As Boolean
            Get
                Return CType(Me("CSVAlbumIgnore"),Boolean)
            End Get
            Set
                Me("CSVAlbumIgnore") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CSVTrackIgnore() As Boolean
            Get
                Return CType(Me("CSVTrackIgnore"),Boolean)
            End Get
            Set
                Me("CSVTrackIgnore") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CSVArtistColumn() As Integer
            Get
                Return CType(Me("CSVArtistColumn"),Integer)
            End Get
            Set
                Me("CSVArtistColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property CSVSongColumn() As Integer
            Get
                Return CType(Me("CSVSongColumn"),Integer)
            End Get
            Set
                Me("CSVSongColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property CSVAlbumColumn() As Integer
            Get
                Return CType(Me("CSVAlbumColumn"),Integer)
            End Get
            Set
                Me("CSVAlbumColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property CSVDiscColumn() As Integer
            Get
                Return CType(Me("CSVDiscColumn"),Integer)
            End Get
            Set
                Me("CSVDiscColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property CSVTrackColumn() As Integer
            Get
                Return CType(Me("CSVTrackColumn"),Integer)
            End Get
            Set
                Me("CSVTrackColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MostRecentFileName() As String
            Get
                Return CType(Me("MostRecentFileName"),String)
            End Get
            Set
                Me("MostRecentFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DefaultSongBookSettings.xml")>  _
        Public ReadOnly Property DefaultSongBookSettingsFileName() As String
            Get
                Return CType(Me("DefaultSongBookSettingsFileName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ReportDefinitions")>  _
        Public ReadOnly Property ReportDefinitionFolderName() As String
            Get
                Return CType(Me("ReportDefinitionFolderName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FileOpen() As Boolean
            Get
                Return CType(Me("FileOpen"),Boolean)
            End Get
            Set
                Me("FileOpen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Merge_PreferCSVArtist() As Boolean
            Get
                Return CType(Me("Merge_PreferCSVArtist"),Boolean)
            End Get
            Set
                Me("Merge_PreferCSVArtist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Merge_PreferCSVAlbum() As Boolean
            Get
                Return CType(Me("Merge_PreferCSVAlbum"),Boolean)
            End Get
            Set
                Me("Merge_PreferCSVAlbum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Merge_PreferCSVSongTitle() As Boolean
            Get
                Return CType(Me("Merge_PreferCSVSongTitle"),Boolean)
            End Get
            Set
                Me("Merge_PreferCSVSongTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Merge_IgnoreNewSongs() As Boolean
            Get
                Return CType(Me("Merge_IgnoreNewSongs"),Boolean)
            End Get
            Set
                Me("Merge_IgnoreNewSongs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CSVImportFileName() As String
            Get
                Return CType(Me("CSVImportFileName"),String)
            End Get
            Set
                Me("CSVImportFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Merge_PreferNewArtist() As Boolean
            Get
                Return CType(Me("Merge_PreferNewArtist"),Boolean)
            End Get
            Set
                Me("Merge_PreferNewArtist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Merge_PreferNewAlbum() As Boolean
            Get
                Return CType(Me("Merge_PreferNewAlbum"),Boolean)
            End Get
            Set
                Me("Merge_PreferNewAlbum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Merge_PreferNewSongTitle() As Boolean
            Get
                Return CType(Me("Merge_PreferNewSongTitle"),Boolean)
            End Get
            Set
                Me("Merge_PreferNewSongTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FileNameImportRootFolder() As String
            Get
                Return CType(Me("FileNameImportRootFolder"),String)
            End Get
            Set
                Me("FileNameImportRootFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(No Album)")>  _
        Public Property NoAlbumString() As String
            Get
                Return CType(Me("NoAlbumString"),String)
            End Get
            Set
                Me("NoAlbumString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(No Disc Number)")>  _
        Public Property NoDiscString() As String
            Get
                Return CType(Me("NoDiscString"),String)
            End Get
            Set
                Me("NoDiscString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(No Artist)")>  _
        Public Property NoArtistString() As String
            Get
                Return CType(Me("NoArtistString"),String)
            End Get
            Set
                Me("NoArtistString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(No Song Title)")>  _
        Public Property NoSongString() As String
            Get
                Return CType(Me("NoSongString"),String)
            End Get
            Set
                Me("NoSongString") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(No Songs)")>  _
        Public Property NoSongsString() As String
            Get
                Return CType(Me("NoSongsString"),String)
            End Get
            Set
                Me("NoSongsString") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sbz")>  _
        Public ReadOnly Property MyDataFileExtension() As String
            Get
                Return CType(Me("MyDataFileExtension"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("{Disc}_-_{TrackNumber}_-_{Artist}_-_{Title}")>  _
        Public Property OutputFileNameMask() As String
            Get
                Return CType(Me("OutputFileNameMask"),String)
            End Get
            Set
                Me("OutputFileNameMask") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-")>  _
        Public Property OutputDelimiterChar() As String
            Get
                Return CType(Me("OutputDelimiterChar"),String)
            End Get
            Set
                Me("OutputDelimiterChar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("~")>  _
        Public Property OutputDelimiterCharReplacement() As String
            Get
                Return CType(Me("OutputDelimiterCharReplacement"),String)
            End Get
            Set
                Me("OutputDelimiterCharReplacement") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property OutputInvalidCharReplacement() As String
            Get
                Return CType(Me("OutputInvalidCharReplacement"),String)
            End Get
            Set
                Me("OutputInvalidCharReplacement") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ValbeTroHelp.chm")>  _
        Public Property HelpFileName() As String
            Get
                Return CType(Me("HelpFileName"),String)
            End Get
            Set
                Me("HelpFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DragAllFilesOption() As Boolean
            Get
                Return CType(Me("DragAllFilesOption"),Boolean)
            End Get
            Set
                Me("DragAllFilesOption") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("{Album} - {TrackNumber} {Artist} - {Title}")>  _
        Public Property ImportFileNameMask() As String
            Get
                Return CType(Me("ImportFileNameMask"),String)
            End Get
            Set
                Me("ImportFileNameMask") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ImportTestSongFile() As String
            Get
                Return CType(Me("ImportTestSongFile"),String)
            End Get
            Set
                Me("ImportTestSongFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SilentFileAndFolderSync() As Boolean
            Get
                Return CType(Me("SilentFileAndFolderSync"),Boolean)
            End Get
            Set
                Me("SilentFileAndFolderSync") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AutomaticUpdate() As Boolean
            Get
                Return CType(Me("AutomaticUpdate"),Boolean)
            End Get
            Set
                Me("AutomaticUpdate") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GenreDefaults.xml")>  _
        Public ReadOnly Property DefaultGenreFileName() As String
            Get
                Return CType(Me("DefaultGenreFileName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoSave() As Boolean
            Get
                Return CType(Me("AutoSave"),Boolean)
            End Get
            Set
                Me("AutoSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property AutoSaveInterval() As Integer
            Get
                Return CType(Me("AutoSaveInterval"),Integer)
            End Get
            Set
                Me("AutoSaveInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DefaultFolderName() As String
            Get
                Return CType(Me("DefaultFolderName"),String)
            End Get
            Set
                Me("DefaultFolderName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.SettingsManageabilityAttribute(Global.System.Configuration.SettingsManageability.Roaming),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property MismatchHandling() As Integer
            Get
                Return CType(Me("MismatchHandling"),Integer)
            End Get
            Set
                Me("MismatchHandling") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SearchSubfolders() As Boolean
            Get
                Return CType(Me("SearchSubfolders"),Boolean)
            End Get
            Set
                Me("SearchSubfolders") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ReZipFiles() As Boolean
            Get
                Return CType(Me("ReZipFiles"),Boolean)
            End Get
            Set
                Me("ReZipFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ZipAllFiles() As Boolean
            Get
                Return CType(Me("ZipAllFiles"),Boolean)
            End Get
            Set
                Me("ZipAllFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1016, 606")>  _
        Public Property ResultsFormClientSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("ResultsFormClientSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("ResultsFormClientSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SelectedCDDrive() As Integer
            Get
                Return CType(Me("SelectedCDDrive"),Integer)
            End Get
            Set
                Me("SelectedCDDrive") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CddbSources.xml")>  _
        Public ReadOnly Property CddbSourcesFileName() As String
            Get
                Return CType(Me("CddbSourcesFileName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("tracktype.org")>  _
        Public Property SelectedCddbServer() As String
            Get
                Return CType(Me("SelectedCddbServer"),String)
            End Get
            Set
                Me("SelectedCddbServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DefaultDataFiles")>  _
        Public ReadOnly Property DefaultDataFileFolderName() As String
            Get
                Return CType(Me("DefaultDataFileFolderName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SongBookDataFileImport_DataFileName() As String
            Get
                Return CType(Me("SongBookDataFileImport_DataFileName"),String)
            End Get
            Set
                Me("SongBookDataFileImport_DataFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DataFileMerge_IgnoreNewSongs() As Boolean
            Get
                Return CType(Me("DataFileMerge_IgnoreNewSongs"),Boolean)
            End Get
            Set
                Me("DataFileMerge_IgnoreNewSongs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DataFileMerge_PreferNewAlbum() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewAlbum"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewAlbum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DataFileMerge_PreferNewDiscRemarks() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewDiscRemarks"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewDiscRemarks") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DataFileMerge_PreferNewDiscPath() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewDiscPath"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewDiscPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DataFileMerge_PreferNewArtist() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewArtist"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewArtist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DataFileMerge_PreferNewSongTitle() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewSongTitle"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewSongTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DataFileMerge_PreferNewGenre() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewGenre"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewGenre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DataFileMerge_PreferNewSongRemarks() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewSongRemarks"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewSongRemarks") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DataFileMerge_PreferNewSongFileName() As Boolean
            Get
                Return CType(Me("DataFileMerge_PreferNewSongFileName"),Boolean)
            End Get
            Set
                Me("DataFileMerge_PreferNewSongFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Office2007ColorScheme() As Integer
            Get
                Return CType(Me("Office2007ColorScheme"),Integer)
            End Get
            Set
                Me("Office2007ColorScheme") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("313, 321")>  _
        Public Property EditGenresFormClientSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("EditGenresFormClientSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("EditGenresFormClientSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FindAndReplaceShowSearchOptions() As Boolean
            Get
                Return CType(Me("FindAndReplaceShowSearchOptions"),Boolean)
            End Get
            Set
                Me("FindAndReplaceShowSearchOptions") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FindReplaceMatchWholeWordOnly() As Boolean
            Get
                Return CType(Me("FindReplaceMatchWholeWordOnly"),Boolean)
            End Get
            Set
                Me("FindReplaceMatchWholeWordOnly") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FindReplaceMatchCase() As Boolean
            Get
                Return CType(Me("FindReplaceMatchCase"),Boolean)
            End Get
            Set
                Me("FindReplaceMatchCase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property FindReplaceSearchDirection() As Integer
            Get
                Return CType(Me("FindReplaceSearchDirection"),Integer)
            End Get
            Set
                Me("FindReplaceSearchDirection") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SongBookCase() As Integer
            Get
                Return CType(Me("SongBookCase"),Integer)
            End Get
            Set
                Me("SongBookCase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property DataFormSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("DataFormSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("DataFormSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 700")>  _
        Public Property MainFormSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("MainFormSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("MainFormSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 700")>  _
        Public Property SongBookViewerSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("SongBookViewerSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("SongBookViewerSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1024, 700")>  _
        Public Property ImportFromCDSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("ImportFromCDSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("ImportFromCDSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property MainFormWindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("MainFormWindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("MainFormWindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property SongBookViewerWindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("SongBookViewerWindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("SongBookViewerWindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property ImportFromCDWindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("ImportFromCDWindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("ImportFromCDWindowState") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowTipsAtStartup() As Boolean
            Get
                Return CType(Me("ShowTipsAtStartup"),Boolean)
            End Get
            Set
                Me("ShowTipsAtStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("tips.tipx")>  _
        Public ReadOnly Property TipsFileName() As String
            Get
                Return CType(Me("TipsFileName"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SynchronizeZipConversionOptionSelectedIndex() As Integer
            Get
                Return CType(Me("SynchronizeZipConversionOptionSelectedIndex"),Integer)
            End Get
            Set
                Me("SynchronizeZipConversionOptionSelectedIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImportOrMergeCheckedIndex() As Integer
            Get
                Return CType(Me("ImportOrMergeCheckedIndex"),Integer)
            End Get
            Set
                Me("ImportOrMergeCheckedIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Basic")>  _
        Public Property ImportFileNameTemplateEditMode() As SyviRix.ImportFileNameMaskEditor.EditModeType
            Get
                Return CType(Me("ImportFileNameTemplateEditMode"),SyviRix.ImportFileNameMaskEditor.EditModeType)
            End Get
            Set
                Me("ImportFileNameTemplateEditMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckForInvalidCharactersDuringSiglosImport() As Boolean
            Get
                Return CType(Me("CheckForInvalidCharactersDuringSiglosImport"),Boolean)
            End Get
            Set
                Me("CheckForInvalidCharactersDuringSiglosImport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SiglosDataFileImportFileName() As String
            Get
                Return CType(Me("SiglosDataFileImportFileName"),String)
            End Get
            Set
                Me("SiglosDataFileImportFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SearchKaraokeFiles() As Boolean
            Get
                Return CType(Me("SearchKaraokeFiles"),Boolean)
            End Get
            Set
                Me("SearchKaraokeFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SearchMusicFiles() As Boolean
            Get
                Return CType(Me("SearchMusicFiles"),Boolean)
            End Get
            Set
                Me("SearchMusicFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SearchOtherFiles() As Boolean
            Get
                Return CType(Me("SearchOtherFiles"),Boolean)
            End Get
            Set
                Me("SearchOtherFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SearchVideoFiles() As Boolean
            Get
                Return CType(Me("SearchVideoFiles"),Boolean)
            End Get
            Set
                Me("SearchVideoFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IndividualFileImportDefaultFolder() As String
            Get
                Return CType(Me("IndividualFileImportDefaultFolder"),String)
            End Get
            Set
                Me("IndividualFileImportDefaultFolder") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.SyviRix.ValbeTro.My.MySettings
            Get
                Return Global.SyviRix.ValbeTro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
