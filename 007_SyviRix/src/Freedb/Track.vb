Imports System.Collections.Generic

Namespace Freedb

  ''' <summary>
  ''' One track of a record. A title written "artist / title", as on a compilation, also gives
  ''' ExtractedArtist and ExtractedTitle; otherwise both are Nothing.
  ''' </summary>
  Public Class Track

#Region " Class Variables "

    Private _Title As String
    Private _ExtractedArtist As String = Nothing
    Private _ExtractedTitle As String = Nothing

#End Region

#Region " Constructors "

    Friend Sub New(ByVal title As String)
      Me._Title = title
      XmcdText.SplitAtSlash(title, Me._ExtractedArtist, Me._ExtractedTitle)
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' The title as the record gives it.
    ''' </summary>
    Public ReadOnly Property Title() As String
      Get
        Return Me._Title
      End Get
    End Property

    Public ReadOnly Property ExtractedArtist() As String
      Get
        Return Me._ExtractedArtist
      End Get
    End Property

    Public ReadOnly Property ExtractedTitle() As String
      Get
        Return Me._ExtractedTitle
      End Get
    End Property

#End Region

  End Class

  ''' <summary>
  ''' Steps through a record's tracks in order.
  ''' </summary>
  Public Interface ITrackEnumerator
    Function MoveNext() As Boolean
    ReadOnly Property Current() As Track
  End Interface

  ''' <summary>
  ''' A record's tracks, in track order.
  ''' </summary>
  Public Class TrackCollection

    Private _Tracks As New List(Of Track)

    Friend Sub Add(ByVal track As Track)
      Me._Tracks.Add(track)
    End Sub

    Public Function GetEnumerator() As ITrackEnumerator
      Return New TrackEnumerator(Me._Tracks)
    End Function

    Private Class TrackEnumerator
      Implements ITrackEnumerator

      Private _Tracks As List(Of Track)
      Private _Index As Integer = -1

      Public Sub New(ByVal tracks As List(Of Track))
        Me._Tracks = tracks
      End Sub

      Public Function MoveNext() As Boolean Implements ITrackEnumerator.MoveNext
        Me._Index += 1
        Return Me._Index < Me._Tracks.Count
      End Function

      Public ReadOnly Property Current() As Track Implements ITrackEnumerator.Current
        Get
          Return Me._Tracks(Me._Index)
        End Get
      End Property

    End Class

  End Class

End Namespace
