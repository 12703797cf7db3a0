Namespace FileProcessing

''' <summary>
''' Raised to signal a user cancel, carrying only a message.
''' </summary>
<Serializable()> Public Class UserCancellationException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

End Class
End Namespace
