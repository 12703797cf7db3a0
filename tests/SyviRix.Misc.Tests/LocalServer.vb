Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A python3 server process on a free loopback port, started for one test and ended on Dispose.
''' </summary>
Friend NotInheritable Class LocalServer
  Implements IDisposable

  Private _Process As Process
  Private _Port As Integer

  ''' <summary>
  ''' Starts "python3 arguments", where {0} in the arguments stands for the port, and waits until
  ''' the port takes connections.
  ''' </summary>
  Friend Sub New(ByVal arguments As String)
    Me._Port = FreePort()
    Me._Process = Process.Start(New ProcessStartInfo("python3", String.Format(arguments, Me._Port)) With {.UseShellExecute = False})
    For attempt As Integer = 1 To 100
      Try
        Using client As New TcpClient("127.0.0.1", Me._Port)
        End Using
        Return
      Catch ex As SocketException
        Threading.Thread.Sleep(100)
      End Try
    Next
    Throw New InvalidOperationException("The server did not start: python3 " & arguments)
  End Sub

  ''' <summary>
  ''' "127.0.0.1:port"
  ''' </summary>
  Friend ReadOnly Property Address() As String
    Get
      Return "127.0.0.1:" & Me._Port
    End Get
  End Property

  Friend Shared Function FreePort() As Integer
    Dim listener As New TcpListener(IPAddress.Loopback, 0)
    listener.Start()
    FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
    listener.Stop()
  End Function

  ''' <summary>
  ''' A path in this repository, e.g. "stubs/CddbServer/cddb_server.py".
  ''' </summary>
  Friend Shared Function RepositoryPath(ByVal relativePath As String) As String
    Dim folder As String = Path.GetDirectoryName(New Uri(GetType(LocalServer).Assembly.CodeBase).LocalPath)
    While Not Directory.Exists(Path.Combine(folder, "stubs"))
      folder = Path.GetDirectoryName(folder)
    End While
    Return Path.Combine(folder, relativePath)
  End Function

  Public Sub Dispose() Implements IDisposable.Dispose
    Me._Process.Kill()
    Me._Process.WaitForExit()
    Me._Process.Dispose()
  End Sub

End Class
