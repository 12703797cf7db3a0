Imports SyviRix.ApplicationFramework.Misc

Public NotInheritable Class AboutBoxAltavoLegacy

    ''' <summary>
    ''' Replaces the designer's bracketed placeholder texts with values read at load time, so the
    ''' designer text never reaches the user.
    ''' </summary>
    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

        Dim applicationName As String = SyviRix.ValbeTro.Utilities.GetResolvedApplicationName

        Me.Text = String.Format("About {0}", applicationName)

        Me.ProductGroupBox.Text = SyviRix.ValbeTro.Utilities.GetResolvedApplicationName
        Me.versionValueLabel.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.copyrightValueLabel.Text = My.Application.Info.Copyright
        Me.companyNameValueLabel.Text = My.Application.Info.CompanyName
        Me.descriptionValueLabel.Text = My.Application.Info.Description
        Me.licenseLabel.Text = String.Format("You are using the unregistered trial version of {0}.  This version is licensed only for evaluation purposes.  Please purchase the full version to enable all features.", SyviRix.ValbeTro.Utilities.GetResolvedApplicationName)
    End Sub

    ''' <summary>
    ''' Under ShowDialog, the button's Cancel DialogResult already ends the dialog. Close also shuts
    ''' it when it was opened with Show.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub updateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateButton.Click
        ' The dialog stays open while Utilities performs the check.
        Utilities.CheckForApplicationUpdates(ApplicationUpdater.UpdateType.AutomaticCheck)
    End Sub

End Class
