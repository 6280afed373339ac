' Supplies the input-assist handlers of the 登録 form: the name boxes get their kana reading through
' Excel's GetPhonetic, and each tab switch points BindingNavigator1 at that tab's binding source.
' On the staff tab (index 1) and the recipient tab (index 2), the handler reloads the row whose 氏名
' equals the name already typed. So the name should be entered before switching tabs, or the
' checkboxes, times and radio buttons stay as they were. The care-type combo fills DataGridView1
' from a separate service-code database. DataGridView1_CellContentClick copies the current cell
' into txtサービス内容, which the recipient tab later compares against to reselect a grid row.
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the staff reading box from the staff name. Each call starts a new Excel Application
    ''' through COM interop and uses GetPhonetic, which returns the phonetic reading Excel derives
    ''' for the Japanese text.
    ''' </summary>
    Private Sub kanjiTokana()
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Dim Yomi As String
        Dim kanji As String
        kanji = txt実施者氏名.Text
        Yomi = xlApp.GetPhonetic(kanji)
        txt実施者よみ.Text = Yomi
    End Sub
    ''' <summary>
    ''' Does the same conversion as kanjiTokana, but from the recipient name into txtよみ. Because it
    ''' runs on Leave, the reading is rebuilt every time focus moves off the name box, overwriting
    ''' any reading typed by hand.
    ''' </summary>
    Private Sub kanjiTokana1()
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Dim Yomi As String
        Dim kanji As String
        kanji = txt受給者氏名.Text
        Yomi = xlApp.GetPhonetic(kanji)
        txtよみ.Text = Yomi
    End Sub
    Private Sub txt実施者氏名_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt実施者氏名.KeyDown
        ' Only a plain Enter runs the conversion; Ctrl+Enter passes through without touching
        ' txt実施者よみ.
        If e.KeyCode = Keys.Enter Then

            If Not e.Control Then

                kanjiTokana()

            End If

        End If
    End Sub
    Private Sub txt受給者氏名_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt受給者氏名.Leave
        kanjiTokana1()
    End Sub
    ''' <summary>
    ''' Focusing the start-time box, by click or by Tab, opens WorkingTableDialog3 modally, and this
    ''' handler waits until the dialog is closed.
    ''' </summary>
    Private Sub txt時間帯開始_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt時間帯開始.Enter
        WorkingTableDialog3.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reconfigures the form for the tab just selected; indexes 0, 1 and 2 are handled, and any
    ''' other index changes nothing.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            BindingNavigator1.BindingSource = 介護支援事業者BindingSource
        End If
        If TabControl1.SelectedIndex = 1 Then
            ' Fill opens and closes this connection by itself, so no explicit Open or Close is
            ' needed; dt1 is used only for its row count.
            Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
            Dim daiti As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者", conn)
            Dim dt1 As New DataTable
            daiti.Fill(dt1)
            ' With no staff rows yet, the form is seeded for a first entry: the month text in era
            ' form and 整理番号 1.
            If dt1.Rows.Count = 0 Then
                ' Year minus 1988 gives the Heisei year, and months below 10 get a leading zero,
                ' so month 7 yields ".07" while month 11 yields ".11".
                If Date.Now.Month < 10 Then
                    cbo実施年月.Text = "H" & Date.Now.Year - 1988 & ".0" & Date.Now.Month
                Else
                    cbo実施年月.Text = "H" & Date.Now.Year - 1988 & "." & Date.Now.Month
                End If
                txt実施者整理番号.Text = 1
            End If
            '小さい順に並べる
            Dim v0 As DataView = New DataView( _
                      わりあてーる体験版_H21FY_DataSet.Tables("サービス実施者"), _
                      "", _
                      "", _
                      DataViewRowState.CurrentRows)

            ' Sorting the view rather than the table orders the navigator by 整理番号 without
            ' reordering the dataset table itself.
            v0.Sort = "整理番号 ASC"

            サービス実施者BindingSource.DataSource = v0
            BindingNavigator1.BindingSource = サービス実施者BindingSource
            ' OLE DB binds ? placeholders by position, not by name, so the parameter name is only
            ' a label; when names repeat, only the first matching row is used below.
            Dim daniti As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名=?", conn)
            daniti.SelectCommand.Parameters.AddWithValue("氏名", txt実施者氏名.Text)
            Dim dt_tobu As New DataTable
            daniti.Fill(dt_tobu)
            If dt_tobu.Rows.Count > 0 Then
                ' Each 出勤日 column must hold text CBool can read, such as True or False; DBNull
                ' becomes an empty string, which CBool rejects with an InvalidCastException.
                If CBool(dt_tobu.Rows(0).Item("出勤日月").ToString()) Then
                    chk出勤日月.Checked = True
                Else
                    chk出勤日月.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("出勤日火").ToString()) Then
                    chk出勤日火.Checked = True
                Else
                    chk出勤日火.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("出勤日水").ToString()) Then
                    chk出勤日水.Checked = True
                Else
                    chk出勤日水.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("出勤日木").ToString()) Then
                    chk出勤日木.Checked = True
                Else
                    chk出勤日木.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("出勤日金").ToString()) Then
                    chk出勤日金.Checked = True
                Else
                    chk出勤日金.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("出勤日土").ToString()) Then
                    chk出勤日土.Checked = True
                Else
                    chk出勤日土.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("出勤日日").ToString()) Then
                    chk出勤日日.Checked = True
                Else
                    chk出勤日日.Checked = False
                End If
                ' Times are copied as text, so the boxes show whatever format the column's
                ' ToString produces.
                txt勤務時間帯開始.Text = dt_tobu.Rows(0).Item("勤務時間開始").ToString()
                txt勤務時間帯終了.Text = dt_tobu.Rows(0).Item("勤務時間終了").ToString()
            End If
        End If
        If TabControl1.SelectedIndex = 2 Then
            ' The typed dataset's staff table is refilled first, so controls bound to it show the
            ' rows currently in the database.
            Me.サービス実施者TableAdapter.Fill(わりあてーる体験版_H21FY_DataSet.サービス実施者)
            Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
            Dim daiti As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者", conn)
            Dim dt1 As New DataTable
            daiti.Fill(dt1)
            If dt1.Rows.Count = 0 Then
                ' A first recipient gets 整理番号 1, the same seeding done on the staff tab.
                txt整理番号.Text = 1
            End If
            BindingNavigator1.BindingSource = サービス受給者BindingSource
            ' The requester combo lists 事業所名 from the 介護支援事業者 table already loaded in the dataset.
            cbo依頼元.DataSource = わりあてーる体験版_H21FY_DataSet.Tables("介護支援事業者")
            cbo依頼元.DisplayMember = "事業所名"
            ' An empty service type skips the code lookup and leaves the grid as it was.
            If サービス種別.Text <> "" Then
                ' Matches codes whose first two characters equal the service type text; for
                ' example, a type of "11" selects every code starting with "11". The parameter is
                ' positional, so its name need not match any column.
                Dim daniti1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE Left(サービスコード,2)=?", conn)
                daniti1.SelectCommand.Parameters.AddWithValue("サービス種別", サービス種別.Text)
                Dim dt_tobu1 As New DataTable
                daniti1.Fill(dt_tobu1)
                DataGridView1.DataSource = dt_tobu1
                ' Widths are set by column index, so the query must return at least two columns or
                ' these lines throw.
                DataGridView1.Columns(0).Width = 100
                DataGridView1.Columns(1).Width = 351
                DataGridView1.RowHeadersWidth = 30
                Dim i As Integer
                ' Every row whose second column equals txtサービス内容 is scrolled to and selected; with
                ' several matches, the last one ends up at the top.
                For i = 0 To dt_tobu1.Rows.Count - 1
                    If txtサービス内容.Text = DataGridView1.Rows(i).Cells(1).Value Then
                        DataGridView1.FirstDisplayedScrollingRowIndex = i
                        DataGridView1.Rows(i).Selected = True
                    End If
                Next
            End If
            ' Looks up the recipient the same way the staff tab does: the first row whose 氏名
            ' equals the typed name supplies the weekday flags and times.
            Dim daniti As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 WHERE 氏名=?", conn)
            daniti.SelectCommand.Parameters.AddWithValue("氏名", txt受給者氏名.Text)
            Dim dt_tobu As New DataTable
            daniti.Fill(dt_tobu)
            If dt_tobu.Rows.Count > 0 Then
                If CBool(dt_tobu.Rows(0).Item("利用日月").ToString()) Then
                    chk利用日月.Checked = True
                Else
                    chk利用日月.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("利用日火").ToString()) Then
                    chk利用日火.Checked = True
                Else
                    chk利用日火.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("利用日水").ToString()) Then
                    chk利用日水.Checked = True
                Else
                    chk利用日水.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("利用日木").ToString()) Then
                    chk利用日木.Checked = True
                Else
                    chk利用日木.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("利用日金").ToString()) Then
                    chk利用日金.Checked = True
                Else
                    chk利用日金.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("利用日土").ToString()) Then
                    chk利用日土.Checked = True
                Else
                    chk利用日土.Checked = False
                End If
                If CBool(dt_tobu.Rows(0).Item("利用日日").ToString()) Then
                    chk利用日日.Checked = True
                Else
                    chk利用日日.Checked = False
                End If
                txt時間帯開始.Text = dt_tobu.Rows(0).Item("開始").ToString()
                txt時間帯終了.Text = dt_tobu.Rows(0).Item("終了").ToString()
            Else
                ' No saved recipient with this name means a new entry, so the month is carried
                ' over from the staff tab. This assignment is needed because cbo実施年月 may have been
                ' set by code, which TextUpdate does not report.
                txt実施年月1.Text = cbo実施年月.Text
            End If
            ' Radio buttons are only set, never cleared. Setting one clears its group partners
            ' automatically, and if every flag is false the previous choice stays on screen.
            If dt_tobu.Rows.Count > 0 Then
                If CBool(dt_tobu.Rows(0).Item("被保険者類別第1号").ToString()) Then
                    rdo被保険者類別第1号.Checked = True
                End If
                If CBool(dt_tobu.Rows(0).Item("被保険者類別第2号").ToString()) Then
                    rdo被保険者類別第2号.Checked = True
                End If
                If CBool(dt_tobu.Rows(0).Item("被保険者類別第3号").ToString()) Then
                    rdo被保険者類別第3号.Checked = True
                End If
                ' Birth date and age are copied as stored; nothing here recomputes the age from
                ' the birth date.
                txt受給者生年月日.Text = dt_tobu.Rows(0).Item("生年月日").ToString()
                txt利用者年齢.Text = dt_tobu.Rows(0).Item("年齢").ToString()
                If CBool(dt_tobu.Rows(0).Item("性別男").ToString()) Then
                    rdo男.Checked = True
                End If
                If CBool(dt_tobu.Rows(0).Item("性別女").ToString()) Then
                    rdo女.Checked = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' TextUpdate is raised only when the user edits the combo text, not when code assigns it, so
    ''' programmatic changes do not reach txt実施年月1 through this handler.
    ''' </summary>
    Private Sub cbo実施年月_TextUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo実施年月.TextUpdate
        txt実施年月1.Text = cbo実施年月.Text
    End Sub

    ''' <summary>
    ''' CurrentCell is whichever cell was clicked. The recipient-tab lookup compares txtサービス内容 with
    ''' the grid's second column, so only a value from that column will be found again there.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        txtサービス内容.Text = DataGridView1.CurrentCell.Value
    End Sub

    ''' <summary>
    ''' Shows the service-code table named after the selected care type, read from a separate code
    ''' database and ordered by サービスコード. Text that matches no Case leaves DataGridView1 unchanged.
    ''' </summary>
    Private Sub cbo介護の種類_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo介護の種類.SelectedIndexChanged
        'データベースに接続
        Dim conn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' Case labels must match the combo item text exactly, including spaces and parentheses.
        Select Case cbo介護の種類.Text
            Case "訪問介護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 訪問介護.* FROM 訪問介護 ORDER BY 訪問介護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                ' Assigning a new DataSource regenerates the grid's columns from this table, so
                ' widths set earlier on the recipient tab do not carry over.
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "訪問入浴介護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 訪問入浴介護.* FROM 訪問入浴介護 ORDER BY 訪問入浴介護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "訪問看護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 訪問看護.* FROM 訪問看護 ORDER BY 訪問看護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "訪問リハビリテーション"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 訪問リハビリテーション.* FROM 訪問リハビリテーション ORDER BY 訪問リハビリテーション.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "居宅介護支援"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 居宅介護支援.* FROM 居宅介護支援 ORDER BY 居宅介護支援.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "居宅療養管理指導"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 居宅療養管理指導.* FROM 居宅療養管理指導 ORDER BY 居宅療養管理指導.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            ' The item text carries a trailing " 訪問看護", but only the 定期巡回・随時対応型訪問介護 table is read.
            Case "定期巡回・随時対応型訪問介護 訪問看護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 定期巡回・随時対応型訪問介護.* FROM 定期巡回・随時対応型訪問介護 ORDER BY 定期巡回・随時対応型訪問介護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "夜間対応型訪問介護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 夜間対応型訪問介護.* FROM 夜間対応型訪問介護 ORDER BY 夜間対応型訪問介護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            ' Table names containing parentheses must be bracketed in Jet SQL; otherwise the
            ' parentheses are parsed as syntax.
            Case "小規模多機能型居宅介護(短期利用以外)"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT [小規模多機能型居宅介護(短期利用以外)].* FROM [小規模多機能型居宅介護(短期利用以外)] ORDER BY [小規模多機能型居宅介護(短期利用以外)].サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "小規模多機能型居宅介護(短期利用)"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT [小規模多機能型居宅介護(短期利用)].* FROM [小規模多機能型居宅介護(短期利用)] ORDER BY [小規模多機能型居宅介護(短期利用)].サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防訪問介護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 介護予防訪問介護.* FROM 介護予防訪問介護 ORDER BY 介護予防訪問介護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防訪問入浴介護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 介護予防訪問入浴介護.* FROM 介護予防訪問入浴介護 ORDER BY 介護予防訪問入浴介護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防訪問看護"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 介護予防訪問看護.* FROM 介護予防訪問看護 ORDER BY 介護予防訪問看護.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防訪問リハビリテーション"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 介護予防訪問リハビリテーション.* FROM 介護予防訪問リハビリテーション ORDER BY 介護予防訪問リハビリテーション.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防居宅療養管理指導"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 介護予防居宅療養管理指導.* FROM 介護予防居宅療養管理指導 ORDER BY 介護予防居宅療養管理指導.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防支援"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                    "SELECT 介護予防支援.* FROM 介護予防支援 ORDER BY 介護予防支援.サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防小規模多機能型居宅介護(短期利用以外)"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                     "SELECT [介護予防小規模多機能型居宅介護(短期利用以外)].* FROM [介護予防小規模多機能型居宅介護(短期利用以外)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用以外)].サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
            Case "介護予防小規模多機能型居宅介護(短期利用)"
                'データアダプタの作成
                Dim daiti As New System.Data.OleDb.OleDbDataAdapter( _
                     "SELECT [介護予防小規模多機能型居宅介護(短期利用)].* FROM [介護予防小規模多機能型居宅介護(短期利用)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用)].サービスコード", conn)
                'データテーブルに表示
                Dim dt1 As New DataTable
                daiti.Fill(dt1)
                'データビューに表示
                DataGridView1.DataSource = dt1
        End Select
    End Sub
End Class
