Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Soap

Namespace ApplicationFramework.Misc

  ''' <summary>
  ''' Saves a recent-files list to an XML (SOAP) file and reads it back. The file records each
  ''' entry's own type, so the program's entry class comes back as itself.
  ''' </summary>
  Public NotInheritable Class MostRecentlyUsedManagerSerializer

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Reads the list saved in the file. A file that does not hold a saved list throws a
    ''' SerializationException.
    ''' </summary>
    Public Shared Function GetDeserializedMostRecentlyUsedManager(ByVal fileName As String) As MostRecentlyUsedManager
      Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
        Dim graph As Object
        Try
          graph = CreateFormatter.Deserialize(stream)
        Catch ex As Xml.XmlException
          Throw New SerializationException(String.Format("{0} is not a saved recent-files list.", fileName), ex)
        End Try

        If Not TypeOf graph Is MostRecentlyUsedManager Then
          Throw New SerializationException(String.Format("{0} is not a saved recent-files list.", fileName))
        End If
        Return DirectCast(graph, MostRecentlyUsedManager)
      End Using
    End Function

    ''' <summary>
    ''' Writes the list to the file, replacing it.
    ''' </summary>
    Public Shared Sub SerializeMostRecentlyUsedManager(ByVal fileName As String, ByVal manager As MostRecentlyUsedManager)
      Using stream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
        CreateFormatter.Serialize(stream, manager)
      End Using
    End Sub

    ''' <summary>
    ''' Types are written without their assembly version, so a list saved by one version of the
    ''' program reads back in the next.
    ''' </summary>
    Private Shared Function CreateFormatter() As SoapFormatter
      Dim formatter As New SoapFormatter
      formatter.AssemblyFormat = FormatterAssemblyStyle.Simple
      Return formatter
    End Function

  End Class

End Namespace
