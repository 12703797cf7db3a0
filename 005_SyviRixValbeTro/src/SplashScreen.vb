''' <summary>
''' The borderless start-up window showing the product's splash image. MyApplication shows it at
''' startup and the main form closes it once it is shown.
''' </summary>
Public NotInheritable Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region " Constructor "

    ''' <summary>
    ''' Sizes the window to the splash image and centres it on the screen.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.BackgroundImage = My.Resources.ALTAVO_SplashScreenImage
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = Me.BackgroundImage.Size
        Me.Text = My.Application.Info.ProductName
    End Sub

#End Region

End Class
