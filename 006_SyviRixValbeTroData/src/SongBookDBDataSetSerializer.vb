' Saves a SongBookDBDataSet by binary-serializing it to a temp file, then zipping that stream into
' the target file under an entry named after the target. Loading reverses this: it extracts the
' first zip entry to the system temp folder and deserializes it through a binder that accepts only
' a fixed list of types. It then deletes the temp file. Each temp file is deleted only after its
' Using blocks finish, so an exception thrown inside them leaves the file behind.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports Ionic.Zip

Public NotInheritable Class SongBookDBDataSetSerializer
    Public Shared Function GetDeserializedSongBookDBDataSet(ByVal fileName As String) As SongBookDBDataSet
        If Not My.Computer.FileSystem.FileExists(fileName) Then
            Throw New System.IO.FileNotFoundException("File was not found.", fileName)
        End If
        Dim tempFileName As String = Path.Combine(Path.GetTempPath, Path.GetFileName(fileName))
        Using zip As ZipFile = ZipFile.Read(fileName)
            ' The temp path is rebuilt from the entry name because Extract writes under that name.
            ' Overwriting silently keeps a leftover file from stopping extraction.
            tempFileName = Path.Combine(Path.GetTempPath, zip(0).FileName)
            zip(0).Extract(Path.GetTempPath, ExtractExistingFileAction.OverwriteSilently)
        End Using
        Dim result As SongBookDBDataSet
        Using tempFile As New FileStream(tempFileName, FileMode.Open)

            ' Only the types a song book is written with may be read back.
            Dim fo As New BinaryFormatter With {.Binder = New SongBookBinder}

            ' CType throws if the root object is not a SongBookDBDataSet.
            result = CType(fo.Deserialize(tempFile), SongBookDBDataSet)
            tempFile.Close()
        End Using
        My.Computer.FileSystem.DeleteFile(tempFileName)
        Return result
    End Function

    Public Shared Sub SerializeSongBookDBDataSet(ByVal fileName As String, ByVal data As SongBookDBDataSet)
        ' The fixed name "temp.psb" means every save reuses and overwrites the same file.
        Dim tempFileName As String = Path.Combine( _
            My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "temp.psb")
        Using tempFile As New FileStream(tempFileName, FileMode.Create, FileAccess.ReadWrite)
            Dim fo As BinaryFormatter

            fo = New BinaryFormatter
            fo.Serialize(tempFile, data)
            ' The stream is rewound so the zip entry reads the serialized bytes from the start. It
            ' must stay open until zip.Save, which is why the zip block is nested inside the
            ' stream's Using block.
            tempFile.Position = 0
            Using zip As New ZipFile

                zip.AddEntry(Path.GetFileName(fileName), tempFile)
                zip.Save(fileName)

            End Using
            tempFile.Close()
        End Using
        My.Computer.FileSystem.DeleteFile(tempFileName)
    End Sub

    Private NotInheritable Class SongBookBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Only the full type name is matched and assemblyName is ignored. Any unlisted name throws
        ''' SerializationException, which stops deserialization.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            For Each songBookType As Type In New Type() {GetType(SongBookDBDataSet), GetType(Version), GetType(System.Data.SerializationFormat), GetType(System.Data.SchemaSerializationMode)}
                If songBookType.FullName = typeName Then Return songBookType
            Next
            Throw New System.Runtime.Serialization.SerializationException(String.Format("'{0}' is not part of a song book.", typeName))
        End Function
    End Class
End Class
