' Saves edits and drives record navigation on a tabbed form backed by a Jet database at a fixed
' file path. The update handler branches on the selected tab. Tab 0 rewrites the mail settings of
' an existing 事業者登録 row, tab 1 rewrites the mail address of an existing サービス実施者 row, and tab 2
' only shows a message. The next and last handlers first fire the matching BindingNavigator item,
' then query the database by the name now shown and copy day flags, time fields and radio choices
' into the controls. Each handler builds its own connection from the same connection string, so no
' connection or table is shared between them.
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click

        '■定義・宣言('Visual Basic)'■
        Dim cmd As New System.Data.OleDb.OleDbCommand
        Dim rs As New ADODB.Recordset

        '■ＳＱＬ操作('Visual Basic)'■
        If TabControl1.SelectedIndex = 0 Then
            Dim Path As String
            Path = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
            Dim ComCon As New System.Data.OleDb.OleDbConnection(Path)
            Dim SELECTコマンド As String = "SELECT COUNT(*) FROM 事業者登録 WHERE 居宅サービス事業所番号=?"
            ' Fill opens and closes the still-closed connection by itself, so the count query
            ' needs no explicit Open; ExecuteNonQuery below does need one, hence the Open inside
            ' the Try.
            Dim adapt1 As New System.Data.OleDb.OleDbDataAdapter(SELECTコマンド, ComCon)
            ' OleDb binds parameters by position, not by name, so each AddWithValue must follow
            ' the order of the ? markers in the SQL.
            adapt1.SelectCommand.Parameters.AddWithValue("@事業所番号", txt事業所番号.Text)
            Dim dt1 As New System.Data.DataTable
            adapt1.Fill(dt1)
            ' COUNT(*) always returns exactly one row, so Rows(0) exists. The update runs only
            ' when a row with this office number already exists; with a count of 0 nothing is
            ' written and no message appears, so this button never inserts rows.
            If dt1.Rows(0).Item(0) > 0 Then
                Try
                    ComCon.Open()
                    cmd = New System.Data.OleDb.OleDbCommand("UPDATE 事業者登録 SET " & _
                        "メールアドレス=?" & _
                        ", SMTP=?" & _
                        " WHERE 居宅サービス事業所番号=?", ComCon)
                    ' These three values fill the three ? markers in order: mail address, SMTP,
                    ' then the office number used in WHERE.
                    cmd.Parameters.AddWithValue("@メールアドレス", txtEMail.Text)
                    cmd.Parameters.AddWithValue("@SMTP", txtSMTP.Text)
                    cmd.Parameters.AddWithValue("@事業所番号", txt事業所番号.Text)
                    ' ------------------------------------------------------------
                    ' （データテーブルの）更新をはじめる
                    ' UPDATEを実行　→　データベースへの出力は、1行ぶんだけ行われる
                    ' ------------------------------------------------------------
                    cmd.ExecuteNonQuery()
                    ComCon.Close()
                Catch ex As Exception
                    ' Any failure in opening, updating or closing is shown to the user and not
                    ' rethrown. If the update throws, the Close below is skipped.
                    MessageBox.Show(ex.Message, "エラー通知")
                End Try
            End If
        End If

        '■ＳＱＬ操作('Visual Basic)'■
        If TabControl1.SelectedIndex = 1 Then
            Dim Path As String
            Path = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
            Dim ComCon As New System.Data.OleDb.OleDbConnection(Path)
            Dim SELECTコマンド As String = "SELECT COUNT(*) FROM サービス実施者 WHERE 氏名=?"
            Dim adapt1 As New System.Data.OleDb.OleDbDataAdapter(SELECTコマンド, ComCon)
            adapt1.SelectCommand.Parameters.AddWithValue("@氏名", txt実施者氏名.Text)
            Dim dt1 As New System.Data.DataTable
            adapt1.Fill(dt1)
            ' Same guard as tab 0, keyed on the person's name, so every row sharing that name
            ' receives the new address.
            If dt1.Rows(0).Item(0) > 0 Then
                Try
                    ComCon.Open()
                    cmd = New System.Data.OleDb.OleDbCommand("UPDATE サービス実施者 SET " & _
                        "メールアドレス=?" & _
                        " WHERE 氏名=?", ComCon)
                    ' Parameter order matches the markers: the new address first, the WHERE name
                    ' second.
                    cmd.Parameters.AddWithValue("@メールアドレス", txt実施者メールアドレス.Text)
                    cmd.Parameters.AddWithValue("@氏名", txt実施者氏名.Text)
                    ' ------------------------------------------------------------
                    ' （データテーブルの）更新をはじめる
                    ' UPDATEを実行　→　データベースへの出力は、1行ぶんだけ行われる
                    ' ------------------------------------------------------------
                    cmd.ExecuteNonQuery()
                    ComCon.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "エラー通知")
                End Try
            End If
        End If

        '■ＳＱＬ操作('Visual Basic)'■
        If TabControl1.SelectedIndex = 2 Then
            MsgBox("「正規版」では、データベースへのデータの「登録／更新」を行いますが、「体験版」のため、本機能は割愛してあります。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "登録／更新")
        End If

        '■入力項目の操作('Visual Basic')■
        If txt勤務時間帯終了.Text <> "" Then cmdUpdate.Text = "更新" Else cmdUpdate.Text = "登録"

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        '■ベースイベント呼び出し('Visual Basic')■
        Me.BindingNavigatorMoveNextItem.PerformClick()

        '■データベースの作成('Visual Basic')■
        Dim Path As String
        ' The same connection string appears in each handler; a change to the database location
        ' must be made in all of them.
        Path = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
        Dim conn As New System.Data.OleDb.OleDbConnection(Path)
        If (conn.State = ConnectionState.Open) Then conn.Close()
        ' The connection is opened once here and shared by every adapter in this handler. Fill
        ' leaves an already-open connection open.
        conn.Open()

        '■画面表示の変更('Visual Basic')■
        If TabControl1.SelectedIndex = 1 Then
            ' The worker is looked up by the name in txt実施者氏名; when several rows share that name,
            ' only the first returned row is used.
            Dim adapt As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名=?", conn)
            adapt.SelectCommand.Parameters.AddWithValue("@氏名", txt実施者氏名.Text)
            Dim dt As New System.Data.DataTable
            adapt.Fill(dt)
            ' Each weekday flag maps one-to-one to a check box, and both outcomes are assigned so
            ' the previous record's state is cleared.
            If dt.Rows(0)("出勤日月") = True Then chk出勤日月.Checked = True Else chk出勤日月.Checked = False
            If dt.Rows(0)("出勤日火") = True Then chk出勤日火.Checked = True Else chk出勤日火.Checked = False
            If dt.Rows(0)("出勤日水") = True Then chk出勤日水.Checked = True Else chk出勤日水.Checked = False
            If dt.Rows(0)("出勤日木") = True Then chk出勤日木.Checked = True Else chk出勤日木.Checked = False
            If dt.Rows(0)("出勤日金") = True Then chk出勤日金.Checked = True Else chk出勤日金.Checked = False
            If dt.Rows(0)("出勤日土") = True Then chk出勤日土.Checked = True Else chk出勤日土.Checked = False
            If dt.Rows(0)("出勤日日") = True Then chk出勤日日.Checked = True Else chk出勤日日.Checked = False
            txt勤務時間帯開始.Text = dt.Rows(0)("勤務時間開始").ToString
            txt勤務時間帯終了.Text = dt.Rows(0)("勤務時間終了").ToString
        End If

        '■画面表示の変更('Visual Basic')■
        If TabControl1.SelectedIndex = 2 Then

            If サービス種別.Text <> "" Then
                '■データベースの作成('Visual Basic')■
                Dim adapt4_1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE Left(サービスコード,2)=?", conn)
                adapt4_1.SelectCommand.Parameters.AddWithValue("@サービス種別", サービス種別.Text)
                Dim dt4_1 As New System.Data.DataTable
                adapt4_1.Fill(dt4_1)
                ' Replacing the DataSource rebuilds the grid columns, so the width settings below
                ' must come after it and need at least two columns.
                Me.DataGridView1.DataSource = dt4_1

                '列幅のサイズ変更
                DataGridView1.Columns(0).Width = 100
                DataGridView1.Columns(1).Width = 351

                '行ヘッダーの幅を変更する
                DataGridView1.RowHeadersWidth = 30
                Dim arow_ As Integer
                ' Each row whose second column equals txtサービス内容 is scrolled to and selected; with
                ' several matches, the last one ends up as the first displayed row.
                For arow_ = 0 To dt4_1.Rows.Count - 1
                    If txtサービス内容.Text = DataGridView1.Rows(arow_).Cells(1).Value Then
                        DataGridView1.FirstDisplayedScrollingRowIndex = arow_
                        DataGridView1.Rows(arow_).Selected = True
                    End If
                Next
            End If
            ' The birth date comes from the BindingSource's current item, not from the database
            ' query below. It is written before the age-conversion handler is called directly with
            ' the same sender and e.
            txt受給者生年月日.Text = サービス受給者BindingSource.Current("生年月日").ToString
            btnサービス受給者年齢変換_Click(sender, e)
            Dim adapt As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 WHERE 氏名=?", conn)
            adapt.SelectCommand.Parameters.AddWithValue("@氏名", txt受給者氏名.Text)
            Dim dt As New System.Data.DataTable
            adapt.Fill(dt)
            If dt.Rows(0)("利用日月") = True Then chk利用日月.Checked = True Else chk利用日月.Checked = False
            If dt.Rows(0)("利用日火") = True Then chk利用日火.Checked = True Else chk利用日火.Checked = False
            If dt.Rows(0)("利用日水") = True Then chk利用日水.Checked = True Else chk利用日水.Checked = False
            If dt.Rows(0)("利用日木") = True Then chk利用日木.Checked = True Else chk利用日木.Checked = False
            If dt.Rows(0)("利用日金") = True Then chk利用日金.Checked = True Else chk利用日金.Checked = False
            If dt.Rows(0)("利用日土") = True Then chk利用日土.Checked = True Else chk利用日土.Checked = False
            If dt.Rows(0)("利用日日") = True Then chk利用日日.Checked = True Else chk利用日日.Checked = False
            ' The field is turned into a string that VB then converts to Boolean. A False value
            ' leaves the radio button untouched rather than clearing it, so the selection shown
            ' depends on which fields are True.
            If dt.Rows(0)("被保険者類別第1号").ToString() Then rdo被保険者類別第1号.Checked = True
            If dt.Rows(0)("被保険者類別第2号").ToString() Then rdo被保険者類別第2号.Checked = True
            If dt.Rows(0)("被保険者類別第3号").ToString() Then rdo被保険者類別第3号.Checked = True
            txt時間帯開始.Text = dt.Rows(0)("開始").ToString
            txt時間帯終了.Text = dt.Rows(0)("終了").ToString
            ' Gender follows the same rule: only a True field checks its button.
            If dt.Rows(0)("性別男").ToString() Then rdo男.Checked = True
            If dt.Rows(0)("性別女").ToString() Then rdo女.Checked = True

        End If

    End Sub

    ''' <summary>
    ''' Same steps as btnNext_Click, except the navigator jumps to the last record; any change to
    ''' the refresh logic has to be made in both handlers.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        '■ベースイベント呼び出し('Visual Basic')■
        Me.BindingNavigatorMoveLastItem.PerformClick()

        '■データベースの作成('Visual Basic')■
        Dim Path As String
        Path = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
        Dim conn As New System.Data.OleDb.OleDbConnection(Path)
        If (conn.State = ConnectionState.Open) Then conn.Close()
        conn.Open()

        '■画面表示の変更('Visual Basic')■
        If TabControl1.SelectedIndex = 1 Then
            ' As in the next handler, the worker is found by name and only the first returned row
            ' fills the controls.
            Dim adapt As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名=?", conn)
            adapt.SelectCommand.Parameters.AddWithValue("@氏名", txt実施者氏名.Text)
            Dim dt As New System.Data.DataTable
            adapt.Fill(dt)
            If dt.Rows(0)("出勤日月") = True Then chk出勤日月.Checked = True Else chk出勤日月.Checked = False
            If dt.Rows(0)("出勤日火") = True Then chk出勤日火.Checked = True Else chk出勤日火.Checked = False
            If dt.Rows(0)("出勤日水") = True Then chk出勤日水.Checked = True Else chk出勤日水.Checked = False
            If dt.Rows(0)("出勤日木") = True Then chk出勤日木.Checked = True Else chk出勤日木.Checked = False
            If dt.Rows(0)("出勤日金") = True Then chk出勤日金.Checked = True Else chk出勤日金.Checked = False
            If dt.Rows(0)("出勤日土") = True Then chk出勤日土.Checked = True Else chk出勤日土.Checked = False
            If dt.Rows(0)("出勤日日") = True Then chk出勤日日.Checked = True Else chk出勤日日.Checked = False
            txt勤務時間帯開始.Text = dt.Rows(0)("勤務時間開始").ToString
            txt勤務時間帯終了.Text = dt.Rows(0)("勤務時間終了").ToString
        End If

        '■画面表示の変更('Visual Basic')■
        If TabControl1.SelectedIndex = 2 Then

            If サービス種別.Text <> "" Then
                '■データベースの作成('Visual Basic')■
                Dim adapt4_1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE Left(サービスコード,2)=?", conn)
                adapt4_1.SelectCommand.Parameters.AddWithValue("@サービス種別", サービス種別.Text)
                Dim dt4_1 As New System.Data.DataTable
                adapt4_1.Fill(dt4_1)
                Me.DataGridView1.DataSource = dt4_1

                '列幅のサイズ変更
                DataGridView1.Columns(0).Width = 100
                DataGridView1.Columns(1).Width = 351

                '行ヘッダーの幅を変更する
                DataGridView1.RowHeadersWidth = 30
                Dim arow_ As Integer
                ' As in the next handler, the last matching service row becomes the first
                ' displayed row and is selected.
                For arow_ = 0 To dt4_1.Rows.Count - 1
                    If txtサービス内容.Text = DataGridView1.Rows(arow_).Cells(1).Value Then
                        DataGridView1.FirstDisplayedScrollingRowIndex = arow_
                        DataGridView1.Rows(arow_).Selected = True
                    End If
                Next
            End If
            ' The birth date is again taken from the current BindingSource item and set before the
            ' age conversion handler is invoked.
            txt受給者生年月日.Text = サービス受給者BindingSource.Current("生年月日").ToString
            btnサービス受給者年齢変換_Click(sender, e)
            Dim adapt As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 WHERE 氏名=?", conn)
            adapt.SelectCommand.Parameters.AddWithValue("@氏名", txt受給者氏名.Text)
            Dim dt As New System.Data.DataTable
            adapt.Fill(dt)
            If dt.Rows(0)("利用日月") = True Then chk利用日月.Checked = True Else chk利用日月.Checked = False
            If dt.Rows(0)("利用日火") = True Then chk利用日火.Checked = True Else chk利用日火.Checked = False
            If dt.Rows(0)("利用日水") = True Then chk利用日水.Checked = True Else chk利用日水.Checked = False
            If dt.Rows(0)("利用日木") = True Then chk利用日木.Checked = True Else chk利用日木.Checked = False
            If dt.Rows(0)("利用日金") = True Then chk利用日金.Checked = True Else chk利用日金.Checked = False
            If dt.Rows(0)("利用日土") = True Then chk利用日土.Checked = True Else chk利用日土.Checked = False
            If dt.Rows(0)("利用日日") = True Then chk利用日日.Checked = True Else chk利用日日.Checked = False
            ' Insurance-class and gender radios, set below, are only ever checked, never cleared,
            ' matching the next handler.
            If dt.Rows(0)("被保険者類別第1号").ToString() Then rdo被保険者類別第1号.Checked = True
            If dt.Rows(0)("被保険者類別第2号").ToString() Then rdo被保険者類別第2号.Checked = True
            If dt.Rows(0)("被保険者類別第3号").ToString() Then rdo被保険者類別第3号.Checked = True
            txt時間帯開始.Text = dt.Rows(0)("開始").ToString
            txt時間帯終了.Text = dt.Rows(0)("終了").ToString

            If dt.Rows(0)("性別男").ToString() Then rdo男.Checked = True
            If dt.Rows(0)("性別女").ToString() Then rdo女.Checked = True

        End If

    End Sub

End Class
