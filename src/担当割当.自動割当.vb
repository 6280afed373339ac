' Assigns staff to one weekday's visits when the button is clicked, then stores the result back in
' the database. The text of cbo曜日0 selects one of seven branches that differ only in the weekday
' literal and the staff flag column. Each branch first loads that day's visits from 割当表 into the
' grid, ordered by start. It then loads the staff working that day, ordered by working-hours
' start, and fills column 4 of the grid by pairing and chaining rows. Finally it writes every grid
' row back with an UPDATE. The grid is both the display and the working copy that the later loops
' read and write, so those loops depend on its column positions and row order.
Imports System.Data.OleDb

Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All work happens in this handler. It reads the weekday from cbo曜日0, the travel minutes from
    ''' cbo移動時間 and the month value from cbo実施年月0, and it replaces whatever the grid showed before.
    ''' </summary>
    Private Sub btn自動割当_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn自動割当.Click

        ' One connection to a fixed Jet .mdb path serves the two SELECTs and every UPDATE of a
        ' click. It is opened only inside a matching weekday branch.
        Dim AutoCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' A new command is built for each grid row in the write-back loop, so this variable only
        ' holds the most recent one.
        Dim AutoCom As OleDb.OleDbCommand

        ' The seven If blocks are independent, but cbo曜日0.Text can equal only one literal, so at
        ' most one branch runs per click. Text that matches none of the seven does nothing, and
        ' the connection is never opened.
        If cbo曜日0.Text = "月" Then

            AutoCon.Open()

            ' The column order of this SELECT fixes the grid indexes used below: 0 client, 1
            ' service, 2 start, 3 end, 4 staff, 5 day. Ordering by 開始 makes row index equal to
            ' position in the day's timeline, which the pairing and chaining loops rely on.
            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='月' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)

            Dim AutoDt As New DataTable
            ' The connection is already open, so Fill uses it and leaves it open for the staff
            ' query and the updates.
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            ' "t" is the short-time pattern, so columns 2 and 3 show only the time of day. The
            ' cell values themselves are unchanged, and later code reads them with Hour and
            ' Minute.
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            ' Column 5 is hidden because every row holds the selected weekday. It still exists, so
            ' the indexes 0 to 4 stay as listed above.
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Only staff whose 出勤日月 flag is True are returned. Ordering by 勤務時間開始 is what lets the
            ' next loop match the earliest starter with the earliest visit.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日月=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            ' The row count of AutoDtstaff (call it S below) is the stride used by the chaining
            ' loop, so the table must not be changed between here and that loop.
            AutoAdpstaff.Fill(AutoDtstaff)
            ' The first N visits by start time go one each to the N staff, in order of their
            ' working-hours start, so the earliest starter gets the earliest visit. Staff beyond
            ' the day's visits get none.
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            ' Rows beyond the first S are handed down along a stride of S: row num+S takes row
            ' num's staff if it starts strictly after row num's end plus the travel minutes. Staff
            ' k therefore covers rows k, k+S, k+2S and so on. Example: S=3, travel 20, row 0 ends
            ' 11:00, giving Kaishi 11:20. Row 3 starts 11:30, so it takes row 0's staff. Rows are
            ' visited in ascending order, so row num already holds its final value. If S is at
            ' least the row count, the upper bound is negative and the loop is skipped.
            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                ' TimeSerial carries excess minutes into the hour, so an end of 10:50 with 20
                ' minutes of travel becomes TimeSerial(10, 70, 0), which is 11:10. Val reads the
                ' leading number of the combo text. Text with no leading number gives 0 travel
                ' minutes, leaving only the strict comparison.
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                ' The row S places later is compared. Both values come from TimeSerial, so the
                ' comparison uses only the time of day, whatever date part the cells hold.
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                ' The test is strictly later, so a visit starting exactly at end plus travel
                ' (11:20 in the example) is not handed over. When the test fails, column 4 is
                ' emptied, so the visit is left without staff.
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            ' The write-back runs after both assignment loops, so each UPDATE stores the final
            ' column 4 value, including the empty text left by a failed gap test.
            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' Every grid row is written back. The WHERE matches on client, weekday and start,
                ' so each of a client's visits that day keeps its own row. 利用日 is set to the
                ' same literal it is matched on.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='月', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='月' And 開始=?", AutoCon)
                ' OleDb parameters are positional, so these eight AddWithValue calls must stay in
                ' the order of the ? marks, with the last two being the WHERE client and start.
                ' Prefixing "" turns each cell into text, and null cells become empty text.
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                ' Service content is written as text in the same way as the client. It plays no
                ' part in the WHERE clause.
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                ' The start value is stored as text in the SET part. The WHERE clause matches
                ' start with the untouched cell value passed in the eighth parameter.
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                ' The end time is written back unchanged apart from the text conversion. The
                ' assignment loops only read it.
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                ' Column 4 is the only value the assignment loops change. Rows whose chain broke
                ' send empty text here.
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                ' Every row of this click receives the same 実施年月, taken from the combo text at the
                ' moment of the update.
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                ' The client is sent a second time for the WHERE clause. Because the same cell
                ' feeds both the SET and the WHERE parameter, 利用者 keeps its stored value.
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                ' Unlike the others, this value has no "" prefix, so AddWithValue receives the
                ' cell's own type for matching 開始.
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                ' If no stored row matches client, day and start, the UPDATE changes nothing and
                ' raises no error. The returned row count is not checked.
                AutoCom.ExecuteNonQuery()
            Next
        End If

        ' The 火 branch repeats the 月 steps. The weekday literal appears three times (SELECT
        ' filter, SET value, WHERE) and the flag column is 出勤日火, and all four must agree for the
        ' branch to read and update the same rows.
        If cbo曜日0.Text = "火" Then

            ' Only one branch runs per click, so this is the connection's single Open for that
            ' click.
            AutoCon.Open()

            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='火' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)
            Dim AutoDt As New DataTable
            ' Filling a new DataTable and binding it replaces any rows or edits the grid showed
            ' before. Manual changes made in the grid before clicking are not carried into the
            ' assignment.
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Staff flagged for Tuesday only. A person working several days appears in each of
            ' those days' queries independently.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日火=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            AutoAdpstaff.Fill(AutoDtstaff)
            ' With fewer visits than staff, Math.Min stops at the last visit, and the surplus
            ' staff are never written anywhere.
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            ' The bound is rows − 1 − S, so the last compared pair is row rows−1−S with the final
            ' row. Example: 5 visits and 3 staff give num 0 and 1, which fill rows 3 and 4.
            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                ' If S is 0, each row is compared with its own start. A visit does not start after
                ' its own end plus travel, so each row's column 4 is emptied.
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' The SQL text is rebuilt per row with the literal 火 embedded, while client, start
                ' and the new values are passed as parameters.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='火', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='火' And 開始=?", AutoCon)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                ' This parameter must stay the eighth, because it binds to the last ? in the
                ' statement.
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.ExecuteNonQuery()
            Next
        End If

        ' The 水 branch: the same steps, with the literal 水 and the flag 出勤日水.
        If cbo曜日0.Text = "水" Then

            AutoCon.Open()

            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='水' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)

            Dim AutoDt As New DataTable
            ' If no visits exist for Wednesday, the grid is bound to an empty table and all three
            ' loops run zero times.
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Weekday staff selection depends on the Boolean flag column named after the day.
            ' Adding or renaming a day column requires matching changes here and in the SELECT
            ' literal.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日水=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            AutoAdpstaff.Fill(AutoDtstaff)
            ' Names are copied as text with ToString, so the grid's column 4 holds plain names
            ' rather than staff keys.
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                ' The travel minutes are parsed again on each iteration from the current combo
                ' text, but nothing in the loop changes that text, so every pair uses the same
                ' value.
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                ' A gap test that fails does not pass the visit to another staff member. It only
                ' clears column 4, and later rows on the same stride then copy that empty value.
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' The command is created with the already open AutoCon, so each ExecuteNonQuery
                ' runs immediately against the .mdb file.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='水', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='水' And 開始=?", AutoCon)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                ' Passing the start value untouched lets the WHERE compare against the stored 開始
                ' value rather than its text form.
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.ExecuteNonQuery()
            Next
        End If

        ' The 木 branch: the same steps, with the literal 木 and the flag 出勤日木.
        If cbo曜日0.Text = "木" Then

            AutoCon.Open()

            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='木' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)

            Dim AutoDt As New DataTable
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Thursday staff are read from 出勤日木. Their order by 勤務時間開始 decides which name lands on
            ' which of the first visits.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日木=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            AutoAdpstaff.Fill(AutoDtstaff)
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                ' The end time of the earlier row plus travel. The stride S means this is the
                ' visit S places earlier, not the one immediately before.
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' Each UPDATE targets only Thursday rows, so entries for other days with the same
                ' client and start stay untouched.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='木', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='木' And 開始=?", AutoCon)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.ExecuteNonQuery()
            Next
        End If

        ' The 金 branch: the same steps, with the literal 金 and the flag 出勤日金.
        If cbo曜日0.Text = "金" Then

            AutoCon.Open()

            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='金' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)
            Dim AutoDt As New DataTable
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Friday's staff list comes from 出勤日金. Changing the ORDER BY here changes every
            ' assignment made for Friday.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日金=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            AutoAdpstaff.Fill(AutoDtstaff)
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                ' As in the other branches, minutes pushed past 59 by the travel time carry into
                ' the hour through TimeSerial.
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' The write-back covers every grid row, including the first S rows that were
                ' paired directly, not just the chained ones.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='金', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='金' And 開始=?", AutoCon)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.ExecuteNonQuery()
            Next
        End If

        ' The 土 branch: the same steps, with the literal 土 and the flag 出勤日土.
        If cbo曜日0.Text = "土" Then

            AutoCon.Open()

            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='土' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)
            Dim AutoDt As New DataTable
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Saturday staff come from 出勤日土. Everything after this line depends on the row count S
            ' of this result.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日土=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            AutoAdpstaff.Fill(AutoDtstaff)
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                ' Example with travel 15: an earlier visit ending 13:50 gives TimeSerial(13, 65,
                ' 0), which is 14:05. A visit S rows later starting 14:00 fails the test and its
                ' column 4 is emptied.
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' Identical to the other weekdays except for the literal 土 in the SET and WHERE
                ' clauses.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='土', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='土' And 開始=?", AutoCon)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.ExecuteNonQuery()
            Next
        End If

        ' The 日 branch is the last of the seven and repeats the same steps, with the literal 日 and
        ' the flag 出勤日日.
        If cbo曜日0.Text = "日" Then

            AutoCon.Open()

            Dim AutoAdp As New OleDb.OleDbDataAdapter( _
                "SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 " & _
                "FROM 割当表 " & _
                "WHERE 割当表.利用日='日' " & _
                "ORDER BY 割当表.開始; " _
                , AutoCon)
            Dim AutoDt As New DataTable
            AutoAdp.Fill(AutoDt)
            サービス受給者DataGridView.DataSource = AutoDt
            Me.サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
            Me.サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"

            Me.サービス受給者DataGridView.Columns(0).Width = 100
            Me.サービス受給者DataGridView.Columns(1).Width = 200
            Me.サービス受給者DataGridView.Columns(2).Width = 100
            Me.サービス受給者DataGridView.Columns(3).Width = 100
            Me.サービス受給者DataGridView.Columns(4).Width = 100
            Me.サービス受給者DataGridView.Columns(5).Visible = False

            ' Sunday staff come from 出勤日日. The doubled 日 is the prefix 出勤日 followed by the day
            ' character, matching the other flags.
            Dim AutoAdpstaff As New OleDb.OleDbDataAdapter( _
"SELECT 氏名 FROM サービス実施者 WHERE 出勤日日=True ORDER BY 勤務時間開始 ; ", AutoCon)

            Dim AutoDtstaff As New DataTable
            AutoAdpstaff.Fill(AutoDtstaff)
            For num As Integer = 0 To Math.Min(AutoDtstaff.Rows.Count, サービス受給者DataGridView.Rows.Count) - 1
                サービス受給者DataGridView.Rows(num).Cells(4).Value = AutoDtstaff.Rows(num)("氏名").ToString
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1 - AutoDtstaff.Rows.Count
                ' Kaishi holds the end plus travel of row num, and Shuryo below holds the start of
                ' row S+num. The comparison reads them in that sense.
                Dim Kaishi As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(num).Cells(3).Value), (Minute(サービス受給者DataGridView.Rows(num).Cells(3).Value) + Val(cbo移動時間.Text)), Second(サービス受給者DataGridView.Rows(num).Cells(3).Value))
                Dim Shuryo As DateTime = TimeSerial(Hour(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value), Second(サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(2).Value))
                If Shuryo > Kaishi Then
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = サービス受給者DataGridView.Rows(num).Cells(4).Value
                Else
                    サービス受給者DataGridView.Rows(AutoDtstaff.Rows.Count + num).Cells(4).Value = ""
                End If
            Next

            For num As Integer = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' As in every branch, the statement matches on client, weekday and start, so a
                ' visit whose start was edited in the database between loading and writing is not
                ' updated.
                AutoCom = New OleDb.OleDbCommand( _
                    "UPDATE 割当表 " & _
                    " SET 利用者=?, " & _
                    "サービス内容=?, " & _
                    "開始=?, " & _
                    "終了=?, " & _
                    "介護スタッフ=?, " & _
                    "利用日='日', " & _
                    "実施年月=? " & _
                    "WHERE 利用者=? And 利用日='日' And 開始=?", AutoCon)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(1).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(2).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(3).Value)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(4).Value)
                AutoCom.Parameters.AddWithValue("?", cbo実施年月0.Text)
                AutoCom.Parameters.AddWithValue("?", "" & サービス受給者DataGridView.Rows(num).Cells(0).Value)
                AutoCom.Parameters.AddWithValue("?", サービス受給者DataGridView.Rows(num).Cells(2).Value)
                ' Each row runs as a separate UPDATE with no enclosing transaction. If one fails,
                ' rows already written stay written.
                AutoCom.ExecuteNonQuery()
            Next
        End If
    End Sub

End Class
