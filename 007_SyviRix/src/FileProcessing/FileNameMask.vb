Namespace FileProcessing

    ''' <summary>
    ''' Represents a file name mask.
    ''' </summary>
    ''' <remarks>This class inherits from Object.</remarks>
    <CLSCompliant(True)> _
    Public Class FileNameMask

#Region " fields "

        ''' <summary>
        ''' Holds the mask for this instance; it is written only by SetFileNameMask after
        ''' validation, and the constructor goes through that method, so every instance holds a mask
        ''' that ValidateFileNameMask returned Valid for.
        ''' </summary>
        Private fileNameMaskValue As String

        ' variables for each of the mask elements
        ' Note: the Ignore mask element is not a data element
        Private Shared ReadOnly DISC_ELEMENT As String = "{Disc}"
        Private Shared ReadOnly ALBUM_ELEMENT As String = "{Album}"
        Private Shared ReadOnly TRACK_NUMBER_ELEMENT As String = "{TrackNumber}"
        Private Shared ReadOnly ARTIST_ELEMENT As String = "{Artist}"
        Private Shared ReadOnly TITLE_ELEMENT As String = "{Title}"
        ''' <summary>
        ''' Accepted as a valid mask element, but skipped by the duplicate check in
        ''' ValidateFileNameMask, so a mask may hold it more than once, e.g. "{Ignore} - {Ignore} -
        ''' {Title}".
        ''' </summary>
        Private Shared ReadOnly IGNORE_ELEMENT As String = "{Ignore}"

        ' List of those characters that are invalid for file names.
        ' From: http://msdn.microsoft.com/en-us/library/system.io.fileinfo.name(VS.80).aspx):
        ' "Note  The file name format must follow the 8.3 naming convention (the file name
        ' must not be over eight characters and the file extension must not be over
        ' three characters); otherwise, the value of the Name property will be in the
        ' 8.3 format rather than the long file name format."
        Private Shared s_invalidFileNameChars() As Char = {"\"c, "/"c, ":"c, "?"c, "*"c, "<"c, ">"c, "|"c, """"c}

#End Region

#Region " properties "

        ''' <summary>
        ''' Represents a Disc mask element.
        ''' </summary>
        Public Shared ReadOnly Property DiscElement() As String
            Get
                Return FileNameMask.DISC_ELEMENT
            End Get
        End Property

        ''' <summary>
        ''' Represents an Album mask element.
        ''' </summary>
        Public Shared ReadOnly Property AlbumElement() As String
            Get
                Return FileNameMask.ALBUM_ELEMENT
            End Get
        End Property

        ''' <summary>
        ''' Represents a Track Number mask element.
        ''' </summary>
        Public Shared ReadOnly Property TrackNumberElement() As String
            Get
                Return FileNameMask.TRACK_NUMBER_ELEMENT
            End Get
        End Property

        ''' <summary>
        ''' Represents an Artist mask element.
        ''' </summary>
        Public Shared ReadOnly Property ArtistElement() As String
            Get
                Return FileNameMask.ARTIST_ELEMENT
            End Get
        End Property

        ''' <summary>
        ''' Represents a Title mask element.
        ''' </summary>
        Public Shared ReadOnly Property TitleElement() As String
            Get
                Return FileNameMask.TITLE_ELEMENT
            End Get
        End Property

        ''' <summary>
        ''' Represents an Ignore mask element.
        ''' </summary>
        Public Shared ReadOnly Property IgnoreElement() As String
            Get
                Return FileNameMask.IGNORE_ELEMENT
            End Get

        End Property

        ''' <summary>
        ''' A list of the values of the valid mask elements. ({Disc}, {Album}, {TrackNumber}, {Artist}, {Title}, {Ignore})
        ''' </summary>
        Public Shared ReadOnly Property ValidMaskElements() As List(Of String)
            Get
                ' A new list is built on every call, so a caller that changes the returned list
                ' does not affect later calls or ValidateFileNameMask, which reads this property
                ' for its duplicate check.
                Dim list As New List(Of String)
                list.Add(FileNameMask.DiscElement)
                list.Add(FileNameMask.AlbumElement)
                list.Add(FileNameMask.TrackNumberElement)
                list.Add(FileNameMask.ArtistElement)
                list.Add(FileNameMask.TitleElement)
                list.Add(FileNameMask.IgnoreElement)
                Return list
            End Get
        End Property

        ''' <summary>
        ''' file name masks for the most common track file naming patterns
        ''' </summary>
        Public Shared ReadOnly Property CommonFileNameMasks() As List(Of String)
            Get
                ' Each entry is built with String.Format, putting the element strings into literal
                ' separator text; the braces inside the arguments are not parsed as format items,
                ' so the first entry becomes "{Album} - {TrackNumber} {Artist} - {Title}". A new
                ' list is returned on every call.
                Dim list As New List(Of String)

                ' default
                ' "{0} - {1} {2} - {3}" (also tested for "{Album} - {TrackNumber} - {Artist} - {Title}")
                list.Add(String.Format("{0} - {1} {2} - {3}", _
                                       FileNameMask.ALBUM_ELEMENT, _
                                       FileNameMask.TRACK_NUMBER_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT))
                ' "{0} - {1} {2}  {3}" (also tested for "{Album} - {TrackNumber} - {Artist}    {Title}")
                list.Add(String.Format("{0} - {1} {2}  {3}", _
                                       FileNameMask.ALBUM_ELEMENT, _
                                       FileNameMask.TRACK_NUMBER_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT))

                ' "{0}_-_{1}_-_{2}_-_{3}_-_{4}"
                list.Add(String.Format("{0}_-_{1}_-_{2}_-_{3}_-_{4}", _
                                      FileNameMask.IGNORE_ELEMENT, _
                                      FileNameMask.TRACK_NUMBER_ELEMENT, _
                                      FileNameMask.ARTIST_ELEMENT, _
                                      FileNameMask.TITLE_ELEMENT, _
                                      FileNameMask.ALBUM_ELEMENT))
                ' "{0} - {1} - {2} - {3} - {4}" (also tested for "{ignore} - {TrackNumber} - {Artist} - {Title} - {Album}")
                list.Add(String.Format("{0} - {1} - {2} - {3} - {4}", _
                                       FileNameMask.IGNORE_ELEMENT, _
                                       FileNameMask.TRACK_NUMBER_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT, _
                                       FileNameMask.ALBUM_ELEMENT))

                ' "{0}_-_{1}_-_{2}_-_{3}" (from Nia Kane - 02 - Living Like You're Not In Love.cdg) '3xCDG
                list.Add(String.Format("{0}_-_{1}_-_{2}_-_{3}", _
                                       FileNameMask.IGNORE_ELEMENT, _
                                       FileNameMask.TRACK_NUMBER_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT))
                ' "{0} - {1} - {2} - {3}" (from Simply The Best (Tina Turner)/251.cdg)
                list.Add(String.Format("{0} - {1} - {2} - {3}", _
                                       FileNameMask.IGNORE_ELEMENT, _
                                       FileNameMask.TRACK_NUMBER_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT))

                ' "{0} - {1} - {2}-{3}"
                list.Add(String.Format("{0} - {1} - {2}-{3}", _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT, _
                                       FileNameMask.ALBUM_ELEMENT, _
                                       FileNameMask.TRACK_NUMBER_ELEMENT))

                'Single character separators.
                ' "{0}___{1}___{2}" (also tested for "{TrackNumber}___{Artist}___{Title}")
                list.Add(String.Format("{0}___{1}___{2}", _
                                      FileNameMask.TRACK_NUMBER_ELEMENT, _
                                      FileNameMask.ARTIST_ELEMENT, _
                                      FileNameMask.TITLE_ELEMENT))

                ' "{0} - {1} - {2}" Single character separator (also tested for "{Album} - {Artist} - {Title}")
                list.Add(String.Format("{0} - {1} - {2}", _
                                       FileNameMask.ALBUM_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT))

                ' "{0} - {1} - {2}" Single character separator (also tested for "{Album} - {Title} - {Artist}")
                list.Add(String.Format("{0} - {1} - {2}", _
                                       FileNameMask.ALBUM_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT, _
                                       FileNameMask.ARTIST_ELEMENT))

                ' "{0} - {1} - {2}" (also tested for "{TrackNumber} - {Artist} - {Title}")
                list.Add(String.Format("{0} - {1} - {2}", _
                                      FileNameMask.TRACK_NUMBER_ELEMENT, _
                                      FileNameMask.ARTIST_ELEMENT, _
                                      FileNameMask.TITLE_ELEMENT))
                ' "{0} - {1} - {2}" Single character separator
                list.Add(String.Format("{0} - {1} - {2}", _
                                      FileNameMask.TRACK_NUMBER_ELEMENT, _
                                      FileNameMask.TITLE_ELEMENT, _
                                      FileNameMask.ARTIST_ELEMENT))

                ' "{0} - {1}" Single character separator for "Artist - Title.<extension>".
                list.Add(String.Format("{0} - {1}", _
                                       FileNameMask.ARTIST_ELEMENT, _
                                       FileNameMask.TITLE_ELEMENT))

                ' "{0}".
                list.Add(String.Format("{0}", FileNameMask.TITLE_ELEMENT))
                Return list
            End Get
        End Property

#End Region

#Region " constructors "

        ''' <summary>
        ''' Create a File Name Mask.
        ''' </summary>
        ''' <param name="fileNameMask">Mask for the name of the file name.</param>
        Public Sub New(ByVal fileNameMask As String)
            ' Delegates to SetFileNameMask, so a mask that does not validate makes the constructor
            ' throw ArgumentException and no instance is created.
            SetFileNameMask(fileNameMask)
        End Sub

#End Region

#Region " public methods "

        ''' <summary>
        ''' Splits the mask into text pieces and braced elements in mask order. Text pieces, even
        ''' empty ones, alternate with elements: "{Artist} - {Title}" gives "", "{Artist}", " - ",
        ''' "{Title}", "", and two elements next to each other get an empty piece between them.
        ''' </summary>
        Public Function ToListOfAllElements() As List(Of String)
            Dim list As New List(Of String)
            Dim maskString As String = Me.fileNameMaskValue
            Dim startIndex As Integer = 0
            Dim length As Integer = 0

            ' startIndex marks where the current piece began and length counts its characters so
            ' far. A '{' closes the text piece before it and starts an element; a '}' closes the
            ' element, counting itself through the length + 1.
            For i As Integer = 0 To maskString.Length - 1
                Select Case maskString.Chars(i)
                    Case "{"c
                        list.Add(maskString.Substring(startIndex, length))
                        startIndex = i
                        length = 1
                    Case "}"c
                        ' Tracing "{Title}.cdg": the '}' at index 6 adds Substring(0, 7) =
                        ' "{Title}" and moves startIndex to 7, so ".cdg" is collected by the Case
                        ' Else branch.
                        list.Add(maskString.Substring(startIndex, length + 1))
                        startIndex = i + 1
                        length = 0
                    Case Else
                        length += 1
                End Select
            Next

            ' startIndex is at most i + 1 for the last index, which equals the length of the mask,
            ' so the final text piece is always added, as an empty string when the mask ends with
            ' an element.
            If startIndex <= maskString.Length Then
                list.Add(maskString.Substring(startIndex, length))
            End If

            Return list

        End Function

        ''' <summary>
        ''' Returns a list of the elements in the file name mask.
        ''' </summary>
        Public Function ToListOfMaskElements() As List(Of String)
            ' Uses the same parser that validation uses, so the elements match the ones
            ' ValidateFileNameMask checked, in mask order and with repeats kept.
            Return GetMaskElements(Me.fileNameMaskValue)
        End Function

        ''' <summary>
        ''' Returns a list of the group delimiters in the file name mask.
        ''' </summary>
        Public Function ToListOfNonMaskElements() As List(Of String)
            ' Gives the text around the elements: one entry before each element plus the text
            ' after the last one, so a mask whose braces pair up yields one more entry than
            ' ToListOfMaskElements.
            Dim list As New List(Of String)
            Dim leftIndex As Integer
            Dim rightIndex As Integer
            Dim maskString As String = Me.fileNameMaskValue

            ' rightIndex starts at 0, the Integer default, so the loop always runs at least once.
            ' It ends after the pass that finds no '{' or no '}' left in the remaining text.
            While Not rightIndex = -1
                leftIndex = maskString.IndexOf("{")
                rightIndex = maskString.IndexOf("}")
                ' The mask, or the rest of it, begins with an element, so the text before it is
                ' empty. The element is then cut away through its closing brace.
                If leftIndex = 0 Then
                    list.Add(String.Empty)
                    maskString = maskString.Substring(rightIndex + 1)
                ElseIf Not leftIndex = -1 Then
                    list.Add(maskString.Substring(0, leftIndex))
                    maskString = maskString.Substring(rightIndex + 1)
                ElseIf leftIndex = -1 Then
                    list.Add(maskString)
                    rightIndex = -1
                End If
            End While

            Return list
        End Function

        ''' <summary>
        ''' Returns the mask exactly as it was set, with its placeholders in place.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.fileNameMaskValue
        End Function

        ''' <summary>
        ''' ValidateFileNameMask reports only one of these even when several problems are present.
        ''' It checks in this order: zero elements, duplicates, invalid characters, then invalid
        ''' mask elements.
        ''' </summary>
        Public Enum FileNameMaskValidationResult
            Valid
            IsNullOrEmpty
            ContainsZeroElements
            ContainsInvalidCharacters
            ContainsInvalidMaskElements
            ContainsDuplicateMaskElements
        End Enum

        ''' <summary>
        ''' Sets the file name mask if the mask is valid, otherwise throws an exception.
        ''' </summary>
        ''' <param name="fileNameMask">the proposed file name mask</param>
        Public Sub SetFileNameMask(ByVal fileNameMask As String)
            ' The exception drops the reason for the failure, and fileNameMaskValue keeps its
            ' earlier value. A caller that needs the reason can call ValidateFileNameMask first.
            If Not ValidateFileNameMask(fileNameMask) = FileNameMaskValidationResult.Valid Then
                Throw New ArgumentException("File Name Mask is not valid.")
            Else
                Me.fileNameMaskValue = fileNameMask
            End If
        End Sub

        ''' <summary>
        ''' Validate the passed in value as a file name mask. Valid file name masks are not empty or null, 
        ''' do not contain reserved characters, have no empty mask elements and do not contains duplicate
        ''' mask elements. The order of the mask elements is non-validated.
        ''' </summary>
        ''' <param name="fileNameMask">The proposed file name mask</param>
        ''' <returns>Valid if the proposed file name mask is valid, else the reason why it is not valid.</returns>
        ''' <remarks>From: http://msdn.microsoft.com/en-us/library/system.io.fileinfo.name(VS.80).aspx):
        ''' "Note  The file name format must follow the 8.3 naming convention (the file name
        ''' must not be over eight characters and the file extension must not be over
        ''' three characters); otherwise, the value of the Name property will be in the
        ''' 8.3 format rather than the long file name format."</remarks>
        Public Shared Function ValidateFileNameMask(ByVal fileNameMask As String) As FileNameMaskValidationResult

            Dim value As String
            Dim invalidMaskElements As Boolean = False
            Dim hasElements As Boolean = False
            Dim hasDuplicates As Boolean = False
            Dim hasInvalidCharacters As Boolean = False

            ' Must come first: GetListOfInvalidCharacters and GetListOfInvalidMaskElements throw
            ' ArgumentException on null or empty input, and this check makes this function return
            ' a result for those inputs.
            If fileNameMask Is Nothing OrElse fileNameMask = String.Empty Then
                Return FileNameMaskValidationResult.IsNullOrEmpty
            End If

            ' Braces are not in the invalid character array, so the placeholders themselves never
            ' count as invalid characters.
            If GetListOfInvalidCharacters(fileNameMask).Count > 0 Then
                hasInvalidCharacters = True
            End If

            ' GetMaskElements can throw ArgumentException for some brace orders, e.g. "a}b{c}";
            ' such a mask is reported as a result value instead of passing the exception on.
            Dim elements As List(Of String)
            Try
                elements = GetMaskElements(fileNameMask)
            Catch ex As ArgumentException
                If hasInvalidCharacters Then
                    Return FileNameMaskValidationResult.ContainsInvalidCharacters
                End If
                Return FileNameMaskValidationResult.ContainsInvalidMaskElements
            End Try

            ' Any braced text that is not exactly one of the six element strings counts as
            ' invalid. List.Contains compares strings by default equality, so case matters and
            ' "{artist}" is invalid.
            If GetListOfInvalidMaskElements(fileNameMask).Count > 0 Then
                invalidMaskElements = True
            End If

            ' Counts any braced text, valid or not, so "{Foo}" has elements and is reported later
            ' as ContainsInvalidMaskElements. A mask with no braces, such as "song", gives
            ' ContainsZeroElements.
            If elements.Count >= 1 Then
                hasElements = True
            End If

            ' A value occurs more than once exactly when its first and last positions in the list
            ' differ. Only the five data elements are checked, so repeated invalid elements are
            ' reported as invalid elements, not as duplicates.
            For Each value In ValidMaskElements
                If value <> IgnoreElement Then
                    If elements.IndexOf(value) <> elements.LastIndexOf(value) Then
                        hasDuplicates = True
                    End If
                End If
            Next

            ' The checks below set the priority when several flags are true. For example,
            ' "{Title}{Title}:" has a duplicate and an invalid ':' but returns
            ' ContainsDuplicateMaskElements.
            If hasInvalidCharacters Or invalidMaskElements Or Not hasElements Or hasDuplicates Then
                If Not hasElements Then
                    Return FileNameMaskValidationResult.ContainsZeroElements
                End If
                If hasDuplicates Then
                    Return FileNameMaskValidationResult.ContainsDuplicateMaskElements
                End If
                If hasInvalidCharacters Then
                    Return FileNameMaskValidationResult.ContainsInvalidCharacters
                End If
                If invalidMaskElements Then
                    Return FileNameMaskValidationResult.ContainsInvalidMaskElements
                End If
            Else
                Return FileNameMaskValidationResult.Valid
            End If

        End Function

        ''' <summary>
        ''' See if the fileNameMask contains any invalid characters. If it does, add the invalid character to a list and return the list.
        ''' </summary>
        ''' <param name="fileNameMask">The proposed file name mask to be tested.</param>
        ''' <returns>A list of the invalid characters that are in the file name mask</returns>
        ''' <remarks>The list is in the order of the characters in the static invalid character array.</remarks>
        Public Shared Function GetListOfInvalidCharacters(ByVal fileNameMask As String) As List(Of Char)
            Dim invalidChar As Char
            Dim list As New List(Of Char)

            ' Rejects null and empty input with an exception, so callers that may pass either must
            ' check first, as ValidateFileNameMask does.
            If fileNameMask Is Nothing OrElse fileNameMask = String.Empty Then
                Throw New ArgumentException("File name mask can not be null or empty.")
            End If

            ' Loops over the invalid character array, not over the mask, so each character appears
            ' at most once however often it occurs. "a?b:c?" gives ':' then '?', in array order.
            For Each invalidChar In s_invalidFileNameChars
                If fileNameMask.Contains(invalidChar) Then
                    list.Add(invalidChar)
                End If
            Next

            Return list
        End Function

        ''' <summary>
        ''' Checks to see if the file name mask contains any mask elements that are invalid in the Mask pattern.
        ''' </summary>
        ''' <param name="fileNameMask">The proposed file name mask to be tested.</param>
        ''' <returns>A list of maskElements in the file name mask that are invalid.</returns>
        ''' <remarks>List is in the ordered as they occur in the file name mask.</remarks>
        Public Shared Function GetListOfInvalidMaskElements(ByVal fileNameMask As String) As List(Of String)
            ' Unlike GetListOfInvalidCharacters, this list keeps every occurrence, so an invalid
            ' element that appears twice is listed twice, in mask order.
            Dim maskElement As String
            Dim list As New List(Of String)

            If fileNameMask Is Nothing OrElse fileNameMask = String.Empty Then
                Throw New ArgumentException("File name mask can not be null or empty.")
            End If

            Dim elements As List(Of String) = GetMaskElements(fileNameMask)
            For Each maskElement In elements
                ' ValidMaskElements builds a new list on each access, so this check creates a list
                ' for every element in the mask.
                If Not ValidMaskElements.Contains(maskElement) Then
                    list.Add(maskElement)
                End If
            Next
            Return list
        End Function
#End Region

#Region " private methods "

        ''' <summary>
        ''' Returns a list of the elements in the file name mask.
        ''' </summary>
        Private Shared Function GetMaskElements(ByVal fileNameMask As String) As List(Of String)
            ' Finds braced elements by taking the first '{' and the first '}' in the remaining
            ' text, keeping the text between them with both braces included, then cutting the text
            ' through that '}'. Text outside the braces is dropped, and the loop stops once either
            ' brace is missing.
            Dim leftIndex As Integer
            Dim rightIndex As Integer
            Dim maskString As String = fileNameMask
            Dim list As New List(Of String)

            ' Get the mask elements.
            While Not rightIndex = -1 And Not leftIndex = -1
                leftIndex = maskString.IndexOf("{")
                rightIndex = maskString.IndexOf("}")
                If Not leftIndex = -1 And Not rightIndex = -1 Then
                    ' With nested braces the first '{' is kept: "{Ar{tist}" gives leftIndex 0 and
                    ' rightIndex 8, so the whole "{Ar{tist}" is one element, and
                    ' ValidateFileNameMask then reports it as invalid.
                    Dim length As Integer = rightIndex - leftIndex + 1
                    ' The length is negative only when rightIndex is at least two less than
                    ' leftIndex. For "a}b{c}", leftIndex is 3 and rightIndex is 1, which gives -1,
                    ' so the method throws before Substring does.
                    If length < 0 Then
                        Throw New ArgumentException(String.Format("{0}{1}{0} is not a valid file name mask", _
                                                                  """"c, fileNameMask), _
                                                    "fileNameMask")
                    End If
                    list.Add(maskString.Substring(leftIndex, length))
                    ' Cutting through the closing brace moves the search past this element, so the
                    ' next IndexOf calls find the next pair and each element is returned once.
                    maskString = maskString.Substring(rightIndex + 1)
                End If
            End While

            Return list
        End Function

#End Region

    End Class

End Namespace
