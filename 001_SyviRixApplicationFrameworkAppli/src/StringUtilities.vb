Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms

Public NotInheritable Class StringUtilities
    Private Sub New()
        MyBase.New()
        '
        'This class contains only shared methods and should never be instantiated
    End Sub

    ''' <summary>
    ''' Converts by loading the RTF into a temporary RichTextBox and reading back its Text, so
    ''' the control does the parsing; the Using block disposes the control afterwards.
    ''' </summary>
    Public Shared Function ConvertRtfToPlainText(ByVal rtf As String) As String
        Using control As New RichTextBox
            ' Invalid RTF makes this assignment throw, and the exception reaches the caller.
            control.Rtf = rtf
            Return control.Text
        End Using
    End Function
End Class
