' J01: the program's start.
Public Class J01_Start
    ''' <summary>
    ''' Start goes through LoginForm1 and OK, so 登録 should be shown with the login hidden, and each
    ''' of the first three tabs should show the first record of the shipped sample data.
    ''' </summary>
    <Fact> Public Sub OkOpens登録WithTheSampleDataInItsTabs()
        OnUi(Sub()
                 Dim f = Start()
                 Assert.True(f.Visible)
                 Assert.False(Forms.LoginForm1.Visible)
                 Assert.Equal("あおば訪問介護ステーション", f.txt事業所名.Text)
                 f.TabControl1.SelectedIndex = 1
                 Assert.Equal("木村和子", f.txt実施者氏名.Text)
                 f.TabControl1.SelectedIndex = 2
                 Assert.Equal("田中キヨ", f.txt受給者氏名.Text)
             End Sub)
    End Sub

    <Fact> Public Sub CancelEndsTheProgram()
        OnUi(Sub()
                 Dim login = Forms.LoginForm1
                 login.Show()
                 ' Disposal of the login form after Cancel is the only sign checked that the
                 ' program has ended.
                 login.Cancel.PerformClick()
                 Assert.True(login.IsDisposed)
             End Sub)
    End Sub
End Class
