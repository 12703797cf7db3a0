Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro.Data
Imports SyviRix.CDServices

Module ApplicationGlobals
    ''' <summary>
    ''' Set to True during startup when no KPBlog.txt exists in the user's application data folder.
    ''' </summary>
    Public g_NewlyInstalledVersion As Boolean = False
    Public g_BetaVersionString As String = String.Empty
    Public g_CheckingForUpdates As Boolean = False
    Public g_RevertToDefaultGridLayouts As Boolean = False

    ''' <summary>
    ''' Created at the end of startup and Nothing until then, yet shutdown and the CDDB source
    ''' loader both call it.
    ''' </summary>
    Public g_EventLogger As EventLogger
    Public g_SendingEmail As Boolean

    Public g_SplashScreen As SplashScreen

    Public g_RegistrationInformation As ApplicationFramework.Registration.RegistrationManager

End Module
