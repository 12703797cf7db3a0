Imports SyviRix.ValbeTro.Data

Partial Public Class OptionsForm
  Inherits System.Windows.Forms.Form


#Region "Member Variables"

#End Region

#Region "Private Methods"

  ''' <summary>
  ''' Copies every snapshot field back into My.Settings, which includes the colour scheme that the
  ''' combo box changes live.
  ''' </summary>
  Private Sub ReloadCancelSettings()
    My.Settings.Office2007ColorScheme = _CancelOffice2007ColorScheme
    My.Settings.DragAllFilesOption = _CancelDragAllFilesOption

    My.Settings.AutoSave = _CancelAutoSave
    My.Settings.AutoSaveInterval = _CancelAutoSaveInterval

    My.Settings.AutomaticUpdate = _CancelAutomaticUpdate

    My.Settings.NoAlbumString = _CancelNoAlbumString
    My.Settings.NoArtistString = _CancelNoArtistString
    My.Settings.NoDiscString = _CancelNoDiscString
    My.Settings.NoSongsString = _CancelNoSongsString
    My.Settings.NoSongString = _CancelNoSongString
  End Sub

#End Region

#Region "Control Event Handlers"

  Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Persists the current settings before the controls are configured, so the stored settings
    ' match what the dialog starts from.
    My.Settings.Save()

    CongifureColorSchemeComboBox()

    ConfigureAutoSaveIntervalControls()

    ConfigureSettingTextBoxes()
    ConfigureSongBookStyleComboBox()
    ConfigureForm()
    LoadFileTypeSettings()
  End Sub

  Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
    ' OK persists My.Settings as they stand, live colour scheme changes included, and the
    ' snapshot is not written back.
    My.Settings.Save()

    SaveSongBookDefaultValues()

    ' Invalid file type choices are skipped rather than blocking, so the dialog still closes
    ' with OK and SaveFileTypeSettings is not called.
    If Me.FileExtensionSelector.IsValid Then
      SaveFileTypeSettings()
    End If

    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    ' Restoring the settings first and then re-applying the skin undoes any colour scheme
    ' preview made by ColorSchemeComboBox_ValueChanged.
    ReloadCancelSettings()
    Utilities.ApplySkinFromSettings()

    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub EditGenresButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditGenresButton.Click
    Using defaults As GenreDefaults = DefaultGenresHelper.GetGenreDefaults
      ' The editor works on a copy of the default genres, so cancelling EditGenreForm leaves the
      ' stored defaults untouched.
      Using genres As New SongBookDBDataSet.GenreDataTable
        genres.Merge(defaults.Genre)

        Using f As New EditGenreForm(genres)
          If f.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Only on OK are the edited rows merged into a new GenreDefaults set and saved, and
            ' the Using blocks dispose of every data set.
            Using newGenres As New GenreDefaults
              newGenres.Merge(genres)
              DefaultGenresHelper.SaveGenreDefaults(newGenres)
            End Using
          End If
        End Using

      End Using
    End Using
  End Sub

  Private Sub ShowTipsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTipsButton.Click
    Utilities.ShowTipsAtStartup(True)
  End Sub

  Private Sub ResetGridsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetGridsButton.Click
    ' Only a flag is set here, and as the message says, the layouts change after the application
    ' is reopened.
    g_RevertToDefaultGridLayouts = True

    Dim message As New System.Text.StringBuilder()
    message.AppendLine("Grid layouts will re-set when you close and re-open the application.")
    MessageBox.Show(message.ToString, My.Application.Info.ProductName, MessageBoxButtons.OK)
  End Sub

  Private Sub ColorSchemeComboBox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSchemeComboBox.ValueChanged
    ' Writes the chosen scheme straight into My.Settings and reskins at once, which gives a live
    ' preview that Cancel reverts.
    My.Settings.Office2007ColorScheme = CType(Me.ColorSchemeComboBox.Value, Integer)
    Utilities.ApplySkinFromSettings()
  End Sub

  Private Sub AutoSaveCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoSaveCheckBox.CheckedChanged
    ' Re-runs the same setup that Load uses, so the interval controls follow the check box
    ' state.
    ConfigureAutoSaveIntervalControls()
  End Sub

  Private Sub CheckForUpdatesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckForUpdatesButton.Click
    ' Starts the check at once with the Manual update type and does not wait for OK.
    Utilities.CheckForApplicationUpdates(ApplicationFramework.Misc.ApplicationUpdater.UpdateType.Manual)
  End Sub

#End Region

End Class
