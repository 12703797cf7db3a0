Imports SyviRix.ApplicationFramework.ExceptionManagement

Namespace My
Partial Class MyApplication

#Region " Event Handlers "

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        ' The splash is shown and DoEvents pumps pending messages so it paints before the slower
        ' startup work below runs.
        g_SplashScreen = New SplashScreen
        g_SplashScreen.Show()
        My.Application.DoEvents()

        Dim blogFileName As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "KPBlog.txt")
        ' A missing KPBlog.txt in the user's application data folder is taken as a fresh install:
        ' saved settings are carried over from a previous version and the global flag is raised.
        ' The file is not created here.
        If Not My.Computer.FileSystem.FileExists(blogFileName) Then
            My.Settings.Upgrade()
            g_NewlyInstalledVersion = True
        End If

        ' Made last, so nothing earlier in startup can log through it; the header info marks the
        ' start of this run.
        g_EventLogger = New SyviRix.ApplicationFramework.ExceptionManagement.EventLogger
        g_EventLogger.AddApplicationHeaderInfo()
    End Sub

    Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown

        ' Writes the matching exit entry to the logger created at startup.
        g_EventLogger.AddApplicationExitInfo()

    End Sub

    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        Try
            SyviRix.ValbeTro.Utilities.ReportException(e.Exception)
        Catch ex As Exception
            Dim sb As New Text.StringBuilder
            sb.AppendLine("A problem has occured in " & SyviRix.ValbeTro.Utilities.GetResolvedApplicationName() & " and an attempt to report the problem to " & My.Application.Info.CompanyName & " has failed.")
            sb.AppendLine()
            sb.AppendLine("The following is a brief description of the problem:")
            sb.AppendLine(e.Exception.Message)
            sb.AppendLine()
            sb.AppendLine("Please report this to " & My.Application.Info.CompanyName & " if this problem persists.")
            MessageBox.Show(sb.ToString(), "Unreportable Problem Occurred.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
End Namespace
