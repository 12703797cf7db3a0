Option Explicit On
Option Strict On
Option Infer Off

Imports SyviRix.ApplicationFramework.Misc
Imports SyviRix.ValbeTro.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ApplicationFramework.ExceptionManagement
Imports System.ComponentModel

Imports System.IO
Imports System.Text
Imports SyviRix.ApplicationFramework.Registration
Imports SyviRix.ApplicationFramework.ApplicationTips
Imports Microsoft.Reporting.WinForms

''' <summary>Form to display the song book report.</summary>
''' <remarks></remarks>
Public Class SongBookViewerForm

#Region " Public Properties "

    ''' <summary>
    ''' Reads and writes the letter-case choice directly on the "Case" combo rather than in a
    ''' field, so the background conversion uses whatever case the combo shows when it runs.
    ''' </summary>
    Public Property CaseStyle() As SongBookDisplayStyle
        Get
            Dim comboBoxTool As ComboBoxTool

            comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Case"), ComboBoxTool)

            ' An empty combo, as before LoadSongBookCaseComboBox fills it, yields None instead
            ' of a failed cast.
            If comboBoxTool.Value Is Nothing Then
                Return SongBookDisplayStyle.None
            End If

            ' This cast works because LoadSongBookCaseComboBox stores the enum members
            ' themselves as the item data values.
            Return CType(comboBoxTool.Value, SongBookDisplayStyle)
        End Get
        Set(ByVal value As SongBookDisplayStyle)
            Dim comboBoxTool As ComboBoxTool

            comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Case"), ComboBoxTool)

            comboBoxTool.Value = value
        End Set
    End Property

#End Region

#Region " Private Member Variables "

    ''' <summary>Data for the song book.</summary>
    ''' <remarks></remarks>
    Private _SongBookData As SongBookDBDataSet

    ''' <summary>
    ''' Flattened songs the report binds to. When the background worker completes, this object
    ''' is rebuilt in place from the worker's result and handed to FlatSongBookBindingSource.
    ''' </summary>
    Private _FlatSongBookData As SongBookFlat

    ''' <summary>Specifies whether or not we are currently reloading the report settings.</summary>
    ''' <remarks></remarks>
    Private _RefreshingReportSettings As Boolean

    Private _DuringInitialReportLoad As Boolean

    ''' <summary>List of report definition available.</summary>
    ''' <remarks></remarks>
    Private _ReportDefinitions As List(Of ReportDefinition)

    ''' <summary>
    ''' Layout currently shown. It is set in the constructor from the saved file name and
    ''' replaced whenever the style or grouping changes. Subtitle suggestions, font parameters
    ''' and the report path all read it.
    ''' </summary>
    Private _SelectedReportDefinition As ReportDefinition

    ''' <summary>
    ''' Full path of the open data file. Only its file name part reaches the window title, and
    ''' null or empty gives a title without a file name.
    ''' </summary>
    Private _DataFileName As String

    ''' <summary>List of all help file index entries searched.</summary>
    ''' <remarks></remarks>
    Private _HelpIndexSearchStrings As New List(Of String)

#End Region

#Region " Constructor "

    ''' <summary>Constructor.</summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal songBookData As SongBookDBDataSet, ByVal dataFileName As String)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        If songBookData Is Nothing Then
            Throw New ArgumentNullException("songBookData", "Attempt to open the song book viewer form with a null (empty) song database.")
        End If

        Me._SongBookData = songBookData

        Me._DataFileName = dataFileName

        ' Resolved here, before Load runs, because Load fills the grouping combo and the
        ' subtitle suggestions from this definition. If neither the saved layout nor the
        ' default layout exists, this throws and the form is never created.
        Me._SelectedReportDefinition = Me.GetSelectedReportDefinition()
    End Sub

#End Region

#Region " Private Singular Property Initializations "

    ''' <summary>
    ''' Points help at the help file beside the executable and seeds the search history, so
    ''' "&lt;Clear Entries&gt;" sits at the top of the Search Help list.
    ''' </summary>
    Private Sub InitializeHelpProvider()
        Me.HelpProvider.HelpNamespace = Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

        ' The mirror list already exists, so this copies the display texts of any entries the
        ' Search Help combo holds into the list used for duplicate checks.
        Me.InitializeHelpIndexSearchStrings()

        ' Inserted only when that text is not already listed, so the entry is never doubled.
        Me.InsertHelpIndexSearchStringEntry("<Clear Entries>", 0)
    End Sub

    Private Sub InitializeHelpIndexSearchStrings()
        Dim comboBoxTool As ComboBoxTool
        Dim valueListItem As ValueListItem

        If Me._HelpIndexSearchStrings Is Nothing Then
            Me._HelpIndexSearchStrings = New List(Of String)()
        Else
            Me._HelpIndexSearchStrings.Clear()

            comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)

            For Each valueListItem In comboBoxTool.ValueList.ValueListItems
                Me._HelpIndexSearchStrings.Add(valueListItem.DisplayText)
            Next
        End If
    End Sub

    ''' <summary>
    ''' New keywords go in at position 1 by default, just under "&lt;Clear Entries&gt;", so the
    ''' newest search appears first. Text already in the mirror list is ignored, which keeps the
    ''' history free of duplicates.
    ''' </summary>
    Private Sub InsertHelpIndexSearchStringEntry(ByVal entry As String, Optional ByVal index As Integer = 1)
        Dim comboBoxTool As ComboBoxTool

        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)

        If Not Me._HelpIndexSearchStrings.Contains(entry) Then
            ' Trims first, so the insert that follows cannot push either collection past 21
            ' items.
            Me.CheckHelpIndexSearchStringCount()

            ' Value and display text are both the keyword, so the combo's Value and Text agree
            ' when an earlier search is picked again.
            comboBoxTool.ValueList.ValueListItems.Insert(index, New ValueListItem(entry, entry))
            Me._HelpIndexSearchStrings.Add(entry)
        End If
    End Sub

    ''' <summary>
    ''' Empties the history and puts back a single "&lt;Clear Entries&gt;" item, so the list
    ''' always offers a way to clear it.
    ''' </summary>
    Private Sub ClearHelpIndexSearchStrings()
        Dim comboBoxTool As ComboBoxTool

        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)

        comboBoxTool.ValueList.ValueListItems.Clear()
        Me._HelpIndexSearchStrings.Clear()

        ' This item's data value and display text are both "<Clear Entries>". The mirror list
        ' stores the display text.
        comboBoxTool.ValueList.ValueListItems.Insert(0, New ValueListItem("<Clear Entries>", "<Clear Entries>"))
        Me._HelpIndexSearchStrings.Add("<Clear Entries>")
    End Sub

    ''' <summary>
    ''' Caps the history. Once the combo holds 21 items, the one at index 20 is removed, leaving
    ''' 20; the following insert brings it back to 21. The mirror list drops the same text.
    ''' </summary>
    Private Sub CheckHelpIndexSearchStringCount()
        Dim comboBoxTool As ComboBoxTool

        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)

        If comboBoxTool.ValueList.ValueListItems.Count = 21 Then
            Me._HelpIndexSearchStrings.Remove(comboBoxTool.ValueList.ValueListItems(20).DisplayText)
            comboBoxTool.ValueList.ValueListItems.RemoveAt(20)
        End If
    End Sub

    ''' <summary>Initialize the form.</summary>
    ''' <remarks></remarks>
    Private Sub InitializeForm()
        ' Restores the state saved in FormClosed. Only a normal window gets its saved size
        ' back, and it is then centred rather than put back where it was.
        If My.Settings.SongBookViewerWindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.Size = My.Settings.SongBookViewerSize
            Me.WindowState = FormWindowState.Normal
            Me.CenterToScreen()
        End If
    End Sub

    Private Sub ConfigureFormTitle()
        Dim dataFileName As String

        dataFileName = Me.GetDataFileName()

        If Not String.IsNullOrEmpty(dataFileName) Then
            Me.MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileOpen, dataFileName, "Song Book Viewer")
            Me.MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0} - {1}", dataFileName, "Song Book Viewer")
            Me.Text = String.Format("{0} - {1}", dataFileName, "Song Book Viewer")
        Else
            Me.MainUltraToolbarsManager.Ribbon.Caption = String.Format(My.Resources.MainFormCaptionFormatStringWhenFileClosed, "Song Book Viewer")
            Me.MainUltraToolbarsManager.Ribbon.CaptionInactive = String.Format("{0}", "Song Book Viewer")
            Me.Text = String.Format("{0}", "Song Book Viewer")
        End If
    End Sub

    ''' <summary>
    ''' Drops the folder part, so a path ending in "\Songs.xml" gives "Songs.xml"; null or empty
    ''' gives an empty string.
    ''' </summary>
    Private Function GetDataFileName() As String
        If String.IsNullOrEmpty(Me._DataFileName) Then
            Return String.Empty
        End If

        Return Path.GetFileName(Me._DataFileName)
    End Function

    ''' <summary>Load the song book style combo box.</summary>
    ''' <remarks></remarks>
    Private Sub LoadSongBookStyleComboBox()
        Dim styleList As List(Of String)
        Dim comboBoxTool As ComboBoxTool

        ' Style names come from the loaded layout files, de-duplicated and sorted, so only
        ' styles with at least one file on disk are offered.
        styleList = Me.GetListOfUniqueStyles()
        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookStyle"), ComboBoxTool)
        comboBoxTool.ValueList.ValueListItems.Clear()

        For Each style As String In styleList
            comboBoxTool.ValueList.ValueListItems.Add(New ValueListItem(style))
        Next

        ' Pre-selects the style of the definition chosen in the constructor. Toolbar events
        ' are off while Load runs, so no value-changed handling runs for this.
        If Me._SelectedReportDefinition IsNot Nothing Then
            comboBoxTool.Value = Me._SelectedReportDefinition.ReportStyle
        End If
    End Sub

    ''' <summary>Load the song book group by combo box.</summary>
    ''' <remarks></remarks>
    Private Sub LoadSongBookGroupingComboBox(ByVal style As String)
        Dim groupList As List(Of String)
        Dim comboBoxTool As ComboBoxTool

        ' Gives one entry per layout file of the given style, so the list holds exactly the
        ' groupings that have a file.
        groupList = Me.GetListOfGroupings(style)
        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookGroup"), ComboBoxTool)
        comboBoxTool.ValueList.ValueListItems.Clear()

        For Each grouping As String In groupList
            comboBoxTool.ValueList.ValueListItems.Add(New ValueListItem(grouping))
        Next

        If Me._SelectedReportDefinition IsNot Nothing Then
            ' Keeps the saved grouping only if "<style>_By<grouping>.rdlc" exists for the
            ' style now in the style combo. For example, switching to a style with no ByGenre
            ' file replaces Genre with that style's fallback grouping.
            If IsValidReportGrouping(_SelectedReportDefinition.ReportGrouping) Then
                comboBoxTool.Value = Me._SelectedReportDefinition.ReportGrouping
            Else
                ' The fallback is the first definition of the style in file-listing order, not
                ' the first entry of the sorted list. It is an empty string if the style has
                ' no definitions.
                comboBoxTool.Value = Me.GetFirstValidReportGroupingForSelectedStyle()
            End If
        End If
    End Sub

    ''' <summary>Load the song book case combo box.</summary>
    ''' <remarks></remarks>
    Private Sub LoadSongBookCaseComboBox()
        Dim comboBoxTool As ComboBoxTool
        Dim valueList As ValueList

        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Case"), ComboBoxTool)

        valueList = New ValueList()

        ' Walks the enum's underlying integers. Each member is stored as the data value with
        ' its name as display text, so CaseStyle can cast Value back to the enum.
        For Each style As Integer In System.Enum.GetValues(GetType(SongBookDisplayStyle))
            valueList.ValueListItems.Add(CType(style, SongBookDisplayStyle), CType(style, SongBookDisplayStyle).ToString())
        Next

        comboBoxTool.ValueList = valueList

        'Handle case where this value has been set on a prior run.
        comboBoxTool.Value = CType(My.Settings.SongBookCase, SongBookDisplayStyle)
    End Sub

    ''' <summary>Load the report title text box.</summary>
    ''' <remarks></remarks>
    Private Sub LoadReportTitleTextBox()
        Dim textBoxTool As TextBoxTool

        textBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookTitle"), TextBoxTool)

        ' Expects the settings table to hold a "SongBookTitle" row.
        textBoxTool.Text = Me._SongBookData.SongBookSettings.FindByKey("SongBookTitle").Value.ToString()
    End Sub

    ''' <summary>Load the report sub title combo box.</summary>
    ''' <remarks></remarks>
    Private Sub LoadReportSubTitleComboBox()
        Dim subTitleList As List(Of String)
        Dim comboBoxTool As ComboBoxTool

        subTitleList = Me.GetListOfSubTitleSuggestions()
        comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookSubTitle"), ComboBoxTool)
        comboBoxTool.ValueList.ValueListItems.Clear()

        For Each subTitle As String In subTitleList
            ' Empty suggestions are skipped. This drops an empty saved subtitle, leaving "By
            ' <grouping>" first.
            If Not String.IsNullOrEmpty(subTitle) Then
                comboBoxTool.ValueList.ValueListItems.Add(subTitle)
            End If
        Next

        ' The list always contains the non-empty "By <grouping>" entry, so index 0 exists. It
        ' is the saved subtitle when that was kept, otherwise "By <grouping>".
        comboBoxTool.SelectedIndex = 0
    End Sub

    ''' <summary>Load the show all songs check box.</summary>
    ''' <remarks></remarks>
    Private Sub LoadOnlyShowSongsAfterCheckBox()
        Dim showAllSongs As Boolean
        Dim stateButtonTool As StateButtonTool

        ' ShowAllSongs defaults to True when unset, so a new song book starts unfiltered with
        ' the button unchecked.
        showAllSongs = Me._SongBookData.SongBookSettings.GetSettingValue("ShowAllSongs", True)

        stateButtonTool = CType(Me.MainUltraToolbarsManager.Tools("Only Show Songs After"), StateButtonTool)
        ' The button holds the inverse of the setting: checked means only songs after the date
        ' are shown.
        stateButtonTool.Checked = Not showAllSongs
    End Sub

    Private Sub ConfigureFilterDateTextBox()
        Dim showAllSongs As Boolean
        Dim maskedEditTool As MaskedEditTool

        showAllSongs = Me._SongBookData.SongBookSettings.GetSettingValue("ShowAllSongs", True)

        maskedEditTool = CType(Me.MainUltraToolbarsManager.Tools("Filter Date"), MaskedEditTool)

        ' The date box is editable only while the date filter is on.
        If Not showAllSongs Then
            maskedEditTool.SharedProps.Enabled = True
        Else
            maskedEditTool.SharedProps.Enabled = False
        End If
    End Sub

    Private Sub LoadFilterDateMaskedEditor()
        Dim filterDate As Date
        Dim maskedEditTool As MaskedEditTool

        filterDate = Me._SongBookData.SongBookSettings.GetSettingValue("FilterDate", Date.MinValue)

        maskedEditTool = CType(Me.MainUltraToolbarsManager.Tools("Filter Date"), MaskedEditTool)

        maskedEditTool.Value = filterDate
    End Sub

#End Region

#Region " Private Singular Property Utilities "

    ''' <summary>
    ''' Checks that a layout file exists for the given grouping under the style now in the style
    ''' combo. For example, style "Default" with grouping "Title" looks for
    ''' "Default_ByTitle.rdlc" in the report folder.
    ''' </summary>
    Private Function IsValidReportGrouping(ByVal grouping As String) As Boolean
        Dim styleComboBox As ComboBoxTool
        Dim potentialReportName As String

        styleComboBox = CType(Me.MainUltraToolbarsManager.Tools("SongBookStyle"), ComboBoxTool)

        potentialReportName = Path.Combine(Me.GetReportPathName(),
                                            String.Format("{0}_By{1}.rdlc",
                                                          styleComboBox.Value,
                                                          grouping))

        If My.Computer.FileSystem.FileExists(potentialReportName) Then
            Return True
        End If

        Return False
    End Function

    Private Function GetFirstValidReportGroupingForSelectedStyle() As String
        Dim styleComboBox As ComboBoxTool

        styleComboBox = CType(Me.MainUltraToolbarsManager.Tools("SongBookStyle"), ComboBoxTool)

        For Each reportDefinition As ReportDefinition In Me._ReportDefinitions
            If reportDefinition.ReportStyle = styleComboBox.Value.ToString Then
                Return reportDefinition.ReportGrouping
            End If
        Next

        Return String.Empty
    End Function

#End Region

#Region " Private Plural Property Initializations "

    ''' <summary>
    ''' Builds the definition as "&lt;style&gt;_By&lt;grouping&gt;.rdlc" in the report folder.
    ''' Layout files must follow this naming pattern to be matched, and SaveReportDefinition
    ''' stores the same name.
    ''' </summary>
    Private Sub SetSelectedReportDefinitionFromComboBoxes()
        Dim styleComboBox As ComboBoxTool
        Dim groupComboBox As ComboBoxTool
        Dim selectedReportFileName As String

        styleComboBox = CType(Me.MainUltraToolbarsManager.Tools("SongBookStyle"), ComboBoxTool)
        groupComboBox = CType(Me.MainUltraToolbarsManager.Tools("SongBookGroup"), ComboBoxTool)

        selectedReportFileName = String.Format("{0}_By{1}.rdlc", styleComboBox.Value, groupComboBox.Value)

        Me._SelectedReportDefinition = New ReportDefinition(Path.Combine(Me.GetReportPathName(), selectedReportFileName))
    End Sub

    ''' <summary>Load all available report definitions.</summary>
    ''' <remarks></remarks>
    Private Sub LoadReportDefinitions()
        ' Reuses the list, so repeated loads replace its entries instead of adding duplicates.
        If Me._ReportDefinitions Is Nothing Then
            Me._ReportDefinitions = New List(Of ReportDefinition)()
        Else
            Me._ReportDefinitions.Clear()
        End If

        Try
            'Loop thru all rdlc files.
            ApplicationGlobals.g_EventLogger.AddEntry("Loading report definitions...")
            ' Only files whose extension is exactly ".rdlc" count. The comparison is
            ' case-sensitive, so other casings are skipped.
            For Each reportDefinitionFileName As String In My.Computer.FileSystem.GetFiles(Me.GetReportPathName())
                If Path.GetExtension(reportDefinitionFileName) = ".rdlc" Then
                    'Add report definition to a list.
                    Me._ReportDefinitions.Add(New ReportDefinition(reportDefinitionFileName))
                End If
            Next
        Catch fileNotFoundException As FileNotFoundException
            Dim newExceptionText As StringBuilder

            newExceptionText = New StringBuilder()

            newExceptionText.AppendLine("There was an error loading the Song Book Layout Definition Files.")
            newExceptionText.AppendLine("They are expected to be in the " & Me.GetReportPathName() & " folder.")
            newExceptionText.AppendLine("Please verify there is at least one Song Book Layout Definition (rdlc) file in this folder.")
            newExceptionText.AppendLine("If this problem continues, it may be necessary to reinstall this program.")

            ' Both kinds of failure are reported to the user and the method returns normally,
            ' keeping whatever definitions were read before the error.
            Utilities.ReportException(fileNotFoundException, newExceptionText.ToString(), "Error loading Song Book Layout Definition Files", Me, "")
        Catch ex As Exception
            Utilities.ReportException(ex, Me, "")
        End Try
    End Sub

    ''' <summary>Get a list of unique styles.</summary>
    ''' <remarks></remarks>
    Private Function GetListOfUniqueStyles() As List(Of String)
        ' A null list means no definitions have been read yet. They are loaded and the method
        ' calls itself once; LoadReportDefinitions always leaves a non-null list, so the
        ' recursion stops there.
        Dim styleList As List(Of String)

        If Me._ReportDefinitions IsNot Nothing Then
            styleList = New List(Of String)

            For Each reportDefinition As ReportDefinition In Me._ReportDefinitions
                If Not styleList.Contains(reportDefinition.ReportStyle) Then
                    styleList.Add(reportDefinition.ReportStyle)
                End If
            Next

            styleList.Sort()
        Else
            Me.LoadReportDefinitions()

            Return Me.GetListOfUniqueStyles()
        End If

        Return styleList
    End Function

    ''' <summary>Get a list of groupings for the specified style.</summary>
    ''' <remarks></remarks>
    Private Function GetListOfGroupings(ByVal style As String) As List(Of String)
        ' Uses the same lazy load as GetListOfUniqueStyles. Groupings are not de-duplicated,
        ' since each file yields one grouping.
        Dim groupList As List(Of String)

        If Me._ReportDefinitions IsNot Nothing Then
            groupList = New List(Of String)

            For Each reportDefinition As ReportDefinition In Me._ReportDefinitions
                If reportDefinition.ReportStyle = style Then
                    groupList.Add(reportDefinition.ReportGrouping)
                End If
            Next

            groupList.Sort()
        Else
            Me.LoadReportDefinitions()

            Return Me.GetListOfGroupings(style)
        End If

        Return groupList
    End Function

    ''' <summary>Determine if the specified report name exists or not.</summary>
    ''' <remarks></remarks>
    Private Function IsValidReportDefinition(ByVal baseFileName As String) As Boolean
        ' Looks in the same folder GetReportPathName returns: the report definition folder
        ' under the application directory.
        Dim foundStyle As Boolean

        ' ReSharper disable PossibleNullReferenceException
        foundStyle = My.Computer.FileSystem.FileExists(Path.Combine(My.Application.Info.DirectoryPath, Path.Combine(My.Settings.ReportDefinitionFolderName, baseFileName)))
        ' ReSharper restore PossibleNullReferenceException

        Return foundStyle
    End Function

#End Region

#Region " Private Plural Property Utilities "

    ''' <summary>
    ''' Detects a subtitle that names a grouping other than the selected one. For example, with
    ''' grouping "Artist", the subtitle "Hits By Title" contains "By Title", which differs from
    ''' "By Artist", so it returns True. Matching is case-sensitive.
    ''' </summary>
    Private Function ContainsNonSelectedGroupingText(ByVal subTitle As String) As Boolean
        Dim groupingTextArray() As String

        groupingTextArray = New String() {"By Title", "By Artist", "By Disc", "By Genre", "By Remarks"}

        Dim selectedGroupingText As String

        selectedGroupingText = String.Format("By {0}", Me._SelectedReportDefinition.ReportGrouping)
        For Each groupingText As String In groupingTextArray
            If subTitle.Contains(groupingText) AndAlso groupingText <> selectedGroupingText Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Builds suggestions in this order: the saved subtitle unless it names another grouping,
    ''' then "By &lt;grouping&gt;", then, only while the date filter is on, five dated texts and
    ''' five dated texts with the grouping. Contains checks keep every text unique, so there are
    ''' at most 12.
    ''' </summary>
    Private Function GetListOfSubTitleSuggestions() As List(Of String)
        Dim suggestionList As New List(Of String)()
        Dim potentialSongBookName As String
        Dim dateFormatArray() As String

        Dim filterDate As Date
        Dim showAllSongs As Boolean
        Dim songBookSubTitle As String

        filterDate = Me._SongBookData.SongBookSettings.GetSettingValue("FilterDate", Date.MinValue)
        showAllSongs = Me._SongBookData.SongBookSettings.GetSettingValue("ShowAllSongs", True)
        songBookSubTitle = Me._SongBookData.SongBookSettings.GetSettingValue("SongBookSubTitle", String.Empty)
        ' Each format gives one dated variant. With en-US settings and 27 March 2010, "MMM yy"
        ' yields "Mar 10" and "d MMM yyyy" yields "27 Mar 2010".
        dateFormatArray = New String() {"MM/dd/yy",
                                        "d MMM yyyy",
                                        "MMM yy",
                                        "MMM, yy",
                                        "MMM, yyyy"}


        potentialSongBookName = String.Format("By {0}", Me._SelectedReportDefinition.ReportGrouping)

        If Not Me.ContainsNonSelectedGroupingText(songBookSubTitle) Then
            suggestionList.Add(songBookSubTitle)
        End If

        If Not suggestionList.Contains(potentialSongBookName) Then
            suggestionList.Add(potentialSongBookName)
        End If

        If showAllSongs = False Then
            For Each dateFormat As String In dateFormatArray
                Dim potentialSongListTitle As String
                ' The format is spliced into the placeholder, so "MM/dd/yy" becomes
                ' "{0:MM/dd/yy}" and gives "New Songs as of 03/27/10". The "/" is the
                ' culture's date separator.
                potentialSongListTitle = String.Format("New Songs as of {0:" & dateFormat & "}", filterDate)

                If Not suggestionList.Contains(potentialSongListTitle) Then
                    suggestionList.Add(potentialSongListTitle)
                End If
            Next
            For Each dateFormat As String In dateFormatArray
                Dim potentialNewSongsAndGrouping As String
                ' Produces the combined form, for example "New Songs as of 03/27/10 - (By
                ' Title)".
                potentialNewSongsAndGrouping = String.Format("New Songs as of {0:" & dateFormat & "} - ({1})", filterDate, potentialSongBookName)

                If Not suggestionList.Contains(potentialNewSongsAndGrouping) Then
                    suggestionList.Add(potentialNewSongsAndGrouping)
                End If
            Next
        End If

        Return suggestionList
    End Function

    ''' <summary>
    ''' Accepts only eight-character values, cut into two, two and four characters joined by
    ''' dashes and parsed by Date.TryParse with the current culture. For example, "03272010"
    ''' becomes "03-27-2010". Any other length returns False without parsing.
    ''' </summary>
    Private Function TryGetDate(ByVal value As String, ByRef dateValue As Date) As Boolean
        Dim dateString As String

        'SAMPLE: 03272010

        If value.Length.Equals(8) Then
            dateString = String.Format("{0}-{1}-{2}", value.Substring(0, 2), value.Substring(2, 2), value.Substring(4))

            If Date.TryParse(dateString, dateValue) Then
                Return True
            Else
                Return False
            End If
        Else : Return False
        End If
    End Function

#End Region

#Region " Private Member Utilities "

    ''' <summary>Save the current report definition.</summary>
    ''' <remarks></remarks>
    Private Sub SaveReportDefinition()
        ' Stores only the file name, not the folder, under "ReportFileName".
        ' GetSelectedReportDefinition combines it with the report folder the next time the
        ' form opens.
        Dim styleComboBox As ComboBoxTool
        Dim groupComboBox As ComboBoxTool
        Dim selectedReportFileName As String

        styleComboBox = CType(Me.MainUltraToolbarsManager.Tools("SongBookStyle"), ComboBoxTool)
        groupComboBox = CType(Me.MainUltraToolbarsManager.Tools("SongBookGroup"), ComboBoxTool)

        selectedReportFileName = String.Format("{0}_By{1}.rdlc", styleComboBox.Value, groupComboBox.Value)

        Me._SongBookData.SongBookSettings.SaveSetting("ReportFileName", selectedReportFileName)
    End Sub

    ''' <summary>Refresh the report based on the current settings.</summary>
    ''' <remarks></remarks>
    Friend Sub RefreshReport()
        ' Reset discards the viewer's previous local report, so the data source added next
        ' does not pile up alongside those from earlier refreshes.
        Me.SongBookReportViewer.Reset()

        ' The report path must be set before parameters are applied, because SetParameters
        ' checks parameter names against the loaded definition.
        Me.UpdateReportDefinition()

        Me.AddReportParameters()

        ' Renders whatever flat data FlatSongBookBindingSource currently holds; nothing here
        ' rebuilds that data.
        Me.SongBookReportViewer.RefreshReport()

        Me._DuringInitialReportLoad = False
    End Sub

    ''' <summary>Get the current report path name and complete path.</summary>
    ''' <remarks></remarks>
    Private Function GetReportPathAndFileName() As String
        Return Me._SelectedReportDefinition.ReportFileNameAndPath
    End Function

    ''' <summary>Get the current report path name and complete path.</summary>
    ''' <remarks></remarks>
    Private Function GetReportPathName() As String
        ' ReSharper disable PossibleNullReferenceException
        Return Path.Combine(My.Application.Info.DirectoryPath, My.Settings.ReportDefinitionFolderName)
        ' ReSharper restore PossibleNullReferenceException
    End Function

    ''' <summary>Updates the report definition to the current user defined style.</summary>
    ''' <remarks></remarks>
    Private Sub UpdateReportDefinition()
        Dim reportDataSource As ReportDataSource

        Me.SongBookReportViewer.LocalReport.ReportPath = Me.GetReportPathAndFileName()

        ' "SongBookFlat_Songs" must match the dataset name inside every .rdlc file.
        reportDataSource = New ReportDataSource("SongBookFlat_Songs", Me.FlatSongBookBindingSource)

        Me.SongBookReportViewer.LocalReport.DataSources.Add(reportDataSource)
    End Sub

    ''' <summary>Add all report level parameters.</summary>
    ''' <remarks></remarks>
    Private Sub AddReportParameters()
        ' Turns each settings row into a report parameter named by its key, then adds font
        ' parameters for six report areas and two product values. Every layout file must
        ' declare all of these names.
        Dim reportParameters As New List(Of ReportParameter)
        Dim songBookFonts As SongBookFontsDataSet

        For Each songBookSetting As SongBookDBDataSet.SongBookSettingsRow In CType(Me._SongBookData.SongBookSettings, DataTable).Rows
            ' ShowAllSongs only steers the data conversion, and font keys are sent per area by
            ' AddFontParameters, so neither is passed as a raw setting. ToLower makes the
            ' "font" test match any casing.
            If songBookSetting.Key = "ShowAllSongs" Then
                Continue For 'Processed.  Does not need to be part of the report.
            ElseIf songBookSetting.Key.ToLower.Contains("font") Then
                Continue For 'Processed.  Does not need to be part of the report.
            Else
                If IsNumeric(songBookSetting.Value) Then
                    reportParameters.Add(New ReportParameter(songBookSetting.Key.ToString, songBookSetting.Value.ToString))
                Else
                    reportParameters.Add(New ReportParameter(songBookSetting.Key.ToString, songBookSetting.Value.ToString))
                End If
            End If
        Next

        ' If the customized fonts file is missing, an empty fonts data set is handed to
        ' ReportFont instead.
        Try
            songBookFonts = SongBookFontsHelper.GetGustomizedFontsDataSet()
        Catch fileNotFoundException As FileNotFoundException
            'Use defaults as the existing customized fonts information could not be located.
            songBookFonts = New SongBookFontsDataSet
        End Try

        ' Six areas times six properties gives 36 parameters, named like "SongDetailFontSize"
        ' or "FooterFontColor".
        For Each field As String In New String() {"SongBookTitle", "SongBookSubTitle", "Header", "GroupHeader", "SongDetail", "Footer"}
            Me.AddFontParameters(field, songBookFonts, reportParameters)
        Next

        reportParameters.Add(New ReportParameter("TrialVersion", ApplicationGlobals.g_RegistrationInformation.ApplicationUser.IsInTrial.ToString()))
        reportParameters.Add(New ReportParameter("ProductName", My.Application.Info.ProductName))

        Me.SongBookReportViewer.LocalReport.SetParameters(reportParameters)
    End Sub

    ''' <summary>Adds the specified font parameters to the collection of report parameters.</summary>
    ''' <param name="field"></param>
    ''' <param name="fontsDatabase"></param>
    ''' <param name="parameters"></param>
    ''' <remarks></remarks>
    Private Sub AddFontParameters(ByVal field As String, ByVal fontsDatabase As SongBookFontsDataSet, ByRef parameters As List(Of ReportParameter))
        ' Fonts are looked up by style and area, so each layout style keeps its own font
        ' choices.
        Dim reportFont As New ReportFont(Me._SelectedReportDefinition.ReportStyle, field, fontsDatabase)

        parameters.Add(New ReportParameter(String.Format("{0}FontName", field), reportFont.FontName))
        parameters.Add(New ReportParameter(String.Format("{0}FontSize", field), reportFont.FontSize.ToString()))
        parameters.Add(New ReportParameter(String.Format("{0}FontWeight", field), reportFont.FontWeight))
        parameters.Add(New ReportParameter(String.Format("{0}FontStyle", field), reportFont.FontStyle))
        parameters.Add(New ReportParameter(String.Format("{0}FontDecoration", field), reportFont.FontDecoration))
        parameters.Add(New ReportParameter(String.Format("{0}FontColor", field), reportFont.FontColor))
    End Sub

    ''' <summary>Sets the data source of the report binding source.</summary>
    ''' <remarks></remarks>
    Private Sub SetDataSources()
        ' DataMember "Songs" is set again here, as Mono drops the designer's; the report then
        ' reads the Songs table of the rebuilt data set.
        Me.FlatSongBookBindingSource.DataSource = Me._FlatSongBookData
        Me.FlatSongBookBindingSource.DataMember = "Songs"
    End Sub

    ''' <summary>Runs the song book database conversion process.</summary>
    ''' <remarks></remarks>
    Private Sub RunBackgroundDatabaseConversion()
        ' RunWorkerAsync cannot start while the worker is busy. IsBusy clears only after the
        ' completion callback runs on this thread, so DoEvents keeps pumping messages until
        ' that happens.
        While Me.DatabaseConversionBackgroundWorker.IsBusy
            Application.DoEvents()
        End While

        ' The wait cursor stays on until RunWorkerCompleted turns it off.
        Application.UseWaitCursor = True

        Me.DatabaseConversionBackgroundWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Prefers the layout saved under "ReportFileName". If that file is gone, it falls back to
    ''' "Default_ByTitle.rdlc"; if that is missing too, it throws InvalidOperationException
    ''' listing both paths.
    ''' </summary>
    Private Function GetSelectedReportDefinition() As ReportDefinition
        Dim selectedReportFileName As String

        selectedReportFileName = Path.Combine(Me.GetReportPathName(), Me._SongBookData.SongBookSettings.FindByKey("ReportFileName").Value)

        If My.Computer.FileSystem.FileExists(selectedReportFileName) Then
            Return New ReportDefinition(selectedReportFileName)
        Else
            Dim potentialDefaultReport As String

            potentialDefaultReport = Path.Combine(Me.GetReportPathName(), "Default_ByTitle.rdlc")

            If My.Computer.FileSystem.FileExists(potentialDefaultReport) Then
                Return New ReportDefinition(potentialDefaultReport)
            Else
                Dim exceptionText As New StringBuilder()

                exceptionText.AppendLine("Could not load either the selcted or the default song book definition.  Please re-install this application and contact your vendor if the problem continues.")
                exceptionText.AppendLine()
                exceptionText.AppendLine(String.Format("Selected file name: '{0}'", selectedReportFileName))
                exceptionText.AppendLine()
                exceptionText.AppendLine(String.Format("Default file name: '{0}'", potentialDefaultReport))

                Throw New InvalidOperationException(exceptionText.ToString())
            End If
        End If
    End Function

#End Region

#Region " Form Event Handlers "

    ''' <summary>
    ''' The size is saved only for a normal window, so closing while maximized keeps the last
    ''' normal size for next time.
    ''' </summary>
    Private Sub SongBookViewerForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.WindowState = FormWindowState.Maximized Then
            My.Settings.SongBookViewerWindowState = FormWindowState.Maximized
        Else
            My.Settings.SongBookViewerSize = Me.Size
            My.Settings.SongBookViewerWindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub SongBookViewerForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saving here, while the combos still exist, makes the next opening start with the
        ' same style and grouping.
        Me.SaveReportDefinition()
    End Sub

    Private Sub SongBookViewerForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.InitializeForm()

        Me.Icon = My.Resources.ALTAVO_ApplicationIcon

        Me.MainUltraToolbarsManager.Ribbon.ApplicationMenuButtonImage = My.Resources.ALTAVO_ApplicationButtonIcon

        ' Toolbar events are switched off while the tools are filled, so setting their values
        ' does not run ToolValueChanged, which would save settings and refresh the report
        ' before any data exists.
        Me.MainUltraToolbarsManager.EventManager.AllEventsEnabled = False

        Me.ConfigureFormTitle()

        ' Order matters here. Definitions must be read before the style combo is filled, and
        ' the style combo must hold a value before the grouping combo checks files against it.
        Me.LoadReportDefinitions()

        Me.LoadSongBookStyleComboBox()
        Me.LoadSongBookCaseComboBox()
        Me.LoadSongBookGroupingComboBox(Me._SelectedReportDefinition.ReportStyle)
        Me.LoadReportTitleTextBox()
        Me.LoadReportSubTitleComboBox()
        Me.LoadOnlyShowSongsAfterCheckBox()

        Me.ConfigureFilterDateTextBox()
        Me.LoadFilterDateMaskedEditor()

        Me.InitializeHelpProvider()

        Me.MainUltraToolbarsManager.EventManager.AllEventsEnabled = True
    End Sub

    Private Sub SongBookViewerForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.BringToFront()

        ' The first render happens only here: the worker builds the flat data, and its
        ' completion handler binds that data and refreshes the report.
        Me.RunBackgroundDatabaseConversion()
    End Sub

#End Region

#Region " Main Ultra Toolbar Manager Event Handlers "

    Private Sub MainUltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles MainUltraToolbarsManager.ToolClick
        Select Case e.Tool.Key
            Case "Close Form"
                ApplicationGlobals.g_EventLogger.AddEntry("User selected CLOSE WINDOW from menu system.")
                Me.Close()
            Case "Print"
                ApplicationGlobals.g_EventLogger.AddEntry("User selected PRINT from menu system.")

                Try
                    Me.SongBookReportViewer.PrintDialog()
                Catch ex As System.ComponentModel.Win32Exception
                    ' Only these two exact messages get the printer hint; any other
                    ' Win32Exception is rethrown.
                    If ex.Message = "The handle is invalid" Or ex.Message = "The operation completed successfully" Then
                        ApplicationGlobals.g_EventLogger.AddExceptionInformation(ex, "Problem when printing a song book")
                        'MSDN reports this occurs when applications share printer drivers and use the same printer.

                        Dim exceptionText As New StringBuilder()
                        exceptionText.AppendFormat("{0} is unable to access and/or use your selected printer.  Please ensure your printer's driver is properly installed and try again.  If all else fails, export your song book to a PDF document and try to print with Adobe® Reader®.", Utilities.GetResolvedApplicationName())
                        MessageBox.Show(exceptionText.ToString, Utilities.GetResolvedApplicationName(), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else : Throw
                    End If
                End Try
            Case "SongBookRefresh"
                ApplicationGlobals.g_EventLogger.AddEntry("User selected REFRESH from menu system.")
                Me.RunBackgroundDatabaseConversion()
            Case "SongBookEditFonts"
                ApplicationGlobals.g_EventLogger.AddEntry("User selected EDIT FONTS from menu system.")
                Dim customizeSongBookFontsForm As New CustomizeSongBookFontsForm(Me._SelectedReportDefinition.ReportStyle, Me)
                customizeSongBookFontsForm.ShowDialog()
            Case "Only Show Songs After"
                ApplicationGlobals.g_EventLogger.AddEntry("User ONLY SHOW SONGS AFTER from menu system.")
                Dim stateButtonTool As StateButtonTool

                stateButtonTool = CType(MainUltraToolbarsManager.Tools("Only Show Songs After"), StateButtonTool)

                ' Stores the inverse of the button state as "True" or "False" text.
                Me._SongBookData.SongBookSettings.SaveSetting("ShowAllSongs", (Not stateButtonTool.Checked).ToString())
                ' Suggestions are rebuilt because dated subtitles exist only while filtering.
                Me.LoadReportSubTitleComboBox()
                Me.ConfigureFilterDateTextBox()
                Me.RunBackgroundDatabaseConversion()
            Case "Help"
                ApplicationGlobals.g_EventLogger.AddEntry("User selected HELP from menu system.")

                Dim helpNavigator As HelpNavigator

                helpNavigator = HelpNavigator.TableOfContents

                Help.ShowHelp(Me, Me.HelpProvider.HelpNamespace, helpNavigator)
        End Select
    End Sub

    Private Sub MainUltraToolbarsManager_ToolValueChanged(ByVal sender As Object, ByVal e As ToolEventArgs) Handles MainUltraToolbarsManager.ToolValueChanged
        Select Case e.Tool.Key
            Case "SongBookStyle"
                Dim comboBoxTool As ComboBoxTool

                comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookStyle"), ComboBoxTool)

                ' The groupings are rebuilt for the new style first, so the definition is
                ' built from a grouping that belongs to that style.
                Me.LoadSongBookGroupingComboBox(comboBoxTool.Value.ToString)
                Me.SetSelectedReportDefinitionFromComboBoxes()
                Me.RefreshReport()
            Case "SongBookGroup"
                Dim comboBoxTool As ComboBoxTool

                comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookGroup"), ComboBoxTool)

                Me.SetSelectedReportDefinitionFromComboBoxes()
                ' Suggestions are rebuilt so that "By <grouping>" matches the new grouping.
                Me.LoadReportSubTitleComboBox()
                Me.RefreshReport()
            Case "Case"
                Dim comboBoxTool As ComboBoxTool

                comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Case"), ComboBoxTool)
                ' Stored as the enum's integer, which LoadSongBookCaseComboBox casts back the
                ' next time the form opens.
                My.Settings.SongBookCase = CType(comboBoxTool.Value, Integer)

                ' Stop followed by Start restarts the 500 ms interval, so a burst of changes
                ' causes one reload after the changes settle. Case needs a data rebuild
                ' because the conversion applies it.
                Me.ReloadDataAndRefreshTimer.Stop()
                Me.ReloadDataAndRefreshTimer.Start()
            Case "SongBookTitle"
                Dim textBoxTool As TextBoxTool

                textBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookTitle"), TextBoxTool)

                ' Title and subtitle are report parameters, so a re-render from the saved
                ' settings is enough; RefreshTimer debounces typing.
                Me._SongBookData.SongBookSettings.SaveSetting("SongBookTitle", textBoxTool.Text)

                Me.RefreshTimer.Stop()
                Me.RefreshTimer.Start()
            Case "SongBookSubTitle"
                Dim comboBoxTool As ComboBoxTool

                comboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("SongBookSubTitle"), ComboBoxTool)

                Me._SongBookData.SongBookSettings.SaveSetting("SongBookSubTitle", comboBoxTool.Text)

                Me.RefreshTimer.Stop()
                Me.RefreshTimer.Start()
            Case "Filter Date"
                Dim maskedEditTool As MaskedEditTool
                Dim dateValue As Date

                maskedEditTool = CType(Me.MainUltraToolbarsManager.Tools("Filter Date"), MaskedEditTool)

                ' An empty editor gives DBNull. In that case, or when TryGetDate rejects the
                ' text, nothing is saved or reloaded.
                If maskedEditTool.Value IsNot DBNull.Value AndAlso TryGetDate(maskedEditTool.Value.ToString(), dateValue) Then
                    ' The date filters rows during conversion, so this schedules a data
                    ' rebuild rather than only a re-render.
                    Me._SongBookData.SongBookSettings.SaveSetting("FilterDate", dateValue.ToLongDateString())
                    Me.LoadReportSubTitleComboBox()
                    Me.ReloadDataAndRefreshTimer.Stop()
                    Me.ReloadDataAndRefreshTimer.Start()
                End If
            Case "Search Help"
                ' Restarted on every change, so help opens once, 1000 ms after typing stops.
                Me.SearchHelpTimer.Stop()
                Me.SearchHelpTimer.Start()
        End Select
    End Sub

#End Region

#Region " Timer Event Handlers "

    ''' <summary>
    ''' One-shot debounce: runs once after the last restart, then stops itself instead of
    ''' refreshing every 500 ms.
    ''' </summary>
    Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        Me.RefreshReport()

        Dim timer As System.Windows.Forms.Timer

        'Turn timer of so it does not have a chance to run more than we need.
        timer = CType(sender, System.Windows.Forms.Timer)
        timer.Stop()
    End Sub

    ''' <summary>
    ''' Uses the same one-shot pattern, but rebuilds the flat data first, as case and date
    ''' changes require.
    ''' </summary>
    Private Sub ReloadDataAndRefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadDataAndRefreshTimer.Tick
        Me.RunBackgroundDatabaseConversion()
        Dim timer As System.Windows.Forms.Timer

        'Turn timer of so it does not have a chance to run more than we need.
        timer = CType(sender, System.Windows.Forms.Timer)
        timer.Stop()
    End Sub

    Private Sub SearchHelpTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchHelpTimer.Tick
        Dim searchHelpComboBoxTool As ComboBoxTool

        searchHelpComboBoxTool = CType(Me.MainUltraToolbarsManager.Tools("Search Help"), ComboBoxTool)

        ' Compares the combo's Value with the clear entry's text; in every other case the
        ' typed Text is the keyword.
        If searchHelpComboBoxTool.Value.ToString = "<Clear Entries>" Then
            Me.ClearHelpIndexSearchStrings()
        Else
            Dim searchKeyWord As String

            searchKeyWord = searchHelpComboBoxTool.Text

            ' Empty text does nothing; any other text is recorded in the history before the
            ' help index opens.
            If Not String.IsNullOrEmpty(searchKeyWord) Then
                Me.InsertHelpIndexSearchStringEntry(searchKeyWord)

                Help.ShowHelp(Me, Me.HelpProvider.HelpNamespace, HelpNavigator.KeywordIndex, searchKeyWord)
            End If
        End If

        Dim timer As System.Windows.Forms.Timer

        'Turn timer of so it does not have a chance to run more than we need.
        timer = CType(sender, System.Windows.Forms.Timer)
        timer.Stop()
    End Sub

#End Region

#Region " Background Worker Event Handlers "

    ''' <summary>
    ''' Runs on a worker thread. It converts the songs with the current case and, unless
    ''' ShowAllSongs is set, keeps only songs after the saved filter date.
    ''' </summary>
    Private Sub DatabaseConversionBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DatabaseConversionBackgroundWorker.DoWork
        Dim filterDate As Date
        Dim showAllSongs As Boolean

        showAllSongs = Me._SongBookData.SongBookSettings.GetSettingValue("ShowAllSongs", True)

        If showAllSongs Then
            e.Result = Me._SongBookData.ToSongBookFlat(Me.CaseStyle)
        Else
            filterDate = Me._SongBookData.SongBookSettings.GetSettingValue("FilterDate", Date.MinValue)

            e.Result = Me._SongBookData.ToSongBookFlat(filterDate, Me.CaseStyle)
        End If
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes: rebuilds the flat data from the result, binds it, renders
    ''' the report, then ends the wait cursor.
    ''' </summary>
    Private Sub DatabaseConversionBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DatabaseConversionBackgroundWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            Application.UseWaitCursor = False
            Utilities.ReportException(e.Error, Me)
            Return
        End If

        ' The data set is emptied and kept rather than replaced, so the binding source keeps
        ' its object. AcceptChanges commits the removals.
        If Me._FlatSongBookData Is Nothing Then
            Me._FlatSongBookData = New SongBookFlat
        Else
            Me._FlatSongBookData.Songs.Clear()
            Me._FlatSongBookData.AcceptChanges()
        End If

        ' Merge with preserveChanges True copies the converted rows into the emptied table.
        Me._FlatSongBookData.Merge(CType(e.Result, DataSet), True)
        Me._FlatSongBookData.AcceptChanges()

        Me.SetDataSources()
        Me.RefreshReport()

        Application.UseWaitCursor = False
    End Sub

#End Region

End Class
