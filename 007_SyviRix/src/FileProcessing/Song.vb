Namespace FileProcessing
    ''' <summary>
    ''' Value type holding the parsed song elements; assigning it, or reading it from a property,
    ''' copies all five fields, so changes must be written back as a whole.
    ''' </summary>
    Public Structure Song
        Implements System.IEquatable(Of Song)
#Region "FIELDS"
        Private _Artist As String
        Private _SongTitle As String
        Private _Track As Integer
        Private _Album As String
        Private _DiscNumber As String
#End Region

#Region "CONSTRUCTOR"
        ''' <summary>
        ''' Assigns through the properties, so a negative track is clamped to 0 here too.
        ''' </summary>
        Public Sub New(ByVal artist As String _
        , ByVal title As String _
        , ByVal track As Integer _
        , ByVal album As String _
        , ByVal discNumber As String)
            Me.Artist = artist
            Me.Title = title
            Me.Track = track
            Me.Album = album
            Me.DiscNumber = discNumber
        End Sub
#End Region

#Region "PROPERTIES"
        Public Property Artist() As String
            Get
                Return _Artist
            End Get
            Set(value As String)
                _Artist = value
            End Set
        End Property
        Public Property Title() As String
            Get
                Return _SongTitle
            End Get
            Set(value As String)
                _SongTitle = value
            End Set
        End Property
        Public Property Track() As Integer
            Get
                Return _Track
            End Get
            Set(value As Integer)
                ' Negative track numbers are stored as 0, e.g. -3 becomes 0; there is no upper
                ' bound.
                If value < 0 Then
                    _Track = 0
                Else
                    _Track = value
                End If
            End Set
        End Property
        Public Property Album() As String
            Get
                Return _Album
            End Get
            Set(value As String)
                _Album = value
            End Set
        End Property
        Public Property DiscNumber() As String
            Get
                Return Me._DiscNumber
            End Get
            Set(ByVal value As String)
                Me._DiscNumber = value
            End Set
        End Property

#End Region

#Region "EQUALITY METHODS"
        ''' <summary>
        ''' Field-by-field comparison; Object.Equals treats two Nothing strings as equal and
        ''' compares strings ordinally and case-sensitively, so 'title' and 'TITLE' differ.
        ''' </summary>
        Public Overloads Function Equals(ByVal other As Song) As Boolean Implements System.IEquatable(Of Song).Equals
            Return Object.Equals(other._Artist, _Artist) AndAlso Object.Equals(other._SongTitle, _SongTitle) AndAlso other._Track = _Track AndAlso Object.Equals(other._Album, _Album) AndAlso Object.Equals(other._DiscNumber, _DiscNumber)
        End Function

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            ' Only a boxed Song of exactly this type can be equal; Nothing or any other type gives
            ' False.
            Return Not Object.ReferenceEquals(Nothing, obj) AndAlso Object.Equals(obj.[GetType](), GetType(Song)) AndAlso Equals(DirectCast(obj, Song))
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Each step widens to Long before multiplying by 397 so the product cannot overflow,
            ' and Mod Integer.MaxValue brings the value back inside Integer range before CInt.
            ' Null strings are skipped, and the fields mixed are the ones Equals compares, so
            ' equal songs always hash alike.
            Dim result As Integer = 0
            If _Artist IsNot Nothing Then
                result = CInt(((CLng(result) * 397) Xor _Artist.GetHashCode()) Mod Integer.MaxValue)
            End If
            If _SongTitle IsNot Nothing Then
                result = CInt(((CLng(result) * 397) Xor _SongTitle.GetHashCode()) Mod Integer.MaxValue)
            End If
            ' Track is always mixed in, even when 0: starting from 0 with no artist or title, a
            ' track of 5 gives (0 * 397) Xor 5 = 5.
            result = CInt(((CLng(result) * 397) Xor _Track) Mod Integer.MaxValue)
            If _Album IsNot Nothing Then
                result = CInt(((CLng(result) * 397) Xor _Album.GetHashCode()) Mod Integer.MaxValue)
            End If
            If _DiscNumber IsNot Nothing Then
                result = CInt(((CLng(result) * 397) Xor _DiscNumber.GetHashCode()) Mod Integer.MaxValue)
            End If
            Return result
        End Function

        ''' <summary>
        ''' Both operators delegate to the typed Equals, so they compare values, not references.
        ''' </summary>
        Public Shared Operator =(ByVal left As Song, ByVal right As Song) As Boolean
            Return left.Equals(right)
        End Operator

        Public Shared Operator <>(ByVal left As Song, ByVal right As Song) As Boolean
            Return Not left.Equals(right)
        End Operator
#End Region

#Region "MISC OVERRIDES"
        Public Overrides Function ToString() As String
            ' Null fields show as empty text, since String.Format writes Nothing as an empty
            ' string.
            Return String.Format("Artist: {0}, SongTitle: {1}, Track: {2}, Album: {3}, DiscNumber: {4}", _Artist, _SongTitle, _Track, _Album, _DiscNumber)
        End Function
#End Region
    End Structure
End Namespace
