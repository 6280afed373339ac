' J05: the clients on tab 利用者 (trial: nothing written).
Public Class J05_Clients
    <Fact> Public Sub TabShowsTheClientsUpdateShowsTheTrialNoticeAndWritesNothing()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 Assert.Equal("田中キヨ", f.txt受給者氏名.Text)
                 Assert.Equal("東京都文京区小石川5-9-12", f.txt住所.Text)
                 f.txt住所.Text = "東京都文京区小石川1-1-1"
                 ' Answer returns the texts of the message boxes the click raises. Exactly one is
                 ' expected: the trial notice.
                 Dim texts = Answer(Sub() f.cmdUpdate.PerformClick())
                 Assert.Equal({"「正規版」では、データベースへのデータの「登録／更新」を行いますが、「体験版」のため、本機能は割愛してあります。"}, texts)
                 ' The stored address still holds its value from before the edit.
                 Assert.Equal("東京都文京区小石川5-9-12", Query("SELECT 住所 FROM サービス受給者 WHERE 氏名='田中キヨ'").Rows(0)(0))
             End Sub)
    End Sub
End Class
