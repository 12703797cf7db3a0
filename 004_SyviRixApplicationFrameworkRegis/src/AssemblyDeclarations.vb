Module AssemblyDeclarations
    Friend g_MyApplicationInformation As ApplicationInformation
    ''' <summary>
    ''' Replaced with the newly validated User when ValidateUnlockCode succeeds.
    ''' </summary>
    Friend g_ApplicationUser As User
End Module
