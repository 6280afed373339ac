' J06: 登録抹消 (trial: nothing deleted).
Public Class J06_Delete
    <Fact> Public Sub EachTabShowsTheTrialNoticeAndDeletesNothing()
        OnUi(Sub()
                 Dim f = Start()
                 Dim texts As New List(Of String)
                 ' Pages 0 to 2 are the office, staff and client tabs. Each notice names the
                 ' record shown on its own page.
                 For page = 0 To 2
                     f.TabControl1.SelectedIndex = page
                     texts.AddRange(Answer(Sub() f.btnDelete.PerformClick()))
                 Next
                 Assert.Equal({"正規版では、現在表示中の「あおば訪問介護ステーション」関連のデータをすべて削除しますが、「体験版」のため、本機能は割愛します。",
                               "正規版では、現在表示中の実施者「木村和子」さん関連のデータをすべて削除しますが、「体験版」のため、本機能は割愛します。",
                               "正規版では、現在表示中の利用者「田中キヨ」さん関連のデータをすべて削除しますが、「体験版」のため、本機能は割愛します。"}, texts)
                 ' The row counts of the three tables stay at 1, 4 and 6, the fixture's sizes, so
                 ' no tab deleted anything.
                 Assert.Equal(1L, Query("SELECT COUNT(*) FROM 事業者登録").Rows(0)(0))
                 Assert.Equal(4L, Query("SELECT COUNT(*) FROM サービス実施者").Rows(0)(0))
                 Assert.Equal(6L, Query("SELECT COUNT(*) FROM サービス受給者").Rows(0)(0))
             End Sub)
    End Sub
End Class
