' Stands in for what Windows Forms' Binding does and Mono's does not: beginning an edit of the current record before it
' writes a box's value into it (登録's 介護スタッフ boxes, whose list the sorted view of 登録.入力補助.vb replaces). Mono writes
' straight into the record, which is committed at once, and its CurrencyManager then reloads every box from the record,
' over what the code had written into the others (the reading, the address, the phone and fax).
Partial Public Class 登録
    Private Sub BeginEditBeforeWrite(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        For Each b As Binding In BindingContext(サービス実施者BindingSource).Bindings
            AddHandler b.Parse, Sub() CType(サービス実施者BindingSource.Current, System.ComponentModel.IEditableObject).BeginEdit()
        Next
    End Sub
End Class
