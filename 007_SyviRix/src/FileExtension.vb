Imports System.IO

''' <summary>
''' A file extension suitable for a particular presentation format (karaoke, music, video, or other) </summary>
<Serializable> _
<CLSCompliant(True)> _
Public Class FileExtension
  Implements IEquatable(Of FileExtension)
  Implements IComparable(Of FileExtension)

  ''' <summary>
  ''' Set by the constructors and the Category property without any check, so any enum value is kept
  ''' as given.
  ''' </summary>
  Private _Category As FileExtensionCategoryType
  ''' <summary>
  ''' Holds either an empty string, from the parameterless constructor, or a value that passed
  ''' IsValidExtension.
  ''' </summary>
  Private _Extension As String

  Public Sub New(ByVal category As FileExtensionCategoryType, ByVal [extension] As String)
    Me._Category = category

    ' Category is stored before this check, but a failing check throws, so no half-built object
    ' reaches the caller.
    If CBool(FileExtension.IsValidExtension([extension])) Then
      Me._Extension = [extension]
    Else
      Throw New ArgumentException("Extension is not valid.", "extension")
    End If

  End Sub

  Public Sub New(ByVal [extension] As String)
    ' Extensions created this way fall in the Other category, so they sort after karaoke, music
    ' and video.
    Me.New(FileExtensionCategoryType.Other, [extension])
  End Sub

  Public Sub New()
    Me._Category = FileExtensionCategoryType.Other
    ' An empty extension is a value IsValidExtension would reject; RemoveDuplicatedAndEmptyItems
    ' in FileExtensions removes such entries.
    Me._Extension = String.Empty
  End Sub

  Public Property Category() As FileExtensionCategoryType
    Get
      Return Me._Category
    End Get
    Set(ByVal value As FileExtensionCategoryType)
      Me._Category = value
    End Set
  End Property

  Public Property [Extension]() As String
    Get
      Return Me._Extension
    End Get
    Set(ByVal value As String)
      ' Unlike Category, the extension is checked on every set, and a rejected value leaves the
      ' old one in place.
      If CBool(FileExtension.IsValidExtension(value)) Then
        Me._Extension = value
      Else
        Throw New ArgumentException("Extension is not valid.")
      End If
    End Set
  End Property

  ''' <summary>
  ''' Accepts a name with or without one leading dot: ".mp3" and "mp3" pass, while ".", ".tar.gz"
  ''' and "a.b" fail, as do null, empty and names holding a directory separator.
  ''' </summary>
  Public Shared Function IsValidExtension(ByVal [extension] As String)
    If String.IsNullOrEmpty([extension]) Then Return False ' The String param should not be null
    If [extension].StartsWith(".") Then
      If [extension].Length = 1 Then Return False ' should not just be ...
      If ([extension].Substring(1).Contains(".")) Then Return False ' should not be subsequent ... after the first char
    Else
      If [extension].Contains(".") Then Return False ' should not contain .
    End If
    If ([extension].IndexOfAny(Path.GetInvalidFileNameChars()) >= 0) Then Return False ' should not contains invalid filename chars
    If ([extension].IndexOfAny(Path.GetInvalidPathChars()) >= 0) Then Return False ' should not contains invalid path chars
    If ([extension].Contains(Path.DirectorySeparatorChar)) Then Return False ' should not contain a directory separator char
    If ([extension].Contains(Path.AltDirectorySeparatorChar)) Then Return False ' should not contain an alt directory separator char
    Return True
  End Function

  ''' <summary>
  ''' Determines if two instances are equal (ignoring the Category) </summary>
#Region "IEquatable"

  Public Overloads Function Equals(ByVal other As FileExtension) As Boolean _
  Implements IEquatable(Of FileExtension).Equals
    ' String equality here is ordinal and case-sensitive on the extension alone, so ".MP3" and
    ' ".mp3" differ, while ".mp3" as Music equals ".mp3" as Video.
    If other Is Nothing Then Return False
    Return Object.Equals(other._Extension, Me._Extension)
  End Function

  Public Overrides Function Equals(ByVal obj As Object) As Boolean
    If Object.ReferenceEquals(Nothing, obj) Then Return False
    ' The exact runtime type must be FileExtension, so an instance of a derived type is never
    ' equal to one.
    If Not Object.Equals(obj.GetType, GetType(FileExtension)) Then Return False
    Return Equals(DirectCast(obj, FileExtension))
  End Function

#End Region

  ''' <summary>
  ''' Gets the hash code of this instance (ignoring the Category) </summary>
#Region "IEquatable"

  Public Overrides Function GetHashCode() As Integer
    ' Hashes only the extension, matching Equals, so equal items share a hash whatever their
    ' category.
    Return Me._Extension.GetHashCode
  End Function

  Public Shared Operator =(ByVal left As FileExtension, ByVal right As FileExtension) As Boolean
    If left Is Nothing Then Return right Is Nothing
    Return left.Equals(right)
  End Operator

  Public Shared Operator <>(ByVal left As FileExtension, ByVal right As FileExtension) As Boolean
    If left Is Nothing Then Return right IsNot Nothing
    Return Not left.Equals(right)
  End Operator

#End Region

  ''' <summary>
  ''' Compares the current instance with another [Extension] </summary>
#Region "IComparable"

  ''' <summary>
  ''' Builds a key of category name plus extension for each side, with a leading z for Other so that
  ''' Other sorts last. For example, this ".mp3" as Music gives "Music.mp3" against "zOther.txt" for
  ''' ".txt" as Other, so the result is negative and Music comes first. Karaoke, Music and Video
  ''' follow the alphabetical order of their names.
  ''' </summary>
  Public Function CompareTo(ByVal other As FileExtension) As Integer _
  Implements IComparable(Of FileExtension).CompareTo

    ' sequence this list as karaoke, music, video, other
    ' within each category, sort alphabetically
    Dim val As String = String.Format(IIf(other.Category = FileExtensionCategoryType.Other, _
        "z{0}{1}", _
        "{0}{1}"), _
        other.Category.ToString, _
        other.Extension)
    ' Despite its name, othval is this instance's key, so the result is positive when this item
    ' belongs after other.
    Dim othval As String = String.Format(IIf(Me.Category = FileExtensionCategoryType.Other, _
    "z{0}{1}", _
    "{0}{1}"), _
    Me.Category.ToString, _
    Me.Extension)

    Return othval.CompareTo(val)

  End Function

#End Region

  Public Overrides Function ToString() As String

    ' Returns only the extension, without the category; FileExtensions builds its lists and arrays
    ' from this text.
    Return String.Format("{0}", Me._Extension)

  End Function

  ''' <summary>
  ''' Returns the truthiness that a passed [Extension] is a Karaoke file </summary>
#Region "Predicates"

  Friend Shared Function IsKaraoke([Extension] As FileExtension) As Boolean
    Return IsCategory([Extension], FileExtensionCategoryType.Karaoke)
  End Function

  Friend Shared Function IsMusic([Extension] As FileExtension) As Boolean
    Return IsCategory([Extension], FileExtensionCategoryType.Music)
  End Function

  Friend Shared Function IsVideo([Extension] As FileExtension) As Boolean
    Return IsCategory([Extension], FileExtensionCategoryType.Video)
  End Function

  Friend Shared Function IsOther([Extension] As FileExtension) As Boolean
    Return IsCategory([Extension], FileExtensionCategoryType.Other)
  End Function

  ''' <summary>
  ''' These helpers have the Predicate(Of FileExtension) shape, so GetFilteredList can pass them to
  ''' FindAll.
  ''' </summary>
  Friend Shared Function IsCategory([Extension] As FileExtension, _
                                     ByVal Category As FileExtensionCategoryType) As Boolean
    Return [Extension].Category = Category
  End Function

#End Region

End Class
