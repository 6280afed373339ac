' J08: the four 〒⇒所在地変換 buttons, and the Zip.txt cache they share.
Public Class J08_PostalCode
    <Fact> Public Sub EachButtonFillsItsPanelsAddressAndAreaCode()
        OnUi(Sub()
                 Dim f = Start()
                 f.txt郵便番号.Text = "112-0012"
                 f.btn郵便番号変換.PerformClick()
                 Assert.Equal("東京都文京区大塚", f.txt所在地.Text)
                 ' The office panel gets the area code in its phone box, laid out with that box's
                 ' own spacing.
                 Assert.Equal("  03 -    -", f.txt事業所連絡先.Text)

                 Dim phone = f.txt介護支援事業者連絡先.Text
                 f.txt介護支援事業者郵便番号.Text = "113-0021"
                 f.btn介護支援事業者郵便番号変換.PerformClick()
                 Assert.Equal("文京区本駒込", f.txt介護支援事業者住所.Text)
                 ' The care-support office panel fills only the address, without the prefecture,
                 ' and leaves its phone as it was.
                 Assert.Equal(phone, f.txt介護支援事業者連絡先.Text)

                 f.TabControl1.SelectedIndex = 1
                 f.txt実施者郵便番号.Text = "330-0063"
                 f.btnサービス実施者郵便番号変換.PerformClick()
                 Assert.Equal("さいたま市浦和区高砂", f.txt実施者住所.Text)
                 ' The staff panel writes the area code into both the phone and fax boxes, in
                 ' parentheses.
                 Assert.Equal("(048)-", f.txt実施者連絡先.Text)
                 Assert.Equal("(048)-", f.txtFAX.Text)

                 f.TabControl1.SelectedIndex = 2
                 f.txt受給者郵便番号.Text = "112-0001"
                 f.btnサービス受給者郵便番号変換.PerformClick()
                 Assert.Equal("東京都文京区白山", f.txt住所.Text)
                 Assert.Equal("  03 -    -", f.txt連絡先.Text)
             End Sub)
    End Sub

    <Fact> Public Sub ZipTxtIsBuiltOnceThenReusedWhenTemp1CsvChanges()
        OnUi(Sub()
                 Dim f = Start()
                 f.txt郵便番号.Text = "112-0001"
                 f.btn郵便番号変換.PerformClick()
                 Assert.Equal("東京都文京区白山", f.txt所在地.Text)

                 Dim sjis = Text.Encoding.GetEncoding("Shift_JIS")
                 Dim csv = "C:/Windows/temp/temp1.csv"
                 ' temp1.csv is rewritten in Shift_JIS with the town name changed. The next lookup
                 ' still gives the old town, so the conversion reads the Zip.txt built by the
                 ' first click rather than the changed csv.
                 File.WriteAllText(csv, File.ReadAllText(csv, sjis).Replace("白山", "西片"), sjis)
                 f.TabControl1.SelectedIndex = 2
                 f.txt受給者郵便番号.Text = "112-0001"
                 f.btnサービス受給者郵便番号変換.PerformClick()
                 Assert.Equal("東京都文京区白山", f.txt住所.Text)
             End Sub)
    End Sub

    ' Item 4: a code with no ZIPJIS row fills the client's address and leaves the phone, as on the other panels.
    <Fact> Public Sub TheClientButtonKeepsThePhoneForACodeWithoutAZipjisRow()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 Dim phone = f.txt連絡先.Text
                 f.txt受給者郵便番号.Text = "112-0000"
                 f.btnサービス受給者郵便番号変換.PerformClick()
                 ' A code with no row of its own gives only the city-level part of the address.
                 Assert.Equal("東京都文京区", f.txt住所.Text)
                 Assert.Equal(phone, f.txt連絡先.Text)
             End Sub)
    End Sub
End Class
