''' <summary>
''' Shows, in 登録.DataGridView1, the rows of the 介護給付費単位数サービスコード table in a Jet (Access .mdb)
''' database whose サービスコード begins with the two-digit prefix tied to the care type chosen in
''' 登録.cbo介護の種類. The combo text is compared with ten fixed names in turn, and a match builds a Like
''' query, fills a new DataTable through an OleDbDataAdapter and binds it to the grid. The blocks
''' are separate Ifs, but the names are distinct, so at most one runs.
''' </summary>
Module 介護の種類
    ''' <summary>
    ''' Reads the combo text at call time, so it must run after the selection changes; text matching
    ''' none of the ten names leaves the grid's current data source as it was.
    ''' </summary>
    Public Sub サービスコード表示()
        ' データベース参照
        Const DBPath As String = "C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
        ' The connection is never opened here because DbDataAdapter.Fill opens a closed connection
        ' itself and closes it again when done.
        Dim DBConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DBPath)
        ' データベース処理　IF処理　Like演算子使用
        If 登録.cbo介護の種類.Text = "訪問介護" Then
            ' Jet's Like uses * as the multi-character wildcard, so '11*' matches every code that
            ' starts with 11.
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '11*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            ' An empty match gives an empty grid, while a missing file or table makes Fill throw,
            ' with nothing here to catch it.
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        ' Each later block differs only in name and prefix; for example, 訪問入浴介護 selects codes
        ' starting with 12. Prefixes need not be consecutive, as 71 and 73 show.
        If 登録.cbo介護の種類.Text = "訪問入浴介護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '12*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "訪問看護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '13*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "訪問リハビリテーション" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '14*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "介護予防訪問介護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '61*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "介護予防訪問入浴介護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '62*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "介護予防訪問看護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '63*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "介護予防訪問リハビリテーション" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '64*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        If 登録.cbo介護の種類.Text = "夜間対応型訪問介護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '71*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If
        ' Adding a care type means adding another block like this one with its own name and
        ' prefix.
        If 登録.cbo介護の種類.Text = "小規模多機能型居宅介護" Then
            Dim DBAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE " & "サービスコード Like '73*'", DBConnection)
            Dim DBDataTable As New System.Data.DataTable
            DBAdapter.Fill(DBDataTable)
            登録.DataGridView1.DataSource = DBDataTable
        End If

    End Sub

End Module
