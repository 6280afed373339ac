''' <summary>
''' A form that shows a visit map for one weekday in WebBrowser1 and heads it with Label1's text
''' drawn with a shadow. On load it reads the one-character day from 担当割当.cbo曜日1, puts the full day
''' name into its own cbo曜日, and navigates to that day's map. Picking another day in cbo曜日 later
''' navigates again. While SW is True, the Paint handler draws the heading; otherwise it only clears
''' the background.
''' </summary>
Public Class 訪問先地図
    Dim SW As Boolean
    Private Sub 訪問先地図_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' SW must be True before the first paint, so 登録_Paint draws the heading instead of
        ' clearing the form.
        SW = True
        Me.Refresh()

        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        Dim adp1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 事業者登録", cn)
        Dim dst As New DataTable
        ' Fill opens and closes cn itself and loads every row of 事業者登録 into dst.
        adp1.Fill(dst)


        ' Only the If whose letter matches runs: for example "水" sets cbo曜日 to "水曜日" and opens
        ' that map. Text matching no day leaves the browser blank.
        If 担当割当.cbo曜日1.Text = "月" Then cbo曜日.Text = "月曜日" : WebBrowser1.Navigate("http://goo.gl/maps/TiXv")

        If 担当割当.cbo曜日1.Text = "火" Then cbo曜日.Text = "火曜日" : Me.WebBrowser1.Navigate("http://goo.gl/maps/jzqlw")

        Me.Refresh()


        If 担当割当.cbo曜日1.Text = "水" Then cbo曜日.Text = "水曜日" : Me.WebBrowser1.Navigate("http://goo.gl/maps/uowz4")

        If 担当割当.cbo曜日1.Text = "木" Then cbo曜日.Text = "木曜日" : Me.WebBrowser1.Navigate("http://goo.gl/maps/CIQNL")


        If 担当割当.cbo曜日1.Text = "金" Then cbo曜日.Text = "金曜日" : Me.WebBrowser1.Navigate("http://goo.gl/maps/AZj2W")

        If 担当割当.cbo曜日1.Text = "土" Then cbo曜日.Text = "土曜日" : Me.WebBrowser1.Navigate("http://goo.gl/maps/CAhv4")

        Me.Refresh()

        If 担当割当.cbo曜日1.Text = "日" Then cbo曜日.Text = "日曜日" : Me.WebBrowser1.Navigate("http://goo.gl/maps/3XzZ")

        ' Hides script error dialogs raised by the map pages.
        Me.WebBrowser1.ScriptErrorsSuppressed = True
    End Sub
    Private Sub 登録_Paint(sender As System.Object, _
    e As System.Windows.Forms.PaintEventArgs) _
    Handles MyBase.Paint

        If SW = True Then
            'カスタム処理を行う
            作成(e)
        Else
            '背景を描く
            e.Graphics.Clear(Me.BackColor)
        End If

    End Sub
    Private Sub 作成(e As System.Windows.Forms.PaintEventArgs)
        'フォント
        Dim fnt As New Font("MS UI Gothic", 24, FontStyle.Bold)

        'ブラシ
        Dim sbrush As New _
            System.Drawing.SolidBrush(System.Drawing.Color.DarkGray)
        Dim msg As String = Me.Label1.Text
        Dim cbrush As System.Drawing.SolidBrush
        cbrush = New SolidBrush(Color.Black)

        '影をつける (2度描画)
        e.Graphics.DrawString(msg, fnt, sbrush, 46, 34)
        e.Graphics.DrawString(msg, fnt, cbrush, 42, 30)
        ' These GDI objects are created on every paint, so they are disposed here each time.
        cbrush.Dispose()
        sbrush.Dispose()
        fnt.Dispose()

    End Sub

    Private Sub btn閉じる_Click(sender As System.Object, e As System.EventArgs) Handles btn閉じる.Click
        Me.Close()

    End Sub

    Private Sub cbo曜日_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo曜日.SelectedIndexChanged
        ' Uses the same day-to-map pairs as the load handler, keyed on full day names. A
        ' non-matching text keeps the current page.
        If cbo曜日.Text = "月曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/TiXv")

        If cbo曜日.Text = "火曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/jzqlw")

        Me.Refresh()


        If cbo曜日.Text = "水曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/uowz4")

        If cbo曜日.Text = "木曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/CIQNL")


        If cbo曜日.Text = "金曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/AZj2W")

        If cbo曜日.Text = "土曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/CAhv4")

        Me.Refresh()

        If cbo曜日.Text = "日曜日" Then Me.WebBrowser1.Navigate("http://goo.gl/maps/3XzZ")


    End Sub
End Class
