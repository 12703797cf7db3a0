''' <summary>
''' Chooses whether TipsForm opens at the first tip or a random one.
''' </summary>
<CLSCompliant(True)> _
Public Enum TipDisplayMethod
    Normal = 0
    Random = 1
End Enum
