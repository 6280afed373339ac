''' <summary>
''' Shows a month calendar as a 7-column, 6-row grid of day labels built once at load, then refilled
''' by UpdateCalendar whenever the shared year, month and day fields change through the arrow labels
''' or the year and month combo boxes. UpdateCalendar places day 1 under its weekday, hides unused
''' cells, colours today and a fixed set of month-day pairs, and boxes the current day. Clicking a
''' day records it, uses two SQL Server queries to find the last day of the month that falls 180
''' days later, writes both values as "H"-prefixed strings into text boxes on 登録, and closes the
''' form.
''' </summary>
Public Class Calendar1
    Dim curPosCalendar As Integer
    Dim currentYear, currentMonth, currentDay As Integer
    ''' <summary>
    ''' Cells 0 to 41 are created and used; cell i sits in column i Mod 7 (0 is Sunday) and row i \
    ''' 7.
    ''' </summary>
    Dim lblDays(42) As Label  '日付表示用のLabel

    Private Sub Calendar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid must exist before UpdateCalendar runs, because UpdateCalendar reads every
        ' element of lblDays without a null check.
        AddCalendarControls()

        currentYear = Date.Now.Year
        currentMonth = Date.Now.Month
        currentDay = Date.Now.Day

        UpdateCalendar()
    End Sub

    '該当するコントロールをフォームに追加する
    Private Sub AddCalendarControls()
        Dim i As Integer
        Dim x As Integer
        Dim y As Integer

        Dim lblWeek(7) As Label  '曜日表示用のLabel

        Dim offsetX As Integer = 20 '最初の位置
        Dim offsetY As Integer = 10
        Dim width As Integer = 30
        Dim height As Integer = 20

        Dim fontWeek As New Font("MS UI Gothic", 9)
        Dim fontDays As New Font("MS UI Gothic", 12)
        Dim fontWeekEn As New Font("Arial", 8)
        Dim fontDaysEn As New Font("Arial", 12)

        Dim colorWeek As Color = Color.SteelBlue
        Dim colorDays As Color = Color.Gainsboro
        Dim colorSun As Color = Color.MistyRose
        Dim colorSat As Color = Color.Lavender

        Dim weekName() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}

        '前月ボタン
        lblPrevMonth.Cursor = Cursors.PanWest
        ' Removing the handler before adding it keeps one subscription per arrow label, so a click
        ' moves one month even if this method runs again.
        RemoveHandler lblPrevMonth.Click, AddressOf lblPrevMonth_Click
        AddHandler lblPrevMonth.Click, AddressOf lblPrevMonth_Click

        '次月ボタン
        lblNextMonth.Cursor = Cursors.PanEast
        RemoveHandler lblNextMonth.Click, AddressOf lblNextMonth_Click
        AddHandler lblNextMonth.Click, AddressOf lblNextMonth_Click

        '曜日
        For i = 0 To 6
            lblWeek(i) = New Label()
            With lblWeek(i)
                .Text = weekName(i)
                .Font = fontWeekEn
                .ForeColor = colorWeek
                .Width = width
                .Height = height
                .TextAlign = ContentAlignment.MiddleCenter
                ' The weekday header sits one row-height below offsetY, leaving the top row for
                ' the month controls.
                .Location = New Point(offsetX + width * i, offsetY + height)
            End With
            Me.Controls.Add(lblWeek(i))
        Next

        '日付のラベルを生成
        For i = 0 To 41
            lblDays(i) = New Label()
            With lblDays(i)
                .Font = fontDaysEn

                .ForeColor = colorWeek
                .Width = width
                .Height = height

                x = (width) * (i Mod 7) + offsetX
                ' Day rows start two row-heights below offsetY, under the header; for example cell
                ' 15 goes to column 1, row 2, so x = 50 and y = 90.
                y = (height) * (i \ 7) + offsetY + (height * 2)

                .Location = New Point(x, y)

                .BackColor = colorDays
                ' Weekend backgrounds come from the column alone and stay fixed as months change,
                ' and lblDays_MouseLeave restores these same colours.
                If i Mod 7 = 0 Then .BackColor = colorSun
                If i Mod 7 = 6 Then .BackColor = colorSat
                ' The Tag stores the cell index so the click handler can recover the grid position
                ' of the clicked label.
                .Tag = i.ToString()
                .Cursor = Cursors.Hand
            End With
            Me.Controls.Add(lblDays(i))

            AddHandler lblDays(i).Click, AddressOf lblDays_Click
            AddHandler lblDays(i).MouseEnter, AddressOf lblDays_MouseEnter
            AddHandler lblDays(i).MouseLeave, AddressOf lblDays_MouseLeave
        Next

    End Sub

    '該当するコントールの内容や位置を更新する
    Private Sub UpdateCalendar()
        Dim i As Integer
        Dim d As Integer

        Dim dtToday As Date = Date.Today
        Dim dtDraw As Date = New Date(currentYear, currentMonth, 1)

        ' DayOfWeek converts to 0 for Sunday through 6 for Saturday, which matches the grid's
        ' column numbering.
        Dim startPos As Integer = dtDraw.DayOfWeek
        Dim dayCount As Integer = Date.DaysInMonth(currentYear, currentMonth)

        Dim selectedColor As Color = Color.Tomato
        Dim currentColor As Color = Color.SteelBlue
        Dim basicColor As Color = Color.Gainsboro

        Dim drawDays As Integer = 0

        '年と月を表す表示
        cbo年.Text = currentYear.ToString()
        cbo月.Text = currentMonth.ToString()


        '各日付を描画
        For i = 0 To 41
            With lblDays(i)
                ' Visible cells are startPos through startPos + dayCount - 1. After the last day,
                ' drawDays equals dayCount and the test fails for the remaining cells. A 31-day
                ' month starting on Saturday fills cells 6 to 36, and 42 cells cover the largest
                ' possible case.
                If i >= startPos And drawDays < dayCount Then
                    drawDays = i - startPos + 1
                    .Text = drawDays.ToString()
                    .TextAlign = ContentAlignment.MiddleCenter

                    .ForeColor = currentColor

                    '今日の日付が現在描画している日付と同じだった場合は、色替え
                    If drawDays = dtToday.Day And currentYear = dtToday.Year And currentMonth = dtToday.Month Then
                        .ForeColor = selectedColor
                    End If
                    ' cbo年.Text was set from currentYear above, so these checks depend only on the
                    ' day and month. The 20 March and 24 November checks compare against today's
                    ' year instead, so they are coloured only in the current year.
                    If drawDays = 1 And currentYear = cbo年.Text And currentMonth = 1 Then
                        .ForeColor = selectedColor    '元日
                    End If
                    If drawDays = 14 And currentYear = cbo年.Text And currentMonth = 1 Then
                        .ForeColor = selectedColor    '成人の日
                    End If
                    If drawDays = 11 And currentYear = cbo年.Text And currentMonth = 2 Then
                        .ForeColor = selectedColor    '建国記念の日
                    End If
                    If drawDays = 20 And currentYear = dtToday.Year And currentMonth = 3 Then
                        .ForeColor = selectedColor    '春分の日
                    End If
                    If drawDays = 29 And currentYear = cbo年.Text And currentMonth = 4 Then
                        .ForeColor = selectedColor    '昭和の日
                    End If
                    If drawDays = 3 And currentYear = cbo年.Text And currentMonth = 5 Then
                        .ForeColor = selectedColor    '憲法記念日
                    End If
                    If drawDays = 4 And currentYear = cbo年.Text And currentMonth = 5 Then
                        .ForeColor = selectedColor    '国民の休日
                    End If
                    If drawDays = 5 And currentYear = cbo年.Text And currentMonth = 5 Then
                        .ForeColor = selectedColor    '子供の日
                    End If
                    If drawDays = 21 And currentYear = cbo年.Text And currentMonth = 7 Then
                        .ForeColor = selectedColor    '海の日
                    End If
                    If drawDays = 15 And currentYear = cbo年.Text And currentMonth = 9 Then
                        .ForeColor = selectedColor    '敬老の日
                    End If
                    If drawDays = 23 And currentYear = cbo年.Text And currentMonth = 9 Then
                        .ForeColor = selectedColor   '秋分の日
                    End If
                    If drawDays = 13 And currentYear = cbo年.Text And currentMonth = 10 Then
                        .ForeColor = selectedColor   '体育の日
                    End If
                    If drawDays = 3 And currentYear = cbo年.Text And currentMonth = 11 Then
                        .ForeColor = selectedColor   '文化の日
                    End If
                    If drawDays = 24 And currentYear = dtToday.Year And currentMonth = 11 Then
                        .ForeColor = selectedColor    '勤労感謝の日
                    End If
                    If drawDays = 23 And currentYear = cbo年.Text And currentMonth = 12 Then
                        .ForeColor = selectedColor   '天皇誕生日
                    End If

                    .BorderStyle = BorderStyle.None
                    .Visible = True
                Else
                    .Visible = False
                End If
            End With
        Next

        ' Converts the day number to a cell index; a month starting on Wednesday (startPos 3) puts
        ' day 1 at cell 3 and day 10 at cell 12.
        curPosCalendar = currentDay + startPos - 1
        lblDays(curPosCalendar).BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub lblPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As New Date(currentYear, currentMonth, currentDay)

        ' AddMonths keeps the day when it can and otherwise uses the target month's last day, so
        ' 31 March moves to the end of February. currentDay follows that value.
        dt = dt.AddMonths(-1)

        currentYear = dt.Year
        currentMonth = dt.Month
        currentDay = dt.Day

        UpdateCalendar()
    End Sub

    Private Sub lblNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dt As New Date(currentYear, currentMonth, currentDay)

        dt = dt.AddMonths(1)

        currentYear = dt.Year
        currentMonth = dt.Month
        currentDay = dt.Day

        UpdateCalendar()
    End Sub


    Private Sub lblDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim drawDays As String
        Dim dtBeginDate1 As String
        Dim dtEndDate1 As String

        Dim dtBeginMonth As String

        ' Only visible labels, which hold day numbers, can be clicked, so the Text converts to an
        ' Integer.
        currentDay = CType(CType(sender, Label).Text, Integer)
        ' The old border must be cleared before curPosCalendar is overwritten, or two cells would
        ' stay boxed.
        lblDays(curPosCalendar).BorderStyle = BorderStyle.None
        CType(sender, Label).BorderStyle = BorderStyle.FixedSingle
        curPosCalendar = CType(CType(sender, Label).Tag, Integer)

        ' The year prefix is the year minus 1988, so a year of 2010 gives "H22.04.01" for its 1
        ' April.
        drawDays = "H" & (currentYear.ToString("0000") - 1988) & "." & currentMonth.ToString("00") & "." & currentDay.ToString("00")
        dtBeginDate1 = currentYear.ToString("0000") + "." + currentMonth.ToString("00") + "." + currentDay.ToString("00")

        Dim Query15 As String
        Using con15 As New SqlClient.SqlConnection(My.Settings.わりあてーる体験版_H21FY_ConnectionString)
        Dim da15 As SqlClient.SqlDataAdapter
        Dim dt15 As DataTable
        Dim da150 As SqlClient.SqlDataAdapter
        Dim dt150 As DataTable

        con15.Open()

        '一旦6ヶ月先の日付を読み込む
        Query15 = "SELECT DATEADD(day,180,@beginDate)"
        da15 = New SqlClient.SqlDataAdapter(Query15, con15)
        da15.SelectCommand.Parameters.AddWithValue("@beginDate", dtBeginDate1)
        dt15 = New DataTable()
        da15.Fill(dt15)
        dtEndDate1 = CStr(dt15.Rows(0).Item(0))

        '180日後の月の末日を計算する
        Query15 = "SELECT  DATEADD(day,-1,  CONVERT(date,  CONVERT(varchar,YEAR(DATEADD(month,1,@endDate))) + ' / ' + " + _
                   " CONVERT(varchar,month(DATEADD(month,1,@endDate))) + '/01'))"
        da150 = New SqlClient.SqlDataAdapter(Query15, con15)
        da150.SelectCommand.Parameters.AddWithValue("@endDate", dtEndDate1)
        dt150 = New DataTable()
        da150.Fill(dt150)


        ' Takes the first four characters as the year, characters 6 and 7 as the month and the
        ' last two as the day, so the result depends on how CStr formats the returned value.
        dtBeginMonth = "H" & (Strings.Left(CStr(dt150.Rows(0).Item(0)), 4) - 1988) & "." & Mid(CStr(dt150.Rows(0).Item(0)), 6, 2) & "." & Strings.Right(CStr(dt150.Rows(0).Item(0)), 2)
        End Using

        登録.txt認定有効期間開始.Text = drawDays
        登録.txt認定有効期間終了.Text = dtBeginMonth

        ' The day labels are taken off the form before it closes.
        For i As Integer = 0 To 41
            Me.Controls.Remove(lblDays(i))
        Next i

        Me.Close()
    End Sub

    Private Sub lblDays_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the hovered cell turns white; leaving any cell resets the whole grid.
        CType(sender, Label).BackColor = Color.White
    End Sub

    'カーソルがカレンダーから離れると色を戻す。
    Private Sub lblDays_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer

        Dim basicColor As Color = Color.Gainsboro
        Dim SunColor As Color = Color.MistyRose
        Dim SatColor As Color = Color.Lavender

        '各日付を描画
        For i = 0 To 41
            With lblDays(i)
                ' Recovers each cell's column from its Tag, giving Sunday and Saturday the same
                ' colours AddCalendarControls set.
                Select Case CType(.Tag, Integer) Mod 7
                    Case 0
                        .BackColor = SunColor   '日曜日
                    Case 6
                        .BackColor = SatColor   '土曜日
                    Case Else
                        .BackColor = basicColor '平日
                End Select
            End With
        Next
    End Sub

    Private Sub Cancel_Button_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub OK_Button_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    '年、月のコンボボックス
    Private Sub cbo月_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo月.SelectedIndexChanged
        Dim dt As New Date(currentYear, currentMonth, currentDay)

        ' DateSerial rolls an excess day into the next month, so day 31 with month 4 yields 1 May.
        ' currentMonth then becomes 5, which UpdateCalendar writes back to cbo月.
        dt = DateSerial(CInt(cbo年.Text), CInt(cbo月.Text), currentDay)

        currentYear = dt.Year
        currentMonth = dt.Month
        currentDay = dt.Day

        UpdateCalendar()

    End Sub

    Private Sub cbo年_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo年.SelectedIndexChanged
        Dim dt As New Date(currentYear, currentMonth, currentDay)

        ' With the month unchanged, only 29 February changes the month, rolling to 1 March in a
        ' non-leap year.
        dt = DateSerial(CInt(cbo年.Text), currentMonth, currentDay)

        currentYear = dt.Year
        currentMonth = dt.Month
        currentDay = dt.Day

        UpdateCalendar()


    End Sub
End Class
