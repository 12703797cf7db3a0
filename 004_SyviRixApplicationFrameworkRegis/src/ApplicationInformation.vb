''' <summary>
''' What the registration part needs to know about the product: the registry key under
''' HKEY_CURRENT_USER\Software that holds the registration, the product's code that serials
''' are checked with, the purchase page, and the lines that the trial notice lists.
''' </summary>
Public Class ApplicationInformation

#Region " Fields "

    Private m_RegistrySubKey As String
    Private m_Code As String
    Private m_BuyNowUrl As String
    Private m_TrialVersionLimitations As List(Of String)

#End Region


#Region " Constructors "

    Public Sub New(ByVal registrySubKey As String, ByVal code As String, ByVal buyNowUrl As String, ByVal trialVersionLimitations As List(Of String))
        m_RegistrySubKey = registrySubKey
        m_Code = code
        m_BuyNowUrl = buyNowUrl
        m_TrialVersionLimitations = trialVersionLimitations
    End Sub

#End Region


#Region " Properties "

    Public ReadOnly Property RegistrySubKey() As String
        Get
            Return m_RegistrySubKey
        End Get
    End Property

    Public ReadOnly Property Code() As String
        Get
            Return m_Code
        End Get
    End Property

    Public ReadOnly Property BuyNowUrl() As String
        Get
            Return m_BuyNowUrl
        End Get
    End Property

    ''' <summary>
    ''' The trial notice shows the first three entries.
    ''' </summary>
    Public ReadOnly Property TrialVersionLimitations() As List(Of String)
        Get
            Return m_TrialVersionLimitations
        End Get
    End Property

#End Region

End Class
