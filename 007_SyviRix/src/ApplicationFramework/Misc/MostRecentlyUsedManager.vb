Imports System.Collections

Namespace ApplicationFramework.Misc

  ''' <summary>
  ''' The recent-files list: the files in the order they were added, each path at most once.
  ''' An ArrayList holds them because the SOAP formatter that saves the list takes no generic types.
  ''' </summary>
  <Serializable()> _
  Public Class MostRecentlyUsedManager
    Implements IEnumerable

#Region " Class Variables "

    Private _Items As New ArrayList

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Adds the file to the end of the list. A path already in the list (compared without regard
    ''' to case) throws an ArgumentException and leaves the list as it was.
    ''' </summary>
    Public Sub AddMruItem(ByVal item As MostRecentlyUsedFileBase)
      For Each existing As MostRecentlyUsedFileBase In Me._Items
        If String.Equals(existing.FilePath, item.FilePath, StringComparison.OrdinalIgnoreCase) Then
          Throw New ArgumentException(String.Format("{0} is already in the list.", item.FilePath), "item")
        End If
      Next

      Me._Items.Add(item)
    End Sub

    ''' <summary>
    ''' Enumerates the files in list order.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return Me._Items.GetEnumerator
    End Function

#End Region

  End Class

End Namespace
