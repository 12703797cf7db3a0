' These tests save a new song book in each of three file extensions and check that discs, songs,
' genres and a settings value survive reading it back. They also check that an .sb zip archive
' whose entry holds a serialized list instead of a song book is refused with a
' SerializationException.
Imports SyviRix.ValbeTro.Data

Public Class SongBookFileTests

    ''' <summary>
    ''' A new song book takes its genres from the shipped GenreDefaults.xml; saved in each file
    ''' format and read back as the program opens it, it keeps its discs, songs and genres.
    ''' </summary>
    <Theory>
    <InlineData(".psb")>
    <InlineData(".sbz")>
    <InlineData(".sb")>
    Public Sub SavedSongBookLoadsBackWithItsData(ByVal extension As String)
        ' An empty path gives a fresh book, which the next line expects to start with exactly two
        ' genres.
        Dim book As New SongBookDBDataSet(String.Empty)
        Assert.Equal(2, book.Genre.Count)
        ' GenreID 2 is the genre the later asserts expect to read back as Rock, and ID 1 as Pop.
        Dim rock As SongBookDBDataSet.GenreRow = book.Genre.FindByGenreID(2)
        Dim disc1 = book.Discs.AddDiscsRow("/karaoke/SC8100/", "", "SC8100", "Hits", Date.Today)
        Dim disc2 = book.Discs.AddDiscsRow("/karaoke/SC8101/", "", "SC8101", "More Hits", Date.Today)
        book.Songs.AddSongsRow("Queen", 5, disc1, "Bohemian Rhapsody", "", Date.Today, "a.cdg", rock, False)
        book.Songs.AddSongsRow("Abba", 1, disc2, "Waterloo", "", Date.Today, "b.cdg", book.Genre.FindByGenreID(1), False)
        book.Songs.AddSongsRow("Abba", 2, disc2, "Fernando", "", Date.Today, "c.cdg", book.Genre.FindByGenreID(1), False)
        book.AcceptChanges()

        ' A GUID name keeps each theory case on its own temp file, and the extension is the only
        ' thing that changes between cases.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
        book.ToFile(file)
        Dim loaded As SongBookDBDataSet
        ' Only .sb files are read through the serializer; .psb and .sbz go through the constructor
        ' that takes a path.
        If extension = ".sb" Then
            loaded = SongBookDBDataSetSerializer.GetDeserializedSongBookDBDataSet(file)
        Else
            loaded = New SongBookDBDataSet(file)
        End If
        ' Deleting before the asserts means a failed assertion leaves no temp file behind.
        IO.File.Delete(file)

        Assert.Equal(2, loaded.Discs.Count)
        Assert.Equal(3, loaded.Songs.Count)
        ' An empty filter with the "GenreID" sort returns every genre row in ID order, so the
        ' names must come back as Pop and then Rock.
        Assert.Equal(New String() {"Pop", "Rock"}, loaded.Genre.Select("", "GenreID").Select(Function(r) CStr(r("GenreName"))).ToArray())
        Dim song As SongBookDBDataSet.SongsRow = loaded.Songs.Select("SongTitle = 'Bohemian Rhapsody'")(0)
        Assert.Equal("Queen", song.ArtistName)
        Assert.Equal("SC8100", song.DiscsRow.DiscTitle)
        Assert.Equal("Rock", song.GenreRow.GenreName)
        ' The test never sets this title, so it has to come with the new book's settings and
        ' survive the save; a missing setting falls back to "" and fails.
        Assert.Equal("Test Song Book", loaded.SongBookSettings.GetSettingValue("SongBookTitle", ""))
    End Sub

    ''' <summary>An older (sb) file that holds anything but a song book is refused before it is built.</summary>
    <Fact>
    Public Sub OlderFileHoldingAnotherTypeIsRefused()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".sb")
        ' The archive has the same zip shape as an .sb file, but its one entry holds a
        ' BinaryFormatter-serialized ArrayList.
        Using data As New MemoryStream, zip As New Ionic.Zip.ZipFile
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(data, New Collections.ArrayList From {"Queen"})
            ' Rewinding lets the zip entry read the serialized bytes from the start instead of
            ' from the end of the stream.
            data.Position = 0
            zip.AddEntry("list.psb", data)
            zip.Save(file)
        End Using
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Function() SongBookDBDataSetSerializer.GetDeserializedSongBookDBDataSet(file))
        IO.File.Delete(file)
    End Sub

End Class
