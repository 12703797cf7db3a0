''' <summary>
''' Pairs a file path with a separate name for display, both held in public fields that the
''' constructor fills directly.
''' </summary>
Public Class Attachment

#Region " Fields "

    Public FileName As String
    Public DisplayName As String

#End Region


#Region " Constructors "

    Public Sub New(ByVal file As String, ByVal name As String)
        FileName = file
        DisplayName = name
    End Sub

#End Region

End Class
