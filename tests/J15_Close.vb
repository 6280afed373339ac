' J15: 閉じる on 登録 clears the office's mail and SMTP and every staff mail address (trial), and the program ends.
Public Class J15_Close
    <Fact> Public Sub CloseClearsTheMailSettingsAndEndsTheProgram()
        OnUi(Sub()
                 Dim f = Start()
                 Dim login = Forms.LoginForm1
                 f.btn閉じる.PerformClick()
                 Dim office = Query("SELECT メールアドレス, SMTP FROM 事業者登録").Rows(0)
                 Assert.Equal({"", ""}, {office(0), office(1)})
                 Assert.Equal(0L, Query("SELECT COUNT(*) FROM サービス実施者 WHERE メールアドレス<>''").Rows(0)(0))
                 Assert.True(f.IsDisposed)
                 Assert.True(login.IsDisposed)
             End Sub)
    End Sub
End Class
