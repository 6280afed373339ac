Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The program ends with this hidden main form: when 登録 closes, or when no window is left on screen.
        AddHandler 登録.FormClosed, Sub() Me.Close()
        AddHandler Application.Idle, Sub() If Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible) Then Me.Close()
        登録.Show()
        Me.Hide()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

End Class
