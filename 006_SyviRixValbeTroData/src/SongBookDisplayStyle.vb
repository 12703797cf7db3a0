''' <summary>
''' Lists four song book display styles, from Normal to None.
''' </summary>
<CLSCompliant(True)> Public Enum SongBookDisplayStyle
    Normal
    Uppercase
    Lowercase
    None
End Enum
