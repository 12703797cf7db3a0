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

    ''' <summary>Extensions are equal by their text alone; Nothing on either side is equal only to Nothing.</summary>
    <Fact>
    Public Sub ExtensionsCompareByTextAndWithNothing()
        Dim mp3 As New FileExtension(FileExtensionCategoryType.Music, ".mp3"), none As FileExtension = Nothing
        Assert.True(mp3 = New FileExtension(FileExtensionCategoryType.Video, ".mp3"))
        Assert.False(mp3.Equals(none))
        Assert.False(none = mp3)
        Assert.True(none <> mp3)
        Assert.True(none = Nothing)
    End Sub

    ''' <summary>
    ''' A selector given its extensions and no data file: OK in Configure keeps the edits for the
    ''' selection rather than failing to save them.
    ''' </summary>
    <Fact>
    Public Sub SelectorWithoutDataFileTakesConfiguredEdits()
        Dim selector As New FileExtensionSelector(New FileExtensions({New FileExtension(FileExtensionCategoryType.Karaoke, ".cdg")}))
        Using closer As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub() Windows.Forms.Application.OpenForms.OfType(Of EditFileExtensionsForm).ToList().ForEach(Sub(f) f.DialogResult = Windows.Forms.DialogResult.OK)
            closer.Start()
            CType(selector.GetType().GetField("_ConfigureButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(selector), Windows.Forms.Button).PerformClick()
        End Using
        Assert.Equal({".cdg"}, selector.SelectedExtensions)
    End Sub

End Class
