Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Edits a FileExtensions list through FileExtensiionsBindingSource, which feeds both the grid and
''' the navigator toolbar. The constructor sorts the list, binds it, then attaches a drop-down of
''' category names to the Category column. Assigning Extensions later only rebinds; it neither sorts
''' nor rebuilds the drop-down. The Sort button strips duplicate and empty items and refreshes the
''' bindings. New rows are built in AddingNew with a category copied from the last item, and OK or
''' Cancel only set DialogResult before closing.
''' </summary>
Public Class EditFileExtensionsForm

    Private _Extensions As FileExtensions
    Public Sub New(ByVal extensions As FileExtensions)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Assign private stored value of fileExtensions to the parm
        ' passed in.   This will be self-populated with data if not
        ' this is called from a lopp or such, so make sure the datasources
        ' is re-bound
        _Extensions = extensions
        ' Sorting before the first bind makes the grid open in sorted order; the Extensions setter
        ' skips this step.
        _Extensions.Sort()
        SetDataSources()
        ' Must follow InitializeComponent, which creates band 0 and its "Category" column that
        ' this method looks up.
        BuildAndAssociateCategoryValueList()
    End Sub

    ' We cannot accept anymore parameters than what standard Form type supports, 
    ' because then we will not be able to use the constructor on an instance of
    ' this form in the ShowForm() extension
    ' as a workaround, we can let the base constructor create from that base constructor
    ' we can obtain the instance of this form via Me meaning "this form instance" and 
    ' operate on it. 
    Public Sub New(ByVal extensions As FileExtensions, ByVal helpFileName As String, ByVal helpTopicId As String)
        Me.New(extensions)
        ' Runs after the chained constructor, so the grid is already bound when help is
        ' configured.
        SetHelpFileAndTopic(helpFileName, helpTopicId)
    End Sub
    Public Property Extensions As FileExtensions
        Get
            Return _Extensions
        End Get
        Set(ByVal value As FileExtensions)
            ' assign passed in value to the propertie's backed store value.
            _Extensions = value
            ' re-bind to datasource after udpating the vaue 
            SetDataSources()
        End Set
    End Property

    Public Sub SetHelpFileAndTopic(ByVal helpFileName As String, ByVal helpTopicID As String)
        ' The caption help button only appears because the designer sets MaximizeBox and
        ' MinimizeBox to False.
        Me.HelpButton = True
        Me.HelpProvider.HelpNamespace = helpFileName
        ' The designer already sets HelpNavigator.Topic, so this keyword is opened as a topic
        ' inside helpFileName.
        Me.HelpProvider.SetHelpKeyword(Me, helpTopicID)
    End Sub

    Private Sub SetDataSources()
        ' Replaces the design-time type placeholder with the live list, which the grid and
        ' navigator then show.
        FileExtensiionsBindingSource.DataSource = _Extensions
    End Sub

    ''' <summary>
    ''' Creates and associates a fiulled with values version of the 
    ''' ValueList with the Category field of the FileEXtension object
    ''' This enables auto completion.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BuildAndAssociateCategoryValueList()
        Dim categotyValueList As New ValueList
        ' create a valueListITem temporary item instance
        ' build the list of valid values
        Dim categotyNameValues As String() = [Enum].GetNames(GetType(FileExtensionCategoryType))
        Dim valueListItem As ValueListItem
        For Each categoryName As String In categotyNameValues
            valueListItem = New ValueListItem(categoryName)
            categotyValueList.ValueListItems.Add(valueListItem)
        Next
        With FileExtensionsUltraGrid.DisplayLayout.Bands(0).Columns("Category")
            .ValueList = categotyValueList
            ' DropDownValidate makes the grid reject typed text that does not match one of the
            ' enum names.
            .Style = ColumnStyle.DropDownValidate
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
        End With
    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SortToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortToolStripButton.Click
        ' The list is changed behind the binding source's back, so ResetBindings(False) makes the
        ' grid reread it; False says the item schema is unchanged.
        _Extensions.RemoveDuplicatedAndEmptyItems()
        ' rebind to the datasource to pick up ant changes that were made.
        FileExtensiionsBindingSource.ResetBindings(False)
    End Sub

    ''' <summary>
    ''' If handler has a last instance of the category just set this 
    ''' new object to that as well.   That makes it faster for users
    ''' to enter large lists, say all the gif types that can map to the
    ''' response category.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Bug 2105</remarks>
    Private Sub FileExtensiionsBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles FileExtensiionsBindingSource.AddingNew
        Dim extensions As FileExtensions = DirectCast(Me.FileExtensiionsBindingSource.List, FileExtensions)

        Dim defaultCategory As FileExtensionCategoryType
        ' An empty list falls back to Karaoke. For example, with items mp3 as Karaoke and zip as
        ' Video, the new row gets Video from the last list item, whatever order the grid displays.
        If extensions Is Nothing OrElse extensions.Count = 0 Then
            defaultCategory = FileExtensionCategoryType.Karaoke
        Else
            defaultCategory = extensions.Item(extensions.Count - 1).Category
        End If
        ' create the new object and assign the defauling category type so the user
        ' does not have to manually assign it
        Dim fileExtension As New FileExtension
        fileExtension.Category = defaultCategory
        ' Supplying NewObject makes the binding source add this instance instead of building a
        ' default one.
        e.NewObject = fileExtension
    End Sub

End Class
