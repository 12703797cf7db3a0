Imports System
' The IImportFileNameMaskEditor interface allows an object to edit (using keystrokes)
' the import file name mask.
<CLSCompliant(True)> Public Interface IImportFileNameMaskEditor

    ' The import file name mask.  This is the full path name mask
    ' that may include wildcard characters or a full path to a directory
    Property ImportFileNameMask() As String

    ' A short file name for testing
    ReadOnly Property TestSongFileName() As String

    ' A message suitable for display to the user when the editor has determined the user input
    ' is not valid.  For example, the type of wild card expression may not be translatable
    ' to predict which directory the song will be selected from.
    ReadOnly Property InvalidUserInputMessage() As String

    ' Call this method to inform the editor about the destination root directory
    Sub SetRootDirectory(ByVal directory As String)

    ' Call this method to get the latest root directory
    Function GetRootDirectory() As String

    ' Call this method to give the editor an example song name to use for testing
    ' the user input.  This song name should not include the path.
    Sub SetTestSongFileName(ByVal fileName As String)

    ' Call this method to give the editor the focus (placing it at the command line)
    Sub SetFocus()

    ' Call this method to determine if the current input received from the user
    ' meets the criteria of the object.  For example, the wildcards now in use
    ' may not be translatable to predict which directory the song will be selected from
    ' under every circumstance.
    Function IsUserInputValid() As Boolean

End Interface
