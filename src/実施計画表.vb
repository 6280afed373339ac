''' <summary>
''' Shows the path of the plan workbook for the staff and month chosen on 担当割当, the same path
''' 帳票作成.実施計画表 saves to, and opens the print-count dialog or the mail form.
''' </summary>
Public Class 実施計画表

    Private Sub 実施計画表_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\実施計画表(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx"
    End Sub

    Private Sub cmd印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd印刷.Click
        プリント枚数.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        メールアドレス.Show()
    End Sub
End Class
