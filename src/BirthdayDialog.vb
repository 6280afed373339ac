''' <summary>
''' A date picker that builds a Japanese-era birth date string and writes it into a text box on the
''' 登録 form. Toggling an era (tgl明治, tgl大正, tgl昭和) refills cbo年 with that era's years and blanks
''' cbo月. On OK, the checked day button in grpDays supplies the day through its TabIndex, and
''' 登録.TabControl1.SelectedIndex decides which field receives the result. The Load handler is then
''' rerun to uncheck every toggle and blank both combos before the dialog closes. Cancel closes
''' without writing anything.
''' </summary>
Public Class BirthdayDialog
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'チェックされているラジオボタンを識別する名前から日付を取得
        For Each c As RadioButton In grpDays.Controls
            ' The day is read from the button's TabIndex, so each day button's TabIndex must equal
            ' its day, 1 to 31. Every control in grpDays must be a RadioButton, because the For
            ' Each casts each one and any other control type would throw.
            If c.Checked Then

                ' The era blocks are tested one after another, and each checked era writes its own
                ' prefix. If no era is checked, nothing is written, but the dialog still closes
                ' with OK.
                If tgl明治.Checked Then
                    ' Tab 1 fills the staff birth date and tab 2 fills the recipient's; on any
                    ' other tab nothing is written.
                    If 登録.TabControl1.SelectedIndex = 1 Then
                        ' Days up to 9 get a leading zero so the day is always two digits. For
                        ' example, year "45", month "3" and TabIndex 7 give "M45.3.07", while
                        ' TabIndex 12 gives "M45.3.12". The month is copied from cbo月.Text
                        ' unpadded.
                        If c.TabIndex <= 9 Then
                            登録.txt生年月日スタッフ.Text = "M" & cbo年.Text() & "." & cbo月.Text() & ".0" & c.TabIndex
                        Else
                            登録.txt生年月日スタッフ.Text = "M" & cbo年.Text() & "." & cbo月.Text() & "." & c.TabIndex
                        End If
                    End If
                    If 登録.TabControl1.SelectedIndex = 2 Then
                        If c.TabIndex <= 9 Then
                            登録.txt受給者生年月日.Text = "M" & cbo年.Text() & "." & cbo月.Text() & ".0" & c.TabIndex
                        Else
                            登録.txt受給者生年月日.Text = "M" & cbo年.Text() & "." & cbo月.Text() & "." & c.TabIndex
                        End If
                    End If
                End If

                If tgl大正.Checked Then
                    If 登録.TabControl1.SelectedIndex = 1 Then
                        If c.TabIndex <= 9 Then
                            登録.txt生年月日スタッフ.Text = "T" & cbo年.Text() & "." & cbo月.Text() & ".0" & c.TabIndex
                        Else
                            登録.txt生年月日スタッフ.Text = "T" & cbo年.Text() & "." & cbo月.Text() & "." & c.TabIndex
                        End If
                    End If
                    If 登録.TabControl1.SelectedIndex = 2 Then
                        If c.TabIndex <= 9 Then
                            登録.txt受給者生年月日.Text = "T" & cbo年.Text() & "." & cbo月.Text() & ".0" & c.TabIndex
                        Else
                            登録.txt受給者生年月日.Text = "T" & cbo年.Text() & "." & cbo月.Text() & "." & c.TabIndex
                        End If
                    End If
                End If

                If tgl昭和.Checked Then
                    If 登録.TabControl1.SelectedIndex = 1 Then
                        If c.TabIndex <= 9 Then
                            登録.txt生年月日スタッフ.Text = "S" & cbo年.Text() & "." & cbo月.Text() & ".0" & c.TabIndex
                        Else
                            登録.txt生年月日スタッフ.Text = "S" & cbo年.Text() & "." & cbo月.Text() & "." & c.TabIndex
                        End If
                    End If
                    If 登録.TabControl1.SelectedIndex = 2 Then
                        If c.TabIndex <= 9 Then
                            登録.txt受給者生年月日.Text = "S" & cbo年.Text() & "." & cbo月.Text() & ".0" & c.TabIndex
                        Else
                            登録.txt受給者生年月日.Text = "S" & cbo年.Text() & "." & cbo月.Text() & "." & c.TabIndex
                        End If
                    End If
                End If

            End If
        Next

        ' Rerunning the Load handler unchecks every toggle and blanks both combos, so the next
        ' showing starts empty. Unchecking an era toggle also fires its CheckedChanged handler,
        ' which refills cbo年.
        cbo月.Text = ""
        BirthdayDialog_Load(sender, e)
        cbo月.Text = ""
        ' Setting DialogResult lets a ShowDialog caller tell OK from Cancel.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves the 登録 text boxes and this dialog's selections as they are.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub


    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl明治.CheckedChanged
        ' This runs on every Checked change, unchecking included, so cbo年 always holds the list of
        ' the toggle that changed last. The 明治 years 41 to 45 are added as integers.
        cbo年.Items.Clear()
        With cbo年.Items

            .Add(41)
            .Add(42)
            .Add(43)
            .Add(44)
            .Add(45)

        End With
        ' A month picked under the previous era is dropped, so the month must be chosen again.
        cbo月.Text = ""
    End Sub

    Private Sub tgl大正_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl大正.CheckedChanged
        cbo年.Items.Clear()
        With cbo年.Items

            ' Single-digit 大正 years are added as zero-padded strings so the year in the output is
            ' two digits, for example "T05.". From 10 upward, integers already show two digits.
            .Add("01")
            .Add("02")
            .Add("03")
            .Add("04")
            .Add("05")
            .Add("06")
            .Add("07")
            .Add("08")
            .Add("09")
            .Add(10)
            .Add(11)
            .Add(12)
            .Add(13)
            .Add(14)
            .Add(15)

        End With
        cbo月.Text = ""
    End Sub

    Private Sub tgl昭和_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl昭和.CheckedChanged
        cbo年.Items.Clear()
        With cbo年.Items

            ' The 昭和 years 1 to 63 use the same padding, with "01" to "09" as strings and 10
            ' upward as integers.
            .Add("01")
            .Add("02")
            .Add("03")
            .Add("04")
            .Add("05")
            .Add("06")
            .Add("07")
            .Add("08")
            .Add("09")
            .Add(10)
            .Add(11)
            .Add(12)
            .Add(13)
            .Add(14)
            .Add(15)
            .Add(16)
            .Add(17)
            .Add(18)
            .Add(19)
            .Add(20)
            .Add(21)
            .Add(22)
            .Add(23)
            .Add(24)
            .Add(25)
            .Add(26)
            .Add(27)
            .Add(28)
            .Add(29)
            .Add(30)
            .Add(31)
            .Add(32)
            .Add(33)
            .Add(34)
            .Add(35)
            .Add(36)
            .Add(37)
            .Add(38)
            .Add(39)
            .Add(40)
            .Add(41)
            .Add(42)
            .Add(43)
            .Add(44)
            .Add(45)
            .Add(46)
            .Add(47)
            .Add(48)
            .Add(49)
            .Add(50)
            .Add(51)
            .Add(52)
            .Add(53)
            .Add(54)
            .Add(55)
            .Add(56)
            .Add(57)
            .Add(58)
            .Add(59)
            .Add(60)
            .Add(61)
            .Add(62)
            .Add(63)


        End With
        cbo月.Text = ""
    End Sub

    Private Sub BirthdayDialog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The month is blanked whenever the dialog is activated, including when the user returns
        ' to it from another window.
        cbo月.Text = ""
    End Sub

    Private Sub BirthdayDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This handler also runs from OK_Button_Click as a reset, not only when the form loads.
        tgl明治.Checked = False
        tgl大正.Checked = False
        tgl昭和.Checked = False
        cbo年.Text = ""
        cbo月.Text = ""
        tglDays1.Checked = False
        tglDays2.Checked = False
        tglDays3.Checked = False
        tglDays4.Checked = False
        tglDays5.Checked = False
        tglDays6.Checked = False
        tglDays7.Checked = False
        tglDays8.Checked = False
        tglDays9.Checked = False
        tglDays10.Checked = False
        tglDays11.Checked = False
        tglDays12.Checked = False
        tglDays13.Checked = False
        tglDays14.Checked = False
        tglDays15.Checked = False
        tglDays16.Checked = False
        tglDays17.Checked = False
        tglDays18.Checked = False
        tglDays19.Checked = False
        tglDays20.Checked = False
        tglDays21.Checked = False
        tglDays22.Checked = False
        tglDays23.Checked = False
        tglDays24.Checked = False
        tglDays25.Checked = False
        tglDays26.Checked = False
        tglDays27.Checked = False
        tglDays28.Checked = False
        tglDays29.Checked = False
        tglDays30.Checked = False
        tglDays31.Checked = False
    End Sub
End Class
