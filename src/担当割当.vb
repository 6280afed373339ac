' Builds a staff-assignment form that reads an Access database through OleDb and lists the
' bookings for one weekday. On load it takes the staff row with the earliest 勤務時間開始, uses it to
' fill the defaults on both tabs, and picks a starting weekday from that row's per-day flags. It
' then shows that day's rows from 割当表 in the grid and fills txtURL from 事業者登録. Choosing another
' day in cbo曜日0 refills the staff combo and the grid for that day. The Paint handler uses the SW
' field to decide whether to draw a shadowed title for the current tab.
Imports System.Data.OleDb
Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paint checks this flag: True draws the title through 作成, False clears the client area. Load
    ''' sets it to True before calling Refresh.
    ''' </summary>
    Dim SW As Boolean
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents cbo曜日0 As System.Windows.Forms.ComboBox
    Friend WithEvents txt終了 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt開始 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents サービス受給者DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cboサービス実施者 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo移動時間 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo実施年月0 As System.Windows.Forms.ComboBox
    Friend WithEvents txt介護終了 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt介護開始 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cbo曜日1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo介護スタッフ As System.Windows.Forms.ComboBox
    Friend WithEvents cbo実施年月1 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

    ''' <summary>
    ''' Reloads the page for the weekday chosen in cbo曜日0. Each of the seven Case branches fills
    ''' cboサービス実施者 with the staff flagged for that day, then binds that day's 割当表 rows to the grid.
    ''' </summary>
    Private Sub cbo曜日0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo曜日0.SelectedIndexChanged
        ' The connection is opened once here and serves both queries of whichever branch runs.
        Dim cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        cn.Open()
        Dim Ax As OleDbDataAdapter
        Dim At As DataTable
        Dim a As Integer
        Dim Bx As OleDbDataAdapter
        Dim Bt As DataTable
        Dim b As Integer
        Dim Cx As OleDbDataAdapter
        Dim Ct As DataTable
        Dim c As Integer
        Dim Dx As OleDbDataAdapter
        Dim Dt As DataTable
        Dim d As Integer
        Dim Ex As OleDbDataAdapter
        Dim Et As DataTable
        Dim e1 As Integer
        Dim Fx As OleDbDataAdapter
        Dim Ft As DataTable
        Dim f1 As Integer
        Dim Gx As OleDbDataAdapter
        Dim gt As DataTable
        Dim g1 As Integer


        ' Only the seven single-character day values are handled. Any other text matches no Case,
        ' so the combo, the grid and cbo曜日1 keep their current contents.
        Select Case cbo曜日0.Text
            Case "月"
                ' Copies the chosen day into the second tab's day combo so both tabs show the same
                ' weekday.
                cbo曜日1.Text = cbo曜日0.Text
                ' Clears the text and the items before refilling, so names loaded for the previous
                ' day cannot stay in the list.
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                ' Each weekday has its own Boolean column (出勤日月 through 出勤日日), so the filter
                ' column changes from branch to branch.
                Ax = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日月=True", cn)
                At = New DataTable
                Ax.Fill(At)
                cboサービス実施者.Items.Clear()
                For a = 0 To At.Rows.Count - 1
                    cboサービス実施者.Items.Add(At.Rows(a)("氏名").ToString)
                Next
                ' Selects the first name only when the query returned rows. With zero rows the
                ' combo stays empty and its text stays blank.
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                ' The grid code after the Fill refers to columns by position, so the SELECT order
                ' must stay fixed: 0 利用者, 1 サービス内容, 2 開始, 3 終了, 4 介護スタッフ, 5 利用日. Columns 2 and 3
                ' use the "t" short-time format, and column 5 is hidden because it always equals
                ' the chosen day.
                Bx = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='月' ORDER BY 割当表.開始; ", cn)
                Bt = New DataTable
                Bx.Fill(Bt)
                サービス受給者DataGridView.DataSource = Bt
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
            ' Same steps as the 月 branch, with 出勤日火 and '火' as the filters.
            Case "火"
                cbo曜日1.Text = cbo曜日0.Text
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                Cx = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日火=True", cn)
                Ct = New DataTable()
                Cx.Fill(Ct)
                cboサービス実施者.Items.Clear()
                For c = 0 To Ct.Rows.Count - 1
                    cboサービス実施者.Items.Add(Ct.Rows(c)("氏名").ToString)
                Next
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                Dx = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='火' ORDER BY 割当表.開始; ", cn)
                Dt = New DataTable
                Dx.Fill(Dt)
                サービス受給者DataGridView.DataSource = Dt
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
            ' Same steps again for 水. This branch has only the one Items.Clear before the refill.
            Case "水"
                cbo曜日1.Text = cbo曜日0.Text
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                Ex = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日水=True", cn)
                Et = New DataTable()
                Ex.Fill(Et)
                For e1 = 0 To Et.Rows.Count - 1
                    cboサービス実施者.Items.Add(Et.Rows(e1)("氏名").ToString)
                Next
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                Fx = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='水' ORDER BY 割当表.開始; ", cn)
                Ft = New DataTable
                Fx.Fill(Ft)
                サービス受給者DataGridView.DataSource = Ft
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
            Case "木"
                cbo曜日1.Text = cbo曜日0.Text
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                Gx = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日木=True", cn)
                gt = New DataTable()
                Gx.Fill(gt)
                For g1 = 0 To gt.Rows.Count - 1
                    cboサービス実施者.Items.Add(gt.Rows(g1)("氏名").ToString)
                Next
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                ' From 木 onward the adapters and tables are declared inside the branch, so they
                ' exist only within that Case.
                Dim Hx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='木' ORDER BY 割当表.開始; ", cn)
                Dim Ht As DataTable = New DataTable
                Hx.Fill(Ht)
                サービス受給者DataGridView.DataSource = Ht
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
            ' Same pattern for 金, filtering on 出勤日金 and '金'.
            Case "金"
                cbo曜日1.Text = cbo曜日0.Text
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                Dim Ix As OleDbDataAdapter = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日金=True", cn)
                Dim It As DataTable = New DataTable()
                Ix.Fill(It)
                For i = 0 To It.Rows.Count - 1
                    cboサービス実施者.Items.Add(It.Rows(i)("氏名").ToString)
                Next
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                Dim Jx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='金' ORDER BY 割当表.開始; ", cn)
                Dim Jt As DataTable = New DataTable
                Jx.Fill(Jt)
                サービス受給者DataGridView.DataSource = Jt
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
            ' Same pattern for 土.
            Case "土"
                cbo曜日1.Text = cbo曜日0.Text
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                Dim Kx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日土=True", cn)
                Dim Kt As DataTable = New DataTable()
                Kx.Fill(Kt)
                For k = 0 To Kt.Rows.Count - 1
                    cboサービス実施者.Items.Add(Kt.Rows(k)("氏名").ToString)
                Next
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                Dim Lx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='土' ORDER BY 割当表.開始; ", cn)
                Dim Lt As DataTable = New DataTable
                Lx.Fill(Lt)
                サービス受給者DataGridView.DataSource = Lt
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
            ' Same pattern for 日, filtering on the 出勤日日 column.
            Case "日"
                cbo曜日1.Text = cbo曜日0.Text
                cboサービス実施者.Text = ""
                cboサービス実施者.Items.Clear()
                Dim Mx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日日=True", cn)
                Dim Mt As DataTable = New DataTable()
                Mx.Fill(Mt)
                For m = 0 To Mt.Rows.Count - 1
                    cboサービス実施者.Items.Add(Mt.Rows(m)("氏名").ToString)
                Next
                If cboサービス実施者.Items.Count > 0 Then cboサービス実施者.SelectedIndex = 0
                Dim Nx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日='日' ORDER BY 割当表.開始; ", cn)
                Dim Nt As DataTable = New DataTable
                Nx.Fill(Nt)
                サービス受給者DataGridView.DataSource = Nt
                サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
                サービス受給者DataGridView.Columns(0).Width = 100
                サービス受給者DataGridView.Columns(1).Width = 200
                サービス受給者DataGridView.Columns(2).Width = 100
                サービス受給者DataGridView.Columns(3).Width = 100
                サービス受給者DataGridView.Columns(4).Width = 100
                サービス受給者DataGridView.Columns(5).Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Sets the starting values for both tabs from the database, then loads the grid and the URL
    ''' for the day that was chosen.
    ''' </summary>
    Private Sub 担当割当_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SW is set before Refresh, so the repaint that Refresh forces draws the title.
        SW = True
        Refresh()

        ' This connection is never opened here. OleDbDataAdapter.Fill opens a closed connection
        ' itself and closes it again when the fill ends.
        Dim cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' Because of the ORDER BY, row 0 is the staff member with the earliest 勤務時間開始, and every
        ' default below comes from that row. If the table is empty, Rows(0) throws
        ' IndexOutOfRangeException and the rest of Load does not run.
        Dim ax As OleDbDataAdapter = New OleDbDataAdapter("SELECT サービス実施者.* FROM サービス実施者 ORDER BY サービス実施者.勤務時間開始", cn)

        Dim atable As DataTable = New DataTable
        ax.Fill(atable)
        ' Both tabs start with the same 実施年月 value from that row.
        cbo実施年月0.Text = atable.Rows(0)("実施年月").ToString
        cbo実施年月1.Text = atable.Rows(0)("実施年月").ToString
        cboサービス実施者.Text = atable.Rows(0)("氏名").ToString
        cbo介護スタッフ.Text = ""
        ' The checks run from 日 back to 月, and each true flag overwrites the previous one. The
        ' last one that matches wins, which is the earliest day in 月-to-日 order. Example: with
        ' 出勤日火 and 出勤日金 both true, 金 is set first and then replaced by 火.
        If atable.Rows(0)("出勤日日") = True Then
            cbo曜日1.Text = "日"
            cbo曜日0.Text = cbo曜日1.Text
        End If
        If atable.Rows(0)("出勤日土") = True Then
            cbo曜日1.Text = "土"
            cbo曜日0.Text = cbo曜日1.Text
        End If
        If atable.Rows(0)("出勤日金") = True Then
            cbo曜日1.Text = "金"
            cbo曜日0.Text = cbo曜日1.Text
        End If
        If atable.Rows(0)("出勤日木") = True Then
            cbo曜日1.Text = "木"
            cbo曜日0.Text = cbo曜日1.Text
        End If
        If atable.Rows(0)("出勤日水") = True Then
            cbo曜日1.Text = "水"
            cbo曜日0.Text = cbo曜日1.Text
        End If
        If atable.Rows(0)("出勤日火") = True Then
            cbo曜日1.Text = "火"
            cbo曜日0.Text = cbo曜日1.Text
        End If

        If atable.Rows(0)("出勤日月") = True Then
            cbo曜日1.Text = "月"
            cbo曜日0.Text = cbo曜日1.Text
        End If

        ' The same start and end times fill both tabs' masked boxes. How they display depends on
        ' each box's mask.
        txt開始.Text = atable.Rows(0)("勤務時間開始").ToString
        txt終了.Text = atable.Rows(0)("勤務時間終了").ToString
        txt介護開始.Text = atable.Rows(0)("勤務時間開始").ToString
        txt介護終了.Text = atable.Rows(0)("勤務時間終了").ToString

        ' The integer 20 is converted implicitly to the text "20".
        cbo移動時間.Text = 20

        ' The combo is locked against user edits, but the day handler still clears and refills it
        ' in code.
        cboサービス実施者.Enabled = False

        ' OleDb parameters are positional. The name "@利用日" is not matched to the ? marker, so the
        ' single AddWithValue binds to it. This is the same query the day handler runs, but here
        ' the day comes from cbo曜日0 after the cascade above.
        Dim bx As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 WHERE 割当表.利用日=? ORDER BY 割当表.開始; ", cn)
        bx.SelectCommand.Parameters.AddWithValue("@利用日", cbo曜日0.Text)
        Dim btable As DataTable = New DataTable
        bx.Fill(btable)

        サービス受給者DataGridView.DataSource = btable
        サービス受給者DataGridView.Columns(2).DefaultCellStyle.Format = "t"
        サービス受給者DataGridView.Columns(3).DefaultCellStyle.Format = "t"
        サービス受給者DataGridView.Columns(0).Width = 100
        サービス受給者DataGridView.Columns(1).Width = 200
        サービス受給者DataGridView.Columns(2).Width = 100
        サービス受給者DataGridView.Columns(3).Width = 100
        サービス受給者DataGridView.Columns(4).Width = 100
        サービス受給者DataGridView.Columns(5).Visible = False
        ' Status text shown in the status strip.
        ToolStripStatusLabel1.Text = "利用者別"

        ' The progress bar is hidden at startup.
        ToolStripProgressBar1.Visible = False

        ' Delete stays disabled when the form opens.
        btn削除.Enabled = False

        ' Only row 0 of 事業者登録 is read. It holds one URL column per weekday (URL月 to URL日).
        Dim i As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM 事業者登録", cn)
        Dim t As DataTable = New DataTable
        i.Fill(t)
        ' The day comes from cbo曜日1, which the cascade set to the same value as cbo曜日0. If its
        ' text is none of the seven days, txtURL keeps its designer value.
        If cbo曜日1.Text = "月" Then
            txtURL.Text = t.Rows(0)("URL月")
        End If
        If cbo曜日1.Text = "火" Then
            txtURL.Text = t.Rows(0)("URL火")
        End If
        If cbo曜日1.Text = "水" Then
            txtURL.Text = t.Rows(0)("URL水")
        End If
        If cbo曜日1.Text = "木" Then
            txtURL.Text = t.Rows(0)("URL木")
        End If
        If cbo曜日1.Text = "金" Then
            txtURL.Text = t.Rows(0)("URL金")
        End If
        If cbo曜日1.Text = "土" Then
            txtURL.Text = t.Rows(0)("URL土")
        End If
        If cbo曜日1.Text = "日" Then
            txtURL.Text = t.Rows(0)("URL日")
        End If

        ' Points the HelpProvider at a compiled help file at a fixed path.
        HelpProvider1.HelpNamespace = "C:\わりあてーる体験版\わりあてーるヘルプ.chm"
    End Sub

    ''' <summary>
    ''' On each repaint, either draws the tab title or clears the form to its background color,
    ''' depending on SW.
    ''' </summary>
    Private Sub 担当割当_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then
            作成(e)
        Else
            ' Clears the whole client area, so nothing is drawn when SW is False.
            e.Graphics.Clear(BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Draws Label1's text as a large title with a drop shadow. The text depends on which tab is
    ''' selected.
    ''' </summary>
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim mybrush As SolidBrush

        ' Only tabs 0 and 1 get a title. Any other index leaves the painted area as it was.
        If TabControl1.SelectedIndex = 0 Then
            ' Label1.Text is set during painting and then read back as the string to draw.
            Label1.Text = "担 当 割 当"

            Dim myfont = New System.Drawing.Font("MS UI Gothic", 22, FontStyle.Bold)
            Dim sb = New SolidBrush(Color.DarkGray)
            Dim msg = Label1.Text
            mybrush = New SolidBrush(Color.Black)
            ' The gray copy is drawn 4 pixels right and 4 pixels down from the black one, at
            ' (22,31) against (18,27). Drawing it first puts it underneath, so it shows as a
            ' shadow.
            e.Graphics.DrawString(msg, myfont, sb, 22, 31)
            e.Graphics.DrawString(msg, myfont, mybrush, 18, 27)
            ' The font and both brushes are created on every paint and disposed right away, so
            ' each repaint leaves no GDI objects behind.
            mybrush.Dispose()
            sb.Dispose()
            myfont.Dispose()
        End If

        If TabControl1.SelectedIndex = 1 Then
            ' Same drawing as tab 0, with a different title.
            Label1.Text = "担当及びステータス"

            Dim myfont = New System.Drawing.Font("MS UI Gothic", 22, FontStyle.Bold)
            Dim sb = New SolidBrush(Color.DarkGray)
            Dim msg = Label1.Text
            mybrush = New SolidBrush(Color.Black)
            e.Graphics.DrawString(msg, myfont, sb, 22, 31)
            e.Graphics.DrawString(msg, myfont, mybrush, 18, 27)
            mybrush.Dispose()
            sb.Dispose()
            myfont.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Closes this form only.
    ''' </summary>
    Private Sub btn閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Shows the 登録 form through its default instance. This form stays open.
    ''' </summary>
    Private Sub btn戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn戻る.Click
        登録.Show()

    End Sub

End Class
