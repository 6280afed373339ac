' J17: F1 on 登録 (the .chm of HelpProvider's namespace can't be shown here) leaves the form working.
Public Class J17_Help
    <Fact> Public Sub F1LeavesTheFormWorking()
        OnUi(Sub()
                 Dim f = Start()
                 Assert.Equal("C:\わりあてーる体験版\わりあてーるヘルプ.chm", f.HelpProvider1.HelpNamespace)
                 Dim texts = Answer(Sub() Fire(f.txt事業所名, "HelpRequested", New HelpEventArgs(f.txt事業所名.PointToScreen(Drawing.Point.Empty))))
                 Assert.Empty(texts)
                 Assert.True(f.Visible)
                 f.btnNext.PerformClick()
                 Assert.Equal("みどりケアプランセンター", f.txt介護支援事業所名.Text)
             End Sub)
    End Sub
End Class
