Imports System
Namespace FileProcessing
''' <summary>
''' Modes run from least to most prompting; a variable left unset holds IgnoreMismatch, the first
''' value.
''' </summary>
Public Enum ProcessMethodType
    IgnoreMismatch                 ' Import batch mode; ignore file containing folder info mismatch
    PromptOnMismatch               ' Import enhanced batch mode; prompt on file containing folder info mismatch
    AlwaysPrompt                   ' Select files mode; prompt for each file, regardless
End Enum

''' <summary>
''' An unset SearchType holds Recursive, so a search goes into subfolders unless NonRecursive is
''' chosen.
''' </summary>
Public Enum SearchType
    Recursive           ' Traverse subdirectories to find all files and folders
    NonRecursive        ' Limit search to a single directory level
End Enum
End Namespace

''' <summary>
''' Other takes any file outside the first three categories.
''' </summary>
Public Enum FileExtensionCategoryType
    Karaoke
    Music
    Video
    Other
End Enum
