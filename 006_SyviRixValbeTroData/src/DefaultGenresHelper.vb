Option Strict On
Option Explicit On
Imports System.IO

Public NotInheritable Class DefaultGenresHelper
    ''' <summary>
    ''' Gets the expected location of the user customized genre data file.
    ''' </summary>
    ''' <value>A string value indicating the user customized genre data file path.</value>
    ''' <returns>A string that is the full file path to the user customized genre data file.</returns>
    Public Shared ReadOnly Property UserCustomizedGenreDataFilePath() As String
        Get
            With My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
                Return Path.Combine( _
                    .ToString, _
                    My.Settings.DefaultGenreFileName)
            End With
        End Get
    End Property

    ''' <summary>
    ''' Gets the file path for the application default genre data file.
    ''' </summary>
    ''' <value>A string value indicating the application default genre data file path.</value>
    ''' <returns>A string that is the full file path to the application default genre data file.</returns>
    Public Shared ReadOnly Property ApplicationDefaultGenreDataFilePath() As String
        Get
            Return Path.Combine(
                My.Application.Info.DirectoryPath,
                Path.Combine(My.Settings.DefaultDataFileFolderName,
                             My.Settings.DefaultGenreFileName))
        End Get
    End Property

    ''' <summary>
    ''' Gets the genre defaults, either user customized or application defaults.
    ''' </summary>
    ''' <returns>A GenreDefaults that contains the user customized genre defaults if saved, otherwise the application defaults.</returns>
    Public Shared Function GetGenreDefaults() As GenreDefaults
        If My.Computer.FileSystem.FileExists(UserCustomizedGenreDataFilePath) Then
            Return GetGenreDefaults(UserCustomizedGenreDataFilePath)
        Else
            Return GetGenreDefaults(ApplicationDefaultGenreDataFilePath)
        End If
    End Function

    ''' <summary>
    ''' Writes the genre defaults to the user customized genre data file.
    ''' </summary>
    ''' <param name="genres">The genre defaults data.</param>
    Public Shared Sub SaveGenreDefaults(ByVal genres As GenreDefaults)
        genres.ToFile(UserCustomizedGenreDataFilePath)
    End Sub

    ''' <summary>
    ''' Gets the genre defaults from the given file.
    ''' </summary>
    ''' <param name="filePath">The full file path to the designated genre data file.</param>
    ''' <returns>A GenreDefaults that contains the values of the given genre data file.</returns>
    Private Shared Function GetGenreDefaults(ByVal filePath As String) As GenreDefaults
        Return New GenreDefaults(filePath)
    End Function
End Class
