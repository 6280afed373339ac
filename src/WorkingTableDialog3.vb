''' <summary>
''' A time picker whose OK button joins the checked hour and minute radio buttons into hh:mm text
''' and writes it to the box that 時刻欄 returns; WorkingTableDialog4 overrides that property to fill
''' the end time instead.
''' </summary>
Public Class WorkingTableDialog3
    ' The box the chosen time goes to: the visit's start here, its end in WorkingTableDialog4.
    Protected Overridable ReadOnly Property 時刻欄 As TextBox
        Get
            Return 登録.txt時間帯開始
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Every control inside grpHrs and grpMins must be a RadioButton, because For Each casts
        ' each control it visits.
        For Each rdbHrs As RadioButton In Me.grpHrs.Controls
            For Each rdbMins As RadioButton In Me.grpMins.Controls
                If rdbHrs.Checked And rdbMins.Checked = True Then
                    ' The hour is the button's TabIndex, padded to two digits, and the minutes are
                    ' the last two characters of the minute button's name, so TabIndex 9 with a
                    ' name ending in "30" writes "09:30". If no pair is checked, the box keeps its
                    ' text, yet OK is still returned.
                    If rdbHrs.TabIndex <= 9 Then
                        時刻欄.Text = "0" & rdbHrs.TabIndex & ":" & Microsoft.VisualBasic.Right(rdbMins.Name, 2)
                    Else
                        時刻欄.Text = rdbHrs.TabIndex & ":" & Microsoft.VisualBasic.Right(rdbMins.Name, 2)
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
