' Prints a copy-count chosen by the user from an Excel workbook that must already exist in My
' Documents, choosing the workbook by which of three other forms is visible. For the
' record-and-confirmation form, it first runs an Access query to count the grouped rows, and uses
' that count as the last page to print. Each print path opens the workbook in a new Excel instance
' and prints Sheet1. It then saves and closes the workbook, quits Excel and closes this dialog.
' Option Strict Off is what lets the Object results of CreateObject and Worksheets(...) be
' assigned to the typed Excel fields.
Option Strict Off
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Public Class プリント枚数

    Private xlApp As Excel.Application
    Private xlBook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
    Private strFilename As String
    Private strSheetName As String
    Private N As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' The three visibility checks run one after another. Me.Close does not leave the sub, so a
        ' later block still runs if its form is also visible.
        If 実施記録兼確認書.Visible = True Then   '「実施記録兼確認書」が表示中の場合のみ印刷を実行する

            Dim cn0 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
            Dim strSQL0 As String = "SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, サービス受給者.住所, サービス受給者.連絡先, サービス受給者.利用日月, サービス受給者.利用日火, サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, サービス受給者.利用日日, サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 HAVING 割当表.介護スタッフ = ? And 割当表.実施年月 = ? ORDER BY 割当表.番号"

            '質問を発行
            Dim adpTable As OleDb.OleDbDataAdapter = _
                    New OleDb.OleDbDataAdapter(strSQL0, cn0)
            ' OLE DB binds the ? placeholders by position, not by name, so these two values must
            ' stay in this order: staff first, then month.
            adpTable.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
            adpTable.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)

            'データテーブル新規作成
            Dim dttable As New DataTable

            '作成したデータテーブルにデータをヒットさせる
            adpTable.Fill(dttable)

            ' For staff "A" and month "X", this gives My Documents\実施記録兼確認書(A_X).xlsx. The query
            ' above filters on cbo実施年月0, but the file name uses cbo実施年月1.
            strFilename = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施記録兼確認書(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx" 'エクセルファイル名を取得    
            strSheetName = "Sheet1" 'シート名を指定

            xlApp = CreateObject("Excel.Application") 'エクセルを起動
            '  ワークブック(ファイル)を開く
            xlApp.Workbooks.Open(Filename:=strFilename, UpdateLinks:=0)
            xlApp.Visible = True  'エクセルを表示

            xlBook = xlApp.ActiveWorkbook    'カレントのブックを取得
            xlSheet = xlApp.ActiveWorkbook.Worksheets(strSheetName)    '取得するシートを指定
            ' Val reads the leading number: "3" prints 3 copies and "2部" prints 2. The row count
            ' is the end page, so a query returning 5 rows prints pages 1 to 5.
            If txt部数.Text <> "" Then
                ' ActiveSheet全体を印刷.印刷開始ページ,終了ページ,部数を指定)
                xlSheet.PrintOut(1, dttable.Rows.Count, Val(txt部数.Text))
            Else
                ' Returning here also skips the later form checks for this click.
                MsgBox("印刷部数を入力してください。")
                Exit Sub
            End If

            xlApp.Visible = False    'エクセルを非表示

            'Bookを上書き保存して閉じてエクセルを終了
            xlApp.ActiveWorkbook.Close(True)
            xlApp.Quit()

            xlApp = Nothing    'xlAppにNothingを入れる
            Me.Close()

        End If

        If 実施計画表.Visible = True Then

            ' This path has no query, so every page of Sheet1 is printed.
            strFilename = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施計画表(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx" 'エクセルファイル名を取得    
            strSheetName = "Sheet1" 'シート名を指定

            xlApp = CreateObject("Excel.Application") 'エクセルを起動
            '  ワークブック(ファイル)を開く
            xlApp.Workbooks.Open(Filename:=strFilename, UpdateLinks:=0)
            xlApp.Visible = True  'エクセルを表示

            xlBook = xlApp.ActiveWorkbook    'カレントのブックを取得
            xlSheet = xlApp.ActiveWorkbook.Worksheets(strSheetName)    '取得するシートを指定
            If txt部数.Text <> "" Then
                ' ActiveSheet全体を印刷.部数を指定)
                xlSheet.PrintOut(Copies:=Val(txt部数.Text))
            Else
                MsgBox("印刷部数を入力してください。")
                Exit Sub
            End If
            xlApp.Visible = False    'エクセルを非表示

            'Bookを上書き保存して閉じてエクセルを終了
            xlApp.ActiveWorkbook.Close(True)
            xlApp.Quit()

            xlApp = Nothing    'xlAppにNothingを入れる
            Me.Close()

        End If

        If frm週間シフト表.Visible = True Then

            ' The weekly shift workbook is named by month only, with no staff name.
            strFilename = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx" 'エクセルファイル名を取得    
            strSheetName = "Sheet1" 'シート名を指定

            xlApp = CreateObject("Excel.Application") 'エクセルを起動
            '  ワークブック(ファイル)を開く
            xlApp.Workbooks.Open(Filename:=strFilename, UpdateLinks:=0)
            xlApp.Visible = True  'エクセルを表示

            xlBook = xlApp.ActiveWorkbook    'カレントのブックを取得
            xlSheet = xlApp.ActiveWorkbook.Worksheets(strSheetName)    '取得するシートを指定
            If txt部数.Text <> "" Then
                ' ActiveSheet全体を印刷.部数を指定)
                xlSheet.PrintOut(Copies:=Val(txt部数.Text))
            Else
                MsgBox("印刷部数を入力してください。")
                Exit Sub
            End If
            xlApp.Visible = False    'エクセルを非表示

            'Bookを上書き保存して閉じてエクセルを終了
            xlApp.ActiveWorkbook.Close(True)
            xlApp.Quit()

            xlApp = Nothing    'xlAppにNothingを入れる
            Me.Close()

        End If

    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' DialogResult is set before closing, so the caller reads Cancel.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
