Imports System
Imports Infragistics.Win
Imports System.Windows.Forms

Imports SyviRix.ApplicationFramework.Misc.ApplicationUpdater

''' <summary>
''' Pairs with the designer half: Load swaps the placeholder texts for real values, and OK writes
''' back the email only if it changed.
''' </summary>
Public NotInheritable Class AboutBoxAltavo

    ''' <summary>
    ''' The email as loaded, so OK can tell whether the box was edited.
    ''' </summary>
    Private m_OriginalEmail As String

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String = Utilities.GetResolvedApplicationName
        Me.Text = String.Format("About {0}", applicationTitle)

        Me.ProductGroupBox.Text = Utilities.GetResolvedApplicationName

        Me.versionValueLabel.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.copyrightValueLabel.Text = My.Application.Info.Copyright
        Me.companyNameValueLabel.Text = My.Application.Info.CompanyName
        Me.descriptionValueLabel.Text = My.Application.Info.Description

        Me.nameValueLabel.Text = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.Name
        Me.serialNumberValueLabel.Text = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.SerialNumber
        Me.emailValueTextBox.Text = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.UserEmail
        ' Kept apart from the box so later edits can be detected.
        m_OriginalEmail = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.UserEmail
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' An unchanged box makes no update call.
        If Me.emailValueTextBox.Text <> m_OriginalEmail Then
            ApplicationGlobals.g_RegistrationInformation.UpdateUserEmail(Me.emailValueTextBox.Text)
        End If

        ' OKButton is both AcceptButton and CancelButton, so Enter and Escape also run this
        ' handler and save a changed email.
        Me.Close()
    End Sub

    Private Sub updateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateButton.Click
        ' The check is flagged as manual, as opposed to automatic.
        Utilities.CheckForApplicationUpdates(UpdateType.Manual)
    End Sub

End Class
