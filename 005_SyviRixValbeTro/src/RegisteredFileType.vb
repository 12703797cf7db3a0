Imports Microsoft.Win32

Namespace FileTypeIcon

    ''' <summary>
    ''' Reads the file types registered under HKEY_CLASSES_ROOT and the icons they name, for the
    ''' file list of the individual song file import.
    ''' </summary>
    Public NotInheritable Class RegisteredFileType

#Region " Public Shared Methods "

        ''' <summary>
        ''' Maps each registered extension (lower case, with its dot, e.g. ".cdg") to the icon location
        ''' of its file type's DefaultIcon key ("file,index"). A registry without file types gives an
        ''' empty table.
        ''' </summary>
        Public Shared Function GetFileTypeAndIcon() As Hashtable
            Dim iconsInfo As New Hashtable

            For Each keyName As String In Registry.ClassesRoot.GetSubKeyNames()
                If Not keyName.StartsWith(".") Then Continue For

                Using extensionKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(keyName)
                    Dim fileType As String = TryCast(extensionKey.GetValue(String.Empty), String)
                    If String.IsNullOrEmpty(fileType) Then Continue For

                    Using iconKey As RegistryKey = Registry.ClassesRoot.OpenSubKey(fileType & "\DefaultIcon")
                        If iconKey Is Nothing Then Continue For
                        Dim iconLocation As String = TryCast(iconKey.GetValue(String.Empty), String)
                        If Not String.IsNullOrEmpty(iconLocation) Then iconsInfo(keyName.ToLower()) = iconLocation
                    End Using
                End Using
            Next

            Return iconsInfo
        End Function

        ''' <summary>
        ''' Loads the icon at an icon location ("file,index" or "file"): an .ico file is read at the
        ''' asked size, any other file gives the icon associated with it.
        ''' </summary>
        ''' <param name="iconLocation">The location, as GetFileTypeAndIcon gives it.</param>
        ''' <param name="isLarge">True for a 32 pixel icon, False for a 16 pixel one.</param>
        Public Shared Function ExtractIconFromFile(ByVal iconLocation As String, ByVal isLarge As Boolean) As Icon
            Dim fileName As String = iconLocation.Trim(""""c)
            Dim commaIndex As Integer = fileName.LastIndexOf(","c)
            If commaIndex > 0 Then fileName = fileName.Substring(0, commaIndex).Trim(""""c)

            Dim size As Integer = If(isLarge, 32, 16)
            If System.IO.Path.GetExtension(fileName).ToLower() = ".ico" Then
                Return New Icon(fileName, size, size)
            End If
            Return Icon.ExtractAssociatedIcon(fileName)
        End Function

#End Region

    End Class

End Namespace
