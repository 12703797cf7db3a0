' Checks MostRecentlyUsedManager with a program-defined entry type: three entries saved by
' MostRecentlyUsedManagerSerializer to a unique temporary XML file read back as RecentFile in the
' order added, a second entry whose path differs only by letter case is refused, and a saved file
' cut to half its length fails to load.
Imports System.Runtime.Serialization
Imports SyviRix.ApplicationFramework.Misc

Public Class MostRecentlyUsedTests

  ''' <summary>
  ''' The program's own entry type, as 005's MostRecentlyUsedFile is: it must come back as itself.
  ''' </summary>
  <Serializable()> _
  Friend Class RecentFile
    Inherits MostRecentlyUsedFileBase

    Friend Sub New(ByVal fileName As String)
      MyBase.New(fileName)
    End Sub
  End Class

  <Fact>
  Public Sub SavedListReadsBackInOrder()
    Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
    Dim manager As New MostRecentlyUsedManager
    manager.AddMruItem(New RecentFile("/songs/Rock.sbz"))
    manager.AddMruItem(New RecentFile("/songs/Karaoke.psb"))
    manager.AddMruItem(New RecentFile("/old/Legacy.sb"))

    MostRecentlyUsedManagerSerializer.SerializeMostRecentlyUsedManager(file, manager)
    Dim readBack As MostRecentlyUsedManager = MostRecentlyUsedManagerSerializer.GetDeserializedMostRecentlyUsedManager(file)

    Dim paths As New List(Of String)
    ' The typed loop casts each entry, so entries that did not come back as RecentFile would fail
    ' here.
    For Each item As RecentFile In readBack
      paths.Add(item.FilePath)
    Next
    Assert.Equal(New String() {"/songs/Rock.sbz", "/songs/Karaoke.psb", "/old/Legacy.sb"}, paths)
    IO.File.Delete(file)
  End Sub

  <Fact>
  Public Sub FileAddedTwiceThrows()
    Dim manager As New MostRecentlyUsedManager
    manager.AddMruItem(New RecentFile("C:\Songs\Rock.sbz"))

    ' Same path in another letter case: the manager treats it as a duplicate.
    Assert.Throws(Of ArgumentException)(Sub() manager.AddMruItem(New RecentFile("c:\songs\ROCK.sbz")))
  End Sub

  <Fact>
  Public Sub DamagedFileThrowsSerializationException()
    Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
    Dim manager As New MostRecentlyUsedManager
    manager.AddMruItem(New RecentFile("/songs/Rock.sbz"))
    MostRecentlyUsedManagerSerializer.SerializeMostRecentlyUsedManager(file, manager)
    Dim saved As String = IO.File.ReadAllText(file)
    ' Integer division keeps the first half of the XML, leaving it unfinished.
    IO.File.WriteAllText(file, saved.Substring(0, saved.Length \ 2))

    Assert.Throws(Of SerializationException)(Sub() MostRecentlyUsedManagerSerializer.GetDeserializedMostRecentlyUsedManager(file))
    IO.File.Delete(file)
  End Sub

End Class
