Imports System.Collections.Generic
Imports System.Text
Imports System.IO

Namespace FileProcessing
    ''' <summary>
    ''' Parses one song file's name into a Song using an input mask, may show the edit dialog so the
    ''' user can confirm or correct it, and renders the result through an output mask with
    ''' ToFileName. Parsing and prompting run inside the constructors, so creating an instance can
    ''' open a modal dialog and can throw UserCancellationException when the user cancels.
    ''' </summary>
    Public Class PreProcessedSongFile
        ''' <summary>
        ''' Only the constructor taking ready-made values, or the property, sets this; the parsing
        ''' constructors leave it 0.
        ''' </summary>
        Private _SongID As Integer
        ''' <summary>
        ''' Supplies FilePath for the disc number and RootFileName as the text the input mask
        ''' parses.
        ''' </summary>
        Private _FileToProcess As UnprocessedFile

        'Property holding the processed song elements (pre-mask-parsing,
        'not yet ready to convery to a string using the output file name mask.
        Private _ProcessedSong As Song = New Song()

        ''' <summary>
        ''' Starts True and is cleared only when parsing cannot find a delimiter; choosing OK in the
        ''' edit dialog sets it back to True.
        ''' </summary>
        Private _IsMatch As Boolean = True
        ''' <summary>
        ''' Set when the user chooses Ignore in the edit dialog and cleared when the user chooses
        ''' OK.
        ''' </summary>
        Private _IgnoreFile As Boolean
        ''' <summary>
        ''' AlwaysPrompt always opens the edit dialog, PromptOnMismatch opens it after a failed
        ''' match or when a value contains an output delimiter, and any other value, such as
        ''' IgnoreMismatch, never does.
        ''' </summary>
        Private _ProcessMethod As ProcessMethodType
        ''' <summary>
        ''' Drives both ToFileName() and the delimiter check that can trigger the edit dialog, so it
        ''' must be set before parsing runs.
        ''' </summary>
        Private _OutputFileNameMask As FileNameMask
        Private _InputFileNameMask As FileNameMask

        ''' <summary>
        ''' Delimiters could be anything that interferes with the file naming conventions    
        ''' Delimiters do not cause problems when they do not contain them already.
        ''' </summary>
        ''' <remarks></remarks>
        Private _IgnoreDelimeterProblems As Boolean = False

#Region "PROPERTIES"
        Public Property SongID() As Integer
            Get
                Return _SongID
            End Get
            Set(ByVal value As Integer)
                _SongID = value
            End Set
        End Property
        Public Property FileToProcess() As UnprocessedFile
            Get
                Return _FileToProcess
            End Get
            Set(ByVal value As UnprocessedFile)
                _FileToProcess = value
            End Set
        End Property
        Public Property ProcessedSong() As Song
            Get
                Return _ProcessedSong
            End Get
            Set(ByVal value As Song)
                _ProcessedSong = value
            End Set
        End Property
        Public ReadOnly Property IsMatch() As Boolean
            Get
                Return _IsMatch
            End Get
        End Property
        Public Property IgnoreFile() As Boolean
            Get
                Return _IgnoreFile
            End Get
            Set(ByVal value As Boolean)
                _IgnoreFile = value
            End Set
        End Property
        Public Property ProcessMethod() As ProcessMethodType
            Get
                Return _ProcessMethod
            End Get

            Set(ByVal value As ProcessMethodType)
                _ProcessMethod = value
            End Set
        End Property
        Public Property InputFileNameMask() As FileNameMask
            Get
                Return _InputFileNameMask
            End Get
            Set(ByVal value As FileNameMask)
                _InputFileNameMask = value
            End Set
        End Property
        Public Property OutputFileNameMask() As FileNameMask
            Get
                Return _OutputFileNameMask
            End Get
            Set(ByVal value As FileNameMask)
                _OutputFileNameMask = value
            End Set
        End Property
        Public Property IgnoreDelimiterProblems() As Boolean
            Get
                Return _IgnoreDelimeterProblems
            End Get
            Set(ByVal value As Boolean)
                _IgnoreDelimeterProblems = value
            End Set
        End Property
#End Region

#Region "CONSTRUCTORS"
        'NOTE: This constructor is the OLD one used for batch file processing.
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal discNumber As String, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String)
            ' Wraps the mask strings in FileNameMask objects and prompts on mismatch by default;
            ' the disc number argument overrides the folder-derived one after parsing.
            Me.New(fromFile, discNumber, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), ProcessMethodType.PromptOnMismatch)
        End Sub
        'NOTE: This constructor is the OLD one used for batch file processing.
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal discNumber As String, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType)
            Me.New(fromFile, discNumber, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), processMethod)
        End Sub
        'NOTE: This constructor is the NEW one used for batch file processing.
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal discNumber As String, ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask, ByVal processMethod As ProcessMethodType)
            ' Parsing, and any edit dialog, finish inside this call before the disc number is
            ' assigned, so the argument replaces both the folder-derived value and anything
            ' entered in the dialog.
            Me.New(fromFile, inputFileNameMask, outputFileNameMask, processMethod, False)
            'Save the disc number in the processed song (which gets broken down 
            'after the calls are made within the Me.New(...) method).
            Me._ProcessedSong.DiscNumber = discNumber
        End Sub
        'NOTE: This constructor is the NEW one used for batch file processing.
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal discNumber As String, ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask)
            ' IgnoreMismatch here means parsing never opens the edit dialog.
            Me.New(fromFile, inputFileNameMask, outputFileNameMask, ProcessMethodType.IgnoreMismatch, False)
            'Save the disc number in the processed song (which gets broken down 
            'after the calls are made within the Me.New(...) method).
            Me._ProcessedSong.DiscNumber = discNumber
        End Sub
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String)
            Me.New(fromFile, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), ProcessMethodType.PromptOnMismatch, False)
        End Sub
        ''' <summary>
        ''' Builds the UnprocessedFile from a full path; the disc number still comes from its
        ''' folder.
        ''' </summary>
        Public Sub New(ByVal fromFilePathAndName As String, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType)
            Me.New(New UnprocessedFile(fromFilePathAndName), New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), processMethod, False)
        End Sub
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, ByVal processMethod As ProcessMethodType)
            Me.New(fromFile, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), processMethod, False)
        End Sub
        ''' <summary>
        ''' Every parsing constructor ends here. The flag, the file, the output mask and the process
        ''' method are stored first because ExtractFileNameElements reads them when deciding whether
        ''' to prompt; the disc number is taken from the folder before parsing so the dialog can
        ''' show it.
        ''' </summary>
        Public Sub New(ByVal fromFile As UnprocessedFile, ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask, ByVal processMethod As ProcessMethodType, Optional ByVal ignoreDelimiterProblems As Boolean = False)
            _IgnoreDelimeterProblems = ignoreDelimiterProblems
            FileToProcess = fromFile
            Me._OutputFileNameMask = outputFileNameMask
            Me._InputFileNameMask = inputFileNameMask
            Me._ProcessMethod = processMethod
            ExtractDiscNumber(FileToProcess)
            ExtractFileNameElements(FileToProcess, inputFileNameMask)
        End Sub
        ''' <summary>
        ''' Builds an instance from values already known, with no name parsing; null or empty
        ''' strings become String.Empty. Because IsMatch is still True and the method is fixed to
        ''' PromptOnMismatch, the edit dialog opens only when a value shown in the output mask
        ''' contains an output delimiter, and cancelling it propagates UserCancellationException out
        ''' of the constructor.
        ''' </summary>
        Public Sub New(ByVal songID As Integer, ByVal artist As String, ByVal title As String, ByVal track As Integer, ByVal album As String, ByVal discNumber As String, ByRef rawFile As UnprocessedFile, ByVal outputFileNameMask As FileNameMask)
            Me._SongID = songID
            Me._ProcessedSong.Artist = CStr(IIf(String.IsNullOrEmpty(artist), String.Empty, artist))
            Me._ProcessedSong.Title = CStr(IIf(String.IsNullOrEmpty(title), String.Empty, title))
            Me._ProcessedSong.Track = track
            Me._ProcessedSong.Album = CStr(IIf(String.IsNullOrEmpty(album), String.Empty, album))
            Me._ProcessedSong.DiscNumber = CStr(IIf(String.IsNullOrEmpty(discNumber), String.Empty, discNumber))
            Me._FileToProcess = rawFile
            Me._OutputFileNameMask = outputFileNameMask
            Me._ProcessMethod = ProcessMethodType.PromptOnMismatch
            If Me.ProcessMethod = ProcessMethodType.AlwaysPrompt _
                    OrElse (Me.ProcessMethod = ProcessMethodType.PromptOnMismatch _
                                And (Not Me.IsMatch Or SongElementsContainAnyDelimeters())) Then
                Try
                    Me.ShowEditForm()
                Catch ex As UserCancellationException
                    Throw
                End Try
            End If
        End Sub
#End Region

#Region "PUBLIC METHODS"
        'PUBLIC METHODS
        Public Sub ShowEditForm()
            ' The dialog receives the current song and both masks. OK copies the dialog's
            ' SongToVerify back, replacing every field since Song is a structure; Ignore keeps the
            ' parsed values and only flags the file; any other result throws
            ' UserCancellationException, and Using disposes the form as the exception leaves.
            Using formToDisplay As New VerifyElementsForm(_FileToProcess, _ProcessedSong, Me.InputFileNameMask, Me.OutputFileNameMask, Me._IgnoreDelimeterProblems)
                Select Case formToDisplay.ShowDialog()
                    Case DialogResult.OK
                        'If the user clicks OK, add the parameters collected to the Parameters object
                        Me._ProcessedSong = formToDisplay.SongToVerify
                        Me._IsMatch = True
                        Me.IgnoreFile = False
                    Case Windows.Forms.DialogResult.Ignore
                        'If the user clicks Ignore, set the IgnoreFile property.
                        Me.IgnoreFile = True
                    Case Else
                        'If the user clicks Cancel or any other exit option, cancel the processing.
                        Throw New UserCancellationException("File Name Processing cancelled by user.")
                End Select
            End Using
        End Sub
        ''' <summary>
        ''' Uses the output mask given at construction; a null mask throws ArgumentException through
        ''' the FileNameMask overload.
        ''' </summary>
        Public Function ToFileName() As String
            Return Me.ToFileName(Me.OutputFileNameMask)
        End Function
        Public Function ToFileName(ByVal fileNameMask As String) As String
            Try
                Return Me.ToFileName(New FileNameMask(fileNameMask))
            Catch ex2 As System.ArgumentException
                Throw
            End Try
        End Function
        Public Function ToFileName(ByVal fileNameMask As FileNameMask) As String
            If fileNameMask Is Nothing Then Throw New ArgumentException("File Name Mask can not be Null.")
            Return GetFileNameFromFileNameMask(fileNameMask)

        End Function
#End Region

#Region "PRIVATE METHODS"
        'PRIVATE METHODS
        Private Sub ExtractDiscNumber(ByVal songFile As UnprocessedFile)
            ' strip off last slash, this assumes the Directory passed in is valid
            Dim path As String = songFile.FilePath
            ' Relies on FilePath ending in a separator: 'C:\Karaoke\Disc 03\' loses its last
            ' character to give 'C:\Karaoke\Disc 03', and the text after the last separator, 'Disc
            ' 03', becomes the disc number. An empty FilePath makes Substring throw
            ' ArgumentOutOfRangeException.
            Dim dir As String = path.Substring(0, path.Length - 1)
            ' strip off the directory portion only giving us the innermost directory name
            _ProcessedSong.DiscNumber = dir.Substring(dir.LastIndexOfAny(New Char() {"\"c, IO.Path.DirectorySeparatorChar}) + 1)
        End Sub
        ''' <summary>
        ''' For example, with elements Track, Artist, Title and non-elements '', ' - ', ' - ', '',
        ''' the name '01 - Singer - Tune' gives '01' up to the first ' - ', then 'Singer' between
        ''' the two ' - ' of ' - Singer - Tune', then 'Tune' after the ' - ' of ' - Tune' because
        ''' the entry after it is empty.
        ''' </summary>
        Private Sub ExtractFileNameElements(ByVal songFile As UnprocessedFile, ByVal fileNameMask As FileNameMask)
            'Default the song elements
            _ProcessedSong.Album = My.Settings.NoAlbumString
            ' Placeholders from user settings stand in for any element the input mask lacks or
            ' never reaches, and they appear as such in the output name; Track is not reset here
            ' and stays 0, written as '00'.
            _ProcessedSong.Artist = My.Settings.NoArtistString
            _ProcessedSong.Title = My.Settings.NoTitleString

            Dim fileNameElementIndex As Integer = 1
            ' Set when a delimiter cannot be found; it ends the loop, routes the captured
            ' remainder into Title and clears IsMatch.
            Dim noMatchesFound As Boolean = False
            'Assume a match will be found
            Dim uncheckedFileRemainingString As String = songFile.RootFileName
            ' Both lists are consumed in step below, while the remaining name shrinks after each
            ' element so every search starts past the text already used.
            Dim inputFileNameMaskElements As List(Of String) = fileNameMask.ToListOfMaskElements()
            Dim inputFileNameMaskNonElements As List(Of String) = fileNameMask.ToListOfNonMaskElements()
            ' Each pass reads non-element entry 0 as the delimiter before the current element and
            ' entry 1 as the one after it, then drops element 0 and non-element 0 together, so the
            ' non-element list must stay at least one entry longer than the element list.
            While inputFileNameMaskElements.Count > 0 And noMatchesFound = False
                Dim currentSongElement As String

                'HANDLE THE SPECIAL CASE two {} in a row without a delimiter - that should define the title
                'or just handle the end of the list of delimiters (which can include names with these
                'in them)
                If inputFileNameMaskNonElements(1) = String.Empty Then
                    'See if the max number of allowed delimiters has been reached.
                    'If the startingDelimiter is nothing, go ahead and grab everything to the end of the string.
                    If inputFileNameMaskNonElements(0) Is Nothing OrElse uncheckedFileRemainingString.IndexOf(inputFileNameMaskNonElements(0)) = -1 Then
                        ' Reached when the following entry is empty or Nothing, since VB's =
                        ' treats Nothing as String.Empty, and no leading delimiter is usable; the
                        ' whole remainder is captured and parsing stops as a mismatch.
                        currentSongElement = uncheckedFileRemainingString
                        noMatchesFound = True
                    Else
                        ' Otherwise everything after the first leading delimiter is taken and
                        ' parsing goes on, e.g. ' - Tune' with ' - ' gives start 0 + 3 = 3 and the
                        ' element 'Tune'.
                        currentSongElement = uncheckedFileRemainingString.Substring(GetIndexOfEndOfSubstring(inputFileNameMaskNonElements(0), uncheckedFileRemainingString))
                    End If
                Else
                    'If we ever find a song that has Album/Artist/Title in it SOMEWHERE and we are looking
                    'for an element between two delimeters, we will have an issue.  For example, check out:
                    'Bread/Best Of Bread/01 Make It With You.mid.  In that case, lets assume the album title comes last
                    'before the extension.  Note: This is an embedded delimeter without a preceeding track or disc number.
                    If Not uncheckedFileRemainingString.Contains(inputFileNameMaskNonElements(0)) _
                            OrElse Not uncheckedFileRemainingString.Contains(inputFileNameMaskNonElements(1)) _
                            OrElse uncheckedFileRemainingString.IndexOf(inputFileNameMaskNonElements(1), GetIndexOfEndOfSubstring(inputFileNameMaskNonElements(0), uncheckedFileRemainingString)) = -1 Then
                        'BEST WAY is to change the background color on the phrases that won't match 
                        'where these names are typically stored (in the file name mask).  Pass in either 
                        'the index of where it was found to be broken or the sub-string that was filtered 
                        'out.  To pass the index into the changeInputBoxBackcolor function, it needs to start 
                        'from 0 for either the start or the end of the sub-string found.
                        If inputFileNameMaskNonElements(0) Is Nothing OrElse uncheckedFileRemainingString.IndexOf(inputFileNameMaskNonElements(0)) = -1 Then
                            ' Reached when the element cannot be bounded: a delimiter is absent,
                            ' or the following one occurs only before the end of the leading one,
                            ' as in remainder 'A_B - C' with ' - ' then '_'. The remainder, or the
                            ' text after the leading delimiter, is captured, parsing stops, and
                            ' MyExitSub files it as Title with IsMatch cleared.
                            currentSongElement = uncheckedFileRemainingString
                        Else
                            currentSongElement = uncheckedFileRemainingString.Substring(GetIndexOfEndOfSubstring(inputFileNameMaskNonElements(0), uncheckedFileRemainingString))
                        End If
                        noMatchesFound = True
                        GoTo MyExitSub
                    End If

                    'WORK ON A TYPICAL TITLE (or just handle the end of the list of delimiters (which can include names with these
                    'in them)
                    If inputFileNameMaskNonElements(0) = String.Empty Then
                        ' With an empty leading delimiter, typical of the first element, the
                        ' element runs from the start to the first following delimiter, e.g. '01'
                        ' from '01 - Singer - Tune'.
                        currentSongElement = uncheckedFileRemainingString.Substring(0, GetIndexOfSubstring(inputFileNameMaskNonElements(1), uncheckedFileRemainingString))
                    Else
                        ' Otherwise the text between the first leading delimiter and the next
                        ' following delimiter after it is taken.
                        currentSongElement = GetStringBetweenTwoSubstrings(inputFileNameMaskNonElements(0), inputFileNameMaskNonElements(1), uncheckedFileRemainingString)
                    End If
                End If
' Reached both by falling through and by the GoTo from the unbounded case.
MyExitSub:
                If noMatchesFound = True Then
                    ' On a mismatch whatever was captured overrides the Title placeholder.
                    _ProcessedSong.Title = currentSongElement
                    _IsMatch = False
                Else
                    Dim trackNum As Integer
                    'See if the current song element matches one of the SongElement mask values.
                    'If so, save the appropriate parameter in the file and update the running name
                    Select Case inputFileNameMaskElements(0)

                        ' Only Track, Artist, Title and Album are read from the name; a Disc
                        ' element or any other entry is consumed without being stored, so the disc
                        ' number keeps the folder-derived value.
                        Case FileNameMask.TrackNumberElement

                            trackNum = 0
                            ' A non-numeric element leaves trackNum at 0, since TryParse sets it
                            ' to 0 on failure, and Song.Track turns negatives such as '-2' into 0
                            ' as well.
                            Integer.TryParse(currentSongElement, trackNum)
                            Me._ProcessedSong.Track = trackNum

                        Case FileNameMask.ArtistElement
                            _ProcessedSong.Artist = currentSongElement

                        Case FileNameMask.TitleElement
                            _ProcessedSong.Title = currentSongElement

                        Case FileNameMask.AlbumElement
                            _ProcessedSong.Album = currentSongElement
                    End Select
                End If
                ' After both lists drop their first entry, the remainder is cut just after the
                ' first occurrence of the element, leaving the delimiter that follows it as the
                ' next element's leading delimiter; after a mismatch the remainder is left as is
                ' because the loop is about to end.
                inputFileNameMaskElements.RemoveAt(0)
                inputFileNameMaskNonElements.RemoveAt(0)
                'Only advance the running file name string if it makes sense.
                If Not noMatchesFound Then uncheckedFileRemainingString = uncheckedFileRemainingString.Substring(uncheckedFileRemainingString.IndexOf(currentSongElement) + currentSongElement.Length)
            End While
            ' Runs once after parsing. VB's And and Or evaluate both sides, so the delimiter check
            ' also runs when the match already failed; an exception from the dialog, including
            ' cancellation, leaves the constructor.
            If Me.ProcessMethod = ProcessMethodType.AlwaysPrompt _
                    OrElse (Me.ProcessMethod = ProcessMethodType.PromptOnMismatch _
                                And (Not Me.IsMatch Or SongElementsContainAnyDelimeters())) Then
                Me.ShowEditForm()
            End If
        End Sub
        ''' <summary>
        ''' Index just past the first occurrence, e.g. (' - ', 'A - B') gives 1 + 3 = 4. If the
        ''' substring is absent the result is its length minus 1, so callers check presence first.
        ''' </summary>
        Private Shared Function GetIndexOfEndOfSubstring(ByVal substringToFind As String, ByVal stringToSearch As String) As Integer
            Return stringToSearch.IndexOf(substringToFind) + substringToFind.Length
        End Function
        Private Shared Function GetIndexOfSubstring(ByVal substringToFind As String, ByVal stringToSearch As String) As Integer
            Return stringToSearch.IndexOf(substringToFind)
        End Function
        Private Shared Function GetStringBetweenTwoSubstrings(ByVal firstString As String, ByVal secondString As String, ByVal stringToSearch As String) As String
            'returns the string between two delimeters
            'example: GetStringBetweenTwoSubstrings( " - ",  "_", "Yosh Twitty - Yesterday - VB1_CVG1" ) returns "Yesterday"

            If String.IsNullOrEmpty(stringToSearch) Then
                Throw New ArgumentNullException("stringToSearch")
            Else
                ' Contains only proves each delimiter occurs somewhere; their order is tested
                ' through Substring below.
                If Not stringToSearch.Contains(firstString) Then
                    Throw New ArgumentException(String.Format("firstString ('{0}') was not found within the stringToSearch ('{1}')", firstString, stringToSearch), "firstString")
                ElseIf Not stringToSearch.Contains(secondString) Then
                    Throw New ArgumentException(String.Format("secondString ('{0}') was not found within the stringToSearch ('{1}')", secondString, stringToSearch), "secondString")
                End If
            End If
            Dim extractedSubstring As String
            Dim startIndex, endIndex, subStringLength As Integer
            'find the index of the end of the firstString
            'file name = "Yosh Twitty - Yesterday - VB1_CVG1", extraction should start at index 14 (the start of title)
            '                                                                           ^
            startIndex = GetIndexOfEndOfSubstring(firstString, stringToSearch)
            'find the index of the start of the secondString
            'file name = "Yosh Twitty - Yesterday- VB1_CVG1", extraction should end at index 23 (the start of disk length
            '                                                                  ^
            endIndex = stringToSearch.IndexOf(secondString, startIndex)
            ' If secondString occurs only before startIndex, endIndex is -1 and the length
            ' negative, so Substring throws; e.g. ' - ' and '_' in 'A_B - C' give startIndex 6,
            ' endIndex -1, length -7.
            subStringLength = endIndex - startIndex
            Try
                extractedSubstring = stringToSearch.Substring(startIndex, subStringLength)
            Catch argEx As ArgumentOutOfRangeException
                ' The rethrown exception carries all three strings in its message and keeps the
                ' original as InnerException.
                Throw New ArgumentOutOfRangeException(String.Format("An error occured while attempting to extract data.  (firstString = '{0}', secondString = '{1}', stringToSearch = '{2}')", firstString, secondString, stringToSearch), argEx)
            End Try
            Return extractedSubstring
        End Function
        ''' <summary>
        ''' Walks every mask entry in order: entries starting with '{' are replaced by the matching
        ''' song value, any other entry is copied literally, and an unrecognised '{' entry adds
        ''' nothing. The assembled text is then stripped of characters not allowed in file names.
        ''' </summary>
        Private Function GetFileNameFromFileNameMask(ByVal fileNameMask As FileNameMask) As String
            Dim fileName As System.Text.StringBuilder = New System.Text.StringBuilder()
            Dim inputFileNameMaskAllElements As List(Of String) = fileNameMask.ToListOfAllElements()
            Do While inputFileNameMaskAllElements.Count > 0
                If inputFileNameMaskAllElements(0).StartsWith("{") Then
                    Select Case inputFileNameMaskAllElements(0)
                        Case FileNameMask.TrackNumberElement
                            ' Track is padded to two digits, e.g. 7 gives '07' while 123 stays
                            ' '123'.
                            fileName.Append(Me._ProcessedSong.Track.ToString("00"))
                        Case FileNameMask.ArtistElement
                            fileName.Append(Me._ProcessedSong.Artist)
                        Case FileNameMask.TitleElement
                            fileName.Append(Me._ProcessedSong.Title)
                        Case FileNameMask.AlbumElement
                            fileName.Append(Me._ProcessedSong.Album)
                        Case FileNameMask.DiscElement
                            fileName.Append(Me._ProcessedSong.DiscNumber)
                    End Select
                Else
                    'Delimiters are treated differently and do not need to be replaced with data.
                    fileName.Append(inputFileNameMaskAllElements(0))
                End If
                inputFileNameMaskAllElements.RemoveAt(0)
            Loop
            Return PreProcessedSongFile.GetValidFileName(fileName.ToString())
        End Function
        ''' <summary>
        ''' Removes every character from Path.GetInvalidFileNameChars, including both slashes and
        ''' ':', so 'Rock/Pop: Live' becomes 'RockPop Live'; separators in the output mask are
        ''' removed too, leaving a bare file name.
        ''' </summary>
        Public Shared Function GetValidFileName(ByVal fileName As String) As String
            Dim fileNameSb As StringBuilder = New StringBuilder(fileName)
            Dim invalidChars As Char() = System.IO.Path.GetInvalidFileNameChars()
            For Each ch As Char In invalidChars
                'if we find this character.
                If fileNameSb.ToString().Contains(ch) Then
                    'remove it from the file name and continue
                    fileNameSb.Replace(ch.ToString(), String.Empty)
                End If
            Next
            Return fileNameSb.ToString()
        End Function
        ''' <summary>
        ''' Returns False at once when delimiter problems are ignored. Otherwise it tests only the
        ''' values whose placeholders appear in the output mask, each against every output
        ''' delimiter, and returns True if any of them would contain one.
        ''' </summary>
        Private Function SongElementsContainAnyDelimeters() As Boolean
            If _IgnoreDelimeterProblems Then Return False
            'Delimeters *are* the problem here 
            Dim outputFileNameMaskElements As List(Of String) = _OutputFileNameMask.ToListOfMaskElements()
            Dim containsDelimeter As Boolean = False
            For Each element As String In outputFileNameMaskElements
                Select Case element
                    Case FileNameMask.ArtistElement
                        If SongElementContainsAnyDelimeter(Me._ProcessedSong.Artist) Then containsDelimeter = True
                        Exit Select
                    Case FileNameMask.TitleElement
                        If SongElementContainsAnyDelimeter(Me._ProcessedSong.Title) Then containsDelimeter = True
                        Exit Select
                    Case FileNameMask.TrackNumberElement
                        ' Track is tested in the same two-digit form GetFileNameFromFileNameMask
                        ' writes, so an output delimiter made of digits can match it.
                        If Me.SongElementContainsAnyDelimeter(Me._ProcessedSong.Track.ToString("00")) Then containsDelimeter = True
                        Exit Select
                    Case FileNameMask.AlbumElement
                        If SongElementContainsAnyDelimeter(Me._ProcessedSong.Album) Then containsDelimeter = True
                        Exit Select
                    Case FileNameMask.DiscElement
                        If SongElementContainsAnyDelimeter(Me._ProcessedSong.DiscNumber) Then containsDelimeter = True
                        Exit Select
                End Select
            Next
            Return containsDelimeter
        End Function
        ''' <summary>
        ''' True as soon as the value contains one output delimiter, e.g. title 'Tune - Live' with
        ''' delimiter ' - '.
        ''' </summary>
        Private Function SongElementContainsAnyDelimeter(ByVal songElement As String) As Boolean

            'Delimeters *are* the problem here 
            Dim outputFileNameMaskNonElements As List(Of String) = _OutputFileNameMask.ToListOfNonMaskElements()
            Dim containsDelimeter As Boolean = False
            ' Empty delimiters are passed over because every string contains the empty string,
            ' which would flag every value.
            For Each outputNonElement As String In outputFileNameMaskNonElements
                'if the current output file name element (could be song title, song artist, etc) 
                'contains ANY delimeters from the output name mask, return TRUE.
                If outputNonElement IsNot String.Empty AndAlso songElement.Contains(outputNonElement) Then
                    containsDelimeter = True
                    Exit For
                End If
            Next
            Return containsDelimeter
        End Function


#End Region
    End Class

End Namespace
