' Fills a weekly shift chart in Excel from an Access database and saves it as .xlsx and .htm in
' the user's Documents folder. 週間シフト作成2 opens a workbook already present there, named after the
' month in 担当割当.cbo実施年月1, and counts the staff working each weekday. It then looks up bookings for
' each Thursday to Sunday staff member and fills one cell per 30-minute slot. Weekday blocks are
' stacked Monday to Sunday from row 5, so all the counts are read before any row is filled.
' Finally it trims rows, writes the provider name, clears cells in row 4, saves and quits Excel.
Partial Module 帳票作成


    ''' <summary>
    ''' 週間介護予定表作成
    ''' </summary>
    Public Sub 週間シフト作成2()

        ' Every failing statement is skipped and execution continues with the next one. A missing
        ' template, a failed query or a bad cell reference therefore leaves the sheet partly
        ' filled. Only a failed save is reported.
        On Error Resume Next

        Dim cn As OleDb.OleDbConnection
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim path, HTMLpath As String

        ' Seven adapter and table pairs hold the per-weekday staff lists, and their numbering does
        ' not follow the weekday order: dt3 is Monday, dt4 Tuesday, dt5 Wednesday, dt6 Thursday,
        ' dt1 Friday, dt2 Saturday and dt7 Sunday. adapter8 and dt8 are recreated for every staff
        ' member's booking lookup, and adapter1 and dt1 are reused at the end for the provider
        ' registration table.
        Dim adapter1 As OleDb.OleDbDataAdapter
        Dim adapter2 As OleDb.OleDbDataAdapter
        Dim adapter3 As OleDb.OleDbDataAdapter
        Dim adapter4 As OleDb.OleDbDataAdapter
        Dim adapter5 As OleDb.OleDbDataAdapter
        Dim adapter6 As OleDb.OleDbDataAdapter
        Dim adapter7 As OleDb.OleDbDataAdapter
        Dim adapter8 As OleDb.OleDbDataAdapter
        Dim dt1 As DataTable
        Dim dt2 As DataTable
        Dim dt3 As DataTable
        Dim dt4 As DataTable
        Dim dt5 As DataTable
        Dim dt6 As DataTable
        Dim dt7 As DataTable
        Dim dt8 As DataTable

        ' Starts a new Excel instance that belongs to this procedure; the cleanup at the end
        ' closes the workbook and quits this instance.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        xlBooks = xlApp.Workbooks
        ' The workbook must already exist in Documents, named with the month text exactly as the
        ' combo box shows it at this point, before the zero padding applied further down. If Open
        ' fails, the error is skipped, xlBook stays Nothing, and every later sheet write fails and
        ' is skipped as well.
        path = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx"

        ' Only the first worksheet is referenced. Any other sheets in the book go through the
        ' saves unchanged.
        xlBook = xlBooks.Open(path)
        xlSheets = xlBook.Worksheets
        xlSheet = xlSheets.Item(1)
        ' Excel stays hidden for the whole run. DisplayAlerts is turned off only later, around the
        ' saves.
        xlApp.Visible = False

        ' The database path is fixed in the connection string. The Jet 4.0 OLE DB provider is
        ' available to 32-bit processes only, so Open succeeds only when the program runs as
        ' 32-bit.
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        cn.Open()

        ' Every .Cells and .Range call below refers to the first worksheet of the opened book.
        With xlSheet

            ' Each weekday query returns the staff flagged as working that day, and its row count
            ' becomes that weekday's block height on the sheet. N1 to N7 are the Monday to Sunday
            ' counts. All of them are read before any painting, because each later block starts
            ' below the earlier ones.
            adapter3 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日月=True", cn)
            dt3 = New DataTable()
            adapter3.Fill(dt3)
            N1 = dt3.Rows.Count

            adapter4 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日火=True", cn)
            dt4 = New DataTable()
            adapter4.Fill(dt4)
            N2 = dt4.Rows.Count

            adapter5 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日水=True", cn)
            dt5 = New DataTable()
            adapter5.Fill(dt5)
            N3 = dt5.Rows.Count

            adapter6 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日木=True", cn)
            dt6 = New DataTable()
            adapter6.Fill(dt6)
            N4 = dt6.Rows.Count

            adapter1 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日金=True", cn)
            dt1 = New DataTable()
            adapter1.Fill(dt1)
            N5 = dt1.Rows.Count

            adapter2 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日土=True", cn)
            dt2 = New DataTable()
            adapter2.Fill(dt2)
            N6 = dt2.Rows.Count

            adapter7 = New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 出勤日日=True", cn)
            dt7 = New DataTable()
            adapter7.Fill(dt7)
            ' The Sunday count N7 is not used to place any block; it only sets where the row
            ' deletion further down begins.
            N7 = dt7.Rows.Count

            ' When the sixth character is a period, a leading 0 is prepended, so a text such as
            ' "abcde.f" becomes "0abcde.f". The booking queries and both save paths use this
            ' adjusted text. The Else branch writes the text back unchanged.
            If Mid(担当割当.cbo実施年月1.Text, 6, 1) = "." Then
                担当割当.cbo実施年月1.Text = "0" & 担当割当.cbo実施年月1.Text
            Else
                担当割当.cbo実施年月1.Text = 担当割当.cbo実施年月1.Text
            End If

            ' Thursday block: staff row G sits at 5 + N1 + N2 + N3 + G. With 3 Monday, 2 Tuesday
            ' and 4 Wednesday staff, the first Thursday person lands on row 14 and the second on
            ' row 15. Rows follow the order in which the query returned the staff.
            For G As Integer = 0 To dt6.Rows.Count - 1

                ' OleDb binds the ? placeholders by position, not by the @ names, so the staff
                ' parameter must be added before the month parameter. Bookings are matched on the
                ' 氏名 text, so two staff with the same name get identical painted rows.
                adapter8 = New OleDb.OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='木'", cn)
                adapter8.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt6.Rows(G)("氏名").ToString)
                adapter8.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)

                dt8 = New DataTable()
                ' When a staff member has no bookings that day, the inner loop runs zero times and
                ' the row stays unpainted.
                adapter8.Fill(dt8)

                For I As Integer = 0 To dt8.Rows.Count - 1

                    ' N is the start hour, parsed back from the value's string form. Each hour
                    ' owns two columns: the slot starting at N:00 is column 2N-2 and the one at
                    ' N:30 is column 2N-1, so 9:00 is column 16 and 9:30 is column 17. Starts at
                    ' 0:00, 0:30 and 1:00 map to column 0 or below, which Cells rejects, and that
                    ' error is skipped.
                    N = Hour(dt8.Rows(I)("開始").ToString)

                    ' The 18 tests below pick a case by start minute (on the hour or half past)
                    ' and by length in 30-minute slots, which is DateDiff in minutes divided by
                    ' 30, from 1 to 9. The filled range starts at the start column and spans that
                    ' many columns. Example: 9:00 to 10:30 is 90 minutes, or 3 slots, so columns
                    ' 16 to 18 are filled. Other start minutes, lengths that are not whole slots
                    ' (45 minutes gives 1.5) and lengths over 270 minutes match no test and are
                    ' left blank.
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        ' Colour index 8 refers to the workbook's colour palette. Every booked
                        ' slot gets the same fill, so overlapping or duplicate bookings just fill
                        ' the same cells again.
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If

                    ' A half-past start moves the first column one to the right. For example, 9:30
                    ' for 60 minutes is 2 slots, which fills columns 17 to 18.
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        ' Nine slots is the longest case. A 270-minute booking from N:30 ends at
                        ' column 2N+7, the half-past slot of hour N+4; for 9:30 that is columns 17
                        ' to 25.
                        .Range(.Cells(5 + N1 + N2 + N3 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + G, 2 * N + 7)).Interior.ColorIndex = 8
                    End If

                Next
            Next

            ' Friday block, with the same painting rules. Its rows follow the Thursday block at 5
            ' + N1 + N2 + N3 + N4 + G, and bookings are filtered on 利用日 '金'.
            For G As Integer = 0 To dt1.Rows.Count - 1

                adapter8 = New OleDb.OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='金'", cn)
                adapter8.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt1.Rows(G)("氏名").ToString)
                adapter8.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)

                dt8 = New DataTable()
                adapter8.Fill(dt8)

                For I As Integer = 0 To dt8.Rows.Count - 1

                    N = Hour(dt8.Rows(I)("開始").ToString)

                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        ' Using the earlier counts plus 3 Thursday staff, the first Friday row is
                        ' 5 + 3 + 2 + 4 + 3 = 17, directly below the last Thursday row.
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If

                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + G, 2 * N + 7)).Interior.ColorIndex = 8
                    End If
                Next
            Next

            ' Saturday block, offset by N1 through N5 and filtered on '土'. The column arithmetic
            ' is identical to the Thursday block.
            For G As Integer = 0 To dt2.Rows.Count - 1

                adapter8 = New OleDb.OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='土'", cn)
                adapter8.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt2.Rows(G)("氏名").ToString)
                adapter8.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)

                dt8 = New DataTable()
                adapter8.Fill(dt8)

                For I As Integer = 0 To dt8.Rows.Count - 1

                    N = Hour(dt8.Rows(I)("開始").ToString)

                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If

                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + G, 2 * N + 7)).Interior.ColorIndex = 8
                    End If
                Next
            Next
            ' Sunday block, offset by N1 through N6 and filtered on '日'. It is the last block and
            ' ends at row 4 + N1 + ... + N7.
            For G As Integer = 0 To dt7.Rows.Count - 1

                adapter8 = New OleDb.OleDbDataAdapter("SELECT 割当表.* FROM 割当表 WHERE 介護スタッフ=? AND 実施年月=? AND 利用日='日'", cn)
                adapter8.SelectCommand.Parameters.AddWithValue("@介護スタッフ", dt7.Rows(G)("氏名").ToString)
                adapter8.SelectCommand.Parameters.AddWithValue("@実施年月", 担当割当.cbo実施年月1.Text)

                dt8 = New DataTable()
                adapter8.Fill(dt8)

                For I As Integer = 0 To dt8.Rows.Count - 1

                    N = Hour(dt8.Rows(I)("開始").ToString)

                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 0, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 2), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If

                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 1 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 2 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 3 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 1)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 4 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 2)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 5 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 3)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 6 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 4)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 7 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 5)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 8 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 6)).Interior.ColorIndex = 8
                    End If
                    If dt8.Rows(I)("開始").ToShortTimeString = TimeSerial(N, 30, 0) And DateDiff("N", dt8.Rows(I)("開始").ToString, dt8.Rows(I)("終了").ToString) / 30 = 9 Then
                        .Range(.Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N - 1), .Cells(5 + N1 + N2 + N3 + N4 + N5 + N6 + G, 2 * N + 7)).Interior.ColorIndex = 8
                    End If
                Next
            Next

            担当割当.ToolStripProgressBar1.Value = 70

            ' When row 43, column 3 is blank, every row from 6 + N1 + ... + N7 through row 817 is
            ' deleted. The last staff row is 4 plus that sum, so one empty row is kept below the
            ' table. For example, with 12 staff in all, rows 5 to 16 hold staff, row 17 stays and
            ' rows 18 to 817 are removed.
            If .Cells(43, 3) = "" Then
                .Range(.Cells(6 + N1 + N2 + N3 + N4 + N5 + N6 + N7, 1), .Cells(817, 63)).EntireRow.Delete()
            End If

            ' The provider name comes from the first row of 事業者登録. If that table is empty, Rows(0)
            ' throws, the error is skipped and no name is written.
            adapter1 = New OleDb.OleDbDataAdapter("SELECT * FROM 事業者登録", cn)
            dt1 = New DataTable()
            adapter1.Fill(dt1)

            ' Max is called late-bound on the Application object over row 4, columns 66 and 67. A
            ' result of 5 or less writes the name to row 38, above 5 and up to 10 writes it to row
            ' 75, and above 10 writes nothing. These row numbers address the sheet as it stands
            ' after the deletion above.
            If CObj(xlApp).Max(.Cells(4, 66), .Cells(4, 67)) <= 5 Then
                .Cells(38, 2) = dt1.Rows(0)("居宅サービス事業者").ToString
            End If
            If CObj(xlApp).Max(.Cells(4, 66), .Cells(4, 67)) > 5 And CObj(xlApp).Max(.Cells(4, 66), .Cells(4, 67)) <= 10 Then
                .Cells(75, 2) = dt1.Rows(0)("居宅サービス事業者").ToString
            End If
            ' Row 4, columns 66 to 72, is emptied after being read, so those values are not
            ' carried into either saved file.
            .Cells(4, 66) = ""
            .Cells(4, 67) = ""
            .Cells(4, 68) = ""
            .Cells(4, 69) = ""
            .Cells(4, 70) = ""
            .Cells(4, 71) = ""
            .Cells(4, 72) = ""

        End With

        ' The database is closed before saving. Because of Resume Next, this line is reached even
        ' when earlier queries failed.
        cn.Close()
        cn.Dispose()

        ' With alerts off, SaveAs replaces an existing file of the same name, and the HTML export
        ' runs without confirmation prompts.
        xlApp.DisplayAlerts = False

        ' Clearing Err here means the check after the two saves reports only errors raised from
        ' this point on, not anything Resume Next skipped earlier.
        Err.Clear()
        ' The .xlsx name is built from the month text as it stands after the padding step, so it
        ' may differ from the name used to open the workbook.
        xlApp.ActiveWorkbook.SaveAs(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx")
        HTMLpath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "週間シフト表(" & 担当割当.cbo実施年月1.Text & ").htm"
        ' Saving the sheet in xlHtml format writes an .htm copy in the same folder with the same
        ' base name.
        xlSheet.SaveAs(HTMLpath, Microsoft.Office.Interop.Excel.XlFileFormat.xlHtml)
        ' If one or both saves failed, a single message is shown, carrying the description of the
        ' most recent error.
        If Err.Number <> 0 Then MsgBox("保存が失敗しました" & vbCrLf & vbCrLf & Err.Description)
        ' The active workbook is closed with changes saved. Alerts are restored only after this
        ' close, so it raises no prompt.
        xlApp.ActiveWorkbook.Close(True)
        xlApp.DisplayAlerts = True


        ' References are passed to MRComObject from the innermost object outward: sheet, sheet
        ' collection, workbook, then workbook collection. The Excel application is passed last,
        ' after Quit.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)

        ' This runs after ActiveWorkbook.Close above; if closing again raises an error, Resume
        ' Next skips it.
        xlBook.Close(False)
        MRComObject(xlBook, False)

        MRComObject(xlBooks, False)

        ' Quit ends the hidden Excel instance started at the top of the procedure.
        xlApp.Quit()
        MRComObject(xlApp, False)

    End Sub

End Module
