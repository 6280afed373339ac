' Stands in for what Windows Forms' Binding does and Mono's does not: showing a Boolean column in a CheckBox's
' CheckState, an empty one (a new record's) as Indeterminate (登録's 出勤日 and 利用日 boxes are bound so).
Partial Public Class 登録
    Private Sub FormatCheckStates(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        FormatCheckStates(Me)
    End Sub

    Private Sub FormatCheckStates(ByVal parent As Control)
        For Each c As Control In parent.Controls
            For Each b As Binding In c.DataBindings
                If b.PropertyName = "CheckState" Then AddHandler b.Format, AddressOf BooleanToCheckState
            Next
            FormatCheckStates(c)
        Next
    End Sub

    Private Sub BooleanToCheckState(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If TypeOf e.Value Is Boolean Then e.Value = If(CBool(e.Value), CheckState.Checked, CheckState.Unchecked)
        If e.Value Is DBNull.Value Then e.Value = CheckState.Indeterminate
    End Sub
End Class
