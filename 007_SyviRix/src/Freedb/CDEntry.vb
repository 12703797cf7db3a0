Imports System.Collections.Generic
Imports System.Text

Namespace Freedb

  ''' <summary>
  ''' A disc's record as read from the server (xmcd format): DTITLE "artist / title", DYEAR,
  ''' DGENRE and one TTITLEn line per track, n counted from 0.
  ''' </summary>
  Public Class CDEntry

#Region " Class Variables "

    Private _Artist As String = String.Empty
    Private _Title As String = String.Empty
    Private _Year As String = String.Empty
    Private _Genre As String = String.Empty
    Private _Tracks As New TrackCollection

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Reads the record's "KEYWORD=value" lines; comment lines ("#") are skipped, and a keyword
    ''' given on several lines has its values joined.
    ''' </summary>
    Friend Sub New(ByVal lines As IEnumerable(Of String))
      Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

      For Each line As String In lines
        Dim equalsAt As Integer = line.IndexOf("="c)
        If line.StartsWith("#") OrElse equalsAt < 1 Then Continue For

        Dim keyword As String = line.Substring(0, equalsAt).Trim
        Dim value As String = XmcdText.Unescape(line.Substring(equalsAt + 1))
        If values.ContainsKey(keyword) Then
          values(keyword) &= value
        Else
          values.Add(keyword, value)
        End If
      Next

      If values.ContainsKey("DTITLE") Then XmcdText.SplitDiscTitle(values("DTITLE"), Me._Artist, Me._Title)
      If values.ContainsKey("DYEAR") Then Me._Year = values("DYEAR")
      If values.ContainsKey("DGENRE") Then Me._Genre = values("DGENRE")

      Dim trackNumber As Integer = 0
      While values.ContainsKey("TTITLE" & trackNumber)
        Me._Tracks.Add(New Track(values("TTITLE" & trackNumber)))
        trackNumber += 1
      End While
    End Sub

#End Region

#Region " Properties "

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

    Public ReadOnly Property Year() As String
      Get
        Return Me._Year
      End Get
    End Property

    Public ReadOnly Property Genre() As String
      Get
        Return Me._Genre
      End Get
    End Property

    Public ReadOnly Property Tracks() As TrackCollection
      Get
        Return Me._Tracks
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' Text rules of the xmcd format.
  ''' </summary>
  Friend NotInheritable Class XmcdText

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Splits "artist / title" at the first " / "; returns False, leaving both unchanged, when the
    ''' text holds none.
    ''' </summary>
    Friend Shared Function SplitAtSlash(ByVal text As String, ByRef artist As String, ByRef title As String) As Boolean
      Dim slashAt As Integer = text.IndexOf(" / ")
      If slashAt < 0 Then Return False

      artist = text.Substring(0, slashAt).Trim
      title = text.Substring(slashAt + 3).Trim
      Return True
    End Function

    ''' <summary>
    ''' A disc title without " / " names a disc whose artist and title are the same.
    ''' </summary>
    Friend Shared Sub SplitDiscTitle(ByVal text As String, ByRef artist As String, ByRef title As String)
      If Not SplitAtSlash(text, artist, title) Then
        artist = text.Trim
        title = text.Trim
      End If
    End Sub

    ''' <summary>
    ''' Turns the escapes \n, \t and \\ into a new line, a tab and a backslash.
    ''' </summary>
    Friend Shared Function Unescape(ByVal value As String) As String
      Dim result As New StringBuilder
      Dim i As Integer = 0
      While i < value.Length
        If value(i) = "\"c AndAlso i + 1 < value.Length Then
          i += 1
          Select Case value(i)
            Case "n"c
              result.Append(ControlChars.Lf)
            Case "t"c
              result.Append(ControlChars.Tab)
            Case Else
              result.Append(value(i))
          End Select
        Else
          result.Append(value(i))
        End If
        i += 1
      End While
      Return result.ToString
    End Function

  End Class

End Namespace
