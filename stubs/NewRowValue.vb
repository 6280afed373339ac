' Stands in for what Windows Forms' DataGridView does and Mono's does not: a value set on the new-record row of a bound
' grid is kept in the cell (Mono's throws, having no record to set it on). 担当割当's リセット sets every row of its
' visits grid, the new-record row too; no code reads that row, so the grid goes without it here.
Partial Public Class 担当割当
    Private Sub NoNewRecordRow(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        サービス受給者DataGridView.AllowUserToAddRows = False
    End Sub
End Class
