' Fills the assignment form's time and period fields from the サービス実施者 table whenever a different
' staff member is chosen in cboサービス実施者. The handler reads the weekday from cbo曜日0 and queries rows
' for that name whose attendance flag for that weekday is True. It copies the first row, ordered
' by start time, into the work and care start/end text boxes and both 実施年月 combos. The connection
' lives only for this one call, so the form's controls are the only state carried between calls.
' The result depends on cbo曜日0 already holding a weekday when the staff selection changes.
Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    Private Sub cboサービス実施者_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboサービス実施者.SelectedIndexChanged
        ' The Jet connection is created on every selection change but is opened only inside a
        ' matching weekday branch. The Using block closes and disposes it on every exit path,
        ' including an exception thrown by Fill.
        Using cnA2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        ' Dispatches on the weekday character in cbo曜日0. Any other text, including empty, matches
        ' no Case, so no query runs and the form is left unchanged.
        Select Case cbo曜日0.Text
            Case "月"
                cnA2.Open()
                ' The weekday picks which boolean column is tested, so 月 tests 出勤日月, and the other
                ' six branches differ only in this column name. Sorting by 勤務時間開始 makes row 0 the
                ' earliest shift when one name has several qualifying rows.
                Dim adapterクエリ月 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日月=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                ' OleDb binds parameters by position, not by name, so this single value fills the
                ' only ? placeholder, which is the name compared in the WHERE clause.
                adapterクエリ月.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ月 As New DataTable()
                adapterクエリ月.Fill(dtクエリ月)
                ' If no row matches, every field is left as it was.
                If dtクエリ月.Rows.Count > 0 Then
                ' Item returns Object, and it reaches Text through implicit conversion. A null
                ' column in the chosen row therefore raises an exception instead of leaving the
                ' box blank.
                Me.txt開始.Text = dtクエリ月.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ月.Rows(0).Item("勤務時間終了")
                ' The care-time boxes receive the same start and end values as the work-time
                ' boxes, so both pairs start out showing the same shift.
                Me.txt介護開始.Text = dtクエリ月.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ月.Rows(0).Item("勤務時間終了")
                ' Both period combos get the same 実施年月 value from the row.
                Me.cbo実施年月0.Text = dtクエリ月.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ月.Rows(0).Item("実施年月")
                End If
            ' Same steps as the 月 branch, but testing 出勤日火.
            Case "火"
                cnA2.Open()
                Dim adapterクエリ火 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日火=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                adapterクエリ火.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ火 As New DataTable()
                adapterクエリ火.Fill(dtクエリ火)
                If dtクエリ火.Rows.Count > 0 Then
                Me.txt開始.Text = dtクエリ火.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ火.Rows(0).Item("勤務時間終了")
                Me.txt介護開始.Text = dtクエリ火.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ火.Rows(0).Item("勤務時間終了")
                Me.cbo実施年月0.Text = dtクエリ火.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ火.Rows(0).Item("実施年月")
                End If
            Case "水"
                cnA2.Open()
                Dim adapterクエリ水 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日水=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                adapterクエリ水.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ水 As New DataTable()
                adapterクエリ水.Fill(dtクエリ水)
                If dtクエリ水.Rows.Count > 0 Then
                Me.txt開始.Text = dtクエリ水.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ水.Rows(0).Item("勤務時間終了")
                Me.txt介護開始.Text = dtクエリ水.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ水.Rows(0).Item("勤務時間終了")
                Me.cbo実施年月0.Text = dtクエリ水.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ水.Rows(0).Item("実施年月")
                End If
            Case "木"
                cnA2.Open()
                Dim adapterクエリ木 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日木=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                adapterクエリ木.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ木 As New DataTable()
                adapterクエリ木.Fill(dtクエリ木)
                If dtクエリ木.Rows.Count > 0 Then
                Me.txt開始.Text = dtクエリ木.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ木.Rows(0).Item("勤務時間終了")
                Me.txt介護開始.Text = dtクエリ木.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ木.Rows(0).Item("勤務時間終了")
                Me.cbo実施年月0.Text = dtクエリ木.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ木.Rows(0).Item("実施年月")
                End If
            Case "金"
                cnA2.Open()
                Dim adapterクエリ金 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日金=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                adapterクエリ金.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ金 As New DataTable()
                adapterクエリ金.Fill(dtクエリ金)
                If dtクエリ金.Rows.Count > 0 Then
                Me.txt開始.Text = dtクエリ金.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ金.Rows(0).Item("勤務時間終了")
                Me.txt介護開始.Text = dtクエリ金.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ金.Rows(0).Item("勤務時間終了")
                Me.cbo実施年月0.Text = dtクエリ金.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ金.Rows(0).Item("実施年月")
                End If
            Case "土"
                cnA2.Open()
                Dim adapterクエリ土 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日土=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                adapterクエリ土.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ土 As New DataTable()
                adapterクエリ土.Fill(dtクエリ土)
                If dtクエリ土.Rows.Count > 0 Then
                Me.txt開始.Text = dtクエリ土.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ土.Rows(0).Item("勤務時間終了")
                Me.txt介護開始.Text = dtクエリ土.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ土.Rows(0).Item("勤務時間終了")
                Me.cbo実施年月0.Text = dtクエリ土.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ土.Rows(0).Item("実施年月")
                End If
            ' Sunday branch, where the tested column is 出勤日日, the prefix 出勤日 followed by 日.
            Case "日"
                cnA2.Open()
                Dim adapterクエリ日 As New OleDb.OleDbDataAdapter("SELECT サービス実施者.*" & "  From サービス実施者 WHERE 氏名=?" & " And " & "サービス実施者.出勤日日=True" & " ORDER BY 勤務時間開始 ASC;", cnA2)
                adapterクエリ日.SelectCommand.Parameters.AddWithValue("?", Me.cboサービス実施者.Text)
                Dim dtクエリ日 As New DataTable()
                adapterクエリ日.Fill(dtクエリ日)
                If dtクエリ日.Rows.Count > 0 Then
                Me.txt開始.Text = dtクエリ日.Rows(0).Item("勤務時間開始")
                Me.txt終了.Text = dtクエリ日.Rows(0).Item("勤務時間終了")
                Me.txt介護開始.Text = dtクエリ日.Rows(0).Item("勤務時間開始")
                Me.txt介護終了.Text = dtクエリ日.Rows(0).Item("勤務時間終了")
                Me.cbo実施年月0.Text = dtクエリ日.Rows(0).Item("実施年月")
                Me.cbo実施年月1.Text = dtクエリ日.Rows(0).Item("実施年月")
                End If
        End Select
        End Using
    End Sub

End Class
