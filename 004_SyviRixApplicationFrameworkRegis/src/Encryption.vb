Imports System.Security.Cryptography
Imports System.Text

Namespace Encryption

    ''' <summary>
    ''' A block of bytes that is made from text (UTF-8) or from hexadecimal digits and is read
    ''' back the same two ways.
    ''' </summary>
    Public Class Data

#Region " Fields "

        Private m_Bytes As Byte() = New Byte() {}

#End Region


#Region " Constructors "

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            m_Bytes = Encoding.UTF8.GetBytes(text)
        End Sub

        Friend Sub New(ByVal bytes As Byte())
            m_Bytes = bytes
        End Sub

#End Region


#Region " Properties "

        ''' <summary>
        ''' Sets the bytes from two hexadecimal digits per byte.
        ''' </summary>
        Public WriteOnly Property Hex() As String
            Set(ByVal value As String)
                Dim bytes(value.Length \ 2 - 1) As Byte
                For i As Integer = 0 To bytes.Length - 1
                    bytes(i) = Convert.ToByte(value.Substring(i * 2, 2), 16)
                Next
                m_Bytes = bytes
            End Set
        End Property

        Friend ReadOnly Property Bytes() As Byte()
            Get
                Return m_Bytes
            End Get
        End Property

#End Region


#Region " Methods "

        ''' <summary>
        ''' Two upper-case hexadecimal digits per byte.
        ''' </summary>
        Public Function ToHex() As String
            Return BitConverter.ToString(m_Bytes).Replace("-", "")
        End Function

        ''' <summary>
        ''' The bytes read as UTF-8 text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Encoding.UTF8.GetString(m_Bytes)
        End Function

#End Region

    End Class


    ''' <summary>
    ''' The hash provider that RegistrationUtilities declares; nothing is hashed through it, so it holds no algorithm.
    ''' </summary>
    Public Class Hash

        Public Enum Provider
            SHA512
        End Enum

        Public Sub New(ByVal p As Provider)
        End Sub

    End Class


    ''' <summary>
    ''' Symmetric encryption chosen by provider. The key is the SHA-256 hash of the key data, so
    ''' any key text gives a valid key; with the default initialization vector (all zeros) the
    ''' same text and key always give the same result.
    ''' </summary>
    Public Class Symmetric

        Public Enum Provider
            Rijndael
        End Enum

        Private m_Algorithm As SymmetricAlgorithm

        ''' <param name="useDefaultInitializationVector">False keeps the random vector made for
        ''' this instance, so only the same instance decrypts what it encrypted.</param>
        Public Sub New(ByVal p As Provider, ByVal useDefaultInitializationVector As Boolean)
            m_Algorithm = New RijndaelManaged()
            If useDefaultInitializationVector Then m_Algorithm.IV = New Byte(m_Algorithm.BlockSize \ 8 - 1) {}
        End Sub

        Public Function Encrypt(ByVal d As Data, ByVal key As Data) As Data
            Return transform(m_Algorithm.CreateEncryptor(keyBytes(key), m_Algorithm.IV), d)
        End Function

        Public Function Decrypt(ByVal d As Data, ByVal key As Data) As Data
            Return transform(m_Algorithm.CreateDecryptor(keyBytes(key), m_Algorithm.IV), d)
        End Function

        Private Shared Function keyBytes(ByVal key As Data) As Byte()
            Using sha As SHA256 = SHA256.Create()
                Return sha.ComputeHash(key.Bytes)
            End Using
        End Function

        Private Shared Function transform(ByVal t As ICryptoTransform, ByVal d As Data) As Data
            Using t
                Return New Data(t.TransformFinalBlock(d.Bytes, 0, d.Bytes.Length))
            End Using
        End Function

    End Class

End Namespace
