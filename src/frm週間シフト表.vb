''' <summary>
''' Displays, in an embedded browser, the weekly shift HTML file from the user's Personal folder,
''' named with the text of 担当割当.cbo実施年月1. It opens プリント枚数 as a modal dialog and shows メールアドレス
''' without blocking.
''' </summary>
Public Class frm週間シフト表

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ファイル名年月 As String
        ファイル名年月 = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\" + "週間シフト表" + "(" + 担当割当.cbo実施年月1.Text + ").htm"
        WebBrowser1.Navigate(ファイル名年月)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd印刷.Click

        プリント枚数.ShowDialog()

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        メールアドレス.Show()
    End Sub
End Class
