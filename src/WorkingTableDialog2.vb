Public Class WorkingTableDialog2
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim returnValue As Integer
        ' Each hour button is paired with each minute button, and the checked pair sets the end
        ' time: hours from TabIndex, zero-padded up to 9, and minutes from the name's last two
        ' characters, so TabIndex 7 with a name ending "30" gives "07:30". Every control in both
        ' groups must be a RadioButton.
        For Each spctrlHrs As RadioButton In grpHrs.Controls
            For Each spctrlMins As RadioButton In grpMins.Controls
                If spctrlHrs.Checked And spctrlMins.Checked Then
                    '選択した時間を選択済の時間帯から表示済みの以降に移し変える
                    If spctrlHrs.TabIndex <= 9 Then
                        '10時未満は「07」という表記
                        '枝番号が振ってある時間をテキストボックスに移し変える
                        登録.txt勤務時間帯終了.Text = "0" & spctrlHrs.TabIndex & ":" & Strings.Right(spctrlMins.Name, 2)
                    Else
                        '10時以降は「12」という表記
                        登録.txt勤務時間帯終了.Text = spctrlHrs.TabIndex & ":" & Strings.Right(spctrlMins.Name, 2)
                    End If
                End If
            Next
        Next
        ' The prompt appears even if no pair was checked. Only an OK answer starts 登録.Timer2.
        returnValue = MsgBox("点滅するボタンを点滅後クリックし、データを登録／更新してください", MsgBoxStyle.Information, "登録")
        Select Case returnValue
            Case vbOK
                登録.Timer2.Interval = 250
                登録.Timer2.Tag = 10
                登録.Timer2.Enabled = True
        End Select
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves 登録's end-time text untouched.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
