' Builds the staff-assignment screen's reports, deletion and per-weekday URL handling on top of an
' Access database reached through OleDb. Choosing a weekday in cbo曜日1 refills cbo介護スタッフ with the
' staff who work that day and shows the matching URL column from row 0 of 事業者登録. If that URL is
' empty, txtURL and Label7 appear so one can be typed in, and txtURL_LostFocus writes it back.
' Button1_Click then opens it. The grid lists the 割当表 rows for the day in cbo曜日0, and btn削除
' deletes by recipient and that day before RefreshData rebinds the grid. Report buttons confirm
' with Yes/No and then call 帳票作成 routines in a fixed order before showing the report form.
Imports System.Data.OleDb

Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the weekday's URL. It is enabled only while a non-empty URL is known for the day
    ''' selected in cbo曜日1.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Explanatory text that is shown together with txtURL only while the selected weekday has no
    ''' URL stored.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Path handed to Help.ShowHelp in Button6_Click. If it cannot be opened, the user sees a "help
    ''' file not found" message instead of an exception.
    ''' </summary>
    Dim helpFileName As String

    '担当する介護スタッフコンボボックスの取得と表示（曜日毎)
    Private Sub cbo曜日1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo曜日1.SelectedIndexChanged
        '接続オブジェクト作成
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        'DB接続(Open)
        con.Open()

        ' Only row 0 of 事業者登録 is ever read, and its columns URL月 to URL日 hold one URL per weekday.
        ' With an empty table, Rows(0) throws after the staff list has already been refilled.
        Dim adapter0 As New OleDbDataAdapter("SELECT * FROM 事業者登録", con)
        Dim dataTable0 As New DataTable
        adapter0.Fill(dataTable0)

        '選択した曜日を変数定義にし、曜日コンボから選択文を決定。該当する「サービス実施者」をヒットさせ、テーブルに代入させ
        '介護スタッフコンボの中にセットさせURLの表示とURL管理行の有無
        Select Case cbo曜日1.Text
            ' All seven cases follow the same steps and differ only in the attendance flag column
            ' and the URL column. For example, "火" filters on 出勤日火 and reads URL火. Text matching
            ' no case, such as an empty combo, changes nothing.
            Case "月"
                'テキストをリセットし、コンボの中をが一旦空にし、次に選択した新しいものをセットし、それに関連するスタッフの取得と表示
                cbo介護スタッフ.Text = ""
                ' The list is cleared before adding so names from the previously chosen day do not
                ' accumulate.
                cbo介護スタッフ.Items.Clear()
                ' The query selects staff whose attendance flag for that day is True. With no
                ' ORDER BY, names appear in whatever order the database returns them.
                Dim adapter11 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日月=True", con)
                Dim dataTable11 As New DataTable
                adapter11.Fill(dataTable11)
                For i As Integer = 0 To dataTable11.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable11.Rows(i).Item("氏名").ToString)
                Next
                ' The guard matters because setting SelectedIndex to 0 on an empty list would
                ' throw. With no staff for the day, the combo stays blank.
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0 'コンボボックス内の初期選択
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL月")
                'NULL値なら説明テキストとテキストボックス表示、値が入っていれば非表示とする
                If Me.txtURL.Text <> "" Then
                    ' A URL is already stored, so the entry box and its explanation are hidden and
                    ' Button1 can open the link.
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    ' No URL is stored yet, so the box is offered for input. Button1 stays
                    ' disabled until txtURL_LostFocus receives non-empty text.
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

            ' Tuesday branch, reading the 出勤日火 flag and the URL火 column.
            Case "火"
                cbo介護スタッフ.Text = ""
                cbo介護スタッフ.Items.Clear()
                Dim adapter12 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日火=True", con)
                Dim dataTable12 As New DataTable
                adapter12.Fill(dataTable12)
                For i As Integer = 0 To dataTable12.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable12.Rows(i).Item("氏名").ToString)
                Next
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL火")
                If Me.txtURL.Text <> "" Then
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

            Case "水"
                cbo介護スタッフ.Text = ""
                cbo介護スタッフ.Items.Clear()
                Dim adapter13 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日水=True", con)
                Dim dataTable13 As New DataTable
                adapter13.Fill(dataTable13)
                For i As Integer = 0 To dataTable13.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable13.Rows(i).Item("氏名").ToString)
                Next
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL水")
                If Me.txtURL.Text <> "" Then
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

            ' Thursday branch, reading 出勤日木 and URL木.
            Case "木"
                cbo介護スタッフ.Text = ""
                cbo介護スタッフ.Items.Clear()
                Dim adapter14 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日木=True", con)
                Dim dataTable14 As New DataTable
                adapter14.Fill(dataTable14)
                For i As Integer = 0 To dataTable14.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable14.Rows(i).Item("氏名").ToString)
                Next
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL木")
                If Me.txtURL.Text <> "" Then
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

            Case "金"
                cbo介護スタッフ.Text = ""
                cbo介護スタッフ.Items.Clear()
                Dim adapter15 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日金=True", con)
                Dim dataTable15 As New DataTable
                adapter15.Fill(dataTable15)
                For i As Integer = 0 To dataTable15.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable15.Rows(i).Item("氏名").ToString)
                Next
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL金")
                If Me.txtURL.Text <> "" Then
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

            ' Saturday branch. Its adapter and table names differ from the other branches, but the
            ' steps are identical.
            Case "土"
                cbo介護スタッフ.Text = ""
                cbo介護スタッフ.Items.Clear()
                Dim adapter6 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日土=True", con)
                Dim dataTable6 As New DataTable
                adapter6.Fill(dataTable6)
                For i As Integer = 0 To dataTable6.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable6.Rows(i).Item("氏名").ToString)
                Next
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL土")
                If Me.txtURL.Text <> "" Then
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

            ' Sunday branch. 日 appears twice in 出勤日日 because the column is the attendance flag for
            ' the day 日.
            Case "日"
                cbo介護スタッフ.Text = ""
                cbo介護スタッフ.Items.Clear()
                Dim adapter7 As New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日日=True", con)
                Dim dataTable7 As New DataTable
                adapter7.Fill(dataTable7)
                For i As Integer = 0 To dataTable7.Rows.Count - 1
                    cbo介護スタッフ.Items.Add(dataTable7.Rows(i).Item("氏名").ToString)
                Next
                If cbo介護スタッフ.Items.Count > 0 Then cbo介護スタッフ.SelectedIndex = 0
                'URLの表示
                Me.txtURL.Text = dataTable0.Rows((0)).Item("URL日")
                If Me.txtURL.Text <> "" Then
                    Me.Label7.Visible = False
                    Me.txtURL.Visible = False
                    Me.Button1.Enabled = True
                Else
                    Me.Label7.Visible = True
                    Me.txtURL.Visible = True
                    Me.Button1.Enabled = False
                End If

        End Select
    End Sub


    ''' <summary>
    ''' Builds the weekly shift table. 週間シフト作成1 runs before 週間シフト作成2, with the progress bar set to
    ''' 10, 50 and 100 around them, and only then is frm週間シフト表 shown. The status text returns to
    ''' "介護スタッフ別" afterwards.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim dlg As DialogResult = MessageBox.Show("「週間シフト表」を作成します。" & vbCrLf & "各曜日毎の割当は終了していますか？",
                                          "週間シフト表",
                                          MessageBoxButtons.YesNo)
        ' Answering No leaves the status bar and the forms untouched.
        If dlg = DialogResult.Yes Then
            ToolStripStatusLabel1.Text = "週間シフト表作成中です。しばらくお待ちください。"
            ToolStripProgressBar1.Visible = True
            ToolStripProgressBar1.Value = 10
            帳票作成.週間シフト作成1()
            ToolStripProgressBar1.Value = 50
            帳票作成.週間シフト作成2()
            ToolStripProgressBar1.Value = 100
            frm週間シフト表.Show()
            ToolStripStatusLabel1.Text = "介護スタッフ別"
            ToolStripProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The staff name from cbo介護スタッフ is used only in the confirmation text. 帳票作成.実施計画表 is called
    ''' with no arguments, so nothing from this handler is passed to it directly.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim dlg As DialogResult = MessageBox.Show(cbo介護スタッフ.Text & "さんの実施計画表を作成します。" & vbCrLf & "該当曜日の割当は終了していますか?",
                                          "実施計画表",
                                          MessageBoxButtons.YesNo)
        If dlg = DialogResult.Yes Then
            ToolStripStatusLabel1.Text = "実施計画表作成中です。しばらくお待ちください。"
            ToolStripProgressBar1.Visible = True
            ' Progress is set to 60 once and then hidden without reaching 100, because there is
            ' only a single generation step here.
            ToolStripProgressBar1.Value = 60
            帳票作成.実施計画表()
            実施計画表.Show()
            ToolStripStatusLabel1.Text = "介護スタッフ別"
            ToolStripProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same confirm, generate and show sequence for the 実施記録兼確認書 report, with progress moving from
    ''' 10 to 100 around the single generation call.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim dlg As DialogResult = MessageBox.Show(cbo介護スタッフ.Text & "さんが担当するサービス受給者の" & vbCrLf & "「実施記録兼確認書」を作成します。" & vbCrLf & "各曜日毎の割当は終了していますか？",
                                          "実施記録兼確認書",
                                          MessageBoxButtons.YesNo)
        If dlg = DialogResult.Yes Then
            ToolStripStatusLabel1.Text = "実施記録兼確認書作成中です。しばらくお待ちください。"
            ToolStripProgressBar1.Visible = True
            ToolStripProgressBar1.Value = 10
            帳票作成.実施記録兼確認書()
            ToolStripProgressBar1.Value = 100
            実施記録兼確認書.Show()
            ToolStripStatusLabel1.Text = "介護スタッフ別"
            ToolStripProgressBar1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Any exception from Help.ShowHelp is reported as a missing help file, whatever its actual
    ''' cause.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the staff cell of every row shown in the grid. This changes only the grid's values
    ''' and sends no UPDATE to 割当表 itself.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        Dim dlg As DialogResult = MessageBox.Show("割当てられた「介護スタッフ」をリセットします。" & vbCrLf & "よろしいですか？",
                                          "リセット",
                                          MessageBoxButtons.YesNo,
                                          MessageBoxIcon.Question)
        If dlg = DialogResult.Yes Then
            ' Index 4 is the 介護スタッフ column, given the column order RefreshData selects.
            For i As Integer = 0 To サービス受給者DataGridView.RowCount - 1
                Me.サービス受給者DataGridView.Rows(i).Cells(4).Value = ("")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes every 割当表 row whose 利用者 matches the current grid row and whose 利用日 is the day in
    ''' cbo曜日0. A recipient with two slots on that day therefore loses both.
    ''' </summary>
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        Dim dlg As DialogResult = MessageBox.Show("選択中のレコードを削除します。" & vbCrLf & "よろしいですか？",
                                   "データ削除",
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question)
        If dlg = DialogResult.Yes Then
            ' The row index is taken from the current cell before the Try, so the lookup itself is
            ' outside the error handling below.
            Dim n As Integer = サービス受給者DataGridView.CurrentCell.RowIndex
            Try
                'クエリ接続オブジェクト作成
                Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
                con.Open() '接続をOpenする
                ' OleDb binds parameters by position to the ? placeholders, not by name. The two
                ' AddWithValue calls must stay in the order 利用者, 利用日.
                Dim sql As New OleDbCommand("DELETE FROM 割当表 WHERE 利用者=? AND 利用日=?", con)
                ' Cell 0 is 利用者 in the column order produced by RefreshData.
                sql.Parameters.AddWithValue("@利用者", Convert.ToString(サービス受給者DataGridView.Rows(n).Cells(0).Value))
                ' This is the same day value RefreshData filters on, so the deleted rows belong to
                ' the set currently displayed.
                sql.Parameters.AddWithValue("@利用日", cbo曜日0.Text)
                sql.ExecuteNonQuery()
                MsgBox("削除しました。")

                con.Close()
                ' Rebinding removes the deleted row from view. The button is disabled because no
                ' row is selected in the rebuilt grid.
                RefreshData()
                btn削除.Enabled = False
            Catch ex As Exception
                ' On any failure the message is shown, and the Close, refresh and button-disable
                ' steps above are skipped.
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid with the 割当表 rows for the day in cbo曜日0, earliest 開始 first. The six
    ''' selected columns fix the indexes used elsewhere: 0 is 利用者, 1 サービス内容, 2 開始, 3 終了, 4 介護スタッフ
    ''' and 5 利用日.
    ''' </summary>
    Private Sub RefreshData()
        'DB接続(Open)
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        con.Open()

        'クエリアダプタの作成
        Dim adapter0 As New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日=? ORDER BY 割当表.開始; ", con)
        ' Fills the single ? placeholder. A blank day text matches rows whose 利用日 is an empty
        ' string, not every row.
        adapter0.SelectCommand.Parameters.AddWithValue("@利用日", cbo曜日0.Text)

        ' A new table is bound on each call, and the column indexes set below refer to the columns
        ' created by this binding. Format "t" is the current culture's short time, so a start time
        ' of 9:30 shows as hours and minutes without seconds.
        Dim dataTable0 As New DataTable
        adapter0.Fill(dataTable0)
        サービス受給者DataGridView.DataSource = dataTable0

        '結合したテーブルの表示項目日時設定　時刻表示(開始)
        サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
        '結合したテーブルの表示項目日時設定　時刻表示(終了)
        サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
        'グリッド幅の設定
        サービス受給者DataGridView.Columns(0).Width = 100
        サービス受給者DataGridView.Columns(1).Width = 200
        サービス受給者DataGridView.Columns(2).Width = 100
        サービス受給者DataGridView.Columns(3).Width = 100
        サービス受給者DataGridView.Columns(4).Width = 100
        '非表示
        サービス受給者DataGridView.Columns(5).Visible = False
    End Sub

    ''' <summary>
    ''' The delete button is enabled only when the whole current row is selected, for example by
    ''' clicking its row header. Clicking a single cell leaves the row unselected and the button
    ''' disabled.
    ''' </summary>
    Private Sub サービス受給者DataGridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles サービス受給者DataGridView.Click
        '選択されているセルを含んだ行が選択されているのならSelectedRowsコレクションにその行が格納される
        If サービス受給者DataGridView.CurrentRow.Selected = True Then
            btn削除.Enabled = True
        Else
            btn削除.Enabled = False
        End If
    End Sub

    'タスクバー表示
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        '接続オブジェクト作成
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        'DB接続(Open)
        con.Open()

        'クエリアダプタの作成(利用者のURL取得)
        Dim adapter0 As New OleDbDataAdapter("SELECT * FROM 事業者登録", con)

        ' The URL row is read again at click time, so a URL saved through txtURL_LostFocus after
        ' the day was chosen is used here.
        Dim dataTable0 As New DataTable
        adapter0.Fill(dataTable0)

        'OSの種類を確かめる
        Dim udtOsVersion As System.OperatingSystem
        'Windows XP, Vista, 7のシェルのバージョン番号は？
        udtOsVersion = System.Environment.OSVersion
        ' Process.Start is given the URL string as text. Any failure to start it is shown as the
        ' exception's message. A weekday text matching none of the seven values opens nothing.
        Try
            'タスクバーからIEを起動
            If cbo曜日1.Text = "月" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL月").ToString) '月
            End If
            If cbo曜日1.Text = "火" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL火").ToString) '火
            End If
            If cbo曜日1.Text = "水" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL水").ToString) '水
            End If
            If cbo曜日1.Text = "木" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL木").ToString) '木
            End If
            If cbo曜日1.Text = "金" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL金").ToString) '金
            End If
            If cbo曜日1.Text = "土" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL土").ToString) '土
            End If
            If cbo曜日1.Text = "日" Then
                System.Diagnostics.Process.Start(dataTable0.Rows((0)).Item("URL日").ToString) '日
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Restores the form to its normal size after the launch attempt, whether or not it
        ' succeeded.
        WindowState = FormWindowState.Normal 'フォームのウィンドウを標準に戻す
    End Sub


    ''' <summary>
    ''' Pressing Enter saves immediately by calling the LostFocus handler directly, without waiting
    ''' for focus to move away.
    ''' </summary>
    Private Sub txtURL_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtURL.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtURL_LostFocus(sender, e)
            Exit Sub
        End If
    End Sub


    'ネットワークパスの管理
    Private Sub txtURL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURL.LostFocus
        ' One connection is shared by the branches below. Because they compare cbo曜日1.Text with
        ' seven distinct values, at most one branch opens it.
        Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' Button1 is enabled as soon as there is text, before the save below has succeeded. Empty
        ' text leaves Button1 as it was.
        If txtURL.Text <> "" Then
            Button1.Enabled = True
        End If

        If cbo曜日1.Text = "月" Then
            Try
                'DB接続(Open)
                con.Open()
                ' The UPDATE has no WHERE clause, so the value is written to every row of 事業者登録.
                ' The readers in this form use only row 0.
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL月=?", con)
                ' There is a single ? placeholder, so the parameter name has no effect. Empty text
                ' is saved as an empty string.
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                ' The box and its explanation are hidden only after ExecuteNonQuery succeeds. On
                ' an error they stay visible so the entry can be retried.
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

        ' Tuesday's URL goes into URL火, the column that cbo曜日1_SelectedIndexChanged and
        ' Button1_Click read for "火".
        If cbo曜日1.Text = "火" Then
            Try
                'DB接続(Open)
                con.Open()
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL火=?", con)
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

        If cbo曜日1.Text = "水" Then
            Try
                'DB接続(Open)
                con.Open()
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL水=?", con)
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

        If cbo曜日1.Text = "木" Then
            Try
                'DB接続(Open)
                con.Open()
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL木=?", con)
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

        ' Friday branch, writing URL金.
        If cbo曜日1.Text = "金" Then
            Try
                'DB接続(Open)
                con.Open()
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL金=?", con)
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

        If cbo曜日1.Text = "土" Then
            Try
                'DB接続(Open)
                con.Open()
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL土=?", con)
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

        ' Sunday branch, writing URL日. The same column is read back when "日" is chosen or Button1
        ' is clicked.
        If cbo曜日1.Text = "日" Then
            Try
                'DB接続(Open)
                con.Open()
                Dim sql As New OleDbCommand("UPDATE 事業者登録 SET URL日=?", con)
                sql.Parameters.AddWithValue("@URL", txtURL.Text)
                sql.ExecuteNonQuery()
                Label7.Visible = False '説明文非表示
                txtURL.Visible = False 'テキストボックス非表示
                'DB接続(Close)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If

    End Sub

End Class
