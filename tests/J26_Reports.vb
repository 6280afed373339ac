Imports ClosedXML.Excel
Imports System.Net.Sockets

' J26–J31: the reports of 担当割当's 介護スタッフ別 tab, their screens, printing and mail.
Friend Module ReportTab
    ' 担当者割当へ (on 登録's 利用者 tab), then the 介護スタッフ別 tab with the staff member chosen.
    Function StaffTab(staff As String) As 担当割当
        ' Tab index 1 is taken to be the 介護スタッフ別 tab, and the staff member is set through the
        ' combo box's Text, so the staff name must match an entry exactly for the tab to pick it
        ' up.
        Dim f = Open()
        f.TabControl1.SelectedIndex = 1
        f.cbo介護スタッフ.Text = staff
        Return f
    End Function

    ' Clicks a report button of the tab and answers 「はい」; the file it names is deleted first.
    Function MakeReport(button As Button, file As String) As String
        ' The file is deleted before the click, so the Exists check below can pass only if this
        ' click wrote the file again and not an earlier run.
        Dim p = Path.Combine(Documents, file)
        IO.File.Delete(p)
        Answer(Sub() button.PerformClick(), DialogResult.Yes)
        Assert.True(IO.File.Exists(p), p)
        Return p
    End Function

    ''' <summary>
    ''' Returns, in ascending order, the columns 1 to 70 of the row whose fill pattern is not None;
    ''' the callers compare these against the half-hour columns they expect to be shaded.
    ''' </summary>
    Function Shaded(ws As IXLWorksheet, row As Integer) As Integer()
        Return Enumerable.Range(1, 70).Where(Function(c) ws.Cell(row, c).Style.Fill.PatternType <> XLFillPatternValues.None).ToArray()
    End Function

    ' The days of the month (cbo実施年月1's H<yy>.<mm>) on which the staff member visits the client.
    Function PlannedDays(month As String, staff As String, client As String) As Integer()
        ' Turns the era month into the first day of that month; for example, "H27.04" gives 27 +
        ' 1988 = 2015 and month "04", so 1 April 2015.
        Dim first = New Date(CInt(month.Substring(1, 2)) + 1988, CInt(month.Substring(4, 2)), 1)
        ' Collects the weekday names stored in 利用日 for this staff member and client; a client can
        ' have several rows, one for each weekday.
        Dim days = Query("SELECT 利用日 FROM 割当表 WHERE 介護スタッフ=? AND 利用者=?", staff, client).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
        ' Keeps each day d of the month whose weekday name is in the list, indexing the string by
        ' DayOfWeek with Sunday as 0; 1 April 2015 is a Wednesday, index 3, which gives 水.
        Return Enumerable.Range(1, Date.DaysInMonth(first.Year, first.Month)).Where(Function(d) days.Contains("日月火水木金土".Substring(first.AddDays(d - 1).DayOfWeek, 1))).ToArray()
    End Function
End Module

Public Class J26_WeeklyShift
    <Fact> Public Sub WritesEachDaysStaffHoursAndShadedHalfHoursThenShowsTheTable()
        OnUi(Sub()
                 Dim f = StaffTab("木村和子")
                 Dim htm = Path.Combine(Documents, "週間シフト表(H27.04).htm")
                 IO.File.Delete(htm)
                 ' The .htm copy was deleted above, so reading it later shows that this same click
                 ' also wrote the page.
                 Dim p = MakeReport(f.Button8, "週間シフト表(H27.04).xlsx")
                 Assert.True(Forms.frm週間シフト表.Visible)
                 Using wb As New XLWorkbook(p)
                     Dim ws = wb.Worksheet(1)
                     ' Rows 5 to 7 are the three 月 staff, and the weekday label appears only on
                     ' the first row of each day's group; 火 then starts at row 8.
                     Assert.Equal({"月", "", "", "火"}, Enumerable.Range(5, 4).Select(Function(r) ws.Cell(r, 1).GetString()))
                     Assert.Equal({"木村和子", "中島美穂", "松本由紀", "木村和子"}, Enumerable.Range(5, 4).Select(Function(r) ws.Cell(r, 3).GetString()))
                     ' Column 57 holds each staff member's working hours, as start ～ end.
                     Assert.Equal("8:30 ～ 17:30", ws.Cell(5, 57).GetString())
                     Assert.Equal("9:00 ～ 17:00", ws.Cell(6, 57).GetString())
                     ' Each column is a half hour, and 9:00 falls in column 16, so column = 16 + 2
                     ' × (hours after 9:00); 15:30 gives 16 + 13 = 29.
                     Assert.Equal({16, 17, 29, 30}, Shaded(ws, 5))   ' 月 9:00-10:00, 15:30-16:30
                     Assert.Equal({24, 25, 26}, Shaded(ws, 7))        ' 月 13:00-14:30
                     Assert.Equal("日", ws.Cell(20, 1).GetString())
                     Assert.Equal({"小林健二", "松本由紀"}, {ws.Cell(20, 3).GetString(), ws.Cell(21, 3).GetString()})
                     ' The same column rule gives 10:00 at 16 + 2 = 18.
                     Assert.Equal({18, 29, 30}, Shaded(ws, 20))       ' 日 10:00-10:30, 15:30-16:30
                     Assert.Equal("あおば訪問介護ステーション", ws.Cell("B38").GetString())
                 End Using
                 Dim page = IO.File.ReadAllText(htm)
                 ' The rowspan of 3 shows that the page groups 月's three staff rows under one
                 ' label, as the sheet does.
                 Assert.Contains("<td rowspan=""3"" colspan=""2"">月</td><td>木村和子</td>", page)
                 Assert.Contains("8:30 ～ 17:30", page)
                 Assert.Contains("background-color", page)
                 ' Six staff on 日, more than on 月 and 火: the sizes still follow 月 and 火.
                 Query("INSERT INTO サービス実施者 (整理番号, 氏名, 勤務時間開始, 勤務時間終了, 出勤日日) VALUES (5, '日曜一', '09:00:00', '17:00', 1), (6, '日曜二', '09:00:00', '17:00', 1), (7, '日曜三', '09:00:00', '17:00', 1), (8, '日曜四', '09:00:00', '17:00', 1)")
                 Using wb As New XLWorkbook(MakeReport(f.Button8, "週間シフト表(H27.04).xlsx"))
                     ' Even with the longer 日 group, the footer stays at B38, row 5 keeps a height
                     ' of 21, and column 72 of row 4 stays empty.
                     Assert.Equal({"あおば訪問介護ステーション", "21", ""}, {wb.Worksheet(1).Cell("B38").GetString(), CStr(wb.Worksheet(1).Row(5).Height), wb.Worksheet(1).Cell(4, 72).GetString()})
                 End Using
                 ' 土 with one staff member and 日 with none: 土 keeps its label.
                 Query("UPDATE サービス実施者 SET 出勤日日=0")
                 Query("UPDATE サービス実施者 SET 出勤日土=0 WHERE 氏名='中島美穂'")
                 Using wb As New XLWorkbook(MakeReport(f.Button8, "週間シフト表(H27.04).xlsx"))
                     Assert.Equal({"土", "小林健二"}, {wb.Worksheet(1).Cell(18, 1).GetString(), wb.Worksheet(1).Cell(18, 3).GetString()})
                 End Using
                 ' Without the template nothing is saved, and both steps say so.
                 IO.File.Delete("C:/わりあてーる体験版/週間シフト表.xltx")
                 Dim texts = Answer(Sub() f.Button8.PerformClick(), DialogResult.Yes)
                 ' The first text, which was answered with はい, is skipped, and only the first line
                 ' of each later message is compared.
                 Assert.Equal({"保存が失敗しました", "保存が失敗しました"}, texts.Skip(1).Select(Function(t) t.Split(vbCr)(0)))
             End Sub)
    End Sub
End Class

Public Class J27_Plan
    <Fact> Public Sub WritesTheStaffsClientsAndShadedTimesOfTheWeekdayThenShowsThePlan()
        OnUi(Sub()
                 Dim f = StaffTab("木村和子")
                 Dim p = MakeReport(f.Button9, "実施計画表(木村和子_H27.04).xlsx")
                 Assert.True(Forms.実施計画表.Visible)
                 Using wb As New XLWorkbook(p)
                     Dim ws = wb.Worksheet(1)
                     ' I3 holds the staff member, I4 the weekday of the plan, and BL4 the month
                     ' written as 平成 with zero-padded numbers.
                     Assert.Equal({"木村和子", "月曜日", "平成 27年 04月"}, {ws.Cell("I3").GetString(), ws.Cell("I4").GetString(), ws.Cell("BL4").GetString()})
                     Assert.Equal({"田中キヨ", "東京都文京区小石川5-9-12"}, {ws.Cell("A7").GetString(), ws.Cell("BC7").GetString()})
                     ' Here 9:00 falls in column 14, two columns left of the weekly shift sheet,
                     ' so 15:30 gives 14 + 13 = 27.
                     Assert.Equal({14, 15}, Shaded(ws, 7))            ' 9:00-10:00
                     Assert.Equal("山口清", ws.Cell("A8").GetString())
                     Assert.Equal({27, 28}, Shaded(ws, 8))            ' 15:30-16:30
                     ' The lower block starts at row 19 and lists a client's name in column A and
                     ' the service in column G.
                     Assert.Equal({"田中キヨ", "身体介護２"}, {ws.Cell("A19").GetString(), ws.Cell("G19").GetString()})
                     ' This staff member has two 月 visits, so the third row of the upper block
                     ' stays empty.
                     Assert.Equal("", ws.Cell("A9").GetString())
                     Assert.Equal("あおば訪問介護ステーション", ws.Cell("B31").GetString())
                 End Using
                 ' 11 more 月 visits from 17:00 make 13: the sheet holds the first 12, and the lower block keeps its first name.
                 Query("INSERT INTO 割当表 VALUES " & String.Join(", ", Enumerable.Range(0, 11).Select(Function(k) String.Format("(2, '渡辺正男', '生活援助３', '{0:00}:{1:00}:00', '{0:00}:{1:00}:00', '木村和子', '月', 'H27.04')", 17 + k \ 2, 30 * (k Mod 2)))))
                 Using wb As New XLWorkbook(MakeReport(f.Button9, "実施計画表(木村和子_H27.04).xlsx"))
                     Dim ws = wb.Worksheet(1)
                     ' Rows 7 to 18 hold 12 visits, so A18 is the tenth inserted visit, and A19
                     ' still names the first client rather than being overwritten by the overflow.
                     Assert.Equal({"渡辺正男", "田中キヨ", "", ""}, {ws.Cell("A18").GetString(), ws.Cell("A19").GetString(), ws.Cell("A31").GetString(), ws.Cell("G31").GetString()})
                 End Using
                 ' Without the template nothing is saved, and a message says so.
                 IO.File.Delete("C:/わりあてーる体験版/実施計画表.xltx")
                 Dim texts = Answer(Sub() f.Button9.PerformClick(), DialogResult.Yes)
                 Assert.Equal({"保存が失敗しました"}, texts.Skip(1).Select(Function(t) t.Split(vbCr)(0)))
             End Sub)
    End Sub
End Class

Public Class J28_RecordWorkbook
    <Fact> Public Sub WritesABlockPerClientWithTheMonthsDaysAndPlannedMarks()
        OnUi(Sub()
                 Dim f = StaffTab("木村和子")
                 Dim p = MakeReport(f.Button10, "実施記録兼確認書(木村和子_H27.04).xlsx")
                 Assert.True(Forms.実施記録兼確認書.Visible)
                 Using wb As New XLWorkbook(p)
                     Dim ws = wb.Worksheet(1)
                     Dim clients = {"田中キヨ", "渡辺正男", "吉田トシ子", "山口清"}
                     For k As Integer = 0 To 3
                         ' Each client's block is 57 rows high, so blocks start at rows 0, 57, 114
                         ' and 171 plus the offsets below.
                         Dim top = 57 * k
                         Assert.Equal("あおば訪問介護ステーション 殿", ws.Cell(4 + top, 1).GetString())
                         Assert.Equal("木村和子", ws.Cell(5 + top, 29).GetString())
                         Assert.Equal("平成 27年 04月分", ws.Cell(7 + top, 30).GetString())
                         Assert.Equal(clients(k), ws.Cell(9 + top, 6).GetString())
                         ' April 2015: 30 days from a Wednesday; day d is column d + 4.
                         Assert.Equal("水木金土日月火水木金土日月火水木金土日月火水木金土日月火水木", String.Concat(Enumerable.Range(5, 30).Select(Function(c) ws.Cell(24 + top, c).GetString())))
                         ' Column 35 would be day 31, which April lacks.
                         Assert.Equal("", ws.Cell(24 + top, 35).GetString())
                         ' A day counts as planned only when its cell in row 25 holds exactly ○.
                         Dim marks = Enumerable.Range(1, 31).Where(Function(d) ws.Cell(25 + top, d + 4).GetString() = "○").ToArray()
                         Assert.Equal(PlannedDays("H27.04", "木村和子", clients(k)), marks)
                     Next
                     Assert.Equal({"東京都文京区小石川5-9-12", "   03-3814-6620", "身体介護２"}, {ws.Cell("F12").GetString(), ws.Cell("F15").GetString(), ws.Cell("F18").GetString()})
                     ' A fifth block would start at row 228, and it is empty because the staff
                     ' member has only four clients.
                     Assert.Equal("", ws.Cell(9 + 57 * 4, 6).GetString())
                 End Using
             End Sub)
    End Sub
End Class

Public Class J29_RecordOnScreen
    <Fact> Public Sub ShowsPlannedDaysMarksActualsAndMovesBetweenClients()
        OnUi(Sub()
                 ' The client's contact is cleared, so the screen must show an empty label for a
                 ' NULL contact.
                 Query("UPDATE サービス受給者 SET 連絡先=NULL WHERE 氏名='田中キヨ'")
                 Dim f = StaffTab("木村和子")
                 MakeReport(f.Button10, "実施記録兼確認書(木村和子_H27.04).xlsx")
                 Dim r = Forms.実施記録兼確認書
                 Dim shown = Function() r.lbl利用者.Text
                 Dim planned = Function() Enumerable.Range(1, 31).Where(Function(d) r.Controls("lbl計" & d).Text = "○").ToArray()
                 Assert.Equal({"田中キヨ", "東京都文京区小石川5-9-12", "", "あおば訪問介護ステーション殿", "木村和子", "27", "04"},
                              {shown(), r.lbl住所.Text, r.lbl連絡先.Text, r.lbl宛先.Text, r.lbl介護スタッフ.Text, r.lbl年.Text, r.lbl月.Text})
                 Assert.Equal(PlannedDays("H27.04", "木村和子", "田中キヨ"), planned())
                 ' A click marks the day's actual visit with ● and a double click clears the mark.
                 Fire(r.lbl実6, "Click", EventArgs.Empty)
                 Assert.Equal("●", r.lbl実6.Text)
                 Fire(r.lbl実6, "DoubleClick", EventArgs.Empty)
                 Assert.Equal("", r.lbl実6.Text)
                 r.btnNext.PerformClick()
                 Assert.Equal("渡辺正男", shown())
                 Assert.Equal(PlannedDays("H27.04", "木村和子", "渡辺正男"), planned())
                 r.btnLast.PerformClick()
                 Assert.Equal("山口清", shown())
                 Assert.Equal(PlannedDays("H27.04", "木村和子", "山口清"), planned())
                 r.btnPrevious.PerformClick()
                 Assert.Equal("吉田トシ子", shown())
                 r.btnFirst.PerformClick()
                 Assert.Equal("田中キヨ", shown())
                 r.btnNext.PerformClick()
                 Assert.Equal("渡辺正男", shown())
                 ' Two Next clicks past the last client followed by one Previous must land on the
                 ' last client again.
                 r.btnLast.PerformClick()
                 r.btnNext.PerformClick()
                 r.btnNext.PerformClick()
                 r.btnPrevious.PerformClick()
                 Assert.Equal("山口清", shown())
             End Sub)
    End Sub

    ' 計画.予定日表示's ○ against the calendar, for every client of two staff members, in a 28-, 30- and 31-day month
    ' (cbo実施年月1; the data stay H27.04's through cbo実施年月0), each starting on another weekday.
    <Fact> Public Sub PlannedMarksFollowTheWeekdaysOf28_30And31DayMonths()
        OnUi(Sub()
                 Dim f = StaffTab("木村和子")
                 For Each staff As String In {"木村和子", "小林健二"}
                     f.cbo介護スタッフ.Text = staff
                     For Each ym As String In {"H27.02", "H27.06", "H27.05"}
                         f.cbo実施年月1.Text = ym
                         MakeReport(f.Button10, "実施記録兼確認書(" & staff & "_" & ym & ").xlsx")
                         Dim r = Forms.実施記録兼確認書
                         ' February, June and May 2015 start on a Sunday, a Monday and a Friday
                         ' and have 28, 30 and 31 days, so each length and each starting weekday
                         ' is covered.
                         Dim first = New Date(CInt(ym.Substring(1, 2)) + 1988, CInt(ym.Substring(4, 2)), 1)
                         Dim length = Date.DaysInMonth(first.Year, first.Month)
                         For d As Integer = 1 To 31
                             Assert.Equal(d <= length, r.Controls("lbl計" & d).Visible)
                             Assert.Equal(d <= length, r.Controls("lbl実" & d).Visible)
                             ' The weekday labels are numbered from 0, so day d uses lblWeekDay(d
                             ' − 1).
                             Assert.Equal(d <= length, r.Controls("lblWeekDay" & d - 1).Visible)
                             If d <= length Then Assert.Equal("日月火水木金土".Substring(first.AddDays(d - 1).DayOfWeek, 1), r.Controls("lblWeekDay" & d - 1).Text)
                         Next
                         Assert.Equal({length >= 29, length >= 30, length >= 31}, {r.lbl29.Visible, r.lbl30.Visible, r.lbl31.Visible})
                         ' The screen is expected to go through the clients in the order of their
                         ' first 番号, one for each btnNext click.
                         Dim clients = Query("SELECT DISTINCT 利用者 FROM 割当表 WHERE 介護スタッフ=? ORDER BY 番号", staff).Rows
                         For k As Integer = 0 To clients.Count - 1
                             Dim client = CStr(clients(k)(0))
                             Assert.Equal(client, r.lbl利用者.Text)
                             Assert.Equal(ym & " " & client & ": " & String.Join(",", PlannedDays(ym, staff, client)),
                                          ym & " " & client & ": " & String.Join(",", Enumerable.Range(1, 31).Where(Function(d) r.Controls("lbl計" & d).Text = "○")))
                             r.btnNext.PerformClick()
                         Next
                         ' The form is closed so that the next MakeReport opens it again for the
                         ' next month.
                         r.Close()
                     Next
                 Next
             End Sub)
    End Sub
End Class

Public Class J30_Print
    ' 印刷 → プリント枚数 with a copy count (when it is refused, the dialog is cancelled); gives the printer stand-in's line.
    Shared Function PrintCopies(button As Button, copies As String, messages As List(Of String)) As String
        ' The print line is written to the console, so Console.Out is redirected into a
        ' StringWriter and restored in Finally even if an assertion or a dialog fails.
        Dim out As New StringWriter
        Dim console0 = Console.Out
        Console.SetOut(out)
        Try
            messages.AddRange(Answer(Sub() button.PerformClick(),
                                     New Action(Of Form)(Sub(d)
                                                             Dim dlg = CType(d, プリント枚数)
                                                             dlg.txt部数.Text = copies
                                                             ' The OK click is queued with BeginInvoke so that it
                                                             ' runs once the dialog is showing; if the count is
                                                             ' refused the dialog stays visible, and Cancel
                                                             ' closes it so the call can return.
                                                             dlg.BeginInvoke(Sub()
                                                                                 dlg.OK_Button.PerformClick()
                                                                                 If dlg.Visible Then dlg.Cancel_Button.PerformClick()
                                                                             End Sub)
                                                         End Sub), DialogResult.OK))
        Finally
            Console.SetOut(console0)
        End Try
        ' Returns an empty string when no print line was written.
        Return out.ToString().Trim()
    End Function

    <Fact> Public Sub PrintsAndSavesTheReportOnScreen_AnEmptyCountIsRefused()
        OnUi(Sub()
                 Dim f = StaffTab("木村和子")
                 Dim p = MakeReport(f.Button10, "実施記録兼確認書(木村和子_H27.04).xlsx")
                 Dim saved = IO.File.GetLastWriteTimeUtc(p)
                 ' Waiting more than a second makes sure a new save gets a later write time than
                 ' the earlier one, even with coarse file timestamps.
                 Threading.Thread.Sleep(1100)
                 Dim messages As New List(Of String)
                 Dim record = Forms.実施記録兼確認書
                 Assert.Equal("", PrintCopies(record.btn印刷プレビュー, "", messages))
                 Assert.Equal({"印刷部数を入力してください。"}, messages)
                 ' The record workbook has one page per client block, four in all, so it prints
                 ' pages 1 to 4 and saves the file again first.
                 Assert.Equal("PrintOut: " & Documents & "\実施記録兼確認書(木村和子_H27.04).xlsx pages 1-4 copies 2", PrintCopies(record.btn印刷プレビュー, "2", messages))
                 Assert.True(IO.File.GetLastWriteTimeUtc(p) > saved)
                 record.Close()
                 MakeReport(f.Button9, "実施計画表(木村和子_H27.04).xlsx")
                 Assert.Equal("PrintOut: " & Documents & "\実施計画表(木村和子_H27.04).xlsx pages all copies 1", PrintCopies(Forms.実施計画表.cmd印刷, "1", messages))
                 Forms.実施計画表.Close()
                 MakeReport(f.Button8, "週間シフト表(H27.04).xlsx")
                 Assert.Equal("PrintOut: " & Documents & "\週間シフト表(H27.04).xlsx pages all copies 3", PrintCopies(Forms.frm週間シフト表.cmd印刷, "3", messages))
                 ' Across the three reports, the only message raised is the one for the empty
                 ' count.
                 Assert.Single(messages)
             End Sub)
    End Sub
End Class

Public Class J31_Mail
    <Fact> Public Sub SendsTheReportOnScreenAttachedToTheAddressTyped_AnEmptyAddressIsRefused()
        Dim mail = Path.Combine(Path.GetTempPath(), "mail-" & Guid.NewGuid().ToString("N"))
        ' A local SMTP server is started that stores each message it receives in the maildir named
        ' mail; the process id that Shell returns is used to kill it in Finally.
        Dim server = Shell("/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox " & mail, AppWinStyle.Hide)
        Try
            ' Polls up to 100 times, 100 ms apart, which is about ten seconds, until port 25
            ' accepts a connection.
            For n As Integer = 1 To 100
                Try
                    Using c As New TcpClient("127.0.0.1", 25)
                    End Using
                    Exit For
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
            OnUi(Sub()
                     Dim f = StaffTab("木村和子")
                     MakeReport(f.Button10, "実施記録兼確認書(木村和子_H27.04).xlsx")
                     Forms.実施記録兼確認書.Button1.PerformClick()
                     Dim m = Forms.メールアドレス
                     Assert.True(m.Visible)
                     m.txtメールアドレス.Text = ""
                     ' An empty address is refused with a message, and the dialog stays open for a
                     ' second try.
                     Assert.Equal({"メールアドレスを入力してください。"}, Answer(Sub() m.OK_Button.PerformClick()))
                     m.txtメールアドレス.Text = "kobushi@care.example"
                     Assert.Equal({"送信しました。"}, Answer(Sub() m.OK_Button.PerformClick()))
                 End Sub)
            ' Received messages land in the maildir's new folder, and exactly one must have
            ' arrived.
            Dim files = Directory.GetFiles(Path.Combine(mail, "new"))
            Assert.Single(files)
            Dim text = IO.File.ReadAllText(files(0))
            Assert.Contains("To: kobushi@care.example", text)
            Assert.Contains("From: info@aoba-houmon.example", text)
            ' The attachment's name comes in RFC 2047 words (UTF-8, base64).
            Dim header = System.Text.RegularExpressions.Regex.Match(text, "filename=""([^""]+)""").Groups(1).Value
            ' Decodes each encoded word from base64 as UTF-8 and joins the pieces to rebuild the
            ' file name.
            Dim name = String.Concat(System.Text.RegularExpressions.Regex.Matches(header, "=\?utf-8\?B\?(.*?)\?=").Cast(Of System.Text.RegularExpressions.Match).Select(Function(w) System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(w.Groups(1).Value))))
            Assert.Equal("実施記録兼確認書(木村和子_H27.04).xlsx", name)
        Finally
            ' Kills the server even when an assertion fails, so port 25 is free for later runs.
            Shell("kill " & server, AppWinStyle.Hide, True)
        End Try
    End Sub
End Class
