Imports Infragistics.Win
Imports SyviRix.ValbeTro.CSVFileImporter

''' <summary>
''' Dialog that gathers a CSV file path, the order of its columns, the import-or-merge choice and
''' the merge conflict flags; the Friend properties read the controls each time they are accessed,
''' so they reflect the form's state at the moment they are read.
''' </summary>
Public Class CsvFileImportForm


#Region " Constructors "

    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Public Properties "


    Friend ReadOnly Property CsvFileName() As String
        Get
            Return CSVFileNameTextBox.Text
        End Get
    End Property

    ''' <summary>
    ''' Maps the option set's DataValue strings to the enum, so those strings must match the
    ''' "Import" and "Merge" items exactly; no selection reads as Import, and any value other than
    ''' "Import" reads as Merge.
    ''' </summary>
    Friend Property ImportOperation() As CSVFileImporter.ImportOperationType
        Get
            If Not ImportTypeOptionSet.Value Is Nothing Then

                If ImportTypeOptionSet.Value.ToString = "Import" Then
                    Return CSVFileImporter.ImportOperationType.Import
                Else
                    Return CSVFileImporter.ImportOperationType.Merge
                End If
            Else
                Return CSVFileImporter.ImportOperationType.Import
            End If

        End Get

        Set(ByVal value As CSVFileImporter.ImportOperationType)
            ' Every value other than Merge selects "Import".
            Select Case value
                Case CSVFileImporter.ImportOperationType.Merge

                    ImportTypeOptionSet.Value = "Merge"

                Case Else

                    ImportTypeOptionSet.Value = "Import"

            End Select

        End Set

    End Property


    ''' <summary>
    ''' Returns the form's own list rather than a copy, so a later Reset clears the same instance a
    ''' caller may hold.
    ''' </summary>
    Friend ReadOnly Property FieldOrder() As List(Of CSVFileImporter.FieldType)
        Get
            Return Me.m_FieldOrder
        End Get
    End Property

    ''' <summary>
    ''' A new options object is built from the four check boxes on every read; the argument order
    ''' (ignore, album, artist, song title) must follow the constructor's parameter order.
    ''' </summary>
    Friend ReadOnly Property MergeOptions() As CSVFileImporter.MergeOptionsType
        Get

            Dim _mergeOptions As CSVFileImporter.MergeOptionsType

            _mergeOptions = New CSVFileImporter.MergeOptionsType( _
                                        Me.IgnoreNewCheckBox.Checked, _
                                        Me.PreferNewAlbumCheckBox.Checked, _
                                        Me.PreferNewArtistCheckBox.Checked, _
                                        Me.PreferNewSongTitleCheckBox.Checked)
            Return _mergeOptions
        End Get
    End Property

#End Region

#Region " Private Fields "

    ''' <summary>
    ''' Holds fields in click order, which is taken as the CSV column order; each field button
    ''' disables itself once clicked, so a field appears at most once until Reset.
    ''' </summary>
    Private m_FieldOrder As List(Of CSVFileImporter.FieldType) = New List(Of CSVFileImporter.FieldType)


#End Region

#Region " Private Methods "



    Private Sub InitializeHelpProvider()
        ' The help file is resolved next to the application's executable, using the name stored in
        ' settings.
        Me.HelpProvider.HelpNamespace = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)
    End Sub

    ''' <summary>
    ''' Joins the field names with ", " between them; for example [DiscNumber, Artist, SongTitle]
    ''' gives "DiscNumber, Artist, SongTitle", and an empty list gives an empty string.
    ''' </summary>
    Private Sub UpdatePreview()
        Dim previewText As New System.Text.StringBuilder
        Dim format As String
        Dim i As Integer = 1

        For Each currentField As CSVFileImporter.FieldType In Me.m_FieldOrder
            ' i is the 1-based position of the current field, so only the last field is written
            ' without a trailing separator.
            If i < Me.m_FieldOrder.Count Then
                format = "{0}, "
            Else
                format = "{0}"
            End If

            previewText.AppendFormat(format, currentField.ToString())
            i += 1
        Next

        Me.PreviewLabel.Value = previewText.ToString
    End Sub

    ''' <summary>
    ''' Results are left as ErrorProvider messages, which IsValidForm then reads back.
    ''' </summary>
    Private Sub ValidateForm()
        ValidateCsvFileName()
        ValidateFieldOrder()
    End Sub

    Private Sub ValidateCsvFileName()
        Dim _filesystem = My.Computer.FileSystem

        ' FileExists is False for empty text and for a directory path, so both show the error; an
        ' empty message clears the icon.
        If _filesystem.FileExists(Me.CSVFileNameTextBox.Text) Then
            Me.ErrorProvider.SetError(Me.CSVFileNameTextBox, String.Empty)
        Else
            Me.ErrorProvider.SetError(Me.CSVFileNameTextBox, "This file does not exist.")
        End If
    End Sub

    Private Sub ValidateFieldOrder()
        Dim foundDiscNumber As Boolean = False

        If Not Me.m_FieldOrder Is Nothing Then

            For Each currentField As CSVFileImporter.FieldType In Me.m_FieldOrder
                ' Disc Number is the only column the check requires; other fields may be missing
                ' or in any order.
                If currentField = FieldType.DiscNumber Then
                    Me.ErrorProvider.SetError(Me.DiscNumberButton, String.Empty)
                    foundDiscNumber = True
                End If
            Next

            If foundDiscNumber = False Then ' disc number was not found in list
                Me.ErrorProvider.SetError(Me.DiscNumberButton, "Disc Number is required to be in your CSV file for the import to work.")
            End If

        Else ' if no items are in the list

            Me.ErrorProvider.SetError(Me.DiscNumberButton, "Disc Number is required to be in your CSV file for the import to work.")
        End If

    End Sub

    ''' <summary>
    ''' The ErrorProvider messages serve as the validation state: a non-empty message on either the
    ''' file box or the Disc Number button blocks the submit.
    ''' </summary>
    Private Function IsValidForm() As Boolean
        Me.ValidateForm()

        ' Check ErrorProvider.  If it's set, don't allow the merge.
        If Not String.IsNullOrEmpty(Me.ErrorProvider.GetError(Me.CSVFileNameTextBox)) OrElse _
            (Not String.IsNullOrEmpty(Me.ErrorProvider.GetError(Me.DiscNumberButton))) Then
            Return False
        End If

        Return True
    End Function

    Private Sub ConfigureForm()

        ' ImportOperation only ever returns Import or Merge, so one of these two branches always
        ' runs.
        Select Case Me.ImportOperation
            Case CSVFileImporter.ImportOperationType.Import

                Me.Text = "Import CSV File Data Into Song Book"
                Me.MergeOptionsGroupBox.Enabled = False

                Me.ImportOrMergeButton.Text = "&Import"

            Case CSVFileImporter.ImportOperationType.Merge

                Me.Text = "Merge CSV File Data Into Song Book"
                Me.MergeOptionsGroupBox.Enabled = True

                Me.ImportOrMergeButton.Text = "&Merge"

        End Select


    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' ConfigureForm runs here so the title and button text match the operation restored from
    ''' settings, and UpdatePreview replaces the designer's "[preview]" placeholder with the current
    ''' (empty) order.
    ''' </summary>
    Private Sub CsvFileImportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
        Me.ConfigureForm()
        Me.UpdatePreview()
        Me.InitializeHelpProvider()
    End Sub


    Private Sub ImportTypeOptionSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                            Handles ImportTypeOptionSet.ValueChanged
        Me.ConfigureForm()
    End Sub

    ''' <summary>
    ''' One handler serves all five field buttons and dispatches on the control's Name, so renaming
    ''' a button leaves it adding nothing while still disabling it.
    ''' </summary>
    Private Sub FieldButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackNumberButton.Click, _
                                                                        AlbumTitleButton.Click, _
                                                                        SongTitleButton.Click, _
                                                                        DiscNumberButton.Click, _
                                                                        ArtistButton.Click

        Dim FieldButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

        If Me.m_FieldOrder Is Nothing Then
            Me.m_FieldOrder = New List(Of CSVFileImporter.FieldType)
        End If

        Select Case FieldButton.Name
            Case "TrackNumberButton"
                Me.m_FieldOrder.Add(CSVFileImporter.FieldType.TrackNumber)
            Case "AlbumTitleButton"
                Me.m_FieldOrder.Add(CSVFileImporter.FieldType.AlbumTitle)
            Case "SongTitleButton"
                Me.m_FieldOrder.Add(CSVFileImporter.FieldType.SongTitle)
            Case "DiscNumberButton"
                Me.m_FieldOrder.Add(CSVFileImporter.FieldType.DiscNumber)
                ' Validating here clears an error icon left on this button by an earlier failed
                ' submit.
                Me.ValidateFieldOrder()
            Case "ArtistButton"
                Me.m_FieldOrder.Add(CSVFileImporter.FieldType.Artist)
        End Select

        ' Disabling the clicked button keeps each field from being added twice.
        FieldButton.Enabled = False

        Me.UpdatePreview()
    End Sub

    ''' <summary>
    ''' Empties the order and re-enables every field button so the user can rebuild the order from
    ''' the first column.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        If Not Me.m_FieldOrder Is Nothing Then
            Me.m_FieldOrder.Clear()
        Else
            Me.m_FieldOrder = New List(Of CSVFileImporter.FieldType)
        End If

        Me.TrackNumberButton.Enabled = True
        Me.AlbumTitleButton.Enabled = True
        Me.SongTitleButton.Enabled = True
        Me.DiscNumberButton.Enabled = True
        Me.ArtistButton.Enabled = True

        Me.UpdatePreview()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click


        ' Only a file picked through the dialog is validated at once; typed paths are checked when
        ' the user submits.
        If Me.OpenCSVFileDialog.ShowDialog() = DialogResult.OK Then
            Me.CSVFileNameTextBox.Text = Me.OpenCSVFileDialog.FileName
            Me.ValidateCsvFileName()
        End If
    End Sub


    Private Sub ImportOrMergeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportOrMergeButton.Click
        ' When validation fails, the error icons stay visible and the dialog remains open.
        If Me.IsValidForm() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

#End Region

End Class
