' Tests drive Options, About, the tip of the day, Help and the data-folder command through the
' program's own forms and private handlers. WhenShown queues a timer that polls the open forms and
' acts on a dialog once it is visible, so each action must be queued before the modal call that
' shows the dialog, and an action queued inside another action handles a dialog opened from that
' one. An exception raised inside an action is kept in _Failure, and its form is closed so the
' modal call returns; ShowOptions and the Assert.Null checks bring it back to the test. The
' constructor records four per-user data files, and Dispose writes them back, or deletes any that
' did not exist before.
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix
Imports SyviRix.ApplicationFramework.ApplicationTips
Imports SyviRix.ValbeTro
Imports SyviRix.ValbeTro.Data
Imports AppMy = SyviRix.ValbeTro.My

''' <summary>
''' Options, About, the tip of the day, Help and the application data folder, driven as the main
''' window and the Options dialog drive them; dialogs are worked by timers. The per-user data files
''' these jobs change are put back afterwards.
''' </summary>
Public Class OptionsAboutTipsHelpTests
    Implements IDisposable

    ''' <summary>
    ''' Full path of each per-user file mapped to its bytes before the test, or to Nothing where the
    ''' file was absent, so Dispose can tell whether to restore the file or delete it.
    ''' </summary>
    Private ReadOnly _UserFiles As New Dictionary(Of String, Byte())
    Private ReadOnly _Guard As Timer = StartGuard()
    ''' <summary>
    ''' Set by a WhenShown action that throws; an exception inside a timer tick would otherwise
    ''' never reach the test.
    ''' </summary>
    Private _Failure As Exception

    Public Sub New()
        ' The logger lives in shared ApplicationGlobals, so only the first test in the process
        ' creates it and later ones reuse it.
        If ApplicationGlobals.g_EventLogger Is Nothing Then ApplicationGlobals.g_EventLogger = New ApplicationFramework.ExceptionManagement.EventLogger(Path.Combine(Path.GetTempPath(), "OptionsTests.log"), 100000)
        ' The data files that the Options, editor and tip dialogs can rewrite.
        For Each name As String In {"tips.tipx", "DefaultExtensions.csv", "GenreDefaults.xml", "DefaultSongBookSettings.xml"}
            Dim file As String = Path.Combine(AppMy.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, name)
            _UserFiles(file) = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Guard.Dispose()
        For Each pair As KeyValuePair(Of String, Byte()) In _UserFiles
            ' A file that was missing before the test is deleted; any other file gets its recorded
            ' bytes back, undoing changes the dialogs saved.
            If pair.Value Is Nothing Then IO.File.Delete(pair.Key) Else IO.File.WriteAllBytes(pair.Key, pair.Value)
        Next
    End Sub

#Region " Helpers "

    ''' <summary>Runs the action once on the newest shown form of type T whose caption ends so.</summary>
    Private Sub WhenShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal caption As String = "")
        ' A Windows Forms timer ticks on this thread, and it also ticks inside the message loop of
        ' ShowDialog; that is how an action reaches a dialog opened after WhenShown returns.
        Dim poll As New Timer With {.Interval = 100}
        AddHandler poll.Tick, Sub()
                                  ' LastOrDefault takes the newest match, and EndsWith("") is true
                                  ' for any text, so the default caption accepts every visible
                                  ' form of type T.
                                  Dim f As T = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(x) x.Visible AndAlso x.Text.EndsWith(caption))
                                  If f Is Nothing Then Return
                                  ' Disposed before the action runs, so the action runs only once
                                  ' even when it opens a modal dialog whose message loop keeps
                                  ' ticking timers.
                                  poll.Dispose()
                                  Try
                                      action(f)
                                  Catch ex As Exception
                                      _Failure = ex
                                      ' Closing the form ends its ShowDialog, so a failed step
                                      ' cannot leave the test waiting on an open dialog.
                                      f.Close()
                                  End Try
                              End Sub
        poll.Start()
    End Sub

    Private Shared Sub Press(ByVal parent As Control, ByVal button As String)
        ' Ampersands are stripped because they mark access keys, so "&OK" matches "OK"; only the
        ' first matching button on this level is clicked.
        If parent.Controls.OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = button) Then
            parent.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
        Else
            ' If this level has no match, each child is searched in turn, reaching buttons inside
            ' panels and user controls.
            For Each child As Control In parent.Controls : Press(child, button) : Next
        End If
    End Sub

    ''' <summary>A private handler of the program, called as its event calls it.</summary>
    Private Shared Sub CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object())
        Try
            ' Instance methods that are not public are found by name, so the handler runs with the
            ' sender and arguments its event would pass.
            target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
        Catch ex As TargetInvocationException
            ' The inner exception is rethrown so the test sees the program's own exception rather
            ' than the reflection wrapper.
            Throw ex.InnerException
        End Try
    End Sub

    Private Shared Sub ClickTool(ByVal main As MainSongBookDataForm, ByVal key As String)
        ' Passes the toolbar manager as sender and the tool with this key in the event arguments,
        ' the same call a user's click on that tool makes.
        CallPrivate(main, "MainUltraToolbarsManager_ToolClick", main.MainUltraToolbarsManager, New ToolClickEventArgs(main.MainUltraToolbarsManager.Tools(key)))
    End Sub

    Private Shared Sub WaitWhile(ByVal busy As Func(Of Boolean))
        ' Gives up after ten seconds without failing, leaving the assertions that follow to report
        ' a timeout.
        Dim until As Date = Now.AddSeconds(10)
        Do While busy() AndAlso Now < until
            ' DoEvents lets timer ticks and queued messages run on this thread while it waits; the
            ' short sleep keeps the loop from spinning.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Sub ShowOptions()
        Using f As New OptionsForm : f.ShowDialog() : End Using
        ' Raised after the dialog has closed, wrapping the exception from the failed action.
        If _Failure IsNot Nothing Then Throw New Exception("A dialog step failed", _Failure)
    End Sub

#End Region

    ''' <summary>The colour scheme is applied at once; Cancel puts it back, with the import strings.</summary>
    <Fact>
    Public Sub OptionsCancelRevertsTheLiveSkinAndStrings()
        ' Applies the saved scheme first, so the colour table agrees with the settings before the
        ' test reads it.
        Utilities.ApplySkinFromSettings()
        Dim before As Office2007ColorScheme = Office2007ColorTable.ColorScheme
        ' Always a scheme other than the current one: Silver when the current one is Black,
        ' otherwise Black.
        Dim other As Office2007ColorScheme = If(before = Office2007ColorScheme.Black, Office2007ColorScheme.Silver, Office2007ColorScheme.Black)
        Dim noAlbum As String = AppMy.Settings.NoAlbumString
        Dim live As Office2007ColorScheme
        WhenShown(Of OptionsForm)(Sub(f)
                                      f.ColorSchemeComboBox.Value = other
                                      ' Read while the dialog is still open, showing the scheme is
                                      ' applied as soon as the combo box changes.
                                      live = Office2007ColorTable.ColorScheme
                                      f.NoAlbumTextBox.Text = "(Album Unknown)"
                                      f.Cancel_Button.PerformClick()
                                  End Sub)
        ShowOptions()

        Assert.Equal(other, live)
        Assert.Equal(before, Office2007ColorTable.ColorScheme)
        Assert.Equal(noAlbum, AppMy.Settings.NoAlbumString)
    End Sub

    ''' <summary>
    ''' OK from the main window: the auto-save timer follows the interval; the drag option, the
    ''' default title and a setting Options leaves alone are kept over a reload. Reset Grids
    ''' deletes the saved grid layouts when the main window closes.
    ''' </summary>
    <Fact>
    Public Sub OptionsOkFromTheMainWindowSetsTimerDragAndDefaultTitle()
        Dim drag As Boolean = AppMy.Settings.DragAllFilesOption
        Dim helpFile As String = AppMy.Settings.HelpFileName
        Dim layout As String = Path.Combine(AppMy.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "SongsUltraGrid.Layout.xml")
        IO.File.WriteAllText(layout, "<layout/>")
        Using main As New MainSongBookDataForm
            ' Detaches the form's own Shown handler, so showing the window does not run it.
            GetType(Form).GetEvent("Shown").RemoveEventHandler(main, [Delegate].CreateDelegate(GetType(EventHandler), main, "MainSongBookDataForm_Shown"))
            ' Queued in case a form captioned "...Trial Version" appears; a user would press
            ' Continue Trial on it.
            WhenShown(Of Form)(Sub(t) Press(t, "Continue Trial"), "Trial Version")
            main.Show()
            CallPrivate(main, "CreateNewDataFile")
            WhenShown(Of OptionsForm)(Sub(f)
                                          ' Queued inside the Options action, so any form
                                          ' captioned with the product name that appears while
                                          ' Options is open is closed.
                                          WhenShown(Of Form)(Sub(m) m.Close(), AppMy.Application.Info.ProductName)
                                          f.MainTabControl.SelectedTab = f.MainTabControl.Tabs("Grids")
                                          f.ResetGridsButton.PerformClick()
                                          f.MainTabControl.SelectedTab = f.MainTabControl.Tabs(0)
                                          f.AutoSaveCheckBox.Checked = True
                                          f.AutoSaveIntervalNumericEditor.Value = 3
                                          f.MainTabControl.SelectedTab = f.MainTabControl.Tabs(1)
                                          f.DragAllFilesCheckBox.Checked = Not drag
                                          f.MainTabControl.SelectedTab = f.MainTabControl.Tabs(2)
                                          f.SongBookTitleTextBox.Text = "Friday Night Songs"
                                          f.OKButton.PerformClick()
                                      End Sub)
            ClickTool(main, "Options")
            Assert.Null(_Failure)
            Assert.True(main.AutoSaveTimer.Enabled)
            ' The interval is set in minutes and the timer counts milliseconds: 3 × 60000 =
            ' 180000.
            Assert.Equal(3 * 60000, main.AutoSaveTimer.Interval)
            ' After OK the layout file is still there; it is only gone once the main window has
            ' closed.
            Assert.True(IO.File.Exists(layout))
            main.Close()
            Assert.False(IO.File.Exists(layout))
            ' ApplicationGlobals is shared by every test in the process, so the flag is set back
            ' to False here.
            ApplicationGlobals.g_RevertToDefaultGridLayouts = False
        End Using
        ' Reload reads the saved values, proving OK saved the settings rather than only changing
        ' them in memory; the help file name checks that a setting Options does not touch keeps
        ' its value.
        AppMy.Settings.Reload()
        Assert.Equal(Not drag, AppMy.Settings.DragAllFilesOption)
        Assert.Equal(helpFile, AppMy.Settings.HelpFileName)
        Assert.Equal("Friday Night Songs", SongBookSettingsHelper.GetDefaultSongBookSettings().Settings.GetSettingValue("SongBookTitle", ""))
        ' Puts the drag option back and writes the interval as 10 before saving.
        AppMy.Settings.DragAllFilesOption = drag
        AppMy.Settings.AutoSaveInterval = 10
        AppMy.Settings.Save()
    End Sub

    ''' <summary>
    ''' The two editors opened from Options: an extension added is saved to the user's
    ''' DefaultExtensions.csv, and a default genre deleted is gone from the saved defaults.
    ''' </summary>
    <Fact>
    Public Sub OptionsEditorsSaveExtensionsAndDefaultGenres()
        Dim deleted As String = Nothing
        ' Both editors are queued before Options opens, so each is handled when its button opens
        ' it.
        WhenShown(Of EditFileExtensionsForm)(Sub(f)
                                                 f.Extensions.Add(New FileExtension(FileExtensionCategoryType.Other, "xyz"))
                                                 Press(f, "OK")
                                             End Sub)
        WhenShown(Of EditGenreForm)(Sub(f)
                                        ' The name of the current genre row is noted before the
                                        ' Delete tool removes that row.
                                        deleted = CStr(CType(f.GenreBindingSource.Current, DataRowView)("GenreName"))
                                        CallPrivate(f, "UltraToolbarsManager_ToolClick", f.UltraToolbarsManager, New ToolClickEventArgs(f.UltraToolbarsManager.Tools("Delete")))
                                        f.EditGenreOKButton.PerformClick()
                                    End Sub)
        WhenShown(Of OptionsForm)(Sub(f)
                                      f.MainTabControl.SelectedTab = f.MainTabControl.Tabs(1)
                                      ' Configure is a button inside the extension selector, found
                                      ' by Press.
                                      Press(f.FileExtensionSelector, "Configure")
                                      f.MainTabControl.SelectedTab = f.MainTabControl.Tabs(2)
                                      f.EditGenresButton.PerformClick()
                                      ' Options is cancelled, but the editors have already saved
                                      ' their own files, and the assertions check that Cancel does
                                      ' not undo them.
                                      f.Cancel_Button.PerformClick()
                                  End Sub)
        ShowOptions()

        Assert.Contains("xyz", FileExtensions.LoadFromCsv(Utilities.GetResolvedDataFilePath("DefaultExtensions.csv")).ToStringArray({FileExtensionCategoryType.Other}))
        Assert.NotNull(deleted)
        Assert.DoesNotContain(deleted, DefaultGenresHelper.GetGenreDefaults().Genre.Rows.Cast(Of SongBookDBDataSet.GenreRow)().Select(Function(g) g.GenreName))
    End Sub

    ''' <summary>Show Next Tip Now in Options shows a tip from the user's tips file and marks it read.</summary>
    <Fact>
    Public Sub ShowTipsFromOptionsShowsAndMarksATip()
        Dim tipsFile As String = Utilities.GetResolvedDataFilePath(AppMy.Settings.TipsFileName)
        ' Starts from the shipped tips file, overwriting the user's copy, so the set of tips
        ' already marked as read is known.
        IO.File.Copy(Path.Combine(AppMy.Application.Info.DirectoryPath, "DefaultDataFiles", AppMy.Settings.TipsFileName), tipsFile, True)
        Dim caption As String = Nothing
        WhenShown(Of OptionsForm)(Sub(f)
                                      WhenShown(Of Form)(Sub(tip)
                                                             caption = tip.Controls.Find("TipCaptionLabel", True)(0).Text
                                                             Press(tip, "Close")
                                                         End Sub, " Tip")
                                      f.ShowTipsButton.PerformClick()
                                      f.Cancel_Button.PerformClick()
                                  End Sub)
        ShowOptions()

        ' Afterwards exactly one tip carries a first-displayed date, and it is the tip whose
        ' caption was shown.
        Assert.Equal({caption}, From t In New TipsDataSet(tipsFile).Tips Where Not t.IsFirstDisplayedDateNull Select t.TipCaption)
    End Sub

    ''' <summary>
    ''' About shows the trial registration state; its Check for Updates reads the update server's
    ''' version file, which offers a newer version.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTrialStateAndChecksForUpdates()
        ' Queued before the registration data is loaded, in case a "...Trial Version" form appears
        ' during loading or in About.
        WhenShown(Of Form)(Sub(f) Press(f, "Continue Trial"), "Trial Version")
        Utilities.LoadRegistrationInformation()
        Dim name As String = Nothing, serial As String = Nothing, offered As Boolean
        WhenShown(Of AboutBoxAltavo)(Sub(f)
                                         name = f.nameValueLabel.Text
                                         serial = f.serialNumberValueLabel.Text
                                         ' Queued before Check for Updates is pressed; the update
                                         ' prompt is answered No and marked as seen.
                                         WhenShown(Of Form)(Sub(m)
                                                                offered = True
                                                                Press(m, "No")
                                                            End Sub, "Update Available")
                                         f.updateButton.PerformClick()
                                         f.OKButton.PerformClick()
                                     End Sub)
        Using f As New AboutBoxAltavo : f.ShowDialog() : End Using

        Assert.Null(_Failure)
        Assert.Equal("<UNREGISTERED>", name)
        Assert.Equal("<TRIAL VERSION>", serial)
        Assert.True(offered)
    End Sub

    ''' <summary>
    ''' Help names the help file beside the program; a keyword typed in the search box is kept in
    ''' its list, "&lt;Clear Entries&gt;" empties the list every time it is chosen, and an emptied
    ''' box is no error.
    ''' </summary>
    <Fact>
    Public Sub HelpSearchKeepsKeywordsAndClearsThemEveryTime()
        Using main As New MainSongBookDataForm
            ' Called directly because the form is never shown.
            CallPrivate(main, "InitializeHelpProvider")
            Dim search As ComboBoxTool = CType(main.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)
            ClickTool(main, "Help")
            Assert.Equal(Path.Combine(AppMy.Application.Info.DirectoryPath, AppMy.Settings.HelpFileName), main.HelpProvider.HelpNamespace)

            For Each keyword As String In {"genres", "tips"}
                search.Text = keyword
                ' The search runs when the timer ticks, so the test waits until the timer has
                ' stopped before reading the list.
                WaitWhile(Function() main.SearchHelpTimer.Enabled)
                ' Only the latest keyword is listed after "<Clear Entries>", since each round
                ' clears the earlier one.
                Assert.Equal({"<Clear Entries>", keyword}, From i As ValueListItem In search.ValueList.ValueListItems Select i.DisplayText)
                ' Index 0 is "<Clear Entries>"; choosing it leaves that entry alone in the list,
                ' and the second round shows this holds every time.
                search.SelectedIndex = 0
                WaitWhile(Function() main.SearchHelpTimer.Enabled)
                Assert.Equal(1, search.ValueList.ValueListItems.Count)
            Next
            ' An emptied box searches for nothing and fails on nothing.
            search.Text = ""
            ' The tick handler is called directly, as the timer would call it, with an empty box.
            CallPrivate(main, "SearchHelpTimer_Tick", main.SearchHelpTimer, EventArgs.Empty)
            Assert.Equal(1, search.ValueList.ValueListItems.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Show Application Data Folder hands the per-user data folder to the desktop's opener
    ''' (xdg-open, here a script first on PATH that writes down what it was given).
    ''' </summary>
    <Fact>
    Public Sub ShowApplicationDataFolderOpensTheUserDataFolder()
        ' A unique new folder holds the fake opener, so it is the only xdg-open there.
        Dim bin As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "opener-" & Guid.NewGuid().ToString("N"))).FullName
        Dim opener As String = Path.Combine(bin, "xdg-open")
        ' The script writes its first argument, with no newline, to a file next to itself.
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & opener & ".args""" & vbLf)
        Process.Start("chmod", "+x " & opener).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Prepending the folder puts the fake opener ahead of any system xdg-open on PATH.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Using main As New MainSongBookDataForm
                ClickTool(main, "Show Application Data Folder")
            End Using
            ' The opener runs in its own process, so the test polls for the file it writes, giving
            ' up after ten seconds.
            WaitWhile(Function() Not IO.File.Exists(opener & ".args"))
        Finally
            ' PATH is restored even when the command or the wait throws.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try

        Assert.Equal(AppMy.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, IO.File.ReadAllText(opener & ".args"))
        Directory.Delete(bin, True)
    End Sub

End Class
