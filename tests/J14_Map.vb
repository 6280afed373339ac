' J14: マップ表示 hands the client's address to the browser.
Public Class J14_Map
    <Fact> Public Sub TheMapUrlCarriesTheAddressInUtf8()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 f.txt住所.Focus()
                 f.txt住所.Text = "東京都文京区小石川5-9-12"
                 f.txt連絡先.Focus()
                 f.btnMap.PerformClick()
                 ' The expected query is the address as UTF-8 bytes, each written as a percent
                 ' sign followed by two upper-case hex digits.
                 Dim q = String.Concat(Text.Encoding.UTF8.GetBytes("東京都文京区小石川5-9-12").Select(Function(b) "%" & b.ToString("X2")))
                 Dim deadline = Date.Now.AddSeconds(10)
                 ' The browser is started outside this call, so the test polls every 100 ms, for
                 ' up to 10 seconds, until browser.log appears.
                 While Not File.Exists("browser.log") AndAlso Date.Now < deadline
                     Threading.Thread.Sleep(100)
                 End While
                 Assert.Equal({"http://maps.google.co.jp/maps?t=m&z=16&q=" & q}, File.ReadAllLines("browser.log"))
             End Sub)
    End Sub

    <Fact> Public Sub AnEmptyAddressIsRefused()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 f.txt住所.Focus()
                 f.txt住所.Text = ""
                 f.txt連絡先.Focus()
                 Assert.Equal({"住所を入力してください"}, Answer(Sub() f.btnMap.PerformClick(), DialogResult.OK))
                 ' A half-second wait gives any browser launch time to write its log before the
                 ' test checks that none did.
                 Threading.Thread.Sleep(500)
                 Assert.False(File.Exists("browser.log"))
             End Sub)
    End Sub
End Class
