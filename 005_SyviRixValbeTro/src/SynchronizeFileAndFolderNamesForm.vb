Option Explicit On
Option Strict On

Imports SyviRix.FileProcessing.FileNameMask

''' <summary>
''' Gathers the user's new naming format and ZIP conversion choice for a sync run. The format text
''' box is read-only and bound to the OutputFileNameMask setting, so the Edit button's dialog is the
''' only way to change it; each accepted edit is validated and any message is stored on the
''' ErrorProvider. The validated controls are recorded in a list that IsFormValid scans.
''' ConvertToZip and ConvertFromZip read the ZIP option set's data values, and OK or Cancel set
''' DialogResult before closing.
''' </summary>
Public Class SynchronizeFileAndFolderNamesForm

    ''' <summary>
    ''' Each control validated at least once, without duplicates; IsFormValid inspects only these,
    ''' so a control never validated counts as valid.
    ''' </summary>
    Private m_ControlsToValidate As List(Of Control) = New List(Of Control)

    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because HelpProvider is created there and would still
        ' be Nothing before it.
        InitializeHelpProvider()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property ConvertToZip() As Boolean
        Get

            ' Convert.ToString turns Nothing into an empty string, which matches no case, so the
            ' getter falls through to the Boolean default of False.
            Dim OptionValue As String = Convert.ToString(ZipConversionOptionSet.Value)
            If OptionValue = "NoConversion" OrElse _
                OptionValue = "ConvertFromZip" Then
                Return False
            ElseIf OptionValue = "ConvertToZip" Then
                Return True
            End If


        End Get
        Set(ByVal value As Boolean)
            If value Then
                ZipConversionOptionSet.Value = "ConvertToZip"
            ElseIf ConvertToZip Then
                ZipConversionOptionSet.Value = "NoConversion"
            End If
        End Set
    End Property
    Public Property ConvertFromZip() As Boolean
        Get
            ' Mirrors ConvertToZip: "ConvertFromZip" gives True, while "NoConversion" makes both
            ' properties False.
            Dim OptionValue As String = Convert.ToString(ZipConversionOptionSet.Value)
            If OptionValue = "NoConversion" OrElse _
                OptionValue = "ConvertToZip" Then
                Return False
            ElseIf OptionValue = "ConvertFromZip" Then
                Return True
            End If

        End Get
        Set(ByVal value As Boolean)
            If value Then
                ZipConversionOptionSet.Value = "ConvertFromZip"
            ElseIf ConvertFromZip Then
                ZipConversionOptionSet.Value = "NoConversion"
            End If
        End Set
    End Property

#Region "HelpProvider Initialization"

    Private Sub InitializeHelpProvider()
        With HelpProvider
            ' Combining with the application folder locates the help file whatever the current
            ' working directory is.
            .HelpNamespace = System.IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

        End With
    End Sub

#End Region

#Region "Input Validation"

    Private Sub AddControlToValidationList(ByVal controlToValidate As Control)
        ' Validating the same control again must not add a second entry to the list.
        If Not m_ControlsToValidate.Contains(controlToValidate) Then
            m_ControlsToValidate.Add(controlToValidate)
        End If
    End Sub

    Private Sub ValidateFileNameMaskTextBox(ByVal textBox As Control)
        AddControlToValidationList(textBox)

        ' Each failing result sets one message; any other result clears the error, which
        ' IsFormValid then treats as valid.
        Dim ValidationResult As FileNameMaskValidationResult = ValidateFileNameMask(textBox.Text)
        Select Case ValidationResult
            Case FileNameMaskValidationResult.IsNullOrEmpty
                ErrorProvider.SetError(textBox, "Template can not be empty.")
            Case FileNameMaskValidationResult.ContainsZeroElements
                ErrorProvider.SetError(textBox, "Template must contain at least one data element.")
            Case FileNameMaskValidationResult.ContainsInvalidMaskElements
                ErrorProvider.SetError(textBox, "Template contains one or more invalid data elements.")
            Case FileNameMaskValidationResult.ContainsInvalidCharacters
                ErrorProvider.SetError(textBox, "Template contains one or more invalid characters.  Please ensure \,/,:,?,*,<,> and | are not in this template.")
            Case FileNameMaskValidationResult.ContainsDuplicateMaskElements
                ErrorProvider.SetError(textBox, "Template can only contain one of each data element.  Please remove any duplicates.")
            Case Else
                'Returning an string of length 0 removes the error from the error provider.
                ErrorProvider.SetError(textBox, String.Empty)
        End Select

     End Sub

    Private Sub ValidateOutputFileNameMaskTextBox()

        ValidateFileNameMaskTextBox(outputFileNameMaskTextBox)

     End Sub


    Private Function IsFormValid() As Boolean

        For Each ControlToValidate As Control In m_ControlsToValidate
            ' Returns False at the first listed control whose error text is not empty.
            Select Case ErrorProvider.GetError(ControlToValidate)
                Case String.Empty
                    'Do Nothing
                Case Else
                    Return False
            End Select
        Next

        ' Also reached when no control has been validated yet.
        Return True

     End Function

#End Region

#Region "Control Event Procedures"

    Private Sub okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
        If Not IsFormValid() Then
            Exit Sub
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub cancelRenameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelRenameButton.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub editOutputFileNameMaskButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editOutputFileNameMaskButton.Click
        ' The edit dialog starts from the current mask.
        Using EditOutputFileNameMaskForm As EditOutputFileNameMaskForm = New EditOutputFileNameMaskForm(outputFileNameMaskTextBox.Text)
            If EditOutputFileNameMaskForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The OnPropertyChanged binding pushes the new text into the OutputFileNameMask
                ' setting; validation runs only after OK, so Cancel leaves both the text and the error
                ' unchanged.
                outputFileNameMaskTextBox.Text = EditOutputFileNameMaskForm.OutputFileNameMask
                ValidateOutputFileNameMaskTextBox()
            End If
        End Using

    End Sub

    Private Sub SynchronizeFileAndFolderNamesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces at load time the icon the designer set from resources.
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

    End Sub

#End Region

End Class
