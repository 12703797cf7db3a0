Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports SyviRix.ValbeTro.Data
Imports Data = SyviRix.ValbeTro.Data
Imports Infragistics.Win.Misc

''' <summary>
''' Edits the genre table handed in by the caller and keeps the navigation toolbar in step with
''' GenreBindingSource. ListChanged drives the record count caption. PositionChanged drives the
''' position box and the enabled state of the buttons.
''' </summary>
Public Class EditGenreForm
    ''' <summary>
    ''' Holds the caller's own GenreDataTable, so every grid edit lands directly in it. OK and
    ''' Cancel then decide the outcome with AcceptChanges or RejectChanges. It stays Nothing when
    ''' only the parameterless constructor runs, and the OK, Cancel, Save, CancelEdit and Delete
    ''' paths all need it set.
    ''' </summary>
    Private m_Genredata As SongBookDBDataSet.GenreDataTable


    Public Sub New(ByRef genreData As SongBookDBDataSet.GenreDataTable)
        ' Runs InitializeComponent first, which binds GenreBindingSource to the dataset type.
        ' SetDataSources must come after it to point the binding at the real table.
        Me.New()
        m_Genredata = genreData
        SetDataSources()
    End Sub


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitializeHelpProvider()

    End Sub

#Region " Private Methods "

    ''' <summary>
    ''' Sets the default location of the Help file.  If you wish to change the
    ''' location of the CHM file, modify the value of the HelpFileName setting
    ''' in the project properties.
    ''' </summary>
    Private Sub InitializeHelpProvider()

        'Set the path to the help file that applies to all controls on this form.
        HelpProvider.HelpNamespace = IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.HelpFileName)

    End Sub

    ''' <summary>
    ''' Evaluates the total number of records, the current position, and 
    ''' maintains the correct state of the controls.
    ''' </summary>
    ''' <param name="bindingSource">This is the BindingSource component that is 
    ''' associated with the DataGrid.</param>
    ''' <remarks>When looping through a list, this method should be called, even after the 
    ''' initial component is initialized, after every move next and move previous 
    ''' to validate that the List is positioned on a valid row and that the
    ''' correct enabled/disabled states are being maintained.</remarks>
    Private Sub ConfigureNavigationToolbar(ByVal bindingSource As BindingSource)

        ' Sets the Enabled state of each tool from the row count and the current position. It is
        ' called from UpdateCurrentPosition and the ListChanged handler, so the states refresh when
        ' the position or the list changes.
        With UltraToolbarsManager

            ' Three cases: an empty list allows only AddNew, a single row disables all movement,
            ' and two or more rows decide the movement buttons by position.
            If bindingSource.Count = 0 Then
                'Nothing in list

                'First
                .Tools("MoveFirst").SharedProps.Enabled = False
                'Previous
                .Tools("MovePrevious").SharedProps.Enabled = False
                'Current position
                .Tools("CurrentPosition").SharedProps.Enabled = False
                'Record Count
                .Tools("RecordCount").SharedProps.Enabled = False
                'Next
                .Tools("MoveNext").SharedProps.Enabled = False
                'Last
                .Tools("MoveLast").SharedProps.Enabled = False

                'List is empty,  so we can add new
                .Tools("AddNew").SharedProps.Enabled = True
                'List is empty,  so we cannot delete
                .Tools("Delete").SharedProps.Enabled = False

                'List is empty, so Save/Cancel are disabled
                .Tools("SaveRecord").SharedProps.Enabled = False
                .Tools("CancelEdit").SharedProps.Enabled = False

            ElseIf bindingSource.Count = 1 Then
                'One entry in the list
                'First
                .Tools("MoveFirst").SharedProps.Enabled = False
                'Previous
                .Tools("MovePrevious").SharedProps.Enabled = False
                'Current position
                .Tools("CurrentPosition").SharedProps.Enabled = True
                'Record Count
                .Tools("RecordCount").SharedProps.Enabled = True
                'Next
                .Tools("MoveNext").SharedProps.Enabled = False
                'Last
                .Tools("MoveLast").SharedProps.Enabled = False

                'We can delete since there is one item in the list
                .Tools("Delete").SharedProps.Enabled = True
                'We can always add more
                .Tools("AddNew").SharedProps.Enabled = True
                'We can always save
                .Tools("SaveRecord").SharedProps.Enabled = True
                'We can always cancel
                .Tools("CancelEdit").SharedProps.Enabled = True
            Else
                'We can always save
                .Tools("SaveRecord").SharedProps.Enabled = True
                'We can always cancel
                .Tools("CancelEdit").SharedProps.Enabled = True

                'We have more than one item
                'Current position
                .Tools("CurrentPosition").SharedProps.Enabled = True
                'Record Count
                .Tools("RecordCount").SharedProps.Enabled = True
                'We can always add more
                .Tools("AddNew").SharedProps.Enabled = True
                'We can delete since there is at least one item in the list
                .Tools("Delete").SharedProps.Enabled = True

                'Now,  we can enable based on the actual position
                '(First, Between First And Last, Last)
                Dim position As Integer = bindingSource.Position
                ' Case order matters: 0 is tested before the middle range, so the first row never
                ' matches "Is < Count - 1". For example, with Count = 3, position 1 enables all
                ' four buttons and position 2 disables Next and Last.
                Select Case position
                    Case 0
                        .Tools("MoveFirst").SharedProps.Enabled = False
                        .Tools("MovePrevious").SharedProps.Enabled = False
                        .Tools("MoveNext").SharedProps.Enabled = True
                        .Tools("MoveLast").SharedProps.Enabled = True
                    Case Is < bindingSource.Count - 1
                        .Tools("MoveFirst").SharedProps.Enabled = True
                        .Tools("MovePrevious").SharedProps.Enabled = True
                        .Tools("MoveNext").SharedProps.Enabled = True
                        .Tools("MoveLast").SharedProps.Enabled = True
                    Case bindingSource.Count - 1
                        .Tools("MoveFirst").SharedProps.Enabled = True
                        .Tools("MovePrevious").SharedProps.Enabled = True
                        .Tools("MoveNext").SharedProps.Enabled = False
                        .Tools("MoveLast").SharedProps.Enabled = False
                End Select
            End If
        End With

    End Sub

    Private Sub UpdateRecordCount(ByVal bindingSource As BindingSource)

        ' Replaces the designer's "of {0}" caption with the live count, so five rows show "of 5".
        UltraToolbarsManager.Tools("RecordCount").SharedProps.Caption = _
             String.Format("of {0}", bindingSource.Count)

    End Sub

    Private Sub UpdateCurrentPosition(ByVal bindingSource As BindingSource)

        ' The position box shows a 1-based number, so Position 0 displays as "1".
        Dim ttCurrentPostion As TextBoxTool = _
          CType(UltraToolbarsManager.Tools("CurrentPosition"), TextBoxTool)
        'Position uses a zero-based index
        ttCurrentPostion.Text = (bindingSource.Position + 1).ToString
        ' Refreshing the buttons here makes every move, add or delete that changes the position
        ' also update their enabled state.
        ConfigureNavigationToolbar(bindingSource)

    End Sub

    Private Sub DeleteCurrentItem()
        ' Current is Nothing when the list is empty, and the cast of Nothing stays Nothing, which
        ' the next check guards against.
        Dim drv As DataRowView = CType(GetActiveBindingSource.Current, DataRowView)

        If Not drv Is Nothing Then
            Dim genreToDelete As Integer = Convert.ToInt32(drv.Item("GenreID"))
            ' Starts at 0. The message below reports whatever value IsGenreInUse leaves in it.
            Dim numberOfSongsUsingThisGenre As Integer = 0
            ' A genre that songs still point to is kept and the user is warned. Only an unused
            ' genre is removed from the binding source.
            If m_Genredata.IsGenreInUse(genreToDelete, numberOfSongsUsingThisGenre) Then
                'Alert user it can't be deleted.
                Windows.Forms.MessageBox.Show( _
                "Unable to delete this genre record.  It is in use by " & numberOfSongsUsingThisGenre & " songs.  Please ensure no songs are currently pointing to this genre and try the deletion again.", "Unable to Delete", _
                Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)

            Else
                'Go ahead and delete it
                GetActiveBindingSource.RemoveCurrent()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Allows the focused grid/bindingSource/table combination to be centralized.
    ''' </summary>
    ''' <returns>A reference to the active BindingSource component.</returns>
    Private Function GetActiveBindingSource() As Windows.Forms.BindingSource

        ' The form has a single grid and binding source, so every toolbar and button action goes
        ' through this one.
        Return GenreBindingSource

    End Function

    ''' <summary>
    ''' Populate the BindingSource and appropriate DataGrids.
    ''' </summary>
    Private Sub SetDataSources()

        ' Swaps the design-time dataset type for the caller's table. From then on, grid edits and
        ' navigation operate on that table.
        Me.GenreBindingSource.DataSource = m_Genredata
        ' Mono refuses the designer's Sort on the design-time type, so it is set here.
        Me.GenreBindingSource.Sort = "GenreName ASC"

    End Sub
#End Region


#Region "Form Event Handlers"

    Private Sub EditGenreForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
        ' Paired with SaveUltraGridLayout on close, so grid layout changes carry over to the next
        ' time the dialog opens.
        Utilities.LoadUltraGridLayout(EditGenreUltraGrid)
    End Sub

    Private Sub EditGenreForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Utilities.SaveUltraGridLayout(EditGenreUltraGrid)
    End Sub

    Private Sub EditGenreCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditGenreCancelButton.Click
        ' CancelEdit drops a row still being edited, then RejectChanges reverts the table to its
        ' last accepted state. Changes already applied with the SaveRecord tool have been accepted
        ' and are not undone here.
        GetActiveBindingSource.CancelEdit()
        m_Genredata.RejectChanges()
        ' Set explicitly because Close is called from the handler, so the caller always sees
        ' Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub EditGenreOKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditGenreOKButton.Click
        ' EndEdit must come first so a row still in edit is committed before AcceptChanges. After
        ' AcceptChanges every row reads as Unchanged and deleted rows are gone from the table.
        GetActiveBindingSource.EndEdit()
        m_Genredata.AcceptChanges()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

#Region "Navigation ToolbarEventHandlers"

    Private Sub UltraToolbarsManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager.ToolClick

        ' These keys must match the tool keys built in InitializeComponent; an unmatched key does
        ' nothing.
        Select Case e.Tool.Key
            Case "MoveFirst"
                GetActiveBindingSource.MoveFirst()
            Case "MovePrevious"
                GetActiveBindingSource.MovePrevious()
            Case "CurrentPosition"
                Dim ttCurrentPostion As TextBoxTool = _
                    CType(UltraToolbarsManager.Tools("CurrentPosition"), TextBoxTool)
                Dim position As Integer
                ' Accepts only a whole number from 1 to Count. With 4 rows, "3" moves to Position
                ' 2, while "5" or "abc" puts back the current 1-based position.
                If Integer.TryParse(ttCurrentPostion.Text, position) Then
                    If position > 0 And position < GetActiveBindingSource.Count + 1 Then
                        'Parse good and position within range,  all good.
                        'Note the -1 as position assumes a zero-based index.
                        GetActiveBindingSource.Position = position - 1
                    Else
                        'Parse good but position not in range,  reset position 
                        ttCurrentPostion.Text = (GetActiveBindingSource.Position + 1).ToString()
                    End If
                Else
                    'Parse failed,  reset position to what it was.
                    ttCurrentPostion.Text = (GetActiveBindingSource.Position + 1).ToString()
                End If

            Case "MoveNext"
                GetActiveBindingSource.MoveNext()
            Case "MoveLast"
                GetActiveBindingSource.MoveLast()

            Case "AddNew"
                ' AddNew appends a row and moves to it, and the PositionChanged handler then
                ' refreshes the toolbar.
                GetActiveBindingSource.AddNew()

            Case "Delete"
                ' Deletion goes through the in-use check rather than straight to RemoveCurrent.
                DeleteCurrentItem()

            Case "SaveRecord"
                ' Same commit as OK but the dialog stays open, and a later Cancel cannot roll
                ' these changes back.
                GetActiveBindingSource.EndEdit()
                m_Genredata.AcceptChanges()
            Case "CancelEdit"
                ' Same rollback as Cancel, reverting to the last accepted state without closing
                ' the dialog.
                GetActiveBindingSource.CancelEdit()
                m_Genredata.RejectChanges()
        End Select

    End Sub

#End Region

#Region "DataBinding Event Handlers"


    Private Sub GenreBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles GenreBindingSource.ListChanged
        Dim bindingSource As BindingSource = CType(sender, BindingSource)
        ' The count caption and the button states are refreshed here, since the count can change
        ' while the position stays the same.
        UpdateRecordCount(bindingSource)
        ConfigureNavigationToolbar(bindingSource)
    End Sub


    Private Sub GenreBindingSource_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenreBindingSource.PositionChanged
        Dim bindingSource As BindingSource = CType(sender, BindingSource)
        ' Keeps the position box and the enabled state of the navigation buttons current after
        ' every move.
        UpdateCurrentPosition(bindingSource)
    End Sub

#End Region


End Class
