''' <summary>
''' Lets the user pick an hour and a minute by radio button, writes the time as HH:MM:00 into
''' 登録.txt勤務時間帯開始 on OK, and closes with the matching result.
''' </summary>
Public Class WorkingTableDialog1
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Each hour/minute button pair is tested; if no pair is checked, the field keeps its old
        ' text.
        For Each rdbHrs As RadioButton In Me.grpHrs.Controls
            For Each rdbMins As RadioButton In Me.grpMins.Controls
                If rdbHrs.Checked And rdbMins.Checked = True Then
                    ' The hour is the TabIndex, zero-padded below 10: TabIndex 7 with a minute
                    ' name ending "30" gives "07:30:00".
                    If rdbHrs.TabIndex <= 9 Then
                        登録.txt勤務時間帯開始.Text = "0" & rdbHrs.TabIndex & ":" & Microsoft.VisualBasic.Right(rdbMins.Name, 2) & ":00"
                    Else
                        登録.txt勤務時間帯開始.Text = rdbHrs.TabIndex & ":" & Microsoft.VisualBasic.Right(rdbMins.Name, 2) & ":00"
                    End If
                End If
            Next
        Next
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
