Imports System.CLSCompliantAttribute
Imports System.Text

''' <summary>
''' The Add overloads drop duplicates and invalid names, but calls made through a List(Of
''' FileExtension) reference reach the base Add, which checks nothing.
''' </summary>
<Serializable> _
<CLSCompliant(True)> _
Public Class FileExtensions
  Inherits List(Of FileExtension)

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal extensions As FileExtension())
    MyBase.New()
    ' List.AddRange does not pass through the checking Add, so duplicates or empty items in the
    ' array are kept.
    Me.AddRange(extensions)
  End Sub

#Region "Facets"

  ''' <summary>
  ''' Joins the category's extensions in list order with ", ", for example ".mp3" and ".wav" give
  ''' ".mp3, .wav"; a category with no items gives "[none]".
  ''' </summary>
  Public Overloads Function ToString(ByVal category As FileExtensionCategoryType) As String

    Dim extensions As List(Of FileExtension) = Me.GetFilteredList(category)

    Dim res As String = String.Empty
    For i As Integer = 0 To extensions.Count - 1
      res += String.Format( _
        IIf(i = extensions.Count - 1, "{0}", "{0}, "), extensions(i))
    Next

    If String.IsNullOrEmpty(res) Then
      Return "[none]"
    End If

    Return res

  End Function

  Public Overloads Function ToStringArray(ByVal category As FileExtensionCategoryType) As String()

    Dim extensions As List(Of FileExtension) = Me.GetFilteredList(category)

    Return ToStringArray(extensions)

  End Function

  ''' <summary>
  ''' Items come out grouped in the order the categories are given, and a category listed twice
  ''' appears twice.
  ''' </summary>
  Public Overloads Function ToStringArray(ByVal categories As FileExtensionCategoryType()) As String()

    Dim list As New FileExtensions()

    For Each cat As FileExtensionCategoryType In categories

      Dim val As List(Of FileExtension) = Me.GetFilteredList(cat)

      list.AddRange(val)

    Next

    Return ToStringArray(DirectCast(list, List(Of FileExtension)))

  End Function

  Private Overloads Shared Function ToStringArray(ByVal extensions As List(Of FileExtension)) As String()

    ' An empty input yields a zero-length array, not Nothing.
    If extensions.Count = 0 Then
      Return New String() {} ' Empty array  
    End If

    Dim res(extensions.Count - 1) As String
    For i As Integer = 0 To extensions.Count - 1
      res(i) = extensions(i).ToString
    Next

    Return res

  End Function

  Public Function GetFilteredList(ByVal category As FileExtensionCategoryType) As List(Of FileExtension)
    Dim predicate As Predicate(Of FileExtension)

    ' Any value other than Karaoke, Music or Video, including numbers with no named member, is
    ' treated as Other.
    Select Case category
      Case FileExtensionCategoryType.Karaoke
        predicate = AddressOf FileExtension.IsKaraoke
      Case FileExtensionCategoryType.Music
        predicate = AddressOf FileExtension.IsMusic
      Case FileExtensionCategoryType.Video
        predicate = AddressOf FileExtension.IsVideo
      Case Else
        predicate = AddressOf FileExtension.IsOther
    End Select

    ' FindAll returns a new list, so removing from the result leaves this collection unchanged.
    Return MyBase.FindAll(predicate)

  End Function

#End Region

  ''' <summary>
  ''' Overload to verify that an extension is OK to add before adding </summary>
#Region "Implementation"

  Public Overloads Sub Add(ByVal category As FileExtensionCategoryType, ByVal [extension] As String)
    ' An invalid name is skipped silently here, where the FileExtension constructor would throw.
    If Not CBool(FileExtension.IsValidExtension([extension])) Then
      Exit Sub
    End If
    Me.Add(New FileExtension(category, [extension]))
  End Sub

  ''' <summary>
  ''' This overload verifies that there is not already a copy of the [Extension].
  ''' The FileExtension equality comparoverride only checks the [Extension] strings. </summary>
  Public Overloads Sub Add(ByVal [extension] As FileExtension)
    ' Contains uses the extension-only Equals, so a repeat of an extension under another category
    ' is dropped and the first category is kept.
    If Not Me.Contains([extension]) Then MyBase.Add([extension])
  End Sub

  ''' <summary>
  ''' This overload adds a list of extensions, each preceeded by a '.' </summary>
  Public Overloads Sub AddRange(ByVal category As FileExtensionCategoryType, _
                                ByVal extensions As String)

    ' Splits on commas and semicolons without trimming: "mp3;.wav,,ogg" gives mp3, .wav and ogg,
    ' while " ogg" would keep its space and differ from "ogg".
    Dim parsed As String() = _
      extensions.Split(New Char() {",", ";"}, StringSplitOptions.RemoveEmptyEntries)

    Dim Ext As String = [String].Empty

    For Each Ext In parsed
      Me.Add(category, Ext)
    Next

  End Sub

  Public Sub RemoveDuplicatedAndEmptyItems()

    ' Sorting by category and extension puts items with the same key next to each other, so one
    ' neighbour check per item finds them.
    Me.Sort()
    Dim changes As Boolean = False
    For i As Integer = 0 To Me.Count - 1

      If String.IsNullOrEmpty(Me.Item(i).Extension) Then
        Me.RemoveAt(i)
        changes = True
        ' Each pass removes at most one item and stops, since removal shifts the indexes the loop
        ' is using.
        Exit For
      End If

      If i < Me.Count - 1 AndAlso Me.Item(i).Extension = Me.Item(i + 1).Extension Then
        Me.RemoveAt(i + 1)
        changes = True
        Exit For
      End If

    Next
    ' Recursion ends once a pass removes nothing, and its depth equals the number of items
    ' removed.
    If changes Then Me.RemoveDuplicatedAndEmptyItems()

  End Sub

#End Region

#Region "Serialization"

  Public Sub SaveToCsv(ByVal filename As String)

    Dim strCsv As New StringBuilder

    For Each item As FileExtension In Me
      ' Each line holds the category's numeric enum value, a comma, then the extension.
      strCsv.AppendLine(String.Format("{0},{1}", Convert.ToInt32(item.Category).ToString, item.Extension))
    Next

    My.Computer.FileSystem.WriteAllText(filename, strCsv.ToString, False)

  End Sub

  Public Shared Function LoadFromCsv(ByVal filename As String) As FileExtensions

    ' A missing file gives an empty collection rather than an error.
    If My.Computer.FileSystem.FileExists(filename) = True Then

      Dim extensions As New FileExtensions()

      Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename)

        parser.TextFieldType = FileIO.FieldType.Delimited
        parser.Delimiters = New String() {","} ' known columns... 0=category, 1=extension

        While parser.EndOfData = False
          ' A row that is malformed or has a non-numeric category is skipped, and reading carries
          ' on.
          Try
            Dim currentRow As String() = parser.ReadFields
            ' The first field is converted from its number text to the category, and this Add
            ' overload skips invalid names and duplicates.
            extensions.Add(CType(currentRow(0), FileExtensionCategoryType), currentRow(1))
          Catch ex As FileIO.MalformedLineException
          Catch ex As ArgumentNullException
          Catch ex As ArgumentException
          Catch ex As InvalidCastException
          Catch ex As IndexOutOfRangeException
          End Try
        End While

      End Using

      Return extensions

    Else
      Return New FileExtensions()
    End If

  End Function

#End Region

End Class
