Imports SyviRix.Freedb

<CLSCompliant(True)> _
Public Class SelectCddbQueryResultForm

    ''' <summary>
    ''' Held until Load binds it to the grid, so the grid shows nothing from it before the form
    ''' loads.
    ''' </summary>
    Private m_resultCollection As QueryResultCollection

    Public Sub New(ByVal resultCollection As QueryResultCollection)
        MyBase.New()
        InitializeComponent()
        Me.m_resultCollection = resultCollection
    End Sub

    Public ReadOnly Property SelectedQueryResult() As QueryResult
        Get
            ' The grid is bound to QueryResultBindingSource, so the binding source's current item
            ' is the match in the active row; with no active row the property returns Nothing.
            If Not QueryResultCollectionUltraGrid.ActiveRow Is Nothing Then
                Return CType(Me.QueryResultBindingSource.Current, QueryResult)
            End If
            Return Nothing
        End Get
    End Property

    Private Sub SelectCddbQueryResultForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.ALTAVO_ApplicationIcon
        ' Replaces the design-time type with the actual results, and it runs before the saved grid
        ' layout is loaded.
        Me.QueryResultBindingSource.DataSource = Me.m_resultCollection
        Utilities.LoadUltraGridLayout(Me.QueryResultCollectionUltraGrid)

    End Sub

    Private Sub SelectCddbQueryResultForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Runs on every close, so the layout is saved whether the user selected a match or
        ' cancelled.
        Utilities.SaveUltraGridLayout(Me.QueryResultCollectionUltraGrid)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles SelectButton.Click
        ' Without an active row the dialog stays open, so an OK result always comes with a row
        ' selected.
        If Not Me.QueryResultCollectionUltraGrid.ActiveRow Is Nothing Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Please select a match.", "Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles CancelSelectButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
