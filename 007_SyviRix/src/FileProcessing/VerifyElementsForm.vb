Namespace FileProcessing
Public Class VerifyElementsForm
   Inherits System.Windows.Forms.Form

#Region "Declarations"
   ''' <summary>
   ''' Source file of the song being verified; drives the original-name box and the drag label, and
   ''' may be Nothing when no file is involved.
   ''' </summary>
   Private m_fileToProcess As UnprocessedFile
   ''' <summary>
   ''' Song whose Artist, Title, Album, DiscNumber and Track fill the editors on Load and receive
   ''' the edited values on confirm, so it must be set before the form is shown.
   ''' </summary>
   Private m_songToVerify As Song = Nothing
   ''' <summary>
   ''' Mask whose elements decide which editors are enabled; Nothing is tolerated and simply enables
   ''' nothing.
   ''' </summary>
   Private m_inputFileNameMask As FileNameMask
   ''' <summary>
   ''' Mask used both to enable editors and as the source of the separator strings checked against
   ''' field text; the delimiter checks read it without a Nothing test.
   ''' </summary>
   Private m_outputFileNameMask As FileNameMask
   ''' <summary>
   ''' When True, GetSongElementsThatContainDelimiters returns an empty list, so no field is
   ''' highlighted and confirm skips the warning box.
   ''' </summary>
   Private m_IgnoreDelimeterProblems As Boolean = False
#End Region

#Region "Properties"
   Public Property FileToProcess() As UnprocessedFile
      Get
         Return m_fileToProcess
      End Get
      Set(ByVal value As UnprocessedFile)
         m_fileToProcess = value
      End Set

   End Property

   Public Property SongToVerify() As Song
      Get
         Return m_songToVerify
      End Get
      Set(ByVal value As Song)
         m_songToVerify = value
      End Set

   End Property

   Public Property InputFileNameMask() As FileNameMask
      Get
         Return m_inputFileNameMask
      End Get
      Set(ByVal mask As FileNameMask)
         m_inputFileNameMask = mask
      End Set
   End Property

   Public Property OutputFileNameMask() As FileNameMask
      Get
         Return m_outputFileNameMask
      End Get
      Set(ByVal mask As FileNameMask)
         m_outputFileNameMask = mask
      End Set
   End Property

   Public Property IgnoreDelimiterProblems() As Boolean
      Get
         Return m_IgnoreDelimeterProblems
      End Get
      Set(ByVal value As Boolean)
         m_IgnoreDelimeterProblems = value
      End Set
   End Property
#End Region

#Region "Constructors"
   ''' <summary>
   ''' Convenience overload that wraps both mask strings in new FileNameMask objects and forwards to
   ''' the main constructor.
   ''' </summary>
   Sub New(ByVal fromFile As UnprocessedFile, ByVal songToVerify As Song, _
           ByVal inputFileNameMask As String, ByVal outputFileNameMask As String, _
           Optional ByVal ignoreDelimeterProblems As Boolean = False)

      ' This form is called by form that has all the information (file, song to verify, file name masks) so we can just pass those pieces of information directly through.
      Me.New(fromFile, songToVerify, New FileNameMask(inputFileNameMask), New FileNameMask(outputFileNameMask), ignoreDelimeterProblems)
   End Sub


   ''' <summary>
   ''' Only stores state after building the controls; nothing is displayed until the Load event, so
   ''' properties changed between construction and ShowDialog still take effect.
   ''' </summary>
   Sub New(ByVal fromFile As UnprocessedFile, ByVal songToVerify As Song, _
           ByVal inputFileNameMask As FileNameMask, ByVal outputFileNameMask As FileNameMask, _
           Optional ByVal ignoreDelimeterProblems As Boolean = False)

      ' This call is required by the Windows Form Designer.
      Me.InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      IgnoreDelimiterProblems = ignoreDelimeterProblems

      Me.FileToProcess = fromFile
      Me.SongToVerify = songToVerify
      Me.InputFileNameMask = inputFileNameMask
      Me.OutputFileNameMask = outputFileNameMask
   End Sub

#End Region


#Region "Private Methods"
   ''' <summary>
   ''' Fills the editors from SongToVerify, then enables fields from both masks, so a field stays
   ''' enabled if either mask names it; every editor starts disabled in the designer.
   ''' </summary>
   Private Sub ConfigureForm()
      ' Set values of the elements and set their editable-ness (as determined by the input filename mask)
      artistTextBox.Text = SongToVerify.Artist
      titleTextBox.Text = SongToVerify.Title
      albumTextBox.Text = SongToVerify.Album
      discNumberTextBox.Text = SongToVerify.DiscNumber

      ' The numeric editor has MinValue 0 and accepts up to nine digits.
      Me.TrackNumberlNumericEditor.Value = SongToVerify.Track

      ' Enable fields that are configured to be in the input file name (so we can only edit THOSE values)
      EnableFieldsBasedOnFileNameMask(InputFileNameMask)

      ' The user wants the input file name mask to reflect the output file name mask and vice versa.
      EnableFieldsBasedOnFileNameMask(OutputFileNameMask)

      ' Highlighting runs once here on Load and again on each text field's Validating event.
      If IgnoreDelimiterProblems = False Then
         ' If any of the resulting fields contains one or another of the delimters, we'll add a warning to the user that results may be ambiguous.
         ConfigureInvalidFields()
      End If

   End Sub

   ''' <summary>
   ''' Only enables, never disables, which is why calling it for two masks gives the union of both.
   ''' </summary>
   Private Sub EnableFieldsBasedOnFileNameMask(ByVal fileNameMask As FileNameMask)
      If Not fileNameMask Is Nothing Then
         ' Parse out elements based on file mask and what they passed.
         Dim maskElements As List(Of String) = fileNameMask.ToListOfMaskElements
         For Each maskElement As String In maskElements
            ' Any mask element that matches none of the five cases is skipped.
            Select Case maskElement
               Case FileNameMask.ArtistElement
                  artistTextBox.Enabled = True
               Case FileNameMask.TitleElement
                  titleTextBox.Enabled = True
               Case FileNameMask.TrackNumberElement
                  TrackNumberlNumericEditor.Enabled = True
               Case FileNameMask.AlbumElement
                  albumTextBox.Enabled = True
               Case FileNameMask.DiscElement
                  discNumberTextBox.Enabled = True
            End Select
         Next
      End If
   End Sub

   ''' <summary>
   ''' The track number has no counterpart here, so the numeric editor is never highlighted.
   ''' </summary>
   Private Sub ConfigureInvalidFields()
      ConfigureField(artistTextBox)
      ConfigureField(titleTextBox)
      ConfigureField(albumTextBox)
      ConfigureField(discNumberTextBox)
   End Sub

   ''' <summary>
   ''' Recolours one text editor pink with a warning tooltip and error icon when its current text
   ''' holds a separator, or white with both cleared otherwise.
   ''' </summary>
   Private Sub ConfigureField(ByVal textBox As Infragistics.Win.UltraWinEditors.UltraTextEditor)
      Dim maskElementName As String

      ' Rebuilt from the current text of all fields on every call, so each field's colour reflects
      ' the text at the moment of the call.
      Dim invalidFieldsList As List(Of String) = GetSongElementsThatContainDelimiters()

      ' Determine the mask associated with the textbox passed.
      maskElementName = ""
      ' Maps the control to its mask element by its designer Name, so renaming one of these
      ' editors makes this throw ArgumentException.
      Select Case textBox.Name
         Case "artistTextBox"
            maskElementName = FileNameMask.ArtistElement
         Case "titleTextBox"
            maskElementName = FileNameMask.TitleElement
         Case "albumTextBox"
            maskElementName = FileNameMask.AlbumElement
         Case "discNumberTextBox"
            maskElementName = FileNameMask.DiscElement
         Case Else
            Throw New ArgumentException("Invalid control passed to ConfigureField.  (" & textBox.Name & ")")
      End Select

      ' When delimiter problems are ignored the list is empty, so every field falls into the
      ' white, cleared branch.
      If invalidFieldsList.Contains(maskElementName) Then
         textBox.Appearance.BackColor = Color.Pink
         ConfigureInvalidTextBoxToolTip(textBox)
      Else
         textBox.Appearance.BackColor = Color.White
         ClearToolTip(textBox)
      End If
   End Sub

   ''' <summary>
   ''' Returns True on the first non-mask piece of the output mask that occurs anywhere in the text;
   ''' case-sensitive ordinal Contains.
   ''' </summary>
   Private Function SongElementContainsAnyDelimeter(ByVal songElement As String) As Boolean

      ' The non-mask pieces are the literal text between elements of the output mask, so they are
      ' the strings that would make the final name ambiguous to split.
      For Each delimeterString As String In OutputFileNameMask.ToListOfNonMaskElements
         If delimeterString IsNot String.Empty Then
            If songElement.Contains(delimeterString) Then
               Return True
            End If
         End If
      Next
      Return False
   End Function

   ''' <summary>
   ''' Returns the mask element names of fields whose text contains an output-mask separator, but
   ''' only for elements that actually appear in the output mask; a field absent from the output
   ''' mask is never reported.
   ''' </summary>
   Private Function GetSongElementsThatContainDelimiters() As List(Of String)
      ' If we are not checking for delimter problems, return empty array.
      Dim returnFields As New List(Of String)
      ' Reads the backing field directly, matching the IgnoreDelimiterProblems property.
      If m_IgnoreDelimeterProblems = True Then
         Return returnFields
      End If

      ' Confirm that any of the 5 song elements (mask, artist, title, track, album, or disc) do not contain any of the "non-mask" elements of the output file name mask.
      ' Return a list of any field items that do.
      Dim maskElements As List(Of String) = OutputFileNameMask.ToListOfMaskElements
      ' An element listed twice in the mask would be added twice; callers only test membership or
      ' list names, so duplicates just repeat a warning line.
      For Each maskElement As String In maskElements
         ' No case for the track element, so the track number is never reported.
         Select Case maskElement
            Case FileNameMask.ArtistElement
               If SongElementContainsAnyDelimeter(artistTextBox.Text) Then
                  returnFields.Add(FileNameMask.ArtistElement)
               End If

            Case FileNameMask.TitleElement
               If SongElementContainsAnyDelimeter(titleTextBox.Text) Then
                  returnFields.Add(FileNameMask.TitleElement)
               End If

            Case FileNameMask.AlbumElement
               If SongElementContainsAnyDelimeter(albumTextBox.Text) Then
                  returnFields.Add(FileNameMask.AlbumElement)
               End If

            Case FileNameMask.DiscElement
               If SongElementContainsAnyDelimeter(discNumberTextBox.Text) Then
                  returnFields.Add(FileNameMask.DiscElement)
               End If

         End Select
      Next

      Return returnFields
   End Function

   ''' <summary>
   ''' Used only for the tooltip text: collects each distinct separator found in the string, in the
   ''' order the output mask lists them.
   ''' </summary>
   Private Function GetListOfInvalidDelimeters(ByVal songElementString As String) As List(Of String)
      ' Get a list of any delimeters that are included in the song element (to add details to tool tip)
      Dim returnDelimeters As New List(Of String)
      Dim maskElementNameList As List(Of String) = OutputFileNameMask.ToListOfNonMaskElements
      For Each delimeterString As String In maskElementNameList
         If delimeterString IsNot String.Empty Then
            ' The Contains check on returnDelimeters keeps a separator that appears twice in the
            ' mask from being listed twice.
            If songElementString.Contains(delimeterString) And returnDelimeters.Contains(delimeterString) = False Then
               returnDelimeters.Add(delimeterString)
            End If
         End If
      Next

      Return returnDelimeters
   End Function
#End Region

#Region "ToolTip Handling"
   ''' <summary>
   ''' Builds the warning text and applies it to both the Infragistics tooltip and the ErrorProvider
   ''' icon, which the designer offsets by -18 so it sits inside the box.
   ''' </summary>
   Private Sub ConfigureInvalidTextBoxToolTip(ByVal textBox As System.Windows.Forms.Control)
      Dim toolTipMessage As New System.Text.StringBuilder

      toolTipMessage.Append("Please remove ")
      ' Re-reads the control's current text, so the message matches what made the field pink.
      Dim invalidDelimeterList As List(Of String) = GetListOfInvalidDelimeters(textBox.Text)

      ' Joins quoted separators with commas; for two found, the loop appends the first, then ", "
      ' because 1 < 2, then the second, then " " because 2 < 2 fails, giving the two quoted
      ' strings separated by a comma and followed by a space before "from this field".
      For intCount As Integer = 0 To invalidDelimeterList.Count - 1
         toolTipMessage.Append("""" & invalidDelimeterList(intCount) & """")
         If intCount + 1 < invalidDelimeterList.Count Then
            toolTipMessage.Append(", ")
         Else
            toolTipMessage.Append(" ")
         End If
      Next
      toolTipMessage.Append("from this field to avoid potential problems with importing into this file into other programs.")

      Me.MainUltraToolTipManager.SetUltraToolTip(textBox, New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(toolTipMessage.ToString, Infragistics.Win.ToolTipImage.Warning, "Invalid Field", Infragistics.Win.DefaultableBoolean.[True]))
      Me.ErrorProvider.SetError(textBox, toolTipMessage.ToString)
   End Sub

   Private Sub ClearToolTip(ByVal myControl As Control)
      ' Setting this to default would keep it the original inherited value from up the chain (which can be Yes/No/True or False!!)
      ' Therefore, always force no tool tip (bool = False) by calling it "explicitly".
      Me.MainUltraToolTipManager.SetUltraToolTip(myControl, New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], "", Infragistics.Win.DefaultableBoolean.[False]))
      ' An empty error string removes the ErrorProvider icon.
      Me.ErrorProvider.SetError(myControl, String.Empty)
   End Sub
#End Region

#Region "File Name Label Handling"
   ''' <summary>
   ''' Must run before ConfigureForm only in the sense that Load calls it first; it never touches
   ''' the song editors.
   ''' </summary>
   Private Sub ConfigureFileNameLabel()
      ' If a file was passed in originally, populate the File Name label with the file name (minus the path and extension)
      If Not FileToProcess Is Nothing Then
         ' The dot is inserted here, so the extension is joined exactly as FileExtension returns
         ' it.
         originalFileNameTextBox.Text = FileToProcess.RootFileName & "." & FileToProcess.FileExtension
      Else
         ' In case no file was passed in (maybe form is being called during purely song file edit?), set label to N/A and remove mouse pointer from it.
         originalFileNameTextBox.Text = "N/A"
         ClearToolTip(originalFileNameTextBox)

         ' Hide the label since the user can't drag and drop the file (no file was passed in!).
         originalFileDragLabel.Visible = False
      End If
   End Sub

   ''' <summary>
   ''' Starts a shell-style file drag of the original file so it can be dropped onto another
   ''' program; DragDropEffects.Copy means the drop target cannot move the source away.
   ''' </summary>
   Private Sub originalFileNameLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles originalFileDragLabel.MouseDown
      ' The drag label is hidden when there is no file, but the guard still protects any
      ' mouse-down that arrives.
      If FileToProcess Is Nothing Then
         Exit Sub
      End If

      ' A file that no longer exists at its full path gives no drag at all, with no message.
      If My.Computer.FileSystem.FileExists(FileToProcess.CompletePathFileNameAndExtension) = True Then
         Dim dragData As New DataObject
         Dim filesToDrag As New System.Collections.Specialized.StringCollection

         filesToDrag.Add(FileToProcess.CompletePathFileNameAndExtension)
         ' SetFileDropList places a file-drop list on the data object, the format other programs
         ' read when files are dropped on them.
         dragData.SetFileDropList(filesToDrag)
         DoDragDrop(dragData, DragDropEffects.Copy)
      End If

   End Sub

#End Region


#Region "Events"
   ''' <summary>
   ''' Focus on the artist editor has no effect when that editor stayed disabled because neither
   ''' mask names the artist.
   ''' </summary>
   Private Sub VerifyElementsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
      ' Show file label...configure form and then set focus to first editable box.
      Me.ConfigureFileNameLabel()

      Me.ConfigureForm()
      Me.artistTextBox.Focus()
   End Sub

   ''' <summary>
   ''' Outcomes for the caller: OK means SongToVerify now holds the edited values, Ignore means skip
   ''' this file, and a Yes in the warning box leaves the form open for more editing.
   ''' </summary>
   Private Sub confirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confirmButton.Click
      ' In case there's problems, we should verify the SongData with our user.
      Dim songElementThatContainDelimeter As List(Of String) = GetSongElementsThatContainDelimiters()
      ' True means save without asking: either no field holds a separator or checking is switched
      ' off.
      Dim didNotIgnoreDelimeterProblems As Boolean = False

      If m_IgnoreDelimeterProblems = False Then
         If songElementThatContainDelimeter.Count > 0 Then
            Dim warningMessage As New System.Text.StringBuilder
            warningMessage.AppendLine("The following field(s) contain part of the file name mask:")
            warningMessage.AppendLine()
            For Each delimeter As String In songElementThatContainDelimeter
               Select Case delimeter
                  Case FileNameMask.ArtistElement
                     warningMessage.AppendLine("* Artist")
                  Case FileNameMask.TitleElement
                     warningMessage.AppendLine("* Title")
                  ' The track case cannot fire, since the list never holds the track element.
                  Case FileNameMask.TrackNumberElement
                     warningMessage.AppendLine("* Track Number")
                  Case FileNameMask.AlbumElement
                     warningMessage.AppendLine("* Album")
                  Case FileNameMask.DiscElement
                     warningMessage.AppendLine("* Disc Number")
               End Select
            Next
            warningMessage.AppendLine()
            warningMessage.AppendLine("Continuing may result in a file that can't be properly imported into other software.  Would you like to edit the song elements before continuing?")
            warningMessage.AppendLine()
            warningMessage.AppendLine("Click ""Yes"" edit the song elements.  You will see the message again if your edits do not result in an acceptable file name.")
            warningMessage.AppendLine("Click ""No"" to accept as-is.")
            warningMessage.AppendLine("Click ""Cancel"" to ignore this song file altogether.  This file will not be processed.")


            ' Since problems were cited, ask the user if they want to continue anyway.
            Select Case MessageBox.Show(warningMessage.ToString(), "New File Name Will Be Ambiguous", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
               Case Windows.Forms.DialogResult.No
                  ' Since they are going with song data as-is (even through there's problems), just mark as saved, return OK and exit.
                  Me.m_songToVerify.Artist = Me.artistTextBox.Text
                  Me.m_songToVerify.Title = Me.titleTextBox.Text
                  ' CInt on the numeric editor's Value; the editor's MinValue of 0 keeps negative
                  ' numbers out.
                  Me.m_songToVerify.Track = CInt(Me.TrackNumberlNumericEditor.Value)
                  Me.m_songToVerify.Album = Me.albumTextBox.Text
                  Me.m_songToVerify.DiscNumber = Me.discNumberTextBox.Text

                  ' Assigning DialogResult on a modal form already ends ShowDialog; Close makes
                  ' the exit explicit.
                  Me.DialogResult = Windows.Forms.DialogResult.OK
                  ' but exit form so we can process rest of files.
                  Me.Close()

               Case Windows.Forms.DialogResult.Cancel
                  ' Cancel set this file to be ignored and move on.
                  Me.DialogResult = Windows.Forms.DialogResult.Ignore
                  Me.Close()

               ' Yes lands here, leaving the form open; the Validating handler recolours fields as
               ' the user edits.
               Case Else  ' Abort, Retry, Ignore, Yes
                  ' Keep user on main form to edit.
            End Select
         Else
            didNotIgnoreDelimeterProblems = True
         End If
      Else
         didNotIgnoreDelimeterProblems = True
         ' this else portion will bypass delimter problem warning if we don't care
      End If

      ' Reached only on the clean or ignoring paths; the warning-box branches handle their own
      ' exits.
      If didNotIgnoreDelimeterProblems Then
         ' Data is clean (no parts of the file name mask included in any of the song fields).
         ' Return ok, save the data, and exit.
         Me.DialogResult = Windows.Forms.DialogResult.OK

         Me.m_songToVerify.Artist = Me.artistTextBox.Text
         Me.m_songToVerify.Title = Me.titleTextBox.Text
         Me.m_songToVerify.Track = CInt(Me.TrackNumberlNumericEditor.Value)
         Me.m_songToVerify.Album = Me.albumTextBox.Text
         Me.m_songToVerify.DiscNumber = Me.discNumberTextBox.Text

         ' but exit form so we can process rest of files.
         Me.Close()
      End If

   End Sub

   ''' <summary>
   ''' Also reached by Escape, since this button is the form's CancelButton.
   ''' </summary>
   Private Sub ignoreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ignoreButton.Click
      ' Cancel set this file to be ignored and move on.
      Me.DialogResult = Windows.Forms.DialogResult.Ignore
      Me.Close()
   End Sub

   ''' <summary>
   ''' Rechecks all four fields, not only the sender, because one call recolours every text editor.
   ''' </summary>
   Private Sub TextBox_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles artistTextBox.Validating, titleTextBox.Validating, albumTextBox.Validating, discNumberTextBox.Validating
      ConfigureInvalidFields()
   End Sub

   ''' <summary>
   ''' Abort tells the caller to stop processing the remaining files, unlike Ignore, which skips
   ''' only this one.
   ''' </summary>
   Private Sub cancelAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelAllButton.Click
      Me.DialogResult = Windows.Forms.DialogResult.Abort
      Me.Close()
   End Sub


#End Region

End Class
End Namespace
