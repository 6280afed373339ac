' Stands in for what Windows Forms' bound DataGridView does and Mono's does not (登録's 介護支援事業者DataGridView):
' - keeping its rows through a Fill of its table: Mono's CurrencyManager moves to row 0 before the grid has reloaded
'   its rows, so the grid takes the move for the user entering its new row and adds an empty record;
' - RowValidating before an edit is committed: Mono's grid never raises it, and commits each cell to the record as
'   it is left, so RowValidating is raised there, with the cell's new value, where Mono can still cancel; a cancelled
'   value is taken back out of the record, so the edit stays in the cell and Esc gives back the row's value;
' - one row per record: Mono's DataView raises ItemAdded a second time when an added record is left (committed), and
'   Mono's grid adds a second row for it, holding nothing, so that extra row is taken out again.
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
End Class
