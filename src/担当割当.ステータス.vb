' Shows, for a chosen weekday and a chosen staff member, that day's planned visits and a status
' sentence about where the member should be at the current clock time. A single event handler does
' all the work. It clears the status box, checks in サービス実施者 that the member works on the chosen
' weekday, and loads the member's 割当表 rows for that weekday, joined to サービス受給者, into
' DataGridView1. It then compares the current time of day first with the latest visit end and then
' with each visit. The weekday comes from cbo曜日1, so it must hold a weekday character before
' cbo介護スタッフ changes; the seven branches repeat nearly the same steps.
Imports System.Data.OleDb
Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the staff selection, including programmatic changes of
    ''' SelectedIndex. The status box is emptied first, and that matters for the loops further down:
    ''' they write a message only while the box is empty, so a message left over from an earlier
    ''' member would block every new one. The grid and the two working-hour boxes are not cleared
    ''' here; they keep whatever an earlier selection put there whenever a branch loads nothing.
    ''' </summary>
    Private Sub cbo介護スタッフ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo介護スタッフ.SelectedIndexChanged
        'データベースに存在している勤務日を選択する
        txtステータス.Text = ""
        ' Creates a Jet 4.0 OLE DB connection to an Access database file at a fixed local path. It
        ' is only constructed here; it is opened inside whichever weekday branch matches, so
        ' nothing is opened when cbo曜日1 holds text that matches none of the seven cases. The staff
        ' query, the assignment query and the scalar query of a branch all share this one
        ' connection.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' Dispatches on the exact text of cbo曜日1, which must be one of 月, 火, 水, 木, 金, 土 or 日. That
        ' text picks both the work-day flag column tested in サービス実施者 and the 利用日 literal used to
        ' filter 割当表. It does not depend on the real date; the real weekday only changes the
        ' wording of the status messages.
        Select Case cbo曜日1.Text
            Case "月"
                ' Opened explicitly because the scalar command further down needs an open
                ' connection; ExecuteScalar does not open a closed connection by itself, unlike
                ' the adapters' Fill.
                cn.Open()
                '割当表の「月」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Looks the member up by 氏名 and requires the Monday work-day flag 出勤日月 to be True.
                ' If the same name appears in several rows, sorting by 勤務時間開始 puts the earliest
                ' shift first, and only that first row feeds the working-hour boxes below.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日月=True ORDER BY 勤務時間開始 ASC;", cn)
                ' OLE DB binds ? placeholders by position, so the "?" name given to AddWithValue
                ' is not used for matching: the one parameter fills the one placeholder. The value
                ' is the raw combo box text, so the lookup succeeds only when it equals 氏名
                ' exactly.
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' Everything else in the Monday branch, including the grid refresh, sits inside
                ' this test. A member without a Monday work day gets no rows, and the handler ends
                ' with only the cleared status box.
                If dt3.Rows.Count > 0 Then
                    ' Copies the contracted working hours from the first matching row into the two
                    ' boxes; the Date/Time values are converted to text implicitly by the
                    ' assignment.
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Loads the member's Monday assignments together with each recipient's 住所 and
                    ' 連絡先. The inner join on 番号 = 整理番号 drops any assignment whose number has no
                    ' recipient row. ORDER BY 開始 puts visits in time order, and the status loop
                    ' below depends on that order because the first row that matches wins.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='月' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' Binding a new DataTable replaces the grid's rows and regenerates its columns
                    ' from dt5. The formats and widths that follow must therefore come after this
                    ' line, and they are set again on every selection.
                    DataGridView1.DataSource = dt5
                    ' Column indexes follow the SELECT list: 0 利用者, 1 サービス内容, 2 開始, 3 終了, 4 住所, 5
                    ' 連絡先. The standard "t" format shows 開始 and 終了 in the current culture's short
                    ' time pattern, which hides the date part stored with each Date/Time value.
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    ' Fixed pixel widths: 100 for the recipient name and the contact column, 200
                    ' for the service description, 80 for each time column and 300 for the
                    ' address.
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    DataGridView1.Columns(4).Width = 300
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：月の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' Finds the latest 終了 among the member's Monday assignments. Unlike the
                        ' grid query it has no join, so an assignment without a matching recipient
                        ' still counts toward the end of the day even though the grid does not
                        ' list it.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='月' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' Decides whether the whole day's work is over. Date.Now is reduced to its
                        ' time-of-day text, and the stored maximum is rebuilt with TimeSerial from
                        ' its hour, minute and second, so only clock times are compared and stored
                        ' date parts play no role. Example: the last visit ends at 17:00:00. At
                        ' 17:00:00 the strict > is false; at 17:00:01 it is true and the finished
                        ' message is written.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            '月の本日の終了時刻を過ぎているので、勤務は終了しました。
                            Select Case DateTime.Today.DayOfWeek
                                ' The real weekday from DateTime.Today changes only the wording,
                                ' never the outcome. When it differs from the chosen weekday, the
                                ' text first names today's weekday and then adds a line saying "if
                                ' today were Monday", because today's clock was just compared with
                                ' Monday's plan.
                                Case System.DayOfWeek.Sunday
                                    txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                ' Today really is Monday, so the hypothetical line and the
                                ' vbNewLine that introduces it are left out.
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Walks the grid rows in the order just bound, which is dt5's ORDER BY 開始
                        ' order because the grid was rebound a moment ago. The bound Rows.Count -
                        ' 2 leaves out the last grid row; when the grid allows adding rows, that
                        ' row is the empty entry row. Example with the entry row present: three
                        ' assignments give Rows.Count 4, so i runs from 0 to 2.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            ' The clock time and each row's 開始 and 終了 are all turned into
                            ' time-only Date values: the clock through its long time string, and
                            ' the cells through CDate, DatePart and TimeSerial. Dates stored in
                            ' the cells therefore have no effect. CDate needs the 開始 and 終了 cells
                            ' to hold date values; a null cell cannot be converted.
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' Each row leads to at most one of three outcomes, and the two message
                            ' outcomes fire only while the box is still empty. Every message
                            ' written contains the member's name, so once one is set, later rows
                            ' change nothing. The finished message from above blocks the loop the
                            ' same way. Example: rows 09:00–10:00 for A and 11:00–12:00 for B. At
                            ' 09:30, row 0 gives the in-visit message for A. At 10:30, row 0 fails
                            ' both tests, and row 1, because 10:30 is before 11:00, gives the
                            ' waiting message for B.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：月の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    ' In-visit case: the start bound is inclusive and the end
                                    ' bound exclusive. At exactly 10:00:00 a 09:00–10:00 visit no
                                    ' longer counts as current, and the loop moves on to the next
                                    ' row. Column 0 supplies the recipient name put into the
                                    ' sentence.
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    ' The chosen weekday and the real weekday agree, so the
                                    ' in-visit sentence is a single line.
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：月の中で、今の時刻が、今の時間帯にあってない・・・なら、
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    ' Before this row's start, and no earlier row matched: because
                                    ' the rows are sorted, the member is between visits or has not
                                    ' started yet. The message says the member is waiting for or
                                    ' travelling to this row's recipient.
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    ' Real Monday: the waiting message, without the hypothetical
                                    ' second line.
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「月曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                Else
                    '月が勤務日ではない場合　勤務がない状態
                End If
            ' Tuesday branch. It follows the Monday steps, but the staff check is written the
            ' other way round: an empty result falls into the empty first arm, and all the work
            ' happens in Else. For a member without Tuesday work the outcome is the same, and
            ' nothing is loaded.
            Case "火"
                cn.Open()
                '割当表の「火」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Tests the Tuesday flag 出勤日火 in place of 出勤日月. It is compared with True, so only
                ' rows with that Yes/No box ticked qualify.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日火=True ORDER BY 勤務時間開始 ASC;", cn)
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' No row means no Tuesday work day. The grid and the working-hour boxes keep their
                ' previous contents.
                If dt3.Rows.Count = 0 Then
                    '火が勤務ではない、勤務はない
                Else
                    '火が勤務
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    ' Only the first row's 勤務時間終了 is read. With several rows under one name, the
                    ' later shifts never reach these boxes.
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Tuesday assignments. The literal '火' must equal the stored 利用日 value
                    ' exactly; any other spelling of the weekday in the table returns no rows for
                    ' this branch.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='火' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' Rebinding here also throws away column settings from a previous weekday or
                    ' member, so the format and width lines below are needed again.
                    DataGridView1.DataSource = dt5
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    DataGridView1.Columns(4).Width = 300
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：火の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        '終了時刻を過ぎていれば、介護担当は勤務を終えています・・・テキストボックスに表示
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' ExecuteScalar returns an Object that is converted to Date implicitly
                        ' when assigned. Reaching this point means dt5 had rows, so Max has at
                        ' least those Tuesday assignments to aggregate.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='火' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' Same time-only test as in the Monday branch. Example: the last Tuesday
                        ' visit ends at 18:30 and the clock reads 19:05 on any real weekday. The
                        ' finished message is written, and the loop below then leaves it
                        ' untouched.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            ' Picks wording from the real weekday; for Tuesday's plan, every real
                            ' weekday except Tuesday gets the two-line form.
                            Select Case DateTime.Today.DayOfWeek
                                Case System.DayOfWeek.Sunday
                                    txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    ' Real Tuesday: the finished sentence without the hypothetical
                                    ' line.
                                    txtステータス.Text = "今日は「火曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Loops over the Tuesday rows using the values shown in the grid cells,
                        ' not dt5 directly. The two hold the same data in the same order right
                        ' after binding.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' The start bound counts as inside a visit. Example: for a 13:00–14:00
                            ' visit, the clock at exactly 13:00:00 yields the in-visit message and
                            ' not the waiting one.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：火の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        ' Real Tuesday during a planned Tuesday visit: a single
                                        ' sentence naming the recipient from column 0.
                                        txtステータス.Text = "今日は「火曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：火の中で、今の時刻が、今の時間帯にあってない・・・なら
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        ' Waiting or travelling toward this row's recipient. The
                                        ' time gap before the first visit and the gaps between
                                        ' visits both lead here.
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        ' Real Tuesday: the waiting sentence without the vbNewLine
                                        ' and hypothetical clause.
                                        txtステータス.Text = "今日は「火曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「火曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                End If

            ' Wednesday branch. Only one Case runs per event, and each Case opens the shared
            ' connection itself, so the open call is repeated in every branch.
            Case "水"
                cn.Open()
                '割当表の「水」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Wednesday work-day flag 出勤日水. The member must exist under this exact name with
                ' that flag set, or the rest of the branch is skipped.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日水=True ORDER BY 勤務時間開始 ASC;", cn)
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' An empty result leaves the status box cleared and everything else on the form as
                ' it was.
                If dt3.Rows.Count = 0 Then
                Else
                    ' The start box gets the earliest 勤務時間開始 among the member's Wednesday rows,
                    ' because of the ascending sort in the query above.
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Wednesday assignments joined to recipients. An assignment whose 番号 has no
                    ' 整理番号 match is missing from the grid and from the status loop, but not from
                    ' the Max query below.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='水' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' After this assignment the grid has exactly the six SELECT columns, in SELECT
                    ' order, which is what the index-based settings below assume.
                    DataGridView1.DataSource = dt5
                    ' "t" is the short time format, so a stored 開始 of 09:00:00 shows without
                    ' seconds, even though the comparisons below still use seconds.
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    DataGridView1.Columns(4).Width = 300
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：水の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        '終了時刻を過ぎていれば、介護担当は勤務を終えています・・・テキストボックスに表示
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' The latest Wednesday 終了 for this member decides the finished state,
                        ' regardless of which visit it belongs to.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='水' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' If the clock is past the latest end, the finished message takes priority
                        ' over any per-visit message, because the loop below writes only into an
                        ' empty box.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            Select Case DateTime.Today.DayOfWeek
                                Case System.DayOfWeek.Sunday
                                    txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    ' Real Wednesday: the finished sentence as a single line.
                                    txtステータス.Text = "今日は「水曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Same row walk for Wednesday, over the rows just bound.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' Wednesday in-visit test; both time bounds come from the same grid
                            ' row i.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：水の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        ' Real Wednesday and inside a visit: a single-line
                                        ' message.
                                        txtステータス.Text = "今日は「水曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：水の中で、今の時刻が、今の時間帯にあってない・・・なら
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        ' Real Wednesday and before a visit: a single-line waiting
                                        ' message.
                                        txtステータス.Text = "今日は「水曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「水曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                End If

            ' Thursday branch, the same flow as Wednesday, with the Thursday flag and literal.
            Case "木"
                cn.Open()
                '割当表の「木」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Thursday work-day flag 出勤日木. A staff row can be found for one weekday and not
                ' for another, since each branch tests a different flag column.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日木=True ORDER BY 勤務時間開始 ASC;", cn)
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' Without a Thursday work day nothing is queried beyond this lookup.
                If dt3.Rows.Count = 0 Then
                Else
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Thursday assignments. ORDER BY 開始 fixes the visiting order, but two visits
                    ' with the same 開始 come back in no guaranteed relative order, and whichever
                    ' comes first wins the status loop.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='木' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' Rebinds the grid to the Thursday rows; the column settings follow.
                    DataGridView1.DataSource = dt5
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    DataGridView1.Columns(4).Width = 300
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：木の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        '終了時刻を過ぎていれば、介護担当は勤務を終えています・・・テキストボックスに表示
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' Latest Thursday end time. It uses the same parameter binding as the
                        ' other queries, one positional ? filled with the combo box text.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='木' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' Example: the last Thursday visit ends at 16:45:30. At 16:45:30 nothing
                        ' is written here; one second later the finished message is.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            ' Wording by real weekday for Thursday's plan.
                            Select Case DateTime.Today.DayOfWeek
                                Case System.DayOfWeek.Sunday
                                    txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    ' Real Thursday: one-line finished message.
                                    txtステータス.Text = "今日は「木曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Row walk for Thursday.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' A visit crossing midnight, such as 23:00–01:00, ends before it
                            ' starts once reduced to clock times. The in-visit test can then never
                            ' hold for that row.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：木の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        ' Real Thursday during a visit: single-line message.
                                        txtステータス.Text = "今日は「木曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：木の中で、今の時刻が、今の時間帯にあってない・・・なら
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        ' Real Thursday before a visit: single-line waiting
                                        ' message.
                                        txtステータス.Text = "今日は「木曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「木曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                End If

            ' Friday branch, with the same flow and with 出勤日金 and '金'.
            Case "金"
                cn.Open()
                '割当表の「金」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Friday work-day flag. The name parameter is bound from cbo介護スタッフ.Text, so
                ' trailing spaces in the combo text would prevent a match.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日金=True ORDER BY 勤務時間開始 ASC;", cn)
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' Nothing more happens for a member without a Friday work day.
                If dt3.Rows.Count = 0 Then
                Else
                    ' The boxes show the first staff row's start and end, converted to text.
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Friday assignments with the recipient's address and contact details.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='金' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' Grid rebound to Friday rows.
                    DataGridView1.DataSource = dt5
                    ' Formats 開始 and 終了 as short times.
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    DataGridView1.Columns(4).Width = 300
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：金の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        '終了時刻を過ぎていれば、介護担当は勤務を終えています・・・テキストボックスに表示
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' Latest Friday 終了 for the member, without the recipient join.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='金' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' Finished test for Friday, comparing clock time only.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            Select Case DateTime.Today.DayOfWeek
                                Case System.DayOfWeek.Sunday
                                    txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    ' Real Friday: one-line finished sentence.
                                    txtステータス.Text = "今日は「金曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Row walk for Friday, skipping the last grid row as in the other
                        ' branches.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' Friday in-visit test. An exact match on 開始 counts as inside the
                            ' visit, and an exact match on 終了 does not.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：金の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        ' Real Friday during a visit.
                                        txtステータス.Text = "今日は「金曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：金の中で、今の時刻が、今の時間帯にあってない・・・なら
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        ' Real Friday before a visit.
                                        txtステータス.Text = "今日は「金曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「金曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                End If

            ' Saturday branch, with the same flow and with 出勤日土 and '土'.
            Case "土"
                cn.Open()
                '割当表の「土」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Saturday work-day flag; the ascending sort matters only when several rows share
                ' the name.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日土=True ORDER BY 勤務時間開始 ASC;", cn)
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' Empty result: no Saturday work, and the handler falls through to End Select.
                If dt3.Rows.Count = 0 Then
                Else
                    ' The working-hour boxes are filled before the assignments are loaded, so they
                    ' show hours even when the member has no Saturday visits.
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Saturday assignments, sorted by start.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='土' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' Grid rebound to the Saturday rows.
                    DataGridView1.DataSource = dt5
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    DataGridView1.Columns(4).Width = 300
                    ' The address column gets the widest setting, 300.
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：土の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        '終了時刻を過ぎていれば、介護担当は勤務を終えています・・・テキストボックスに表示
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' Latest Saturday 終了.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='土' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' Saturday finished test on clock times.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            Select Case DateTime.Today.DayOfWeek
                                Case System.DayOfWeek.Sunday
                                    txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    ' Real Saturday: one-line finished sentence.
                                    txtステータス.Text = "今日は「土曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Row walk for Saturday.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            ' The current time is read again for every row, so a second boundary
                            ' can pass during the loop. Each row's comparison uses the time read
                            ' for that row.
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' Saturday in-visit test.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：土の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        ' Real Saturday during a visit.
                                        txtステータス.Text = "今日は「土曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：土の中で、今の時刻が、今の時間帯にあってない・・・なら
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        txtステータス.Text = "今日は「日曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「土曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        ' Real Saturday before a visit.
                                        txtステータス.Text = "今日は「土曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                End If

            ' Sunday branch, the last case. It follows the Saturday flow, but column 4 gets no
            ' width, as noted at the width lines below.
            Case "日"
                cn.Open()
                '割当表の「日」にて介護スタッフが登録しているか
                Dim adp3 As OleDb.OleDbDataAdapter
                Dim dt3 As DataTable
                ' Sunday work-day flag 出勤日日.
                adp3 = New OleDb.OleDbDataAdapter("SELECT サービス実施者.*  From サービス実施者 WHERE 氏名=? And サービス実施者.出勤日日=True ORDER BY 勤務時間開始 ASC;", cn)
                adp3.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                dt3 = New DataTable
                adp3.Fill(dt3)
                ' No Sunday work day: nothing is loaded.
                If dt3.Rows.Count = 0 Then
                Else
                    txt介護開始.Text = dt3.Rows(0).Item("勤務時間開始")
                    txt介護終了.Text = dt3.Rows(0).Item("勤務時間終了")
                    Dim adp5 As OleDbDataAdapter
                    Dim dt5 As DataTable
                    ' Sunday assignments; the literal '日' must match 利用日 exactly.
                    adp5 = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, サービス受給者.住所, サービス受給者.連絡先 FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号=サービス受給者.整理番号 WHERE 割当表.介護スタッフ=? AND 割当表.利用日='日' ORDER BY 割当表.開始;", cn)
                    adp5.SelectCommand.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                    dt5 = New DataTable
                    adp5.Fill(dt5)
                    ' Grid rebound to the Sunday rows, which regenerates all six columns.
                    DataGridView1.DataSource = dt5
                    DataGridView1.Columns(2).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(3).DefaultCellStyle.Format = "t"
                    DataGridView1.Columns(0).Width = 100
                    DataGridView1.Columns(1).Width = 200
                    DataGridView1.Columns(2).Width = 80
                    DataGridView1.Columns(3).Width = 80
                    ' Unlike the other branches, column 4 (住所) gets no width here. It keeps the
                    ' width the grid assigns to a newly generated column.
                    DataGridView1.Columns(5).Width = 100
                    '割当表の取得
                    '曜日：日の割当表　確認
                    If dt5.Rows.Count = 0 Then
                    Else
                        '選択したスタッフが一日の勤務を既に終えているか確認
                        '終了時刻を過ぎていれば、介護担当は勤務を終えています・・・テキストボックスに表示
                        Dim cmd2 As OleDbCommand
                        Dim 時間帯終了 As Date
                        ' Latest Sunday 終了 for the member.
                        cmd2 = New OleDb.OleDbCommand("SELECT Max(割当表.終了) AS 時間帯終了の最大 FROM 割当表 WHERE (割当表.介護スタッフ)=? And (割当表.利用日)='日' ", cn)
                        cmd2.Parameters.AddWithValue("?", cbo介護スタッフ.Text)
                        時間帯終了 = cmd2.ExecuteScalar
                        ' Sunday finished test, comparing clock times only.
                        If Date.Now.ToLongTimeString > TimeSerial(Hour(時間帯終了), Minute(時間帯終了), Second(時間帯終了)) Then
                            Select Case DateTime.Today.DayOfWeek
                                Case System.DayOfWeek.Sunday
                                    ' Real Sunday: the one-line finished sentence. For Sunday's
                                    ' plan, this is the case without the hypothetical clause.
                                    txtステータス.Text = "今日は「日曜」です。" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Monday
                                    txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Tuesday
                                    txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Wednesday
                                    txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Thursday
                                    txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Friday
                                    txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                                Case System.DayOfWeek.Saturday
                                    txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんの本日の介護は、終了しました。"
                            End Select
                        Else
                        End If
                        Dim i As Integer
                        ' Row walk over the Sunday rows.
                        For i = 0 To DataGridView1.Rows.Count - 2
                            Dim 時刻現在, 時間帯開始時刻, 時間帯終了時刻 As Date
                            時刻現在 = Date.Now.ToLongTimeString
                            時間帯開始時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(2).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(2).Value)))
                            時間帯終了時刻 = TimeSerial(DatePart(DateInterval.Hour, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Minute, CDate(DataGridView1.Rows(i).Cells(3).Value)), DatePart(DateInterval.Second, CDate(DataGridView1.Rows(i).Cells(3).Value)))
                            ' Sunday in-visit test. Row order from ORDER BY 開始 decides which visit
                            ' is reported when the times overlap.
                            If 時刻現在 >= 時間帯開始時刻 And 時刻現在 < 時間帯終了時刻 And txtステータス.Text = "" Then
                                '曜日：日の中で、今の時刻が、今の時間帯にあうなら
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        ' Real Sunday during a visit: single-line message.
                                        txtステータス.Text = "今日は「日曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんを介護中です。"
                                End Select
                            ElseIf txtステータス.Text <> "" And InStr(txtステータス.Text, cbo介護スタッフ.Text) = 0 Then
                                ' 既に重複した表示がなされている場合
                                txtステータス.Text = ""
                            ElseIf 時刻現在 < 時間帯開始時刻 And txtステータス.Text = "" Then
                                '曜日：日の中で、今の時刻が、今の時間帯にあってない・・・なら
                                '前
                                Select Case DateTime.Today.DayOfWeek
                                    Case System.DayOfWeek.Sunday
                                        ' Real Sunday before a visit: single-line waiting message.
                                        ' After this branch the Select ends and the handler
                                        ' returns with the connection still holding whatever state
                                        ' the branch left it in.
                                        txtステータス.Text = "今日は「日曜」です。" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Monday
                                        txtステータス.Text = "今日は「月曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Tuesday
                                        txtステータス.Text = "今日は「火曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Wednesday
                                        txtステータス.Text = "今日は「水曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Thursday
                                        txtステータス.Text = "今日は「木曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Friday
                                        txtステータス.Text = "今日は「金曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                    Case System.DayOfWeek.Saturday
                                        txtステータス.Text = "今日は「土曜」です。" & vbNewLine & "今日が「日曜」だとすると、" & cbo介護スタッフ.Text & "さんは、計画では、現在、" & DataGridView1.Rows(i).Cells(0).Value & "さんの介護のために待機もしくは移動中です。"
                                End Select
                            End If
                        Next i
                    End If
                End If
        End Select
    End Sub

End Class
