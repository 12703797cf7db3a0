' Handles product registration: a name, serial number and email are encrypted with the application
' code and stored as hex in the current user's registry, and serials are validated against the
' encrypted upper-cased name. Encrypt and Decrypt are the shared primitives. IsValidRegistration,
' SaveRegistration and the getters all key off g_MyApplicationInformation, so it must be set
' before any of them is called.
Imports SyviRix.ApplicationFramework.Registration.Encryption
Imports Microsoft.Win32

Friend Class RegistrationUtilities

    Private Shared m_hash As New SyviRix.ApplicationFramework.Registration.Encryption.Hash(Hash.Provider.SHA512)

    ''' <summary>
    ''' Encrypts text with Rijndael using the code as key and returns the ciphertext as a hex
    ''' string, the form that is both stored in the registry and compared as a serial.
    ''' </summary>
    Friend Shared Function Encrypt(ByVal text As String, ByVal code As String)
        Dim decstream As Data
        Dim key As New Data(code)
        Dim decrypter As New Symmetric(Symmetric.Provider.Rijndael, True)
        decstream = decrypter.Encrypt(New Data(text), key)
        Return decstream.ToHex
    End Function

    ''' <summary>
    ''' Reverses Encrypt. Any failure, such as malformed hex or the wrong code, is swallowed and
    ''' yields Nothing rather than an exception.
    ''' </summary>
    Friend Shared Function Decrypt(ByVal hexstream As String, ByVal code As String)

        Dim key, k As Data
        Dim decrypter As Symmetric
        Dim decstream As Data

        Try
            key = New Data(code)
            decrypter = New Symmetric(Symmetric.Provider.Rijndael, True)
            decstream = New Data
            decstream.Hex = hexstream
            k = decrypter.Decrypt(decstream, key)
            Return k.ToString
        Catch
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' A serial is valid when, with dashes removed and upper-cased, it equals the first 16 hex
    ''' characters of the encrypted upper-cased name. For example, "abcd-ef01-2345-6789" becomes
    ''' "ABCDEF0123456789" before comparison.
    ''' </summary>
    Friend Shared Function IsValidRegistration(ByVal name As String, ByVal serialNumber As String) As Boolean

        Dim sn As String

        If String.IsNullOrEmpty(name) OrElse String.IsNullOrEmpty(serialNumber) Then
            Return False
        End If

        sn = serialNumber.ToUpper
        serialNumber = Encrypt(name.ToUpper, g_MyApplicationInformation.Code)
        ' Keeps only the first 16 characters.
        serialNumber = serialNumber.Remove(16, serialNumber.Length - 16)
        sn = sn.Replace("-", "")
        If serialNumber = sn Then
            Return True
        Else
            Return False
        End If

    End Function

    Friend Shared Sub SaveRegistration(ByVal userToSave As SyviRix.ApplicationFramework.Registration.User)

        Dim sUserName, sSerialNumber, sEmail As String

        sUserName = userToSave.Name
        sSerialNumber = userToSave.SerialNumber
        sEmail = userToSave.UserEmail

        SaveRegistration(sUserName, sSerialNumber, sEmail)

    End Sub

    <System.Security.Permissions.RegistryPermissionAttribute(Security.Permissions.SecurityAction.LinkDemand)> _
    Friend Shared Sub SaveRegistration(ByVal name As String, ByVal serialNumber As String, ByVal email As String)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\" & g_MyApplicationInformation.RegistrySubKey, "USERID", Encrypt(name, g_MyApplicationInformation.Code))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\" & g_MyApplicationInformation.RegistrySubKey, "LOCALPATH", Encrypt(serialNumber, g_MyApplicationInformation.Code))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\" & g_MyApplicationInformation.RegistrySubKey, "NETWORKID", Encrypt(email, g_MyApplicationInformation.Code))
    End Sub

    <System.Security.Permissions.RegistryPermissionAttribute(Security.Permissions.SecurityAction.LinkDemand)> _
    Friend Shared Function GetUserNameFromRegistry() As String
        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\" & g_MyApplicationInformation.RegistrySubKey, "USERID", String.Empty)
    End Function

    <System.Security.Permissions.RegistryPermissionAttribute(Security.Permissions.SecurityAction.LinkDemand)> _
    Friend Shared Function GetSerialNumberFromRegistry() As String
        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\" & g_MyApplicationInformation.RegistrySubKey, "LOCALPATH", String.Empty)
    End Function
    <System.Security.Permissions.RegistryPermissionAttribute(Security.Permissions.SecurityAction.LinkDemand)> _
    Friend Shared Function GetUserEmailFromRegistry() As String
        Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\" & g_MyApplicationInformation.RegistrySubKey, "NETWORKID", String.Empty)
    End Function

End Class
