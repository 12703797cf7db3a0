Imports System.IO

Namespace ApplicationFramework.Misc

  ''' <summary>
  ''' One file of a recent-files list. The program derives its own entry type from this class; both
  ''' must be serializable, so the list can be written by MostRecentlyUsedManagerSerializer.
  ''' </summary>
  <Serializable()> _
  Public MustInherit Class MostRecentlyUsedFileBase

#Region " Class Variables "

    ''' <summary>
    ''' The full path as given to the constructor.
    ''' </summary>
    Private _FilePath As String

#End Region

#Region " Constructors "

    Protected Sub New(ByVal fileName As String)
      Me._FilePath = fileName
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' The full path of the file, e.g. "C:\Songs\Karaoke.sbz".
    ''' </summary>
    Public ReadOnly Property FilePath() As String
      Get
        Return Me._FilePath
      End Get
    End Property

    ''' <summary>
    ''' The file's name without its folder, e.g. "Karaoke.sbz".
    ''' </summary>
    Public ReadOnly Property FileName() As String
      Get
        Return Path.GetFileName(Me._FilePath)
      End Get
    End Property

#End Region

  End Class

End Namespace
