Imports System.Collections.ObjectModel
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data

Public Class StartupTests

    ''' <summary>
    ''' The start path as MyApplication runs it: splash screen, event log, main window. While the
    ''' window loads, the trial dialog shows (answered here with Continue Trial) and the tip of the
    ''' day follows; the window then holds a new, empty song book with the default genres and
    ''' settings, under the untitled caption, and the splash screen is gone.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTrialDialogThenANewEmptySongBook()
        Dim trialDialogsShown As Integer = 0
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        Select Case f.GetType().Name
                                            Case "TrialMessageForm"
                                                trialDialogsShown += 1
                                                CType(f.Controls.Find("ContinueTrailButton", True)(0), IButtonControl).PerformClick()
                                            Case "TipsForm"
                                                CType(f.Controls.Find("CloseButton", True)(0), IButtonControl).PerformClick()
                                        End Select
                                    Next
                                End Sub
        closer.Start()

        ' Started without arguments, as MyApplication.Run passes Main's (empty) arguments on; the
        ' test host's own arguments would otherwise be taken for a song book to open.
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .SetValue(SyviRix.ValbeTro.My.MyProject.Application, New ReadOnlyCollection(Of String)(New String() {}), Nothing)

        g_SplashScreen = New SplashScreen
        g_SplashScreen.Show()
        g_EventLogger = New EventLogger
        g_EventLogger.AddApplicationHeaderInfo()
        Dim main As New MainSongBookDataForm
        Try
            main.Show()
            ' Shown, which closes the splash and makes the new song book, runs from the message loop.
            Dim giveUp As Date = Date.Now.AddSeconds(30)
            While Not TypeOf main.DiscsBindingSource.List Is DataView AndAlso Date.Now < giveUp
                Application.DoEvents()
            End While

            Assert.Equal(1, trialDialogsShown)
            Assert.True(g_SplashScreen.IsDisposed)
            Dim book As SongBookDBDataSet = CType(CType(main.DiscsBindingSource.List, DataView).Table.DataSet, SongBookDBDataSet)
            Assert.Equal(0, book.Discs.Count)
            Assert.Equal(0, book.Songs.Count)
            Assert.NotEqual(0, book.Genre.Count)
            Assert.Equal("My Song Book", book.SongBookSettings.GetSettingValue("SongBookTitle", String.Empty))
            Assert.StartsWith(SyviRix.ValbeTro.My.Resources.UntitledFileName, main.Text)
        Finally
            closer.Stop()
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                f.Close()
            Next
            main.Dispose()
        End Try
    End Sub

End Class
