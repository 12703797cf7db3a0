Imports SyviRix.CDServices
Imports SyviRix.ValbeTro.Data

Friend NotInheritable Class CDDataImportUtilities

    ''' <summary>
    ''' Wraps each drive letter the CD service reports in a CDDevice, keeping its order; no drives
    ''' gives an empty list.
    ''' </summary>
    Friend Shared Function GetCdromDriveLetterList() As List(Of CDDevice)
        Dim retCdDeviceList As New List(Of CDDevice)

        Dim cdDriveLetters() As Char = CDServices.CDDrive.GetCDDriveLetters
        For Each driveLetter As Char In cdDriveLetters
            retCdDeviceList.Add(New CDDevice(driveLetter))
        Next

        Return retCdDeviceList
    End Function

    Friend Shared Function GetCddbSources() As CddbSourcesDataSet
        Dim dataSet As New CddbSourcesDataSet

        Try
            ' The path is the program folder, the configured data folder name and the sources file
            ' name; Auto mode uses an embedded schema when present, as written by
            ' GenerateCddbSourcesXmlFile.
            dataSet.ReadXml(My.Application.Info.DirectoryPath & "\" & My.Settings.DefaultDataFileFolderName & "\" & My.Settings.CddbSourcesFileName, System.Data.XmlReadMode.Auto)
            dataSet.AcceptChanges()
        Catch ex As Exception
            g_EventLogger.AddExceptionInformation(ex, "A problem occurred when loading the CddbSources from the XML file.")
            ' On any load failure the set still holds one row, keyed by the server saved in
            ' settings and marked unable to load, so the selected server still appears.
            dataSet.CddbSources.AddCddbSourcesRow(My.Settings.SelectedCddbServer, "<UnableToLoad>", "<UnableToLoad>", "<UnableToLoad>")
            dataSet.AcceptChanges()
        End Try

        Return dataSet
    End Function

    Friend Shared Sub EjectCD(ByVal driveLetter As Char)
        Dim cdRomDrive As New CDServices.CDDrive()
        Try
            cdRomDrive.Open(driveLetter)
            cdRomDrive.EjectCD()
        Finally
            cdRomDrive.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the three default servers with the schema embedded, overwriting the file
    ''' GetCddbSources reads; AcceptChanges leaves the rows unchanged before writing.
    ''' </summary>
    Friend Shared Sub GenerateCddbSourcesXmlFile()
        Dim dataSet As New CddbSourcesDataSet

        dataSet.CddbSources.AddCddbSourcesRow("tracktype.org", "Track Type", "Australia", String.Empty)
        dataSet.CddbSources.AddCddbSourcesRow("freedb.freedb.org", "Free DB", "United States", "Primary FreeDB Server")
        dataSet.CddbSources.AddCddbSourcesRow("gnudb.gnudb.org", "GNU DB", "United States", String.Empty)

        dataSet.AcceptChanges()

        dataSet.WriteXml(My.Application.Info.DirectoryPath() & "\" & My.Settings.DefaultDataFileFolderName & "\" & My.Settings.CddbSourcesFileName, System.Data.XmlWriteMode.WriteSchema)
    End Sub

End Class
