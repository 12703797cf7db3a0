Option Strict On
Option Explicit On

''' <summary>
''' The default genre list (GenreDefaults.xml): a data set holding one Genre table of the same shape
''' as the song book's (GenreID, a Short auto-increment key, and GenreName), so its rows merge
''' straight into a SongBookDBDataSet. Its XML namespace is http://tempuri.org/GenreDefaults.xsd.
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.CLSCompliant(True)> _
Public Class GenreDefaults
    Inherits Global.System.Data.DataSet

#Region "Constructors"

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "GenreDefaults"
        Me.Namespace = "http://tempuri.org/GenreDefaults.xsd"
        MyBase.Tables.Add(New SongBookDBDataSet.GenreDataTable())
    End Sub

    ''' <summary>
    ''' Reads the genres of the given file into the Genre table and marks them unchanged, as
    ''' SongBookSettings does; a missing or unreadable file throws.
    ''' </summary>
    Public Sub New(ByVal filePath As String)
        Me.New()
        Me.ReadXml(filePath, System.Data.XmlReadMode.IgnoreSchema)
        Me.AcceptChanges()
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property Genre() As SongBookDBDataSet.GenreDataTable
        Get
            Return CType(MyBase.Tables("Genre"), SongBookDBDataSet.GenreDataTable)
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Writes the genres, with their schema, to the given file.
    ''' </summary>
    Public Sub ToFile(ByVal filePath As String)
        Me.WriteXml(filePath, System.Data.XmlWriteMode.WriteSchema)
    End Sub

#End Region

End Class
