#Region "Imports statements"
Imports System.Windows.Forms
Imports System.Text
Imports System.Windows.Forms.DialogResult
Imports System.ComponentModel

#End Region

''' <summary>
''' Enter and Escape both close the dialog with a Cancel result, because the designer sets
''' ContinueTrailButton as the AcceptButton and the CancelButton and gives it DialogResult.Cancel.
''' </summary>
Friend Class TrialMessageForm

#Region "Methods"
    Private Sub TrialMessageForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' set the trial message text
        Me.TrialMessageLabel.Text = My.Application.Info.ProductName & " is currently in Trial Mode!"
        ' TrialVersionLimitations must hold at least three entries, at indexes 0 to 2, or loading
        ' the form fails.
        Me.Restriction1Label.Text = g_MyApplicationInformation.TrialVersionLimitations(0)
        Me.Restriction2Label.Text = g_MyApplicationInformation.TrialVersionLimitations(1)
        Me.Restriction3Label.Text = g_MyApplicationInformation.TrialVersionLimitations(2)
        ' set the form title
        Me.Text = My.Application.Info.ProductName & " Trial Version"
    End Sub

    ''' <summary>
    ''' Shown fires after Load and the first paint, so focus set here holds once the form is on
    ''' screen.
    ''' </summary>
    Private Sub TrialMessageForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' display that form on top of all others
        Me.BringToFront()
        ' focus on the purchase button
        Me.PurchaseButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

    Private Sub PurchaseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseButton.Click
        Try
            Process.Start(g_MyApplicationInformation.BuyNowUrl)
        Catch ex As Win32Exception
            Dim sb As New StringBuilder
            sb.AppendFormat("{0} is unable to automatically start your default web browser.  To purchase this software, open a web browser and navigate it to: {1}", _
                              My.Application.Info.Title, _
                              g_MyApplicationInformation.BuyNowUrl)
            MessageBox.Show(sb.ToString, My.Application.Info.Title & " Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UnlockButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockButton.Click
        ' show the unlock form as a dialog
        Dim f As New UnlockForm
        ' Hide first so the unlock dialog is not covered by this TopMost form; Close then runs
        ' whatever the unlock dialog returned.
        Me.Hide()
        f.ShowDialog()
        Me.Close()
    End Sub

    Private Sub ContinueTrailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContinueTrailButton.Click
        Me.Close()
    End Sub
#End Region
End Class
