Imports SyviRix.FileProcessing

Public Class FileNameMaskTests

    ''' <summary>
    ''' A song file name read with an input mask gives its track, artist and title, the disc comes
    ''' from the song's folder, and the output mask builds the new file name from them.
    ''' </summary>
    <Fact>
    Public Sub MaskParsesSongFileNameAndBuildsOutputName()
        Dim file As String = Path.Combine(Path.GetTempPath(), "SC8100", "SC8100-05 - Queen - Bohemian Rhapsody.cdg")
        Dim song As New PreProcessedSongFile(file, "{Ignore}-{TrackNumber} - {Artist} - {Title}",
                                             "{Disc} - {TrackNumber} - {Artist} - {Title}", ProcessMethodType.IgnoreMismatch)

        Assert.True(song.IsMatch)
        Assert.Equal(New Song("Queen", "Bohemian Rhapsody", 5, "<No Album Name>", "SC8100"), song.ProcessedSong)
        Assert.Equal("SC8100 - 05 - Queen - Bohemian Rhapsody", song.ToFileName())
    End Sub

    ''' <summary>
    ''' Each kind of invalid mask is named by the validation and refused by the constructor.
    ''' </summary>
    <Theory>
    <InlineData("", FileNameMask.FileNameMaskValidationResult.IsNullOrEmpty)>
    <InlineData("Artist - Title", FileNameMask.FileNameMaskValidationResult.ContainsZeroElements)>
    <InlineData("{Artist}:{Title}", FileNameMask.FileNameMaskValidationResult.ContainsInvalidCharacters)>
    <InlineData("{Artist} - {Singer}", FileNameMask.FileNameMaskValidationResult.ContainsInvalidMaskElements)>
    <InlineData("{Title} - {Title}", FileNameMask.FileNameMaskValidationResult.ContainsDuplicateMaskElements)>
    Public Sub InvalidMaskIsRejected(ByVal mask As String, ByVal reason As FileNameMask.FileNameMaskValidationResult)
        Assert.Equal(reason, FileNameMask.ValidateFileNameMask(mask))
        Assert.Throws(Of ArgumentException)(Function() New FileNameMask(mask))
    End Sub

End Class
