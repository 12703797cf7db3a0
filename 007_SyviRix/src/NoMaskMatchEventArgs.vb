''' <summary>
''' Event data naming a song file whose name did not fit the input mask. The parameterless
''' constructor leaves the path Nothing; the other sends the path through the validating setter.
''' </summary>
<CLSCompliant(True)> _
Public Class NoMaskMatchEventArgs
    Inherits EventArgs

    Private m_TestedSongFileNameAndPath As String

#Region "Constructors"
    Public Sub New()
        'Do Nothing
    End Sub
    Public Sub New(ByVal fileName As String)
        Me.TestedSongFileNameAndPath = fileName
    End Sub
#End Region

#Region "Properties"
    Public Property TestedSongFileNameAndPath() As String
        Get
            Return m_TestedSongFileNameAndPath
        End Get
        Set(ByVal value As String)
            ' Accepts only a non-empty path to an existing file; anything else throws
            ' ArgumentException, including from the constructor.
            If Not String.IsNullOrEmpty(value) AndAlso _
                My.Computer.FileSystem.FileExists(value) Then
                m_TestedSongFileNameAndPath = value
            Else
                Throw New ArgumentException(String.Format("{0} does not exist or is empty.", value), "value")
            End If
        End Set
    End Property
#End Region
End Class
