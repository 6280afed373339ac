' Stands in for what Windows Forms' BindingSource.AddNew does and Mono's does not: making the added record the
' current one (登録's >* clicks the navigator's add button, then writes the proposed number into the new record's boxes).
Partial Public Class 登録
    Private Sub ShowAddedRecord(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles 介護支援事業者BindingSource.ListChanged, サービス実施者BindingSource.ListChanged, サービス受給者BindingSource.ListChanged
        Dim source As BindingSource = sender
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso CType(source(e.NewIndex), DataRowView).IsNew Then source.Position = e.NewIndex
    End Sub
End Class
