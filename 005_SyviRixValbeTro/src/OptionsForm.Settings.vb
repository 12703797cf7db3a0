Imports SyviRix.ApplicationFramework.Misc

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

#Region " Private Members"

    'Original Values decalred here if canceling needs to unchange values
    Private ReadOnly _CancelOffice2007ColorScheme As Integer = My.Settings.Office2007ColorScheme
    Private ReadOnly _CancelDragAllFilesOption As Boolean = My.Settings.DragAllFilesOption
    Private ReadOnly _CancelAutoSave As Boolean = My.Settings.AutoSave
    Private ReadOnly _CancelAutoSaveInterval As Integer = My.Settings.AutoSaveInterval
    Private ReadOnly _CancelAutomaticUpdate As Boolean = My.Settings.AutomaticUpdate
    Private ReadOnly _CancelNoAlbumString As String = My.Settings.NoAlbumString
    Private ReadOnly _CancelNoArtistString As String = My.Settings.NoArtistString
    Private ReadOnly _CancelNoDiscString As String = My.Settings.NoDiscString
    Private ReadOnly _CancelNoSongsString As String = My.Settings.NoSongsString
    Private ReadOnly _CancelNoSongString As String = My.Settings.NoSongString

#End Region

#Region " Constructors"

    ''' <summary>
    ''' InitializeComponent must run first, because InitializeHelpProvider uses HelpProvider and
    ''' FileExtensionSelector, which it creates. Every later read of
    ''' _DefaultSettingsDataBase.Settings expects a non-Nothing object.
    ''' </summary>
    Friend Sub New()
        InitializeComponent()
        Try
            _DefaultSettingsDataBase = Data.SongBookSettingsHelper.GetDefaultSongBookSettings
            ' If the helper returns Nothing, a new SongBookSettings is used instead.
            ' GetSettingValue is then called on that object with the fallback values given by
            ' ConfigureSettingTextBoxes and ConfigureSongBookStyleComboBox.
            If _DefaultSettingsDataBase Is Nothing Then
                _DefaultSettingsDataBase = New SyviRix.ValbeTro.Data.SongBookSettings
            End If
        Catch ex As System.IO.FileNotFoundException
            _DefaultSettingsDataBase = New SyviRix.ValbeTro.Data.SongBookSettings
        End Try
        InitializeHelpProvider()
    End Sub

    Private Sub InitializeHelpProvider()
        Dim fullFileName As String
        ' The help file is looked up in the program's own folder under the name held in
        ' My.Settings.HelpFileName. The form and the extension selector then share this one full
        ' path.
        fullFileName = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
        HelpProvider.HelpNamespace() = fullFileName
        FileExtensionSelector.HelpFileName = fullFileName
        ' The topic id makes help opened from the selector land on the file-type page inside the
        ' same help file.
        FileExtensionSelector.HelpTopicId = "import_fromsongfilesandfolders_filetypes.htm"
    End Sub

#End Region

#Region " Private Functions"

    Private Sub ConfigureForm()
        ' The selector gets its extension data from DefaultExtensions.csv.
        ' Utilities.GetResolvedDataFilePath builds the full path to that file.
        FileExtensionSelector.SetDataFileName(Utilities.GetResolvedDataFilePath("DefaultExtensions.csv"))
    End Sub

    Private Sub CongifureColorSchemeComboBox()
        Dim colorList As New List(Of Infragistics.Win.Office2007ColorScheme)
        colorList.Add(Infragistics.Win.Office2007ColorScheme.Black)
        colorList.Add(Infragistics.Win.Office2007ColorScheme.Blue)
        colorList.Add(Infragistics.Win.Office2007ColorScheme.Silver)

        ColorSchemeComboBox.DataSource = colorList
        ColorSchemeComboBox.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Select a Color Scheme..."
        ColorSchemeComboBox.Value = CType(My.Settings.Office2007ColorScheme, Infragistics.Win.Office2007ColorScheme)
    End Sub

    Private Sub ConfigureAutoSaveIntervalControls()
        ' The two labels and the numeric editor follow the check box together. Calling this after
        ' the check box changes keeps the interval controls disabled whenever autosave is off.
        If AutoSaveCheckBox.Checked Then
            AutoSaveIntervalLabel1.Enabled = True
            AutoSaveIntervalLabel2.Enabled = True
            AutoSaveIntervalNumericEditor.Enabled = True
        Else
            AutoSaveIntervalLabel1.Enabled = False
            AutoSaveIntervalLabel2.Enabled = False
            AutoSaveIntervalNumericEditor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This is the mirror of SaveFileTypeSettings. The four check states come straight from
    ''' My.Settings.
    ''' </summary>
    Private Sub LoadFileTypeSettings()
        FileExtensionSelector.IsKaraokeChecked = My.Settings.SearchKaraokeFiles
        FileExtensionSelector.IsMusicChecked = My.Settings.SearchMusicFiles
        FileExtensionSelector.IsVideoChecked = My.Settings.SearchVideoFiles
        FileExtensionSelector.IsOtherChecked = My.Settings.SearchOtherFiles
    End Sub

    Private Sub SaveFileTypeSettings()
        My.Settings.SearchKaraokeFiles = FileExtensionSelector.IsKaraokeChecked
        My.Settings.SearchMusicFiles = FileExtensionSelector.IsMusicChecked
        My.Settings.SearchVideoFiles = FileExtensionSelector.IsVideoChecked
        My.Settings.SearchOtherFiles = FileExtensionSelector.IsOtherChecked
        ' My.Settings.Save persists every user-scoped setting, not just these four. Any other
        ' My.Settings value already changed while the form is open is written at the same time,
        ' and the _Cancel fields keep the earlier values.
        My.Settings.Save()
    End Sub

    Private Sub ConfigureSettingTextBoxes()
        ' The third argument is the fallback handed to GetSettingValue: "My Song Book" for the
        ' title and an empty string for the subtitle.
        ConfigureSettingTextBox(SongBookTitleTextBox, "SongBookTitle", _
                                "My Song Book")
        ConfigureSettingTextBox(SongBookSubTitleTextBox, "SongBookSubTitle", _
            String.Empty)
    End Sub

    Private Sub ConfigureSettingTextBox(ByVal textBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                                        ByVal setting As String, ByVal defaultValue As String)
        ' The value is read from _DefaultSettingsDataBase rather than My.Settings.
        ' SaveSettingsTextBoxValue writes it back under the same setting name.
        Dim settingValue As String = _DefaultSettingsDataBase.Settings.GetSettingValue(setting, defaultValue)
        textBox.Text = settingValue
    End Sub

    Private Sub ConfigureSongBookStyleComboBox()
        ' Filling the list may trigger the first load of the report definition files.
        Dim stylesList As Generic.List(Of String) = GetListOfUniqueStyles()
        DefaultSongBookStyleComboBox.DataSource = stylesList
        DefaultSongBookStyleComboBox.DisplayLayout.Bands(0).Columns(0).Header.Caption = "Select a Default Style..."

        Dim defaultStyle As ReportDefinition
        ' The stored file name, with "Default_ByTitle.rdlc" as the fallback, is combined with the
        ' layout folder. The result is wrapped in a ReportDefinition, and its ReportStyle selects
        ' the matching combo item.
        defaultStyle = New ReportDefinition(System.IO.Path.Combine(GetReportPathName(), _DefaultSettingsDataBase.Settings.GetSettingValue("ReportFileName", "Default_ByTitle.rdlc")))
        If defaultStyle IsNot Nothing Then
            DefaultSongBookStyleComboBox.Value = defaultStyle.ReportStyle
        End If
    End Sub

    ''' <summary>
    ''' The title, subtitle and report file name are first written into the in-memory settings
    ''' object. SaveSongBookSettings is then called once, so all three are persisted together.
    ''' </summary>
    Private Sub SaveSongBookDefaultValues()
        SaveSettingsTextBoxValue(SongBookTitleTextBox, "SongBookTitle")
        SaveSettingsTextBoxValue(SongBookSubTitleTextBox, "SongBookSubTitle")
        SaveReportDefinition()
        Data.SongBookSettingsHelper.SaveSongBookSettings(_DefaultSettingsDataBase)
    End Sub

    Private Sub SaveSettingsTextBoxValue(ByVal textBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, _
                                        ByVal setting As String)
        _DefaultSettingsDataBase.Settings.SaveSetting(setting, textBox.Text)
    End Sub

    Private Sub SaveReportDefinition()
        Dim reportFileName As String = String.Format("{0}_ByTitle.rdlc", _
                                                     DefaultSongBookStyleComboBox.Value)
        _DefaultSettingsDataBase.Settings.SaveSetting("ReportFileName", reportFileName)
    End Sub

    ''' <summary>
    ''' Duplicate styles are removed with a Contains check before each Add, and the result is sorted
    ''' alphabetically.
    ''' </summary>
    Private Function GetListOfUniqueStyles() As Generic.List(Of String)
        If _ReportDefinitions IsNot Nothing Then
            Dim uniqueStylesList As New Generic.List(Of String)
            For Each report As ReportDefinition In _ReportDefinitions
                If Not uniqueStylesList.Contains(report.ReportStyle) Then
                    uniqueStylesList.Add(report.ReportStyle)
                End If
            Next
            uniqueStylesList.Sort()
            Return uniqueStylesList
        Else
            ' LoadReportDefinitions always leaves _ReportDefinitions non-Nothing, even when
            ' loading fails, so the recursive call takes the first branch and ends. If no files
            ' loaded, the combo gets an empty list.
            LoadReportDefinitions()
            Return GetListOfUniqueStyles()
        End If
    End Function

    Private Sub LoadReportDefinitions()
        ' Clearing the existing list instead of adding to it keeps repeated loads from duplicating
        ' definitions.
        If _ReportDefinitions Is Nothing Then
            _ReportDefinitions = New Generic.List(Of ReportDefinition)()
        Else
            _ReportDefinitions.Clear()
        End If
        Try
            g_EventLogger.AddEntry("Loading report definitions...")
            ' My.Computer.FileSystem.GetFiles with only a directory returns the top-level files of
            ' the layout folder, without searching subfolders. A missing folder raises
            ' DirectoryNotFoundException, which is not a FileNotFoundException, so the general
            ' catch below handles it.
            Dim rdlcFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(GetReportPathName())
            For Each reportFileName As String In rdlcFiles
                ' The comparison is case-sensitive, so a file ending in ".RDLC" is skipped.
                ' Definitions added before an exception stay in the list.
                If System.IO.Path.GetExtension(reportFileName) = ".rdlc" Then
                    _ReportDefinitions.Add(New ReportDefinition(reportFileName))
                End If
            Next
        Catch ex As System.IO.FileNotFoundException
            ' The message names the resolved layout folder so the user can check that at least one
            ' rdlc file is there.
            Dim message As New Text.StringBuilder
            message.AppendLine("There was an error loading the Song Book Layout Definition Files.")
            message.AppendLine("They are expected to be in the " & GetReportPathName() & " folder.")
            message.AppendLine("Please verify there is at least one Song Book Layout Definition (rdlc) file in this folder.")
            message.AppendLine("If this problem continues, it may be necessary to reinstall this program.")
            ' This overload takes the detailed message text and a window caption in addition to
            ' the exception and this form as owner.
            ReportException(ex, message.ToString(), "Error loading Song Book Layout Definition Files", Me, "")
        Catch ex As Exception
            ' Any other failure goes to the shorter overload without a custom message, and the
            ' method returns normally with whatever definitions were loaded.
            ReportException(ex, Me, "")
        End Try
    End Sub

    Private Function GetReportPathName() As String
        ' The layout folder is a subfolder of the program directory named by
        ' My.Settings.ReportDefinitionFolderName. Both loading and default-style lookup use this
        ' path.
        Return System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.ReportDefinitionFolderName)
    End Function

#End Region

End Class
