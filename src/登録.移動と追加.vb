' Handlers on this form move through records and prepare new ones, refreshing controls from an
' Access database over Jet OLE DB. TabControl1's selected index picks the data: tab 1 works on the
' サービス実施者 table, tab 2 on サービス受給者 and the service-code list, and tab 0 on 介護支援事業者 when adding.
' Each navigation handler clicks a binding navigator item first, so that bound text boxes show the
' new current record. It then queries by the name shown in those boxes. Adding is allowed only
' while cmdUpdate reads "更新". Adding on tab 1 or 2 changes that caption to "登録", which blocks
' further adds.
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' The move must come first: the name text boxes used as query parameters below show the
        ' current record only after the navigator has moved.
        Me.BindingNavigatorMovePreviousItem.PerformClick()

        Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        If con.State = ConnectionState.Open Then
            con.Close()
        End If

        ' The connection is opened once and stays open for every Fill below, and the Using block
        ' closes it when the handler ends, even after an exception.
        con.Open()

        If Me.TabControl1.SelectedIndex = 1 Then
            Dim ADA As New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名=?", con)
            ' OleDb binds "?" placeholders by position, so the name given here is only a label.
            ADA.SelectCommand.Parameters.AddWithValue("氏名", txt実施者氏名.Text)
            Dim DT As New DataTable

            ADA.Fill(DT)

            ' Rows(0) needs at least one row whose 氏名 matches the text box, or indexing throws.
            ' With duplicate names the first returned row is used. Each day box is set both ways,
            ' so no tick is left over from the earlier record.
            If DT.Rows(0)("出勤日月").ToString = True Then
                chk出勤日月.Checked = True
            Else
                chk出勤日月.Checked = False
            End If

            If DT.Rows(0)("出勤日火").ToString = True Then
                chk出勤日火.Checked = True
            Else
                chk出勤日火.Checked = False
            End If

            If DT.Rows(0)("出勤日水").ToString = True Then
                chk出勤日水.Checked = True
            Else
                chk出勤日水.Checked = False
            End If

            If DT.Rows(0)("出勤日木").ToString = True Then
                chk出勤日木.Checked = True
            Else
                chk出勤日木.Checked = False
            End If

            If DT.Rows(0)("出勤日金").ToString = True Then
                chk出勤日金.Checked = True
            Else
                chk出勤日金.Checked = False
            End If

            If DT.Rows(0)("出勤日土").ToString = True Then
                chk出勤日土.Checked = True
            Else
                chk出勤日土.Checked = False
            End If

            If DT.Rows(0)("出勤日日").ToString = True Then
                chk出勤日日.Checked = True
            Else
                chk出勤日日.Checked = False
            End If

            txt勤務時間帯開始.Text = DT.Rows(0)("勤務時間開始").ToString
            txt勤務時間帯終了.Text = DT.Rows(0)("勤務時間終了").ToString

        End If

        If Me.TabControl1.SelectedIndex = 2 Then

            If Me.サービス種別.Text <> "" Then

                ' Rows match when the first two characters of サービスコード equal the service-type text.
                ' A type of "11" matches codes "111111" and "112233" but not "121111".
                Dim ada2 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE Left(サービスコード,2)=?", con)
                ada2.SelectCommand.Parameters.AddWithValue("サービス種別", Me.サービス種別.Text)
                Dim DT2 As New DataTable

                ada2.Fill(DT2)

                Me.DataGridView1.DataSource = DT2
                Me.DataGridView1.Columns(0).Width = 100
                Me.DataGridView1.Columns(1).Width = 351
                Me.DataGridView1.RowHeadersWidth = 30

                ' Each row whose second column equals txtサービス内容 is selected. The grid scrolls so
                ' the last such row is at the top. If there is no match, the grid stays at its
                ' default position.
                For counter = 0 To DT2.Rows.Count - 1
                    If txtサービス内容.Text = Me.DataGridView1.Rows(counter).Cells(1).Value Then
                        Me.DataGridView1.FirstDisplayedScrollingRowIndex = counter
                        Me.DataGridView1.Rows(counter).Selected = True
                    End If
                Next
            End If

            txt受給者生年月日.Text = サービス受給者BindingSource.Current("生年月日").ToString
            ' The birth date is taken from the binding source's current row rather than from the
            ' query. The age-conversion handler is then called directly with this handler's own
            ' arguments.
            btnサービス受給者年齢変換_Click(sender, e)


            Dim ada3 As New OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 WHERE 氏名=?", con)
            ada3.SelectCommand.Parameters.AddWithValue("氏名", txt受給者氏名.Text)
            Dim DT3 As New DataTable

            ada3.Fill(DT3)

            If DT3.Rows(0)("利用日月").ToString = True Then
                chk利用日月.Checked = True
            Else
                chk利用日月.Checked = False
            End If

            If DT3.Rows(0)("利用日火").ToString = True Then
                chk利用日火.Checked = True
            Else
                chk利用日火.Checked = False
            End If

            If DT3.Rows(0)("利用日水").ToString = True Then
                chk利用日水.Checked = True
            Else
                chk利用日水.Checked = False
            End If

            If DT3.Rows(0)("利用日木").ToString = True Then
                chk利用日木.Checked = True
            Else
                chk利用日木.Checked = False
            End If

            If DT3.Rows(0)("利用日金").ToString = True Then
                chk利用日金.Checked = True
            Else
                chk利用日金.Checked = False
            End If

            If DT3.Rows(0)("利用日土").ToString = True Then
                chk利用日土.Checked = True
            Else
                chk利用日土.Checked = False
            End If

            If DT3.Rows(0)("利用日日").ToString = True Then
                chk利用日日.Checked = True
            Else
                chk利用日日.Checked = False
            End If

            ' These radio buttons are only ever set on, never off. When no field is true, the
            ' earlier record's choice stays checked. Where radios share a container, checking one
            ' clears the others, so the last true field wins.
            If DT3.Rows(0)("被保険者類別第1号").ToString = True Then
                rdo被保険者類別第1号.Checked = True
            End If

            If DT3.Rows(0)("被保険者類別第2号").ToString = True Then
                rdo被保険者類別第2号.Checked = True
            End If

            If DT3.Rows(0)("被保険者類別第3号").ToString = True Then
                rdo被保険者類別第3号.Checked = True
            End If

            txt時間帯開始.Text = DT3.Rows(0)("開始").ToString
            txt時間帯終了.Text = DT3.Rows(0)("終了").ToString

            ' As with the insured category, a record with neither sex field true leaves the
            ' previous radio selection in place.
            If DT3.Rows(0)("性別男").ToString = True Then
                rdo男.Checked = True
            End If

            If DT3.Rows(0)("性別女").ToString = True Then
                rdo女.Checked = True
            End If
        End If
        End Using

    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        Me.BindingNavigatorMoveFirstItem.PerformClick()

        Using con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        If con.State = ConnectionState.Open Then
            con.Close()
        End If

        con.Open()

        If Me.TabControl1.SelectedIndex = 1 Then
            Dim ADA As New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名=?", con)
            ADA.SelectCommand.Parameters.AddWithValue("氏名", txt実施者氏名.Text)
            Dim DT As New DataTable

            ADA.Fill(DT)

            ' Unlike the previous-record handler, these day boxes are only ever ticked here. A day
            ' that is false in the new record keeps whatever state the box had before.
            If DT.Rows(0)("出勤日月").ToString = True Then
                chk出勤日月.Checked = True
            End If

            If DT.Rows(0)("出勤日火").ToString = True Then
                chk出勤日火.Checked = True
            End If

            If DT.Rows(0)("出勤日水").ToString = True Then
                chk出勤日水.Checked = True
            End If

            If DT.Rows(0)("出勤日木").ToString = True Then
                chk出勤日木.Checked = True
            End If

            If DT.Rows(0)("出勤日金").ToString = True Then
                chk出勤日金.Checked = True
            End If

            If DT.Rows(0)("出勤日土").ToString = True Then
                chk出勤日土.Checked = True
            End If

            If DT.Rows(0)("出勤日日").ToString = True Then
                chk出勤日日.Checked = True
            End If

            txt勤務時間帯開始.Text = DT.Rows(0)("勤務時間開始").ToString
            txt勤務時間帯終了.Text = DT.Rows(0)("勤務時間終了").ToString

        End If

        If Me.TabControl1.SelectedIndex = 2 Then

            If Me.サービス種別.Text <> "" Then

                Dim ada2 As New OleDb.OleDbDataAdapter("SELECT * FROM 介護給付費単位数サービスコード WHERE Left(サービスコード,2)=?", con)
                ada2.SelectCommand.Parameters.AddWithValue("サービス種別", Me.サービス種別.Text)
                Dim DT2 As New DataTable

                ada2.Fill(DT2)

                Me.DataGridView1.DataSource = DT2
                Me.DataGridView1.Columns(0).Width = 100
                Me.DataGridView1.Columns(1).Width = 351
                Me.DataGridView1.RowHeadersWidth = 30

                For counter = 0 To DT2.Rows.Count - 1
                    If txtサービス内容.Text = Me.DataGridView1.Rows(counter).Cells(1).Value Then
                        Me.DataGridView1.FirstDisplayedScrollingRowIndex = counter
                        Me.DataGridView1.Rows(counter).Selected = True
                    End If
                Next
            End If

            txt受給者生年月日.Text = サービス受給者BindingSource.Current("生年月日").ToString
            btnサービス受給者年齢変換_Click(sender, e)


            Dim ada3 As New OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 WHERE 氏名=?", con)
            ada3.SelectCommand.Parameters.AddWithValue("氏名", txt受給者氏名.Text)
            Dim DT3 As New DataTable

            ada3.Fill(DT3)

            ' Here the field value itself, not its text, is compared with True. The box is cleared
            ' explicitly when the value is not true.
            If DT3.Rows(0)("利用日月") = True Then
                chk利用日月.Checked = True
            Else
                chk利用日月.Checked = False
            End If

            If DT3.Rows(0)("利用日火") = True Then
                chk利用日火.Checked = True
            Else
                chk利用日火.Checked = False
            End If

            If DT3.Rows(0)("利用日水") = True Then
                chk利用日水.Checked = True
            Else
                chk利用日水.Checked = False
            End If

            If DT3.Rows(0)("利用日木") = True Then
                chk利用日木.Checked = True
            Else
                chk利用日木.Checked = False
            End If

            If DT3.Rows(0)("利用日金") = True Then
                chk利用日金.Checked = True
            Else
                chk利用日金.Checked = False
            End If

            If DT3.Rows(0)("利用日土") = True Then
                chk利用日土.Checked = True
            Else
                chk利用日土.Checked = False
            End If

            If DT3.Rows(0)("利用日日") = True Then
                chk利用日日.Checked = True
            Else
                chk利用日日.Checked = False
            End If

            If DT3.Rows(0)("被保険者類別第1号").ToString = True Then
                rdo被保険者類別第1号.Checked = True
            End If

            If DT3.Rows(0)("被保険者類別第2号").ToString = True Then
                rdo被保険者類別第2号.Checked = True
            End If

            If DT3.Rows(0)("被保険者類別第3号").ToString = True Then
                rdo被保険者類別第3号.Checked = True
            End If

            txt時間帯開始.Text = DT3.Rows(0)("開始").ToString
            txt時間帯終了.Text = DT3.Rows(0)("終了").ToString

            If DT3.Rows(0)("性別男").ToString = True Then
                rdo男.Checked = True
            End If

            If DT3.Rows(0)("性別女").ToString = True Then
                rdo女.Checked = True
            End If
        End If
        End Using

    End Sub

    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click

        ' The caption works as the form's mode flag. "更新" means no pending new record, so a new
        ' row may be added. Any other caption shows the message below instead.
        If cmdUpdate.Text = "更新" Then
            Me.BindingNavigatorAddNewItem.PerformClick()

            If Me.TabControl1.SelectedIndex = 0 Then
                ' This connection is never opened explicitly. Fill opens and closes it by itself.
                ' There is no row-count check on this tab; an empty table gives 1 through the rule
                ' below.
                Dim con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
                Dim ada As New OleDb.OleDbDataAdapter("SELECT 整理番号 FROM 介護支援事業者", con)
                Dim DT As New DataTable

                ada.Fill(DT)

                ' The proposed number is the highest stored number plus one, or 1 when none is
                ' stored. With providers 1, 3 and 4 stored, it proposes 5.
                txt介護支援事業者整理番号.Text = Val(DT.Compute("Max(整理番号)", "").ToString) + 1

            End If


            If Me.TabControl1.SelectedIndex = 1 Then
                Dim con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
                Dim ada As New OleDb.OleDbDataAdapter("SELECT * FROM サービス実施者 ", con)
                Dim DT As New DataTable

                ada.Fill(DT)

                ' With no stored staff, nothing below runs. The month, number, day boxes and
                ' caption are then left as they were, and the caption stays "更新".
                If DT.Rows.Count <> 0 Then
                    '年月
                    If Date.Now.Month < 10 Then
                        ' The year is shown as H followed by the calendar year minus 1988. The
                        ' month is zero-padded to two digits: month 7 gives ".07", month 11 gives
                        ' ".11".
                        Me.cbo実施年月.Text = "H" & Date.Now.Year - 1988 & ".0" & Date.Now.Month
                    Else
                        Me.cbo実施年月.Text = "H" & Date.Now.Year - 1988 & "." & Date.Now.Month
                    End If

                    ' Like the provider number, this is the highest staff number plus one.
                    txt実施者整理番号.Text = Val(DT.Compute("Max(整理番号)", "").ToString) + 1

                    chk出勤日月.Checked = False
                    chk出勤日火.Checked = False
                    chk出勤日水.Checked = False
                    chk出勤日木.Checked = False
                    chk出勤日金.Checked = False
                    chk出勤日金.Checked = False
                    chk出勤日土.Checked = False
                    chk出勤日日.Checked = False

                    ' Changing the caption makes the next add click show the message until the new
                    ' staff record is registered.
                    Me.cmdUpdate.Text = "登録"

                    txt生年月日スタッフ.Text = ""

                End If
            End If

            If Me.TabControl1.SelectedIndex = 2 Then
                Dim con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
                Dim ada As New OleDb.OleDbDataAdapter("SELECT * FROM サービス受給者 ", con)
                Dim DT As New DataTable

                ada.Fill(DT)

                If DT.Rows.Count <> 0 Then
                    '年月
                    If Date.Now.Month < 10 Then
                        ' This is the same year and month text as on the staff tab, written to the
                        ' client tab's field.
                        Me.txt実施年月1.Text = "H" & Date.Now.Year - 1988 & ".0" & Date.Now.Month
                    Else
                        Me.txt実施年月1.Text = "H" & Date.Now.Year - 1988 & "." & Date.Now.Month
                    End If

                    ' The client number is the highest client number plus one. With clients 1
                    ' to 12 stored, it proposes 13.
                    txt整理番号.Text = Val(DT.Compute("Max(整理番号)", "").ToString) + 1

                    ' The day boxes are cleared so the new client starts with no usage days,
                    ' whatever the record shown before had.
                    chk利用日月.Checked = False
                    chk利用日火.Checked = False
                    chk利用日水.Checked = False
                    chk利用日木.Checked = False
                    chk利用日金.Checked = False
                    chk利用日金.Checked = False
                    chk利用日土.Checked = False
                    chk利用日日.Checked = False

                    ' As on the staff tab, this caption blocks another add until the new client is
                    ' registered.
                    Me.cmdUpdate.Text = "登録"

                    txt時間帯開始.Text = ""
                    txt時間帯終了.Text = ""

                    ' Both sex radios are cleared so that neither stays checked from the record
                    ' shown before the add.
                    rdo男.Checked = False
                    rdo女.Checked = False

                End If
            End If
        Else
            ' The message asks the user to press the 登録 button first. No row is added and no field
            ' changes.
            MessageBox.Show("[登録」ボタンを押し、「登録」してください。")
            Exit Sub
        End If
    End Sub

End Class
