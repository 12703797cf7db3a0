#Region "Imports Statements"

Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.Serialization

Imports SyviRix.ApplicationFramework.Misc

#End Region


Partial Public Class MainSongBookDataForm
  Inherits System.Windows.Forms.Form

#Region "Class Variables"

#End Region


#Region "Private Methods"

  ''' <summary>
  ''' Checks to see if the passed Item is in the Mru list.
  ''' </summary>
  ''' <param name="item">The item to check.</param>
  ''' <returns>True if the Item is currently in the MRU list, false otherwise.</returns>
  Private Function MruListToolContains(ByVal item As Infragistics.Win.UltraWinToolbars.ListToolItem) As Boolean
    ' Requires a tool keyed "MRUItems" that is a ListTool, or the DirectCast fails; keys are
    ' compared after ToLower, so "C:\Songs.sdf" and "c:\songs.sdf" count as the same entry.
    Dim mruComboBox As Infragistics.Win.UltraWinToolbars.ListTool
    mruComboBox = DirectCast(Me.MainUltraToolbarsManager.Tools("MRUItems"), Infragistics.Win.UltraWinToolbars.ListTool)
    For Each mruItem As Infragistics.Win.UltraWinToolbars.ListToolItem In mruComboBox.ListToolItems
      If mruItem.Key.ToLower = item.Key.ToLower Then
        Return True
      End If
    Next
    Return False
  End Function

  Private Sub LoadMostRecentlyUsedManager()
    g_EventLogger.AddEntry("Loading MRU Manager...")

    ' Must match the path built in SaveMostRecentlyUsedManager, or the saved list would never be
    ' read back.
    Dim mruFileName As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "mru.xml")

    ' A missing file just gives an empty list; only SerializationException is caught here, so
    ' any other exception while reading the file reaches the caller.
    If My.Computer.FileSystem.FileExists(mruFileName) Then
      Try
        Me._MruManager = MostRecentlyUsedManagerSerializer.GetDeserializedMostRecentlyUsedManager(mruFileName)
      Catch ex As System.Runtime.Serialization.SerializationException
        ' A file that cannot be deserialized is replaced by an empty list and logged, so startup
        ' continues instead of failing.
        Me._MruManager = New MostRecentlyUsedManager
        g_EventLogger.AddExceptionInformation(ex, "An error occurred when attempting to deserialize the MRU list.")
      End Try
    Else
      Me._MruManager = New MostRecentlyUsedManager
    End If

    g_EventLogger.AddEntry("MRU Manager Loaded.")
  End Sub

  Private Sub SaveMostRecentlyUsedManager()
    g_EventLogger.AddEntry("Saving MRU Manager...")

    Dim mruFileName As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "mru.xml")

    Try
      ' Serialization errors are logged rather than rethrown, so closing the form goes on even
      ' if the list cannot be saved.
      MostRecentlyUsedManagerSerializer.SerializeMostRecentlyUsedManager(mruFileName, Me._MruManager)
    Catch ex As SerializationException
      g_EventLogger.AddExceptionInformation(ex, "An error occurred when attempting to serialize the MRU list.")
    End Try

    g_EventLogger.AddEntry("MRU Manager Saved.")
  End Sub

#Region "Import From CD Section"

  Private Sub ImportFromCD()
    ' New IDs start one past the current highest, e.g. a highest disc ID of 41 makes the import
    ' start at disc 42; the Using block disposes the form once its results have been merged.
    Using importAddForm As New AddCDFromOnlineDataBaseForm(Me._SongBookData.Genre, _
                                                           Me._SongBookData.Discs.GetMaxDiscID + 1, _
                                                           Me._SongBookData.Songs.GetMaxSongID + 1, _
                                                           Me._DataFileNameAndPath)
      If importAddForm.ShowDialog = DialogResult.OK Then
        ' Rows are merged only when the dialog returns OK, so a cancelled import leaves the song
        ' book untouched; Genre is merged before Discs, and Discs before Songs.
        DirectCast(Me._SongBookData.Genre, System.Data.DataTable).Merge(importAddForm.AddedSongsDatabase.Genre)
        DirectCast(Me._SongBookData.Discs, System.Data.DataTable).Merge(importAddForm.AddedSongsDatabase.Discs)
        DirectCast(Me._SongBookData.Songs, System.Data.DataTable).Merge(importAddForm.AddedSongsDatabase.Songs)
        ' has to be done for all tables...
        ConfigureDataControlsBasedOnNumberOfRecords()
        ' After the merge the record counts, the changed-data state and the current view have
        ' all shifted, so all three sets of controls are configured again.
        ConfigureDataControlsBasedOnChangedDataState()
        ConfigureControlsBasedOnView()
      End If
    End Using
  End Sub

#End Region

  Private Sub ToggleArticleOrderForActiveTextBox()
    ' The whole text of the active editor control is replaced by the TextProcessor result; when
    ' no editor control is active, the user sees a note instead and nothing changes.
    Dim activeTextBox As TextBox = Me.GetActualActiveTextEditorEditControl()
    If Not activeTextBox Is Nothing Then
      Using textProcessor As New TextProcessor(activeTextBox.Text)
        activeTextBox.Text = textProcessor.GetStringWithArticlesReversed()
      End Using
    Else
      MessageBox.Show("Cannot reverse articles.  Select a cell or text box that contains data first.", "Note", _
                      MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End If
  End Sub

  Private Sub ToggleFirstAndLastNamesOfActiveTextBox()
    ' Same pattern as the article toggle, but the TextProcessor swaps first and last names.
    Dim activeTextBox As TextBox = Me.GetActualActiveTextEditorEditControl()
    If Not activeTextBox Is Nothing Then
      Using textProcessor As New TextProcessor(activeTextBox.Text)
        activeTextBox.Text = textProcessor.GetStringWithFirstAndLastNamesReversed()
      End Using
    Else
      MessageBox.Show("Cannot reverse first and last names.  Select a cell or text box that contains data first.", "Note", _
                      MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End If
  End Sub

  Private Sub ToggleCaseOfActiveTextBox()
    ' Same pattern again, with the TextProcessor toggling the case of the text.
    Dim activeTextBox As TextBox = Me.GetActualActiveTextEditorEditControl()
    If Not activeTextBox Is Nothing Then
      Using textProcessor As New TextProcessor(activeTextBox.Text)
        activeTextBox.Text = textProcessor.GetStringWithCaseToggled()
      End Using
    Else
      MessageBox.Show("Cannot change case.  Select a cell or text box that contains data first.", "Note", _
                      MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End If
  End Sub

  Private Sub ConfigureRowAppearanceBasedOnHiddenState(ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow)
    Dim HideInSongBookCell As Infragistics.Win.UltraWinGrid.UltraGridCell = row.Cells("HideInSongBook")
    ' A DBNull value is written back as False, because Convert.ToBoolean throws on DBNull; after
    ' this step the cell always holds a Boolean.
    If TypeOf HideInSongBookCell.Value Is DBNull Then
      HideInSongBookCell.Value = False
    End If

    ' Rows hidden from the song book are drawn gray and all others black, so an edit to the cell
    ' needs this method called again to update the color.
    If Convert.ToBoolean(HideInSongBookCell.Value) Then
      row.Appearance.ForeColor = Color.Gray
    Else
      row.Appearance.ForeColor = Color.Black
    End If
  End Sub

  Private Sub CheckForApplicationUpdates()
    ' Runs only when the AutomaticUpdate setting is on, and then uses the silent automatic
    ' update type.
    If My.Settings.AutomaticUpdate Then
      Utilities.CheckForApplicationUpdates(ApplicationUpdater.UpdateType.AutomaticSilent)
    End If
  End Sub

#Region "Find and Replace Form Section"

  Private Sub InvokeFindAndReplaceForm(ByVal purpose As FindAndReplaceForm.FormPurpose)
    ' Only one Find and Replace form is kept: a new one is created when none exists or the last
    ' one was closed and disposed; otherwise the open one is reconfigured for the new purpose
    ' and brought forward.
    If Me._FindReplaceForm Is Nothing OrElse Me._FindReplaceForm.IsDisposed Then
      Me._FindReplaceForm = New FindAndReplaceForm(Me, purpose)
      Me._FindReplaceForm.Show()
    Else
      Me._FindReplaceForm.ConfigureFindReplaceForm(purpose)
      Me._FindReplaceForm.Activate()
    End If
  End Sub

#End Region

#End Region

  Private Sub MainSongBookDataForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
  Handles Me.FormClosed

    ' Nothing is saved while the form is still loading; ClearDataSourceSortStrings below runs in
    ' either case.
    If Not Me._MainFormIsLoading Then
      ' Save the MRU list.
      Me.SaveMostRecentlyUsedManager()

      ' Closing the Find and Replace form.
      If Not Me._FindReplaceForm Is Nothing AndAlso Not Me._FindReplaceForm.IsDisposed Then
        Me._FindReplaceForm.Close()
      End If

      ' When maximized, only the state is stored, so the last saved normal size is kept for when
      ' the window is restored.
      If Me.WindowState = FormWindowState.Maximized Then
        My.Settings.MainFormWindowState = FormWindowState.Maximized
      Else
        My.Settings.MainFormSize = Me.Size
        My.Settings.MainFormWindowState = FormWindowState.Normal
      End If

      ' The global flag chooses between resetting both grid layouts and saving the current ones.
      If g_RevertToDefaultGridLayouts Then
        Utilities.ResetUltraGridLayouts()
      Else
        Utilities.SaveUltraGridLayout(Me.SongsUltraGrid)
        Utilities.SaveUltraGridLayout(Me.AllSongsUltraGrid)
      End If

    End If
    ClearDataSourceSortStrings()
  End Sub

  Private Sub MainSongBookDataForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
  Handles Me.FormClosing
    ' Check to see whether or not it is OK to close this form either because it is not dirty, the data in it
    ' does not need to be saved, or the data in it has been saved.  While the form is loading, the data file
    ' is not checked.
    If Not Me._MainFormIsLoading AndAlso Not Me.CloseDataFile Then
      e.Cancel = True
    End If

    ' This check runs even if the close was already cancelled above, and choosing OK never
    ' clears an earlier cancel.
    If g_SendingEmail Then
      Dim messageText As New System.Text.StringBuilder
      messageText.AppendFormat("{0} has detecting that an error report is currently being transmitted.  If you continue to exit this application, the error report may NOT be transmitted.", Utilities.GetResolvedApplicationName)
      messageText.AppendLine()
      messageText.AppendLine()
      messageText.AppendLine("Click OK to quit now.  The error report will NOT be transmitted.  **NOT RECOMMENDED**")
      messageText.AppendLine("Click CANCEL to cancel exiting the program and allow the error reporting to complete.")
      ' Button2 (Cancel) is the default, so pressing Enter keeps the application open and lets
      ' the error report finish.
      Dim result As DialogResult = MessageBox.Show(messageText.ToString, Utilities.GetResolvedApplicationName, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
      If result = Windows.Forms.DialogResult.Cancel Then
        e.Cancel = True
      End If
    End If

  End Sub

  Private Sub MainSongBookDataForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
  Handles MyBase.Load
    ' Set first so that a close request raised during the steps below skips the data-file check
    ' and the saving of settings.
    Me._MainFormIsLoading = True
    g_EventLogger.AddEntry("Mainform load beginning...")

    InitializeForm()

    Me.Icon = My.Resources.ALTAVO_ApplicationIcon

    ' Setting the application image.
    Me.MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage = My.Resources.ALTAVO_ApplicationButtonIcon

    ' Overriding the Icon image for the 'Import from Another Song Book' toolbar for optimized display.
    Dim importMenuItemButton As Infragistics.Win.UltraWinToolbars.ButtonTool
    ' DirectCast needs a ButtonTool keyed "Import From Another Song Book"; a tool of another
    ' type makes it fail.
    importMenuItemButton = DirectCast(Me.MainUltraToolbarsManager.Tools("Import From Another Song Book"), Infragistics.Win.UltraWinToolbars.ButtonTool)
    With importMenuItemButton.SharedProps
      .AppearancesLarge.Appearance.Image = My.Resources.ALTAVO_ApplicationIconImage32x32
      .AppearancesSmall.Appearance.Image = My.Resources.ALTAVO_ApplicationIconImage16x16
    End With

    ' Overriding the Icon image for the 'About' toolbars Help menu item for optimized display.
    Dim aboutMenuItemButton As Infragistics.Win.UltraWinToolbars.ButtonTool
    ' As above, this needs a ButtonTool keyed "About".
    aboutMenuItemButton = DirectCast(Me.MainUltraToolbarsManager.Tools("About"), Infragistics.Win.UltraWinToolbars.ButtonTool)
    With aboutMenuItemButton.SharedProps
      .AppearancesLarge.Appearance.Image = My.Resources.ALTAVO_ApplicationIconImage32x32
      .AppearancesSmall.Appearance.Image = My.Resources.ALTAVO_ApplicationIconImage16x16
    End With

    InitializeUserRegistration()

    Utilities.ApplySkinFromSettings()

    WriteTimedStatusMessage(String.Format("Welcome to {0}!    {1}", Utilities.GetResolvedApplicationName, My.Application.Info.Copyright))


    ' These steps run after the registration, skin and welcome message steps;
    ' ConfigureRibbonSongBookControls restores the controls to the form's earlier state.
    Me.InitializeMostRecentlyUsedList()
    InitializeFileDialogs()
    DisableClibboardControls()

    ' Configures the controls to correspond with the former state of the form.
    Me.ConfigureRibbonSongBookControls()

    ' Configures the AutoSave timer based on the form defaults in the settings file.
    Me.ConfigureAutoSaveTimer()

    Me.InitializeHelpProvider()

    ' Loading layouts up for the grids on the main form.
    Utilities.LoadUltraGridLayout(Me.SongsUltraGrid)
    Utilities.LoadUltraGridLayout(Me.AllSongsUltraGrid)

    g_EventLogger.AddEntry("Mainform load complete.")
    ' Cleared only here, so a Load that throws before this line leaves the flag set.
    Me._MainFormIsLoading = False
  End Sub

  Private Sub MainSongBookDataForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
  Handles Me.Shown
    g_EventLogger.AddEntry("Mainforn shown event beginning...")

    ' The splash screen is closed in Shown, not Load, so it stays visible for the whole of the
    ' Load handler.
    g_SplashScreen.Close()
    g_SplashScreen.Dispose()

    ' With no command-line arguments a new, empty data file is created; otherwise only the first
    ' argument is opened and any others are ignored.
    If My.Application.CommandLineArgs.Count = 0 Then
      CreateNewDataFile()
    Else
      g_EventLogger.AddEntry("Opening the data file in the command line arguments.")
      OpenDataFile(My.Application.CommandLineArgs(0))
    End If

    ' Ensures the form is brought to the front of the other windows and steals focus.
    Me.BringToFront()

    Me.CheckForApplicationUpdates()

    ' Only trial users get this alert; its text uses P tags, and the footer holds a link.
    If g_RegistrationInformation.ApplicationUser.IsInTrial Then
      Dim message As New System.Text.StringBuilder

      message.AppendLine("<P>If you originally purchased version 3.6.2 or earlier of Harbor Audio Song Book Maker you should have already received an email with your new license code to unlock this new version.</P>")
      message.AppendLine("<P>If you have not yet received this code, you may retrieve your license code at the link below.&edsp; You will need the email address used when you originally made your purchase.&edsp; If you have any questions please contact Harbor Audio support.</P>")

      ' Pinned is set to True and the message is set as the alert's text, with a caption and
      ' footer link.
      Dim uda As New Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo
      uda.Pinned = True
      uda.Text = message.ToString
      uda.Caption = "IMPORTANT MESSAGE for Prior Customers!"
      uda.FooterText = "<a href='http://www.songbook-vendor.example/t-requestcodes.aspx'>" & _
                       "Retrieve Your New Code HERE" & _
                       "</a>"

      ' The alert component is created inline and shown once; no field keeps a reference to it.
      With New Infragistics.Win.Misc.UltraDesktopAlert
        .Show(uda)
      End With
    End If


    Utilities.ShowTipsAtStartup(False)

    g_EventLogger.AddEntry("Mainform shown event complete.")
  End Sub

#Region "Registration Notification Section"

  ''' <summary>
  ''' Has the standard EventHandler signature so it can be attached to an event; it reconfigures
  ''' the form for the new registration, logs the unlock, then activates the form.
  ''' </summary>
  Private Sub HandleNewRegistration(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Re-configure the form based on the registration information from the user.
    Me.ConfigureFormBasedOnRegistration()

    g_EventLogger.AddEntry("Application successfully unlocked.")

    ' And bring the form to the front and activate it.
    Me.Activate()
  End Sub

#End Region

End Class
