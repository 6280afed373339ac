' J16: 担当者割当へ checks the required fields of all three tabs, then opens 担当割当.
Public Class J16_ToAssignment
    <Fact> Public Sub AnEmptyFieldIsReportedOnItsTabAllFilledOpens担当割当()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 Dim name = f.txt事業所名.Text
                 f.txt事業所名.Text = ""
                 ' The office name is cleared on tab 0 while the client tab is shown, so the check
                 ' must cover the other tabs too.
                 Dim texts = Answer(Sub() f.btn担当者割当.PerformClick())
                 Assert.Single(texts)
                 Assert.StartsWith("「事業所名」が未記入です。", texts(0))
                 ' The check switches back to tab 0 and focuses the empty box, and it opens no
                 ' assignment form.
                 Assert.Equal(0, f.TabControl1.SelectedIndex)
                 Assert.True(f.txt事業所名.Focused)
                 Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(w) TypeOf w Is 担当割当))

                 f.txt事業所名.Text = name
                 f.TabControl1.SelectedIndex = 2
                 ' With the name restored, no message appears, the assignment form is shown and
                 ' this form is hidden.
                 Assert.Empty(Answer(Sub() f.btn担当者割当.PerformClick()))
                 Assert.True(Forms.担当割当.Visible)
                 Assert.False(f.Visible)
             End Sub)
    End Sub
End Class
