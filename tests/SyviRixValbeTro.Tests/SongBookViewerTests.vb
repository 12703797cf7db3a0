Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data

''' <summary>
''' View Song Book as the main window opens it: the viewer on the open song book, rendered through
''' the report definition files into the ReportViewer stand-in's listing.
''' </summary>
Public Class SongBookViewerTests

    ''' <summary>
    ''' The grouping combo holds the files' groupings, on Title (the saved layout); choosing Artist
    ''' regroups the songs under each artist with the "By Artist" subtitle, hidden songs and a song
    ''' deleted since the last save left out and the trial note shown; turning on the date filter and
    ''' typing a date drops the older songs.
    ''' </summary>
    <Fact>
    Public Sub ViewerListsTheSongsGroupedAsChosenWithTheTrialNote()
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If f.GetType().Name = "TrialMessageForm" Then CType(f.Controls.Find("ContinueTrailButton", True)(0), IButtonControl).PerformClick()
                                    Next
                                End Sub
        closer.Start()
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New EventLogger(Path.Combine(Path.GetTempPath(), "SongBookViewerTests.log"), 100000)
        If ApplicationGlobals.g_RegistrationInformation Is Nothing Then SyviRix.ValbeTro.Utilities.LoadRegistrationInformation()

        Dim book As New SongBookDBDataSet(String.Empty)
        Dim rock = book.Discs.AddDiscsRow("", "", "SC8001", "Rock", #1/5/2009#)
        Dim pop = book.Discs.AddDiscsRow("", "", "SC8002", "Pop", #6/1/2010#)
        book.Songs.AddSongsRow("Queen", 1, rock, "We Will Rock You", "", #1/5/2009#, "", book.Genre(0), False)
        book.Songs.AddSongsRow("Abba", 2, rock, "Waterloo", "", #1/5/2009#, "", book.Genre(0), False)
        book.Songs.AddSongsRow("Queen", 1, pop, "Bohemian Rhapsody", "", #6/1/2010#, "", book.Genre(0), False)
        book.Songs.AddSongsRow("Abba", 2, pop, "Dancing Queen", "", #6/1/2010#, "", book.Genre(0), False)
        book.Songs.AddSongsRow("Hidden", 3, pop, "Secret Song", "", #6/1/2010#, "", book.Genre(0), True)
        book.SongBookSettings.SaveSetting("SongBookTitle", "Karaoke Night")
        book.Songs.AddSongsRow("Abba", 4, pop, "Deleted Song", "", #6/1/2010#, "", book.Genre(0), False)
        book.Songs.AcceptChanges()
        book.Songs(5).Delete()

        ' As the main window's View Song Book does.
        Dim viewer As New SongBookViewerForm(book, "/songs/Karaoke.sbz")
        ' The listing's lines, each cut to its first cell: title, subtitle, trial note, column
        ' header, then each group followed by its songs' titles.
        Dim firstCells As Func(Of String()) = Function() viewer.SongBookReportViewer.Controls(0).Text.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries) _
            .Select(Function(l) l.Trim().Split({"  "}, StringSplitOptions.RemoveEmptyEntries)(0)).ToArray()
        Dim waitUntil As Action(Of Func(Of Boolean)) = Sub(done)
                                                           Dim giveUp As Date = Date.Now.AddSeconds(20)
                                                           While Not done() AndAlso Date.Now < giveUp
                                                               Application.DoEvents()
                                                           End While
                                                       End Sub
        Try
            viewer.Show()
            waitUntil(Function() firstCells().Length > 3)
            Dim tools = viewer.MainUltraToolbarsManager.Tools
            Assert.Equal({"Artist", "Disc", "Genre", "Remarks", "Title"}, CType(tools("SongBookGroup"), ComboBoxTool).ValueList.ValueListItems.Cast(Of Infragistics.Win.ValueListItem)().Select(Function(i) i.DisplayText))
            Assert.Equal("Title", CType(tools("SongBookGroup"), ComboBoxTool).Value)

            CType(tools("SongBookGroup"), ComboBoxTool).Value = "Artist"
            Dim cells As String() = firstCells()
            Assert.Equal({"Karaoke Night", "By Artist"}, cells.Take(2))
            Assert.StartsWith("Made with a trial version of ", cells(2))
            Assert.Equal({"Title", "Abba", "Dancing Queen", "Waterloo", "Queen", "Bohemian Rhapsody", "We Will Rock You"}, cells.Skip(3))

            CType(tools("Only Show Songs After"), StateButtonTool).Checked = True
            CType(tools("Filter Date"), MaskedEditTool).Text = "01/01/2010"
            waitUntil(Function() Not firstCells().Contains("Waterloo"))
            Assert.Equal({"Title", "Abba", "Dancing Queen", "Queen", "Bohemian Rhapsody"}, firstCells().Skip(3))
        Finally
            closer.Stop()
            viewer.Close()
            viewer.Dispose()
        End Try
    End Sub

End Class
