' Stores a weekly service assignment per user in the 割当表 table of a local Access database, and
' handles the rest of the registration form's events. 割当表 checks one weekday box at a time, looks
' up the row for that user and day, then inserts or updates it from the form's text boxes. All of
' its steps share one OleDb connection, whose open or closed state passes from one day's block to
' the next. The remaining handlers open modal pickers when certain boxes gain focus, copy a
' clicked grid row into the form, block duplicate keys in a grid, adjust the insured-category
' radio buttons by age, open a map search, show or hide the SMTP setting, and blink the update
' button on a timer.
Imports System.Data.OleDb

Partial Public Class 登録
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the same lookup-then-write sequence for each checked day, in the order 月, 火, 水, 木, 金,
    ''' 土, 日. A row is identified by the pair of 利用者 text and the day literal. For example, if 月 and
    ''' 水 are checked and only a 水 row exists for the user, 月 gets a new row and 水 is overwritten.
    ''' Days left unchecked are skipped, and their existing rows are neither changed nor removed.
    ''' </summary>
    Private Sub 割当表()
        ''データベースとの接続
        Using Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' データベースをオープンする
        Connection.Open()

        ' 月 block. The day is written into the SQL as a literal, and only the user name is bound
        ' as a parameter.
        If chk利用日月.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='月'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            ' OleDb binds parameters by position, not by name, so the "?" name is ignored and this
            ' single value fills the one placeholder at 利用者.
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            ' Fill is outside the Try, so a failing lookup throws out of the whole method and
            ' skips the remaining days. The Using block still disposes the connection. Fill leaves
            ' an already open connection open, which is the case here after the opening step.
            Adapter1.Fill(Table1) ' テーブル入力

            ' Zero rows means this user and day pair is new, so a row is inserted. Any count above
            ' zero takes the update path, which rewrites every row matching the pair.
            If Table1.Rows.Count = 0 Then
                Try
                    ' Checked because an earlier day's branch may have closed the connection.
                    ' After that, Fill opens and then closes it again on its own, so the
                    ' connection can be closed at this point.
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    ' Seven columns are listed but only six placeholders are used, because 利用日
                    ' takes the literal in the sixth position.
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'月', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    ' The parameters must be added in the order of the column list with 利用日
                    ' skipped: 番号, 利用者, サービス内容, 開始, 終了, 実施年月. Each value is passed as the box's
                    ' text.
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    ' Close is skipped if ExecuteNonQuery throws, which leaves the connection
                    ' open. The next block's state check and Fill both cope with either state.
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    ' The error is only shown, and the method goes on to the next checked day.
                    ' Days already written stay written: if 月 succeeds and 火 fails, the 月 row
                    ' remains.
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    ' The SET clause rewrites 利用者 and 利用日 with the same values the WHERE clause
                    ' matches on. The columns that actually change are 番号, サービス内容, 開始, 終了 and
                    ' 実施年月. Since 番号 is not part of the match, a new txt整理番号 value overwrites the
                    ' 番号 of the existing row instead of adding a row.
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "月" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='月'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    ' There are seven positional values, six for the SET placeholders followed by
                    ' the one in WHERE. That is why txt受給者氏名 appears in both the second and the
                    ' seventh position.
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    ' Fills the WHERE 利用者 placeholder. It must come last to line up with the final
                    ' "?" in the SQL text.
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        ' 火 block. If 月 was unchecked, the connection is still open from the start of the method.
        ' If the 月 branch completed, the connection is closed, and Fill opens and closes it by
        ' itself.
        If chk利用日火.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='火'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            Adapter1.Fill(Table1) ' テーブル入力

            If Table1.Rows.Count = 0 Then
                Try
                    ' Reopens the connection that the 月 branch's Close, or this block's own Fill,
                    ' left closed.
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'火', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "火" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='火'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        ' 水 block. Each block creates its own adapter, table and command, so the only thing
        ' carried between days is the connection and its state.
        If chk利用日水.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='水'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            Adapter1.Fill(Table1) ' テーブル入力

            ' With a 水 row already present, even one with a different 番号, the update path is taken
            ' rather than an insert.
            If Table1.Rows.Count = 0 Then
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'水', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "水" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='水'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        ' 木 block. The parameter order is the same as in the other days; only the day literal in
        ' the SQL differs.
        If chk利用日木.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='木'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            Adapter1.Fill(Table1) ' テーブル入力

            If Table1.Rows.Count = 0 Then
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'木', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "木" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='木'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        ' 金 block. Its lookup uses the current text of txt受給者氏名, the same as every block, so all
        ' the checked days are written for one user per call.
        If chk利用日金.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='金'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            Adapter1.Fill(Table1) ' テーブル入力

            If Table1.Rows.Count = 0 Then
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'金', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "金" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='金'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        ' 土 block. Like the others, it runs independently of whether the previous day inserted,
        ' updated or failed.
        If chk利用日土.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='土'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            Adapter1.Fill(Table1) ' テーブル入力

            If Table1.Rows.Count = 0 Then
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'土', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "土" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='土'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        ' 日 is the last block. After it, the Using block disposes the connection in whatever state
        ' the earlier branches left it.
        If chk利用日日.Checked Then
            Dim SelText1 As String = "SELECT * FROM 割当表 WHERE 利用者=?" & " " _
            & "And 利用日='日'" ' 文字列で渡す
            'DataAdapterの生成 
            Dim Adapter1 As New System.Data.OleDb.OleDbDataAdapter(SelText1, Connection)
            Adapter1.SelectCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
            Dim Table1 As New DataTable() ' テーブルの生成 
            Adapter1.Fill(Table1) ' テーブル入力

            If Table1.Rows.Count = 0 Then
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim InsertText As String = "INSERT " & "INTO 割当表" _
                         & "(番号,利用者,サービス内容,開始,終了,利用日,実施年月)" _
                         & " VALUES(" & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & "?, " _
                         & " " & "'日', " _
                         & "?)"
                    Dim InsertCommand As New OleDbCommand(InsertText, Connection)
                    InsertCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    InsertCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    InsertCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    InsertCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            Else
                Try
                    If Connection.State = ConnectionState.Closed Then
                        Connection.Open()
                    End If
                    Dim UpdateText As String = "UPDATE" & " " & "割当表" & " " _
                        & " SET " & "番号" & "=?, " _
                        & "利用者" & "=?, " _
                        & "サービス内容" & "=?, " _
                        & "開始" & "=?, " _
                        & "終了" & "=?, " _
                        & "利用日" & "=" & "'" & "日" & "'" & ", " _
                        & "実施年月" & "=? " _
                        & "WHERE" & " " & "利用者" & "=? " _
                        & "And 利用日" & "='日'"
                    Dim UpdateCommand As New OleDbCommand(UpdateText, Connection)
                    UpdateCommand.Parameters.AddWithValue("?", txt整理番号.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txtサービス内容.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯開始.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt時間帯終了.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt実施年月1.Text)
                    UpdateCommand.Parameters.AddWithValue("?", txt受給者氏名.Text)
                    UpdateCommand.ExecuteNonQuery() '命令実行
                    Connection.Close() ' データベースをクローズする
                Catch exp As System.Exception
                    System.Windows.Forms.MessageBox.Show(exp.Message, "エラー通知")
                End Try
            End If
        End If

        End Using
    End Sub

    Private Sub btn担当者割当_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn担当者割当.Click
        ' Moves to tab index 1 before calling 確認.必須項目確認.
        TabControl1.SelectedIndex = 1
        確認.必須項目確認()
    End Sub

    ''' <summary>
    ''' Opens WorkingTableDialog1 modally each time focus enters the box, whether by click or by
    ''' Tab. Input to the form waits until the dialog closes.
    ''' </summary>
    Private Sub txt勤務時間帯開始_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt勤務時間帯開始.Enter
        WorkingTableDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern as the start-time box, but it shows WorkingTableDialog2.
    ''' </summary>
    Private Sub txt勤務時間帯終了_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt勤務時間帯終了.Enter
        WorkingTableDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows WorkingTableDialog4 modally when focus enters the end-time box.
    ''' </summary>
    Private Sub txt時間帯終了_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt時間帯終了.Enter
        WorkingTableDialog4.ShowDialog()
    End Sub

    ''' <summary>
    ''' BirthdayDialog is a single instance shared with the user birth-date box below, so both boxes
    ''' open the same dialog object.
    ''' </summary>
    Private Sub txt生年月日スタッフ_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt生年月日スタッフ.Enter
        BirthdayDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reuses the BirthdayDialog instance from the staff birth-date handler, this time for
    ''' txt受給者生年月日.
    ''' </summary>
    Private Sub txt利用者生年月日_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt受給者生年月日.Enter
        BirthdayDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows Calendar1 modally whenever focus enters the start of the certification period.
    ''' </summary>
    Private Sub txt認定有効期間開始_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt認定有効期間開始.Enter
        'Calendar表示
        Calendar1.ShowDialog()

    End Sub

    Private Sub DataGridView1_CellContentClick1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        txtサービス内容.Text = DataGridView1.CurrentRow.Cells(1).Value
        サービス種別.Text = Microsoft.VisualBasic.Strings.Left(DataGridView1.CurrentRow.Cells(0).Value, 2)
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'ヘルプ（おおよそ、共通機能）
        Try
            ' Opens the help file named by helpFileName. Any exception, whatever its cause, is
            ' reported with the same fixed message.
            Help.ShowHelp(Me, Me.helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try


    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' Chooses the message by the selected tab: 0 names the office, 1 the staff member, and 2
        ' the user. No data is deleted, and other tab indexes show nothing.
        If TabControl1.SelectedIndex = 0 Then
            MsgBox("正規版では、現在表示中の「" & Me.txt事業所名.Text & "」関連のデータをすべて削除しますが、「体験版」のため、本機能は割愛します。", MsgBoxStyle.Information, "データ削除")
        End If


        If TabControl1.SelectedIndex = 1 Then
            MsgBox("正規版では、現在表示中の実施者「" & Me.txt実施者氏名.Text & "」さん関連のデータをすべて削除しますが、「体験版」のため、本機能は割愛します。", MsgBoxStyle.Information, "データ削除")
        End If

        If TabControl1.SelectedIndex = 2 Then
            MsgBox("正規版では、現在表示中の利用者「" & Me.txt受給者氏名.Text & "」さん関連のデータをすべて削除しますが、「体験版」のため、本機能は割愛します。", MsgBoxStyle.Information, "データ削除")
        End If

    End Sub

    ''' <summary>
    ''' Copies column 1 of the current row into txtサービス内容 and the first two characters of column 0
    ''' into サービス種別. For example, a column 0 value of "ABCD" gives "AB", and a value shorter than
    ''' two characters is copied whole.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        txtサービス内容.Text = DataGridView1.CurrentRow.Cells(1).Value
        サービス種別.Text = Microsoft.VisualBasic.Strings.Left(DataGridView1.CurrentRow.Cells(0).Value, 2)
    End Sub

    ''' <summary>
    ''' Blocks the user from leaving a row in the grid while its first-column value equals that of
    ''' another committed row.
    ''' </summary>
    Private Sub 介護支援事業者DataGridView_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles 介護支援事業者DataGridView.RowValidating

        With 介護支援事業者DataGridView

            Dim shinkiRow As DataGridViewRow = .Rows(e.RowIndex)

            '全行をチェックする
            Dim row As DataGridViewRow
            ' Compares the row being validated against every other row. The new-row placeholder
            ' and the row itself are excluded, so a row never counts as a duplicate of itself.
            For Each row In .Rows
                If Not row.IsNewRow _
                AndAlso _
                shinkiRow.Index <> row.Index AndAlso _
                row.Cells(0).Value.ToString() = _
                    shinkiRow.Cells(0).Value.ToString() Then
                    ' For example, with rows "A" and "B" already present, editing a third row to
                    ' "A" shows this message.
                    MessageBox.Show("重複エラー")
                    ' Setting Cancel keeps focus on the row, so the user must change the value
                    ' before moving to another row.
                    e.Cancel = True
                    Return
                End If
            Next row

        End With

    End Sub


    Private Sub txt利用者年齢_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt利用者年齢.TextChanged

        ' In VB, And binds tighter than Or, so this reads as (age ≥ 60 And 第1号 checked) Or 第3号
        ' checked. Val turns non-numeric text into 0. For example, "65" with 第1号 checked clears
        ' 第1号 and 第2号, and "50" with 第3号 checked clears them too, whatever the age.
        If Val(txt利用者年齢.Text) >= 60 And rdo被保険者類別第1号.Checked = True Or rdo被保険者類別第3号.Checked = True Then
            Me.rdo被保険者類別第1号.Checked = False
            Me.rdo被保険者類別第2号.Checked = False
        End If

        ' Runs after the first check. For "72" with 第2号 checked, all three are cleared. For "72"
        ' with 第1号 checked, the first If has already cleared 第2号, so this one does nothing.
        If Val(txt利用者年齢.Text) >= 70 And rdo被保険者類別第2号.Checked = True Then
            Me.rdo被保険者類別第1号.Checked = False
            Me.rdo被保険者類別第2号.Checked = False
            Me.rdo被保険者類別第3号.Checked = False
        End If


        ' Saving is skipped when no table in the dataset has pending changes. When any table has
        ' changes, only サービス実施者 is pushed through its adapter.
        If Not Me.わりあてーる体験版_H21FY_DataSet.HasChanges() Then
            Return
        End If

        Try
            ' Runs on every keystroke in the age box, so each edit can trigger a database write.
            Me.サービス実施者TableAdapter.Update(Me.わりあてーる体験版_H21FY_DataSet.サービス実施者)
        Catch ex As Exception
            ' Shows the failure together with the exception message. The in-memory changes stay
            ' pending in the dataset.
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            Return
        End Try
    End Sub

    Private Sub btnMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMap.Click
        ' An empty address stops the handler before any URL is built.
        If Me.txt住所.Text = "" Then
            MsgBox("住所を入力してください", MsgBoxStyle.Exclamation, "地図")
            Exit Sub
        End If


        ' Base map search URL. The address is appended as the q query value.
        Dim GoogleUrl As String = "http://maps.google.co.jp/maps?" _
                    & "t=m&z=16&q="

        ' The address is passed through ConvUTF8 before being appended.
        GoogleUrl = GoogleUrl & ConvUTF8(Me.txt住所.Text)

        ' rundll32 with url.dll's FileProtocolHandler hands the URL to the system's default
        ' handler, normally the browser. Shell returns without waiting for it.
        Shell("rundll32.exe url.dll, FileProtocolHandler " & GoogleUrl, AppWinStyle.NormalFocus)
    End Sub

    Private Sub txt住所_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt住所.KeyDown
        ' Enter without Ctrl enables the map button. Ctrl+Enter leaves the button as it is.
        If e.KeyCode = Keys.Enter AndAlso e.Control = False Then
            btnMap.Enabled = True
        End If
    End Sub

    Private Sub txt住所_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt住所.LostFocus
        ' Leaving the address box also enables the map button, so it becomes usable even without
        ' pressing Enter.
        btnMap.Enabled = True
    End Sub

    Private Sub txtSMTP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSMTP.LostFocus
        ' Runs when the SMTP box loses focus, as the counterpart of the e-mail box's double-click
        ' handler, which shows it.
        Dim Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        Dim Adapter As New OleDbDataAdapter("SELECT SMTP FROM 事業者登録 ", Connection)
        Dim Table As New DataTable()
        ' Fill opens and closes the connection by itself, which is why it is never opened
        ' explicitly here.
        Adapter.Fill(Table)


        ' Needs at least one row in 事業者登録. With none, Rows(0) throws. The value is set on the
        ' first row's SMTP cell in the local table.
        Table.Rows(0).Item(0) = Me.txtSMTP.Text

        ' Hides the label, the box and both panels again, reversing what the double-click showed.
        Me.lblSMTP.Visible = False
        Me.txtSMTP.Visible = False
        Me.Panel12.Visible = False
        Me.Panel13.Visible = False

    End Sub

    ''' <summary>
    ''' Double-clicking the e-mail box reveals the SMTP setting, filled from the first row of 事業者登録.
    ''' </summary>
    Private Sub txtEMail_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEMail.DoubleClick
        Dim Connection As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        Dim Adapter As New OleDbDataAdapter("SELECT SMTP FROM 事業者登録 ", Connection)
        Dim Table As New DataTable()
        Adapter.Fill(Table)

        ' Needs a first row whose SMTP value is not DBNull, because converting DBNull to String
        ' throws.
        Me.txtSMTP.Text = Table.Rows(0).Item(0)
        ' These four controls are hidden again by txtSMTP's LostFocus handler.
        Me.lblSMTP.Visible = True
        Me.txtSMTP.Visible = True
        Me.Panel12.Visible = True
        Me.Panel13.Visible = True
    End Sub

    ''' <summary>
    ''' Blinks cmdUpdate: each tick flips its visibility and counts Tag down until it reaches zero.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Tag holds an Object, so this subtraction relies on late-bound numeric conversion of the
        ' value set in the Enter handler.
        Timer2.Tag = Timer2.Tag - 1
        cmdUpdate.Visible = Not cmdUpdate.Visible
        ' Starting from 10, the tenth tick brings Tag to 0 and stops the timer. Ten toggles is an
        ' even number, so the button ends in the visibility it started with.
        If Timer2.Tag <= 0 Then Timer2.Enabled = False
    End Sub

    Private Sub cbo依頼元_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo依頼元.KeyDown
        If e.KeyCode = Keys.Enter AndAlso e.Control = False Then
            ' Enter without Ctrl shows an information box with only an OK button. Only the vbOK
            ' result starts the blinking.
            Select Case MsgBox("点滅するボタンを点滅後クリックし、データを登録／更新してください", vbInformation, "登録")
                Case vbOK
                    ' With 250 ms between ticks and 10 ticks, the button blinks for about 2.5
                    ' seconds.
                    Timer2.Interval = 250 '0.25秒間隔
                    ' This value is the tick countdown that Timer2_Tick reduces by one each time.
                    Timer2.Tag = 10 '点滅1回ごとに、1減じる
                    Timer2.Enabled = True
            End Select
        End If
    End Sub

End Class
