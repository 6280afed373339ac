' Generates a monthly record-and-confirmation workbook for the care staff member selected on 担当割当.
' It deletes any earlier output file in My Documents, opens the Excel template, and asks the
' Access database which service recipients are assigned to that staff member and month. For each
' recipient row it fills a 57-row block of the first worksheet: name, address, contact, service
' content, staff name, a Heisei-year title, and a 31-column weekday header starting from the
' weekday of day 1. It then puts ○ under every date whose weekday matches one of that recipient's
' 割当表 rows. The workbook is saved as an .xlsx named from the staff and month texts, and the COM
' references are passed to MRComObject from sheet up to application.
Imports Microsoft.Office.Interop

Partial Module 帳票作成

	''' <summary>
	''' Takes no parameters; all input comes from the form controls 担当割当.cbo介護スタッフ, cbo実施年月0,
	''' cbo実施年月1 and 登録.txt事業所名.
	''' </summary>
	Sub 実施記録兼確認書()
		' From here on any runtime error skips to the next statement instead of stopping the
		' routine, so later steps run even when an earlier one failed.
		On Error Resume Next

		' The output path is built from the staff text and the cbo実施年月1 text, and the same
		' expression is used by SaveAs at the end, so both must stay identical.
		If Dir(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施記録兼確認書(" & _
			  担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx") <> "" Then
			' An existing file of the same name is removed beforehand so the later SaveAs writes a
			' new file under that name.
			Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施記録兼確認書(" & _
			 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx")
		End If

		'-----エクセルシートへの書き込み----------
		Dim excelnsobj As New Excel.Application
		' Each intermediate COM object (Workbooks, Workbook, Sheets, Worksheet) is kept in its own
		' variable so it can be handed to MRComObject individually at the end.
		Dim excelbooksobj As Excel.Workbooks = excelnsobj.Workbooks
		Dim excelreadbookobj As Excel.Workbook
		Dim pth As String
		' Fixed template location; the filled workbook is never saved back here but under My
		' Documents.
		pth = "C:\わりあてーる体験版\実施記録兼確認書.xltx"

		excelreadbookobj = excelbooksobj.Open(pth)

		Dim ws As Excel.Sheets = excelreadbookobj.Worksheets
		' Every cell write below goes to this first worksheet; all recipients share it, each in
		' its own 57-row block.
		Dim w As Excel.Worksheet = ws(1)

		' Excel stays hidden while the sheet is filled; the user sees only the saved file.
		excelnsobj.Visible = False

		'----データベース----
		Dim db As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\" & "わりあてーる体験版_H21FY_" & ".mdb")
		' The connection stays open for the main query, the month-end query and the per-recipient
		' queries inside the loop.
		db.Open()


		' The join links a recipient's 整理番号 to 割当表.番号, and grouping by every selected column
		' collapses duplicate combinations, giving one row per distinct recipient/staff/month
		' combination. HAVING keeps only the chosen staff and month.
		Dim cmd As New OleDb.OleDbDataAdapter("SELECT 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, サービス受給者.住所, サービス受給者.連絡先, " & _
		 "サービス受給者.利用日月, サービス受給者.利用日火, サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, サービス受給者.利用日日, " & _
		 "サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " & _
		  "FROM サービス受給者 INNER JOIN 割当表 ON サービス受給者.整理番号 = 割当表.番号 " & _
		  "GROUP BY 割当表.番号, サービス受給者.氏名, サービス受給者.サービス内容, サービス受給者.郵便番号, サービス受給者.住所, サービス受給者.連絡先, " & _
		  "サービス受給者.利用日月, サービス受給者.利用日火, サービス受給者.利用日水, サービス受給者.利用日木, サービス受給者.利用日金, サービス受給者.利用日土, サービス受給者.利用日日, " & _
		  "サービス受給者.サービス事業者, 割当表.介護スタッフ, 割当表.実施年月 " & _
		 "HAVING 割当表.介護スタッフ = ? And " & "割当表.実施年月 = ? ORDER BY 割当表.番号", db)
		' OleDb binds ? placeholders by position, not by name, so these two AddWithValue calls
		' must stay in the same order as the ? marks (staff first, then month).
		cmd.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
		' The month filter uses the text of cbo実施年月0, while the calendar, title and file name
		' below use cbo実施年月1.
		cmd.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月0.Text)
		Dim dt As New DataTable
		' Each row of dt becomes one 57-row block on the sheet. With no rows the loop never runs
		' and the template content is saved as is.
		cmd.Fill(dt)

		Dim Data3 As Date
		' Characters 2–3 of cbo実施年月1 are a Heisei year and the last two are the month; e.g. a text
		' "H21/04" gives 21 + 1988 = 2009 and month 04, so Data3 = 2009-04-01.
		Data3 = DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Right(担当割当.cbo実施年月1.Text, 2), 1)

		' Adds one month to Data3, builds day 1 of that month and steps back one day, giving the
		' last date of Data3's month. For 2009-04-01 that is 2009/05/01 minus one day =
		' 2009/04/30. Data3 is placed into the SQL text in its default string form.
		Dim cmd5 As New OleDb.OleDbDataAdapter("SELECT DATEADD(day,-1,CONVERT(date,CONVERT(varchar,YEAR(DATEADD(month,1,'" & Data3 & "')))+'/'+CONVERT(varchar,month(DATEADD(month,1,'" & Data3 & "')))+'/01'))", db)
		Dim dt5 As New DataTable
		cmd5.Fill(dt5)

		With w
			Dim kai As Integer
			For kai = 0 To dt.Rows.Count - 1

				'28日のセルの非表示（1行目）
				If Right(dt5.Rows(0)(0), 2) = 28 Then
					.Cells(23, 32) = ""
					.Cells(23, 33) = ""
					.Cells(23, 34) = ""
					.Cells(24 + 57 * kai, 32) = ""
					.Cells(24 + 57 * kai, 33) = ""
					.Cells(24 + 57 * kai, 34) = ""
				End If

				'29日のセルの非表示（1行目）
				If Right(dt5.Rows(0)(0), 2) = 29 Then
					.Cells(23, 33) = ""
					.Cells(23, 34) = ""
					.Cells(24 + 57 * kai, 33) = ""
					.Cells(24 + 57 * kai, 34) = ""
				End If

				'30日のセルの非表示（1行目）
				If Right(dt5.Rows(0)(0), 2) = 30 Then
					.Cells(23, 35) = ""
					.Cells(24 + 57 * kai, 35) = ""
				End If

				' Weekday with Sunday = 1 gives the weekday of day 1 of the month, and exactly one
				' of the seven branches matches it. Each branch writes 31 consecutive weekday
				' names in columns 5–35 of the block's header row (24 + 57·kai), so day d sits in
				' column 4 + d. E.g. 2009-04-01 is a Wednesday, Weekday = 4, and the branch
				' starting with 水 in column 5 runs.
				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 1 Then
					.Cells(24 + 57 * kai, 5) = "日"
					.Cells(24 + 57 * kai, 5).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 6) = "月"
					.Cells(24 + 57 * kai, 7) = "火"
					.Cells(24 + 57 * kai, 8) = "水"
					.Cells(24 + 57 * kai, 9) = "木"
					.Cells(24 + 57 * kai, 10) = "金"
					.Cells(24 + 57 * kai, 11) = "土"
					.Cells(24 + 57 * kai, 11).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 12) = "日"
					.Cells(24 + 57 * kai, 12).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 13) = "月"
					.Cells(24 + 57 * kai, 14) = "火"
					.Cells(24 + 57 * kai, 15) = "水"
					.Cells(24 + 57 * kai, 16) = "木"
					.Cells(24 + 57 * kai, 17) = "金"
					.Cells(24 + 57 * kai, 18) = "土"
					.Cells(24 + 57 * kai, 18).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 19) = "日"
					.Cells(24 + 57 * kai, 19).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 20) = "月"
					.Cells(24 + 57 * kai, 21) = "火"
					.Cells(24 + 57 * kai, 22) = "水"
					.Cells(24 + 57 * kai, 23) = "木"
					.Cells(24 + 57 * kai, 24) = "金"
					.Cells(24 + 57 * kai, 25) = "土"
					.Cells(24 + 57 * kai, 25).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 26) = "日"
					.Cells(24 + 57 * kai, 26).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 27) = "月"
					.Cells(24 + 57 * kai, 28) = "火"
					.Cells(24 + 57 * kai, 29) = "水"
					.Cells(24 + 57 * kai, 30) = "木"
					.Cells(24 + 57 * kai, 31) = "金"
					.Cells(24 + 57 * kai, 32) = "土"
					.Cells(24 + 57 * kai, 32).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 33) = "日"
					.Cells(24 + 57 * kai, 33).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 34) = "月"
					.Cells(24 + 57 * kai, 35) = "火"
				End If

				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 2 Then
					.Cells(24 + 57 * kai, 5) = "月"
					.Cells(24 + 57 * kai, 6) = "火"
					.Cells(24 + 57 * kai, 7) = "水"
					.Cells(24 + 57 * kai, 8) = "木"
					.Cells(24 + 57 * kai, 9) = "金"
					.Cells(24 + 57 * kai, 10) = "土"
					.Cells(24 + 57 * kai, 10).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 11) = "日"
					.Cells(24 + 57 * kai, 11).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 12) = "月"
					.Cells(24 + 57 * kai, 13) = "火"
					.Cells(24 + 57 * kai, 14) = "水"
					.Cells(24 + 57 * kai, 15) = "木"
					.Cells(24 + 57 * kai, 16) = "金"
					.Cells(24 + 57 * kai, 17) = "土"
					.Cells(24 + 57 * kai, 17).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 18) = "日"
					.Cells(24 + 57 * kai, 18).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 19) = "月"
					.Cells(24 + 57 * kai, 20) = "火"
					.Cells(24 + 57 * kai, 21) = "水"
					.Cells(24 + 57 * kai, 22) = "木"
					.Cells(24 + 57 * kai, 23) = "金"
					.Cells(24 + 57 * kai, 24) = "土"
					.Cells(24 + 57 * kai, 24).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 25) = "日"
					.Cells(24 + 57 * kai, 25).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 26) = "月"
					.Cells(24 + 57 * kai, 27) = "火"
					.Cells(24 + 57 * kai, 28) = "水"
					.Cells(24 + 57 * kai, 29) = "木"
					.Cells(24 + 57 * kai, 30) = "金"
					.Cells(24 + 57 * kai, 31) = "土"
					.Cells(24 + 57 * kai, 31).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 32) = "日"
					.Cells(24 + 57 * kai, 32).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 33) = "月"
					.Cells(24 + 57 * kai, 34) = "火"
					.Cells(24 + 57 * kai, 35) = "水"
				End If

				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 3 Then
					.Cells(24 + 57 * kai, 5) = "火"
					.Cells(24 + 57 * kai, 6) = "水"
					.Cells(24 + 57 * kai, 7) = "木"
					.Cells(24 + 57 * kai, 8) = "金"
					.Cells(24 + 57 * kai, 9) = "土"
					.Cells(24 + 57 * kai, 9).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 10) = "日"
					.Cells(24 + 57 * kai, 10).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 11) = "月"
					.Cells(24 + 57 * kai, 12) = "火"
					.Cells(24 + 57 * kai, 13) = "水"
					.Cells(24 + 57 * kai, 14) = "木"
					.Cells(24 + 57 * kai, 15) = "金"
					.Cells(24 + 57 * kai, 16) = "土"
					.Cells(24 + 57 * kai, 16).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 17) = "日"
					.Cells(24 + 57 * kai, 17).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 18) = "月"
					.Cells(24 + 57 * kai, 19) = "火"
					.Cells(24 + 57 * kai, 20) = "水"
					.Cells(24 + 57 * kai, 21) = "木"
					.Cells(24 + 57 * kai, 22) = "金"
					.Cells(24 + 57 * kai, 23) = "土"
					.Cells(24 + 57 * kai, 23).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 24) = "日"
					.Cells(24 + 57 * kai, 24).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 25) = "月"
					.Cells(24 + 57 * kai, 26) = "火"
					.Cells(24 + 57 * kai, 27) = "水"
					.Cells(24 + 57 * kai, 28) = "木"
					.Cells(24 + 57 * kai, 29) = "金"
					.Cells(24 + 57 * kai, 30) = "土"
					.Cells(24 + 57 * kai, 30).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 31) = "日"
					.Cells(24 + 57 * kai, 31).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 32) = "月"
					.Cells(24 + 57 * kai, 33) = "火"
					.Cells(24 + 57 * kai, 34) = "水"
					.Cells(24 + 57 * kai, 35) = "木"
				End If

				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 4 Then
					.Cells(24 + 57 * kai, 5) = "水"
					.Cells(24 + 57 * kai, 6) = "木"
					.Cells(24 + 57 * kai, 7) = "金"
					.Cells(24 + 57 * kai, 8) = "土"
					.Cells(24 + 57 * kai, 8).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 9) = "日"
					.Cells(24 + 57 * kai, 9).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 10) = "月"
					.Cells(24 + 57 * kai, 11) = "火"
					.Cells(24 + 57 * kai, 12) = "水"
					.Cells(24 + 57 * kai, 13) = "木"
					.Cells(24 + 57 * kai, 14) = "金"
					.Cells(24 + 57 * kai, 15) = "土"
					.Cells(24 + 57 * kai, 15).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 16) = "日"
					.Cells(24 + 57 * kai, 16).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 17) = "月"
					.Cells(24 + 57 * kai, 18) = "火"
					.Cells(24 + 57 * kai, 19) = "水"
					.Cells(24 + 57 * kai, 20) = "木"
					.Cells(24 + 57 * kai, 21) = "金"
					.Cells(24 + 57 * kai, 22) = "土"
					.Cells(24 + 57 * kai, 22).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 23) = "日"
					.Cells(24 + 57 * kai, 23).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 24) = "月"
					.Cells(24 + 57 * kai, 25) = "火"
					.Cells(24 + 57 * kai, 26) = "水"
					.Cells(24 + 57 * kai, 27) = "木"
					.Cells(24 + 57 * kai, 28) = "金"
					.Cells(24 + 57 * kai, 29) = "土"
					.Cells(24 + 57 * kai, 29).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 30) = "日"
					.Cells(24 + 57 * kai, 30).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 31) = "月"
					.Cells(24 + 57 * kai, 32) = "火"
					.Cells(24 + 57 * kai, 33) = "水"
					.Cells(24 + 57 * kai, 34) = "木"
					.Cells(24 + 57 * kai, 35) = "金"
				End If

				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 5 Then
					.Cells(24 + 57 * kai, 5) = "木"
					.Cells(24 + 57 * kai, 6) = "金"
					.Cells(24 + 57 * kai, 7) = "土"
					.Cells(24 + 57 * kai, 7).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 8) = "日"
					.Cells(24 + 57 * kai, 8).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 9) = "月"
					.Cells(24 + 57 * kai, 10) = "火"
					.Cells(24 + 57 * kai, 11) = "水"
					.Cells(24 + 57 * kai, 12) = "木"
					.Cells(24 + 57 * kai, 13) = "金"
					.Cells(24 + 57 * kai, 14) = "土"
					.Cells(24 + 57 * kai, 14).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 15) = "日"
					.Cells(24 + 57 * kai, 15).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 16) = "月"
					.Cells(24 + 57 * kai, 17) = "火"
					.Cells(24 + 57 * kai, 18) = "水"
					.Cells(24 + 57 * kai, 19) = "木"
					.Cells(24 + 57 * kai, 20) = "金"
					.Cells(24 + 57 * kai, 21) = "土"
					.Cells(24 + 57 * kai, 21).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 22) = "日"
					.Cells(24 + 57 * kai, 22).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 23) = "月"
					.Cells(24 + 57 * kai, 24) = "火"
					.Cells(24 + 57 * kai, 25) = "水"
					.Cells(24 + 57 * kai, 26) = "木"
					.Cells(24 + 57 * kai, 27) = "金"
					.Cells(24 + 57 * kai, 28) = "土"
					.Cells(24 + 57 * kai, 28).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 29) = "日"
					.Cells(24 + 57 * kai, 29).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 30) = "月"
					.Cells(24 + 57 * kai, 31) = "火"
					.Cells(24 + 57 * kai, 32) = "水"
					.Cells(24 + 57 * kai, 33) = "木"
					.Cells(24 + 57 * kai, 34) = "金"
					.Cells(24 + 57 * kai, 35) = "土"
					.Cells(24 + 57 * kai, 35).Font.ColorIndex = 11 '文字色を青色にする
				End If

				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 6 Then
					.Cells(24 + 57 * kai, 5) = "金"
					.Cells(24 + 57 * kai, 6) = "土"
					.Cells(24 + 57 * kai, 6).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 7) = "日"
					.Cells(24 + 57 * kai, 7).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 8) = "月"
					.Cells(24 + 57 * kai, 9) = "火"
					.Cells(24 + 57 * kai, 10) = "水"
					.Cells(24 + 57 * kai, 11) = "木"
					.Cells(24 + 57 * kai, 12) = "金"
					.Cells(24 + 57 * kai, 13) = "土"
					.Cells(24 + 57 * kai, 13).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 14) = "日"
					.Cells(24 + 57 * kai, 14).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 15) = "月"
					.Cells(24 + 57 * kai, 16) = "火"
					.Cells(24 + 57 * kai, 17) = "水"
					.Cells(24 + 57 * kai, 18) = "木"
					.Cells(24 + 57 * kai, 19) = "金"
					.Cells(24 + 57 * kai, 20) = "土"
					.Cells(24 + 57 * kai, 20).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 21) = "日"
					.Cells(24 + 57 * kai, 21).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 22) = "月"
					.Cells(24 + 57 * kai, 23) = "火"
					.Cells(24 + 57 * kai, 24) = "水"
					.Cells(24 + 57 * kai, 25) = "木"
					.Cells(24 + 57 * kai, 26) = "金"
					.Cells(24 + 57 * kai, 27) = "土"
					.Cells(24 + 57 * kai, 27).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 28) = "日"
					.Cells(24 + 57 * kai, 28).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 29) = "月"
					.Cells(24 + 57 * kai, 30) = "火"
					.Cells(24 + 57 * kai, 31) = "水"
					.Cells(24 + 57 * kai, 32) = "木"
					.Cells(24 + 57 * kai, 33) = "金"
					.Cells(24 + 57 * kai, 34) = "土"
					.Cells(24 + 57 * kai, 34).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 35) = "日"
					.Cells(24 + 57 * kai, 35).Font.ColorIndex = 3 '文字色を赤色にする
				End If

				If Weekday(DateSerial(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988, Mid(担当割当.cbo実施年月1.Text, 5, 2), 1), FirstDayOfWeek.Sunday) = 7 Then
					.Cells(24 + 57 * kai, 5) = "土"
					.Cells(24 + 57 * kai, 5).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 6) = "日"
					.Cells(24 + 57 * kai, 6).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 7) = "月"
					.Cells(24 + 57 * kai, 8) = "火"
					.Cells(24 + 57 * kai, 9) = "水"
					.Cells(24 + 57 * kai, 10) = "木"
					.Cells(24 + 57 * kai, 11) = "金"
					.Cells(24 + 57 * kai, 12) = "土"
					.Cells(24 + 57 * kai, 12).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 13) = "日"
					.Cells(24 + 57 * kai, 13).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 14) = "月"
					.Cells(24 + 57 * kai, 15) = "火"
					.Cells(24 + 57 * kai, 16) = "水"
					.Cells(24 + 57 * kai, 17) = "木"
					.Cells(24 + 57 * kai, 18) = "金"
					.Cells(24 + 57 * kai, 19) = "土"
					.Cells(24 + 57 * kai, 19).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 20) = "日"
					.Cells(24 + 57 * kai, 20).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 21) = "月"
					.Cells(24 + 57 * kai, 22) = "火"
					.Cells(24 + 57 * kai, 23) = "水"
					.Cells(24 + 57 * kai, 24) = "木"
					.Cells(24 + 57 * kai, 25) = "金"
					.Cells(24 + 57 * kai, 26) = "土"
					.Cells(24 + 57 * kai, 26).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 27) = "日"
					.Cells(24 + 57 * kai, 27).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 28) = "月"
					.Cells(24 + 57 * kai, 29) = "火"
					.Cells(24 + 57 * kai, 30) = "水"
					.Cells(24 + 57 * kai, 31) = "木"
					.Cells(24 + 57 * kai, 32) = "金"
					.Cells(24 + 57 * kai, 33) = "土"
					.Cells(24 + 57 * kai, 33).Font.ColorIndex = 11 '文字色を青色にする
					.Cells(24 + 57 * kai, 34) = "日"
					.Cells(24 + 57 * kai, 34).Font.ColorIndex = 3 '文字色を赤色にする
					.Cells(24 + 57 * kai, 35) = "月"
				End If

				' Blanks the header for day numbers beyond the month: if the returned Day is n,
				' columns 5 + n through 35 are cleared, e.g. n = 30 clears only column 35 (day
				' 31). This must run after the weekday header and before the ○ loop, so that days
				' past month end have an empty header and never receive a mark.
				For idx As Integer = GetLastDay(Data3.Year, Data3.Month).Day To 30
					.Cells(24 + 57 * kai, 5 + idx) = ""
				Next

				'利用者名
				.Cells(9 + 57 * kai, 6) = dt.Rows(kai)("氏名")
				'住所
				.Cells(12 + 57 * kai, 6) = dt.Rows(kai)("住所")
				'連絡先
				.Cells(15 + 57 * kai, 6) = dt.Rows(kai)("連絡先")
				'サービス内容
				.Cells(18 + 57 * kai, 6) = dt.Rows(kai)("サービス内容")


				'事業者名
				.Cells(5 + 57 * kai, 29) = 担当割当.cbo介護スタッフ.Text

				' Title text reuses the same character positions as Data3: characters 2–3 as the
				' Heisei year and the last two characters as the month.
				.Cells(7 + 57 * kai, 30) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月分"

				'',※冠称設定　毎年設定で次行
				''■割り当て表シートデータ読出し
				.Cells(4 + 57 * kai, 1) = 登録.txt事業所名.Text & " 殿"

				' Fetches all 割当表 rows for this recipient's name and the selected staff member.
				' Each row's 利用日 holds one weekday name, so a recipient served on several weekdays
				' has several rows.
				Dim cmd2 As New OleDb.OleDbDataAdapter("SELECT * FROM 割当表 WHERE 利用者 = ? And " & _
				 "介護スタッフ = ?", db)
				' Positional parameters again: 利用者 first, 介護スタッフ second, matching the ? order.
				cmd2.SelectCommand.Parameters.AddWithValue("@利用者", dt.Rows(kai)("氏名").ToString)
				cmd2.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 担当割当.cbo介護スタッフ.Text)
				Dim dt2 As New DataTable
				cmd2.Fill(dt2)

				Dim idx2 As Integer
				Dim idx3 As Integer

				' For every assignment row and each of the 31 day columns, the header text read
				' back from the sheet is compared with 利用日. A match puts ○ in the row directly
				' below (25 + 57·kai), so every date falling on an assigned weekday is marked.
				For idx2 = 0 To dt2.Rows.Count - 1
					For idx3 = 0 To 30
						' .Text returns the cell's displayed text, so cleared columns (empty
						' header) match none of the seven weekday names.
						If dt2.Rows(idx2)("利用日").ToString = "月" And .Cells(24 + 57 * kai, 5 + idx3).Text = "月" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If

						If dt2.Rows(idx2)("利用日").ToString = "火" And .Cells(24 + 57 * kai, 5 + idx3).Text = "火" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If

						If dt2.Rows(idx2)("利用日").ToString = "水" And .Cells(24 + 57 * kai, 5 + idx3).Text = "水" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If

						If dt2.Rows(idx2)("利用日").ToString = "木" And .Cells(24 + 57 * kai, 5 + idx3).Text = "木" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If

						If dt2.Rows(idx2)("利用日").ToString = "金" And .Cells(24 + 57 * kai, 5 + idx3).Text = "金" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If

						If dt2.Rows(idx2)("利用日").ToString = "土" And .Cells(24 + 57 * kai, 5 + idx3).Text = "土" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If

						If dt2.Rows(idx2)("利用日").ToString = "日" And .Cells(24 + 57 * kai, 5 + idx3).Text = "日" Then
							.Cells(25 + 57 * kai, 5 + idx3) = "○"
						End If
					Next
				Next

				' Looks up サービス受給者 by the name in the first result row (dt.Rows(0)), not the
				' current kai row, and fills dt3 on every pass.
				Dim cmd3 As New OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 WHERE 氏名 = ?", db)
				cmd3.SelectCommand.Parameters.AddWithValue("@氏名", dt.Rows(0)("氏名").ToString)
				Dim dt3 As New DataTable
				cmd3.Fill(dt3)

				担当割当.ToolStripProgressBar1.Value = 20 * kai

			Next kai

		End With

		' Alerts are suppressed around SaveAs and Close so Excel does not stop on a prompt while
		' hidden, and are switched back on afterwards.
		excelnsobj.DisplayAlerts = False
		' In this newly created Excel instance the active workbook is the one opened from the
		' template above.
		Dim myBook As Excel.Workbook = excelnsobj.ActiveWorkbook
		' Saved under the same path that was checked and deleted at the start, with an .xlsx name
		' built from staff and cbo実施年月1 texts.
		myBook.SaveAs(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施記録兼確認書(" & _
			  担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx")
		excelnsobj.ActiveWorkbook.Close(True)
		excelnsobj.DisplayAlerts = True

		' References are handed to MRComObject from the innermost object (worksheet) outward to
		' the application. Quit is called before the application reference itself is passed.
		MRComObject(w, False)
		MRComObject(ws, False)
		'クローズ
		excelreadbookobj.Close(False)
		MRComObject(excelreadbookobj, False)

		MRComObject(excelbooksobj, False)

		'エクセル終了
		excelnsobj.Quit()

		MRComObject(excelnsobj, False)

	End Sub
End Module
