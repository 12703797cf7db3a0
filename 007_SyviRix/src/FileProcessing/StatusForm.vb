Namespace FileProcessing
Public Class StatusForm
    Public Sub New()
        MyBase.New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Application.DoEvents lets the bar repaint on each value change while the caller's loop holds
    ''' the UI thread; it also processes queued user input before returning.
    ''' </summary>
    Private Sub ProgressBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar.ValueChanged
        Me.BringToFront()
        Application.DoEvents()
    End Sub

    Private Sub StatusForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.BringToFront()
    End Sub

    Private Sub StatusForm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        Application.DoEvents()
        Me.BringToFront()
    End Sub

    Private Sub StatusForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'REM VS 2012 fix
        Me.Activate()
        ' Runs after Activate so the newly focused form handles its queued messages, including
        ' painting, at once.
        Application.DoEvents()
    End Sub
End Class
End Namespace
