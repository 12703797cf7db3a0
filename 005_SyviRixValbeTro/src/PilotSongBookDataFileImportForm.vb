Option Explicit On
Option Strict On

Imports SyviRix.ValbeTro.PilotSongBookImporter

Partial Public Class PilotSongBookDataFileImportForm

    ''' <summary>
    ''' Help setup has to come after InitializeComponent, because that is where the HelpProvider it
    ''' configures is created.
    ''' </summary>
    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitializeHelpProvider()
    End Sub

    '================================================================================

    Friend ReadOnly Property SongBookFileName() As String
        Get
            ' The text box is bound to the SongBookDataFileImport_DataFileName setting, so this is
            ' whatever was typed or browsed to. It is only checked for existence when the user
            ' presses Import or Merge.
            Return SongBookDataFileNameTextBox.Text
        End Get
    End Property

    Friend Property ImportOperation() As ImportOperationType
        Get
            ' With no option chosen, Value is Nothing and Import is assumed. Any value other than
            ' the string "Import" counts as Merge, so these strings must match the DataValue of
            ' the option set items.
            If ImportTypeOptionSet.Value Is Nothing OrElse ImportTypeOptionSet.Value.ToString() = "Import" Then
                Return ImportOperationType.Import
            End If
            Return ImportOperationType.Merge
        End Get
        Set(ByVal value As ImportOperationType)
            ' Every value except Merge selects Import. Changing Value raises ValueChanged, which
            ' reconfigures the form.
            Select Case value
                Case ImportOperationType.Merge
                    ImportTypeOptionSet.Value = "Merge"
                Case Else
                    ImportTypeOptionSet.Value = "Import"
            End Select
        End Set
    End Property

    Friend ReadOnly Property MergeOptions() As MergeOptionsType
        Get
            ' The values are read from the check boxes each time the property is read, and the
            ' boxes are bound to settings. Each box's place in this argument list decides which
            ' option it feeds.
            Dim opts As New MergeOptionsType(Me.IgnoreNewCheckBox.Checked, _
                                             Me.PreferNewAlbumCheckBox.Checked, _
                                             Me.PreferNewDiscPathCheckBox.Checked, _
                                             Me.PreferNewRemarksCheckBox.Checked, _
                                             Me.PreferNewArtistCheckBox.Checked, _
                                             Me.PreferNewSongTitleCheckBox.Checked, _
                                             Me.PreferNewGenreCheckBox.Checked, _
                                             Me.PreferNewSongFileNameCheckBox.Checked, _
                                             Me.PreferNewSongRemarksCheckBox.Checked)
            Return opts
        End Get
    End Property

    '================================================================================

    Private Sub InitializeHelpProvider()

        ' The help file is looked up in the application's folder, using the file name stored in
        ' settings.
        Me.HelpProvider.HelpNamespace = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

    End Sub

    '--------------------------------------------------------------------------------

    Private Sub ValidateForm()

        ' Each check here records its result in ErrorProvider, which is where IsValidForm reads it
        ' back.
        Me.ValidateFileName()

    End Sub

    Private Sub ValidateFileName()

        ' FileExists is false for an empty name as well as for a missing file.
        If My.Computer.FileSystem.FileExists(Me.SongBookDataFileNameTextBox.Text) Then
            Me.ErrorProvider.SetError(Me.SongBookDataFileNameTextBox, String.Empty)
        Else
            Me.ErrorProvider.SetError(Me.SongBookDataFileNameTextBox, "This file does not exist.")
        End If

    End Sub

    Private Function IsValidForm() As Boolean

        Me.ValidateForm()

        ' Empty error text means the file name passed. Any other text blocks the dialog from
        ' closing with OK.
        If Not String.IsNullOrEmpty(Me.ErrorProvider.GetError(Me.SongBookDataFileNameTextBox)) Then Return False

        Return True

    End Function

    Private Sub ConfigureForm()

        ' Import disables the merge options group. For example, a Nothing value maps to Import,
        ' giving the title for importing and the button text "&Import".
        Select Case Me.ImportOperation
            Case ImportOperationType.Import
                Me.Text = "Import Antother Song Book"
                Me.MergeOptionsGroupBox.Enabled = False
                Me.ImportOrMergeButton.Text = "&Import"
            Case ImportOperationType.Merge
                Me.Text = "Merge Another Song Book"
                Me.MergeOptionsGroupBox.Enabled = True
                Me.ImportOrMergeButton.Text = "&Merge"
        End Select

    End Sub

    Private Sub PilotSongBookDataFileImportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

        ' This brings the title, button text and group state in line with the option restored from
        ' settings before the form is shown.
        Me.ConfigureForm()

    End Sub

    '================================================================================

    Private Sub ImportTypeOptionSet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportTypeOptionSet.ValueChanged

        Me.ConfigureForm()

    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

        ' If the dialog is cancelled, the file name and any error marker stay as they were.
        If Me.OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.SongBookDataFileNameTextBox.Text = Me.OpenFileDialog.FileName
            ' Validating here updates the error marker as soon as a file is picked.
            Me.ValidateFileName()
        End If

    End Sub

    Private Sub ImportOrMergeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportOrMergeButton.Click

        ' An invalid file keeps the dialog open and shows the error. Only a valid file yields
        ' DialogResult OK.
        If Me.IsValidForm() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

End Class
