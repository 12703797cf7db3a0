Imports SyviRix.ValbeTro.Data

Partial Public Class CustomizeSongBookFontsForm

    'name of the field that contains the style of the fonts being customized
    Private m_FontDataSet As SongBookFontsDataSet
    ''' <summary>
    ''' Snapshot of the fonts as they were when the form opened. Each edit is saved straight away,
    ''' so Cancel has to write this copy back to undo them.
    ''' </summary>
    Private m_CancelFontsDataSet As SongBookFontsDataSet
    ''' <summary>
    ''' Used together with a field name such as "Footer" to pick the font entry that ReportFont
    ''' reads and writes. It also appears in the form title.
    ''' </summary>
    Private m_SongBookStyle As String
    ''' <summary>
    ''' The preview is refreshed after every save and after a cancel, so it always shows the stored
    ''' fonts.
    ''' </summary>
    Private m_SongBookViewerForm As SongBookViewerForm

    Friend Sub New(ByVal songBookStyle As String, ByVal viewer As SongBookViewerForm)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_SongBookStyle = songBookStyle
        m_SongBookViewerForm = viewer
        ' A missing customized-fonts file is not an error: the form starts from an empty dataset
        ' instead. Any other exception reaches the caller.
        Try
            m_FontDataSet = SongBookFontsHelper.GetGustomizedFontsDataSet()
        Catch ex As System.IO.FileNotFoundException
            m_FontDataSet = New SongBookFontsDataSet
        End Try
        'save the fonts dataset in case a cancel is called and a roolback is needed
        m_CancelFontsDataSet = CType(m_FontDataSet.Copy, SongBookFontsDataSet)

    End Sub 'New

#Region "Configuration"

    ''' <summary>
    ''' The help file is looked up in the application's own directory under the name kept in
    ''' My.Settings.
    ''' </summary>
    Private Sub InitializeHelpProvider()
        Me.HelpProvider.HelpNamespace = System.IO.Path.Combine( _
            My.Application.Info.DirectoryPath, _
            My.Settings.HelpFileName _
        )
    End Sub


    Private Sub ConfigureFormTitle()
        Me.Text = String.Format("Customize Fonts for the {0} Style", Me.m_SongBookStyle)
    End Sub

    ''' <summary>
    ''' Fills all six font boxes. The field names used here must match those passed by
    ''' editButton_Click, or a box and its edit would refer to different entries.
    ''' </summary>
    Private Sub ConfigureFontTextBoxes()
        configureTitleFontTextBox()
        configureSubTitleFontTextBox()
        configureHeaderFontTextBox()
        configureGroupHeaderFontTextBox()
        configureDetailFontTextBox()
        configureFooterFontTextBox()
    End Sub

    ''' <summary>
    ''' Reads the style and field entry from m_FontDataSet. The box shows the font description as
    ''' its text and tooltip, drawn in that font and colour, so it previews itself. Runs on load and
    ''' again after each edit to show the stored value.
    ''' </summary>
    Private Sub configureFontTextBox(ByVal textBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal field As String)
        Dim songBookFont As ReportFont = New ReportFont(Me.m_SongBookStyle, field, Me.m_FontDataSet)
        textBox.Text = songBookFont.ToString()
        textBox.Font = songBookFont.ToFont()
        textBox.Appearance.ForeColor = songBookFont.ToColor()
        'set tool tip for the control
        Dim toolTipInfo As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        toolTipInfo.ToolTipText = songBookFont.ToString()
        UltraToolTipManager.SetUltraToolTip(textBox, toolTipInfo)
    End Sub

    Private Sub configureTitleFontTextBox()
        configureFontTextBox(Me.SongBookTitleFontTextBox, "SongBookTitle")
    End Sub

    Private Sub configureSubTitleFontTextBox()
        configureFontTextBox(Me.SongBookSubTitleFontTextBox, "SongBookSubTitle")
    End Sub

    Private Sub configureHeaderFontTextBox()
        configureFontTextBox(Me.HeaderFontTextBox, "Header")
    End Sub

    Private Sub configureGroupHeaderFontTextBox()
        configureFontTextBox(Me.GroupHeaderFontTextBox, "GroupHeader")
    End Sub

    Private Sub configureDetailFontTextBox()
        configureFontTextBox(Me.SongDetailFontTextBox, "SongDetail")
    End Sub

    Private Sub configureFooterFontTextBox()
        configureFontTextBox(Me.FooterFontTextBox, "Footer")
    End Sub

    ''' <summary>
    ''' Opens the dialog on the current font and colour instead of its defaults.
    ''' </summary>
    Private Sub configureFontDialog(ByVal field As String)
        Dim songBookFont As ReportFont = New ReportFont(Me.m_SongBookStyle, field, Me.m_FontDataSet)
        Me.SongBookFontDialog.Font = songBookFont.ToFont()
        Me.SongBookFontDialog.Color = songBookFont.ToColor()
    End Sub

#End Region

#Region "Form Events and Controls"

    ''' <summary>
    ''' If the user dismisses the dialog, nothing changes. On OK, the font goes into the dataset
    ''' first, the box is reloaded from the dataset, and then the dataset is saved to disk and the
    ''' preview refreshed.
    ''' </summary>
    Private Sub editFont(ByVal field As String, ByVal textbox As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        configureFontDialog(field)
        If Me.SongBookFontDialog.ShowDialog() = DialogResult.OK Then
            Dim fontToSave As ReportFont = New ReportFont(Me.SongBookFontDialog.Font, Me.SongBookFontDialog.Color)
            fontToSave.SaveToDataSet(Me.m_SongBookStyle, field, Me.m_FontDataSet)
            configureFontTextBox(textbox, field)
            'save changes to the test dataset
            SongBookFontsHelper.SaveCustomizedFonts(Me.m_FontDataSet)
            'refresh the preview
            Me.m_SongBookViewerForm.RefreshReport()
        End If
    End Sub

    ''' <summary>
    ''' The icon set here replaces the one assigned in InitializeComponent.
    ''' </summary>
    Private Sub CustomizeSongBookFontsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set the form icon
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
        configureFormTitle()
        configureFontTextBoxes()
        ' Initialize the HelpProvider's namespace for the .chm file.
        Me.InitializeHelpProvider()
    End Sub

    ''' <summary>
    ''' One handler serves all six Change buttons and tells them apart by control Name. A renamed
    ''' button that is missing from this list does nothing when clicked.
    ''' </summary>
    Private Sub editButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SongBookSubTitleFontEditButton.Click, SongDetailFontEditButton.Click, SongBookTitleFontEditButton.Click, HeaderFontEditButton.Click, GroupHeaderFontEditButton.Click, FooterFontEditButton.Click
        Dim theButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
        Select Case theButton.Name
            Case "SongBookTitleFontEditButton"
                editFont("SongBookTitle", Me.SongBookTitleFontTextBox)
            Case "SongBookSubTitleFontEditButton"
                editFont("SongBookSubTitle", Me.SongBookSubTitleFontTextBox)
            Case "GroupHeaderFontEditButton"
                editFont("GroupHeader", Me.GroupHeaderFontTextBox)
            Case "HeaderFontEditButton"
                editFont("Header", Me.HeaderFontTextBox)
            Case "SongDetailFontEditButton"
                editFont("SongDetail", Me.SongDetailFontTextBox)
            Case "FooterFontEditButton"
                editFont("Footer", Me.FooterFontTextBox)
        End Select
    End Sub

    ''' <summary>
    ''' Writes back the snapshot taken in the constructor, undoing every edit already saved by
    ''' editFont. The preview is then refreshed to show the restored fonts.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'roll back the changes that were saved
        SongBookFontsHelper.SaveCustomizedFonts(Me.m_CancelFontsDataSet)
        'refresh the report viewer
        Me.m_SongBookViewerForm.RefreshReport()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every edit has already been saved, so this save repeats the current state. If nothing was
    ''' edited, it writes the loaded dataset, or the empty one created when the file was missing.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        SongBookFontsHelper.SaveCustomizedFonts(Me.m_FontDataSet)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

#End Region '#Region "Form Events and Controls"

End Class 'CustomizeSongBookFontsForm
