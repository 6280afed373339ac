' J09: BirthdayDialog's era date, 生年月日⇒年齢, and the client's insured category that follows the age.
Public Class J09_BirthDate
    ' Works BirthdayDialog as a user does: era, year, month, day, then OK.
    Function Birthday(era As String, year As String, month As String, day As Integer) As Action(Of Form)
        ' The returned action is handed to Answer together with the Focus call that opens the
        ' dialog. It works on whichever form it receives, cast to BirthdayDialog.
        Return Sub(d As Form)
                   Dim b = CType(d, BirthdayDialog)
                   ' Buttons are looked up by name inside their group box. A name with no matching
                   ' control yields Nothing, and setting Checked on it throws a
                   ' NullReferenceException rather than failing an assertion.
                   CType(b.grpGengo.Controls("tgl" & era), RadioButton).Checked = True
                   b.cbo年.Text = year
                   b.cbo月.Text = month
                   ' Day buttons are named by an unpadded number, so day 7 is tglDays7, while the
                   ' month is passed as the text 03.
                   CType(b.grpDays.Controls("tglDays" & day), RadioButton).Checked = True
                   b.OK_Button.PerformClick()
               End Sub
    End Function

    ' A Showa date as the program writes it, e.g. 1966/12/15 → S41.12.15.
    Function Showa(d As Date) As String
        ' Showa year 1 is 1926, so the era year is the Gregorian year minus 1925. The dots in the
        ' format are literal, giving .MM.dd.
        Return "S" & (d.Year - 1925).ToString("00") & d.ToString(".MM.dd")
    End Function

    <Fact> Public Sub BirthdayDialogWritesTheEraDateAndTheButtonsTheAge()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 1
                 Answer(Sub() f.txt生年月日スタッフ.Focus(), Birthday("昭和", "45", "03", 7))
                 ' The dialog writes the era letter, a two-digit year, then month and day
                 ' separated by dots. S45 is 1970, the year passed to Age.
                 Assert.Equal("S45.03.07", f.txt生年月日スタッフ.Text)
                 f.btnサービス実施者年齢変換.PerformClick()
                 Assert.Equal(Age(#3/7/1970#), f.txtスタッフ年齢.Text)

                 f.TabControl1.SelectedIndex = 2
                 Answer(Sub() f.txt受給者生年月日.Focus(), Birthday("昭和", "30", "12", 24))
                 Assert.Equal("S30.12.24", f.txt受給者生年月日.Text)
                 f.btnサービス受給者年齢変換.PerformClick()
                 Assert.Equal(Age(#12/24/1955#), f.txt利用者年齢.Text)
             End Sub)
    End Sub

    ' Meiji and Taisho dates: the dialog's text for each era, and each era's year offset in the age.
    <Fact> Public Sub MeijiAndTaishoDatesGiveTheirAges()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 1
                 Answer(Sub() f.txt生年月日スタッフ.Focus(), Birthday("明治", "45", "07", 30))
                 ' Meiji years add 1867, so M45 is 1912.
                 Assert.Equal("M45.07.30", f.txt生年月日スタッフ.Text)
                 f.btnサービス実施者年齢変換.PerformClick()
                 Assert.Equal(Age(#7/30/1912#), f.txtスタッフ年齢.Text)
                 ' Text typed straight into the box may use a slash and a one-digit year. T5 is
                 ' 1916, because Taisho years add 1911.
                 f.txt生年月日スタッフ.Text = "T5/3.15"
                 f.btnサービス実施者年齢変換.PerformClick()
                 Assert.Equal(Age(#3/15/1916#), f.txtスタッフ年齢.Text)

                 f.TabControl1.SelectedIndex = 2
                 Answer(Sub() f.txt受給者生年月日.Focus(), Birthday("大正", "05", "11", 3))
                 Assert.Equal("T05.11.03", f.txt受給者生年月日.Text)
                 f.btnサービス受給者年齢変換.PerformClick()
                 Assert.Equal(Age(#11/3/1916#), f.txt利用者年齢.Text)
             End Sub)
    End Sub

    ' The age turns on the birthday itself; the client's 第1号 is cleared from 60, 第2号 from 70.
    <Fact> Public Sub AgeTurnsOnTheBirthdayAndClearsTheCategoryAt60And70()
        OnUi(Sub()
                 Dim f = Start()
                 Dim today = Date.Today
                 f.TabControl1.SelectedIndex = 2
                 f.rdo被保険者類別第1号.Checked = True
                 ' Born one day after this date sixty years ago, the client turns 60 tomorrow. The
                 ' age is therefore still 59, and 第1号 stays checked.
                 f.txt受給者生年月日.Text = Showa(today.AddYears(-60).AddDays(1))
                 f.btnサービス受給者年齢変換.PerformClick()
                 Assert.Equal("59", f.txt利用者年齢.Text)
                 Assert.True(f.rdo被保険者類別第1号.Checked)
                 ' Born exactly sixty years ago today, the age becomes 60 and the category button
                 ' is cleared.
                 f.txt受給者生年月日.Text = Showa(today.AddYears(-60))
                 f.btnサービス受給者年齢変換.PerformClick()
                 Assert.Equal("60", f.txt利用者年齢.Text)
                 Assert.False(f.rdo被保険者類別第1号.Checked)

                 f.rdo被保険者類別第2号.Checked = True
                 ' The same one-day step applies at 70 for 第2号: 69 keeps the button checked, and
                 ' 70 clears it.
                 f.txt受給者生年月日.Text = Showa(today.AddYears(-70).AddDays(1))
                 f.btnサービス受給者年齢変換.PerformClick()
                 Assert.Equal("69", f.txt利用者年齢.Text)
                 Assert.True(f.rdo被保険者類別第2号.Checked)
                 f.txt受給者生年月日.Text = Showa(today.AddYears(-70))
                 f.btnサービス受給者年齢変換.PerformClick()
                 Assert.Equal("70", f.txt利用者年齢.Text)
                 Assert.False(f.rdo被保険者類別第2号.Checked)

                 f.TabControl1.SelectedIndex = 1
                 ' The staff age turns on the birthday the same way, here at 40. The staff tab has
                 ' no category to clear.
                 f.txt生年月日スタッフ.Text = Showa(today.AddYears(-40).AddDays(1))
                 f.btnサービス実施者年齢変換.PerformClick()
                 Assert.Equal("39", f.txtスタッフ年齢.Text)
                 f.txt生年月日スタッフ.Text = Showa(today.AddYears(-40))
                 f.btnサービス実施者年齢変換.PerformClick()
                 Assert.Equal("40", f.txtスタッフ年齢.Text)
             End Sub)
    End Sub
End Class
