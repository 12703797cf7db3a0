Namespace Freedb

  ''' <summary>
  ''' One match of a query: the server's code, the category and disc id that a read needs, and the
  ''' disc's artist and title.
  ''' </summary>
  Public Class QueryResult

#Region " Class Variables "

    Private _ResponseCode As String
    Private _Category As String = String.Empty
    Private _Discid As String = String.Empty
    Private _Artist As String = String.Empty
    Private _Title As String = String.Empty

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Reads a match line "category discid artist / title", e.g. "rock 940aac0d Queen / Innuendo".
    ''' </summary>
    Friend Sub New(ByVal responseCode As String, ByVal line As String)
      Me._ResponseCode = responseCode

      Dim parts() As String = line.Trim.Split(New Char() {" "c}, 3)
      Me._Category = parts(0)
      If parts.Length > 1 Then Me._Discid = parts(1)
      If parts.Length > 2 Then XmcdText.SplitDiscTitle(parts(2), Me._Artist, Me._Title)
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property ResponseCode() As String
      Get
        Return Me._ResponseCode
      End Get
    End Property

    Public ReadOnly Property Category() As String
      Get
        Return Me._Category
      End Get
    End Property

    Public ReadOnly Property Discid() As String
      Get
        Return Me._Discid
      End Get
    End Property

    Public ReadOnly Property Artist() As String
      Get
        Return Me._Artist
      End Get
    End Property

    Public ReadOnly Property Title() As String
      Get
        Return Me._Title
      End Get
    End Property

#End Region

  End Class

End Namespace
