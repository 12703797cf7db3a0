Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SongBookDBDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CLSCompliant(true)>  _
Public Class SongBookDBDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableDiscs As DiscsDataTable
    
    Private tableSongBookSettings As SongBookSettingsDataTable
    
    Private tableGenre As GenreDataTable
    
    Private tableSongs As SongsDataTable
    
    Private relationFK_Songs_Genre As Global.System.Data.DataRelation

    Private relationFK_Songs_Discs As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    Public Sub New(ByVal fileName as String)
        Me.New

        If String.IsNullOrEmpty(fileName) Then
            'No Datafile was provided, simply create a new song book dataset
            'as usual, then ensure it has valid Genre and Settings values.
            LoadOrVerifySongBookSettings()
            LoadOrVerifyGenreData()

            'Accept the current changes.
            Me.AcceptChanges()
        Else
            'A Datafile was provided, attempt to load it.
            LoadDataFromFile(fileName)
        End If
    End Sub

    Public Sub LoadDataFromFile(ByVal filename as String)
        If String.IsNullOrEmpty(filename) Then Throw New ArgumentNullException(filename)
        If Not My.Computer.FileSystem.FileExists(filename) Then Throw New IO.FileNotFoundException("File not found.", filename)
        'Load the data from file
        Select Case IO.Path.GetExtension(filename).ToLowerInvariant()
            Case ".psb"
                Me.ReadXml(filename, System.Data.XmlReadMode.IgnoreSchema)

            Case ".sbz"
                Dim psbFilename = IO.Path.ChangeExtension(filename, ".psb")
                psbFilename = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetFileName(psbFilename))
                Try
                    'unzip to temp
                    Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(filename)
                        Dim entry As Ionic.Zip.ZipEntry = zip.Entries(0)
                        Dim tempFolder As String = IO.Path.GetFullPath(IO.Path.GetTempPath)
                        If Not tempFolder.EndsWith(IO.Path.DirectorySeparatorChar.ToString) Then
                            tempFolder &= IO.Path.DirectorySeparatorChar
                        End If
                        Dim targetPath As String = IO.Path.GetFullPath(IO.Path.Combine(tempFolder, entry.FileName))
                        If Not targetPath.StartsWith(tempFolder, StringComparison.OrdinalIgnoreCase) Then
                            Throw New Ionic.Zip.ZipException("The archive contains an invalid entry name.")
                        End If
                        entry.Extract(IO.Path.GetTempPath, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                        psbFilename = targetPath
                    End Using
                    Me.ReadXml(psbFilename, System.Data.XmlReadMode.IgnoreSchema)
                    'delete temp
                    My.Computer.FileSystem.DeleteFile(psbFilename)
                Catch ex As Ionic.Zip.ZipException
                    Throw New ApplicationException(String.Format("'{0}' could not be read.  Be sure this is a valid song book data file and try again.", filename), ex)
                End Try

            Case Else
                Throw New ApplicationException("Invalid file type.  Only 'psb' or 'sbz' files can be opened.")
        End Select

        'After loading, be sure to verify Settings and Genre values.
        LoadOrVerifySongBookSettings()
        LoadOrVerifyGenreData()
        CheckHideFromSongBookField()

        'Accept the current changes.
        Me.AcceptChanges()
    End Sub

    Public Sub ToFile(ByVal fileName As String)
        Try
            Select Case IO.Path.GetExtension(fileName).ToLowerInvariant()
                Case ".psb"
                    'Write the dataset contents to the specified file.
                    Me.WriteXml(fileName, System.Data.XmlWriteMode.WriteSchema)

                Case ".sbz"
                    'Write the dataset contents to a temp file.
                    Dim psbFilename = IO.Path.ChangeExtension(fileName, ".psb")
                    psbFilename = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetFileName(psbFilename))
                    Me.WriteXml(psbFilename, System.Data.XmlWriteMode.WriteSchema)

                    'Zip the temp file with the new extension.
                    Using zip As New Ionic.Zip.ZipFile
                        zip.AddFile(psbFilename, String.Empty)
                        zip.Save(fileName)
                    End Using

                    'Delete the temp file.
                    My.Computer.FileSystem.DeleteFile(psbFilename)

                Case ".sb"
                    SongBookDBDataSetSerializer.SerializeSongBookDBDataSet(fileName, Me)

                Case Else
                    Throw New ApplicationException("Invalid file type.  Only 'psb', 'sbz' or 'sb' files can be saved.")
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Creates and populates a SongBookFlat dataset using the default output
    ''' format specifed.
    ''' </summary>
    ''' <returns>A populated SongBookFlat dataset.</returns>
    Public Function ToSongBookFlat(Optional ByVal style As SongBookDisplayStyle = SongBookDisplayStyle.Normal) As SongBookFlat
        Dim flatDB As New SongBookFlat
        For Each row As SongBookDBDataSet.SongsRow In Me.Songs
            If row.RowState <> DataRowState.Deleted AndAlso Not row.HideInSongBook Then
                Dim uniqueid As Integer = 0
                Dim discTitle As String = ""
                Dim albumTitle As String = ""
                Dim artist As String = ""
                Dim songTitle As String = ""
                Dim tracknumber As Integer = 0
                Dim remarks As String = ""
                Dim discid As Integer = 0
                Dim createdDate As Date = #1/1/2007#
                Dim genre As String = ""
                Dim genreid As Integer = 0
                If Not row.IsDiscIDNull Then
                    If Not row.DiscsRow.IsDiscTitleNull Then discTitle = GetStyledString(row.DiscsRow.DiscTitle, style)
                    If Not row.DiscsRow.IsAlbumTitleNull Then albumTitle = GetStyledString(row.DiscsRow.AlbumTitle, style)
                    discid = row.DiscID
                End If
                If Not row.IsArtistNameNull Then artist = GetStyledString(row.ArtistName, style)
                If Not row.IsSongTitleNull Then songTitle = GetStyledString(row.SongTitle, style)
                If Not row.IsTrackNumberNull Then tracknumber = row.TrackNumber
                If Not row.IsRemarksNull Then remarks = GetStyledString(row.Remarks, style)
                If Not row.IsCreatedDateNull Then createdDate = row.CreatedDate
                If Not row.IsGenreIDNull Then
                    If Not row.GenreRow.IsGenreNameNull Then genre = GetStyledString(row.GenreRow.GenreName, style)
                    genreid = row.GenreID
                End If
                flatDB.Songs.AddSongsRow(uniqueid, discTitle, albumTitle, artist, songTitle, tracknumber, remarks, discid, createdDate, genre, genreid)
            End If
        Next row
        flatDB.AcceptChanges()
        Return flatDB
    End Function

    ''' <summary>
    ''' Creates and populates a SongBookFlat dataset using the default output
    ''' format specifed.
    ''' </summary>
    ''' <param name="filterDate">DateTime to be used to filter created songs.
    ''' Songs created on or after the filterDate will be included.</param>
    ''' <returns>A populated SongBookFlat dataset.</returns>
    ''' <remarks>If a filterDate is given, only those songs added to SongBookDB
    ''' since the filterDate will be exported to the song book.</remarks>
    Public Function ToSongBookFlat(ByVal filterDate As Date, Optional ByVal style As SongBookDisplayStyle = SongBookDisplayStyle.Normal) As SongBookFlat
        Dim flatDB As New SongBookFlat
        For Each row As SongBookDBDataSet.SongsRow In Me.Songs
            If row.RowState <> DataRowState.Deleted AndAlso Not row.HideInSongBook Then
                Dim uniqueid As Integer = 0
                Dim discTitle As String = ""
                Dim albumTitle As String = ""
                Dim artist As String = ""
                Dim songTitle As String = ""
                Dim tracknumber As Integer = 0
                Dim remarks As String = ""
                Dim discid As Integer = 0
                Dim createdDate As Date = #1/1/2007#
                Dim genre As String = ""
                Dim genreid As Integer = 0
                If Not row.IsCreatedDateNull Then
                    createdDate = row.CreatedDate
                    'Only process rows within the filter.
                    If createdDate >= filterDate Then
                        If Not row.IsDiscIDNull Then
                            If Not row.DiscsRow.IsDiscTitleNull Then discTitle = GetStyledString(row.DiscsRow.DiscTitle, style)
                            If Not row.DiscsRow.IsAlbumTitleNull Then albumTitle = GetStyledString(row.DiscsRow.AlbumTitle, style)
                            discid = row.DiscID
                        End If
                        If Not row.IsArtistNameNull Then artist = GetStyledString(row.ArtistName, style)
                        If Not row.IsSongTitleNull Then songTitle = GetStyledString(row.SongTitle, style)
                        If Not row.IsTrackNumberNull Then tracknumber = row.TrackNumber
                        If Not row.IsRemarksNull Then remarks = GetStyledString(row.Remarks, style)
                        If Not row.IsGenreIDNull Then
                            If Not row.GenreRow.IsGenreNameNull Then genre = GetStyledString(row.GenreRow.GenreName, style)
                            genreid = row.GenreID
                        End If
                        flatDB.Songs.AddSongsRow(uniqueid, discTitle, albumTitle, artist, songTitle, tracknumber, remarks, discid, createdDate, genre, genreid)
                    End If
                End If
            End If
        Next row
        flatDB.AcceptChanges()
        Return flatDB
    End Function

    Public Shared Function GetStyledString(ByVal stringToStyle As String, ByVal style As SongBookDisplayStyle) As String
        Dim styledString As String
        If String.IsNullOrEmpty(stringToStyle) Then
            styledString = stringToStyle
        Else
            Select Case style
                Case SongBookDisplayStyle.UpperCase
                    styledString = stringToStyle.ToUpper
                Case SongBookDisplayStyle.LowerCase
                    styledString = stringToStyle.ToLower
                Case Else
                    styledString = stringToStyle
            End Select
        End If
        Return styledString
    End Function

    Public Function ToCSVString() As String
        Dim csvString As New Text.StringBuilder
        csvString.AppendLine(GetCSVRow("Artist", "Title", "Genre", "Album", "Disc #", "Track #", "Remarks", "File Path"))
        Dim artist, songTitle, genre, album, discNumber, trackNumber, remarks, filePath As String
        For Each row As SongBookDBDataSet.SongsRow In Me.Songs
            If row.RowState <> DataRowState.Deleted Then
                artist = "" : songTitle = "" : genre = "" : album = "" : discNumber = "" : trackNumber = "" : remarks = "" : filePath = ""
                If Not row.IsArtistNameNull Then artist = row.ArtistName
                If Not row.IsSongTitleNull Then songTitle = row.SongTitle
                If Not row.IsGenreIDNull Then
                    If Not row.GenreRow.IsGenreNameNull Then genre = row.GenreRow.GenreName
                End If
                If Not row.IsDiscIDNull Then
                    If Not row.DiscsRow.IsAlbumTitleNull Then album = row.DiscsRow.AlbumTitle
                    If Not row.DiscsRow.IsDiscTitleNull Then discNumber = row.DiscsRow.DiscTitle
                End If
                If Not row.IsTrackNumberNull Then
                    Dim iTrackNumber As Integer = row.TrackNumber
                    trackNumber = iTrackNumber.ToString("00")
                End If
                If Not row.IsRemarksNull Then remarks = row.Remarks
                If Not row.IsFileNamePathNull AndAlso Not row.IsDiscIDNull AndAlso Not row.DiscsRow.IsCompletePathNull Then
                    filePath = GetFileNamePath(row.DiscsRow.CompletePath, row.FileNamePath)
                End If
                csvString.AppendLine(GetCSVRow(artist, songTitle, genre, album, discNumber, trackNumber, remarks, filePath))
            End If
        Next
        Return csvString.ToString
    End Function
    Private Function GetFileNamePath(ByVal path As String, ByVal rootFileName As String) As String
        Return My.Computer.FileSystem.CombinePath(path, rootFileName)
    End Function
    Private Function GetCSVRow(ByVal artist As String, ByVal title As String, ByVal genre As String, ByVal _
                               album As String, ByVal discNumber As String, ByVal trackNumber As String, ByVal _
                               remarks As String, ByVal path As String) As String
        Dim csvItem As New Text.StringBuilder
        csvItem.Append(""""c)
        csvItem.Append(artist.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(title.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(genre.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(album.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(discNumber.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(trackNumber.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(remarks.Replace("""", """"""))
        csvItem.Append(""""c)
        csvItem.Append(",")
        csvItem.Append(""""c)
        csvItem.Append(path.Replace("""", """"""))
        csvItem.Append(""""c)
        Return csvItem.ToString
    End Function


    Private Sub LoadOrVerifySongBookSettings()
        'Ensure this dataset contains valid default Settings values.
        'Load the default values if they are not already set.

        Try
            'Load the default settings
            Dim defaultSongBookSettings As SongBookSettings = SongBookSettingsHelper.GetDefaultSongBookSettings()

            'Be sure each default is set.
            Me.SongBookSettings.GetSettingValue("SongBookTitle", defaultSongBookSettings.Settings.GetSettingValue("SongBookTitle", "My Song Book"))
            Me.SongBookSettings.GetSettingValue("SongBookSubTitle", defaultSongBookSettings.Settings.GetSettingValue("SongBookSubTitle", String.Empty))
            Me.SongBookSettings.GetSettingValue("FilterDate", defaultSongBookSettings.Settings.GetSettingValue("FilterDate", Date.MinValue))
            Me.SongBookSettings.GetSettingValue("ReportFileName", defaultSongBookSettings.Settings.GetSettingValue("ReportFileName", "Default_ByTitle.rdlc"))
            Me.SongBookSettings.GetSettingValue("ShowAllSongs", defaultSongBookSettings.Settings.GetSettingValue("ShowAllSongs", True))
            Me.SongBookSettings.AcceptChanges()
        Catch ex As System.IO.FileNotFoundException
            'Offer a particular error message when the default settings file is not found.
            Dim msg As New Text.StringBuilder
            msg.AppendLine("A required file (" & My.Settings.DefaultSongBookSettingsFileName & ") is missing.  This may be resolved by resinstalling the application.")
            Throw New System.IO.FileNotFoundException(msg.ToString, ex)

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub LoadOrVerifyGenreData()
        'Make sure the song database has at least one genre present.
        'If there are no genres defined in this dataset, use the default genre list.
        If Me.Genre.Count = 0 Then
            Try
                'Load the default genres and add these genre values to this song book database.
                Me.Genre.Merge(DefaultGenresHelper.GetGenreDefaults.Genre)
                'Accept these values as no longer modified.
                Me.AcceptChanges()
            Catch ex As System.IO.FileNotFoundException
                'Offer a particular error message when the default genere file is not found.
                Dim msg As New Text.StringBuilder
                msg.AppendLine("A required file (" & My.Settings.DefaultGenreFileName & ") is missing from the application folder.  This may be resolved by resinstalling the application.")
                Throw New System.IO.FileNotFoundException(msg.ToString, ex)

            Catch ex As Exception
                Throw
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Earlier versions of song book files didn't contain a value for the HideFromSongBook field.
    ''' In such cases, the HideFromSongBook value must be set to False for all songs.
    ''' </summary>
    ''' <remarks>
    ''' This method is only a workaround.
    ''' </remarks>
    Private Sub CheckHideFromSongBookField()
        For Each song As SongsRow In Me.Songs
            If song.RowState <> DataRowState.Deleted Then
                If song.IsHideInSongBookNull() = True Then song.HideInSongBook = False
            End If
        Next
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Discs")) Is Nothing) Then
                MyBase.Tables.Add(New DiscsDataTable(ds.Tables("Discs")))
            End If
            If (Not (ds.Tables("SongBookSettings")) Is Nothing) Then
                MyBase.Tables.Add(New SongBookSettingsDataTable(ds.Tables("SongBookSettings")))
            End If
            If (Not (ds.Tables("Genre")) Is Nothing) Then
                MyBase.Tables.Add(New GenreDataTable(ds.Tables("Genre")))
            End If
            If (Not (ds.Tables("Songs")) Is Nothing) Then
                MyBase.Tables.Add(New SongsDataTable(ds.Tables("Songs")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Discs() As DiscsDataTable
        Get
            Return Me.tableDiscs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property SongBookSettings() As SongBookSettingsDataTable
        Get
            Return Me.tableSongBookSettings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Genre() As GenreDataTable
        Get
            Return Me.tableGenre
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(false), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Songs() As SongsDataTable
        Get
            Return Me.tableSongs
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(true), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As SongBookDBDataSet = CType(MyBase.Clone,SongBookDBDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Discs")) Is Nothing) Then
                MyBase.Tables.Add(New DiscsDataTable(ds.Tables("Discs")))
            End If
            If (Not (ds.Tables("SongBookSettings")) Is Nothing) Then
                MyBase.Tables.Add(New SongBookSettingsDataTable(ds.Tables("SongBookSettings")))
            End If
            If (Not (ds.Tables("Genre")) Is Nothing) Then
                MyBase.Tables.Add(New GenreDataTable(ds.Tables("Genre")))
            End If
            If (Not (ds.Tables("Songs")) Is Nothing) Then
                MyBase.Tables.Add(New SongsDataTable(ds.Tables("Songs")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDiscs = CType(MyBase.Tables("Discs"),DiscsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDiscs) Is Nothing) Then
                Me.tableDiscs.InitVars
            End If
        End If
        Me.tableSongBookSettings = CType(MyBase.Tables("SongBookSettings"),SongBookSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSongBookSettings) Is Nothing) Then
                Me.tableSongBookSettings.InitVars
            End If
        End If
        Me.tableGenre = CType(MyBase.Tables("Genre"),GenreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGenre) Is Nothing) Then
                Me.tableGenre.InitVars
            End If
        End If
        Me.tableSongs = CType(MyBase.Tables("Songs"),SongsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSongs) Is Nothing) Then
                Me.tableSongs.InitVars
            End If
        End If
        Me.relationFK_Songs_Genre = Me.Relations("FK_Songs_Genre")
        Me.relationFK_Songs_Discs = Me.Relations("FK_Songs_Discs")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "SongBookDBDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/SongBookDBDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDiscs = New DiscsDataTable()
        MyBase.Tables.Add(Me.tableDiscs)
        Me.tableSongBookSettings = New SongBookSettingsDataTable()
        MyBase.Tables.Add(Me.tableSongBookSettings)
        Me.tableGenre = New GenreDataTable()
        MyBase.Tables.Add(Me.tableGenre)
        Me.tableSongs = New SongsDataTable()
        MyBase.Tables.Add(Me.tableSongs)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Songs_Genre", New Global.System.Data.DataColumn() {Me.tableGenre.GenreIDColumn}, New Global.System.Data.DataColumn() {Me.tableSongs.GenreIDColumn})
        Me.tableSongs.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade

        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Songs_Discs", New Global.System.Data.DataColumn() {Me.tableDiscs.DiscIDColumn}, New Global.System.Data.DataColumn() {Me.tableSongs.DiscIDColumn})
        Me.tableSongs.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade

        Me.relationFK_Songs_Genre = New Global.System.Data.DataRelation("FK_Songs_Genre", New Global.System.Data.DataColumn() {Me.tableGenre.GenreIDColumn}, New Global.System.Data.DataColumn() {Me.tableSongs.GenreIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Songs_Genre)

        Me.relationFK_Songs_Discs = New Global.System.Data.DataRelation("FK_Songs_Discs", New Global.System.Data.DataColumn() {Me.tableDiscs.DiscIDColumn}, New Global.System.Data.DataColumn() {Me.tableSongs.DiscIDColumn}, False)
        Me.Relations.Add(Me.relationFK_Songs_Discs)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeDiscs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeSongBookSettings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeGenre() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeSongs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As SongBookDBDataSet = New SongBookDBDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub SongsRowChangeEventHandler(ByVal sender As Object, ByVal e As SongsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub DiscsRowChangeEventHandler(ByVal sender As Object, ByVal e As DiscsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub SongBookSettingsRowChangeEventHandler(ByVal sender As Object, ByVal e As SongBookSettingsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub GenreRowChangeEventHandler(ByVal sender As Object, ByVal e As GenreRowChangeEvent)

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class GenreDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnGenreID As Global.System.Data.DataColumn
        
        Private columnGenreName As Global.System.Data.DataColumn

#Region "Custom GenreDataTable Methods"

        ''' <summary>
        ''' Gets the genre name for the given Genre ID,
        ''' or an empty string when the genre or its name is not found.
        ''' </summary>
        ''' <param name="genreID">Genre ID to find.</param>
        Public Function GetGenreName(ByVal genreID As Short) As String
            If IsDBNull(genreID) Then
                Return String.Empty
            Else
                Dim row As GenreRow = FindByGenreID(genreID)
                If row Is Nothing OrElse row.IsGenreNameNull Then
                    Return String.Empty
                Else
                    Return row.GenreName
                End If
            End If
        End Function

        ''' <summary>
        ''' Checks whether or not a Genre ID is used by any song.
        ''' </summary>
        ''' <param name="genreID">Genre ID to find.</param>
        ''' <param name="numberOfSongsWithThisGenreID">Receives the number of songs using this Genre ID.</param>
        ''' <returns>True if the Genre ID is in use.</returns>
        Public Function IsGenreInUse(ByVal genreID As Integer, ByRef numberOfSongsWithThisGenreID As Integer) As Boolean
            numberOfSongsWithThisGenreID = 0
            Dim row As GenreRow = FindByGenreID(CShort(genreID))
            If row IsNot Nothing AndAlso row.RowState <> DataRowState.Deleted Then
                Dim songs As SongsRow() = row.GetSongsRows
                If songs IsNot Nothing AndAlso songs.Length > 0 Then
                    numberOfSongsWithThisGenreID = songs.Length
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

#End Region
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Genre"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GenreIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenreID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GenreNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenreName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GenreRow
            Get
                Return CType(Me.Rows(index),GenreRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event GenreRowChanging As GenreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event GenreRowChanged As GenreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event GenreRowDeleting As GenreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event GenreRowDeleted As GenreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddGenreRow(ByVal row As GenreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddGenreRow(ByVal GenreName As String) As GenreRow
            Dim rowGenreRow As GenreRow = CType(Me.NewRow,GenreRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, GenreName}
            rowGenreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGenreRow)
            Return rowGenreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByGenreID(ByVal GenreID As Short) As GenreRow
            Return CType(Me.Rows.Find(New Object() {GenreID}),GenreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GenreDataTable = CType(MyBase.Clone,GenreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GenreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnGenreID = MyBase.Columns("GenreID")
            Me.columnGenreName = MyBase.Columns("GenreName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnGenreID = New Global.System.Data.DataColumn("GenreID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenreID)
            Me.columnGenreName = New Global.System.Data.DataColumn("GenreName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenreName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("GenreKey1", New Global.System.Data.DataColumn() {Me.columnGenreID}, true))
            Me.columnGenreID.AutoIncrement = true
            Me.columnGenreID.AutoIncrementSeed = 1
            Me.columnGenreID.AllowDBNull = false
            Me.columnGenreID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewGenreRow() As GenreRow
            Return CType(Me.NewRow,GenreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GenreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GenreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent GenreRowChanged(Me, New GenreRowChangeEvent(CType(e.Row,GenreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent GenreRowChanging(Me, New GenreRowChangeEvent(CType(e.Row,GenreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent GenreRowDeleted(Me, New GenreRowChangeEvent(CType(e.Row,GenreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent GenreRowDeleting(Me, New GenreRowChangeEvent(CType(e.Row,GenreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveGenreRow(ByVal row As GenreRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SongBookDBDataSet = New SongBookDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GenreDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class DiscsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnDiscID As Global.System.Data.DataColumn
        
        Private columnCompletePath As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnDiscTitle As Global.System.Data.DataColumn
        
        Private columnAlbumTitle As Global.System.Data.DataColumn
        
        Private columnCreatedDate As Global.System.Data.DataColumn

#Region "Custom DiscsDataTable Methods"
        Public Function HasAValidFilePath(ByVal discID As Integer) As Boolean
            Dim discPath As String = Me.GetPath(discID)
            If String.IsNullOrEmpty(discPath) = False AndAlso _
               My.Computer.FileSystem.DirectoryExists(discPath) Then
                Return True
            End If
            Return False
        End Function

        Public Function ContainsAValidPath() As Boolean
            For Each row As DiscsRow In Me
                If row.RowState <> DataRowState.Detached AndAlso row.RowState <> DataRowState.Deleted Then
                    If HasAValidFilePath(row.DiscID) = True Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Gets an existing disc row's disc title value, 
        ''' or a null value when the given Disc ID is not found.
        ''' </summary>
        ''' <param name="discID">Disc ID of the existing Disc row</param>
        Public Function GetDiscTitle(ByVal discID As Integer) As String
            Dim row = FindByDiscID(discID)
            If row Is Nothing Then Return Nothing
            If row.IsDiscTitleNull Then Return String.Empty
            Return row.DiscTitle
        End Function

        ''' <summary>
        ''' Gets an existing disc row's album title value, 
        ''' or a null value when the given Disc ID is not found.
        ''' </summary>
        ''' <param name="discID">Disc ID of the existing Disc row</param>
        Public Function GetAlbumTitle(ByVal discID As Integer) As String
            Dim row = FindByDiscID(discID)
            If row Is Nothing Then Return Nothing
            If row.IsAlbumTitleNull Then Return String.Empty
            Return row.AlbumTitle
        End Function

        ''' <summary>
        ''' Gets an existing disc row's path value, 
        ''' or a null value when the given Disc ID is not found.
        ''' </summary>
        ''' <param name="discID">Disc ID of the existing Disc row</param>
        Public Function GetPath(ByVal discID As Integer) As String
            Dim row = FindByDiscID(discID)
            If row Is Nothing Then Return Nothing
            If row.IsCompletePathNull Then Return String.Empty
            Return row.CompletePath
        End Function

        ''' <summary>
        ''' Gets the discID of an existing disc record with the given discTitle and path.
        ''' </summary>
        ''' <param name="discTitle">Title of the disc.</param>
        ''' <param name="path">Path where the disc is located.</param>
        ''' <returns>The ID of an existing disc row with matching title and path.
        ''' Returns -1 if a disc is not found.</returns>
        Public Function GetDiscIDFromDiscTitleAndPath(ByVal discTitle As String, ByVal path As String) As Integer
            For Each discRow As DiscsRow In Me
                If discRow.RowState <> DataRowState.Deleted AndAlso discRow.RowState <> DataRowState.Detached Then
                    If discRow.IsDiscTitleNull = False AndAlso _
                       discRow.DiscTitle = discTitle AndAlso _
                       discRow.IsCompletePathNull = False AndAlso _
                       discRow.CompletePath = path Then
                        Return discRow.DiscID
                    End If
                End If
            Next
            Return -1
        End Function

        Public Function GetDiscIDFromDiscTitle(ByVal discTitle As String) As Integer
            For Each discRow As DiscsRow In Me
                If discRow.RowState <> DataRowState.Deleted AndAlso discRow.RowState <> DataRowState.Detached Then
                    If discRow.IsDiscTitleNull = False AndAlso _
                       discRow.DiscTitle = discTitle Then
                        Return discRow.DiscID
                    End If
                End If
            Next
            Return -1
        End Function

        Public Function ContainsDiscTitleAndPath(ByVal discTitle As String, ByVal path As String) As Boolean
            For Each discRow As DiscsRow In Me
                If discRow.RowState <> DataRowState.Deleted Then
                    If discRow.DiscTitle = discTitle And _
                       discRow.CompletePath = path Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Function

        Public Function ContainsPath(ByVal path As String) As Boolean
            For Each discRow As DiscsRow In Me
                If discRow.RowState <> DataRowState.Deleted Then
                    If discRow.IsCompletePathNull = False AndAlso discRow.CompletePath = path Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Checks if the given disc title is already present in the Discs Table.
        ''' </summary>
        ''' <param name="discTitle">Title to be located</param>
        ''' <returns>True if a Disc record is found with a disc title matching the given parameter.</returns>
        Public Function ContainsDiscTitle(ByVal discTitle As String) As Boolean
            For Each discRow As DiscsRow In Me
                If discRow.RowState <> DataRowState.Deleted Then
                    If discRow.IsDiscTitleNull = False AndAlso _
                       discRow.DiscTitle = discTitle Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Locate the Disc Row with the given Disc Title
        ''' </summary>
        ''' <param name="discTitle">Title to be located</param>
        ''' <returns>A DiscsRow object that holds the find results.
        ''' A Null result is returned when no matching record is located.</returns>
        Public Function FindByDiscTitle(ByVal discTitle As String) As DiscsRow
            For Each discRow As DiscsRow In Me
                If discRow.RowState <> DataRowState.Deleted Then
                    If discRow.IsDiscTitleNull = False AndAlso _
                       discRow.DiscTitle = discTitle Then
                        Return discRow
                    End If
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Using the given disc title, searches for and updates an existing disc record.
        ''' </summary>
        ''' <param name="discTitle">Disc title of the disc record to be updated.</param>
        ''' <param name="completePath">Updated disc path.</param>
        ''' <returns>True when a record is updated. False when the update is not performed.</returns>
        Public Function UpdateDiscRecord(ByVal discTitle As String, ByVal completePath As String) As Boolean
            Dim discRow As DiscsRow = FindByDiscTitle(discTitle)
            If discRow IsNot Nothing Then
                discRow.CompletePath = completePath
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' When a new row is added, set the CreatedDate value for that row using the current date.
        ''' </summary>
        Private Sub DiscsDataTable_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles Me.TableNewRow
            e.Row.Item("CreatedDate") = Now
        End Sub

        ''' <summary>
        ''' Cycles through all Discs records to find the highest DiscID key.
        ''' </summary>
        ''' <returns>The highest DiscID found.</returns>
        Public Function GetMaxDiscID() As Integer
            Dim retVal As Integer = 0
            For Each disc As DiscsRow In Me
                If disc.RowState <> DataRowState.Deleted Then
                    If disc.DiscID > retVal Then retVal = disc.DiscID
                End If
            Next
            Return retVal
        End Function

#End Region

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Discs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DiscIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CompletePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompletePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DiscTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property AlbumTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlbumTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CreatedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DiscsRow
            Get
                Return CType(Me.Rows(index),DiscsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DiscsRowChanging As DiscsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DiscsRowChanged As DiscsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DiscsRowDeleting As DiscsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event DiscsRowDeleted As DiscsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddDiscsRow(ByVal row As DiscsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddDiscsRow(ByVal CompletePath As String, ByVal Remarks As String, ByVal DiscTitle As String, ByVal AlbumTitle As String, ByVal CreatedDate As Date) As DiscsRow
            Dim rowDiscsRow As DiscsRow = CType(Me.NewRow,DiscsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, CompletePath, Remarks, DiscTitle, AlbumTitle, CreatedDate}
            rowDiscsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDiscsRow)
            Return rowDiscsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByDiscID(ByVal DiscID As Integer) As DiscsRow
            Return CType(Me.Rows.Find(New Object() {DiscID}),DiscsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DiscsDataTable = CType(MyBase.Clone,DiscsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DiscsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnDiscID = MyBase.Columns("DiscID")
            Me.columnCompletePath = MyBase.Columns("CompletePath")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnDiscTitle = MyBase.Columns("DiscTitle")
            Me.columnAlbumTitle = MyBase.Columns("AlbumTitle")
            Me.columnCreatedDate = MyBase.Columns("CreatedDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnDiscID = New Global.System.Data.DataColumn("DiscID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscID)
            Me.columnCompletePath = New Global.System.Data.DataColumn("CompletePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompletePath)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnDiscTitle = New Global.System.Data.DataColumn("DiscTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscTitle)
            Me.columnAlbumTitle = New Global.System.Data.DataColumn("AlbumTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlbumTitle)
            Me.columnCreatedDate = New Global.System.Data.DataColumn("CreatedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDiscID}, true))
            Me.columnDiscID.AutoIncrement = true
            Me.columnDiscID.AutoIncrementSeed = 1
            Me.columnDiscID.AllowDBNull = false
            Me.columnDiscID.Unique = true
            Me.columnCompletePath.MaxLength = 255
            Me.columnRemarks.MaxLength = 512
            Me.columnDiscTitle.MaxLength = 255
            Me.columnAlbumTitle.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewDiscsRow() As DiscsRow
            Return CType(Me.NewRow,DiscsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DiscsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DiscsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DiscsRowChanged(Me, New DiscsRowChangeEvent(CType(e.Row,DiscsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DiscsRowChanging(Me, New DiscsRowChangeEvent(CType(e.Row,DiscsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DiscsRowDeleted(Me, New DiscsRowChangeEvent(CType(e.Row,DiscsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DiscsRowDeleting(Me, New DiscsRowChangeEvent(CType(e.Row,DiscsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveDiscsRow(ByVal row As DiscsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SongBookDBDataSet = New SongBookDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DiscsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class SongBookSettingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnKey As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn

#Region "Custom SongBookSettingsDataTable Methods"

        ''' <summary>
        ''' Gets a Boolean setting value. The default value is stored
        ''' when the setting is missing or cannot be read.
        ''' </summary>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As Boolean) As Boolean
            Dim existingRow As SongBookSettingsRow = FindByKey(setting)
            If existingRow IsNot Nothing Then
                Dim settingValue As String = existingRow.Value.ToString
                Dim result As Boolean = defaultValue
                If Not Boolean.TryParse(settingValue, result) Then
                    result = defaultValue
                    existingRow.Value = defaultValue.ToString
                    Me.AcceptChanges()
                End If
                Return result
            Else
                Dim settingRow As SongBookSettingsRow = NewSongBookSettingsRow()
                settingRow.Key = setting
                settingRow.Value = defaultValue.ToString
                AddSongBookSettingsRow(settingRow)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function

        ''' <summary>
        ''' Gets an Integer setting value. The default value is stored
        ''' when the setting is missing or cannot be read.
        ''' </summary>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As Integer) As Integer
            Dim existingRow As SongBookSettingsRow = FindByKey(setting)
            If existingRow IsNot Nothing Then
                Dim settingValue As String = existingRow.Value.ToString
                Dim result As Integer = defaultValue
                If Not Integer.TryParse(settingValue, result) Then
                    result = defaultValue
                    existingRow.Value = defaultValue.ToString
                    Me.AcceptChanges()
                End If
                Return result
            Else
                Dim settingRow As SongBookSettingsRow = NewSongBookSettingsRow()
                settingRow.Key = setting
                settingRow.Value = defaultValue.ToString
                AddSongBookSettingsRow(settingRow)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function

        ''' <summary>
        ''' Gets a Date setting value. The default value is stored
        ''' when the setting is missing or cannot be read.
        ''' </summary>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As Date) As Date
            Dim existingRow As SongBookSettingsRow = FindByKey(setting)
            If existingRow IsNot Nothing Then
                Dim settingValue As String = existingRow.Value.ToString
                Dim result As Date = defaultValue
                If Not Date.TryParse(settingValue, result) Then
                    result = defaultValue
                    existingRow.Value = defaultValue.ToString
                    Me.AcceptChanges()
                End If
                Return result
            Else
                Dim settingRow As SongBookSettingsRow = NewSongBookSettingsRow()
                settingRow.Key = setting
                settingRow.Value = defaultValue.ToString
                AddSongBookSettingsRow(settingRow)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function

        ''' <summary>
        ''' Gets a String setting value. The default value is stored
        ''' when the setting is missing or empty.
        ''' </summary>
        Public Function GetSettingValue(ByVal setting As String, ByVal defaultValue As String) As String
            Dim existingRow As SongBookSettingsRow = FindByKey(setting)
            If existingRow IsNot Nothing Then
                Dim settingValue As String = existingRow.Value.ToString
                If String.IsNullOrEmpty(settingValue) Then
                    settingValue = defaultValue
                    existingRow.Value = settingValue
                    Me.AcceptChanges()
                End If
                Return settingValue
            Else
                Dim settingRow As SongBookSettingsRow = NewSongBookSettingsRow()
                settingRow.Key = setting
                settingRow.Value = defaultValue.ToString
                AddSongBookSettingsRow(settingRow)
                Me.AcceptChanges()
                Return defaultValue
            End If
        End Function

        ''' <summary>
        ''' Stores the given value under the given key, adding the setting when it is missing.
        ''' </summary>
        Public Sub SaveSetting(ByVal key As String, ByVal value As String)
            Dim existingRow As SongBookSettingsRow = FindByKey(key)
            If existingRow IsNot Nothing Then
                existingRow.Value = value
            Else
                Dim settingRow As SongBookSettingsRow = NewSongBookSettingsRow()
                settingRow.Key = key
                settingRow.Value = value
                AddSongBookSettingsRow(settingRow)
            End If
        End Sub

#End Region
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New
            Me.TableName = "SongBookSettings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SongBookSettingsRow
            Get
                Return CType(Me.Rows(index),SongBookSettingsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongBookSettingsRowChanging As SongBookSettingsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongBookSettingsRowChanged As SongBookSettingsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongBookSettingsRowDeleting As SongBookSettingsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongBookSettingsRowDeleted As SongBookSettingsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddSongBookSettingsRow(ByVal row As SongBookSettingsRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddSongBookSettingsRow(ByVal Key As String, ByVal Value As String) As SongBookSettingsRow
            Dim rowSongBookSettingsRow As SongBookSettingsRow = CType(Me.NewRow,SongBookSettingsRow)
            Dim columnValuesArray() As Object = New Object() {Key, Value}
            rowSongBookSettingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSongBookSettingsRow)
            Return rowSongBookSettingsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByKey(ByVal Key As String) As SongBookSettingsRow
            Return CType(Me.Rows.Find(New Object() {Key}),SongBookSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SongBookSettingsDataTable = CType(MyBase.Clone,SongBookSettingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SongBookSettingsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnKey = MyBase.Columns("Key")
            Me.columnValue = MyBase.Columns("Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnKey = New Global.System.Data.DataColumn("Key", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKey)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("PK_SongBookSettings", New Global.System.Data.DataColumn() {Me.columnKey}, true))
            Me.columnKey.AllowDBNull = false
            Me.columnKey.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewSongBookSettingsRow() As SongBookSettingsRow
            Return CType(Me.NewRow,SongBookSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SongBookSettingsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SongBookSettingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SongBookSettingsRowChanged(Me, New SongBookSettingsRowChangeEvent(CType(e.Row,SongBookSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SongBookSettingsRowChanging(Me, New SongBookSettingsRowChangeEvent(CType(e.Row,SongBookSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SongBookSettingsRowDeleted(Me, New SongBookSettingsRowChangeEvent(CType(e.Row,SongBookSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SongBookSettingsRowDeleting(Me, New SongBookSettingsRowChangeEvent(CType(e.Row,SongBookSettingsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveSongBookSettingsRow(ByVal row As SongBookSettingsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SongBookDBDataSet = New SongBookDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SongBookSettingsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class SongsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSongID As Global.System.Data.DataColumn
        
        Private columnArtistName As Global.System.Data.DataColumn
        
        Private columnTrackNumber As Global.System.Data.DataColumn
        
        Private columnDiscID As Global.System.Data.DataColumn
        
        Private columnSongTitle As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnCreatedDate As Global.System.Data.DataColumn
        
        Private columnFileNamePath As Global.System.Data.DataColumn
        
        Private columnGenreID As Global.System.Data.DataColumn
        
        Private columnHideInSongBook As Global.System.Data.DataColumn

#Region "Custom SongsDataTable Methods"

        Public Function GetSongCountByDiscID(ByVal DiscID As Integer) As Integer
            Dim songCount As Integer = 0
            For Each row As SongsRow In Me
                If row.RowState <> DataRowState.Deleted AndAlso _
                   row.IsDiscIDNull = False AndAlso _
                   row.DiscID = DiscID Then
                    songCount = songCount + 1

                End If
            Next row
            Return songCount
        End Function

        ''' <summary>
        ''' Checks whether or not a Genre ID is in use by the Songs table.
        ''' </summary>
        ''' <param name="genreIDToFind">Genre ID to search.</param>
        ''' <returns>True if the Genre ID is in use.</returns>
        Public Function HasSongWithGenreID(ByVal genreIDToFind As Integer) As Boolean
            For Each row As SongsRow In Me
                If row.RowState <> DataRowState.Deleted AndAlso _
                   row.IsGenreIDNull = False AndAlso _
                   row.GenreID = genreIDToFind Then _
                    Return True
            Next row
            Return False
        End Function

        Public Function GetSongIDByDiscIDAndTrackNumber(ByVal discID As Integer, ByVal trackNumber As Integer) As Integer
            Dim songID As Integer = -1
            For Each row As SongsRow In Me
                If row.RowState <> DataRowState.Deleted AndAlso _
                   row.IsTrackNumberNull = False AndAlso _
                   row.IsDiscIDNull = False AndAlso _
                   row.DiscID = discID AndAlso row.TrackNumber = trackNumber Then

                    Return row.SongID

                End If
            Next row
            Return songID
        End Function

        Public Function GetNextTracknumber(ByVal discID As Integer) As Integer
            Dim trackNum As Integer = 0
            For Each row As SongsRow In Me
                If row.RowState <> DataRowState.Deleted AndAlso _
                   row.IsTrackNumberNull = False AndAlso _
                   row.IsDiscIDNull = False Then
                    If row.DiscID = discID Then
                        If row.TrackNumber > trackNum Then trackNum = row.TrackNumber
                    End If
                End If
            Next row
            Return trackNum + 1
        End Function

        ''' <summary>
        ''' Cycles through all Songs records to find the highest SongID key.
        ''' </summary>
        ''' <returns>The highest SongID found.</returns>
        Public Function GetMaxSongID() As Integer
            Dim retVal As Integer = 0
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted Then
                    If song.SongID > retVal Then retVal = song.SongID
                End If
            Next
            Return retVal
        End Function

        ''' <summary>
        ''' Change the GenreID value for all songs found on the given disc ID.
        ''' </summary>
        ''' <param name="discID">Existing disc ID.</param>
        ''' <param name="toGenreID">Genre ID desired.</param>
        Public Sub ChangeGenreForAllSongsOnADisc(ByVal discID As Integer, _
                                          ByVal toGenreID As Integer)
            Try
                For Each song As SongsRow In Me
                    If song.RowState <> DataRowState.Deleted AndAlso song.IsDiscIDNull = False Then
                        If song.DiscID = discID Then song.GenreID = toGenreID
                    End If
                Next
            Catch ex As Exception
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Change the GenreID value for all songs having the given Artist name.
        ''' </summary>
        ''' <param name="artist">Artist name whose songs to update.</param>
        ''' <param name="toGenreID">Genre ID desired.</param>
        Public Sub ChangeGenreForAllSongsWithArtist(ByVal artist As String, _
                                            ByVal toGenreID As Integer)
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted Then
                    If song.ArtistName.Equals(artist) Then song.GenreID = toGenreID
                End If
            Next
        End Sub

        Public Sub HideAllSongsOnDisc(ByVal discID As Integer)
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted AndAlso song.IsDiscIDNull = False Then
                    If song.DiscID = discID Then song.HideInSongBook = True
                End If
            Next
        End Sub

        Public Sub UnHideAllSongsOnDisc(ByVal discID As Integer)
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted AndAlso song.IsDiscIDNull = False Then
                    If song.DiscID = discID Then song.HideInSongBook = False
                End If
            Next
        End Sub

        ''' <summary>
        ''' Hides or unhides all songs with the given genre.
        ''' </summary>
        ''' <param name="genreID">Genre ID to find.</param>
        ''' <param name="hideSongs">True to hide all songs.  False to unhide all hidden songs.</param>
        ''' <returns>The number of songs altered.</returns>
        Public Function ShowOrHideSongsForGenreID(ByVal genreID As Integer, _
                                                  Optional ByVal hideSongs As Boolean = True) As Integer
            Dim songsAltered As Integer = 0
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted AndAlso song.IsGenreIDNull = False Then
                    If hideSongs = True Then
                        If song.GenreID = genreID AndAlso Not IsSongHidden(song) Then
                            song.HideInSongBook = True
                            songsAltered = songsAltered + 1
                        End If
                    Else
                        If song.GenreID = genreID AndAlso IsSongHidden(song) Then
                            song.HideInSongBook = False
                            songsAltered = songsAltered + 1
                        End If
                    End If
                End If
            Next
            Return songsAltered
        End Function

        ''' <summary>
        ''' Hides or unhides all songs by the given artist.
        ''' </summary>
        ''' <param name="artist">Artist to find.</param>
        ''' <param name="hideSongs">True to hide all songs.  False to unhide all hidden songs.</param>
        ''' <returns>The number of songs altered.</returns>
        Public Function ShowOrHideSongsForArtist(ByVal artist As String, _
                                                  Optional ByVal hideSongs As Boolean = True) As Integer
            Dim songsAltered As Integer = 0
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted AndAlso song.IsArtistNameNull = False Then
                    If hideSongs = True Then
                        If song.ArtistName = artist AndAlso Not IsSongHidden(song) Then
                            song.HideInSongBook = True
                            songsAltered = songsAltered + 1
                        End If
                    Else
                        If song.ArtistName = artist AndAlso IsSongHidden(song) Then
                            song.HideInSongBook = False
                            songsAltered = songsAltered + 1
                        End If
                    End If
                End If
            Next
            Return songsAltered
        End Function

        ''' <summary>
        ''' Don't hide any songs in the song book.
        ''' </summary>
        ''' <returns>The number of changes made; songs whose hidden bit is flipped.</returns>
        Public Function ShowAllSongs() As Integer
            Dim changes As Integer = 0
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted Then
                    If IsSongHidden(song) Then
                        song.HideInSongBook = False
                        changes = changes + 1
                    End If
                End If
            Next
            Return changes
        End Function

        ''' <summary>
        ''' Find and hide or show ALL duplicate songs that may ocurr more than once.
        ''' </summary>
        Public Function ShowOrHideDuplicateSongs(Optional ByVal hideSongs As Boolean = True) As Integer
            Dim changes As Integer = 0

            Using source As New System.Windows.Forms.BindingSource
                source.DataSource = Me
                source.Sort = "ArtistName, SongTitle"
                Dim lastArtist As String = String.Empty
                Dim lastTitle As String = String.Empty

                For Each row As DataRowView In source.List
                    Dim curArtist As String = IIf(TypeOf row("ArtistName") Is System.DBNull, String.Empty, row("ArtistName"))
                    Dim curTitle As String = IIf(TypeOf row("SongTitle") Is System.DBNull, String.Empty, row("SongTitle"))
                    If curArtist.ToLower = lastArtist.ToLower And curTitle.ToLower = lastTitle.ToLower Then
                        Dim songID As Integer = Convert.ToInt32(row("SongID"))
                        If hideSongs = True Then
                            If Not IsSongHidden(songID) Then
                                HideSong(songID)
                                changes = changes + 1
                            End If
                        Else
                            If IsSongHidden(songID) Then
                                ShowSong(songID)
                                changes = changes + 1
                            End If
                        End If
                    Else
                        lastArtist = curArtist
                        lastTitle = curTitle
                    End If
                Next
            End Using

            Return changes
        End Function

        Public Function IsSongHidden(ByVal songID As Integer)
            Dim song As SongsRow = FindBySongID(songID)
            If song IsNot Nothing Then
                If song.IsHideInSongBookNull Then
                    song.HideInSongBook = False
                    Return False
                Else
                    Return song.HideInSongBook
                End If
            End If
            Return False
        End Function
        Public Function IsSongHidden(ByVal songRow As SongsRow) As Boolean
            If songRow IsNot Nothing Then
                If songRow.IsHideInSongBookNull Then
                    songRow.HideInSongBook = False
                    Return False
                Else
                    Return songRow.HideInSongBook
                End If
            End If
            Return False
        End Function

        Public Function HideSong(ByVal songID As Integer) As Boolean
            Dim song As SongsRow = FindBySongID(songID)
            If song IsNot Nothing Then
                song.HideInSongBook = True
                Return True
            End If
            Return False
        End Function
        Public Function ShowSong(ByVal songID As Integer) As Boolean
            Dim song As SongsRow = FindBySongID(songID)
            If song IsNot Nothing Then
                song.HideInSongBook = False
                Return True
            End If
            Return False
        End Function

        Public Function AllSongsOnDiscHidden(ByVal discID As Integer) As Boolean
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted AndAlso song.IsDiscIDNull = False Then
                    If song.DiscID = discID Then
                        If song.IsHideInSongBookNull = True OrElse song.HideInSongBook = False Then
                            Return False
                        End If
                    End If
                End If
            Next
            Return True
        End Function

        Public Function AllSongsOnDiscShown(ByVal discID As Integer) As Boolean
            For Each song As SongsRow In Me
                If song.RowState <> DataRowState.Deleted AndAlso song.IsDiscIDNull = False Then
                    If song.DiscID = discID Then
                        If song.IsHideInSongBookNull = False Then
                            If song.HideInSongBook = True Then
                                Return False
                            End If
                        End If
                    End If
                End If
            Next
            Return True

        End Function

        Public Function FindByDiscIDAndTrackNumber(ByVal discID As Integer, ByVal trackNumber As Integer) As SongsRow
            For Each songRow As SongsRow In Me
                If songRow.RowState <> DataRowState.Deleted AndAlso _
                   songRow.RowState <> DataRowState.Detached Then
                    If songRow.IsDiscIDNull = False AndAlso songRow.DiscID = discID AndAlso _
                   songRow.IsTrackNumberNull = False AndAlso songRow.TrackNumber = trackNumber Then

                        Return songRow
                    End If
                End If
            Next
            Return Nothing
        End Function

        Private Sub SongsDataTable_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            Dim row As SongsRow = CType(e.Row, SongsRow)
            If e.Column.ColumnName = "DiscID" AndAlso row.IsTrackNumberNull Then
                row.TrackNumber = GetNextTracknumber(CInt(e.ProposedValue))
            End If
        End Sub

        Private Sub SongsDataTable_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles Me.TableNewRow
            Dim row As SongsRow = CType(e.Row, SongsRow)
            'When a new Song is created, set the CreatedDate value for that row using the current date.
            row.CreatedDate = Now
            'When a new Song is created, set the tracknumber using the new song's disc id.
            If Not row.IsDiscIDNull Then row.TrackNumber = GetNextTracknumber(row.DiscID)
        End Sub

#End Region

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New
            Me.TableName = "Songs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SongIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSongID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ArtistNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArtistName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TrackNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DiscIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SongTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSongTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CreatedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FileNamePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileNamePath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GenreIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenreID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HideInSongBookColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHideInSongBook
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SongsRow
            Get
                Return CType(Me.Rows(index),SongsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongsRowChanging As SongsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongsRowChanged As SongsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongsRowDeleting As SongsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event SongsRowDeleted As SongsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddSongsRow(ByVal row As SongsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddSongsRow(ByVal ArtistName As String, ByVal TrackNumber As Integer, ByVal parentDiscsRowByFK_Songs_Discs As DiscsRow, ByVal SongTitle As String, ByVal Remarks As String, ByVal CreatedDate As Date, ByVal FileNamePath As String, ByVal parentGenreRowByFK_Songs_Genre As GenreRow, ByVal HideInSongBook As Boolean) As SongsRow
            Dim rowSongsRow As SongsRow = CType(Me.NewRow,SongsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ArtistName, TrackNumber, Nothing, SongTitle, Remarks, CreatedDate, FileNamePath, Nothing, HideInSongBook}
            If (Not (parentDiscsRowByFK_Songs_Discs) Is Nothing) Then
                columnValuesArray(3) = parentDiscsRowByFK_Songs_Discs(0)
            End If
            If (Not (parentGenreRowByFK_Songs_Genre) Is Nothing) Then
                columnValuesArray(8) = parentGenreRowByFK_Songs_Genre(0)
            End If
            rowSongsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSongsRow)
            Return rowSongsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindBySongID(ByVal SongID As Integer) As SongsRow
            Return CType(Me.Rows.Find(New Object() {SongID}),SongsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SongsDataTable = CType(MyBase.Clone,SongsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SongsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnSongID = MyBase.Columns("SongID")
            Me.columnArtistName = MyBase.Columns("ArtistName")
            Me.columnTrackNumber = MyBase.Columns("TrackNumber")
            Me.columnDiscID = MyBase.Columns("DiscID")
            Me.columnSongTitle = MyBase.Columns("SongTitle")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnCreatedDate = MyBase.Columns("CreatedDate")
            Me.columnFileNamePath = MyBase.Columns("FileNamePath")
            Me.columnGenreID = MyBase.Columns("GenreID")
            Me.columnHideInSongBook = MyBase.Columns("HideInSongBook")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnSongID = New Global.System.Data.DataColumn("SongID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSongID)
            Me.columnArtistName = New Global.System.Data.DataColumn("ArtistName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtistName)
            Me.columnTrackNumber = New Global.System.Data.DataColumn("TrackNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackNumber)
            Me.columnDiscID = New Global.System.Data.DataColumn("DiscID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscID)
            Me.columnSongTitle = New Global.System.Data.DataColumn("SongTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSongTitle)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnCreatedDate = New Global.System.Data.DataColumn("CreatedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedDate)
            Me.columnFileNamePath = New Global.System.Data.DataColumn("FileNamePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileNamePath)
            Me.columnGenreID = New Global.System.Data.DataColumn("GenreID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenreID)
            Me.columnHideInSongBook = New Global.System.Data.DataColumn("HideInSongBook", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHideInSongBook)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSongID}, true))
            Me.columnSongID.AutoIncrement = true
            Me.columnSongID.AutoIncrementSeed = 1
            Me.columnSongID.AllowDBNull = false
            Me.columnSongID.Unique = true
            Me.columnArtistName.MaxLength = 255
            Me.columnSongTitle.MaxLength = 255
            Me.columnRemarks.MaxLength = 512
            Me.columnHideInSongBook.DefaultValue = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewSongsRow() As SongsRow
            Return CType(Me.NewRow,SongsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SongsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SongsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SongsRowChanged(Me, New SongsRowChangeEvent(CType(e.Row,SongsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SongsRowChanging(Me, New SongsRowChangeEvent(CType(e.Row,SongsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SongsRowDeleted(Me, New SongsRowChangeEvent(CType(e.Row,SongsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SongsRowDeleting(Me, New SongsRowChangeEvent(CType(e.Row,SongsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveSongsRow(ByVal row As SongsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SongBookDBDataSet = New SongBookDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SongsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DiscsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDiscs As DiscsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDiscs = CType(Me.Table,DiscsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DiscID() As Integer
            Get
                Return CType(Me(Me.tableDiscs.DiscIDColumn),Integer)
            End Get
            Set
                Me(Me.tableDiscs.DiscIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CompletePath() As String
            Get
                If Me.IsCompletePathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableDiscs.CompletePathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDiscs.CompletePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Remarks() As String
            Get
                If Me.IsRemarksNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableDiscs.RemarksColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDiscs.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DiscTitle() As String
            Get
                If Me.IsDiscTitleNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableDiscs.DiscTitleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDiscs.DiscTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AlbumTitle() As String
            Get
                If Me.IsAlbumTitleNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableDiscs.AlbumTitleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableDiscs.AlbumTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CreatedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDiscs.CreatedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedDate' in table 'Discs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDiscs.CreatedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCompletePathNull() As Boolean
            Return Me.IsNull(Me.tableDiscs.CompletePathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCompletePathNull()
            Me(Me.tableDiscs.CompletePathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tableDiscs.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRemarksNull()
            Me(Me.tableDiscs.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsDiscTitleNull() As Boolean
            Return Me.IsNull(Me.tableDiscs.DiscTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetDiscTitleNull()
            Me(Me.tableDiscs.DiscTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsAlbumTitleNull() As Boolean
            Return Me.IsNull(Me.tableDiscs.AlbumTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetAlbumTitleNull()
            Me(Me.tableDiscs.AlbumTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCreatedDateNull() As Boolean
            Return Me.IsNull(Me.tableDiscs.CreatedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCreatedDateNull()
            Me(Me.tableDiscs.CreatedDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GetSongsRows() As SongsRow()
            If (Me.Table.ChildRelations("FK_Songs_Discs") Is Nothing) Then
                Return New SongsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Songs_Discs")),SongsRow())
            End If
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SongBookSettingsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSongBookSettings As SongBookSettingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSongBookSettings = CType(Me.Table,SongBookSettingsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Key() As String
            Get
                Return CType(Me(Me.tableSongBookSettings.KeyColumn),String)
            End Get
            Set
                Me(Me.tableSongBookSettings.KeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableSongBookSettings.ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'SongBookSettings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSongBookSettings.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableSongBookSettings.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetValueNull()
            Me(Me.tableSongBookSettings.ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class GenreRow
        Inherits Global.System.Data.DataRow
        
        Private tableGenre As GenreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGenre = CType(Me.Table,GenreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GenreID() As Short
            Get
                Return CType(Me(Me.tableGenre.GenreIDColumn),Short)
            End Get
            Set
                Me(Me.tableGenre.GenreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GenreName() As String
            Get
                If Me.IsGenreNameNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableGenre.GenreNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableGenre.GenreNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsGenreNameNull() As Boolean
            Return Me.IsNull(Me.tableGenre.GenreNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetGenreNameNull()
            Me(Me.tableGenre.GenreNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GetSongsRows() As SongsRow()
            If (Me.Table.ChildRelations("FK_Songs_Genre") Is Nothing) Then
                Return New SongsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Songs_Genre")),SongsRow())
            End If
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SongsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSongs As SongsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSongs = CType(Me.Table,SongsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SongID() As Integer
            Get
                Return CType(Me(Me.tableSongs.SongIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSongs.SongIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ArtistName() As String
            Get
                If Me.IsArtistNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableSongs.ArtistNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSongs.ArtistNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TrackNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSongs.TrackNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackNumber' in table 'Songs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSongs.TrackNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DiscID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSongs.DiscIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DiscID' in table 'Songs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSongs.DiscIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SongTitle() As String
            Get
                If Me.IsSongTitleNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSongs.SongTitleColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSongs.SongTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Remarks() As String
            Get
                If Me.IsRemarksNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSongs.RemarksColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSongs.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CreatedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSongs.CreatedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreatedDate' in table 'Songs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSongs.CreatedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property FileNamePath() As String
            Get
                If Me.IsFileNamePathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableSongs.FileNamePathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableSongs.FileNamePathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GenreID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSongs.GenreIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GenreID' in table 'Songs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSongs.GenreIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property HideInSongBook() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSongs.HideInSongBookColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HideInSongBook' in table 'Songs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSongs.HideInSongBookColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GenreRow() As GenreRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Songs_Genre")),GenreRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Songs_Genre"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DiscsRow() As DiscsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Songs_Discs")),DiscsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Songs_Discs"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsArtistNameNull() As Boolean
            Return Me.IsNull(Me.tableSongs.ArtistNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetArtistNameNull()
            Me(Me.tableSongs.ArtistNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTrackNumberNull() As Boolean
            Return Me.IsNull(Me.tableSongs.TrackNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTrackNumberNull()
            Me(Me.tableSongs.TrackNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsDiscIDNull() As Boolean
            Return Me.IsNull(Me.tableSongs.DiscIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetDiscIDNull()
            Me(Me.tableSongs.DiscIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsSongTitleNull() As Boolean
            Return Me.IsNull(Me.tableSongs.SongTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetSongTitleNull()
            Me(Me.tableSongs.SongTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tableSongs.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRemarksNull()
            Me(Me.tableSongs.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCreatedDateNull() As Boolean
            Return Me.IsNull(Me.tableSongs.CreatedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCreatedDateNull()
            Me(Me.tableSongs.CreatedDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFileNamePathNull() As Boolean
            Return Me.IsNull(Me.tableSongs.FileNamePathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFileNamePathNull()
            Me(Me.tableSongs.FileNamePathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsGenreIDNull() As Boolean
            Return Me.IsNull(Me.tableSongs.GenreIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetGenreIDNull()
            Me(Me.tableSongs.GenreIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHideInSongBookNull() As Boolean
            Return Me.IsNull(Me.tableSongs.HideInSongBookColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHideInSongBookNull()
            Me(Me.tableSongs.HideInSongBookColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class DiscsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DiscsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As DiscsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As DiscsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class SongBookSettingsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SongBookSettingsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As SongBookSettingsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As SongBookSettingsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class GenreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As GenreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As GenreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As GenreRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class SongsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SongsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As SongsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As SongsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
