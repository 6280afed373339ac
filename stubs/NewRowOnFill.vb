' Stands in for what Windows Forms' DataGridView does and Mono's does not: when the table behind 登録's 介護支援事業者
' grid is filled, Mono's grid takes the list's reset for a row the user adds, and an empty new record becomes the
' current one; Windows shows the filled rows from the first.
Partial Public Class 登録
    Private Sub CancelAddedRow(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        介護支援事業者BindingSource.CancelEdit()
        介護支援事業者DataGridView.DataSource = Nothing
        介護支援事業者DataGridView.DataSource = 介護支援事業者BindingSource
        介護支援事業者BindingSource.Position = 0
    End Sub
End Class
