Imports System.Linq
Imports System.Windows.Forms

''' <summary>Works the program's modal dialogs from timers while the code under test waits for them.</summary>
Friend Module Dialogs

    ''' <summary>Runs the action once an open form of this kind shows, while modal code waits for it.</summary>
    Friend Sub WhenShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal fits As Func(Of T, Boolean) = Nothing)
        Dim poll As New Timer With {.Interval = 200}
        AddHandler poll.Tick, Sub()
                                  Dim form As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso (fits Is Nothing OrElse fits(f)))
                                  If form IsNot Nothing Then
                                      poll.Dispose()
                                      action(form)
                                  End If
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>A dialog left open would block a test for good: the timer closes every form after 30 seconds.</summary>
    Friend Function StartGuard() As Timer
        Dim guard As New Timer With {.Interval = 30000}
        AddHandler guard.Tick, Sub()
                                   guard.Stop()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList() : f.Close() : Next
                               End Sub
        guard.Start()
        Return guard
    End Function

End Module
