' J12: the katakana reading of a staff member's or client's name.
Public Class J12_KanaReading
    <Fact> Public Sub EnterInTheStaffNameAndLeavingTheClientNameWriteTheReading()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 1
                 f.txt実施者氏名.Text = "佐藤花子"
                 ' Setting Text alone does not produce the reading. The Enter key in the name box
                 ' is what makes the staff tab write it.
                 Fire(f.txt実施者氏名, "KeyDown", New KeyEventArgs(Keys.Enter))
                 Assert.Equal("サトウハナコ", f.txt実施者よみ.Text)

                 f.TabControl1.SelectedIndex = 2
                 ' On the client tab, the reading is written on leaving the name box. Focus is
                 ' therefore set before the text, then moved to the next box.
                 f.txt受給者氏名.Focus()
                 f.txt受給者氏名.Text = "山本太郎"
                 f.txt保険者名.Focus()
                 Assert.Equal("ヤマモトタロウ", f.txtよみ.Text)
             End Sub)
    End Sub

    ' Item 3: what the code writes into the staff boxes stays when the user goes on through them.
    <Fact> Public Sub TheStaffReadingAndAddressStayWhenTheBoxesAreLeft()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 1
                 f.txt実施者氏名.Focus()
                 f.txt実施者氏名.Text = "佐藤花子"
                 Fire(f.txt実施者氏名, "KeyDown", New KeyEventArgs(Keys.Enter))
                 ' Focus then moves through each box after the one the code filled, as a user
                 ' tabbing onward would.
                 f.txt実施者よみ.Focus()
                 f.txt実施者郵便番号.Focus()
                 f.txt実施者郵便番号.Text = "330-0063"
                 f.btnサービス実施者郵便番号変換.PerformClick()
                 f.txt実施者住所.Focus()
                 f.txtFAX.Focus()
                 f.txt携帯電話番号.Focus()
                 ' The bound row of the staff binding source must hold the same values, so text
                 ' written by code reaches the data, not only the screen.
                 Dim rec = CType(f.サービス実施者BindingSource.Current, DataRowView)
                 Assert.Equal({"サトウハナコ", "さいたま市浦和区高砂", "(048)-"}, {f.txt実施者よみ.Text, f.txt実施者住所.Text, f.txtFAX.Text})
                 Assert.Equal({"佐藤花子", "サトウハナコ", "さいたま市浦和区高砂", "(048)-"}, {rec("氏名"), rec("よみ"), rec("住所"), rec("Fax")})
             End Sub)
    End Sub
End Class
