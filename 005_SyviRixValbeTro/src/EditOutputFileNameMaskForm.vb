Option Explicit On
Option Compare Binary
Option Strict On

Imports Infragistics.Win.UltraWinToolbars

''' -----------------------------------------------------------------------
''' <summary>
''' This form allows the user to edit the file name mask used when
''' naming the songbook filve according to a defined pattern.
''' </summary>
''' -----------------------------------------------------------------------
Public Class EditOutputFileNameMaskForm

#Region " Public Constructor "

    ''' <summary>
    ''' Construction order matters: InitializeComponent must run before the mask is assigned,
    ''' because the OutputFileNameMask setter writes straight into the editor control, which the
    ''' designer creates.
    ''' </summary>
    Public Sub New(ByVal outputFileNameMaskString As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.OutputFileNameMask = outputFileNameMaskString

        ' The designer already sets the help keyword to a topic page; this supplies the help file
        ' that topic is opened from.
        Me.InitializeHelpProvider()

    End Sub

#End Region ' End of Public Constructor

#Region " Public Class Properties "

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Gets or sets the string that contains the output file name 
    ''' template (mask) string.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    Public Property OutputFileNameMask() As String
        Get
            ' The property has no backing field, so the editor's current text is the only stored
            ' value; callers should check DialogResult, since after Cancel this still returns
            ' whatever was typed.
            Return Me.outputFileNameMaskEditor.FileNameMaskString
        End Get
        Set(ByVal value As String)
            Me.outputFileNameMaskEditor.FileNameMaskString = value
        End Set
    End Property

#End Region ' End of Public Class Properties

#Region " Private Methods "

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Initializes the help provider by pointing it at the application's
    ''' help file.
    ''' </summary>
    ''' ------------------------------------------------------------------------
    Private Sub InitializeHelpProvider()

        ' The help file is looked up next to the running executable, using the file name kept in
        ' the application settings.
        Me.HelpProvider.HelpNamespace = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

    End Sub

    ''' <summary>
    ''' Unlike the Cancel button, okButton has no DialogResult in the designer, so the dialog stays
    ''' open unless this handler sets one.
    ''' </summary>
    Private Sub okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles okButton.Click

        ' Validation runs first so that ValidationErrorString reflects the text as it is now.
        outputFileNameMaskEditor.ValidateFileNameMaskTextBox()

        ' Only allow the dialog to close if no errors exist.
        If Me.outputFileNameMaskEditor.ValidationErrorString = String.Empty Then
            Me.OutputFileNameMask = Me.outputFileNameMaskEditor.FileNameMaskString

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else

            ' The form stays open here, so the user can correct the template and press OK again.
            MessageBox.Show("Please correct the errors on this page before continuing.", _
                            "Please Correct Errors.",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

    End Sub

    ''' <summary>
    ''' Escape also lands here, because this button is the form's CancelButton.
    ''' </summary>
    Private Sub cancelEditFileNameMaskButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cancelEditFileNameMaskButton.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub EditOutputFileNameMaskForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles MyBase.Load

        ' This replaces the icon loaded from the designer resources.
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

    End Sub

    ''' <summary>
    ''' Focus is set on Shown rather than Load, because a control cannot take focus before the form
    ''' is visible.
    ''' </summary>
    Private Sub EditOutputFileNameMaskForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles Me.Shown

        ' Set the focus to the control.
        Me.outputFileNameMaskEditor.Focus()

    End Sub

#End Region ' End of Private Methods

End Class ' EditOutputFileNameMaskForm
