Option Strict On
Option Explicit On
Imports System.IO

Public NotInheritable Class SongBookSettingsHelper
    ''' <summary>
    ''' Gets the expected location of the user customized settings file.
    ''' </summary>
    ''' <value>A string value indicating the user customized settings file path.</value>
    ''' <returns>A string that is the full file path to the user customized general settings file.</returns>
    Public Shared ReadOnly Property UserCustomizedSettingsPath() As String
        Get
            With My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
                Return Path.Combine( _
                    .ToString, _
                    My.Settings.DefaultSongBookSettingsFileName)
            End With
        End Get
    End Property

    ''' <summary>
    ''' Gets the file path for the application default general settings file.
    ''' </summary>
    ''' <value>A string value indicating the application default settings file path.</value>
    ''' <returns>A string that is the full file path to the application default general settings file.</returns>
    Public Shared ReadOnly Property ApplicationDefaultSettingsPath() As String
        Get
            Return Path.Combine( _
                My.Application.Info.DirectoryPath, _
                Path.Combine(My.Settings.DefaultDataFileFolderName, My.Settings.DefaultSongBookSettingsFileName))
        End Get
    End Property


    ''' <summary>
    ''' Gets the general settings configuration, either user customized or application defaults.
    ''' </summary>
    ''' <returns>A SongBookSettings that contains the user customized settings if saved, otherwise the application defaults.</returns>
    Public Shared Function GetDefaultSongBookSettings() As SongBookSettings
        If My.Computer.FileSystem.FileExists(UserCustomizedSettingsPath) Then
            Return GetDefaultSongBookSettings(UserCustomizedSettingsPath)
        Else
            Return GetDefaultSongBookSettings(ApplicationDefaultSettingsPath)
        End If
    End Function

    ''' <summary>
    ''' Writes the general settings configuration to the user customized settings file.
    ''' </summary>
    ''' <param name="settings">The general settings configuration data.</param>
    Public Shared Sub SaveSongBookSettings(ByVal settings As SongBookSettings)
        settings.ToFile(UserCustomizedSettingsPath)
    End Sub

    ''' <summary>
    ''' Gets the general settings configuration from the given file.
    ''' </summary>
    ''' <param name="filePath">The full file path to the designated general settings file.</param>
    ''' <returns>A SongBookSettings that contains the values of the given general settings file.</returns>
    Private Shared Function GetDefaultSongBookSettings(ByVal filePath As String) As SongBookSettings
        Return New SongBookSettings(filePath)
    End Function
End Class
