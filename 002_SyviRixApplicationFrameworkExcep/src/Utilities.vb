''' <summary>
''' Shared helpers for building problem reports.
''' </summary>
Public NotInheritable Class Utilities

#Region " Shared Methods "

    ''' <summary>
    ''' Copies the form's client area from the screen, so the image holds the form as the user
    ''' sees it; the form must be shown.
    ''' </summary>
    Public Shared Function GetFormImage(ByVal frm As Form) As Image
        Dim bounds As Rectangle = frm.RectangleToScreen(frm.ClientRectangle)
        Dim bmp As New Bitmap(bounds.Width, bounds.Height)

        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(bounds.Location, Point.Empty, bounds.Size)
        End Using

        Return bmp
    End Function

#End Region

End Class
