''' <summary>
''' Holds one user's registration state; the parameterless constructor loads and re-checks the
''' stored record, the three-argument one checks values just entered, and both end in
''' LoadUserInformation or SetUserAsUnregistered.
''' </summary>
Public Class User
    ' Private Variables
    Private m_UserName As String
    Private m_serialNumber As String
    Private m_UserEmail As String
    Private m_isInTrial As Boolean
    Private m_isRegistered As Boolean

    Friend Sub New()
        ' Load the user's registration data from the Registry
        Dim RegistredName As String
        Dim RegisteredSerialNumber As String
        Dim RegisteredEmail As String


        RegistredName = RegistrationUtilities.GetUserNameFromRegistry()
        RegisteredSerialNumber = RegistrationUtilities.GetSerialNumberFromRegistry()
        RegisteredEmail = RegistrationUtilities.GetUserEmailFromRegistry()

        ' VB string equality treats Nothing as empty, so a missing registry value also leads to
        ' the unregistered state.
        If (RegistredName = String.Empty) Then
            Me.SetUserAsUnregistered()
        Else
            Dim SerialNumber As String
            Dim Name As String
            Dim Email As String
            ' The user has been registered before. Make sure that the information is still valid.
            SerialNumber = CStr(RegistrationUtilities.Decrypt(RegisteredSerialNumber, g_MyApplicationInformation.Code))
            Name = CStr(RegistrationUtilities.Decrypt(RegistredName, g_MyApplicationInformation.Code))
            Email = CStr(RegistrationUtilities.Decrypt(RegisteredEmail, g_MyApplicationInformation.Code))

            Me.LoadUserInformation(Name, SerialNumber, Email)
        End If
    End Sub
    ''' <summary>
    ''' Used by ValidateUnlockCode, which reads the outcome from IsRegistered.
    ''' </summary>
    Friend Sub New(ByVal name As String, ByVal serialNumber As String, ByVal email As String)
        ' The user is trying to enter a new name / serial number.  See if the data is valid.
        Me.LoadUserInformation(name, serialNumber, email)

    End Sub

#Region "Public Properties"
    Public ReadOnly Property Name() As String
        Get
            Return Me.m_UserName
        End Get
    End Property
    Public ReadOnly Property SerialNumber() As String
        Get
            Return (Me.m_serialNumber)
        End Get
    End Property
    Public Property UserEmail() As String
        Get
            Return (Me.m_UserEmail)
        End Get
        Set(ByVal value As String)
            Me.m_UserEmail = value
        End Set
    End Property
    Public ReadOnly Property IsInTrial() As Boolean
        Get
            Return (Me.m_isInTrial)
        End Get
    End Property
    Public ReadOnly Property IsRegistered() As Boolean
        Get
            Return (Me.m_isRegistered)
        End Get
    End Property
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Placeholder text overwrites all three values, so an unregistered user never shows anything
    ''' typed or stored.
    ''' </summary>
    Private Sub SetUserAsUnregistered()
        ' The user is NOT registered
        Me.m_isInTrial = True
        Me.m_isRegistered = False
        Me.m_UserName = "<UNREGISTERED>"
        Me.m_serialNumber = "<TRIAL VERSION>"
        Me.m_UserEmail = "<N/A>"
    End Sub
    ''' <summary>
    ''' Only name and serial are validated; the email is kept unchecked on success and discarded
    ''' with the rest on failure.
    ''' </summary>
    Private Sub LoadUserInformation(ByVal name As String, ByVal serial As String, ByVal email As String)
        ' Load the user's information.  This will be called from the constructor directly or from the validation routine

        ' First, run the information through the validation process.
        If RegistrationUtilities.IsValidRegistration(name, serial) Then
            ' The user is registered!
            Me.m_isInTrial = False
            Me.m_isRegistered = True
            ' We now know the information is valid, so simply load it.
            Me.m_UserName = name.ToUpper
            ' Uppercasing and stripping dashes give serials typed with or without dashes the same
            ' form before dashes are put back at fixed indexes.
            Me.m_serialNumber = serial.ToUpper.Replace("-", "")
            Me.m_UserEmail = email
            ' Re-write the Serial Number
            Me.m_serialNumber = Me.m_serialNumber.Insert(4, "-")
            Me.m_serialNumber = Me.m_serialNumber.Insert(8, "-")
            Me.m_serialNumber = Me.m_serialNumber.Insert(12, "-")
        Else
            Me.SetUserAsUnregistered()
        End If
    End Sub
#End Region

End Class
