' Shows the recipients assigned to the care staff member and month chosen on 担当割当, one at a time,
' and lays out a day-by-day grid for that month. Load fills the header labels, sets SW so Paint
' draws the title, and builds the weekday columns through 実施計画実績. The four navigation handlers
' each rerun the same parameterized query against cn and pick a row with the shared index i, which
' only they and Load change. Most row changes then pass control to 計画.予定日表示.
Imports System.Data.OleDb

Partial Public Class 実施記録兼確認書
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl月 As System.Windows.Forms.Label
    Friend WithEvents lbl作成日付年 As System.Windows.Forms.Label
    Friend WithEvents lbl宛先 As System.Windows.Forms.Label
    Friend WithEvents LineShape18 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl年 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn印刷プレビュー As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl介護スタッフ As System.Windows.Forms.Label
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Chooses the Paint branch: True draws the title text and False clears the form. Only Load
    ''' sets it, so the title is drawn from the first load onward.
    ''' </summary>
    Private SW As Boolean
    ''' <summary>
    ''' This connection is never opened explicitly. OleDbDataAdapter.Fill opens a closed connection
    ''' for its query and closes it again, so every handler can share this one instance.
    ''' </summary>
    Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
    ''' <summary>
    ''' Index of the displayed row in the query result, kept between clicks. Each handler fetches
    ''' the table again, so i points into a fresh result whose length can differ if the data changed
    ''' in the meantime.
    ''' </summary>
    Dim i As Integer

    Private Sub 実施記録兼確認書_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim da As OleDb.OleDbDataAdapter
        Dim dtb As DataTable
        ' GROUP BY on every selected column merges join rows that are identical in all of them.
        ' HAVING then keeps only the chosen staff member and month. ORDER BY 番号 fixes the row
        ' order that i indexes into.
        da = New OleDbDataAdapter("SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                  & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 " _
                                   & "GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                   & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "HAVING 割当表.介護スタッフ = ?" _
                                   & " And 割当表.実施年月 = ?" _
                                   & " ORDER BY 割当表.番号", cn)
        ' OleDb binds parameters by position, not by name. These two AddWithValue calls must stay
        ' in the same order as the two ? markers: staff first, then month.
        da.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
        ' The query filters on cbo実施年月0, while the displayed year and month and the day grid come
        ' from cbo実施年月1.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)
        dtb = New DataTable
        ' If no row matches, the four labels below keep their text. A DBNull in 氏名 or サービス内容
        ' fails the assignment to Text, since DBNull does not convert to String.
        da.Fill(dtb)

        'テキストボックスに値を表示
        If dtb.Rows.Count > 0 Then
            lbl利用者.Text = dtb.Rows(0).Item("氏名")
            lbl住所.Text = dtb.Rows(0).Item("住所").ToString()
            lbl連絡先.Text = dtb.Rows(0).Item("連絡先").ToString()
            lblサービス内容.Text = dtb.Rows(0).Item("サービス内容")
        End If

        ' The addressee, staff and date labels are set whether or not any row was found.
        lbl宛先.Text = 登録.txt事業所名.Text & "殿"
        lbl介護スタッフ.Text = 担当割当.cbo介護スタッフ.Text
        ' Takes characters 2–3 of the month text as the year and the last two characters as the
        ' month. A text whose characters 2–3 are "21" and that ends in "04" gives lbl年 = 21 and
        ' lbl月 = 04.
        lbl年.Text = Microsoft.VisualBasic.Mid(担当割当.cbo実施年月1.Text, 2, 2)
        lbl月.Text = Microsoft.VisualBasic.Right(担当割当.cbo実施年月1.Text, 2)

        ' Subtracts 1988 from the calendar year, the inverse of the + 1988 in 実施計画実績: 2009 is
        ' shown as 21.
        lbl作成日付年.Text = Date.Now.Year - 1988
        lbl作成日付月.Text = Date.Now.Month
        lbl作成日付日.Text = Date.Now.Day


        ' Starts navigation at row 0 to match the row just shown. SW must be True before Refresh
        ' so that the forced repaint takes the drawing branch.
        i = 0
        SW = True
        Me.Refresh()
        実施計画実績()

    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the title has to be drawn again each time, not just once.
    ''' </summary>
    Private Sub 実施記録兼確認書_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then

            Call 作成(e)

        Else
            'クリア
            e.Graphics.Clear(BackColor)
        End If
    End Sub
    ''' <summary>
    ''' Draws Label1's text twice with the same font: first dark gray, offset 4 pixels right and
    ''' down, then black on top, which leaves a drop shadow. The order matters, because swapping the
    ''' calls would put the gray over the black.
    ''' </summary>
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim fnt As Font
        Dim brush As SolidBrush
        Dim brushO As SolidBrush

        fnt = New Font("MS UI Gothic", 22, FontStyle.Bold)

        'フォント色 または影
        brushO = New SolidBrush(Color.DarkGray)
        brush = New SolidBrush(Color.Black)

        Dim s As String
        s = Label1.Text

        '表示２
        e.Graphics.DrawString(s, fnt, brushO, 294, 34)
        e.Graphics.DrawString(s, fnt, brush, 290, 30)
        ' The font and brushes are created on each paint, so they are disposed here to keep GDI
        ' handles from piling up.
        fnt.Dispose()
        brush.Dispose()
        brushO.Dispose()


    End Sub

    ''' <summary>
    ''' Turns the month text back into a date. Characters 2–3 plus 1988 give the year and the last
    ''' two characters give the month, so "21" with "04" gives 1 April 2009. Text that is not
    ''' numeric in those places makes the conversion throw.
    ''' </summary>
    Private Sub 実施計画実績()
        Dim 月初 As Date = DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Microsoft.VisualBasic.Right(担当割当.cbo実施年月1.Text, 2), 1)
        Dim 日数 As Integer = Date.DaysInMonth(月初.Year, 月初.Month)
        ' Always walks 31 columns and hides the ones past the end of the month. lblWeekDay0–30,
        ' lbl計1–31 and lbl実1–31 must all be direct children of the form, because Controls(name)
        ' returns Nothing otherwise and the property access fails.
        For n As Integer = 0 To 30
            ' DayOfWeek counts Sunday as 0, so adding 1 gives a 1-based position in the
            ' seven-character string. A day that falls on a Wednesday gives 3 + 1 = 4, which picks
            ' 水.
            Controls("lblWeekDay" & n).Text = Mid("日月火水木金土", 月初.AddDays(n).DayOfWeek + 1, 1)
            ' With 日数 = 30, only n = 30 is hidden here, together with lbl計31 and lbl実31.
            Controls("lblWeekDay" & n).Visible = n < 日数
            Controls("lbl計" & n + 1).Visible = n < 日数
            Controls("lbl実" & n + 1).Visible = n < 日数
        Next
        ' The day-number headers 29 to 31 follow the same rule, so a 28-day February hides all
        ' three.
        lbl29.Visible = 日数 >= 29
        lbl30.Visible = 日数 >= 30
        lbl31.Visible = 日数 >= 31
        計画.予定日表示()
    End Sub

    ''' <summary>
    ''' Increments i before checking it, and keeps the new value even when it goes past the last
    ''' row. Clicks past the end therefore add up, and the same number of btnPrevious clicks is
    ''' needed before a row shows again.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim da As OleDb.OleDbDataAdapter
        Dim dtb As DataTable
        da = New OleDbDataAdapter("SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                  & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 " _
                                   & "GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                   & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "HAVING 割当表.介護スタッフ = ?" _
                                   & " And 割当表.実施年月 = ?" _
                                   & " ORDER BY 割当表.番号", cn)
        da.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)
        dtb = New DataTable
        da.Fill(dtb)

        i = i + 1
        ' And evaluates both comparisons, which does no harm here. With an empty table Count - 1
        ' is -1, so no value of i passes.
        If i <= dtb.Rows.Count - 1 And i >= 0 Then
            'テキストボックスに値を表示

            lbl利用者.Text = dtb.Rows(i).Item("氏名")
            lbl住所.Text = dtb.Rows(i).Item("住所").ToString()
            lbl連絡先.Text = dtb.Rows(i).Item("連絡先").ToString()
            ' Here 計画.予定日表示 runs only when a row was shown, unlike in btnFirst and btnLast.
            lblサービス内容.Text = dtb.Rows(i).Item("サービス内容")

            計画.予定日表示()

        End If

    End Sub

    ''' <summary>
    ''' Shows row 0 of a fresh query. If the table is empty, the labels keep their text.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        Dim da As OleDb.OleDbDataAdapter
        Dim dtb As DataTable
        da = New OleDbDataAdapter("SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                  & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 " _
                                   & "GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                   & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "HAVING 割当表.介護スタッフ = ?" _
                                   & " And 割当表.実施年月 = ?" _
                                   & " ORDER BY 割当表.番号", cn)
        da.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)
        dtb = New DataTable
        da.Fill(dtb)

        'テキストボックスに値を表示
        i = 0
        ' i is reset to 0 even when the table is empty, and 計画.予定日表示 runs either way.
        If dtb.Rows.Count > 0 Then
            lbl利用者.Text = dtb.Rows(0).Item("氏名")
            lbl住所.Text = dtb.Rows(0).Item("住所").ToString()
            lbl連絡先.Text = dtb.Rows(0).Item("連絡先").ToString()
            lblサービス内容.Text = dtb.Rows(0).Item("サービス内容")
        End If

        計画.予定日表示()

    End Sub

    ''' <summary>
    ''' Works like btnNext in reverse. It decrements i first and keeps the value when it drops below
    ''' 0, so repeated clicks on row 0 push i negative, and btnNext must count back up before a row
    ''' reappears.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click


        Dim da As OleDb.OleDbDataAdapter
        Dim dtb As DataTable
        da = New OleDbDataAdapter("SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                  & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 " _
                                   & "GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                   & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "HAVING 割当表.介護スタッフ = ?" _
                                   & " And 割当表.実施年月 = ?" _
                                   & " ORDER BY 割当表.番号", cn)
        da.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)
        dtb = New DataTable
        da.Fill(dtb)

        i = i - 1
        ' Row 0 passes because i >= 0 is inclusive, so stepping back from row 1 still shows the
        ' first recipient.
        If i <= dtb.Rows.Count - 1 And i >= 0 Then
            lbl利用者.Text = dtb.Rows(i).Item("氏名")
            lbl住所.Text = dtb.Rows(i).Item("住所").ToString()
            lbl連絡先.Text = dtb.Rows(i).Item("連絡先").ToString()
            lblサービス内容.Text = dtb.Rows(i).Item("サービス内容")

            計画.予定日表示()
        End If
    End Sub

    ''' <summary>
    ''' Shows the row at Count - 1. If the result is empty, the labels keep their text.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim da As OleDb.OleDbDataAdapter
        Dim dtb As DataTable
        da = New OleDbDataAdapter("SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                  & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 " _
                                   & "GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, " _
                                   & "サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, " _
                                   & "サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, " _
                                   & "サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " _
                                   & "HAVING 割当表.介護スタッフ = ?" _
                                   & " And 割当表.実施年月 = ?" _
                                   & " ORDER BY 割当表.番号", cn)
        da.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)
        dtb = New DataTable
        da.Fill(dtb)

        'テキストボックスに値を表示
        i = dtb.Rows.Count - 1
        ' With an empty result i becomes -1, so the next btnNext click brings it to 0.
        If dtb.Rows.Count > 0 Then
            lbl利用者.Text = dtb.Rows(dtb.Rows.Count - 1).Item("氏名")
            lbl住所.Text = dtb.Rows(dtb.Rows.Count - 1).Item("住所").ToString()
            lbl連絡先.Text = dtb.Rows(dtb.Rows.Count - 1).Item("連絡先").ToString()
            lblサービス内容.Text = dtb.Rows(dtb.Rows.Count - 1).Item("サービス内容")
        End If

        計画.予定日表示()

    End Sub

End Class
