' Reads visit data and settings for a home-care scheduling form and drives its staff-oriented tab.
' Double-clicking the tb介護スタッフ別 tab opens an OLE DB connection to an Access database, reads the
' 事業者登録 column for the weekday chosen in cbo曜日1, and shows that value in txtURL. Switching tabs
' sets the shared SW field, updates the status strip and cmdReset, and on the staff tab compares
' the current time with the last visit's end time in DataGridView1. The remaining handlers open
' web pages in the browser or show the 訪問先地図 form.
Imports System.Data.OleDb

Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtステータス As System.Windows.Forms.TextBox
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' The handler opens its own connection, runs at most one query chosen by the weekday text in
    ''' cbo曜日1, and closes the connection at the end. A weekday text outside 月 to 日 runs no query
    ''' and leaves txtURL as it was.
    ''' </summary>
    Private Sub tb介護スタッフ別_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb介護スタッフ別.DoubleClick

        Dim da5 As OleDbDataAdapter       'データアダプタの宣言 

        'プロバイダは、データベースの種類 
        'Microsoft.Jet.OLEDB.4.0=MicrosoftのMDB（Microsoft Access）ファイルを使用 
        'データにアクセスするために、OLE DBの機能を使用
        'Data Source=フルパス（C:\mdb\filename.mdb）
        Dim cn5 As OleDbConnection = New OleDbConnection( _
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        ' Each branch's query returns only rows whose column for that day is not null. Only the
        ' first returned row is shown, so if several 事業者登録 rows have a value, the first one in
        ' returned order is used. For example, "水" reads URL水.
        cn5.Open()
        If cbo曜日1.Text = "月" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL月 FROM 事業者登録 WHERE URL月 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            ' When no row has a value for the day, Label7 and txtURL keep their previous
            ' visibility and text.
            If table5.Rows.Count <> 0 Then
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If
        If cbo曜日1.Text = "火" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL火 FROM 事業者登録 WHERE URL火 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            If table5.Rows.Count <> 0 Then
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If

        If cbo曜日1.Text = "水" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL水 FROM 事業者登録 WHERE URL水 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            If table5.Rows.Count <> 0 Then
                da5.Fill(table5)
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If
        If cbo曜日1.Text = "木" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL木 FROM 事業者登録 WHERE URL木 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            If table5.Rows.Count <> 0 Then
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If
        If cbo曜日1.Text = "金" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL金 FROM 事業者登録 WHERE URL金 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            If table5.Rows.Count <> 0 Then
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If
        If cbo曜日1.Text = "土" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL土 FROM 事業者登録 WHERE URL土 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            If table5.Rows.Count <> 0 Then
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If
        If cbo曜日1.Text = "日" Then
            da5 = New OleDbDataAdapter _
                      ("SELECT URL日 FROM 事業者登録 WHERE URL日 IS NOT NULL", cn5)
            Dim table5 As DataTable = New DataTable()
            da5.Fill(table5)
            If table5.Rows.Count <> 0 Then
                Label7.Visible = True
                txtURL.Visible = True
                txtURL.Text = table5.Rows(0)(0) '( 行，列 )
            End If
        End If

        cn5.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' SW is a field shared with the rest of the class, and this handler only ever sets it to
        ' True. Refresh repaints the form before the checks below run.
        SW = True
        Me.Refresh()

        ' Index 1 is the staff tab, labelled 介護スタッフ別 in the status strip. Every other index is
        ' treated as the per-user tab and re-enables cmdReset.
        If TabControl1.SelectedIndex = 1 Then

            cmdReset.Enabled = False

            ToolStripStatusLabel1.Text = "介護スタッフ別"
            ToolStripProgressBar1.Visible = False

            Dim Max10 As Integer
            ' Count - 2 assumes the grid's last row is the empty new-entry row, so the last real
            ' visit is one above it; with 5 rows, index 3 is read. With no real row above that,
            ' the end-time check is skipped.
            Max10 = DataGridView1.Rows.Count - 2
            If Max10 >= 0 Then
            Dim TimeNow10 As Date
            TimeNow10 = System.DateTime.Now.ToLongTimeString
            Dim TimeServiceEndTime50 As Date
            ' Cell 3 of the last real row holds the visit's end time. Only its hour, minute and
            ' second are kept, so TimeSerial yields a time of day such as 17:30:00 with no date
            ' part.
            TimeServiceEndTime50 = TimeSerial(Hour(DataGridView1.Rows(Max10).Cells(3).Value), Minute(DataGridView1.Rows(Max10).Cells(3).Value), Second(DataGridView1.Rows(Max10).Cells(3).Value))

            ' TimeNow10 was also built from a time-only string, so both sides compare as times of
            ' day. At 18:05 against an end of 17:30, the status reports that the staff member has
            ' finished for today. Otherwise txtステータス is left unchanged.
            If TimeNow10 > TimeServiceEndTime50 Then
                txtステータス.Text = cbo介護スタッフ.Text & "さんは、今日の介護を終了しました。"
            End If
            End If

        Else

            cmdReset.Enabled = True

            ToolStripStatusLabel1.Text = "利用者別"
            ToolStripProgressBar1.Visible = False
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Process.Start passes the address to the system's default browser. LinkVisited is set
            ' only if that call returns without error, so on failure the message box appears and
            ' the link stays unvisited.
            System.Diagnostics.Process.Start("http://nanapi.jp/27742/")
            LinkLabel1.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("ブラウザが起動せきませんでした。" + vbCrLf + _
                            "エラー内容：" + ex.Message)
        End Try

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' Follows the same launch-then-mark-visited pattern as LinkLabel1, with a different
            ' page.
            System.Diagnostics.Process.Start("http://blog.example/entry-0001.html")
            LinkLabel2.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("ブラウザが起動せきませんでした。" + vbCrLf + _
                            "エラー内容：" + ex.Message)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        訪問先地図.Show()
    End Sub
End Class
