Imports SyviRix

Public Class FileExtensionTests

    ''' <summary>
    ''' An extension is valid with or without one leading dot, and invalid with a further dot or
    ''' with any character that a file name can't hold.
    ''' </summary>
    <Fact>
    Public Sub IsValidExtensionChecksDotsAndCharacters()
        Assert.True(CBool(FileExtension.IsValidExtension("mp3")))
        Assert.True(CBool(FileExtension.IsValidExtension(".mp3")))
        Assert.False(CBool(FileExtension.IsValidExtension(".")))
        Assert.False(CBool(FileExtension.IsValidExtension("tar.gz")))
        For Each c As Char In Path.GetInvalidFileNameChars()
            Assert.False(CBool(FileExtension.IsValidExtension("c" & c & "g")))
        Next
    End Sub

End Class
