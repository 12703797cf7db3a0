Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Windows.Forms

Namespace ApplicationFramework.Misc

  ''' <summary>
  ''' Reads the version file that the update server publishes and compares it with the running
  ''' program's version. When a newer version is published the user is offered it, and on Yes the
  ''' setup program is downloaded to the temporary folder and started. Download and version file
  ''' errors are thrown to the caller.
  ''' </summary>
  Public Class ApplicationUpdater

#Region " Enumerations "

    ''' <summary>
    ''' How the check was started. Manual and UserInitiated checks were asked for by the user, so
    ''' they say when no newer version is published; the automatic ones then stay silent.
    ''' </summary>
    Public Enum UpdateType
      Manual
      AutomaticSilent
      AutomaticCheck
      UserInitiated
    End Enum

#End Region

#Region " Class Variables "

    Private _VersionFileUrl As String
    Private _SetupProgramUrl As String
    Private _Type As UpdateType

#End Region

#Region " Constructors "

    ''' <summary>
    ''' The version file holds the published version as text, e.g. "1.2.0.0".
    ''' </summary>
    Public Sub New(ByVal versionFileUrl As String, ByVal setupProgramUrl As String, ByVal type As UpdateType)
      Me._VersionFileUrl = versionFileUrl
      Me._SetupProgramUrl = setupProgramUrl
      Me._Type = type
    End Sub

#End Region

#Region " Public Methods "

    Public Sub CheckForUpdate()
      Dim currentVersion As Version = My.Application.Info.Version
      Dim publishedVersion As Version

      Using client As New WebClient
        publishedVersion = New Version(client.DownloadString(Me._VersionFileUrl).Trim)
      End Using

      If publishedVersion > currentVersion Then
        If Me.OfferUpdate(publishedVersion) Then
          ' The setup program keeps the file name it has on the server.
          Dim setupFileName As String = Path.Combine(Path.GetTempPath, Path.GetFileName(New Uri(Me._SetupProgramUrl).LocalPath))
          Using client As New WebClient
            client.DownloadFile(Me._SetupProgramUrl, setupFileName)
          End Using
          Process.Start(setupFileName)
        End If
      ElseIf Me._Type = UpdateType.Manual OrElse Me._Type = UpdateType.UserInitiated Then
        MessageBox.Show(String.Format("You have the latest version ({0}).", currentVersion), _
                        "No Update Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If
    End Sub

#End Region

#Region " Protected Methods "

    ''' <summary>
    ''' Asks the user whether to download and install the published version; True means yes.
    ''' </summary>
    Protected Overridable Function OfferUpdate(ByVal publishedVersion As Version) As Boolean
      Return MessageBox.Show(String.Format("Version {0} is available (you have version {1}).  Do you want to download and install it now?", _
                                           publishedVersion, My.Application.Info.Version), _
                             "Update Available", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

#End Region

  End Class

End Namespace
