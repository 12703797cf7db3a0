Option Strict On
Option Explicit On
Imports System.IO

Public NotInheritable Class SongBookFontsHelper
    ''' <summary>
    ''' Gets the expected location of the user customized fonts file.
    ''' </summary>
    ''' <value>A string that is the full file path to the user customized fonts file.</value>
    Public Shared ReadOnly Property UserCustomizedFontsPath() As String
        Get
            Return Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, My.Settings.CustomizedSongBookFontsFileName)
        End Get
    End Property

    ''' <summary>
    ''' Gets the expected location of the application default fonts file.
    ''' </summary>
    ''' <value>A string that is the full file path to the application default fonts file.</value>
    Public Shared ReadOnly Property ApplicationDefaultCustomizedFontsPath() As String
        Get
            Return Path.Combine( _
                My.Application.Info.DirectoryPath, _
                Path.Combine(My.Settings.DefaultDataFileFolderName, My.Settings.CustomizedSongBookFontsFileName))
        End Get
    End Property

    ''' <summary>
    ''' Gets the fonts database, either user customized or application defaults.
    ''' </summary>
    ''' <returns>A SongBookFontsDataSet that is the user customized fonts if saved, otherwise the application defaults.</returns>
    Public Shared Function GetGustomizedFontsDataSet() As SongBookFontsDataSet
        If My.Computer.FileSystem.FileExists(UserCustomizedFontsPath) Then
            Return GetGustomizedFontsDataSet(UserCustomizedFontsPath)
        Else
            Return GetGustomizedFontsDataSet(ApplicationDefaultCustomizedFontsPath)
        End If
    End Function

    ''' <summary>
    ''' Gets the fonts database from the given file.
    ''' </summary>
    ''' <param name="filePath">The full path to the desired customized fonts settings file.</param>
    ''' <returns>A SongBookFontsDataSet.</returns>
    Private Shared Function GetGustomizedFontsDataSet(ByVal filePath As String) As SongBookFontsDataSet
        Return New SongBookFontsDataSet(filePath)
    End Function

    Public Shared Sub SaveCustomizedFonts(ByVal fonts As SongBookFontsDataSet)
        fonts.ToFile(UserCustomizedFontsPath)
    End Sub

End Class
