Imports System.Net
Imports SyviRix.ApplicationFramework.Misc

Public Class ApplicationUpdaterTests

  ''' <summary>
  ''' Answers the offer as a user who declines would, and notes the version offered.
  ''' </summary>
  Private Class DecliningUpdater
    Inherits ApplicationUpdater

    Friend OfferedVersion As Version

    Friend Sub New(ByVal versionFileUrl As String, ByVal setupProgramUrl As String)
      MyBase.New(versionFileUrl, setupProgramUrl, UpdateType.AutomaticCheck)
    End Sub

    Protected Overrides Function OfferUpdate(ByVal publishedVersion As Version) As Boolean
      Me.OfferedVersion = publishedVersion
      Return False
    End Function
  End Class

  ''' <summary>
  ''' Serves a folder holding the given version file (none for Nothing) and checks against it.
  ''' </summary>
  Private Shared Function CheckWithPublishedVersion(ByVal published As String) As DecliningUpdater
    Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Directory.CreateDirectory(folder)
    If published IsNot Nothing Then IO.File.WriteAllText(Path.Combine(folder, "version.txt"), published & vbLf)
    Try
      Using server As New LocalServer("-m http.server {0} --bind 127.0.0.1 --directory """ & folder & """")
        Dim updater As New DecliningUpdater(String.Format("http://{0}/version.txt", server.Address), _
                                            String.Format("http://{0}/ValbeTroSetup.exe", server.Address))
        updater.CheckForUpdate()
        Return updater
      End Using
    Finally
      Directory.Delete(folder, True)
    End Try
  End Function

  ''' <summary>
  ''' The running program's version, as the updater reads it through My.Application.Info.
  ''' </summary>
  Private Shared Function RunningVersion() As Version
    Dim program As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
    If program Is Nothing Then program = GetType(ApplicationUpdater).Assembly
    Return program.GetName().Version
  End Function

  <Fact>
  Public Sub NewerVersionIsOffered()
    Dim newer As New Version(RunningVersion().Major + 1, 0, 0, 0)

    Assert.Equal(newer, CheckWithPublishedVersion(newer.ToString()).OfferedVersion)
  End Sub

  <Fact>
  Public Sub SameVersionIsNotOffered()
    Assert.Null(CheckWithPublishedVersion(RunningVersion().ToString()).OfferedVersion)
  End Sub

  <Fact>
  Public Sub MissingVersionFileThrowsToTheCaller()
    Assert.Throws(Of WebException)(Sub() CheckWithPublishedVersion(Nothing))
  End Sub

End Class
