Namespace FileProcessing
    ''' <summary>
    ''' Result record for one renamed song: where it lived, its old and new names, and a status text
    ''' with a success flag.
    ''' </summary>
    Public Class ProcessedFile
        Private m_SongID As Integer
        Private m_Directory As String
        Private m_OldFileName As String
        Private m_NewFileName As String
        Private m_Status As String
        Private m_WasSuccessful As Boolean

        ''' <summary>
        ''' Leaves every field at its default; values are then set through the properties.
        ''' </summary>
        Public Sub New()
            'Do Nothing
        End Sub
        ''' <summary>
        ''' Copies identity and location from the pre-processed file and computes NewFileName once
        ''' through ToFileName with its output mask, so later edits to that song do not change this
        ''' record. A null argument or one without a FileToProcess throws ArgumentNullException.
        ''' </summary>
        Public Sub New(ByVal processedSongFile As PreProcessedSongFile, status As String, successful As Boolean)
            If processedSongFile IsNot Nothing AndAlso processedSongFile.FileToProcess IsNot Nothing Then
                Me.m_SongID = processedSongFile.SongID
                ' Directory holds FilePath and OldFileName holds RootFileName, the same name the
                ' input mask was parsed from.
                Me.m_Directory = processedSongFile.FileToProcess.FilePath
                Me.m_OldFileName = processedSongFile.FileToProcess.RootFileName
                Me.m_NewFileName = processedSongFile.ToFileName()
                Me.m_Status = status
                Me.m_WasSuccessful = successful
            Else
                Throw New ArgumentNullException("processedSongFile must be a valid instance of a PreProcessedSongFile.")
            End If
        End Sub
        Public Property SongID() As Integer
            Get
                Return Me.m_SongID
            End Get
            Set(ByVal value As Integer)
                Me.m_SongID = value
            End Set
        End Property
        Public Property Directory() As String
            Get
                Return Me.m_Directory
            End Get
            Set(ByVal value As String)
                Me.m_Directory = value
            End Set
        End Property
        Public Property OldFileName() As String
            Get
                Return Me.m_OldFileName
            End Get
            Set(ByVal value As String)
                Me.m_OldFileName = value
            End Set
        End Property
        Public Property NewFileName() As String
            Get
                Return Me.m_NewFileName
            End Get
            Set(ByVal value As String)
                Me.m_NewFileName = value
            End Set
        End Property
        Public Property Status() As String
            Get
                Return Me.m_Status
            End Get
            Set(ByVal value As String)
                Me.m_Status = value
            End Set
        End Property
        ''' <summary>
        ''' Kept separately from Status, which is free text and is not inspected here.
        ''' </summary>
        Public Property WasSuccessful() As Boolean
            Get
                Return Me.m_WasSuccessful
            End Get
            Set(ByVal value As Boolean)
                Me.m_WasSuccessful = value
            End Set
        End Property

    End Class
End Namespace
