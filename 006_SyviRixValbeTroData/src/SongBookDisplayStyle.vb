<CLSCompliant(True)> Public Enum SongBookDisplayStyle
    Normal
    Uppercase
    Lowercase
End Enum
