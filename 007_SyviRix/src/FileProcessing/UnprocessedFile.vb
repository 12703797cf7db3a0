Imports System.IO
Imports System.Text

Namespace FileProcessing
''' <summary>
''' A file path split into three parts: a folder ending in a backslash, a name without extension,
''' and an extension without its dot.
''' </summary>
Public Class UnprocessedFile
    Inherits Object

#Region "Fields and Properties"

    Private filePathValue As String
    Public Property FilePath() As String
        Get
            Return filePathValue
        End Get
        Set(ByVal value As String)
            If value Is Nothing OrElse value = String.Empty Then
                Throw New ArgumentException("Path name must not be null or empty.")
            End If

            ' The trailing backslash lets PathAndFileName and the complete path join the parts by
            ' plain concatenation.
            If Not value.EndsWith("\") Then
                Throw New ArgumentException("Path name must end with a slash")
            End If

            filePathValue = value
        End Set
    End Property

    Private rootFileNameValue As String
    Public Property RootFileName() As String
        Get
            Return rootFileNameValue
        End Get
        Set(ByVal value As String)
            rootFileNameValue = value
        End Set
    End Property

    Private fileExtensionValue As String
    Public Property FileExtension() As String
        Get
            Return fileExtensionValue
        End Get
        Set(ByVal value As String)
            fileExtensionValue = value
        End Set
    End Property

    ''' <summary>
    ''' Example: "C:\Data\report.txt" splits into "C:\Data\", "report" and "txt", and the getter
    ''' joins them back. The dot is always appended, even when FileExtension is empty.
    ''' </summary>
    Public Property CompletePathFileNameAndExtension() As String
        Get
            Dim strBld As New StringBuilder
            strBld.Append(FilePath)
            strBld.Append(RootFileName)
            strBld.Append(".")
            strBld.Append(FileExtension)

            Return strBld.ToString
        End Get
        Set(ByVal value As String)
            ExtractFileParts(value)
        End Set
    End Property

    ''' <summary>
    ''' Folder plus root name, without the dot or extension.
    ''' </summary>
    Public ReadOnly Property PathAndFileName() As String
        Get
            Return FilePath & RootFileName
        End Get
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Parses at once, so bad input throws from the constructor.
    ''' </summary>
    Sub New(ByVal fromCompleteFilePathAndName As String)
        ExtractFileParts(fromCompleteFilePathAndName)
    End Sub

    ''' <summary>
    ''' All parts stay Nothing until a property is set.
    ''' </summary>
    Public Sub New()
        ' Do nothing.  Used for setting the value after instantiation.
    End Sub

#End Region

#Region "Methods"
    Private Sub ExtractFileParts(ByVal completeFilePathAndName As String)
        ' Check for valid path and filename.
        If completeFilePathAndName Is Nothing OrElse completeFilePathAndName = String.Empty Then
            Throw New ArgumentNullException("completeFilePathAndName", "completeFilePathAndName must not be empty.")
        End If
        ' Only a string with neither a backslash nor a dot is rejected; either one is enough to
        ' pass.
        If Not completeFilePathAndName.Contains("\") AndAlso Not completeFilePathAndName.Contains(".") Then
            Throw New ArgumentException(String.Format("{0} is not a valid file path.", completeFilePathAndName), "completeFilePathAndName")
        End If

        Try
            ' Use .NET's built-in classes to get the path into its components
            Dim strDirectory As String = Path.GetDirectoryName(completeFilePathAndName)
            If strDirectory IsNot Nothing AndAlso strDirectory.Length = 0 Then
                strDirectory = "."
            End If
            FilePath = strDirectory & "\"
            RootFileName = Path.GetFileNameWithoutExtension(completeFilePathAndName)
            Dim strExtension As String = Path.GetExtension(completeFilePathAndName)
            ' GetExtension returns the dot with the extension, or an empty string; the dot is
            ' stripped so the getter does not write two.
            If strExtension.StartsWith(".") Then
                FileExtension = strExtension.Substring(1)
            Else
                FileExtension = strExtension
            End If
        Catch ex As Exception
            ' Any failure from the Path calls or the setters is rethrown with the input text in
            ' the message and the original as InnerException.
            Throw New Exception(String.Format("A problem occurred when extracting file parts from the path: '{0}'.", completeFilePathAndName), ex)
        End Try
    End Sub
#End Region

End Class
End Namespace
