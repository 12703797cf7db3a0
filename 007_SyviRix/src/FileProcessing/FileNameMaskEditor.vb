Namespace FileProcessing
''' <summary>
''' Holds a file-name template in FileNameMaskTextBox. The buttons paste placeholders into the box,
''' and validation writes its message to errorProvider, which ValidationErrorString reads back.
''' </summary>
Public Class FileNameMaskEditor

#Region "Properties"

    ''' <summary>
    ''' Picks the caption and tooltip of IgnoreOrDiscMaskButton: CreateInputFileNameMask gives
    ''' {Ignore}, and any other value gives {Disc}.
    ''' </summary>
    Public Enum Purpose
        CreateInputFileNameMask
        CreateOutputFileNameMask
    End Enum

    ''' <summary>
    ''' Reads and writes the text box directly, and setting it does not run validation, so call
    ''' ValidateFileNameMaskTextBox afterwards if the error must match the new text.
    ''' </summary>
    Public Property FileNameMaskString() As String
        Get
            Return Me.FileNameMaskTextBox.Text
        End Get
        Set(ByVal value As String)
            Me.FileNameMaskTextBox.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to CreateInputFileNameMask, the zero member, but the button keeps its designer text
    ''' "[IgnoreOrDisc]" until ControlPurpose is assigned.
    ''' </summary>
    Private m_ControlPurpose As Purpose
    Public Property ControlPurpose() As Purpose
        Set(ByVal value As Purpose)
            m_ControlPurpose = value
            ' Rebuilds the button text and tooltip on every assignment, even when the value is
            ' unchanged.
            ConfigureIgnoreOrDiscMaskButton()
        End Set
        Get
            Return m_ControlPurpose
        End Get
    End Property

    ''' <summary>
    ''' Returns the message last set by ValidateFileNameMaskTextBox; an empty string means the last
    ''' check passed or no check has run yet.
    ''' </summary>
    Public ReadOnly Property ValidationErrorString() As String
        Get
            Return errorProvider.GetError(Me.FileNameMaskTextBox)
        End Get
    End Property

#End Region

#Region "Public Methods"

    Public Sub ValidateFileNameMaskTextBox()

        ' Maps each FileNameMask result to one message; a result outside these cases would leave
        ' the previous message in place.
        Select Case FileNameMask.ValidateFileNameMask(Me.FileNameMaskTextBox.Text)
            Case FileNameMask.FileNameMaskValidationResult.IsNullOrEmpty
                errorProvider.SetError(Me.FileNameMaskTextBox, "Template can not be empty.")
            Case FileNameMask.FileNameMaskValidationResult.ContainsZeroElements
                errorProvider.SetError(Me.FileNameMaskTextBox, "Template must contain at least one data element.")
            Case FileNameMask.FileNameMaskValidationResult.ContainsInvalidMaskElements
                errorProvider.SetError(Me.FileNameMaskTextBox, "Template contains one or more invalid data elements.")
            Case FileNameMask.FileNameMaskValidationResult.ContainsInvalidCharacters
                errorProvider.SetError(Me.FileNameMaskTextBox, "Template contains one or more invalid characters.  Please ensure \,/,:,?,*,<,> and | are not in this template.")
            Case FileNameMask.FileNameMaskValidationResult.ContainsDuplicateMaskElements
                errorProvider.SetError(Me.FileNameMaskTextBox, "Template can only contain one of each data element.  Please remove any duplicates.")
            Case FileNameMask.FileNameMaskValidationResult.Valid
                ' An empty message removes the error icon beside the text box.
                errorProvider.SetError(Me.FileNameMaskTextBox, String.Empty)
        End Select

    End Sub

#End Region

#Region "Private Methods"

    Private Sub ConfigureIgnoreOrDiscMaskButton()

        If m_ControlPurpose = Purpose.CreateInputFileNameMask Then

            Me.IgnoreOrDiscMaskButton.Text = "{Ignore}"
            ' A fresh UltraToolTipInfo replaces the tooltip the designer assigned to this button.
            Dim ToolTipInfo As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            ToolTipInfo.ToolTipTextFormatted = "Insert &quot;<span style='font-weight:bold;'>{Ignore}</span>&quot; into the file name template at the location of the cursor<br/>to represent any data that should be ignored."
            ToolTipInfo.ToolTipTitle = "{Ignore}"
            ToolTipInfo.ToolTipImage = Infragistics.Win.ToolTipImage.Info
            Me.UltraToolTipManager.SetUltraToolTip(Me.IgnoreOrDiscMaskButton, ToolTipInfo)

        Else

            Me.IgnoreOrDiscMaskButton.Text = "{Disc}"
            Dim ToolTipInfo As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            ToolTipInfo.ToolTipTextFormatted = "Insert &quot;<span style='font-weight:bold;'>{Disc}</span>&quot; into the file name template at the location of the cursor<br/>to represent the &quot;Disc Number&quot; data element."
            ToolTipInfo.ToolTipTitle = "{Disc}"
            ToolTipInfo.ToolTipImage = Infragistics.Win.ToolTipImage.Info
            Me.UltraToolTipManager.SetUltraToolTip(Me.IgnoreOrDiscMaskButton, ToolTipInfo)

        End If

    End Sub

#End Region

#Region "Event Handlers"

    Private Sub MaskButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IgnoreOrDiscMaskButton.Click, DelimiterMaskButton.Click, TitleMaskButton.Click, DelimiterDashMaskButton.Click, ArtistMaskButton.Click, AlbumMaskButton.Click, TrackMaskButton.Click
        ' Inserts the button text at the caret by going through the clipboard, which overwrites
        ' whatever the user had copied and replaces any selected text. This works because the
        ' buttons do not accept focus, so the text box keeps its caret.
        My.Computer.Clipboard.SetText(sender.Text)
        Me.FileNameMaskTextBox.Paste()
    End Sub

    ''' <summary>
    ''' Never sets e.Cancel, so focus can still leave an invalid template; the error only shows as
    ''' an icon.
    ''' </summary>
    Private Sub FileNameMaskTextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles FileNameMaskTextBox.Validating
        ValidateFileNameMaskTextBox()
    End Sub

    Private Sub ClearFileNameMaskButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFileNameMaskButton.Click
        ' Clearing does not re-validate the template; the returned focus means the check runs
        ' again when the user next leaves the box.
        Me.FileNameMaskTextBox.Clear()
        Me.FileNameMaskTextBox.Focus()
    End Sub

#End Region

End Class
End Namespace
