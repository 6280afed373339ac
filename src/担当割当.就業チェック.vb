' Handles the check button by showing message boxes about how the selected staff member fits the
' day's schedule in the recipient grid. It opens an Access database through OleDb and reads the
' day's on-duty staff count. It then takes one of two paths, chosen by whether the staff cell of
' the first grid row is empty. If it is empty, the end time of one row plus travel minutes is
' compared with the start time of a later row. Otherwise the staff member's assignments for the
' chosen weekday are counted, and the first and last recipients they serve are named. All inputs
' come from the grid and the weekday, staff and travel combo boxes, so these must hold values
' before the click.
Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

    Private Sub btn就業チェック_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn就業チェック.Click

        ' The Using block disposes the connection, and so closes it, on every exit from the
        ' handler, including an exception thrown by Fill or by a grid lookup.
        Using t担当AccessConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' The weekday text is appended to the column name, so with 月 selected the filter reads the
        ' column 出勤日月. Only the row count of this result is used later, as an offset into the
        ' grid.
        Dim t担当oledbad9 = New System.Data.OleDb.OleDbDataAdapter("SELECT 氏名 FROM サービス実施者 WHERE 出勤日" & cbo曜日0.Text & "=True ORDER BY 勤務時間開始 ; ", t担当AccessConnection)
        Dim t担当dataTable9 = New System.Data.DataTable
        ' Fill opens the still-closed connection itself and closes it again once the rows are
        ' read.
        t担当oledbad9.Fill(t担当dataTable9)
        ' Opening the connection here keeps it open for the weekday queries below, and Fill then
        ' leaves it open. The Using block closes it at the end.
        t担当AccessConnection.Open()

        ' The staff combo is enabled on every click, before either branch runs.
        cboサービス実施者.Enabled = True

        ' An empty staff cell in the first grid row selects the travel-time check, and any value
        ' there selects the weekday summary. The grid needs at least one row for this test.
        If IsDBNull(サービス受給者DataGridView.Rows(0).Cells(4).Value) = True Then
            For i = 0 To サービス受給者DataGridView.Rows.Count - 1
                ' The loop visits every row but acts only on the one whose index equals the staff
                ' combo's SelectedIndex, so the list position doubles as a grid row. With nothing
                ' selected the index is -1 and no message appears.
                If cboサービス実施者.SelectedIndex = i Then
                    ' The start is the row's column 3 time plus the travel minutes. Val reads the
                    ' leading number of the combo text and gives 0 for text that is not a number.
                    ' TimeSerial carries minute overflow into the hour, so 10:50 with 20 minutes
                    ' of travel becomes TimeSerial(10, 70, 0), which is 11:10.
                    Dim startime = TimeSerial(Hour(サービス受給者DataGridView.Rows(i).Cells(3).Value), Minute(サービス受給者DataGridView.Rows(i).Cells(3).Value) + Val(cbo移動時間.Text), Second(サービス受給者DataGridView.Rows(i).Cells(3).Value))
                    ' The compared time is column 2 of the row offset by the on-duty count. With 3
                    ' staff on duty and SelectedIndex 1, row 4 is read, and that row must exist in
                    ' the grid.
                    Dim endtime = TimeSerial(Hour(サービス受給者DataGridView.Rows(t担当dataTable9.Rows.Count + i).Cells(2).Value), Minute(サービス受給者DataGridView.Rows(t担当dataTable9.Rows.Count + i).Cells(2).Value), Second(サービス受給者DataGridView.Rows(t担当dataTable9.Rows.Count + i).Cells(2).Value))
                    ' Equal times count as available, and only a start later than the compared
                    ' time gives the out-of-hours message. For example, 11:10 against 11:00 shows
                    ' the first message.
                    If startime > endtime Then
                        MessageBox.Show(cboサービス実施者.Text & "さんは､" & サービス受給者DataGridView.Rows(i).Cells(0).Value & "さんに対し、就業時間外です。", "", MessageBoxButtons.OK)
                    Else
                        MessageBox.Show(cboサービス実施者.Text & "さんは､" & サービス受給者DataGridView.Rows(i).Cells(0).Value & "さんに対し、就業可能です。", "", MessageBoxButtons.OK)
                    End If
                End If
            Next i
        Else
            ' Each weekday case runs the same steps with only the day literal changed, so an edit
            ' to one case has to be copied to all seven. Text that matches none of the cases shows
            ' nothing.
            Select Case cbo曜日0.Text

                Case "月"

                    Dim t月DataTable11 As System.Data.DataTable
                    Dim t月oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t月始Index As Integer
                    Dim t月終Index As Integer

                    ' Walking downward and overwriting on each match leaves the index of the
                    ' lowest matching row, which is the first visit in grid order. With no match
                    ' the index stays 0.
                    For t月終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        ' Column 4 holds the assigned staff name, matched exactly against the
                        ' combo text.
                        If サービス受給者DataGridView.Rows(t月終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t月始Index = t月終Index
                        End If
                    Next

                    ' Grouping by staff and day, then filtering in HAVING, yields at most one row.
                    ' Its 介護スタッフのカウント field is the number of 割当表 rows for this staff member on
                    ' Monday.
                    t月oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='月'));", t担当AccessConnection)
                    ' OleDb binds parameters by position, so this value fills the single ? in the
                    ' HAVING clause; the name given here plays no part in binding.
                    t月oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    t月DataTable11 = New System.Data.DataTable
                    t月oledbad6.Fill(t月DataTable11)

                    ' No row means the staff member has no Monday assignments, and the case ends
                    ' without a message.
                    If t月DataTable11.Rows.Count > 0 Then

                        ' Scanning from the bottom, the first match is the last visit in grid
                        ' order, and it supplies the end of the day.
                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                ' The message joins the count, the first row's name and column 2
                                ' start, and this row's name and column 3 end. Format with "t"
                                ' renders each time in the current culture's short time pattern.
                                ' First and last follow grid row order, not the time values.
                                MessageBox.Show(cboサービス実施者.Text & "さんは、月曜日は" & t月DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t月始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t月始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                ' Exit For stops at the first match, so only one summary box is
                                ' shown.
                                Exit For
                            End If

                        Next

                    End If

                ' Tuesday repeats the Monday steps, and only the 火 literal in the query and the
                ' message differs.
                Case "火"

                    Dim t火DataTable11 As System.Data.DataTable
                    Dim t火oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t火始Index As Integer
                    Dim t火終Index As Integer

                    For t火終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        If サービス受給者DataGridView.Rows(t火終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t火始Index = t火終Index
                        End If
                    Next

                    t火oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='火'));", t担当AccessConnection)
                    t火oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    ' A new table is created on each click, so a count from an earlier click never
                    ' carries over.
                    t火DataTable11 = New System.Data.DataTable
                    t火oledbad6.Fill(t火DataTable11)

                    If t火DataTable11.Rows.Count > 0 Then

                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                MessageBox.Show(cboサービス実施者.Text & "さんは、火曜日は" & t火DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t火始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t火始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                Exit For
                            End If

                        Next

                    End If

                ' In the Wednesday case the start index is found before the query runs, so it is
                ' computed even when the staff member has no Wednesday rows.
                Case "水"

                    Dim t水DataTable11 As System.Data.DataTable
                    Dim t水oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t水始Index As Integer
                    Dim t水終Index As Integer

                    For t水終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        If サービス受給者DataGridView.Rows(t水終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t水始Index = t水終Index
                        End If
                    Next

                    t水oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='水'));", t担当AccessConnection)
                    t水oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    t水DataTable11 = New System.Data.DataTable
                    t水oledbad6.Fill(t水DataTable11)

                    If t水DataTable11.Rows.Count > 0 Then

                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                MessageBox.Show(cboサービス実施者.Text & "さんは、水曜日は" & t水DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t水始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t水始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                Exit For
                            End If

                        Next

                    End If

                ' The Thursday case uses 木 both in the HAVING clause and in the message text.
                Case "木"

                    Dim t木DataTable11 As System.Data.DataTable
                    Dim t木oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t木始Index As Integer
                    Dim t木終Index As Integer

                    For t木終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        If サービス受給者DataGridView.Rows(t木終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t木始Index = t木終Index
                        End If
                    Next

                    t木oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='木'));", t担当AccessConnection)
                    t木oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    t木DataTable11 = New System.Data.DataTable
                    t木oledbad6.Fill(t木DataTable11)

                    If t木DataTable11.Rows.Count > 0 Then

                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                MessageBox.Show(cboサービス実施者.Text & "さんは、木曜日は" & t木DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t木始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t木始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                Exit For
                            End If

                        Next

                    End If

                ' In the Friday case the count comes from 割当表, while the first and last recipients
                ' come from the grid rows.
                Case "金"

                    Dim t金DataTable11 As System.Data.DataTable
                    Dim t金oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t金始Index As Integer
                    Dim t金終Index As Integer

                    For t金終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        If サービス受給者DataGridView.Rows(t金終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t金始Index = t金終Index
                        End If
                    Next

                    t金oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='金'));", t担当AccessConnection)
                    t金oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    t金DataTable11 = New System.Data.DataTable
                    t金oledbad6.Fill(t金DataTable11)

                    If t金DataTable11.Rows.Count > 0 Then

                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                MessageBox.Show(cboサービス実施者.Text & "さんは、金曜日は" & t金DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t金始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t金始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                Exit For
                            End If

                        Next

                    End If

                ' In the Saturday case, as in the other cases, the variables declared inside a
                ' Case block are scoped to that block, which is why each case declares its own
                ' names.
                Case "土"

                    Dim t土DataTable11 As System.Data.DataTable
                    Dim t土oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t土始Index As Integer
                    Dim t土終Index As Integer

                    For t土終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        If サービス受給者DataGridView.Rows(t土終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t土始Index = t土終Index
                        End If
                    Next

                    t土oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='土'));", t担当AccessConnection)
                    t土oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    t土DataTable11 = New System.Data.DataTable
                    t土oledbad6.Fill(t土DataTable11)

                    If t土DataTable11.Rows.Count > 0 Then

                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                MessageBox.Show(cboサービス実施者.Text & "さんは、土曜日は" & t土DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t土始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t土始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                Exit For
                            End If

                        Next

                    End If

                ' Sunday is the last case checked; after it the Using block closes the connection.
                Case "日"

                    Dim t日DataTable11 As System.Data.DataTable
                    Dim t日oledbad6 As System.Data.OleDb.OleDbDataAdapter
                    Dim t日始Index As Integer
                    Dim t日終Index As Integer

                    For t日終Index = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                        If サービス受給者DataGridView.Rows(t日終Index).Cells(4).Value = cboサービス実施者.Text Then
                            t日始Index = t日終Index
                        End If
                    Next

                    t日oledbad6 = New System.Data.OleDb.OleDbDataAdapter("SELECT Count(割当表.介護スタッフ) AS 介護スタッフのカウント, 割当表.介護スタッフ, 割当表.利用日 FROM 割当表 GROUP BY 割当表.介護スタッフ, 割当表.利用日 HAVING (((割当表.介護スタッフ)=?) AND ((割当表.利用日)='日'));", t担当AccessConnection)
                    t日oledbad6.SelectCommand.Parameters.AddWithValue("@介護スタッフ", cboサービス実施者.Text)
                    t日DataTable11 = New System.Data.DataTable
                    t日oledbad6.Fill(t日DataTable11)

                    If t日DataTable11.Rows.Count > 0 Then

                        For i2 As Integer = サービス受給者DataGridView.Rows.Count - 1 To 0 Step -1

                            ' The same exact name match as in the first scan picks the last Sunday
                            ' row for this staff member.
                            If サービス受給者DataGridView.Rows(i2).Cells(4).Value = cboサービス実施者.Text Then
                                MessageBox.Show(cboサービス実施者.Text & "さんは、日曜日は" & t日DataTable11.Rows(0)("介護スタッフのカウント").ToString & "人を担当し、" & vbNewLine _
                                & "介護する最初の人は、" & サービス受給者DataGridView.Rows(t日始Index).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(t日始Index).Cells(2).Value, "t") & "に開始し、" & vbNewLine _
                                & "最後の人は、" & サービス受給者DataGridView.Rows(i2).Cells(0).Value & "さんで" & Format(サービス受給者DataGridView.Rows(i2).Cells(3).Value, "t") & "に終了します", "就業状況", MessageBoxButtons.OK)
                                Exit For
                            End If

                        Next

                    End If

            End Select

        End If

        End Using
    End Sub
End Class
