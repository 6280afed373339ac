Imports System.Data.OleDb
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the four typed tables first so the bound grids have data. It then reads 事業者登録 and
    ''' サービス実施者 again through its own OleDb connection to set up the SMTP controls and the weekday
    ''' check boxes.
    ''' </summary>
    Private Sub 登録_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.サービス実施者TableAdapter.Fill(Me.わりあてーる体験版_H21FY_DataSet.サービス実施者)
        Me.サービス受給者TableAdapter.Fill(Me.わりあてーる体験版_H21FY_DataSet.サービス受給者)
        Me.介護支援事業者TableAdapter.Fill(Me.わりあてーる体験版_H21FY_DataSet.介護支援事業者)
        Me.事業者登録TableAdapter.Fill(Me.わりあてーる体験版_H21FY_DataSet.事業者登録)
        ' With SW True, 登録_Paint draws the heading text through 作成. Refresh forces that paint
        ' during load.
        SW = True
        Refresh()

        ' Each tick of Timer1 runs Timer1_Tick, which keeps the status-bar date and time current.
        Timer1.Start()

        If TabControl1.SelectedIndex = 0 Then
            ' Only the first tab is checked here, so the navigator starts on the 介護支援事業者 grid.
            BindingNavigator1.BindingSource = 介護支援事業者BindingSource 'データナビゲータは常に紐付けるテーブルを選び直す
            介護支援事業者DataGridView.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        End If

        Dim Conection As New OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        Dim DataAdapter1 As OleDbDataAdapter
        DataAdapter1 = New OleDbDataAdapter("SELECT * FROM 事業者登録 ", Conection)

        Dim Table As New DataTable
        ' Fill opens and closes the connection by itself, so no explicit Open is needed.
        DataAdapter1.Fill(Table) 'データアダプタでデータテーブルを埋める（データセットを用いない場合）

        ' The setting comes from the first row only, so 事業者登録 must hold at least one row. A stored
        ' SMTP value hides the entry controls; a blank one shows them so a value can be typed in.
        If Table.Rows(0)("SMTP").ToString <> "" Then
            lblSMTP.Visible = False
            txtSMTP.Visible = False
            Panel12.Visible = False
            Panel13.Visible = False
        Else
            lblSMTP.Visible = True
            txtSMTP.Visible = True
            Panel12.Visible = True
            Panel13.Visible = True
        End If

        btnMap.Enabled = False

        Dim DataAdapter2 As OleDbDataAdapter
        DataAdapter2 = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名=?", Conection)
        ' OleDb binds the ? placeholders by position, so the "@氏名" name is only a label.
        DataAdapter2.SelectCommand.Parameters.AddWithValue("@氏名", txt実施者氏名.Text)
        Dim Table2 As New DataTable
        DataAdapter2.Fill(Table2)

        ' When no サービス実施者 row matches the name, every check box keeps its designer state.
        If Table2.Rows.Count <> 0 Then
            ' Boxes are only ticked here, never cleared, so a column that is not "True" leaves its
            ' box unchanged.
            If Table2.Rows(0)("出勤日月") = "True" Then
                chk出勤日月.Checked = True
            End If

            If Table2.Rows(0)("出勤日火") = "True" Then
                chk出勤日火.Checked = True
            End If

            If Table2.Rows(0)("出勤日水") = "True" Then
                chk出勤日水.Checked = True
            End If

            If Table2.Rows(0)("出勤日木") = "True" Then
                chk出勤日木.Checked = True
            End If

            If Table2.Rows(0)("出勤日金") = "True" Then
                chk出勤日金.Checked = True
            End If

            If Table2.Rows(0)("出勤日土") = "True" Then
                chk出勤日土.Checked = True
            End If

            If Table2.Rows(0)("出勤日日") = "True" Then
                chk出勤日日.Checked = True
            End If
        End If

        HelpProvider1.HelpNamespace = "C:\わりあてーる体験版\わりあてーるヘルプ.chm"

    End Sub

    Private Sub 登録_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' While SW is False, the background is only cleared and no heading is drawn.
        If SW = True Then
            '実行時に背景に文字列描画
            Call 作成(e)
        Else
            e.Graphics.Clear(Me.BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Draws Label1's text twice. It is drawn in gray at (46,34) and then in black at (42,30),
    ''' which gives a 4-pixel shadow below and to the right. The brushes and font are disposed once
    ''' drawing is done.
    ''' </summary>
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myFont As System.Drawing.Font = New System.Drawing.Font("MS UI Gothic", 26, (System.Drawing.FontStyle.Bold))
        Dim mySolidBrush As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.DarkGray)
        Dim myString1 As String = Label1.Text
        Dim mySolidBrush2 As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Black)


        e.Graphics.DrawString(myString1, myFont, mySolidBrush, 46, 34)
        e.Graphics.DrawString(myString1, myFont, mySolidBrush2, 42, 30)
        mySolidBrush2.Dispose()
        mySolidBrush.Dispose()
        myFont.Dispose()

    End Sub



    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel2.Text = DateTime.Now.ToLongDateString
        ToolStripStatusLabel3.Text = DateTime.Now.ToLongTimeString
    End Sub

    ''' <summary>
    ''' On close, clears the mail address and SMTP of the 事業者登録 row that matches the office number.
    ''' It then blanks the mail address of the サービス実施者 rows before closing the form.
    ''' </summary>
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click

        Dim Recordset As New ADODB.Recordset

        Dim Conection As OleDbConnection
        Dim DataAdapter1 As OleDbDataAdapter
        Dim Table As DataTable


        Dim Conection2 As OleDbConnection
        Dim DataAdapter2 As OleDbDataAdapter
        Dim Table2 As DataTable

        Dim Command As New OleDbCommand


        Conection = New OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        DataAdapter1 = New OleDbDataAdapter("SELECT COUNT(*) FROM 事業者登録 WHERE 居宅サービス事業所番号=?", Conection)
        DataAdapter1.SelectCommand.Parameters.AddWithValue("@事業所番号", txt事業所番号.Text)

        Table = New DataTable
        DataAdapter1.Fill(Table) 'データアダプタでデータテーブルを埋める（データセットを用いない場合）

        ' A COUNT(*) query returns one row with one column, so Item(0) is the number of matches.
        If Table.Rows(0).Item(0) > 0 Then

            Try
                Conection.Open()
                Command = New OleDbCommand("UPDATE 事業者登録 SET メールアドレス='', SMTP='' WHERE 居宅サービス事業所番号=?", Conection)
                Command.Parameters.AddWithValue("@事業所番号", txt事業所番号.Text)
                Command.ExecuteNonQuery()
                Conection.Close()
            Catch ex As Exception
                ' A failed update is only reported, and the close goes on.
                MessageBox.Show(ex.Message, "エラー通知")
            End Try

        End If

        Conection2 = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        DataAdapter2 = New OleDbDataAdapter("SELECT COUNT(*) FROM サービス実施者", Conection2)
        Table2 = New DataTable
        DataAdapter2.Fill(Table2) 'データアダプタでデータテーブルを埋める（データセットを用いない場合）

        If Table2.Rows(0).Item(0) > 0 Then
            Try
                Conection2.Open()

                ' Table2 holds only the single COUNT row, so this loop runs once. The UPDATE has
                ' no WHERE, so it blanks メールアドレス in every サービス実施者 row.
                For i As Integer = 0 To Table2.Rows.Count - 1
                    Command = New OleDbCommand("UPDATE サービス実施者 SET メールアドレス=''", Conection2)
                    Command.ExecuteNonQuery()
                Next

                Conection2.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー通知")
            End Try
        End If
        ' Runs whether or not either update succeeded.
        Me.Close()
    End Sub


End Class
