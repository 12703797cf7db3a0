Imports System.Text

Friend Class UnlockForm
    Friend Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Runs each time the form is shown: it tries to fill the fields from the clipboard and, unless
    ''' both a name and a code were found, shows a tip on copying the purchase email and reopening
    ''' the dialog, since the clipboard is read only at this point.
    ''' </summary>
    Private Sub Unlock_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim TipMessage As StringBuilder
        If (Not RetrieveRegistrationDataFromClipboard()) Then
            ' Show a tip to the user
            TipMessage = New StringBuilder
            TipMessage.AppendLine("TIP: The information below can be transferred directly from your " & _
              "unlock code email.  Just open the email, press CTRL-A (to highlight all the text) and CTRL-C " & _
                "(to copy the text) and then CLOSE and RE-OPEN this unlock window.")
            MessageBox.Show(TipMessage.ToString(), "Unlock Tip", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Close is also the form's CancelButton, so pressing Escape comes through here too; the trial
    ''' notice is shown modally before this form closes.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Make a form to show the trial end message
        Dim TrialMessage As New TrialMessageForm
        TrialMessage.ShowDialog()

        Me.Close()
    End Sub
    ''' <summary>
    ''' Also reached by pressing Enter, because UnlockButton is the form's AcceptButton.
    ''' </summary>
    Private Sub UnlockButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockButton.Click
        ValidateUnlockCode()
    End Sub
    ''' <summary>
    ''' Validation is done entirely by the User constructor. On success the text exactly as typed is
    ''' saved, not the uppercased form User keeps, the global user is replaced, and DialogResult
    ''' becomes OK so a caller of ShowDialog can tell the unlock worked. On failure only the code
    ''' field is cleared, leaving name and email for another try, and the dialog stays open.
    ''' </summary>
    Friend Sub ValidateUnlockCode()
        Dim BadCode As String
        Dim NewMessage As StringBuilder
        Dim NewUser As User
        NewUser = New User(Me.NameTextBox.Text, Me.UnlockCodeTextBox.Text, Me.emailTextBox.Text)
        If NewUser.IsRegistered = True Then
            ' Save off the registered name and serial number
            RegistrationUtilities.SaveRegistration(Me.NameTextBox.Text, Me.UnlockCodeTextBox.Text, Me.emailTextBox.Text)
            AssemblyDeclarations.g_ApplicationUser = NewUser
            ' Let the user know.
            NewMessage = New StringBuilder
            NewMessage.AppendLine("Thank you for registering " & My.Application.Info.ProductName & _
                ".  The full version of this application is now activated and all features are available.")
            MessageBox.Show(NewMessage.ToString, "Registration Successful", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' Show invalid unlock information message
            Me.UnlockCodeTextBox.Clear()
            BadCode = "You have entered invalid registration information.  Please ensure the name and unlock code match " & _
                    "exactly as provided when you purchased this software."
            MessageBox.Show(BadCode, "Invalid Registration Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when both a name and an unlock code were found; the email is filled when
    ''' present but does not count. Any exception, such as a value with no CRLF after it, returns
    ''' False, though fields already filled keep their text.
    ''' </summary>
    Private Function RetrieveRegistrationDataFromClipboard() As Boolean
        Dim HasDataForName As Boolean
        Dim HasDataForCode As Boolean
        Dim DataFromClipboard As String
        Dim ProductNameIndex As Integer
        Dim StartOfString As Integer
        Dim IndexForSearchName As Integer
        Dim IndexForSearchString As Integer
        Dim IndexForSearchCode As Integer
        Dim NameBegin As Integer
        Dim InsertString As String
        Dim CodeEnd As Integer
        Dim UnlockCodeValue As String
        Dim EmailValue As String
        Dim EmailBegin As Integer

        ' This code will try to find the user's name, email address and unlock code if they are in the clipboard text.
        ' The values are searched for after the application name, so the format of the unlock code email
        ' must list the application name first, followed by the name, email address and unlock code.
        Dim SearchString As String


        Try

            ' Look for the application name in the clipboard
            If My.Computer.Clipboard.ContainsText Then
                DataFromClipboard = My.Computer.Clipboard.GetText

                ' All three searches start after the first occurrence of the product name, so
                ' labels earlier in the text are ignored; without the product name nothing is
                ' filled.
                ProductNameIndex = DataFromClipboard.IndexOf(My.Application.Info.ProductName)
                StartOfString = ProductNameIndex + My.Application.Info.ProductName.Length
                If ProductNameIndex >= 0 Then
                    ' Now look for the name of the user
                    SearchString = "Name: "
                    IndexForSearchName = DataFromClipboard.IndexOf(SearchString, StartOfString)
                    If (IndexForSearchName >= 0) Then
                        ' Extract the name between the colon (but not the code, of course) and the return-line-feed
                        NameBegin = DataFromClipboard.IndexOf(vbCr & vbLf, IndexForSearchName) - SearchString.Length
                        ' Subtracting the label length above and adding it back in the start gives
                        ' exactly the text between label and CRLF: with "Name: " at 10 and CRLF at
                        ' 24, NameBegin is 18 and Substring(16, 8) takes the eight characters
                        ' before the CRLF. With no CRLF, IndexOf gives -1, the length goes
                        ' negative and Substring throws, which the Catch turns into False.
                        InsertString = DataFromClipboard.Substring((IndexForSearchName + SearchString.Length), (NameBegin - IndexForSearchName))
                        Me.NameTextBox.Text = InsertString.Trim
                        HasDataForName = True
                    End If

                    ' Now look for the email address
                    SearchString = "Email: "
                    IndexForSearchString = DataFromClipboard.IndexOf(SearchString, StartOfString)

                    If (IndexForSearchString >= 0) Then
                        ' Extract the email address between the colon and the return-line-feed
                        EmailBegin = DataFromClipboard.IndexOf(vbCr & vbLf, IndexForSearchString) - SearchString.Length
                        ' Same arithmetic as the name, but no flag is set.
                        EmailValue = DataFromClipboard.Substring((IndexForSearchString + SearchString.Length), (EmailBegin - IndexForSearchString))
                        Me.emailTextBox.Text = EmailValue.Trim
                    End If


                    ' Now look for the code.
                    SearchString = "Unlock Code: "
                    IndexForSearchCode = DataFromClipboard.IndexOf(SearchString, StartOfString)
                    If (IndexForSearchCode >= 0) Then
                        ' Extract the code between the colon and the return-line-feed
                        CodeEnd = DataFromClipboard.IndexOf(vbCr & vbLf, IndexForSearchCode) - SearchString.Length
                        UnlockCodeValue = DataFromClipboard.Substring((IndexForSearchCode + SearchString.Length), (CodeEnd - IndexForSearchCode))
                        Me.UnlockCodeTextBox.Text = UnlockCodeValue.Trim
                        HasDataForCode = True
                    End If

                End If
            End If


            If (HasDataForName = True) And (HasDataForCode = True) Then
                Return (True)
            Else
                Return (False)
            End If
        Catch ex As Exception
            Return (False)
        End Try
    End Function
End Class
