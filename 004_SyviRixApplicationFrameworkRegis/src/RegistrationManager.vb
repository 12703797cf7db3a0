Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>
''' Holds the application information and the active user, shows the trial and unlock dialogs
''' modally, and raises SuccessfulUnlock whenever one of those dialogs closes with the user
''' registered.
''' </summary>
Public Class RegistrationManager

    ''' <summary>
    ''' Creates a new RegistrationManager to work with a valid <see cref="SyviRix.ApplicationFramework.Registration.ApplicationInformation"/>.
    ''' </summary>
    ''' <param name="appInfo"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal appInfo As SyviRix.ApplicationFramework.Registration.ApplicationInformation)
        ' The constructor stores the information, creates a fresh User and at once shows the trial
        ' notice, so constructing a manager can block on a modal dialog while the user is in
        ' trial.
        g_MyApplicationInformation = appInfo
        g_ApplicationUser = New User
        ShowTrialVersionMessage()
    End Sub

    ''' <summary>
    ''' Creates a new RegistrationManager from the parts of an <see cref="SyviRix.ApplicationFramework.Registration.ApplicationInformation"/>.
    ''' </summary>
    Public Sub New(ByVal registrySubKey As String, ByVal code As String, ByVal buyNowUrl As String, ByVal trialVersionLimitations As List(Of String))
        Me.New(New ApplicationInformation(registrySubKey, code, buyNowUrl, trialVersionLimitations))
    End Sub

    ''' <summary>
    ''' Gets or Sets the active application user.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>If the application is registered the ApplicationUser will be able to return registration details.</remarks>
    Public Property ApplicationUser() As User
        Get
            Return g_ApplicationUser
        End Get
        Set(ByVal value As User)
            g_ApplicationUser = value
        End Set
    End Property

    ''' <summary>
    ''' Friend so other code in the assembly can read or set it; ShowTrialVersionMessage keeps it
    ''' true only while its notice dialog is open.
    ''' </summary>
    Friend _ShowingTrialVersionMessage As Boolean = False
    Public ReadOnly Property ShowingTrialMessage
        Get
            Return _ShowingTrialVersionMessage
        End Get
    End Property

    Public Sub ShowTrialVersionMessage()
        If Not g_ApplicationUser Is Nothing Then
            If g_ApplicationUser.IsInTrial Then
                ' The flag keeps a second trial notice from opening while one is already shown,
                ' for example if this method is entered again from code running during the modal
                ' dialog.
                If Not _ShowingTrialVersionMessage Then
                    Dim tvm As New TrialMessageForm
                    _ShowingTrialVersionMessage = True
                    ' ShowDialog blocks until the form closes, so the flag is cleared and
                    ' registration checked only afterwards.
                    tvm.ShowDialog()
                    _ShowingTrialVersionMessage = False


                    ' The same User object is checked after the dialog, so a registration
                    ' completed while it was open is picked up here and announced through
                    ' SuccessfulUnlock.
                    If g_ApplicationUser.IsRegistered Then
                        OnSuccessFullUnlock()
                    End If
                End If
            End If
        Else
            Throw New System.NullReferenceException("Application User is Null.")
        End If
    End Sub

    Public Sub ShowUnlockForm()
        If Not g_ApplicationUser Is Nothing Then

            ' Users not in trial get an informational message instead of the unlock dialog.
            If g_ApplicationUser.IsInTrial Then
                Dim uform As New UnlockForm
                uform.ShowDialog()

                If g_ApplicationUser.IsRegistered Then
                    OnSuccessFullUnlock()
                End If
            Else
                Dim sb As New System.Text.StringBuilder
                sb.AppendLine(My.Application.Info.ProductName & " is already unlocked an registered.")
                MessageBox.Show(sb.ToString(), "Already Registered", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Throw New System.NullReferenceException("Application User is Null.")
        End If
    End Sub

    Public Sub ShowBuyNowPage()
        Try
            ' A Win32Exception from a browser that cannot start is answered by showing the URL so
            ' it can be opened by hand; other exceptions propagate to the caller.
            System.Diagnostics.Process.Start(g_MyApplicationInformation.BuyNowUrl)
        Catch ex As Win32Exception
            Dim sb As New System.Text.StringBuilder
            sb.AppendFormat("{0} is unable to automatically start your default web browser.  To purchase this software, open a web browser and navigate it to: {1}", My.Application.Info.Title, g_MyApplicationInformation.BuyNowUrl)
            MessageBox.Show(sb.ToString(), My.Application.Info.Title & " Trial Version", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub UpdateUserEmail(ByVal email As String)
        If String.IsNullOrEmpty(email) Then Throw New ArgumentNullException("email can not be null")
        ' Any non-empty string containing an @ passes: "a@b" is accepted and "ab" is rejected.
        If email.Contains("@") = False Then Throw New ArgumentException(email & " is not a valid email address")

        If Not g_ApplicationUser Is Nothing Then
            If g_ApplicationUser.IsRegistered Then
                g_ApplicationUser.UserEmail = email
                ' The new address is saved at once through SaveRegistration.
                RegistrationUtilities.SaveRegistration(g_ApplicationUser)
            Else
                Throw New ArgumentOutOfRangeException("Email address can only be updated for registered users.")
            End If
        Else
            Throw New System.NullReferenceException("This instance of RegistrationManager does not have an associated valid Application User Object.")
        End If
    End Sub

    Public Event SuccessfulUnlock As EventHandler(Of EventArgs)
    ''' <summary>
    ''' Called after either dialog when the user ends up registered.
    ''' </summary>
    Friend Sub OnSuccessFullUnlock()
        RaiseEvent SuccessfulUnlock(Me, New EventArgs)
    End Sub

End Class
