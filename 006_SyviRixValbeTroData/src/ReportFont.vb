' Holds one text font setting as a point size plus five text values: name, weight, style,
' decoration and color. It can be built from explicit values, read from a SongBookFontsDataSet, or
' taken from a System.Drawing Font and Color. It converts back to Drawing objects through ToFont,
' GetFontStyle and ToColor, or to a readable summary through ToString. SaveToDataSet writes the
' same style and key pairs that the dataset constructor reads, so a font saved and then reloaded
' under the same style and field comes back with the same values.
Imports System.Text

Public Class ReportFont
    ''' <summary>
    ''' These are the fallback values used when no dataset is given or a setting is missing. The
    ''' size is kept as text because it is passed as a default next to the string settings, and the
    ''' result is then converted with CInt.
    ''' </summary>
    Private m_DefaultFontName As String = "Arial"
    Private m_DefaultFontSize As String = CStr(10)
    Private m_DefaultFontWeight As String = "Normal"
    Private m_DefaultFontStyle As String = "Normal"
    Private m_DefaultFontDecoration As String = "None"
    Private m_DefaultFontColor As String = "Black"

    Public FontName As String
    Public FontSize As Integer
    Public FontWeight As String
    Public FontStyle As String
    Public FontDecoration As String
    Public FontColor As String

    Public Sub New(ByVal name As String, ByVal size As Integer, ByVal weight As String, ByVal style As String, ByVal decoration As String, ByVal color As String)
        FontName = name
        FontSize = size
        FontWeight = weight
        FontStyle = style
        FontDecoration = decoration
        FontColor = color
    End Sub

    ''' <summary>
    ''' Each key is the field prefixed to the property name, looked up under the given style. For
    ''' example, field "Title" reads "TitleFontName", "TitleFontSize" and so on. A stored size that
    ''' is not numeric makes CInt throw.
    ''' </summary>
    Public Sub New(ByVal style As String, ByVal field As String, ByVal fontsDatabase As SongBookFontsDataSet)
        If fontsDatabase IsNot Nothing Then
            FontName = fontsDatabase.SongBookFontData.GetSettingValue(style, String.Format("{0}FontName", field), m_DefaultFontName)
            FontSize = CInt(fontsDatabase.SongBookFontData.GetSettingValue(style, String.Format("{0}FontSize", field), m_DefaultFontSize))
            FontWeight = fontsDatabase.SongBookFontData.GetSettingValue(style, String.Format("{0}FontWeight", field), m_DefaultFontWeight)
            FontStyle = fontsDatabase.SongBookFontData.GetSettingValue(style, String.Format("{0}FontStyle", field), m_DefaultFontStyle)
            FontDecoration = fontsDatabase.SongBookFontData.GetSettingValue(style, String.Format("{0}FontDecoration", field), m_DefaultFontDecoration)
            FontColor = fontsDatabase.SongBookFontData.GetSettingValue(style, String.Format("{0}FontColor", field), m_DefaultFontColor)
        Else
            ' When there is no dataset, every property takes its default, giving Arial, 10,
            ' Normal, Normal, None and Black.
            FontName = m_DefaultFontName
            FontSize = CInt(m_DefaultFontSize)
            FontWeight = m_DefaultFontWeight
            FontStyle = m_DefaultFontStyle
            FontDecoration = m_DefaultFontDecoration
            FontColor = m_DefaultFontColor
        End If
    End Sub

    ''' <summary>
    ''' CInt rounds the point size to the nearest integer, with halves going to the even value. For
    ''' example, 10.5pt becomes 10 and 11.5pt becomes 12.
    ''' </summary>
    Public Sub New(ByVal fromFont As Font, ByVal fromColor As Color)
        FontName = fromFont.FontFamily.Name
        FontSize = CInt(fromFont.SizeInPoints)
        If fromFont.Bold = True Then
            FontWeight = "Bold"
        Else
            FontWeight = "Normal"
        End If
        If fromFont.Italic = True Then
            FontStyle = "Italic"
        Else
            FontStyle = "Normal"
        End If
        ' FontDecoration holds only one value, so a font that is both underlined and struck out is
        ' recorded as "Underline".
        If fromFont.Underline = True Then
            FontDecoration = "Underline"
        ElseIf fromFont.Strikeout = True Then
            FontDecoration = "LineThrough"
        Else
            FontDecoration = "None"
        End If
        ' A known color is stored by its name, so Color.Red becomes "Red". Any other color is
        ' stored as #RRGGBB, so R=255, G=128, B=0 gives "#FF8000" and alpha is dropped.
        If fromColor.IsKnownColor Then
            FontColor = fromColor.ToKnownColor.ToString
        Else
            FontColor = String.Format("#{0:X2}{1:X2}{2:X2}", fromColor.R, fromColor.G, fromColor.B)
        End If
    End Sub

    ''' <summary>
    ''' Text starting with "#" is read as an HTML hex color. Anything else is treated as a color
    ''' name, which matches the two forms the Font/Color constructor writes.
    ''' </summary>
    Public Function ToColor() As Drawing.Color
        If FontColor IsNot Nothing AndAlso FontColor.StartsWith("#") Then
            Return Drawing.ColorTranslator.FromHtml(FontColor)
        End If
        Return Drawing.Color.FromName(FontColor)
    End Function

    ''' <summary>
    ''' The integer size is widened to Single and measured in points. The style flags come from
    ''' GetFontStyle.
    ''' </summary>
    Public Function ToFont() As Drawing.Font

        Dim fontStyles As Drawing.FontStyle = GetFontStyle()
        Return New Font(New FontFamily(FontName), CType(FontSize, Single), fontStyles, GraphicsUnit.Point)
    End Function

    ''' <summary>
    ''' Builds a summary such as "Arial; 10pt; Bold; Underline; Black". Normal and None values are
    ''' left out, and the color is always appended.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim sb As New StringBuilder
        sb.Append(FontName)

        sb.AppendFormat("; {0}pt", FontSize)

        'append styles 
        If FontWeight = "Bold" Then sb.Append("; Bold")

        If FontStyle = "Italic" Then sb.Append("; Italic")

        If FontDecoration = "Underline" Then
            sb.Append("; Underline")
        ElseIf FontDecoration = "LineThrough" Then
            ' The stored value "LineThrough" is shown as "StrikeOut" in the summary.
            sb.Append("; StrikeOut")
        End If

        'append color info
        sb.AppendFormat("; {0}", FontColor)

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Writes the six keys in the same format the dataset constructor reads. AcceptChanges then
    ''' marks the dataset's rows unchanged in memory.
    ''' </summary>
    Public Sub SaveToDataSet(ByVal style As String, ByVal field As String, ByVal fontsDatabase As SongBookFontsDataSet)
        fontsDatabase.SongBookFontData.SaveSetting(style, String.Format("{0}FontName", field), FontName)
        fontsDatabase.SongBookFontData.SaveSetting(style, String.Format("{0}FontSize", field), FontSize.ToString)
        fontsDatabase.SongBookFontData.SaveSetting(style, String.Format("{0}FontWeight", field), FontWeight)
        fontsDatabase.SongBookFontData.SaveSetting(style, String.Format("{0}FontStyle", field), FontStyle)
        fontsDatabase.SongBookFontData.SaveSetting(style, String.Format("{0}FontDecoration", field), FontDecoration)
        fontsDatabase.SongBookFontData.SaveSetting(style, String.Format("{0}FontColor", field), FontColor)
        fontsDatabase.AcceptChanges()
    End Sub

    ''' <summary>
    ''' The flags are combined by addition. Each flag is a separate bit and is added at most once,
    ''' so the result equals a bitwise Or: Bold (1) plus Underline (4) gives 5.
    ''' </summary>
    Public Function GetFontStyle() As Drawing.FontStyle
        Dim fontStyles As Drawing.FontStyle = Drawing.FontStyle.Regular
        If FontWeight = "Bold" Then fontStyles = CType(fontStyles + Drawing.FontStyle.Bold, Drawing.FontStyle)
        If FontStyle = "Italic" Then fontStyles = CType(fontStyles + Drawing.FontStyle.Italic, Drawing.FontStyle)
        ' At most one decoration flag is added, matching the single value the Font constructor
        ' records.
        Select Case FontDecoration
            Case "Underline"
                fontStyles = CType(fontStyles + Drawing.FontStyle.Underline, Drawing.FontStyle)
            Case "LineThrough"
                fontStyles = CType(fontStyles + Drawing.FontStyle.Strikeout, Drawing.FontStyle)
        End Select
        Return fontStyles
    End Function
End Class
