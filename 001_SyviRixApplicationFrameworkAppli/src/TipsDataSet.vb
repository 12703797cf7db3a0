Imports System.Security

Partial Class TipsDataSet
    Inherits DataSet

    ''' -----------------------------------------------------------------------------
    ''' <exclude />
    ''' <summary>
    ''' Loads the table from the XML at the specified location.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal xmlFileName As String)
        ' Runs the parameterless constructor first so the typed Tips table and its columns exist
        ' before any XML is read into them.
        Me.New()

        ' An empty string is rejected the same way as Nothing, both with ArgumentNullException.
        If String.IsNullOrEmpty(xmlFileName) Then
            Throw New ArgumentNullException("xmlFileName")
        End If

        If Not My.Computer.FileSystem.FileExists(xmlFileName) Then
            Throw New ArgumentException(String.Format("{0} does not exist.", xmlFileName), "xmlFileName")
        End If

        Try
            ' The ColumnChanging handler stays switched off while loading, so values coming from
            ' the file are kept as stored instead of restamping DateModified or clamping and
            ' shifting display orders. The flag is turned back on only after ReadXml returns
            ' normally.
            Tips.SuppressColumnChangingEvent()
            ' IgnoreSchema reads rows into the typed schema built by the constructor, even though
            ' SaveToDisc writes an inline schema into the same file.
            Me.ReadXml(xmlFileName, XmlReadMode.IgnoreSchema)
            Tips.ActivateColumnChangingEvent()
        Catch ex As SecurityException
            ' The original SecurityException is kept as the inner exception, and the new one adds
            ' the file name to its message.
            Throw New SecurityException(String.Format("'{0}' does not have read permissions.", xmlFileName), ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <exclude />
    ''' <summary>
    ''' Saves the contents of this table to disc, at the specified location
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub SaveToDisc(ByVal xmlFileName As String)
        If String.IsNullOrEmpty(xmlFileName) Then
            Throw New ArgumentNullException("xmlFileName")
        End If

        Try
            ' Commits pending edits before writing, so rows in the Deleted state are dropped and
            ' every remaining row is marked Unchanged in memory as well as in the file.
            Me.AcceptChanges()
            ' WriteSchema puts the schema inline with the data. The constructor ignores it when
            ' loading.
            Me.WriteXml(xmlFileName, XmlWriteMode.WriteSchema)
        Catch ex As SecurityException
            Throw New SecurityException(String.Format("'{0}' does not have write permissions.", xmlFileName), ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <exclude/>
    ''' <summary>
    ''' Represents the strongly named DataTable class.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Partial Public Class TipsDataTable

#Region " Members "

        ''' <summary>
        ''' Shared by every handler and helper in this table. It is a plain flag, not a count, so
        ''' the first Activate call re-enables the ColumnChanging handler even if an outer caller
        ''' had also suppressed it.
        ''' </summary>
        Private _ColumnChangingEventSuppressed As Boolean = False

#End Region

        ''' -----------------------------------------------------------------------------
        ''' <exclude />
        ''' <summary>
        ''' Gets a value indicating whether ColumnChanging events are processed or if 
        ''' they should be suppressed.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Friend ReadOnly Property ColumnChangingEventSuppressed() As Boolean
            Get
                Return _ColumnChangingEventSuppressed
            End Get
        End Property

        ''' -----------------------------------------------------------------------------
        ''' <exclude />
        ''' <summary>
        ''' Suppresses ColumnChanging events until ActivateColumnChangingEvent() is called.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Friend Sub SuppressColumnChangingEvent()
            _ColumnChangingEventSuppressed = True
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <exclude />
        ''' <summary>
        ''' Un-suppresses ColumnChanging events.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Friend Sub ActivateColumnChangingEvent()
            _ColumnChangingEventSuppressed = False
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Marks all tip rows for which 
        ''' the corresponding tipID appears in <paramref name="tipIDsToMark"/> as 
        ''' 'displayed'.
        ''' </summary>
        ''' <param name="tipIDsToMark">IDs of rows to mark as displayed.</param>
        ''' <exception cref="ArgumentNullException">Thrown if <paramref name="tipIDsToMark"/> is Nothing.</exception>
        ''' <exception cref="ArgumentException">Thrown if any id in <paramref name="tipIDsToMark"/> 
        ''' corresponds to a non-existent tip row.</exception>
        ''' -----------------------------------------------------------------------------
        Public Sub MarkTipsAsDisplayed(ByVal tipIDsToMark() As Integer)
            If (tipIDsToMark Is Nothing) Then
                Throw New ArgumentNullException("tipIDsToMark")
            End If

            Dim tipRow As TipsRow
            For Each tipID As Integer In tipIDsToMark
                ' Lookup uses the primary key on TipID, so a missing ID comes back as Nothing
                ' instead of throwing.
                tipRow = FindByTipID(tipID)

                If (tipRow Is Nothing) Then
                    ' Rows matched earlier in the same array have already been stamped when this
                    ' is thrown, and they stay stamped.
                    Throw New ArgumentException("Parameter contains at least one invalid TipID.  All TipIDs must point to a valid row in the Tips table.", "tipIDsToMark")
                Else
                    ' FirstDisplayedDate is written only once per tip, while LastDisplayedDate
                    ' below is overwritten on every call. This means ResetLastDisplayedDates can
                    ' clear one without losing the other.
                    If (tipRow.IsFirstDisplayedDateNull) Then
                        tipRow.FirstDisplayedDate = Now
                    End If

                    tipRow.LastDisplayedDate = Now
                End If
            Next
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Nulls out all of the DisplayedDate columns for every row in the table.
        ''' </summary>
        ''' <returns>True if successful, false otherwise</returns>
        ''' -----------------------------------------------------------------------------
        Public Function ResetDisplayedDates() As Boolean
            For Each tipRow As TipsRow In Me
                ' Skips rows that are detached or marked deleted, because their current values
                ' cannot be written.
                If (tipRow.RowState <> DataRowState.Detached AndAlso tipRow.RowState <> DataRowState.Deleted) Then
                    tipRow.SetFirstDisplayedDateNull()
                    tipRow.SetLastDisplayedDateNull()
                End If
            Next

            ' Always returns True. Nothing in the loop reports failure.
            Return True
        End Function
        
        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Nulls out all of the LastDisplayedDate columns for every row in the table.
        ''' </summary>
        ''' <returns>True if successful, false otherwise</returns>
        ''' -----------------------------------------------------------------------------
        Public Function ResetLastDisplayedDates() As Boolean
            ' Clearing only LastDisplayedDate makes AllTipsDisplayed return False again while
            ' keeping each tip's FirstDisplayedDate.
            For Each tipRow As TipsRow In Me
                If (tipRow.RowState <> DataRowState.Detached AndAlso tipRow.RowState <> DataRowState.Deleted) Then
                    tipRow.SetLastDisplayedDateNull()
                End If
            Next

            Return True
        End Function

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Indicates whether all tips have been displayed at least once.
        ''' </summary>
        ''' <returns>True if all tips have been displayed at least once, False otherwise</returns>
        ''' -----------------------------------------------------------------------------
        Public Function AllTipsDisplayed() As Boolean
            ' An empty table, or one holding only deleted or detached rows, returns True.
            For Each tipRow As TipsRow In Me
                ' LastDisplayedDate is the column tested here, not FirstDisplayedDate, so this
                ' answers whether every tip has been shown since the last ResetLastDisplayedDates.
                If Not tipRow.RowState.Equals(DataRowState.Deleted) AndAlso _
                  Not tipRow.RowState.Equals(DataRowState.Detached) AndAlso _
                  tipRow.IsLastDisplayedDateNull() Then

                    Return False
                End If
            Next

            Return True
        End Function

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Adjusts all of the display orders to accomadate a change in an existing 
        ''' display order. For example, you are moving tip X from display order '3'
        ''' to display order '1' - this routine will increment all other display orders
        ''' for tips 'higher' in the list than the specified tip by 1, causing an 
        ''' adjustment of the entire list.
        ''' </summary>
        ''' <param name="currentDisplayOrder">The CURRENT display order for the tip
        ''' whose display order is being changed.</param>
        ''' <param name="newDisplayOrder">The NEW display order for the tip</param>
        ''' <returns>True on success, false on failure.</returns>
        ''' -----------------------------------------------------------------------------
        Private Function AdjustDisplayOrders(ByVal currentDisplayOrder As Integer, ByVal newDisplayOrder As Integer) As Boolean
            ' Nothing to shift when the tip stays in place.
            If currentDisplayOrder = newDisplayOrder Then Return True

            'Looping through the entire table is clearly not the most
            'elegant way to do things, but it is the easiest, and at
            'the moment most reliable method.  If and only if this list 
            'ever becomes very large, and performance becomes a concern
            'will we revisit this process.
            For Each tip As TipsRow In Me
                If (tip.RowState <> DataRowState.Deleted AndAlso tip.RowState <> DataRowState.Detached) Then
                    ' Moving down, for example from 2 to 4: tips at 3 and 4 drop to 2 and 3, and
                    ' the moving tip later takes 4. Its own old value 2 lies outside the range, so
                    ' it is never touched here.
                    If newDisplayOrder > currentDisplayOrder Then
                        If tip.DisplayOrder > currentDisplayOrder And tip.DisplayOrder <= newDisplayOrder Then
                            tip.DisplayOrder -= 1
                        End If
                    ElseIf newDisplayOrder < currentDisplayOrder Then
                        ' Moving up, for example from 3 to 1: tips at 1 and 2 rise to 2 and 3, and
                        ' the moving tip later takes 1 through the proposed value set by the
                        ' ColumnChanging handler.
                        If tip.DisplayOrder >= newDisplayOrder And tip.DisplayOrder < currentDisplayOrder Then
                            tip.DisplayOrder += 1
                        End If
                    End If
                End If
            Next

            ' Always returns True.
            Return True
        End Function

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Ensures that the new display order is a valid display order, and if not, makes
        ''' it so by bottoming it at 1 and capping it at the max display order.
        ''' </summary>
        ''' <param name="proposedDisplayOrder">New display order value to check</param>
        ''' <returns>An adjusted new display number</returns>
        ''' -----------------------------------------------------------------------------
        Private Function GetAdjustedNewDisplayOrder(ByVal proposedDisplayOrder As Integer) As Integer
            ' With 5 rows, a proposal of 0 becomes 1, 9 becomes 5, and 3 stays 3. The upper cap is
            ' Rows.Count, read through the Count property.
            If proposedDisplayOrder < 1 Then
                Return 1
            ElseIf proposedDisplayOrder > Rows.Count Then
                Return Count
            Else
                Return proposedDisplayOrder
            End If
        End Function

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Adjusts all of the display orders to accomadate a removal of one of 
        ''' the display orders. For example, if tip X is being removed from the list,
        ''' all tips lower on the list than will need to be incremented up by one in 
        ''' order to maintain the order.  This routine handles that.
        ''' </summary>
        ''' <param name="displayOrderToRemove">The display order to remove.</param>
        ''' -----------------------------------------------------------------------------
        Friend Sub RemoveDisplayOrder(ByVal displayOrderToRemove As Integer)
            'Looping through the entire table is clearly not the most
            'elegant way to do thing a, but it is the easiest, and at
            'the moment most reliable method.  If and only if this list 
            'ever becomes very large, and performance becomes a concern
            ' will we revisit this process.
            For Each tip As TipsRow In Me
                ' Closes the gap left by a removed tip. With orders 1 to 5 and order 3 removed, 4
                ' and 5 become 3 and 4. The caller must suppress ColumnChanging, or each decrement
                ' would run the DisplayOrder clamp-and-shift logic.
                If (tip.RowState <> DataRowState.Deleted AndAlso tip.RowState <> DataRowState.Detached) Then
                    If (tip.DisplayOrder > displayOrderToRemove) Then
                        tip.DisplayOrder -= 1
                    End If
                End If
            Next
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Ensures that the specified row has it's DateModified column updated if 
        ''' needed.
        ''' </summary>
        ''' <param name="tipRow">row to evaluate</param>
        ''' <param name="currentValue">Current TipCaption or TipContent value</param>
        ''' <param name="proposedValue">Propsed TipCaption or TipContent value</param>
        ''' -----------------------------------------------------------------------------
        Private Sub UpdateDateModified( _
          ByVal tipRow As TipsRow, _
          ByVal currentValue As String, _
          ByVal proposedValue As String)

            ' The row state is checked again here, and a DateModified change is stamped only when
            ' the text actually differs. A null caption read as String.Empty, compared with a
            ' DBNull proposal turned into an empty string, counts as no change.
            If Not tipRow.RowState.Equals(DataRowState.Deleted) AndAlso _
              Not currentValue.Equals(proposedValue) Then

                ' Suppression is set around the DateModified write so that nested change does not
                ' run through the handler's logic.
                SuppressColumnChangingEvent()
                tipRow.DateModified = Now
                ActivateColumnChangingEvent()

            End If
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Handles the ColumnChanging event in certain limited circumstances.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Private Sub TipsDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging

            ' While the flag is set, every column change passes through unchanged. Helpers use
            ' this to write sibling columns or other rows without triggering recursion.
            If Not ColumnChangingEventSuppressed Then

                If (e.Column.ColumnName = "TipCaption") Then
                    With DirectCast(e.Row, TipsRow)
                        ' A row marked deleted has no current version, so reading TipCaption from
                        ' it would throw.
                        If Not .RowState.Equals(DataRowState.Deleted) Then
                            ' During ColumnChanging the row still holds its old value, so
                            ' .TipCaption is the current text and e.ProposedValue is the incoming
                            ' one.
                            UpdateDateModified(DirectCast(e.Row, TipsRow), .TipCaption, e.ProposedValue.ToString)
                        End If
                    End With
                ElseIf (e.Column.ColumnName = "TipContent") Then
                    With DirectCast(e.Row, TipsRow)
                        If Not .RowState.Equals(DataRowState.Deleted) Then
                            UpdateDateModified(DirectCast(e.Row, TipsRow), .TipContent, e.ProposedValue.ToString)
                            ' This write raises ColumnChanging again for TipContentPlainText,
                            ' which matches no branch here and falls through.
                            .TipContentPlainText = StringUtilities.ConvertRtfToPlainText(e.ProposedValue.ToString)
                        End If
                    End With
                ElseIf (e.Column.ColumnName = "DisplayOrder") Then
                    'Adjust DisplayOrder
                    Dim thisTip As TipsRow = DirectCast(e.Row, TipsRow)
                    ' Clamps the requested order into the range 1 to the row count before anything
                    ' else moves.
                    Dim newDisplayOrder As Integer = GetAdjustedNewDisplayOrder(Convert.ToInt32(e.ProposedValue))
                    ' Suppression stops the writes that AdjustDisplayOrders makes to other rows'
                    ' DisplayOrder from re-entering this branch.
                    SuppressColumnChangingEvent()
                    ' Replaces the proposed value, so the clamped number, not the requested one,
                    ' is what gets stored.
                    e.ProposedValue = newDisplayOrder
                    ' thisTip.DisplayOrder still returns the old value at this point, because
                    ' ColumnChanging fires before the change is applied. That old value is the
                    ' starting position for the shift.
                    AdjustDisplayOrders(thisTip.DisplayOrder, newDisplayOrder)
                    ActivateColumnChangingEvent()
                End If

            End If
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Ensure the displayorders are updated when a row is deleted.
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Private Sub TipsDataTable_RowDeleting(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles Me.RowDeleting
            ' Runs before the row enters the Deleted state, so its DisplayOrder can still be read
            ' and written.
            Dim thisTip As TipsRow = DirectCast(e.Row, TipsRow)
            SuppressColumnChangingEvent()
            ' A tip with no display order leaves no gap, so other tips are only renumbered when it
            ' has one.
            If Not thisTip.IsDisplayOrderNull Then
                RemoveDisplayOrder(thisTip.DisplayOrder)
            End If
            ' Clearing the deleted row's order keeps it from sharing a number with the tip that
            ' was shifted into its place. Suppression keeps this DBNull write out of the
            ' DisplayOrder branch.
            thisTip.SetDisplayOrderNull()
            ActivateColumnChangingEvent()
        End Sub

        ''' -----------------------------------------------------------------------------
        ''' <summary>
        ''' Default new row values
        ''' </summary>
        ''' -----------------------------------------------------------------------------
        Private Sub TipsDataTable_TableNewRow(ByVal sender As System.Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles Me.TableNewRow
            ' Fires from NewRow, before the row is added to Rows, which is why Rows.Count does not
            ' yet include it.
            Dim thisTip As TipsRow = DirectCast(e.Row, TipsRow)
            SuppressColumnChangingEvent()
            thisTip.DateCreated = Now
            ' With 3 rows already present, the new tip gets 4, placing it last. Suppression
            ' matters here, because the clamp in the handler would otherwise cap it at 3 and shift
            ' the existing tips.
            thisTip.DisplayOrder = (Rows.Count + 1)
            ActivateColumnChangingEvent()
        End Sub

    End Class

End Class
