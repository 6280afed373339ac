' J04: the staff on tab 介護スタッフ.
Public Class J04_Staff
    <Fact> Public Sub TabShowsTheStaffUpdateAndEnterSaveTheMailAddressByName()
        OnUi(Sub()
                 Dim f = Start()
                 ' Tab index 1 is the staff page, and selecting it shows the first staff record.
                 f.TabControl1.SelectedIndex = 1
                 Assert.Equal("木村和子", f.txt実施者氏名.Text)
                 ' The seven boxes run Monday to Sunday, so the expected record works Monday to
                 ' Friday only.
                 Assert.Equal({True, True, True, True, True, False, False},
                              {f.chk出勤日月.Checked, f.chk出勤日火.Checked, f.chk出勤日水.Checked, f.chk出勤日木.Checked, f.chk出勤日金.Checked, f.chk出勤日土.Checked, f.chk出勤日日.Checked})
                 ' The start time keeps its seconds and the end time does not, so each box shows
                 ' its stored text unchanged.
                 Assert.Equal("08:30:00", f.txt勤務時間帯開始.Text)
                 Assert.Equal("17:30", f.txt勤務時間帯終了.Text)

                 f.txt実施者メールアドレス.Text = "kazuko@home.example"
                 f.cmdUpdate.PerformClick()
                 Assert.Equal("kazuko@home.example", Query("SELECT メールアドレス FROM サービス実施者 WHERE 氏名='木村和子'").Rows(0)(0))

                 f.txt実施者メールアドレス.Text = "kimura@home.example"
                 ' Enter in the mail box saves the same way cmdUpdate does. The second address
                 ' differs from the first so that the query can tell the save happened.
                 Fire(f.txt実施者メールアドレス, "KeyDown", New KeyEventArgs(Keys.Enter))
                 Assert.Equal("kimura@home.example", Query("SELECT メールアドレス FROM サービス実施者 WHERE 氏名='木村和子'").Rows(0)(0))
                 ' Another staff row keeps its own address, which shows the save touches only the
                 ' row whose name matches.
                 Assert.Equal("nakajima@aoba-houmon.example", Query("SELECT メールアドレス FROM サービス実施者 WHERE 氏名='中島美穂'").Rows(0)(0))
             End Sub)
    End Sub
End Class
