' J02: the office's mail address and SMTP server on tab サービス事業者.
Public Class J02_OfficeMail
    <Fact> Public Sub UpdateAndEnterSaveTheShownOfficesMailAndSmtpDoubleClicksShowItAgain()
        OnUi(Sub()
                 Dim f = Start()
                 Assert.False(f.txtSMTP.Visible)
                 ' Fire raises the event through OnDoubleClick, and double-clicking Panel1 reveals
                 ' the hidden txtSMTP with its saved value.
                 Fire(f.Panel1, "DoubleClick", EventArgs.Empty)
                 Assert.True(f.txtSMTP.Visible)
                 Assert.Equal("localhost", f.txtSMTP.Text)

                 f.txtEMail.Text = "me@office.example"
                 f.txtSMTP.Text = "mail.office.example"
                 f.cmdUpdate.PerformClick()
                 ' Query reads the database file directly, so this checks that Update wrote both
                 ' boxes to office 1371501234's row.
                 Dim row = Query("SELECT メールアドレス, SMTP FROM 事業者登録 WHERE 居宅サービス事業所番号='1371501234'").Rows(0)
                 Assert.Equal("me@office.example", row(0))
                 Assert.Equal("mail.office.example", row(1))

                 f.txtSMTP.Text = "smtp.office.example"
                 ' Answer closes the message box this Enter raises and returns its text, while
                 ' Enter saves the SMTP value and hides the box again.
                 Dim texts = Answer(Sub() Fire(f.txtSMTP, "KeyDown", New KeyEventArgs(Keys.Enter)))
                 Assert.Equal({"データベースに登録後、情報漏えい防止のため、「SMTPサーバー名」は非表示にします。"}, texts)
                 Assert.Equal("smtp.office.example", Query("SELECT SMTP FROM 事業者登録").Rows(0)(0))
                 Assert.False(f.txtSMTP.Visible)

                 ' The box is cleared first, so the value asserted after the double click on
                 ' txtEMail must be reloaded from the saved data.
                 f.txtSMTP.Text = ""
                 Fire(f.txtEMail, "DoubleClick", EventArgs.Empty)
                 Assert.True(f.txtSMTP.Visible)
                 Assert.Equal("smtp.office.example", f.txtSMTP.Text)
             End Sub)
    End Sub

    <Fact> Public Sub EnterInSmtpAddsARowForAnOfficeNumberWithoutOne()
        OnUi(Sub()
                 Dim f = Start()
                 Fire(f.Panel1, "DoubleClick", EventArgs.Empty)
                 f.txt事業所番号.Focus()
                 f.txt事業所番号.Text = "1379999999"
                 f.txtSMTP.Focus()
                 f.txtSMTP.Text = "smtp.new.example"
                 Dim texts = Answer(Sub() Fire(f.txtSMTP, "KeyDown", New KeyEventArgs(Keys.Enter)))
                 Assert.Equal({"データベースに登録後、情報漏えい防止のため、「SMTPサーバー名」は非表示にします。"}, texts)
                 ' An office number with no row gets one appended on Enter, so ORDER BY rowid puts
                 ' it after the shipped row, which keeps localhost.
                 Dim rows = Query("SELECT 居宅サービス事業所番号, SMTP FROM 事業者登録 ORDER BY rowid").Rows
                 Assert.Equal(2, rows.Count)
                 Assert.Equal("1371501234", rows(0)(0))
                 Assert.Equal("localhost", rows(0)(1))
                 Assert.Equal({"1379999999", "smtp.new.example"}, {rows(1)(0), rows(1)(1)})
                 ' A second Enter finds that row and updates it.
                 f.txtSMTP.Text = "smtp2.new.example"
                 ' The second Enter must update that row rather than insert a third one, which the
                 ' count of two confirms.
                 Answer(Sub() Fire(f.txtSMTP, "KeyDown", New KeyEventArgs(Keys.Enter)))
                 rows = Query("SELECT 居宅サービス事業所番号, SMTP FROM 事業者登録 ORDER BY rowid").Rows
                 Assert.Equal(2, rows.Count)
                 Assert.Equal({"1379999999", "smtp2.new.example"}, {rows(1)(0), rows(1)(1)})
             End Sub)
    End Sub
End Class
