Partial Module 計画
    ''' <summary>
    ''' Marks ○ in lbl計1 to lbl計31 for each day of the chosen month whose weekday matches the 利用日 of
    ''' a 割当表 row for the staff in lbl介護スタッフ and the client in lbl利用者. The code treats lblWeekDay0
    ''' as the weekday of day 1. A weekday k days after it falls on days 1+k, 8+k, 15+k and 22+k,
    ''' plus 29+k only when the month is that long. If lblWeekDay0 holds none of the seven weekday
    ''' characters, no branch runs and every label stays blank.
    ''' </summary>
    Public Sub 予定日表示()

        実施記録兼確認書.lbl計1.Text = ""
        実施記録兼確認書.lbl計2.Text = ""
        実施記録兼確認書.lbl計3.Text = ""
        実施記録兼確認書.lbl計4.Text = ""
        実施記録兼確認書.lbl計5.Text = ""
        実施記録兼確認書.lbl計6.Text = ""
        実施記録兼確認書.lbl計7.Text = ""
        実施記録兼確認書.lbl計8.Text = ""
        実施記録兼確認書.lbl計9.Text = ""
        実施記録兼確認書.lbl計10.Text = ""
        実施記録兼確認書.lbl計11.Text = ""
        実施記録兼確認書.lbl計12.Text = ""
        実施記録兼確認書.lbl計13.Text = ""
        実施記録兼確認書.lbl計14.Text = ""
        実施記録兼確認書.lbl計15.Text = ""
        実施記録兼確認書.lbl計16.Text = ""
        実施記録兼確認書.lbl計17.Text = ""
        実施記録兼確認書.lbl計18.Text = ""
        実施記録兼確認書.lbl計19.Text = ""
        実施記録兼確認書.lbl計20.Text = ""
        実施記録兼確認書.lbl計21.Text = ""
        実施記録兼確認書.lbl計22.Text = ""
        実施記録兼確認書.lbl計23.Text = ""
        実施記録兼確認書.lbl計24.Text = ""
        実施記録兼確認書.lbl計25.Text = ""
        実施記録兼確認書.lbl計26.Text = ""
        実施記録兼確認書.lbl計27.Text = ""
        実施記録兼確認書.lbl計28.Text = ""
        実施記録兼確認書.lbl計29.Text = ""
        実施記録兼確認書.lbl計30.Text = ""
        実施記録兼確認書.lbl計31.Text = ""

        ' The 31 clears above must run before any marking. The branches below only ever set ○ and
        ' never blank a label, so without the clears, marks from an earlier month, client or staff
        ' would stay on the sheet. Labels past the month's length are never written below, so they
        ' keep the blank from this clear. The query filters by staff only: rows for all of that
        ' staff's clients come back, and the client match is done per row in the loops.
        Dim Aデータ As New OleDb.OleDbDataAdapter("SELECT * FROM 割当表 WHERE 介護スタッフ= ?", cn)
        ' OleDb binds parameters by position, not by name. This value fills the single ? in the
        ' query, and the name given here plays no part in matching. If another ? is added to the
        ' query, its parameter must be added in the same order.
        Aデータ.SelectCommand.Parameters.AddWithValue("@介護スタッフ", 実施記録兼確認書.lbl介護スタッフ.Text)
        ' A new, empty DataTable is made on each call, so rows from an earlier run cannot add
        ' marks to this one. Fill builds its columns from the SELECT * result. The loops below
        ' read the 利用日 and 利用者 columns by name, so if 割当表 lacks either column, DataRow.Item throws
        ' ArgumentException at the first row read, after the labels have already been cleared.
        Dim dtデータ As New DataTable
        ' Fill opens cn if it is closed and closes it again afterwards. With zero rows, every loop
        ' below runs zero times and all labels stay blank. A failing query throws here, before any
        ' ○ is written, so the labels keep their blank state.
        Aデータ.Fill(dtデータ)

        '28日だけ
        If System.DateTime.DaysInMonth(CInt(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988), CInt(Right(担当割当.cbo実施年月1.Text, 2))) = "28" Then

            ' A 28-day month is only February of a common year under the Gregorian calendar that
            ' DaysInMonth uses. Every weekday gets exactly four days, and lbl計29 to lbl計31 are
            ' never marked. Here day 1 is Monday, so Monday rows mark 1, 8, 15, 22, and Sunday,
            ' six days later, marks 7, 14, 21, 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "月" Then
                ' In the Monday branches each weekday gets its own pass over the rows, while the
                ' other branches test all seven weekdays in one pass. The outcome is the same,
                ' because every pass only sets labels and never reads or clears them.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    ' A row must match both weekday and client. And evaluates both sides for every
                    ' row. Matching is exact text equality, so a 利用日 holding anything other than
                    ' the single weekday character is skipped. Several rows with the same weekday
                    ' just write the same ○ again, so duplicates change nothing.
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        ' With evaluates 実施記録兼確認書 once, and each .lbl計N inside refers to that same
                        ' form, whose labels were cleared at the top. The number in a label name
                        ' is the day of the month, so lbl計8 is day 8. This block writes the four
                        ' Mondays of a month whose day 1 is a Monday.
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            ' 22 is the last Monday written here. 22 + 7 = 29 lies past a 28-day
                            ' month, so lbl計29 keeps the blank from the opening clear.
                            .lbl計22.Text = "○"
                        End With
                    End If
                Next
                ' Tuesday is one day after Monday, so its dates start at 1 + 1 = 2 and step by
                ' seven: 2, 9, 16, 23. This pass starts again at row 0 and reads every row,
                ' independently of the Monday pass above.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                Next
                ' Wednesday, two days on, gives 3, 10, 17, 24. Across the seven passes, each of
                ' lbl計1 to lbl計28 is written by exactly one weekday. A change to any date list
                ' must keep that one-to-one split, or a day would be ticked under the wrong
                ' weekday.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                Next
                ' Thursday, three days on, gives 4, 11, 18, 25. A client with rows for both Monday
                ' and Thursday matches once in the first pass and once in this one, and ends with
                ' eight labels ticked.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
                ' Friday, four days on, gives 5, 12, 19, 26. The next Friday would be 26 + 7 = 33,
                ' which no month reaches.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
                ' Saturday, five days on, gives 6, 13, 20, 27. Together with Sunday's 7 to 28 in
                ' the next pass, the week closes without gaps, so a client booked on all seven
                ' weekdays ends with every label from 1 to 28 ticked.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
                ' After this last pass, the six other weekday tests of this 28-day block fail,
                ' because lblWeekDay0 is 月. DaysInMonth is then computed again for each of the 29,
                ' 30 and 31 tests, and those fail too for this month.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                Next


            End If
            ' These are separate If blocks rather than ElseIf, but at most one runs because the
            ' label text can equal only one weekday. Day 1 is Tuesday. Monday is six days after
            ' Tuesday, so Monday rows mark 1+6 = 7, then 14, 21, 28, and Tuesday takes 1, 8, 15,
            ' 22.
            If 実施記録兼確認書.lblWeekDay0.Text = "火" Then
                ' With day 1 on Tuesday, a single pass is enough. Each row runs through seven
                ' separate weekday tests, and because the 利用日 cell holds one value, at most one of
                ' those tests succeeds for that row.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        ' Offsets count forward from day 1 and wrap after Sunday. Monday is the
                        ' day before Tuesday, but there is no day 0 on the sheet, so Monday's
                        ' first date is the one six days on, at day 7.
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                        End With
                    End If
                    ' Wednesday is the day after Tuesday: 1 + 1 = 2, then 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Thursday, two days after Tuesday, takes 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Friday, three days on, takes 4, 11, 18, 25. Its next date, 32, would not
                    ' exist even in a long month.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Saturday, four days on, takes 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Sunday, five days on, takes 6, 13, 20, 27. Day 7, the last slot of the first
                    ' week, already went to Monday at the top of this loop.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Wednesday. Monday is five days on and marks 6, 13, 20, 27. Tuesday is six
            ' days on and marks 7, 14, 21, 28. Wednesday takes 1, 8, 15, 22.
            If 実施記録兼確認書.lblWeekDay0.Text = "水" Then
                ' Day 1 is Wednesday. The loop body has the same seven tests as the Tuesday
                ' branch, with every date list shifted one weekday later. For example, Wednesday
                ' moves from 2 to 1 and Monday from 7 to 6.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                        End With
                    End If
                    ' Thursday, one day after Wednesday, marks 2, 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Friday, two days on, marks 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Saturday, three days on, marks 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Sunday, four days on, marks 5, 12, 19, 26. With Monday at 6 and Tuesday at
                    ' 7, the first week from day 1 to day 7 is fully assigned.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Thursday. Counting from Thursday, Friday is 1, Saturday 2, Sunday 3 and
            ' Monday 4, so Monday rows mark 5, 12, 19, 26. Wednesday, at offset 6, marks 7, 14,
            ' 21, 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "木" Then
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Tuesday falls between Monday's 5 and Wednesday's 7, so it takes day 6 and
                    ' its repeats 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Thursday, the weekday of day 1, takes 1, 8, 15, 22 and stops there, because
                    ' 29 is past this month's 28 days.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                        End With
                    End If
                    ' Friday, one day on, gives 2, 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Saturday, two days on, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Sunday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Friday. Monday sits three days on and marks 4, 11, 18, 25. Sunday sits two
            ' days on and marks 3, 10, 17, 24.
            If 実施記録兼確認書.lblWeekDay0.Text = "金" Then
                ' Day 1 is Friday. The pass tests the weekdays in Monday-to-Sunday order, but that
                ' order does not change the result, because no test depends on the outcome of
                ' another.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Tuesday, four days after Friday, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Wednesday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Thursday, six days on, gives 7, 14, 21, 28, and 28 is the last day of this
                    ' month.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Friday takes day 1 and its repeats 8, 15, 22.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                        End With
                    End If
                    ' Saturday, one day on, gives 2, 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Saturday. Sunday follows at offset 1 (2, 9, 16, 23) and Monday at offset 2
            ' (3, 10, 17, 24). Friday is last, at offset 6.
            If 実施記録兼確認書.lblWeekDay0.Text = "土" Then
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Tuesday, three days after Saturday (counting Sunday and Monday on the way),
                    ' gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Wednesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Thursday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Friday's 7, 14, 21, 28 end the month. lbl計28 is the highest label any 28-day
                    ' branch writes.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Saturday, the weekday of day 1, takes 1, 8, 15, 22.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Sunday. Monday is at offset 1 and marks 2, 9, 16, 23. Saturday is at offset
            ' 6 and marks 7, 14, 21, 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "日" Then
                ' With day 1 on Sunday, Monday to Saturday fall on days 2 to 7 in calendar order.
                ' Each later date adds a multiple of seven.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Tuesday, two days after Sunday, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Wednesday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Thursday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Friday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Sunday, the weekday of day 1, takes 1, 8, 15, 22. This is the last test the
                    ' 28-day block can run.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                        End With
                    End If
                Next
            End If
        End If

        ' Year and month come from the text of 担当割当.cbo実施年月1. Characters 2 and 3 plus 1988 give
        ' the year, and the last two characters give the month. For example, "25" at characters 2
        ' and 3 with a text ending in "04" gives DaysInMonth(2013, 4) = 30. The string "25" plus
        ' 1988 is a numeric addition under late conversion, not concatenation. Both parts must be
        ' numeric and the month must be 1 to 12, or the conversion or DaysInMonth throws. The
        ' Integer result is compared with a string literal, which is converted to a number for the
        ' test. The same expression is evaluated again for each of the four length checks, and
        ' only one can be true, since DaysInMonth returns 28 to 31.
        If System.DateTime.DaysInMonth(CInt(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988), CInt(Right(担当割当.cbo実施年月1.Text, 2))) = "29" Then
            ' A 29-day month is only February of a leap year. Day 29 is exactly four weeks after
            ' day 1, so only the weekday in lblWeekDay0 gains a fifth mark. Every other weekday
            ' keeps four.
            If 実施記録兼確認書.lblWeekDay0.Text = "月" Then
                ' In a leap-year February that starts on Monday, Monday rows get five marks and
                ' the other six weekdays get four each. That makes 5 + 6 × 4 = 29, so each label
                ' from 1 to 29 has exactly one owner, and lbl計30 and lbl計31 stay blank.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            ' Day 29 is 1 + 28, so it goes with Monday here, the weekday of day 1.
                            .lbl計29.Text = "○"
                        End With
                    End If
                Next
                ' Tuesday, one day on, gives 2, 9, 16, 23. Its next date, 30, would be past day
                ' 29.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                Next
                ' Wednesday, two days on, gives 3, 10, 17, 24.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                Next
                ' Thursday, three days on, gives 4, 11, 18, 25.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
                ' Friday, four days on, gives 5, 12, 19, 26.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
                ' Saturday, five days on, gives 6, 13, 20, 27.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
                ' Sunday, six days on, gives 7, 14, 21, 28. Only the Monday pass above reaches day
                ' 29.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                Next


            End If
            ' Day 1 is Tuesday. Tuesday rows take 1, 8, 15, 22, 29. Monday, six days on, takes 7,
            ' 14, 21, 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "火" Then
                ' Apart from lbl計29 in the Tuesday test, this pass writes the same labels as the
                ' 28-day Tuesday branch above. A change to one of these date tables has to be made
                ' in the matching table there as well.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            ' lbl計29 is written only in the 29-, 30- and 31-day blocks. In a
                            ' 28-day month it keeps its blank.
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Wednesday, one day after Tuesday, gives 2, 9, 16, 23. 30 would be past the
                    ' month.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Thursday, two days on, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Friday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Saturday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Sunday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Wednesday. Wednesday alone reaches 29. Monday, at offset 5, marks 6, 13,
            ' 20, 27.
            If 実施記録兼確認書.lblWeekDay0.Text = "水" Then
                ' Day 1 is Wednesday in a leap-year February. Five Wednesdays (1, 8, 15, 22, 29)
                ' plus four dates for each of the six other weekdays add up to all 29 labels.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Tuesday, six days after Wednesday, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Wednesday's fifth date is 1 + 28 = 29, the last day of the month.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Thursday, one day on, gives 2, 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Friday, two days on, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Saturday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Sunday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Thursday. Thursday alone reaches 29. Sunday, at offset 3, marks 4, 11, 18,
            ' 25.
            If 実施記録兼確認書.lblWeekDay0.Text = "木" Then
                ' Day 1 is Thursday. Monday, four days on, gives 5, 12, 19, 26.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Tuesday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Wednesday, six days on, gives 7, 14, 21, 28. It is the latest weekday in the
                    ' week that starts on day 1, so its dates end one day short of 29.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Thursday takes 1, 8, 15, 22 and the fifth date 1 + 28 = 29.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Friday, one day on, gives 2, 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Saturday, two days on, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Friday. Friday alone reaches 29. Saturday, at offset 1, marks 2, 9, 16, 23.
            If 実施記録兼確認書.lblWeekDay0.Text = "金" Then
                ' Day 1 is Friday. Monday, three days on, gives 4, 11, 18, 25.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Tuesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Wednesday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Thursday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Friday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Sunday, two days on, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Saturday. Saturday alone reaches 29. Friday is the farthest, at offset 6,
            ' with 7, 14, 21, 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "土" Then
                ' Day 1 is Saturday. Monday, two days on, gives 3, 10, 17, 24.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Tuesday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Wednesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Thursday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Saturday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Sunday, one day on, gives 2, 9, 16, 23.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Sunday. Sunday alone reaches 29. Monday, one day on, marks 2, 9, 16, 23.
            If 実施記録兼確認書.lblWeekDay0.Text = "日" Then
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                        End With
                    End If
                    ' Tuesday, two days after Sunday, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Wednesday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Thursday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Friday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Saturday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Sunday takes 1, 8, 15, 22 and 29. This is the last test the 29-day block can
                    ' run.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                Next
            End If
        End If


        ' In a 30-day month, days 29 and 30 are 28 days after days 1 and 2. So the weekday of day
        ' 1 and the weekday after it each get five marks, and the other five weekdays get four.
        If System.DateTime.DaysInMonth(CInt(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988), CInt(Right(担当割当.cbo実施年月1.Text, 2))) = "30" Then
            '30日だけ
            If 実施記録兼確認書.lblWeekDay0.Text = "月" Then
                ' Day 1 is Monday. Monday gains 29 and Tuesday gains 30. Wednesday through Sunday
                ' stop at 24 to 28.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    ' Monday takes 1, 8, 15, 22 and its fifth date 1 + 28 = 29.
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                Next
                ' Tuesday takes 2, 9, 16, 23 and its fifth date 2 + 28 = 30, the last day of the
                ' month.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            ' lbl計30 is written only in the 30- and 31-day blocks, so in February
                            ' it keeps the blank from the opening clear.
                            .lbl計30.Text = "○"
                        End With
                    End If
                Next
                ' Wednesday would need 3 + 28 = 31, which a 30-day month does not have, so it
                ' stops at 24.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                Next
                ' Thursday, three days on, gives 4, 11, 18, 25.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
                ' Friday, four days on, gives 5, 12, 19, 26.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
                ' Saturday, five days on, gives 6, 13, 20, 27.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
                ' Sunday, six days on, gives 7, 14, 21, 28. Two weekdays with five marks and five
                ' with four give 2 × 5 + 5 × 4 = 30 labels, one per day.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                Next



            End If
            ' Day 1 is Tuesday. Tuesday gains 29 and Wednesday gains 30. Monday, at the far end of
            ' the week, stops at 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "火" Then
                ' Day 1 is Tuesday. Monday's dates are 7, 14, 21, 28, six days after each Tuesday.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Tuesday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Wednesday, one day on, takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Thursday, two days on, stops at 24, because 3 + 28 = 31 is past the month.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Friday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Saturday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Sunday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Wednesday. Wednesday gains 29 and Thursday gains 30. Monday and Tuesday, at
            ' offsets 5 and 6, stop at 27 and 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "水" Then
                ' Day 1 is Wednesday. Monday, five days on, gives 6, 13, 20, 27.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Wednesday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Thursday, one day on, takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Friday, two days on, gives 3, 10, 17, 24. A fifth Friday at 31 would need a
                    ' 31-day month.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Saturday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Sunday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Thursday. Thursday gains 29 and Friday gains 30. Monday, at offset 4, marks
            ' 5, 12, 19, 26.
            If 実施記録兼確認書.lblWeekDay0.Text = "木" Then
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Tuesday, five days after Thursday, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Wednesday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Thursday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Friday, one day on, takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Saturday, two days on, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Sunday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
            End If

            ' Day 1 is Friday. Friday gains 29 and Saturday gains 30. Sunday, at offset 2, stops
            ' at 24.
            If 実施記録兼確認書.lblWeekDay0.Text = "金" Then
                ' Day 1 is Friday. Monday, three days on, gives 4, 11, 18, 25.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Tuesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Wednesday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Thursday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Friday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Saturday, one day on, takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Saturday. Saturday gains 29 and Sunday, the next weekday, gains 30.
            If 実施記録兼確認書.lblWeekDay0.Text = "土" Then
                ' Day 1 is Saturday. Monday, two days on, gives 3, 10, 17, 24.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Tuesday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Wednesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Thursday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Friday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Saturday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Sunday, one day on, takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Sunday. Sunday gains 29 and Monday gains 30. The week wraps, so Monday is
            ' offset 1 from Sunday: 2 + 28 = 30.
            If 実施記録兼確認書.lblWeekDay0.Text = "日" Then
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Tuesday, two days after Sunday, gives 3, 10, 17, 24.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                        End With
                    End If
                    ' Wednesday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Thursday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Friday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Saturday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Sunday takes 1, 8, 15, 22 and 29. This is the last test the 30-day block can
                    ' run.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                Next
            End If


        End If


        ' In a 31-day month, days 29, 30 and 31 repeat the weekdays of days 1, 2 and 3. So three
        ' consecutive weekdays, starting with lblWeekDay0, get five marks each.
        If System.DateTime.DaysInMonth(CInt(Mid(担当割当.cbo実施年月1.Text, 2, 2) + 1988), CInt(Right(担当割当.cbo実施年月1.Text, 2))) = "31" Then
            '31日だけ
            If 実施記録兼確認書.lblWeekDay0.Text = "月" Then
                ' Day 1 is Monday. Monday gains 29, Tuesday 30 and Wednesday 31.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    ' Monday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                Next
                ' Tuesday takes 2, 9, 16, 23 and 30.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                Next
                ' Wednesday takes 3, 10, 17, 24 and 3 + 28 = 31.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            ' lbl計31 is written only in 31-day months. In shorter months it keeps
                            ' the blank from the opening clear.
                            .lbl計31.Text = "○"
                        End With
                    End If
                Next
                ' Thursday, three days on, stops at 25, because 4 + 28 = 32 is past any month.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
                ' Friday, four days on, gives 5, 12, 19, 26.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
                ' Saturday, five days on, gives 6, 13, 20, 27.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
                ' Sunday, six days on, gives 7, 14, 21, 28. Three weekdays with five marks and
                ' four with four give 3 × 5 + 4 × 4 = 31 labels, one per day.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                Next


            End If
            ' Day 1 is Tuesday. Tuesday gains 29, Wednesday 30 and Thursday 31.
            If 実施記録兼確認書.lblWeekDay0.Text = "火" Then
                ' Day 1 is Tuesday. Monday, six days on, gives 7, 14, 21, 28.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Tuesday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Wednesday takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Thursday takes 3, 10, 17, 24 and 31.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            .lbl計31.Text = "○"
                        End With
                    End If
                    ' Friday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Saturday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Sunday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Wednesday. Wednesday gains 29, Thursday 30 and Friday 31.
            If 実施記録兼確認書.lblWeekDay0.Text = "水" Then
                ' Day 1 is Wednesday. Monday, five days on, gives 6, 13, 20, 27.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Tuesday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Wednesday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Thursday takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Friday takes 3, 10, 17, 24 and 31.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            .lbl計31.Text = "○"
                        End With
                    End If
                    ' Saturday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Sunday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Thursday. Thursday gains 29, Friday 30 and Saturday 31.
            If 実施記録兼確認書.lblWeekDay0.Text = "木" Then
                ' Day 1 is Thursday. Monday, four days on, gives 5, 12, 19, 26.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Tuesday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Wednesday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Thursday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Friday takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Saturday takes 3, 10, 17, 24 and 31.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            .lbl計31.Text = "○"
                        End With
                    End If
                    ' Sunday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Friday. Friday gains 29, Saturday 30 and Sunday 31.
            If 実施記録兼確認書.lblWeekDay0.Text = "金" Then
                ' Day 1 is Friday. Monday, three days on, gives 4, 11, 18, 25.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Tuesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Wednesday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Thursday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Friday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Saturday takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    ' Sunday takes 3, 10, 17, 24 and 31. In this branch the three five-mark
                    ' weekdays run Friday, Saturday, Sunday.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            .lbl計31.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Saturday. Saturday gains 29 and Sunday 30. After the week wraps, Monday, at
            ' offset 2, gains 3 + 28 = 31.
            If 実施記録兼確認書.lblWeekDay0.Text = "土" Then
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            .lbl計31.Text = "○"
                        End With
                    End If
                    ' Tuesday, three days after Saturday, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Wednesday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Thursday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Friday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Saturday takes 1, 8, 15, 22 and 29.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                    ' Sunday, one day on, takes 2, 9, 16, 23 and 30.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                Next
            End If
            ' Day 1 is Sunday. Sunday gains 29, Monday 30 and Tuesday 31, with Tuesday at offset 2
            ' giving 3 + 28.
            If 実施記録兼確認書.lblWeekDay0.Text = "日" Then
                ' Day 1 is Sunday. Monday, one day on, takes 2, 9, 16, 23 and 30.
                For i As Integer = 0 To dtデータ.Rows.Count - 1
                    If dtデータ.Rows(i).Item("利用日") = "月" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計2.Text = "○"
                            .lbl計9.Text = "○"
                            .lbl計16.Text = "○"
                            .lbl計23.Text = "○"
                            .lbl計30.Text = "○"
                        End With
                    End If
                    If dtデータ.Rows(i).Item("利用日") = "火" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計3.Text = "○"
                            .lbl計10.Text = "○"
                            .lbl計17.Text = "○"
                            .lbl計24.Text = "○"
                            .lbl計31.Text = "○"
                        End With
                    End If
                    ' Wednesday, three days on, gives 4, 11, 18, 25.
                    If dtデータ.Rows(i).Item("利用日") = "水" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計4.Text = "○"
                            .lbl計11.Text = "○"
                            .lbl計18.Text = "○"
                            .lbl計25.Text = "○"
                        End With
                    End If
                    ' Thursday, four days on, gives 5, 12, 19, 26.
                    If dtデータ.Rows(i).Item("利用日") = "木" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計5.Text = "○"
                            .lbl計12.Text = "○"
                            .lbl計19.Text = "○"
                            .lbl計26.Text = "○"
                        End With
                    End If
                    ' Friday, five days on, gives 6, 13, 20, 27.
                    If dtデータ.Rows(i).Item("利用日") = "金" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計6.Text = "○"
                            .lbl計13.Text = "○"
                            .lbl計20.Text = "○"
                            .lbl計27.Text = "○"
                        End With
                    End If
                    ' Saturday, six days on, gives 7, 14, 21, 28.
                    If dtデータ.Rows(i).Item("利用日") = "土" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計7.Text = "○"
                            .lbl計14.Text = "○"
                            .lbl計21.Text = "○"
                            .lbl計28.Text = "○"
                        End With
                    End If
                    ' Sunday takes 1, 8, 15, 22 and 29. This is the last test the method runs, and
                    ' after it every label shows either ○ or the blank set at the start.
                    If dtデータ.Rows(i).Item("利用日") = "日" And _
                    dtデータ.Rows(i).Item("利用者") = 実施記録兼確認書.lbl利用者.Text Then
                        With 実施記録兼確認書
                            .lbl計1.Text = "○"
                            .lbl計8.Text = "○"
                            .lbl計15.Text = "○"
                            .lbl計22.Text = "○"
                            .lbl計29.Text = "○"
                        End With
                    End If
                Next
            End If
        End If
    End Sub

End Module
