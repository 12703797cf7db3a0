Imports SyviRix.ValbeTro

Public Class ReportDefinitionTests

    ''' <summary>
    ''' "&lt;Style&gt;_By&lt;Grouping&gt;.rdlc" gives the style and the grouping; the path is kept as given
    ''' and the file need not exist.
    ''' </summary>
    <Fact>
    Public Sub FileNameGivesStyleAndGrouping()
        Dim file As String = Path.Combine(Path.GetTempPath(), "ReportDefinitions", "Default_ByArtist.rdlc")

        Dim definition As New ReportDefinition(file)

        Assert.Equal("Default", definition.ReportStyle)
        Assert.Equal("Artist", definition.ReportGrouping)
        Assert.Equal(file, definition.ReportFileNameAndPath)
    End Sub

    ''' <summary>The last "_By" splits the name, so a style may hold underscores and "_By" itself.</summary>
    <Fact>
    Public Sub LastBySplitsStyleFromGrouping()
        Dim definition As New ReportDefinition(Path.Combine(Path.GetTempPath(), "Large_Bylines_ByDisc.rdlc"))

        Assert.Equal("Large_Bylines", definition.ReportStyle)
        Assert.Equal("Disc", definition.ReportGrouping)
    End Sub

    ''' <summary>A name without "_By" is all style, with an empty grouping.</summary>
    <Fact>
    Public Sub NameWithoutByHasNoGrouping()
        Dim definition As New ReportDefinition(Path.Combine(Path.GetTempPath(), "Plain.rdlc"))

        Assert.Equal("Plain", definition.ReportStyle)
        Assert.Equal(String.Empty, definition.ReportGrouping)
    End Sub

End Class
