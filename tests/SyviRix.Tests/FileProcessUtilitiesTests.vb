Imports Ionic.Zip
Imports SyviRix.FileProcessing

Public Class FileProcessUtilitiesTests

    ''' <summary>
    ''' A known song extension is replaced, whatever its case; any other text after a dot stays part
    ''' of the name.
    ''' </summary>
    <Fact>
    Public Sub ChangeExtensionReplacesOnlySongExtensions()
        Assert.Equal("Old.cdg", FileProcessUtilities.ChangeExtension("Old.mp3", "cdg"))
        Assert.Equal("Mr. Smith.zip", FileProcessUtilities.ChangeExtension("Mr. Smith", ".zip"))
        Assert.Equal("Old.zip", FileProcessUtilities.ChangeExtension("Old", ".zip"))
        Assert.Equal("Old.cdg", FileProcessUtilities.ChangeExtension("Old.MCG", "cdg"))
    End Sub

    ''' <summary>
    ''' A song zipped from its mp3 and cdg files is renamed, both the archive and its entries.
    ''' </summary>
    <Fact>
    Public Sub ZippedSongFileIsRenamed()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "Old.mp3"), "music")
        File.WriteAllText(Path.Combine(folder, "Old.cdg"), "graphics")
        Dim ok As Boolean
        FileProcessUtilities.ZipKaraokeFiles(Path.Combine(folder, "Old"), ok)
        Assert.True(ok)

        Dim message As String = FileProcessUtilities.RenameZipFile(Path.Combine(folder, "Old"), "Queen - Bohemian Rhapsody", ok)

        Assert.True(ok, message)
        Assert.Equal(New String() {"Queen - Bohemian Rhapsody.zip"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).ToArray())
        Using zip As ZipFile = ZipFile.Read(Path.Combine(folder, "Queen - Bohemian Rhapsody.zip"))
            Assert.Equal(New String() {"Queen - Bohemian Rhapsody.cdg", "Queen - Bohemian Rhapsody.mp3"}, zip.EntryFileNames.OrderBy(Function(n) n).ToArray())
        End Using
        Directory.Delete(folder, True)
    End Sub

End Class
