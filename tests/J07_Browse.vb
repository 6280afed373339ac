' J07: << < > >> on each tab of 登録, with the reloads each tab does.
Public Class J07_Browse
    <Fact> Public Sub ButtonsMoveThroughEachTabsRecordsAndReloadTheirDetails()
        OnUi(Sub()
                 Dim f = Start()
                 ' days and used are lambdas, so each call reads the check boxes after the latest
                 ' move, in Monday-to-Sunday order.
                 Dim days = Function() New Boolean() {f.chk出勤日月.Checked, f.chk出勤日火.Checked, f.chk出勤日水.Checked, f.chk出勤日木.Checked, f.chk出勤日金.Checked, f.chk出勤日土.Checked, f.chk出勤日日.Checked}
                 Dim used = Function() New Boolean() {f.chk利用日月.Checked, f.chk利用日火.Checked, f.chk利用日水.Checked, f.chk利用日木.Checked, f.chk利用日金.Checked, f.chk利用日土.Checked, f.chk利用日日.Checked}

                 ' On the first tab, btnNext moves one care-support office forward and btnLast
                 ' jumps to the final one.
                 f.btnNext.PerformClick()
                 Assert.Equal("みどりケアプランセンター", f.txt介護支援事業所名.Text)
                 f.btnLast.PerformClick()
                 Assert.Equal("さくら地域包括支援センター", f.txt介護支援事業所名.Text)
                 ' < and << leave no handle open on the database file.
                 Dim databaseHandles = Function()
                                           Shell("bash -c ""ls -l /proc/$PPID/fd | grep -c H21FY_.mdb > handles.txt""", AppWinStyle.Hide, True)
                                           Return File.ReadAllText("handles.txt")
                                       End Function
                 Dim before = databaseHandles()
                 f.btnPrevious.PerformClick()
                 Assert.Equal("けやき介護相談室", f.txt介護支援事業所名.Text)
                 f.btnFirst.PerformClick()
                 Assert.Equal("こぶし居宅介護支援センター", f.txt介護支援事業所名.Text)
                 ' The same count before and after the two backward moves means neither move left
                 ' an extra handle open.
                 Assert.Equal(before, databaseHandles())

                 ' On the staff tab, each move also reloads the new record's working days and
                 ' hours.
                 f.TabControl1.SelectedIndex = 1
                 f.btnNext.PerformClick()
                 Assert.Equal("中島美穂", f.txt実施者氏名.Text)
                 Assert.Equal({True, False, True, False, True, True, False}, days())
                 Assert.Equal("09:00:00", f.txt勤務時間帯開始.Text)
                 f.btnLast.PerformClick()
                 Assert.Equal("松本由紀", f.txt実施者氏名.Text)
                 Assert.Equal({True, True, False, True, False, False, True}, days())
                 Assert.Equal("10:00:00", f.txt勤務時間帯開始.Text)
                 f.btnPrevious.PerformClick()
                 Assert.Equal("小林健二", f.txt実施者氏名.Text)
                 Assert.Equal({False, True, False, True, False, True, True}, days())
                 Assert.Equal("18:00", f.txt勤務時間帯終了.Text)
                 f.btnFirst.PerformClick()
                 Assert.Equal("木村和子", f.txt実施者氏名.Text)
                 Assert.Equal({True, True, True, True, True, False, False}, days())
                 Assert.Equal("08:30:00", f.txt勤務時間帯開始.Text)

                 f.TabControl1.SelectedIndex = 2
                 f.btnNext.PerformClick()
                 Assert.Equal("渡辺正男", f.txt受給者氏名.Text)
                 ' Moving to a client reloads the grid. The new-record row is left out of the
                 ' count.
                 Assert.Equal(5, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                 Assert.Equal("生活援助３", f.DataGridView1.SelectedRows(0).Cells(1).Value)
                 ' The age box is recomputed from the stored birth date, so the expected value
                 ' comes from Age of that date rather than from a fixed number.
                 Assert.Equal(Age(#7/21/1930#), f.txt利用者年齢.Text)
                 Assert.Equal({True, True, False, True, False, False, False}, used())
                 Assert.Equal("09:30", f.txt時間帯開始.Text)
                 Assert.Equal("10:30", f.txt時間帯終了.Text)
                 ' The insured category and sex radio buttons are also set from the record.
                 Assert.True(f.rdo被保険者類別第1号.Checked)
                 Assert.True(f.rdo男.Checked)
                 f.btnLast.PerformClick()
                 Assert.Equal("山口清", f.txt受給者氏名.Text)
                 f.btnPrevious.PerformClick()
                 Assert.Equal("吉田トシ子", f.txt受給者氏名.Text)
                 Assert.True(f.rdo女.Checked)
                 f.btnFirst.PerformClick()
                 Assert.Equal("田中キヨ", f.txt受給者氏名.Text)
                 ' Back on the first client, the grid's selected row and the days of use belong to
                 ' that client again, not to the last record shown.
                 Assert.Equal("身体介護２", f.DataGridView1.SelectedRows(0).Cells(1).Value)
                 Assert.Equal({True, False, True, False, True, True, False}, used())
             End Sub)
    End Sub
End Class
