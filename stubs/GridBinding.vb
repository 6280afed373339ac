' Stands in for what Windows Forms' bound DataGridView does and Mono's does not (登録's 介護支援事業者DataGridView):
' - keeping its rows through a Fill of its table: Mono's CurrencyManager moves to row 0 before the grid has reloaded
'   its rows, so the grid takes the move for the user entering its new row and adds an empty record;
' - RowValidating before an edit is committed: Mono's grid never raises it, and commits each cell to the record as
'   it is left, so RowValidating is raised there, with the cell's new value, where Mono can still cancel; a cancelled
'   value is taken back out of the record, so the edit stays in the cell and Esc gives back the row's value;
' - one row per record: Mono's DataView raises ItemAdded a second time when an added record is committed other than
'   by leaving its grid row (below), and Mono's grid adds a second row for it, holding nothing, so that row is taken out;
' - the new row (＊): entering it, Mono's grid takes out the row it stands on and so moves the cursor up, which cancels
'   its add in progress, and the cursor's return adds a second record; so the cursor is taken off that row while the
'   grid adds its record. Mono then shows no new row under the added record (Down cannot leave it) until its private
'   flag of an add in progress is cleared, so it is cleared and the new row shown. As the added record's row is left,
'   the record is committed without telling the grid again (it has its row), and a record left blank is taken out,
'   as Windows Forms drops an added row left untouched.
Partial Public Class 登録
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        介護支援事業者DataGridView.DataSource = Nothing
        MyBase.OnLoad(e)
        介護支援事業者DataGridView.DataSource = 介護支援事業者BindingSource
    End Sub

    Private Sub RaiseRowValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles 介護支援事業者DataGridView.CellValidating
        Dim cell = 介護支援事業者DataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Dim value = cell.Value
        cell.Value = e.FormattedValue
        Dim row As New DataGridViewCellCancelEventArgs(e.ColumnIndex, e.RowIndex)
        介護支援事業者DataGridView_RowValidating(sender, row)
        e.Cancel = row.Cancel
        If e.Cancel Then cell.Value = value
    End Sub

    Private Sub DropSecondAddedRow(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles 介護支援事業者BindingSource.ListChanged
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso 介護支援事業者DataGridView.NewRowIndex > 介護支援事業者BindingSource.Count Then 介護支援事業者DataGridView.Rows.RemoveAt(介護支援事業者DataGridView.NewRowIndex - 1)
    End Sub

    Private Sub EnterNewRowWithoutCurrentCell(ByVal sender As Object, ByVal e As EventArgs) Handles 介護支援事業者DataGridView.CurrentCellChanged
        If 介護支援事業者DataGridView.CurrentCellAddress.Y = 介護支援事業者BindingSource.Count Then 介護支援事業者DataGridView.CurrentCell = Nothing
    End Sub

    Private Sub ShowNewRowBelowAddedRecord(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs) Handles 介護支援事業者DataGridView.UserAddedRow
        GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(介護支援事業者DataGridView, False)
        介護支援事業者DataGridView.AllowUserToAddRows = False
        介護支援事業者DataGridView.AllowUserToAddRows = True
    End Sub

    Private Sub CommitAddedRecordOnLeave(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles 介護支援事業者DataGridView.RowLeave
        If e.RowIndex >= 介護支援事業者BindingSource.Count Then Return
        Dim record As DataRowView = 介護支援事業者BindingSource(e.RowIndex)
        If record.IsNew Then
            介護支援事業者BindingSource.RaiseListChangedEvents = False
            介護支援事業者BindingSource.EndEdit()
            介護支援事業者BindingSource.RaiseListChangedEvents = True
            ShowAddedRecord(介護支援事業者BindingSource, New System.ComponentModel.ListChangedEventArgs(System.ComponentModel.ListChangedType.ItemAdded, e.RowIndex))
        End If
        If record.Row.RowState = DataRowState.Added AndAlso record.Row.ItemArray.All(AddressOf IsDBNull) Then BeginInvoke(New Action(AddressOf record.Row.Delete))
    End Sub
End Class
