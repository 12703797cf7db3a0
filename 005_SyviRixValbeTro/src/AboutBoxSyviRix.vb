#Region " Imports "

Imports SyviRix.ApplicationFramework.ApplicationTips
Imports SyviRix.ApplicationFramework.Misc

#End Region

Public NotInheritable Class AboutBoxSyviRix

#Region " Class Level Declarations "

	Private m_OriginalEmail As String

#End Region

	''' <summary>
	''' Fills the dialog from the assembly's info and the registration globals, and keeps a copy of
	''' the stored email so OKButton_Click can detect an edit.
	''' </summary>
	Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim applicationName As String = Utilities.GetResolvedApplicationName()
		Me.Text = String.Format("About {0}", applicationName)
		Me.ProductGroupBox.Text = Utilities.GetResolvedApplicationName()
		Me.versionValueLabel.Text = _
			String.Format( _
				"Version {0}", My.Application.Info.Version.ToString())
		Me.copyrightValueLabel.Text = My.Application.Info.Copyright
		Me.companyNameValueLabel.Text = My.Application.Info.CompanyName
		Me.descriptionValueLabel.Text = My.Application.Info.Description

		'get user information
		nameValueLabel.Text = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.Name
		serialNumberValueLabel.Text = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.SerialNumber
		emailValueTextBox.Text = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.UserEmail
		m_OriginalEmail = ApplicationGlobals.g_RegistrationInformation.ApplicationUser.UserEmail

	End Sub

	Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

		' A save happens only when the text differs from the loaded value. Closing through the
		' title bar skips this handler, so edits made then are lost.
		If Not (emailValueTextBox.Text = m_OriginalEmail) Then
			ApplicationGlobals.g_RegistrationInformation.UpdateUserEmail(emailValueTextBox.Text)
		End If

		' The button's Cancel dialog result also closes the form, but Close covers showing it
		' modeless.
		Me.Close()
	End Sub

	Private Sub updateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateButton.Click
		' The UserInitiated update type tells the updater that the user asked for this check.
		Utilities.CheckForApplicationUpdates(ApplicationUpdater.UpdateType.UserInitiated)
	End Sub
End Class
