' Stands in for what Windows Forms' BindingSource.AddNew does and Mono's does not: making the added record the
' current one (登録's >* clicks the navigator's add button, then writes the proposed number into the new record's boxes).
' And for what Windows Forms' CurrencyManager does as a record is left and Mono's does not: writing into it each box
' changed since the record was shown, here those of the added 介護支援事業者 record (its proposed number above all).
' Mono commits the record without them and fills the boxes again from it, so their texts are kept as the commit begins.
Partial Public Class 登録
    Private addedRow As DataRow
    Private shownTexts, changedTexts As Dictionary(Of Binding, String)

    Private Sub ShowAddedRecord(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles 介護支援事業者BindingSource.ListChanged, サービス実施者BindingSource.ListChanged, サービス受給者BindingSource.ListChanged
        Dim source As BindingSource = sender
        If e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded Then Return
        Dim record As DataRowView = source(e.NewIndex)
        If record.IsNew Then
            source.Position = e.NewIndex
            If source Is 介護支援事業者BindingSource Then
                addedRow = record.Row
                shownTexts = BindingContext(source).Bindings.Cast(Of Binding).ToDictionary(Function(b) b, Function(b) b.Control.Text)
                changedTexts = New Dictionary(Of Binding, String)
            End If
        ElseIf record.Row Is addedRow Then
            addedRow = Nothing
            For Each box In changedTexts
                box.Key.Control.Text = box.Value
                box.Key.WriteValue()
            Next
        End If
    End Sub

    Private Sub KeepChangedBoxesOnCommit(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        AddHandler わりあてーる体験版_H21FY_DataSet.介護支援事業者.RowChanging,
            Sub(table As Object, change As DataRowChangeEventArgs)
                If change.Row Is addedRow Then changedTexts = shownTexts.Where(Function(shown) shown.Key.Control.Text <> shown.Value).ToDictionary(Function(shown) shown.Key, Function(shown) shown.Key.Control.Text)
            End Sub
    End Sub
End Class
