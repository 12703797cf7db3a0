Imports System.IO

''' <summary>
''' One song book layout file (a report definition, .rdlc). Its style and grouping come from the file
''' name, which follows the pattern "&lt;Style&gt;_By&lt;Grouping&gt;.rdlc"; for example
''' "Default_ByArtist.rdlc" is style "Default" grouped by "Artist".
''' </summary>
''' <remarks>The file itself is not opened, so a definition can name a file that does not exist.</remarks>
Public Class ReportDefinition

#Region " Private Member Variables "

    ''' <summary>Separator between the style and the grouping in the file name.</summary>
    Private Const GroupingSeparator As String = "_By"

    Private _ReportFileNameAndPath As String
    Private _ReportStyle As String
    Private _ReportGrouping As String

#End Region

#Region " Constructor "

    ''' <summary>Constructor.</summary>
    ''' <param name="reportFileNameAndPath">Full path of the report definition file.</param>
    ''' <remarks>
    ''' The last "_By" of the file name splits it, so a style may hold underscores ("Large_Print_ByDisc"
    ''' is style "Large_Print"). A name without "_By" is all style, with an empty grouping.
    ''' </remarks>
    Public Sub New(ByVal reportFileNameAndPath As String)
        Dim baseFileName As String
        Dim separatorIndex As Integer

        _ReportFileNameAndPath = reportFileNameAndPath

        baseFileName = Path.GetFileNameWithoutExtension(reportFileNameAndPath)
        separatorIndex = baseFileName.LastIndexOf(GroupingSeparator, StringComparison.Ordinal)

        If separatorIndex < 0 Then
            _ReportStyle = baseFileName
            _ReportGrouping = String.Empty
        Else
            _ReportStyle = baseFileName.Substring(0, separatorIndex)
            _ReportGrouping = baseFileName.Substring(separatorIndex + GroupingSeparator.Length)
        End If
    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>Full path of the report definition file, as given to the constructor.</summary>
    Public ReadOnly Property ReportFileNameAndPath() As String
        Get
            Return _ReportFileNameAndPath
        End Get
    End Property

    ''' <summary>The style: the part of the file name before "_By".</summary>
    Public ReadOnly Property ReportStyle() As String
        Get
            Return _ReportStyle
        End Get
    End Property

    ''' <summary>The grouping: the part of the file name after "_By", without the extension.</summary>
    Public ReadOnly Property ReportGrouping() As String
        Get
            Return _ReportGrouping
        End Get
    End Property

#End Region

End Class
