' J10: the four time boxes and their pickers WorkingTableDialog1–4.
Public Class J10_Times
    ' Works a time picker as a user does: hour, minutes, then OK (clicked after this timer tick, so that the
    ' message box OK may show is answered by the next one).
    Function Pick(hour As Integer, minutes As String) As Action(Of Form)
        Return Sub(d As Form)
                   CType(d.Controls.Find("tglHrs" & hour, True)(0), RadioButton).Checked = True
                   CType(d.Controls.Find("tglMins" & minutes, True)(0), RadioButton).Checked = True
                   d.BeginInvoke(New Action(AddressOf CType(d.Controls.Find("OK_Button", True)(0), Button).PerformClick))
               End Sub
    End Function

    <Fact> Public Sub EachTimeBoxTakesThePickersTime()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 1
                 Answer(Sub() f.txt勤務時間帯開始.Focus(), Pick(8, "30"))
                 Assert.Equal("08:30:00", f.txt勤務時間帯開始.Text)
                 Dim texts = Answer(Sub() f.txt勤務時間帯終了.Focus(), Pick(17, "45"), DialogResult.OK)
                 Assert.Equal("17:45", f.txt勤務時間帯終了.Text)
                 Assert.Equal({"点滅するボタンを点滅後クリックし、データを登録／更新してください"}, texts)

                 f.TabControl1.SelectedIndex = 2
                 Answer(Sub() f.txt時間帯開始.Focus(), Pick(9, "15"))
                 Assert.Equal("09:15", f.txt時間帯開始.Text)
                 Answer(Sub() f.txt時間帯終了.Focus(), Pick(10, "00"))
                 Assert.Equal("10:00", f.txt時間帯終了.Text)
             End Sub)
    End Sub
End Class
