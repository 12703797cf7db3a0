Imports SyviRix.ValbeTro.Data
Imports System.Data
Imports System.Text

''' <summary>
''' Every transform is a shared function that takes a string and returns a new one. The instance
''' members apply the same functions to StringToParse. The catalogue-wide functions pass one of
''' these functions as a TextProcessingMethod to a single shared BackgroundWorker, which applies
''' it to each song's artist name and title.
''' </summary>
Public Class TextProcessor
  Implements IDisposable

#Region " TextProcessingMethod Declaration "

  ''' <summary>
  ''' One signature for all string-to-string transforms, so a single loop in PerformTextProcessing
  ''' can apply whichever one a catalogue job picked.
  ''' </summary>
  Private Delegate Function TextProcessingMethod(ByVal theStringToParse As String) As String
  
#End Region

#Region " Private Members "

  ''' <summary>
  ''' Stays Nothing when the parameterless constructor is used, so StringToParse must be assigned
  ''' before any instance method reads it.
  ''' </summary>
  Private _StringToParse As StringBuilder

  ''' <summary>
  ''' Articles are compared in lower case by GetStringWithArticleAtEnd and EndsWithArticle, so
  ''' every entry must be lower case. The setter enforces this.
  ''' </summary>
  Private Shared _Articles As String() = {"a", "an", "the"}

  ''' <summary>
  ''' Holds the same entries as _Articles, kept as a list so lookups can use Contains. Both are
  ''' replaced together by the Articles setter.
  ''' </summary>
  Private Shared _ArticlesList As New List(Of String)(_Articles)

  ''' <summary>
  ''' A word found here, compared in lower case, stays lower case in title case unless it is the
  ''' first or last word.
  ''' </summary>
  Private Shared _WordsNotToCapitalize As String() = {"a", "an", "the", "and", "but", "or", "nor", "as", "at", "by", "for", _
                                                      "in", "of", "on", "o'", "n'", "mid", "off", "via", "re", "from", _
                                                      "into", "onto", "with"}

  Private Shared _WordsNotToCapitalizeList As New List(Of String)(_WordsNotToCapitalize)

  ''' <summary>
  ''' GetCapitalizedWord matches these against the upper-cased word, so entries must be upper
  ''' case, e.g. "inxs" becomes "INXS".
  ''' </summary>
  Private Shared _WordsToAlwaysCapitalize As String() = {"I", "II", "III", "IV", "V", "VI", "VII", "VIII", "IX", "X", "XL", "XXL", _
                                                         "ABC", "AC", "BJ", "DC", "DJ", "EMF", "JC", "INXS", "ID", "KT", "LL", _
                                                         "MC", "OOO", "PTA", "USA", "USSR", "TV", "TLC", "YMCA", "XXX", "ZZ"}

  Private Shared _WordsToAlwaysCapitalizeList As New List(Of String)(_WordsToAlwaysCapitalize)

  ''' <summary>
  ''' The first of these characters that appears before the last character splits a title into a
  ''' main part and a subtitle. "(" is the only one treated as a pair with ")".
  ''' </summary>
  Private Shared _SubTitleSignals As Char() = {"("c, "!"c, "?"c, ":"c, "&"c, ControlChars.Quote}

  ''' <summary>
  ''' A word starting with one of these keeps the prefix in this form and capitalizes the next
  ''' letter, e.g. "mcdonald" becomes "McDonald" and "o'brien" becomes "O'Brien".
  ''' </summary>
  Private Shared _CapitalizationExceptionPrefixes As String() = {"Mc", "O'", "N'", "D'"}

  ''' <summary>
  ''' Built on first use by the WordDelimiters property.
  ''' </summary>
  Private Shared _WordDelimiters As List(Of Char)
                                                      
  ''' <summary>
  ''' Only one catalogue-wide job can run at a time because every job shares this worker.
  ''' WithEvents is what wires up the DoWork and RunWorkerCompleted handlers further down.
  ''' </summary>
  Private Shared WithEvents _TextProcessorBackgroundWorker As New System.ComponentModel.BackgroundWorker()

  ''' <summary>
  ''' The song book of the running job and the copy that its worker changes. The songs are bound to
  ''' the main form's grids, so only the UI thread may change them: RunWorkerCompleted merges the
  ''' copy's songs back.
  ''' </summary>
  Private Shared _SongBookData, _ProcessedSongBookData As SongBookDBDataSet

#End Region

#Region " Constructors "

  Public Sub New()

  End Sub

  Public Sub New(ByVal theStringToParse As String)
    ' Runs the parameterless constructor of this class before storing the text.
    MyClass.New()
    Me.StringToParse = theStringToParse
  End Sub

#End Region

#Region " Public Properties "

  Public Property StringToParse() As String
    Get
      ' Throws a NullReferenceException if no text was ever assigned.
      Return _StringToParse.ToString
    End Get
    Set(ByVal value As String)
      ' Stores a new builder holding a copy of the given text, replacing whatever was there.
      _StringToParse = New StringBuilder(value)
    End Set
  End Property

  Public Shared Property Articles() As String()
    Get
      Return _Articles
    End Get
    Set(ByVal value As String())

      ' Empty or missing arrays are rejected, so the article list is never empty.
      If value Is Nothing Then
        Throw New ArgumentNullException("value")
      ElseIf value.Length = 0 Then
        Throw New ArgumentException("length of array must be greater than zero.", "value")
      End If

      Dim tempList As New List(Of String)()

      For Each articleText As String In value
        ' Lower-cased to match the lower-case comparisons described on _Articles.
        tempList.Add(articleText.ToLower())
      Next

      _Articles = tempList.ToArray
      ' The list is rebuilt from the new array so both views hold the same words.
      _ArticlesList = New List(Of String)(_Articles)

    End Set
  End Property

  Public Shared ReadOnly Property ArticlesList() As List(Of String)
    Get
      ' Returns the live list used for lookups. Adding to it changes matching, but the Articles
      ' array does not change.
      Return _ArticlesList
    End Get

  End Property

  Public Shared Property WordsNotToCapitalize() As String()
    Get
      Return _WordsNotToCapitalize
    End Get
    Set(ByVal value As String())

      If value Is Nothing Then
        Throw New ArgumentNullException("value")
      ElseIf value.Length = 0 Then
        Throw New ArgumentException("length of array must be greater than zero.", "value")
      End If

      Dim tempList As New List(Of String)()

      For Each wordNotToCapitalize As String In value
        ' Lower-cased because GetCapitalizedWord compares entries with the lower-cased word.
        tempList.Add(wordNotToCapitalize.ToLower())
      Next

      _WordsNotToCapitalize = tempList.ToArray
      _WordsNotToCapitalizeList = New List(Of String)(_WordsNotToCapitalize)

    End Set
  End Property

  Public Shared ReadOnly Property WordsNotToCapitalizeList() As List(Of String)
    Get
      Return _WordsNotToCapitalizeList
    End Get
  End Property

  Public Shared Property WordsToAlwaysCapitalize() As String()
    Get
      Return _WordsToAlwaysCapitalize
    End Get
    Set(ByVal value As String())

      If value Is Nothing Then
        Throw New ArgumentNullException("value")
      ElseIf value.Length = 0 Then
        Throw New ArgumentException("length of array must be greater than zero.", "value")
      End If

      Dim tempList As New List(Of String)()

      For Each wordToAlwaysCapitalize As String In value
        ' Upper-cased because GetCapitalizedWord compares entries with the upper-cased word.
        tempList.Add(wordToAlwaysCapitalize.ToUpper())
      Next

      _WordsToAlwaysCapitalize = tempList.ToArray
      _WordsToAlwaysCapitalizeList = New List(Of String)(_WordsToAlwaysCapitalize)

    End Set
  End Property

  Public Shared ReadOnly Property WordsToAlwaysCapitalizeList() As List(Of String)
    Get
      Return _WordsToAlwaysCapitalizeList
    End Get
  End Property

#End Region

#Region " Private Shared Properties "

  Private Shared ReadOnly Property WordDelimiters() As List(Of Char)
    Get
      ' Built once, then cached. It holds every character from 0 to 255 that is neither a
      ' control character nor a letter or digit: space, punctuation and symbols.
      If _WordDelimiters Is Nothing Then
        _WordDelimiters = New List(Of Char)()

        For counter As Integer = 0 To 255
          If Not Char.IsControl(Chr(counter)) AndAlso _
             Not Char.IsLetterOrDigit(Chr(counter)) Then
            _WordDelimiters.Add(Chr(counter))
          End If
        Next

        ' Braces are removed so a word wrapped in braces stays whole, and GetCapitalizedWord
        ' then leaves it unchanged.
        _WordDelimiters.Remove("{"c)
        _WordDelimiters.Remove("}"c)
        ' The apostrophe is not a delimiter, so "don't" and "O'Brien" each stay one word and
        ' prefix matching can see "O'".
        _WordDelimiters.Remove("'"c)
        _WordDelimiters.Remove("*"c)
        _WordDelimiters.Remove("`"c)
        
        Return _WordDelimiters
      Else
        Return _WordDelimiters
      End If

    End Get
  End Property

#End Region

#Region " Shared Public Functions "

  ''' <summary>
  ''' The comma picks the direction. "Smith, John" becomes "John Smith", and "John Smith" becomes
  ''' "Smith, John". Null or empty input gives an empty string.
  ''' </summary>
  Public Shared Function GetStringWithFirstAndLastNamesReversed(ByVal theStringToParse As String) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Return String.Empty
    ElseIf theStringToParse.Contains(",") Then
      Return GetFirstNameFirstString(theStringToParse)
    Else
      Return GetLastNameFirstString(theStringToParse)
    End If

  End Function

  Public Function GetStringWithFirstAndLastNamesReversed() As String

    Return GetStringWithFirstAndLastNamesReversed(Me.StringToParse)

  End Function

  ''' <summary>
  ''' A trailing article picks the direction. "Beatles, The" becomes "The Beatles", and "The
  ''' Beatles" becomes "Beatles, The". Text matching neither pattern comes back unchanged.
  ''' </summary>
  Public Shared Function GetStringWithArticlesReversed(ByVal theStringToParse As String) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Return String.Empty
    ElseIf EndsWithArticle(theStringToParse) Then
      Return GetStringWithArticleAtBeginning(theStringToParse)
    Else
      Return GetStringWithArticleAtEnd(theStringToParse)
    End If

  End Function

  Public Function GetStringWithArticlesReversed() As String

    Return GetStringWithArticlesReversed(Me.StringToParse)

  End Function

  ''' <summary>
  ''' Repeated calls cycle the case: all lower becomes UPPER, all upper becomes Title, and
  ''' anything else becomes lower. Text with no letters counts as all lower, so it goes to the
  ''' upper-case path and comes back unchanged.
  ''' </summary>
  Public Shared Function GetStringWithCaseToggled(ByVal theStringToParse As String) As String

    If IsAllLowerCase(theStringToParse) Then
      Return GetStringWithUpperCase(theStringToParse)
    ElseIf IsAllUppercase(theStringToParse) Then
      Return GetStringWithTitleCase(theStringToParse)
    Else
      Return GetStringWithLowerCase(theStringToParse)
    End If

  End Function

  Public Function GetStringWithCaseToggled() As String

    Return GetStringWithCaseToggled(Me.StringToParse)

  End Function

  ''' <summary>
  ''' Words are split on spaces, with empty entries dropped. For "The Rolling Stones", the first
  ''' word lower-cased is "the", which is an article, so the result is "Rolling Stones, The". Runs
  ''' of spaces collapse to single spaces in the result.
  ''' </summary>
  Public Shared Function GetStringWithArticleAtEnd(ByVal theStringToParse As String) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Return String.Empty
    End If

    Dim words As String() = theStringToParse.Split(New String() {" "}, StringSplitOptions.RemoveEmptyEntries)

    ' A single word, even "The" on its own, is returned as is, so it never becomes ", The".
    If words.Length < 2 Then
      Return theStringToParse

    ElseIf _ArticlesList.Contains(words(0).ToLower.Trim()) Then

      Dim tempString As New StringBuilder()

      For counter As Integer = 1 To words.Length - 1
        tempString.Append(words(counter))

        If counter < words.Length - 1 Then
          tempString.Append(" ")
        End If

      Next

      tempString.Append(", ")
      tempString.Append(words(0).Trim())

      Return tempString.ToString()
    Else
      Return theStringToParse

    End If

  End Function

  ''' <summary>
  ''' Changes the text only when it has a comma and ends with an article.
  ''' </summary>
  Public Shared Function GetStringWithArticleAtBeginning(ByVal theStringToParse As String) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then

      Return String.Empty

    ElseIf theStringToParse.Contains(",") = False OrElse _
       EndsWithArticle(theStringToParse) = False Then

      Return theStringToParse

    Else

      ' For "Beatles, The" the parts are "Beatles" and " The". The trimmed last part goes first,
      ' giving "The Beatles".
      Dim stringParts As String() = theStringToParse.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)

      Dim tempString As New StringBuilder(stringParts(stringParts.Length - 1).Trim())
      tempString.Append(" ")

      ' The earlier parts are rejoined with commas. They are not trimmed, so "Earth, Wind, The"
      ' becomes "The Earth, Wind" with its original spacing.
      For counter As Integer = 0 To stringParts.Length - 2
        tempString.Append(stringParts(counter))
        If Not counter.Equals(stringParts.Length - 2) Then
          tempString.Append(","c)
        End If
      Next

      Return tempString.ToString

    End If

  End Function

  ''' <summary>
  ''' Moves the last word to the front, followed by a comma. "Elton John" becomes "John, Elton",
  ''' and "Harry Connick Jr" becomes "Jr, Harry Connick". A single word comes back unchanged.
  ''' </summary>
  Public Shared Function GetLastNameFirstString(ByVal theStringToParse As String) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Return String.Empty
    ElseIf theStringToParse.Contains(",") Then
      ' Input that already has a comma is refused. GetStringWithFirstAndLastNamesReversed sends
      ' such text to GetFirstNameFirstString instead.
      Throw New ArgumentException(String.Format("'{0}' should not contain a comma.", theStringToParse), "theStringToParse")
    End If

    Dim words As String() = theStringToParse.Split(New String() {" "}, StringSplitOptions.RemoveEmptyEntries)

    If words.Length < 2 Then
      Return theStringToParse

    Else

      Dim tempString As New StringBuilder()

      tempString.Append(words(words.Length - 1).Trim())
      tempString.Append(", ")

      For counter As Integer = 0 To words.Length - 2
        tempString.Append(words(counter))
        If Not counter.Equals(words.Length - 2) Then
          tempString.Append(" ")
        End If
      Next

      Return tempString.ToString

    End If

  End Function

  ''' <summary>
  ''' Unlike its sibling, null or empty input throws here instead of giving an empty string.
  ''' </summary>
  Public Shared Function GetFirstNameFirstString(ByVal theStringToParse As String) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Throw New ArgumentNullException("theStringToParse")
    ElseIf theStringToParse.Contains(",") = False Then
      Throw New ArgumentException(String.Format("'{0}' does not contain a comma which is required.", theStringToParse), "theStringToParse")
    Else
      ' The split is capped at two parts, so only the first comma divides the text. "Smith,
      ' John" gives "Smith" and " John", which GetReversedString turns into "John Smith". Text
      ' like ",John" leaves one part, and GetReversedString then throws.
      Dim names As String() = theStringToParse.Split(New Char() {","c}, 2, StringSplitOptions.RemoveEmptyEntries)

      Return GetReversedString(names)

    End If

  End Function

  Public Shared Function GetStringWithUpperCase(ByVal theStringToParse As String) As String

    Return theStringToParse.ToUpper

  End Function

  Public Shared Function GetStringWithLowerCase(ByVal theStringToParse As String) As String

    Return theStringToParse.ToLower

  End Function

  Public Shared Function GetStringWithTitleCase(ByVal theStringToParse As String) As String

    ' Worked example for "hey jude (live version)". The subtitle text is "live version", and
    ' with its delimiters it is "(live version)" at index 9. The main part "hey jude " is
    ' title-cased to "Hey Jude ". The template "({SubTitle})" is filled with "Live Version" and
    ' inserted at index 9, giving "Hey Jude (Live Version)".
    If HasSubTitle(theStringToParse) Then
      Dim subtitleText As String = GetSubTitle(theStringToParse)
      Dim subtitleTextWithDelimiters As String = GetSubTitleWithDelimiters(theStringToParse)
      Dim indexOfSubtitleWithDelimiters As Integer = theStringToParse.IndexOf(subtitleTextWithDelimiters)

      Dim mainTitle As String = theStringToParse.Replace(subtitleTextWithDelimiters, String.Empty)
      ' Only the inner text is swapped for a placeholder, so the delimiters and spacing around
      ' the subtitle come back unchanged.
      Dim subtitleWithDelimitersTemplate As String = subtitleTextWithDelimiters.Replace(subtitleText, "{SubTitle}")

      Dim capitalizedMainTitle As String = GetStringWithTitleCase(mainTitle)
      ' The subtitle is title-cased in its own recursive call, so its own first and last words
      ' are always capitalized.
      Dim capitalizedSubTitleWithDelimitersTemplate As String = subtitleWithDelimitersTemplate.Replace("{SubTitle}", GetStringWithTitleCase(subtitleText))

      Return capitalizedMainTitle.Insert(indexOfSubtitleWithDelimiters, capitalizedSubTitleWithDelimitersTemplate)
    Else
      ' Without a subtitle, the text is cut into words. Each word is replaced by a numbered
      ' placeholder, the words are capitalized, and the placeholders are filled back in. For
      ' "the long and winding road", the template is "{0} {1} {2} {3} {4}" and the result is
      ' "The Long and Winding Road".
      Dim words As String() = GetWords(theStringToParse)

      If words.Length = 0 Then
        ' Text with no words, such as only punctuation or single digits, comes back unchanged.
        Return theStringToParse
      Else
        Dim titleTemplate As String = GetTitleTemplate(theStringToParse, words)

        For counter As Integer = 0 To words.Length - 1

          'First and last words get capitalized regardless of exception list
          If counter = 0 Or counter = words.Length - 1 Then
            words(counter) = GetCapitalizedWord(words(counter), True)
          Else
            words(counter) = GetCapitalizedWord(words(counter))
          End If

        Next

        ' Punctuation and spacing that were not part of any word survive because they stay in
        ' the template as literal text.
        Dim capitalizedString As String = GetCapitalizedTitle(titleTemplate, words)

        Return capitalizedString
      End If

    End If

  End Function

  Public Shared Function IsAllUppercase(ByVal theStringToCheck As String) As Boolean

    ' Only letters are checked. Text with no letters returns True, and so does IsAllLowerCase.
    For Each character As Char In theStringToCheck
      If Char.IsLetter(character) AndAlso Char.IsLower(character) Then
        Return False
      End If
    Next

    Return True

  End Function

  Public Shared Function IsAllLowerCase(ByVal theStringToCheck As String) As Boolean

    For Each character As Char In theStringToCheck
      If Char.IsLetter(character) AndAlso Char.IsUpper(character) Then
        Return False
      End If
    Next

    Return True

  End Function

  Public Shared Function IsMixedCase(ByVal theStringToCheck As String) As Boolean

    ' Returns True as soon as both an upper-case and a lower-case letter have been seen. Text
    ' with no letters returns False.
    Dim hasUpper As Boolean = False
    Dim hasLower As Boolean = False

    For Each character As Char In theStringToCheck
      If Char.IsLetter(character) Then
        If Char.IsUpper(character) Then hasUpper = True
        If Char.IsLower(character) Then hasLower = True
        If hasUpper And hasLower Then Return True
      End If
    Next

    Return False

  End Function

#End Region

#Region " Shared Private Functions "

  ''' <summary>
  ''' A signal only counts when its first occurrence is before the last character. "Help!" has no
  ''' subtitle, but "Help! I Need Somebody" does.
  ''' </summary>
  Private Shared Function HasSubTitle(ByVal theStringToParse As String) As Boolean

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Return False
    Else
      For Each signal As String In _SubTitleSignals
        If theStringToParse.Contains(signal) Then
          If theStringToParse.IndexOf(signal) < theStringToParse.Length - 1 Then
            Return True
          End If
        End If
      Next
    End If

    Return False

  End Function

  Private Shared Function GetSubTitleWithDelimiters(ByVal theStringToParse As String) As String

    ' Callers only reach this after HasSubTitle returned True, so IndexOfAny finds a signal and
    ' GetCharAtPosition gets a valid index.
    Dim index As Integer = theStringToParse.IndexOfAny(_SubTitleSignals)
    Dim character As Char = GetCharAtPosition(theStringToParse, index)

    If character = "("c Then
      Return GetEnclosedSubTitleWithDelimiters(theStringToParse, "("c, ")"c)
    Else
      ' Signals other than "(" take the rest of the text, signal included. "Stop: In the Name"
      ' gives ": In the Name".
      Return theStringToParse.Substring(index)
    End If

  End Function

  Private Shared Function GetEnclosedSubTitleWithDelimiters(ByVal theStringToParse As String, ByVal startDelimiter As Char, ByVal endDelimiter As Char) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then Throw New ArgumentNullException("theStringToParse")
    If theStringToParse.Contains(startDelimiter) = False Then Throw New ArgumentException(String.Format("'{0}' is not contained within theStringToParse", startDelimiter), "startDelimiter")

    Dim startDelimiterIndex As Integer = theStringToParse.IndexOf(startDelimiter)
    ' The stored index is one past the closing delimiter, so the substring includes both
    ' delimiters.
    Dim endDelimiterIndex As Integer = theStringToParse.IndexOf(endDelimiter) + 1

    If endDelimiterIndex < startDelimiterIndex Then
      'The end delimiter is not there or the end delimiter occurs before the start delimiter
      'Return everything past and including the start delimiter.
      Return theStringToParse.Substring(startDelimiterIndex)
    Else
      ' For "(live version)" starting at 9 with ")" at 22, the end is 23 and the length is 14.
      Dim length As Integer = endDelimiterIndex - startDelimiterIndex
      Return theStringToParse.Substring(startDelimiterIndex, length)
    End If

  End Function

  Private Shared Function GetSubTitle(ByVal theStringToParse As String) As String

    Dim index As Integer = theStringToParse.IndexOfAny(_SubTitleSignals)
    Dim character As Char = GetCharAtPosition(theStringToParse, index)

    If character = "("c Then
      Return GetEnclosedSubTitle(theStringToParse, "("c, ")"c)
    Else
      ' Drops the signal itself and trims, so ": In the Name" yields "In the Name".
      Return theStringToParse.Substring(index + 1).Trim()
    End If

  End Function

  Private Shared Function GetEnclosedSubTitle(ByVal theStringToParse As String, ByVal startDelimiter As Char, ByVal endDelimiter As Char) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then Throw New ArgumentNullException("theStringToParse")
    If theStringToParse.Contains(startDelimiter) = False Then Throw New ArgumentException(String.Format("'{0}' is not contained within theStringToParse", startDelimiter), "startDelimiter")

    Dim startDelimiterIndex As Integer = theStringToParse.IndexOf(startDelimiter)
    ' The search for the closing delimiter starts just after the opening one.
    Dim endDelimiterIndex As Integer = theStringToParse.IndexOf(endDelimiter, startDelimiterIndex + 1)

    If endDelimiterIndex < startDelimiterIndex Then
      'The end delimiter is not there or the end delimiter occurs before the start delimiter
      'Return everything past the start delimiter.
      Return theStringToParse.Substring(startDelimiterIndex + 1).Trim()
    Else
      ' The length leaves out both delimiters. With "(" at 9 and ")" at 22, this takes 12
      ' characters from index 10, "live version", before trimming.
      Dim length As Integer = endDelimiterIndex - startDelimiterIndex - 1
      Return theStringToParse.Substring(startDelimiterIndex + 1, length).Trim()
    End If

  End Function

  Private Shared Function GetCharAtPosition(ByVal theStringToParse As String, ByVal position As Integer) As Char

    If String.IsNullOrEmpty(theStringToParse) = True Then Throw New ArgumentNullException("theStringToParse")
    ' Positions outside 0 to Length - 1 are rejected, including -1 from a failed IndexOfAny.
    If position < 0 OrElse position > theStringToParse.Length - 1 Then Throw New ArgumentException(String.Format("'{0}' is out of range.  Position must be within theStringToParse", position), "position")

    Return System.Convert.ToChar(theStringToParse.Substring(position, 1))

  End Function

  Private Shared Function GetCapitalizedWord(ByVal theWordToCapitalize As String, Optional ByVal alwaysCapitalize As Boolean = False) As String

    ' The order of checks matters. Placeholders stay as they are. Listed small words go lower
    ' case unless alwaysCapitalize is set. Listed acronyms go upper case. Single characters go
    ' upper case. Then prefixes are handled, and last the general rule applies.
    If String.IsNullOrEmpty(theWordToCapitalize) = True Then
      Return String.Empty
    ElseIf theWordToCapitalize.StartsWith("{") AndAlso theWordToCapitalize.EndsWith("}") Then
      Return theWordToCapitalize
    ElseIf alwaysCapitalize = False AndAlso _WordsNotToCapitalizeList.Contains(theWordToCapitalize.ToLower()) Then
      Return theWordToCapitalize.ToLower()
    ElseIf _WordsToAlwaysCapitalizeList.Contains(theWordToCapitalize.ToUpper()) Then
      Return theWordToCapitalize.ToUpper()
    ElseIf theWordToCapitalize.Length = 1 Then
      Return theWordToCapitalize.ToUpper()
    ElseIf StartsWithCapitalizationExceptionPrefix(theWordToCapitalize) Then
      Dim prefix As String = GetCapitalizationExceptionPrefix(theWordToCapitalize)

      ' A word that is only the prefix, such as "d'", returns the canonical prefix "D'", because
      ' there is no letter after it to capitalize.
      If prefix.Length = theWordToCapitalize.Length Then
        Return prefix
      Else
        ' "MCCARTNEY" gives the prefix "Mc", then "C" upper-cased and "artney" lower-cased:
        ' "McCartney".
        Return prefix & theWordToCapitalize.Substring(prefix.Length, 1).ToUpper() & theWordToCapitalize.Substring(prefix.Length + 1).ToLower()
      End If

    Else
      ' The first letter is upper-cased and every later letter is lower-cased. Non-letters are
      ' skipped, so "ROCK" becomes "Rock" and "'em" becomes "'Em".
      Dim tempString As New StringBuilder(theWordToCapitalize)
      Dim hasCapitalizedLetter As Boolean = False

      For counter As Integer = 0 To tempString.Length - 1
        If Char.IsLetter(tempString(counter)) Then
          If hasCapitalizedLetter = True OrElse counter = tempString.Length - 1 Then
            tempString(counter) = Char.ToLower(tempString(counter))
          Else
            tempString(counter) = Char.ToUpper(tempString(counter))
            hasCapitalizedLetter = True
          End If
        End If
      Next

      Return tempString.ToString()

    End If

  End Function

  Private Shared Function StartsWithCapitalizationExceptionPrefix(ByVal theWordToCapitalize As String) As Boolean

    If String.IsNullOrEmpty(theWordToCapitalize) = True Then Return False

    For Each exceptionPrefix As String In _CapitalizationExceptionPrefixes
      ' Compared in upper case, so the match ignores the word's case.
      If theWordToCapitalize.ToUpper.StartsWith(exceptionPrefix.ToUpper) Then
        Return True
      End If
    Next

    Return False

  End Function

  ''' <summary>
  ''' Returns the matching prefix in canonical form: first character upper case, the rest lower
  ''' case. This does not depend on how the word was written.
  ''' </summary>
  Private Shared Function GetCapitalizationExceptionPrefix(ByVal theWordToCapitalize As String) As String

    If String.IsNullOrEmpty(theWordToCapitalize) = True Then
      Throw New ArgumentNullException("theWordToCapitalize")
    Else

      For Each exceptionPrefix As String In _CapitalizationExceptionPrefixes
        If theWordToCapitalize.ToUpper.StartsWith(exceptionPrefix.ToUpper) Then
          If exceptionPrefix.Length = 1 Then
            Return exceptionPrefix.ToUpper()
          Else
            Return exceptionPrefix.Substring(0, 1).ToUpper() & exceptionPrefix.Substring(1).ToLower()
          End If
        End If
      Next

      ' Only reached when no prefix matches. GetCapitalizedWord avoids this by checking
      ' StartsWithCapitalizationExceptionPrefix first.
      Throw New ArgumentException(String.Format("'{0}' does not contain a capitalization exception prefeix.", theWordToCapitalize), "theWordToCapitalize")
    End If

  End Function

  Private Shared Function GetWords(ByVal theStringToParse As String) As String()
    ' Splits on every delimiter character, with empty entries dropped. "Don't Stop-Believin'"
    ' gives "Don't", "Stop" and "Believin'".
    Dim words As New List(Of String)(theStringToParse.Split(WordDelimiters.ToArray(), StringSplitOptions.RemoveEmptyEntries))
    Dim wordsToReturn As New List(Of String)

    For Each word As String In words
      ' Single-digit tokens are dropped from the word list, so they stay as literal text in the
      ' template and are never capitalized.
      If word.Length = 1 Then
        Dim character As Char = System.Convert.ToChar(word)
        If Not Char.IsNumber(character) Then
          wordsToReturn.Add(word)
        End If
      Else
        wordsToReturn.Add(word)
      End If
    Next

    Return wordsToReturn.ToArray()

  End Function

  Private Shared Function GetTitleTemplate(ByVal theStringToParse As String, ByVal words As String()) As String

    If String.IsNullOrEmpty(theStringToParse) = True Then
      Throw New ArgumentNullException("theStringToParse")
    ElseIf words Is Nothing Then
      Throw New ArgumentNullException("words")
    Else

      If words.Length < 1 Then Throw New ArgumentException("words has no elements", "words")

      ' Words are replaced in order, and each replacement hits the first match still left.
      ' Repeated words therefore take successive positions: "you and you" becomes "{0} and you",
      ' then "{0} {1} you", then "{0} {1} {2}".
      Dim theTitleTemplate As String = theStringToParse

      For counter As Integer = 0 To words.Length - 1
        theTitleTemplate = ReplaceFirstOccurence(theTitleTemplate, words(counter), "{" & counter & "}")
      Next

      Return theTitleTemplate

    End If

  End Function

  Private Shared Function ReplaceFirstOccurence(ByVal inputString As String, ByVal oldValue As String, ByVal newValue As String) As String

    If String.IsNullOrEmpty(inputString) = True Then
      Return String.Empty
    ElseIf inputString.Contains(oldValue) = False Then
      Return inputString
    Else
      Dim returnString As New StringBuilder(inputString)
      Dim index As Integer = inputString.IndexOf(oldValue)

      ' Limiting the replace to the span starting at index changes exactly one occurrence.
      returnString.Replace(oldValue, newValue, index, oldValue.Length)
      Return returnString.ToString

    End If

  End Function

  Private Shared Function GetCapitalizedTitle(ByVal theTitleTemplate As String, ByVal capitalizedWords As String()) As String

    If String.IsNullOrEmpty(theTitleTemplate) = True Then
      Throw New ArgumentNullException("theTitleTemplate")
    ElseIf capitalizedWords Is Nothing Then
      Return theTitleTemplate
    ElseIf capitalizedWords.Length < 1 Then
      Return theTitleTemplate
    Else
      ' Placeholder {n} receives capitalizedWords(n), which rebuilds the title around the
      ' original punctuation.
      Return String.Format(theTitleTemplate, capitalizedWords)
    End If

  End Function

#End Region

#Region " ApplicationWideTextProcessing Methods "

  ''' <summary>
  ''' Returns True when the job was queued and False when another catalogue job is still running.
  ''' The change report appears only after the background work finishes.
  ''' </summary>
  Public Shared Function MoveAllArticlesToEnd(ByVal songBookData As SongBookDBDataSet) As Boolean
    Return PerformTextProcessingAsync(songBookData, AddressOf GetStringWithArticleAtEnd)
  End Function

  Public Shared Function MoveAllArticlesToFront(ByVal songBookData As SongBookDBDataSet) As Boolean
    Return PerformTextProcessingAsync(songBookData, AddressOf GetStringWithArticleAtBeginning)
  End Function

  Public Shared Function ConvertAllToLowerCase(ByVal songBookData As SongBookDBDataSet) As Boolean
    Return PerformTextProcessingAsync(songBookData, AddressOf GetStringWithLowerCase)
  End Function

  Public Shared Function ConvertAllToUpperCase(ByVal songBookData As SongBookDBDataSet) As Boolean
    Return PerformTextProcessingAsync(songBookData, AddressOf GetStringWithUpperCase)
  End Function

  Public Shared Function ConvertAllToTitleCase(ByVal songBookData As SongBookDBDataSet) As Boolean
    Return PerformTextProcessingAsync(songBookData, AddressOf GetStringWithTitleCase)
  End Function

  Private Shared Function PerformTextProcessingAsync(ByVal songBookData As SongBookDBDataSet, ByVal processingMethod As TextProcessingMethod) As Boolean

    If _TextProcessorBackgroundWorker.IsBusy = False Then
      _SongBookData = songBookData
      _ProcessedSongBookData = CType(songBookData.Copy(), SongBookDBDataSet)
      ' Dataset and delegate are bundled because RunWorkerAsync accepts a single argument.
      _TextProcessorBackgroundWorker.RunWorkerAsync(New TextProcessorData(_ProcessedSongBookData, processingMethod))

      Return True
    Else
      Return False
    End If

  End Function

  ''' <summary>
  ''' Does the same work on the calling thread and shows the report as soon as it is done.
  ''' </summary>
  Private Shared Sub PerformTextProcessing(ByVal songBookData As SongBookDBDataSet, ByVal processingMethod As TextProcessingMethod)

    Dim data As New TextProcessorData(songBookData, processingMethod)
    Dim results As TextProcessorResults = PerformTextProcessing(data)

    ShowReport(results.NumberOfArtistsChanged, results.NumberOfSongTitlesChanged)

  End Sub

  Private Shared Function PerformTextProcessing(ByVal data As TextProcessorData) As TextProcessorResults

    Dim numArtistsChanged As Integer = 0
    Dim numSongTitlesChanged As Integer = 0

    For Each song As SongBookDBDataSet.SongsRow In data.SongData.Songs

      ' Deleted and detached rows are skipped, because a typed dataset cannot read the current
      ' values of such rows.
      If song.RowState.Equals(DataRowState.Deleted) = False AndAlso song.RowState.Equals(DataRowState.Detached) = False Then

        ' The Is...Null checks come first because a typed row's property throws when the column
        ' holds DBNull.
        If song.IsArtistNameNull() = False Then
          ' The trimmed value is transformed but then compared with the untrimmed original.
          ' Extra spaces alone count as a change: upper-casing " ABBA " gives "ABBA", which is
          ' counted and stored.
          Dim processedArtistName As String = data.ProcessingMethod.Invoke(song.ArtistName.Trim)

          If processedArtistName.Equals(song.ArtistName) = False Then
            numArtistsChanged += 1
            song.ArtistName = processedArtistName

          End If
        End If

        If song.IsSongTitleNull() = False Then
          Dim processedSongTitle As String = data.ProcessingMethod.Invoke(song.SongTitle.Trim)

          If processedSongTitle.Equals(song.SongTitle) = False Then
            numSongTitlesChanged += 1
            song.SongTitle = processedSongTitle

          End If
        End If

      End If

    Next

    Dim results As New TextProcessorResults(numArtistsChanged, numSongTitlesChanged)

    Return results

  End Function

  ''' <summary>
  ''' Shows both counts in an information message box. It is called on whichever thread runs it,
  ''' which is the worker's completion thread for background jobs.
  ''' </summary>
  Private Shared Sub ShowReport(ByVal artistsChanged As Integer, ByVal songTitlesChanged As Integer)

    Dim message As New StringBuilder

    message.AppendLine("Processing Complete!")
    message.AppendLine()
    message.AppendFormat("Artist names Changed:{0}{1}", ControlChars.Tab, artistsChanged)
    message.AppendLine()
    message.AppendFormat("Song Titles Changed:{0}{1}", ControlChars.Tab, songTitlesChanged)
    message.AppendLine()

    Windows.Forms.MessageBox.Show(message.ToString(), "Processing Complete", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

  End Sub

#End Region

#Region " Shared (Not Exposed) "

  Private Shared Function EndsWithArticle(ByVal theStringToTest As String) As Boolean

    ' The comparison ignores case, and the comma may or may not be followed by a space.
    ' "Beatles, THE" and "Beatles,the" both match, but "Bathe" does not.
    For Each article As String In _ArticlesList
      If theStringToTest.ToLower.EndsWith("," & article) OrElse _
         theStringToTest.ToLower.EndsWith(", " & article) Then

        Return True
      End If
    Next

    Return False

  End Function

  ''' <summary>
  ''' Requires exactly two parts. It swaps them, trims each, and joins them with one space.
  ''' </summary>
  Private Shared Function GetReversedString(ByVal theStringsToReverse As String()) As String

    If theStringsToReverse Is Nothing Then
      Throw New ArgumentNullException("theStringsToReverse")
    ElseIf theStringsToReverse.Length.Equals(2) = False Then
      Throw New ArgumentException("Input string array must contain only two elements.", "theStringsToReverse")
    Else
      Dim returnString As New StringBuilder

      returnString.Append(theStringsToReverse(1).Trim())
      returnString.Append(" ")
      returnString.Append(theStringsToReverse(0).Trim())

      Return returnString.ToString()
    End If

  End Function

#End Region

#Region " IDisposable Support "

  ''' <summary>
  ''' Set after the first call so that later calls do nothing.
  ''' </summary>
  Private disposedValue As Boolean = False        ' To detect redundant calls

  ' IDisposable
  Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
        ' Only the instance text is cleared. The shared word lists and the shared worker are not
        ' touched.
        StringToParse = Nothing
      End If

    End If
    Me.disposedValue = True
  End Sub

  ' Put cleanup code in Dispose(ByVal disposing As Boolean) above.
  Public Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

#End Region

#Region " BackgroundWorker Event Handlers "

  ''' <summary>
  ''' Runs on a thread-pool thread. The change counts go back through e.Result to
  ''' RunWorkerCompleted.
  ''' </summary>
  Private Shared Sub _TextProcessorBackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _TextProcessorBackgroundWorker.DoWork

    Dim data As TextProcessorData = CType(e.Argument, TextProcessorData)
    Dim results As TextProcessorResults = PerformTextProcessing(data)

    e.Result = results

  End Sub

  ''' <summary>
  ''' BackgroundWorker raises this event on the thread that started the job when that thread has a
  ''' synchronization context, such as the UI thread, so the report opens there.
  ''' </summary>
  Private Shared Sub _TextProcessorBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _TextProcessorBackgroundWorker.RunWorkerCompleted

    ' A failed job has no result to read; its error is reported and the song book stays as it was.
    If e.Error IsNot Nothing Then
      Utilities.ReportException(e.Error)
      Return
    End If

    Dim results As TextProcessorResults = CType(e.Result, TextProcessorResults)
    _SongBookData.Songs.Merge(_ProcessedSongBookData.Songs)

    ShowReport(results.NumberOfArtistsChanged, results.NumberOfSongTitlesChanged)

  End Sub

#End Region

#Region " Private Structures "

  ''' <summary>
  ''' Carries the dataset and the chosen transform into DoWork as its single argument.
  ''' </summary>
  Private Structure TextProcessorData

#Region " Private Members "

    Private _SongData As SongBookDBDataSet

    Private _ProcessingMethod As TextProcessingMethod

#End Region

#Region " Public Properties "

    Public Property SongData() As SongBookDBDataSet
      Get
        Return _SongData
      End Get
      Set(ByVal value As SongBookDBDataSet)
        _SongData = value
      End Set
    End Property

    Public Property ProcessingMethod() As TextProcessingMethod
      Get
        Return _ProcessingMethod
      End Get
      Set(ByVal value As TextProcessingMethod)
        _ProcessingMethod = value
      End Set
    End Property


#End Region

#Region " Constructors "

    Public Sub New(ByVal data As SongBookDBDataSet, _
                   ByVal processMethod As TextProcessingMethod)

      _SongData = data
      _ProcessingMethod = processMethod

    End Sub

#End Region

  End Structure

  ''' <summary>
  ''' Read-only pair of change counts, set once by the constructor and passed out through
  ''' e.Result.
  ''' </summary>
  Private Structure TextProcessorResults

#Region " Private Members "

    Private _NumberOfArtistsChanged As Integer

    Private _NumberOfSongTitlesChanged As Integer

#End Region

#Region " Public Read-Only Properties "

    Public ReadOnly Property NumberOfArtistsChanged() As Integer
      Get
        Return _NumberOfArtistsChanged
      End Get
    End Property

    Public ReadOnly Property NumberOfSongTitlesChanged() As Integer
      Get
        Return _NumberOfSongTitlesChanged
      End Get
    End Property


#End Region

#Region " Constructors "

    Public Sub New(ByVal artistsChanged As Integer, _
                   ByVal songTitlesChanged As Integer)

      _NumberOfArtistsChanged = artistsChanged
      _NumberOfSongTitlesChanged = songTitlesChanged

    End Sub

#End Region

  End Structure

#End Region

End Class
