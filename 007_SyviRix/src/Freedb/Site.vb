Namespace Freedb

  ''' <summary>
  ''' A CDDB server, named by its address: a host name, optionally with ":port".
  ''' </summary>
  Public Class Site

    Private _SiteAddress As String

    Public Sub New(ByVal siteAddress As String)
      Me._SiteAddress = siteAddress
    End Sub

    Public ReadOnly Property SiteAddress() As String
      Get
        Return Me._SiteAddress
      End Get
    End Property

  End Class

End Namespace
