' Checks TipManager against a real tips file in the temp folder, with no stubbed parts. Each
' dialog test writes a small tips XML file and starts a Windows Forms timer that presses the
' dialog's CloseButton. It then calls ShowApplicationTip, which waits in the dialog's modal loop
' until that button is pressed. Afterwards a new TipsDataSet is loaded from the same file, so the
' asserts check what was saved to disk, not what is held in memory. The last test needs no dialog:
' it only changes a row's RTF content and reads the plain text derived from it.
Imports System.Windows.Forms
Imports SyviRix.ApplicationFramework.ApplicationTips

Public Class TipManagerTests

    ''' <summary>
    ''' The tip that the dialog shows is marked as displayed and saved back to the tips file.
    ''' </summary>
    <Fact>
    Public Sub ShownTipIsMarkedAndSavedBack()
        ' Each test uses its own GUID-named file, so runs share no tips or display dates; the rows
        ' are written in the dataset's XML namespace.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        IO.File.WriteAllText(file, "<TipsDataSet xmlns=""http://tempuri.org/TipsDataSet.xsd"">" &
            "<Tips><TipID>1</TipID><TipContent>First</TipContent><DisplayOrder>1</DisplayOrder></Tips>" &
            "<Tips><TipID>2</TipID><TipContent>Second</TipContent><DisplayOrder>2</DisplayOrder></Tips></TipsDataSet>")

        ' The timer ticks inside the dialog's modal loop. On the first tick with an open form, it
        ' stops itself and clicks that form's CloseButton. If no form is open yet, the loop body
        ' doesn't run and the timer tries again 200 ms later.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        closer.Stop()
                                        CType(f.Controls.Find("CloseButton", True)(0), Button).PerformClick()
                                        Exit For
                                    Next
                                End Sub
        closer.Start()
        ' The manager is disposed before the file is read again.
        Using manager As New TipManager(file)
            manager.ShowApplicationTip()
        End Using

        ' Tip 1, which has display order 1, is the one shown: it now has a LastDisplayedDate, and
        ' tip 2 still has none.
        Dim saved As New TipsDataSet(file)
        Assert.False(saved.Tips.FindByTipID(1).IsLastDisplayedDateNull())
        Assert.True(saved.Tips.FindByTipID(2).IsLastDisplayedDateNull())
    End Sub

    ''' <summary>
    ''' In random order the only unread tip left is picked and marked, so it is not shown again at
    ''' the next start.
    ''' </summary>
    <Fact>
    Public Sub RandomPickShowsAndMarksTheOnlyUnreadTip()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        IO.File.WriteAllText(file, "<TipsDataSet xmlns=""http://tempuri.org/TipsDataSet.xsd"">" &
            "<Tips><TipID>1</TipID><TipContent>First</TipContent><LastDisplayedDate>2020-01-01T00:00:00</LastDisplayedDate><DisplayOrder>1</DisplayOrder></Tips>" &
            "<Tips><TipID>2</TipID><TipContent>Second</TipContent><DisplayOrder>2</DisplayOrder></Tips></TipsDataSet>")

        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        closer.Stop()
                                        CType(f.Controls.Find("CloseButton", True)(0), Button).PerformClick()
                                        Exit For
                                    Next
                                End Sub
        closer.Start()
        ' Tip 1 already carries a LastDisplayedDate, so tip 2 is the only unread tip the random
        ' pick can choose.
        Using manager As New TipManager(file, TipDisplayMethod.Random)
            manager.ShowApplicationTip()
        End Using

        Dim saved As New TipsDataSet(file)
        Assert.False(saved.Tips.FindByTipID(2).IsFirstDisplayedDateNull())
    End Sub

    ''' <summary>
    ''' Changing a tip's RTF content refreshes its plain text from the new content.
    ''' </summary>
    <Fact>
    Public Sub NewContentGivesNewPlainText()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
        IO.File.WriteAllText(file, "<TipsDataSet xmlns=""http://tempuri.org/TipsDataSet.xsd"">" &
            "<Tips><TipID>1</TipID><TipContent>{\rtf1\ansi Old text}</TipContent><DisplayOrder>1</DisplayOrder></Tips></TipsDataSet>")
        Dim data As New TipsDataSet(file)

        ' Only TipContent is set; there is no save and no reload before TipContentPlainText is
        ' read.
        data.Tips.FindByTipID(1).TipContent = "{\rtf1\ansi New text}"

        ' Trim drops the whitespace that the RTF-to-text conversion may leave around "New text".
        Assert.Equal("New text", data.Tips.FindByTipID(1).TipContentPlainText.Trim())
    End Sub

End Class
