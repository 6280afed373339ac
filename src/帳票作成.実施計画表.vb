Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal

Partial Module 帳票作成
    ''' <summary>
    ''' Builds one weekday's plan for the staff member and month chosen on the 担当割当 form. It reads
    ''' cbo介護スタッフ, cbo実施年月1 and cbo曜日1, fills the first sheet of the fixed template, and saves an
    ''' .xlsx to My Documents. It returns nothing. Any failure is skipped over, and only a failed
    ''' save is reported.
    ''' </summary>
    Public Sub 実施計画表()
        ' From here on, every failing statement is skipped and execution carries on with the next
        ' one. A missing template, database, column or table row therefore produces a sheet with
        ' blank or template cells instead of stopping, and the Excel teardown at the end still
        ' runs.
        On Error Resume Next

        ' One connection serves both the weekday query and the 事業者登録 lookup; it is opened after
        ' Excel starts and closed before the workbook is saved.
        Dim con As OleDbConnection
        ' da1 and dt1 belong to whichever weekday block runs, and da2 and dt2 only to the
        ' provider-name lookup after the blocks.
        Dim da1, da2 As OleDbDataAdapter
        Dim dt1, dt2 As DataTable

        ' The output name holds only the staff name and the month, not the weekday, so producing a
        ' plan for another weekday of the same staff and month deletes and replaces the earlier
        ' file. Both combo texts become part of the path, so they must contain only characters
        ' that are valid in a file name.
        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施計画表(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx") = True Then
            ' Removing the old file first means SaveAs below writes a new file rather than meeting
            ' an existing one. If Kill fails, for example because the file is open, the error is
            ' skipped.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施計画表(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx")
        End If

        'Excelアプリケーションの生成
        Dim objAppExcel As New Excel.Application
        ' Each Excel object on the way from application to worksheet is kept in its own variable
        ' so the teardown can pass it to MRComObject; a reference taken inside a chained
        ' expression would have no variable to pass.
        Dim objBooks As Excel.Workbooks = objAppExcel.Workbooks
        ' A fixed absolute path, so the template must exist at exactly this location on every
        ' machine that runs the program.
        Dim FILE_NAME As String = "C:\わりあてーる体験版\実施計画表.xltx"
        ' The template file is opened directly. Its name is never saved over, because the result
        ' is written under a new name with SaveAs below.
        Dim objBook As Excel.Workbook = objBooks.Open(FILE_NAME)
        ' Each run opens the template afresh and saves under another name, so names and shading
        ' from an earlier run do not carry over onto this sheet.
        Dim objSheets As Excel.Sheets = objBook.Worksheets

        ' All writes go to the first worksheet, so the template's cell layout (rows 3, 4, 7, 19
        ' and 31, and columns 1, 7, 9, 55, 64 and 67) must stay as this code expects.
        Dim objSheet As Excel.Worksheet = objSheets.Item(1) 'シートを取得
        ' Excel runs hidden throughout, so nothing prompts the user, and a failure would otherwise
        ' leave an invisible instance behind. This is why the teardown below runs in every case.
        objAppExcel.Visible = False

        ' The Jet 4.0 OLE DB provider is available only to 32-bit processes, so this connection
        ' opens only when the program runs as 32-bit.
        con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' If the database cannot be opened, the Fill calls below fail as well and leave their new
        ' tables empty, so only the headers are written before the save.
        con.Open()

        ' Every .Cells and .Range inside this With belongs to objSheet, the template's first
        ' sheet.
        With objSheet

            ' The same block is repeated below for 火 through 日, differing only in the day literal
            ' in the SQL, so any change to the layout or the shading rules has to be made in all
            ' seven. If cbo曜日1 holds none of the seven day characters, no block runs: the staff,
            ' month and day header cells keep their template contents, yet the provider name is
            ' still written and the workbook is still saved.
            If 担当割当.cbo曜日1.Text = "月" Then
                ' INNER JOIN drops any assignment whose 番号 has no matching 整理番号 in サービス受給者, so
                ' such a visit never appears on the sheet. ORDER BY 開始 puts the rows, and
                ' therefore the sheet rows, in start-time order.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                                      "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                                      "WHERE (割当表.利用日 = '月') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                ' OLE DB binds ? markers by position and ignores the parameter names, so these two
                ' AddWithValue calls must stay in the same order as the markers: staff first, then
                ' month.
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                ' The month is passed as the raw combo text, so it must match the stored 実施年月
                ' values character for character, and the same text is reused for the header and
                ' the file name.
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)
                ' A fresh table before each Fill means a failed query leaves no rows, rather than
                ' rows from an earlier call, so the loop below simply does not run.
                dt1 = New DataTable
                da1.Fill(dt1)

                ' The staff name, month and weekday headers are written inside each weekday block,
                ' so they are filled only when one of the seven blocks runs.
                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                ' The month text must carry the era year in its 2nd and 3rd characters and the
                ' month in its last two. For example, "H2104" gives "平成 21年 04月". The 平成 prefix is
                ' fixed here and is not read from the text.
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                ' For a 月 selection this writes 月曜日; the weekday text comes from the combo, not
                ' from the query.
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                ' Rows 7 to 18 take one visit each, matched by index to rows 19 onward, so 12
                ' visits fit. Any visit after the 12th is left off the sheet, so none reaches row
                ' 19 of the timeline or row 31 of the lower block.
                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    ' The client name is written twice: once beside the timeline row and once
                    ' beside the service content. Row 7+i and row 19+i always refer to the same
                    ' visit.
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    ' ToString turns a DBNull address into an empty string, so a client without
                    ' one gets a blank cell instead of a failed write.
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    ' N is the start hour from 0 to 23. Starts before 3:00 give a timeline column
                    ' below 2: 2:30 lands in column 1, the client-name column, and earlier times
                    ' give column 0 or less.
                    N = Hour(dt1.Rows(i)("開始").ToString)

                    ' Shades a visit only when it starts exactly on the hour (these nine tests) or
                    ' on the half hour (the next nine), and lasts a whole number of half hours
                    ' from 1 to 9, i.e. 30 to 270 minutes. Any other start or length leaves the
                    ' row unshaded, but the name, address and phone number are still written.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        ' Exactly 30 minutes from the hour shades one cell at 2N-4: 9:00 to 9:30
                        ' gives N = 9 and column 14. The / operator divides as a Double, so a
                        ' 45-minute visit gives 1.5 and matches none of these tests.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        ' Two slots from the hour: 10:00 to 11:00 shades columns 16 and 17.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        ' Three slots: 8:00 to 9:30 shades columns 12 to 14.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        ' Four slots: 14:00 to 16:00 gives 2N-4 = 24, so columns 24 to 27.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        ' Five slots end at 2N: 7:00 to 9:30 shades columns 10 to 14.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        ' Six slots: 13:00 to 16:00 shades columns 22 to 27.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        ' Seven slots: 6:00 to 9:30 shades columns 8 to 14.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        ' Eight slots: 9:00 to 13:00 shades columns 14 to 21. A visit of 300
                        ' minutes, ten slots, has no test and stays unshaded.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        ' Nine slots, the longest span shaded from the hour: 12:00 to 16:30 shades
                        ' columns 20 to 28, and from 23:00 it would end at column 50.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' A half-past start sits one column to the right of the hour, at 2N-3. For
                    ' example, 9:30 for 90 minutes shades columns 15 to 17.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        ' One slot from the half hour: 10:30 to 11:00 shades column 17 alone.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        ' Two slots: 11:30 to 12:30 shades columns 19 and 20.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        ' Four slots: 8:30 to 10:30 shades columns 13 to 16.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        ' Five slots: 15:30 to 18:00 shades columns 27 to 31.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        ' Six slots: 7:30 to 10:30 shades columns 11 to 16.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        ' Seven slots: 16:30 to 20:00 shades columns 29 to 35.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        ' Eight slots: 6:30 to 10:30 shades columns 9 to 16.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 10:30 to 15:00 shades columns 17 to 25.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        ' Nine slots from a half-past start end at 2N+5. Even from 23:30 this
                        ' reaches only column 51, short of the address in column 55.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    ' This sets the same value on every row, so the bar shows 80 whether the day
                    ' has one visit or many, and it is not updated when the day has no visits.
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80

                Next

            End If

            ' The day tests are separate Ifs rather than ElseIf, but the combo text can equal only
            ' one literal, so at most one block runs per call.
            If 担当割当.cbo曜日1.Text = "火" Then
                ' Same as the Monday block apart from the '火' literal and the colour setting for a
                ' two-slot half-past visit.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                                    "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                                    "WHERE (割当表.利用日 = '火') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                ' Every weekday block filters on cbo実施年月1, the same text used for the heading and
                ' the file name, so within one call the three name the same month.
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)

                dt1 = New DataTable
                ' An empty Tuesday result still writes the three header cells below and leaves the
                ' visit rows as the template has them.
                da1.Fill(dt1)

                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                ' The two slices can overlap on short text: "H21" gives Mid "21" and Right "21",
                ' so the cell reads 平成 21年 21月.
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                ' This reads 火曜日 here, since the block runs only when the combo text is 火.
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                ' With no rows Math.Min gives 0, the upper bound becomes -1 and the body is
                ' skipped; with 15 rows the loop stops at index 11.
                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    ' Hour parses the start's text, including any date part, and keeps only the
                    ' hour, so a start of 14:30 gives N = 14.
                    N = Hour(dt1.Rows(i)("開始").ToString)

                    ' One slot: 15:00 to 15:30 shades column 26.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        ' A start at 2:00 gives column 0, which is no valid cell; the failing
                        ' statement is skipped and the row stays unshaded.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 8:00 to 9:00 shades columns 12 and 13.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 11:00 to 12:30 shades columns 18 to 20.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 9:00 to 11:00 shades columns 14 to 17.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 16:00 to 18:30 shades columns 28 to 32.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 10:00 to 13:00 shades columns 16 to 21.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 13:00 to 16:30 shades columns 22 to 28.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 7:00 to 11:00 shades columns 10 to 17.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 8:00 to 12:30 shades columns 12 to 20.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Half past, one slot: 13:30 to 14:00 shades column 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Two slots from the half hour: 14:30 to 15:30 matches here and colours
                    ' columns 25 and 26.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        ' This sets an explicit RGB value instead of a palette index, so this one
                        ' span does not follow any change to the workbook's palette, unlike every
                        ' other span.
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.Color = RGB(0, 255, 255)
                    End If
                    ' Three slots: 12:30 to 14:00 shades columns 21 to 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 9:30 to 11:30 shades columns 15 to 18.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 10:30 to 13:00 shades columns 17 to 21.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 14:30 to 17:30 shades columns 25 to 30.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 8:30 to 12:00 shades columns 13 to 19.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 11:30 to 15:30 shades columns 19 to 26.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 7:30 to 12:00 shades columns 11 to 19.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80

                Next

            End If

            If 担当割当.cbo曜日1.Text = "水" Then
                ' Same as the Monday block apart from the '水' literal.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                    "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                    "WHERE (割当表.利用日 = '水') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)
                dt1 = New DataTable
                ' 開始 is the only sort key, so visits with the same start time keep whatever order
                ' the database returns them in.
                da1.Fill(dt1)

                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                ' Mid and Right count characters, so a full-width digit in the combo text passes
                ' into the heading as it is.
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                ' Index i feeds both row 7+i and row 19+i, so sheet row 18 holds the twelfth visit
                ' of the day.
                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    ' A start with seconds, such as 9:00:20, still gives N = 9, and its short time
                    ' text drops the seconds, so the on-the-hour test can still match.
                    N = Hour(dt1.Rows(i)("開始").ToString)

                    ' At most one of the eighteen tests can match, because the start text equals
                    ' either the :00 or the :30 value of hour N and the slot count has one value.
                    ' A 10:15 start matches neither and is left unshaded.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        ' One slot: 18:00 to 18:30 shades column 32.
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 3:00 to 4:00 shades columns 2 and 3, the leftmost columns an
                    ' on-the-hour start can reach.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 17:00 to 18:30 shades columns 30 to 32.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 12:00 to 14:00 shades columns 20 to 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 5:00 to 7:30 shades columns 6 to 10.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 15:00 to 18:00 shades columns 26 to 31.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 9:00 to 12:30 shades columns 14 to 20.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 14:00 to 18:00 shades columns 24 to 31.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 6:00 to 10:30 shades columns 8 to 16.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8

                    End If

                    ' One slot from the half hour, one column right of its hour: 18:30 to 19:00
                    ' shades column 33.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 7:30 to 8:30 shades columns 11 and 12.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 13:30 to 15:00 shades columns 23 to 25.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 16:30 to 18:30 shades columns 29 to 32.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 9:30 to 12:00 shades columns 15 to 19.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 12:30 to 15:30 shades columns 21 to 26.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 5:30 to 9:00 shades columns 7 to 13.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 13:30 to 17:30 shades columns 23 to 30.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 9:30 to 14:00 shades columns 15 to 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80

                Next

            End If

            ' Reordering the seven day blocks would change nothing on the sheet, since only one of
            ' them can match.
            If 担当割当.cbo曜日1.Text = "木" Then
                ' Same as the Monday block apart from the '木' literal.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                    "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                    "WHERE (割当表.利用日 = '木') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)
                dt1 = New DataTable
                da1.Fill(dt1)

                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    ' When 開始 is DBNull its text is empty and Hour fails; that error is skipped,
                    ' and N keeps whatever value it last held.
                    N = Hour(dt1.Rows(i)("開始").ToString)

                    ' One slot: 20:00 to 20:30 shades column 36.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 21:00 to 22:00 shades columns 38 and 39.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 4:00 to 5:30 shades columns 4 to 6.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 18:00 to 20:00 shades columns 32 to 35.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 11:00 to 13:30 shades columns 18 to 22.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 8:00 to 11:00 shades columns 12 to 17.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 17:00 to 20:30 shades columns 30 to 36.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 10:00 to 14:00 shades columns 16 to 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 15:00 to 19:30 shades columns 26 to 34.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8

                    End If

                    ' An end earlier than the start gives a negative minute count, so 23:30 to
                    ' 0:00 with the same date part matches no test, while 22:30 to 23:00 shades
                    ' column 41.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 20:30 to 21:30 shades columns 37 and 38.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 4:30 to 6:00 shades columns 5 to 7.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 17:30 to 19:30 shades columns 31 to 34.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 6:30 to 9:00 shades columns 9 to 13.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 18:30 to 21:30 shades columns 33 to 38.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 10:30 to 14:00 shades columns 17 to 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 15:30 to 19:30 shades columns 27 to 34.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 12:30 to 17:00 shades columns 21 to 29.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8

                    End If
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80

                Next

            End If

            If 担当割当.cbo曜日1.Text = "金" Then
                ' Same as the Monday block apart from the '金' literal.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                    "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                    "WHERE (割当表.利用日 = '金') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)
                dt1 = New DataTable
                da1.Fill(dt1)

                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    N = Hour(dt1.Rows(i)("開始").ToString)

                    ' One slot: 11:00 to 11:30 shades column 18.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 19:00 to 20:00 shades columns 34 and 35.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 13:00 to 14:30 shades columns 22 to 24.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 6:00 to 8:00 shades columns 8 to 11.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 19:00 to 21:30 shades columns 34 to 38.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 4:00 to 7:00 shades columns 4 to 9.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 11:00 to 14:30 shades columns 18 to 24.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 16:00 to 20:00 shades columns 28 to 35.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 10:00 to 14:30 shades columns 16 to 24.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8

                    End If

                    ' One slot: 19:30 to 20:00 shades column 35.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 15:30 to 16:30 shades columns 27 and 28.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 20:30 to 22:00 shades columns 37 to 39.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 11:30 to 13:30 shades columns 19 to 22.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 13:30 to 16:00 shades columns 23 to 27.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 9:30 to 12:30 shades columns 15 to 20.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 12:30 to 16:00 shades columns 21 to 27.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 8:30 to 12:30 shades columns 13 to 20.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 14:30 to 19:00 shades columns 25 to 33.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8

                    End If
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80
                Next

            End If

            If 担当割当.cbo曜日1.Text = "土" Then
                ' Same as the Monday block apart from the '土' literal.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                             "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                             "WHERE (割当表.利用日 = '土') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)
                dt1 = New DataTable
                da1.Fill(dt1)

                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    N = Hour(dt1.Rows(i)("開始").ToString)
                    ' One slot: 7:00 to 7:30 shades column 10.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 13:00 to 14:00 shades columns 22 and 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 20:00 to 21:30 shades columns 36 to 38.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 10:00 to 12:00 shades columns 16 to 19.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 15:00 to 17:30 shades columns 26 to 30.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 17:00 to 20:00 shades columns 30 to 35.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 8:00 to 11:30 shades columns 12 to 18.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 12:00 to 16:00 shades columns 20 to 27.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 5:00 to 9:30 shades columns 6 to 14.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8

                    End If

                    ' One slot: 6:30 to 7:00 shades column 9.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 17:30 to 18:30 shades columns 31 and 32.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 10:30 to 12:00 shades columns 17 to 19.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 14:30 to 16:30 shades columns 25 to 28.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 7:30 to 10:00 shades columns 11 to 15.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 16:30 to 19:30 shades columns 29 to 34.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 13:30 to 17:00 shades columns 23 to 29.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 10:30 to 14:30 shades columns 17 to 24.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 8:30 to 13:00 shades columns 13 to 21.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8

                    End If
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80

                Next

            End If

            If 担当割当.cbo曜日1.Text = "日" Then
                ' Same as the Monday block apart from the '日' literal.
                da1 = New OleDbDataAdapter("SELECT 割当表.番号, 割当表.利用者, 割当表.サービス内容, 割当表.開始, 割当表.終了, 割当表.介護スタッフ, 割当表.利用日, 割当表.実施年月, サービス受給者.住所, サービス受給者.連絡先 " & _
                        "FROM 割当表 INNER JOIN サービス受給者 ON 割当表.番号 = サービス受給者.整理番号 " & _
                         "WHERE (割当表.利用日 = '日') AND 割当表.介護スタッフ = ? AND 割当表.実施年月 = ? ORDER BY  割当表.開始", con)
                da1.SelectCommand.Parameters.AddWithValue("介護スタッフ", 担当割当.cbo介護スタッフ.Text)
                da1.SelectCommand.Parameters.AddWithValue("実施年月", 担当割当.cbo実施年月1.Text)
                dt1 = New DataTable
                da1.Fill(dt1)

                .Cells(3, 9) = 担当割当.cbo介護スタッフ.Text
                .Cells(4, 64) = "平成 " & Mid(担当割当.cbo実施年月1.Text, 2, 2) & "年 " & Right(担当割当.cbo実施年月1.Text, 2) & "月"
                .Cells(4, 9) = 担当割当.cbo曜日1.Text & "曜日"

                For i As Integer = 0 To Math.Min(dt1.Rows.Count, 12) - 1
                    .Cells(7 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(19 + i, 1) = dt1.Rows(i)("利用者").ToString
                    .Cells(7 + i, 55) = dt1.Rows(i)("住所").ToString
                    .Cells(7 + i, 67) = dt1.Rows(i)("連絡先").ToString
                    .Cells(19 + i, 7) = dt1.Rows(i)("サービス内容").ToString

                    N = Hour(dt1.Rows(i)("開始").ToString)

                    ' One slot: 22:00 to 22:30 shades column 40.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 4)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 16:00 to 17:00 shades columns 28 and 29.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 9:00 to 10:30 shades columns 14 to 16.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 20:00 to 22:00 shades columns 36 to 39.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 13:00 to 15:30 shades columns 22 to 26.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 6:00 to 9:00 shades columns 8 to 13.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 14:00 to 17:30 shades columns 24 to 30.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 11:00 to 15:00 shades columns 18 to 25.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 14:00 to 18:30 shades columns 24 to 32.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 4), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8

                    End If

                    ' One slot: 21:30 to 22:00 shades column 39.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 1 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 3)).Interior.ColorIndex = 8
                    End If
                    ' Two slots: 9:30 to 10:30 shades columns 15 and 16.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 2 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    ' Three slots: 16:30 to 18:00 shades columns 29 to 31.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 3 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    ' Four slots: 6:30 to 8:30 shades columns 9 to 12.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 4 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N)).Interior.ColorIndex = 8
                    End If
                    ' Five slots: 11:30 to 14:00 shades columns 19 to 23.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 5 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    ' Six slots: 13:30 to 16:30 shades columns 23 to 28.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 6 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    ' Seven slots: 9:30 to 13:00 shades columns 15 to 21.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 7 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    ' Eight slots: 12:30 to 16:30 shades columns 21 to 28.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 8 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    ' Nine slots: 15:30 to 20:00 shades columns 27 to 35.
                    If dt1.Rows(i)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt1.Rows(i)("開始").ToString, dt1.Rows(i)("終了").ToString, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 30 = 9 Then
                        .Range(.Cells(7 + i, 2 * N - 3), .Cells(7 + i, 2 * N + 5)).Interior.ColorIndex = 8

                    End If
                    My.Forms.担当割当.ToolStripProgressBar1.Value = 80
                Next

            End If

            ' Only the first returned row is used. Without ORDER BY, which row comes first is not
            ' fixed when the table holds more than one. An empty table makes Rows(0) fail, that
            ' error is skipped, and the template cell is kept.
            da2 = New OleDbDataAdapter("SELECT * FROM 事業者登録", con)
            dt2 = New DataTable
            ' SELECT * leaves the column to be found by name, so 事業者登録 must have a 居宅サービス事業者
            ' column; if it does not, the write below fails and is skipped.
            da2.Fill(dt2)

            ' Row 31 lies just below the lower block, which holds at most 12 visits in rows 19
            ' to 30.
            .Cells(31, 2) = dt2.Rows(0)("居宅サービス事業者").ToString
        End With
        ' Still under On Error Resume Next, so a failure to close the connection does not keep the
        ' workbook from being saved.
        con.Close()

        ' Suppressing alerts keeps SaveAs and Close from stopping on a prompt that the hidden
        ' Excel instance could never show.
        objAppExcel.DisplayAlerts = False
        ' The only workbook open in this hidden instance is the one opened from the template, so
        ' ActiveWorkbook refers to it. The path must match the one checked and deleted at the
        ' start.
        Err.Clear()
        objAppExcel.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施計画表(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx")
        ' Err was cleared just before SaveAs, so a nonzero number here comes from the save alone
        ' and not from an earlier skipped error; the teardown runs either way.
        If Err.Number <> 0 Then MsgBox("保存が失敗しました" & vbCrLf & vbCrLf & Err.Description)
        ' DisplayAlerts is still False at this point, so this Close cannot stop on a prompt.
        objAppExcel.ActiveWorkbook.Close(True)
        ' Alerts are restored before Quit. Quit then runs with no workbook open in this instance.
        objAppExcel.DisplayAlerts = True
        ' Each Excel object is passed to MRComObject from the innermost outward: sheet, then
        ' sheets, then book, then books. The application is passed last, after Quit.
        MRComObject(objSheet, False)
        MRComObject(objSheets, False)
        ' This closes the book without saving if the Close above did not; if the book is already
        ' closed, the error from this call is skipped.
        objBook.Close(False)

        MRComObject(objBook, False)
        MRComObject(objBooks, False)
        objAppExcel.Quit()
        MRComObject(objAppExcel, False)
    End Sub
End Module
