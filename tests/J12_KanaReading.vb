' J12: the katakana reading of a staff member's or client's name.
Public Class J12_KanaReading
    <Fact> Public Sub EnterInTheStaffNameAndLeavingTheClientNameWriteTheReading()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 1
                 f.txt実施者氏名.Text = "佐藤花子"
                 Fire(f.txt実施者氏名, "KeyDown", New KeyEventArgs(Keys.Enter))
                 Assert.Equal("サトウハナコ", f.txt実施者よみ.Text)

                 f.TabControl1.SelectedIndex = 2
                 f.txt受給者氏名.Focus()
                 f.txt受給者氏名.Text = "山本太郎"
                 f.txt保険者名.Focus()
                 Assert.Equal("ヤマモトタロウ", f.txtよみ.Text)
             End Sub)
    End Sub
End Class
