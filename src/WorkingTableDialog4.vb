Public Class WorkingTableDialog4
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        For Each spctrlHrs As RadioButton In grpHrs.Controls
            For Each spctrlMins As RadioButton In grpMins.Controls
                If spctrlHrs.Checked And spctrlMins.Checked Then
                    If spctrlHrs.TabIndex <= 9 Then
                        登録.txt時間帯終了.Text = "0" & spctrlHrs.TabIndex & ":" & Strings.Right(spctrlMins.Name, 2)
                    Else
                        登録.txt時間帯終了.Text = spctrlHrs.TabIndex & ":" & Strings.Right(spctrlMins.Name, 2)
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
