Imports System.Data

Namespace Forms
Friend Class TipsForm

#Region " Member Fields "

    ''' <summary>
    ''' Tips data set the form reads from; the binding source uses its Tips member, and the tips
    ''' shown are marked in it when the form closes.
    ''' </summary>
    Private _Data As TipsDataSet

    ''' <summary>
    ''' IDs of every tip that became the current row, each kept once in the order first seen.
    ''' </summary>
    Private _TipsShown As List(Of Integer)

    ' used to prevent code in the CurrentChanged handler from marking a tip as read
    Private _SuppressMarkingTipAsRead As Boolean = False

    ''' <summary>
    ''' Read only by SetDataSources during Load, so it must be set before the form is shown.
    ''' </summary>
    Private _DisplayMethod As TipDisplayMethod = TipDisplayMethod.Normal

#End Region

#Region " Constructors "

    ''' <summary>
    ''' InitializeComponent runs before the null check, so a null data set still builds the controls
    ''' before ArgumentNullException is thrown.
    ''' </summary>
    Friend Sub New(ByVal data As TipsDataSet)
        MyBase.New()

        InitializeComponent()

        If data Is Nothing Then
            Throw New ArgumentNullException("data")
        End If

        _Data = data
        _TipsShown = New List(Of Integer)

    End Sub

    Friend Sub New(ByVal data As TipsDataSet, ByVal displayMethod As TipDisplayMethod)
        Me.New(data)

        _DisplayMethod = displayMethod

    End Sub

#End Region

#Region " Public Properties "

    Public Property ShowTipsAtStartup() As Boolean
        Get
            Return ShowTipsAtStartupCheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            ShowTipsAtStartupCheckBox.Checked = value
        End Set
    End Property

    Public Property DisplayMethod() As TipDisplayMethod
        Get
            Return _DisplayMethod
        End Get
        Set(ByVal value As TipDisplayMethod)
            _DisplayMethod = value
        End Set
    End Property

#End Region

#Region " Private Methods "

    Private Sub SetDataSources()

        Select Case _DisplayMethod

            Case TipDisplayMethod.Random

                ' Binding makes the first row current and raises CurrentChanged; the flag keeps
                ' that row, which the user may never see, out of the shown list.
                _SuppressMarkingTipAsRead = True
                BindTips()
                _SuppressMarkingTipAsRead = False

                Dim Generator As New Random()
                ' Random.Next excludes its upper bound, so with 5 tips the start is position 0 to
                ' 4. A move raises CurrentChanged, but staying on position 0 does not, so the
                ' handler is called here to record the tip shown.
                TipsBindingSource.Position = Generator.Next(0, TipsBindingSource.Count)
                TipsBindingSource_CurrentChanged(TipsBindingSource, EventArgs.Empty)

                ' Sets the buttons here as well, since the handler skipped them during the
                ' suppressed binding.
                ConfigurePreviousAndNextButtons()

            Case TipDisplayMethod.Normal
                ' Not suppressed, so CurrentChanged records the first unread tip in DisplayOrder
                ' and sets the buttons.
                BindTips()

        End Select

    End Sub

    ''' <summary>
    ''' Binds to the Tips table in display order; the order is set on the table's view first, so
    ''' that binding makes one row current only.
    ''' </summary>
    Private Sub BindTips()
        _Data.Tips.DefaultView.Sort = "DisplayOrder ASC"
        TipsBindingSource.DataSource = _Data.Tips
    End Sub

    Private Sub ConfigurePreviousAndNextButtons()

        ' Position 0 is the first tip and Count - 1 the last, so with one tip both buttons end up
        ' disabled.
        If TipsBindingSource.Position = 0 Then
            PreviousButton.Enabled = False
        Else
            PreviousButton.Enabled = True
        End If

        If TipsBindingSource.Position = (TipsBindingSource.Count - 1) Then
            NextButton.Enabled = False
        Else
            NextButton.Enabled = True
        End If

    End Sub

    Private Sub AddToTipsShownList(ByVal thisTipID As Integer)
        If Not _TipsShown.Contains(thisTipID) Then
            _TipsShown.Add(thisTipID)
        End If
    End Sub

#End Region

#Region " Event Handlers "

    Private Sub TipsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Only tips that became current are marked, so tips the user never reached stay unmarked.
        If (Not _TipsShown Is Nothing) AndAlso (_TipsShown.Count > 0) Then
            _Data.Tips.MarkTipsAsDisplayed(_TipsShown.ToArray)
        End If

    End Sub

    Private Sub TipsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Replaces the designer's placeholder caption, so a product named Foo gives "Foo Tip".
        Text = String.Format("{0} Tip", My.Application.Info.ProductName)

        SetDataSources()

    End Sub

    Private Sub TipsForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        BringToFront()

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        DialogResult = DialogResult.OK
        Close()

    End Sub

    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click

        TipsBindingSource.MovePrevious()

    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click

        TipsBindingSource.MoveNext()

    End Sub

    Private Sub TipsBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TipsBindingSource.CurrentChanged

        ' True only while SetDataSources binds in Random mode.
        If _SuppressMarkingTipAsRead Then
            Exit Sub
        End If

        Dim RowView As DataRowView
        RowView = CType(TipsBindingSource.Current, DataRowView)
        ' Current is Nothing when the filtered list is empty, so nothing is recorded and the
        ' buttons keep their state.
        If Not RowView Is Nothing Then

            Dim ID As Integer = Convert.ToInt32(RowView("TipID"))
            AddToTipsShownList(ID)

            ConfigurePreviousAndNextButtons()

        End If

    End Sub

#End Region

End Class
End Namespace
