' J18–J25: the assignment screen 担当割当, reached from 登録's 担当者割当へ.
Friend Module AssignmentScreen
    ' 担当者割当へ sits on 登録's 利用者 tab.
    Function Open() As 担当割当
        Dim r = Start()
        r.TabControl1.SelectedIndex = 2
        r.btn担当者割当.PerformClick()
        Application.DoEvents()
        Return Forms.担当割当
    End Function

    ' The shown values of a grid's column, the new-record row left out.
    Function Column(grid As DataGridView, index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(index).FormattedValue)).ToArray()
    End Function

    Function Staff(day As String) As String()
        Return Query("SELECT 介護スタッフ FROM 割当表 WHERE 利用日=? ORDER BY 番号", day).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray()
    End Function

    ' 田中キヨ's 月 visits as service, start and staff; AddSecondVisit gives her one more at 17:00.
    Sub AddSecondVisit()
        Query("INSERT INTO 割当表 VALUES (1, '田中キヨ', '生活援助２', '17:00:00', '17:30:00', '木村和子', '月', 'H27.04')")
    End Sub

    Function Visits() As String()
        Return Query("SELECT サービス内容, substr(開始, 1, 5), 介護スタッフ FROM 割当表 WHERE 利用者='田中キヨ' AND 利用日='月' ORDER BY 開始").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    ' 手動割当 as a user does it: the first click (on the client cell) gives the hint and opens the staff list,
    ' then the staff member is chosen, the staff cell selected and 手動割当 clicked again, answered 「はい」.
    Function Reassign(f As 担当割当, row As Integer, staffIndex As Integer) As List(Of String)
        Dim grid = f.サービス受給者DataGridView
        grid.CurrentCell = grid.Rows(row).Cells(0)
        Dim texts = Answer(Sub() f.btn手動割当.PerformClick(), DialogResult.OK)
        f.cboサービス実施者.SelectedIndex = staffIndex
        grid.CurrentCell = grid.Rows(row).Cells(4)
        texts.AddRange(Answer(Sub() f.btn手動割当.PerformClick(), DialogResult.Yes))
        Return texts
    End Function
End Module

Public Class J18_VisitsOfAWeekday
    <Fact> Public Sub OpeningAndChoosingAWeekdayListVisitsByStartAndTheDaysStaff()
        OnUi(Sub()
                 Dim f = Open()
                 Assert.True(f.Visible)
                 Assert.False(Forms.登録.Visible)
                 Assert.Equal("月", f.cbo曜日0.Text)
                 Assert.Equal({"田中キヨ", "渡辺正男", "加藤茂", "山口清"}, Column(f.サービス受給者DataGridView, 0))
                 Assert.Equal({"9:00", "9:30", "13:00", "15:30"}, Column(f.サービス受給者DataGridView, 2))
                 Assert.Equal({"木村和子", "中島美穂", "松本由紀"}, f.cboサービス実施者.Items.Cast(Of String))
                 f.cbo曜日0.SelectedItem = "日"
                 Assert.Equal({"伊藤ハル", "加藤茂", "山口清"}, Column(f.サービス受給者DataGridView, 0))
                 Assert.Equal({"10:30", "14:30", "16:30"}, Column(f.サービス受給者DataGridView, 3))
                 Assert.Equal({"小林健二", "松本由紀"}, f.cboサービス実施者.Items.Cast(Of String))
             End Sub)
    End Sub

    ' Nobody works on Sunday here.
    <Fact> Public Sub AWeekdayNobodyWorksListsItsVisitsWithAnEmptyStaffList()
        OnUi(Sub()
                 Query("UPDATE サービス実施者 SET 出勤日日=0")
                 Dim f = Open()
                 f.cbo曜日0.SelectedItem = "日"
                 Assert.Equal({"伊藤ハル", "加藤茂", "山口清"}, Column(f.サービス受給者DataGridView, 0))
                 Assert.Empty(f.cboサービス実施者.Items)
                 Assert.Empty(f.cbo介護スタッフ.Items)
             End Sub)
    End Sub
End Class

Public Class J19_AutomaticAssignment
    <Fact> Public Sub GivesTheVisitsToTheWorkingStaffAndWritesThem()
        OnUi(Sub()
                 Dim f = Open()
                 f.cbo実施年月0.Text = "H27.05"
                 f.btn自動割当.PerformClick()
                 Assert.Equal({"木村和子", "中島美穂", "松本由紀", "木村和子"}, Column(f.サービス受給者DataGridView, 4))
                 Dim rows = Query("SELECT 利用者, 介護スタッフ, 実施年月 FROM 割当表 WHERE 利用日='月' ORDER BY 番号").Rows
                 Assert.Equal({"田中キヨ 木村和子 H27.05", "渡辺正男 中島美穂 H27.05", "加藤茂 松本由紀 H27.05", "山口清 木村和子 H27.05"},
                              rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
             End Sub)
    End Sub

    ' Sunday: 小林健二 ends 伊藤ハル at 10:30; 山口清 starts at 15:30, 300 minutes later. 自動割当 hands the visit
    ' on to 小林健二 only when the previous end plus the travel minutes is before the next start; else it leaves
    ' the visit without staff, not with 松本由紀, given it by hand before.
    <Fact> Public Sub ReusesStaffOnlyWhenEndPlusTravelIsBeforeTheNextStart()
        OnUi(Sub()
                 Dim f = Open()
                 f.cbo曜日0.SelectedItem = "日"
                 Reassign(f, 2, 1)
                 Assert.Equal({"小林健二", "松本由紀", "松本由紀"}, Staff("日"))
                 f.cbo移動時間.Text = "300"
                 f.btn自動割当.PerformClick()
                 Assert.Equal({"小林健二", "松本由紀", ""}, Staff("日"))
                 f.cbo移動時間.Text = "299"
                 f.btn自動割当.PerformClick()
                 Assert.Equal({"小林健二", "松本由紀", "小林健二"}, Staff("日"))
             End Sub)
    End Sub

    <Fact> Public Sub WritesEachOfAClientsVisitsOfTheDayToItsOwnRow()
        OnUi(Sub()
                 AddSecondVisit()
                 Dim f = Open()
                 f.btn自動割当.PerformClick()
                 Assert.Equal({"身体介護２ 09:00 木村和子", "生活援助２ 17:00 中島美穂"}, Visits())
             End Sub)
    End Sub
End Class

Public Class J20_ManualAssignment
    <Fact> Public Sub SavesEachOfAClientsVisitsOfTheDayToItsOwnRow()
        OnUi(Sub()
                 AddSecondVisit()
                 Reassign(Open(), 0, 2)
                 Assert.Equal({"身体介護２ 09:00 松本由紀", "生活援助２ 17:00 木村和子"}, Visits())
             End Sub)
    End Sub

    <Fact> Public Sub TheStaffCellTakesTheChosenStaffAndAnotherColumnOnlyGivesItsMessage()
        OnUi(Sub()
                 Dim f = Open()
                 Dim grid = f.サービス受給者DataGridView
                 grid.CurrentCell = grid.Rows(3).Cells(0)
                 Assert.Equal({"下のリストより、変更する「介護スタッフ」を選択してください。"}, Answer(Sub() f.btn手動割当.PerformClick(), DialogResult.OK))
                 Assert.Equal({"木村和子", "中島美穂", "松本由紀", "木村和子"}, Staff("月"))
                 f.cboサービス実施者.SelectedIndex = 1
                 grid.CurrentCell = grid.Rows(3).Cells(4)
                 Assert.Equal({"「木村和子」　を「中島美穂」に変更します。" & vbCrLf & "よろしいですか？"}, Answer(Sub() f.btn手動割当.PerformClick(), DialogResult.Yes))
                 Assert.Equal("中島美穂", grid.Rows(3).Cells(4).Value)
                 Assert.Equal({"木村和子", "中島美穂", "松本由紀", "中島美穂"}, Staff("月"))
                 ' 中島美穂 no longer works 月 (changed on 登録 through 戻る): choosing her from the list leaves the hours.
                 Query("UPDATE サービス実施者 SET 出勤日月=0 WHERE 氏名='中島美穂'")
                 f.cboサービス実施者.SelectedIndex = 0
                 f.cboサービス実施者.SelectedIndex = 1
                 Assert.Equal("08:30", f.txt開始.Text)
             End Sub)
    End Sub
End Class

Public Class J21_WorkingCheck
    <Fact> Public Sub ShowsEachStaffMembersLoadAndFirstAndLastVisit()
        OnUi(Sub()
                 Dim f = Open()
                 Assert.Equal({"木村和子さんは、月曜日は2人を担当し、" & vbNewLine & "介護する最初の人は、田中キヨさんで9:00に開始し、" & vbNewLine & "最後の人は、山口清さんで16:30に終了します"},
                              Answer(Sub() f.btn就業チェック.PerformClick()))
                 f.cboサービス実施者.SelectedIndex = 2
                 Assert.Equal({"松本由紀さんは、月曜日は1人を担当し、" & vbNewLine & "介護する最初の人は、加藤茂さんで13:00に開始し、" & vbNewLine & "最後の人は、加藤茂さんで14:30に終了します"},
                              Answer(Sub() f.btn就業チェック.PerformClick()))
             End Sub)
    End Sub
End Class

Public Class J22_Reset
    <Fact> Public Sub EmptiesTheStaffColumnOnScreenOnly()
        OnUi(Sub()
                 Dim f = Open()
                 Assert.Equal({"割当てられた「介護スタッフ」をリセットします。" & vbCrLf & "よろしいですか？"}, Answer(Sub() f.cmdReset.PerformClick(), DialogResult.Yes))
                 Assert.Equal({"", "", "", ""}, Column(f.サービス受給者DataGridView, 4))
                 Assert.Equal({"木村和子", "中島美穂", "松本由紀", "木村和子"}, Staff("月"))
             End Sub)
    End Sub
End Class

Public Class J23_DeleteAVisit
    <Fact> Public Sub DeletesTheSelectedClientsVisitOfTheDay()
        OnUi(Sub()
                 Dim f = Open()
                 Dim grid = f.サービス受給者DataGridView
                 grid.CurrentCell = grid.Rows(1).Cells(1)
                 grid.Rows(1).Selected = True
                 Fire(grid, "Click", EventArgs.Empty)
                 Assert.True(f.btn削除.Enabled)
                 Assert.Equal({"選択中のレコードを削除します。" & vbCrLf & "よろしいですか？", "削除しました。"}, Answer(Sub() f.btn削除.PerformClick(), DialogResult.Yes, DialogResult.OK))
                 Assert.Equal({"田中キヨ", "加藤茂", "山口清"}, Column(grid, 0))
                 Assert.Equal(0, Query("SELECT * FROM 割当表 WHERE 利用者='渡辺正男' AND 利用日='月'").Rows.Count)
                 Assert.Equal(2, Query("SELECT * FROM 割当表 WHERE 利用者='渡辺正男'").Rows.Count)
                 Assert.False(f.btn削除.Enabled)
             End Sub)
    End Sub
End Class

Public Class J24_StaffDayPlanAndStatus
    ' 木村和子 on Tuesday: 渡辺正男 9:30–10:30, 山口清 15:30–16:30. The status is the code's for the time now.
    <Fact> Public Sub ShowsTheStaffMembersVisitsAndTheStatusForNow()
        OnUi(Sub()
                 Dim f = Open()
                 f.TabControl1.SelectedIndex = 1
                 f.cbo曜日1.SelectedItem = "火"
                 Dim now = Date.Now
                 Assert.Equal("木村和子", f.cbo介護スタッフ.Text)
                 Assert.Equal({"渡辺正男", "山口清"}, Column(f.DataGridView1, 0))
                 Assert.Equal({"9:30", "15:30"}, Column(f.DataGridView1, 2))
                 Assert.Equal({"東京都文京区大塚5-3-18", "東京都文京区本郷2-40-11"}, Column(f.DataGridView1, 4))
                 Assert.Equal({"   03-3941-7753", "   03-3815-6372"}, Column(f.DataGridView1, 5))
                 Dim t = now.TimeOfDay
                 Dim state = If(t >= New TimeSpan(16, 30, 1), "さんの本日の介護は、終了しました。",
                             If(t < New TimeSpan(9, 30, 0), "さんは、計画では、現在、渡辺正男さんの介護のために待機もしくは移動中です。",
                             If(t < New TimeSpan(10, 30, 0), "さんは、計画では、現在、渡辺正男さんを介護中です。",
                             If(t < New TimeSpan(15, 30, 0), "さんは、計画では、現在、山口清さんの介護のために待機もしくは移動中です。",
                                "さんは、計画では、現在、山口清さんを介護中です。"))))
                 Dim today = "今日は「" & "日月火水木金土".Substring(now.DayOfWeek, 1) & "曜」です。"
                 Assert.Equal(today & If(now.DayOfWeek = DayOfWeek.Tuesday, "", vbNewLine & "今日が「火曜」だとすると、") & "木村和子" & state, f.txtステータス.Text)
             End Sub)
    End Sub
End Class

Public Class J25_RouteMapUrl
    Function Opened(count As Integer) As String()
        For i = 1 To 100
            If File.Exists("browser.log") AndAlso File.ReadAllLines("browser.log").Length >= count Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return File.ReadAllLines("browser.log")
    End Function

    <Fact> Public Sub SavesTheWeekdaysUrlAndOpensItTheLinksAndTheVisitMap()
        OnUi(Sub()
                 Dim f = Open()
                 f.TabControl1.SelectedIndex = 1
                 Fire(f.tb介護スタッフ別, "DoubleClick", EventArgs.Empty)
                 Assert.True(f.txtURL.Visible)
                 Assert.Equal("http://route.example/aoba/mon.html", f.txtURL.Text)
                 f.txtURL.Text = "http://route.example/aoba/mon2.html"
                 Fire(f.txtURL, "KeyDown", New KeyEventArgs(Keys.Enter))
                 Assert.False(f.txtURL.Visible)
                 Assert.Equal("http://route.example/aoba/mon2.html", Query("SELECT URL月 FROM 事業者登録").Rows(0)(0))
                 f.Button1.PerformClick()
                 Assert.Equal("http://route.example/aoba/mon2.html", Opened(1).Last())
                 Fire(f.LinkLabel1, "LinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
                 Assert.Equal("http://nanapi.jp/27742/", Opened(2).Last())
                 Fire(f.LinkLabel2, "LinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel2.Links(0)))
                 Assert.Equal("http://blog.example/entry-0001.html", Opened(3).Last())
                 f.Button2.PerformClick()
                 Assert.True(Forms.訪問先地図.Visible)
             End Sub)
    End Sub

    ' 金 has no URL stored, 土 has one.
    <Fact> Public Sub OpensTheUrlOfADayChosenAfterADayWithout()
        OnUi(Sub()
                 Query("UPDATE 事業者登録 SET URL金=''")
                 Dim f = Open()
                 f.TabControl1.SelectedIndex = 1
                 f.cbo曜日1.SelectedItem = "金"
                 f.cbo曜日1.SelectedItem = "土"
                 f.Button1.PerformClick()
                 Assert.Equal("http://route.example/aoba/sat.html", Opened(1).Last())
             End Sub)
    End Sub
End Class

' Rows of the test's own: 佐藤一郎 works 水 and 木 from 7:30 and has no visit; on 水 伊藤ハル (8:30–9:10)
' and 山口清 (15:30–16:30) get visits with no staff yet, and 加藤茂's visit moves to 9:20–10:20 (Query runs the SQL
' on the run folder's database before the screen opens).
Public Class J18_J25_OwnStaffAndVisits
    Shared Function OpenWithOwnRows() As 担当割当
        Query("INSERT INTO サービス実施者 (氏名, 実施年月, 勤務時間開始, 勤務時間終了, 出勤日水, 出勤日木) VALUES ('佐藤一郎', 'H27.04', '07:30:00', '16:00', 1, 1);" &
              "UPDATE 割当表 SET 開始='09:20:00', 終了='10:20:00' WHERE 利用者='加藤茂' AND 利用日='水';" &
              "INSERT INTO 割当表 VALUES (3, '伊藤ハル', '身体介護１', '08:30:00', '09:10:00', NULL, '水', 'H27.04'), (6, '山口清', '身体介護２', '15:30:00', '16:30:00', NULL, '水', 'H27.04')")
        Return Open()
    End Function

    ' 木 has 4 working staff and 3 visits: each visit gets its staff in order, 松本由紀 none.
    <Fact> Public Sub J19_MoreWorkingStaffThanVisits()
        OnUi(Sub()
                 Dim f = OpenWithOwnRows()
                 f.cbo曜日0.SelectedItem = "木"
                 f.btn自動割当.PerformClick()
                 Assert.Equal({"佐藤一郎", "木村和子", "小林健二"}, Column(f.サービス受給者DataGridView, 4))
                 Assert.Equal({"佐藤一郎", "木村和子", "小林健二"}, Staff("木"))
             End Sub)
    End Sub

    ' 水 opens first (佐藤一郎 starts earliest) with 伊藤ハル's empty staff cell on top: 木村和子 ends her at 9:30 with
    ' the travel minutes, before 山口清's 15:30, the visit after 水's 3 working staff (加藤茂's 9:20 is after 日's 2).
    <Fact> Public Sub J21_EmptyFirstStaffCellUsesTheChosenDaysStaff()
        OnUi(Sub()
                 Dim f = OpenWithOwnRows()
                 Assert.Equal("水", f.cbo曜日0.Text)
                 Assert.Equal({"木村和子さんは､伊藤ハルさんに対し、就業可能です。"}, Answer(Sub() f.btn就業チェック.PerformClick()))
             End Sub)
    End Sub

    ' 佐藤一郎 works 木 but has no visit: no status sentence, and the screen, the tab and his record screen go on.
    <Fact> Public Sub J24_AWorkingStaffMemberWithoutVisits()
        OnUi(Sub()
                 Dim f = OpenWithOwnRows()
                 f.TabControl1.SelectedIndex = 1
                 f.cbo曜日1.SelectedItem = "木"
                 f.cbo介護スタッフ.SelectedItem = "佐藤一郎"
                 Assert.Equal("", f.txtステータス.Text)
                 Assert.Empty(Column(f.DataGridView1, 0))
                 f.TabControl1.SelectedIndex = 0
                 f.TabControl1.SelectedIndex = 1
                 MakeReport(f.Button10, "実施記録兼確認書(佐藤一郎_H27.04).xlsx")
                 Assert.True(Forms.実施記録兼確認書.Visible)
                 f.cbo介護スタッフ.SelectedItem = "木村和子"
                 Assert.Equal({"渡辺正男"}, Column(f.DataGridView1, 0))
             End Sub)
    End Sub
End Class
