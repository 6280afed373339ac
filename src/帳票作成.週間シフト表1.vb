' Builds a weekly shift sheet in Excel from an Access database, with one row for each staff member
' on each weekday they work. Staff flagged for each weekday in サービス実施者 fill consecutive blocks
' from row 5, Monday first and Sunday last. Each row gets a name and working hours, and each block
' gets a merged weekday label, so each block starts after the sum of the earlier days' counts.
' Unused template rows are then deleted, the daily counts are stored in row 4 and row sizes are
' chosen. Half-hour slots are coloured from 割当表 for the Monday to Wednesday blocks only. Rows are
' matched on staff name, weekday and the month text in 担当割当.cbo実施年月1, which also names the saved
' file.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel
Partial Module 帳票作成
    ''' <summary>
    ''' N holds the hour of the assignment row being coloured in the slot loops. For example, a
    ''' start of 13:30 sets N to 13. The For N loops that write names and hours declare their own N,
    ''' which hides this field only inside those loops.
    ''' </summary>
    Private N, N1, N2, N3, N4, N5, N6, N7 As Integer

    ''' <summary>
    ''' The blocks must be written in weekday order, because each block's first row adds up the
    ''' counts of all earlier days. The colouring loops walk dt月, dt火 and dt水 a second time, so each
    ''' staff member's slots land on the row their name was written to, in the row order the adapter
    ''' returned.
    ''' </summary>
    Sub 週間シフト作成1()
        ' Every failing statement below is passed over and the next one runs. A missing template,
        ' a null time or a staff member with no rows leaves cells unset, and the method still
        ' reaches the save and the cleanup. Only a failed save is reported.
        On Error Resume Next

        ' The output name is built from the combo's month text as it stands at this point. An
        ' existing file of that name is removed first, so the SaveAs at the end writes a new file
        ' rather than meeting an old one.
        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx") Then
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx")
        End If

        Dim cnn As OleDbConnection
        ' A new Excel instance is started for this run only and is quit at the end of the method.
        ' ActiveWorkbook later refers to the one workbook opened in it here.
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlBooks As Excel.Workbooks
        Dim xlBook As Excel.Workbook
        Dim TempFilePath As String
        Dim xlSheets As Excel.Sheets
        Dim xlSheet As Excel.Worksheet
        xlBooks = xlApp.Workbooks
        TempFilePath = "C:\わりあてーる体験版\週間シフト表.xltx"
        ' The template file itself is opened, and the filled sheet is written elsewhere by SaveAs.
        ' The code below expects its first sheet to hold data from row 5, names in column 3,
        ' working hours in column 57 and slot columns between them, with rows prepared down to 58.
        xlBook = xlBooks.Open(TempFilePath)
        xlSheets = xlBook.Worksheets
        xlSheet = xlSheets.Item(1)
        xlApp.Visible = False
        ' The Jet 4.0 OLE DB provider reads the .mdb file and is available only to 32-bit
        ' processes. This one connection serves every query below and is closed after the sheet is
        ' filled.
        cnn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        cnn.Open()

        With xlSheet

            ' Each weekday has its own Boolean column in サービス実施者, so a staff member flagged on
            ' several days appears in several blocks. No ORDER BY is given, so the row order is
            ' whatever the provider returns, and the Monday colouring loop relies on dt月 keeping
            ' that order.
            Dim da月 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日月=True", cnn)
            Dim dt月 As DataTable = New DataTable
            da月.Fill(dt月)

            Dim サービス実施者数月 As Integer
            サービス実施者数月 = dt月.Rows.Count()

            For N As Integer = 0 To dt月.Rows.Count - 1
                ' Monday rows start at row 5, so staff index N lands on row 5 + N. Column 3 holds
                ' the name that the colouring query later matches against 介護スタッフ.
                .Cells(5 + N, 3) = dt月.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt月.Rows.Count - 1
                ' Column 57 shows the working hours as start ～ end in the current culture's short
                ' time format, for example 9:00 ～ 17:30.
                .Cells(5 + N, 57) = CDate(dt月.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt月.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            ' The Excel instance was started here and holds only this workbook, so Worksheets(1)
            ' is the same sheet as xlSheet. The day label spans columns 1 and 2 of the block, and
            ' the bottom border separates it from the next day. A day with no staff has no rows, so
            ' it gets no label.
            If サービス実施者数月 > 0 Then
            xlApp.Worksheets(1).Range(.Cells(5, 1), .Cells(5 + サービス実施者数月 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5, 1), .Cells(5 + サービス実施者数月 - 1, 2)).FormulaR1C1 = "月"
            xlApp.Worksheets(1).Range(.Cells(5, 1), .Cells(5 + サービス実施者数月 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            ' Tuesday's block begins directly after Monday's. With 3 Monday staff, Tuesday rows
            ' start at row 8.
            Dim da火 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日火=True", cnn)
            Dim dt火 As DataTable = New DataTable
            da火.Fill(dt火)

            Dim サービス実施者数火 As Integer
            サービス実施者数火 = dt火.Rows.Count()

            For N As Integer = 0 To dt火.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + N, 3) = dt火.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt火.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + N, 57) = CDate(dt火.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt火.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            If サービス実施者数火 > 0 Then
            ' With 3 Monday and 2 Tuesday staff, this label merges columns 1 and 2 of rows 8 and
            ' 9.
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 - 1, 2)).FormulaR1C1 = "火"
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            Dim da水 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日水=True", cnn)
            Dim dt水 As DataTable = New DataTable
            da水.Fill(dt水)

            Dim サービス実施者数水 As Integer
            サービス実施者数水 = dt水.Rows.Count()

            For N As Integer = 0 To dt水.Rows.Count - 1
                ' Wednesday rows are offset by the Monday and Tuesday counts together. For
                ' example, counts of 3 and 2 give a first Wednesday row of 10.
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + N, 3) = dt水.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt水.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + N, 57) = CDate(dt水.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt水.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            If サービス実施者数水 > 0 Then
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 - 1, 2)).FormulaR1C1 = "水"
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            Dim da木 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 実施年月=? And 利用日='木'", cnn)
            da木.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
            Dim dt木 As DataTable = New DataTable
            da木.Fill(dt木)

            Dim サービス実施者数木 As Integer '木曜出勤のサービス実施者数
            Dim da木曜出勤 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日木=True", cnn)
            Dim dt木曜出勤 As DataTable = New DataTable
            da木曜出勤.Fill(dt木曜出勤)
            サービス実施者数木 = dt木曜出勤.Rows.Count

            For N As Integer = 0 To dt木曜出勤.Rows.Count - 1
                ' Thursday's block size comes from the staff flagged 出勤日木, and its rows follow the
                ' Monday to Wednesday blocks. Counts of 3, 2 and 4 put the first Thursday name on
                ' row 14.
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + N, 3) = dt木曜出勤.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt木曜出勤.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + N, 57) = CDate(dt木曜出勤.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt木曜出勤.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            If サービス実施者数木 > 0 Then
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 - 1, 2)).FormulaR1C1 = "木"
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            Dim da金 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 実施年月=? And 利用日='金'", cnn)
            da金.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
            Dim dt金 As DataTable = New DataTable
            da金.Fill(dt金)

            Dim サービス実施者数金 As Integer '金曜出勤のサービス実施者数
            Dim da金曜出勤 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日金=True", cnn)
            Dim dt金曜出勤 As DataTable = New DataTable
            da金曜出勤.Fill(dt金曜出勤)
            サービス実施者数金 = dt金曜出勤.Rows.Count

            For N As Integer = 0 To dt金曜出勤.Rows.Count - 1
                ' Friday starts after four blocks. With two staff on each earlier day, the first
                ' Friday row is 5 + 8 = 13.
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + N, 3) = dt金曜出勤.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt金曜出勤.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + N, 57) = CDate(dt金曜出勤.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt金曜出勤.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            If サービス実施者数金 > 0 Then
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 - 1, 2)).FormulaR1C1 = "金"
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            Dim da土 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 実施年月=? And 利用日='土'", cnn)
            da土.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
            Dim dt土 As DataTable = New DataTable
            da土.Fill(dt土)

            Dim サービス実施者数土 As Integer
            Dim da土曜出勤 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日土=True", cnn)
            Dim dt土曜出勤 As DataTable = New DataTable
            da土曜出勤.Fill(dt土曜出勤)
            サービス実施者数土 = dt土曜出勤.Rows.Count

            For N As Integer = 0 To dt土曜出勤.Rows.Count - 1
                ' Saturday's offset adds the five earlier counts in the same way. An empty earlier
                ' day adds 0 and shifts nothing.
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + N, 3) = dt土曜出勤.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt土曜出勤.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + N, 57) = CDate(dt土曜出勤.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt土曜出勤.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            If サービス実施者数土 > 0 Then
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 - 1, 2)).FormulaR1C1 = "土"
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            Dim da日 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 実施年月=? And 利用日='日'", cnn)
            da日.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
            Dim dt日 As DataTable = New DataTable
            da日.Fill(dt日)

            Dim da日曜出勤 As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日日=True", cnn)
            Dim dt日曜出勤 As DataTable = New DataTable
            da日曜出勤.Fill(dt日曜出勤)

            Dim サービス実施者数日 As Integer
            サービス実施者数日 = dt日曜出勤.Rows.Count()

            For N As Integer = 0 To dt日曜出勤.Rows.Count - 1
                ' Sunday is the last block. Its last row, 4 plus the sum of all seven counts, is
                ' the last data row used by the trimming below.
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + N, 3) = dt日曜出勤.Rows(N)("氏名").ToString
            Next

            For N As Integer = 0 To dt日曜出勤.Rows.Count - 1
                .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + N, 57) = CDate(dt日曜出勤.Rows(N)("勤務時間開始")).ToShortTimeString & " ～ " & CDate(dt日曜出勤.Rows(N)("勤務時間終了")).ToShortTimeString
            Next

            ' When no staff work on Sunday, the last merged label belongs to Saturday, and the
            ' trimming below still borders the real last row.
            If サービス実施者数日 > 0 Then
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日 - 1, 2)).Merge()
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日 - 1, 2)).FormulaR1C1 = "日"
            xlApp.Worksheets(1).Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日 - 1, 2)).Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
            End If

            ' Centres the weekday labels in columns 1 and 2 over the whole data area in one call,
            ' covering every merged block at once.
            xlApp.Worksheets(1).Range(.Cells(5, 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日 - 1, 2)).HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter  '範囲全体の文字を中央揃えに指定

            ' The template offers rows down to 58. When 5 plus the total count is below 58, the
            ' rows from the first unused row through row 58 are deleted whole. For example, 10
            ' staff rows fill rows 5 to 14, so rows 15 to 58 go, and row 14 gets a medium bottom
            ' border across columns 1 to 63 to close the table. At 58 or more, nothing is deleted
            ' or bordered here.
            If 5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日 < 58 Then
                .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日, 1), .Cells(58, 63)).EntireRow.Delete()
                With .Range(.Cells(4 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日, 1), .Cells(4 + サービス実施者数月 + サービス実施者数火 + サービス実施者数水 + サービス実施者数木 + サービス実施者数金 + サービス実施者数土 + サービス実施者数日, 63)).Borders(Excel.XlBordersIndex.xlEdgeBottom)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlMedium
                End With
            End If

            ' The seven daily counts are stored in row 4, columns 66 to 72, Monday through Sunday,
            ' so the Max calls below can read them as cells.
            .Cells(4, 66) = サービス実施者数月
            .Cells(4, 67) = サービス実施者数火
            .Cells(4, 68) = サービス実施者数水
            .Cells(4, 69) = サービス実施者数木
            .Cells(4, 70) = サービス実施者数金
            .Cells(4, 71) = サービス実施者数土
            .Cells(4, 72) = サービス実施者数日

            ' Only the Monday and Tuesday counts, in columns 66 and 67, decide the row size,
            ' through Max called late-bound on the Excel application. If the larger is 5 or less,
            ' rows get height 21 and names font size 10. From 6 to 10, rows get height 11 and font
            ' size 9. Above 10, the template's sizes stay. For example, 4 Monday and 7 Tuesday
            ' staff give 7, the second case.
            If CObj(xlApp).Max(.Cells(4, 66), .Cells(4, 67)) <= 5 Then
                .Range(.Cells(5, 1), .Cells(58, 63)).EntireRow.RowHeight = 21
                .Range(.Cells(5, 3), .Cells(58, 3)).Font.Size = 10
            End If

            If CObj(xlApp).Max(.Cells(4, 66), .Cells(4, 67)) > 5 And CObj(xlApp).Max(.Cells(4, 66), .Cells(4, 67)) <= 10 Then
                .Range(.Cells(5, 1), .Cells(75, 63)).EntireRow.RowHeight = 11
                ' The range's corners lie in columns 58 and 3, so it covers columns 3 through 58
                ' of rows 5 to 75.
                .Range(.Cells(5, 58), .Cells(75, 3)).Font.Size = 9
            End If

            担当割当.ToolStripProgressBar1.Value = 30

            ' When the sixth character of the month text is ".", a "0" is put in front and the
            ' combo's text itself is changed. The queries after this point and the save path use
            ' the new text. The file removal at the start and the earlier queries used the old
            ' text.
            If Mid(担当割当.cbo実施年月1.Text, 6, 1) = "." Then 'b_Click1()部分とは別処理
                担当割当.cbo実施年月1.Text = "0" & 担当割当.cbo実施年月1.Text
            Else
                担当割当.cbo実施年月1.Text = 担当割当.cbo実施年月1.Text
            End If

            'サービス提供表の作成
            For i As Integer = 0 To dt月.Rows.Count - 1
                ' One query runs for each Monday staff member, and row i of dt月 maps to sheet row
                ' 5 + i. OleDb binds the ? placeholders by position and ignores the parameter
                ' names, so the AddWithValue calls must stay in the order 介護スタッフ, then 実施年月.
                Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='月'", cnn)
                da.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt月.Rows(i)("氏名").ToString)
                da.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
                Dim dt As DataTable = New DataTable
                da.Fill(dt)
                ' Row 2, column 57 receives 実施年月 from the first matching assignment and is
                ' rewritten for each Monday staff member who has one. When there are no matching
                ' rows, Rows(0) fails, this statement is passed over and the cell keeps its
                ' earlier value.
                .Cells(2, 57) = dt.Rows(0)("実施年月")
                ' Each assignment row is coloured on its own, so overlapping assignments for one
                ' staff member simply colour the same cells again.
                For loop_no As Integer = 0 To dt.Rows.Count - 1
                    '休憩時間以外が時間単位で内容が異なる場合
                    N = Microsoft.VisualBasic.Hour(CDate(dt.Rows(loop_no).Item("開始").ToString))

                    ' Every hour has two slot columns: the :00 slot in column 2N − 2 and the :30
                    ' slot in column 2N − 1. ToShortTimeString drops the date, so a start exactly
                    ' on the hour matches TimeSerial(N, 0, 0). DateDiff gives minutes, and
                    ' dividing by 30 gives k half-hour slots. A branch matches only when k is a
                    ' whole number from 1 to 9, so a 45-minute or a 5-hour assignment colours
                    ' nothing. Each match colours k columns from 2N − 2, so 9:00 to 10:30 gives k
                    ' = 3 and columns 16 to 18.
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N - 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N - 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N + 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N + 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N + 3)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N + 4)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N + 5)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(5 + i, 2 * N - 2), .Cells(5 + i, 2 * N + 6)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If

                    '□□□時30分□□□□□□
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        ' A start on the half hour begins one column later, at 2N − 1, and again
                        ' colours k columns. For example, 9:30 to 10:30 gives k = 2 and columns 17
                        ' and 18, the :30 slot of hour 9 and the :00 slot of hour 10. A start at
                        ' any other minute matches neither set of branches.
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N - 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N - 0)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 3)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 4)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 5)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 6)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt.Rows(loop_no).Item("開始"), dt.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(5 + i, 2 * N - 1), .Cells(5 + i, 2 * N + 7)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If

                Next
            Next

            ' Tuesday staff sit below the Monday block, so row i here is 5 + Monday count + i, the
            ' row its name went to. The slot column rules are the same as for Monday.
            For i As Integer = 0 To dt火.Rows.Count - 1
                Dim da2 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='火'", cnn)
                da2.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt火.Rows(i)("氏名").ToString)
                da2.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
                Dim dt2 As DataTable = New DataTable
                da2.Fill(dt2)
                For loop_no As Integer = 0 To dt2.Rows.Count - 1
                    '休憩時間以外が時間単位で内容が異なる場合
                    N = Microsoft.VisualBasic.Hour(CDate(dt2.Rows(loop_no).Item("開始").ToString))

                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N - 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N - 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N + 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N + 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N + 3)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N + 4)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N + 5)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + i, 2 * N + 6)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If

                    '□□□時30分□□□□□□
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N - 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N - 0)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 3)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 4)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 5)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 6)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt2.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt2.Rows(loop_no).Item("開始"), dt2.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(5 + サービス実施者数月 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + i, 2 * N + 7)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If

                Next
            Next

            ' Wednesday rows are offset by the Monday and Tuesday counts together. The DateDiff
            ' calls here pass the start as a string, which is converted to a date and gives the
            ' same minute count as in the earlier loops.
            For i As Integer = 0 To dt水.Rows.Count - 1
                Dim da3 As OleDbDataAdapter = New OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='水'", cnn)
                da3.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt水.Rows(i)("氏名").ToString)
                da3.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)
                Dim dt3 As DataTable = New DataTable
                da3.Fill(dt3)
                For loop_no As Integer = 0 To dt3.Rows.Count - 1
                    '休憩時間以外が時間単位で内容が異なる場合
                    N = Microsoft.VisualBasic.Hour(CDate(dt3.Rows(loop_no).Item("開始").ToString))

                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 3)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 4)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 5)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 2), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 6)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If

                    '□□□時30分□□□□□□
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 0)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 1)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 2)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 3)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 4)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 5)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 6)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If
                    If dt3.Rows(loop_no).Item("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt3.Rows(loop_no).Item("開始").ToString, dt3.Rows(loop_no).Item("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N - 1), .Cells(5 + サービス実施者数月 + サービス実施者数火 + i, 2 * N + 7)).Interior.ColorIndex = 8 '対応する時間枠の色を塗る
                    End If

                Next
            Next


        End With
        ' The connection is closed only here, after every query. Under On Error Resume Next, a
        ' failure partway through does not jump past this line.
        cnn.Close()

        ' Alerts are turned off so that SaveAs and Close raise no dialogs in the hidden instance.
        xlApp.DisplayAlerts = False
        ' Clearing Err here means an error passed over earlier in the method cannot trigger the
        ' save-failure message.
        Err.Clear()
        ' ActiveWorkbook is the template opened above, the only workbook in this instance. It is
        ' saved under Documents with the month text in the .xlsx name.
        xlApp.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx")
        If Err.Number <> 0 Then MsgBox("保存が失敗しました" & vbCrLf & vbCrLf & Err.Description)
        xlApp.ActiveWorkbook.Close(True)
        xlApp.DisplayAlerts = True
        ' References are handed to MRComObject from the sheet outward, in order: sheets, workbook,
        ' workbooks and finally the application. The workbook is closed and Excel is quit before
        ' their own references are passed.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)
        xlBook.Close(False)
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)
        ' Quit ends the Excel instance started at the top of the method.
        xlApp.Quit()
        MRComObject(xlApp, False)
    End Sub


End Module
