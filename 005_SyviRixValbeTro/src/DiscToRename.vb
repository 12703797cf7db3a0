Imports System.IO

''' <summary>
''' Holds one disc folder's old path and wanted title, and derives the new folder name and path from
''' them for a rename.
''' </summary>
Public Class DiscToRename : Implements IEquatable(Of DiscToRename)
    Private m_DiscID As Integer
    Private m_NewDiscTitle As String
    Private m_OldPath As String
    ' The following isn't actually used in the rename, it's only used for display in the file conflict grid.
    Private m_AlbumName As String

    Public Sub New(ByVal discID As Integer, ByVal newDiscTitle As String, _
    ByVal oldPath As String, ByVal albumName As String)
      m_DiscID = discID
      m_NewDiscTitle = newDiscTitle
      m_OldPath = oldPath
      m_AlbumName = albumName
    End Sub

    Public Property DiscID() As Integer
      Get
        Return m_DiscID
      End Get
      Set(ByVal value As Integer)
        m_DiscID = value
      End Set
    End Property

    ''' <summary>
    ''' The last folder name of the old path, as FileAndFolderRenamer extracts it.
    ''' </summary>
    Public ReadOnly Property OldDiscTitle() As String
      Get
        Return FileAndFolderRenamer.GetLowestLevelFolderNameFromPath(m_OldPath)
      End Get
    End Property

    Public ReadOnly Property NewDiscTitleFolderName() As String
      Get
        ' Invalid characters are removed first, then any remaining directory separator, so the
        ' title can name only one folder: if the first step leaves "A\B", the result is "AB".
        Dim result As New Text.StringBuilder(FileAndFolderRenamer.GetPathWithInvalidCharactersRemoved(m_NewDiscTitle))
        result.Replace(Path.DirectorySeparatorChar, String.Empty)
        result.Replace(Path.AltDirectorySeparatorChar, String.Empty)
        Return result.ToString
      End Get
    End Property

    Public Property NewDiscTitle() As String
      Get
        Return m_NewDiscTitle
      End Get
      Set(ByVal value As String)
        m_NewDiscTitle = value
      End Set
    End Property

    Public ReadOnly Property OldAndNewTitleMatch() As Boolean
      Get
        ' String.Equals here is ordinal and case-sensitive, so a change in letter case alone
        ' counts as a mismatch.
        Return OldDiscTitle.Equals(NewDiscTitleFolderName)
      End Get
    End Property

    Public Property OldPath() As String
      Get
        Return m_OldPath
      End Get
      Set(ByVal value As String)
        m_OldPath = value
      End Set
    End Property

    Public ReadOnly Property NewPath() As String
      Get
        ' Joined by plain concatenation, so the parent path must already end with a separator.
        Return FileAndFolderRenamer.GetParentFolderPath(m_OldPath) & NewDiscTitleFolderName
      End Get
    End Property

    Public Property AlbumName() As String
      Get
        Return m_AlbumName
      End Get
      Set(ByVal value As String)
        m_AlbumName = value
      End Set
    End Property

#Region " Operators and Comparison Functions "

    ''' <summary>
    ''' Equal when disc ID, new title, old path and album name all match; the shared Equals calls
    ''' treat two Nothing strings as equal.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As DiscToRename) As Boolean Implements IEquatable(Of DiscToRename).Equals
      If ReferenceEquals(Nothing, other) Then Return False
      If ReferenceEquals(Me, other) Then Return True

      If Not Equals(other.m_NewDiscTitle, m_NewDiscTitle) OrElse _
        Not other.m_DiscID = m_DiscID OrElse _
        Not Equals(other.m_OldPath, m_OldPath) OrElse _
        Not Equals(other.m_AlbumName, m_AlbumName) Then
        Return False
      End If

      Return True
    End Function

    Public Overrides Function Equals(ByVal obj As Object) As Boolean
      If ReferenceEquals(Nothing, obj) Then Return False
      If ReferenceEquals(Me, obj) Then Return True
      ' Requires the exact runtime type, so an instance of a derived class never equals a
      ' DiscToRename.
      If Not Equals(obj.GetType, GetType(DiscToRename)) Then Return False

      Return Equals(CType(obj, DiscToRename))
    End Function

    Public Shared Operator =(ByVal left As DiscToRename, ByVal right As DiscToRename) As Boolean
      ' The shared Object.Equals handles Nothing on either side before calling the instance
      ' Equals.
      Return Equals(left, right)
    End Operator

    Public Shared Operator <>(ByVal left As DiscToRename, ByVal right As DiscToRename) As Boolean
      Return Not Equals(left, right)
    End Operator

#End Region

  End Class
