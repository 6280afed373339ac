Imports System.Data.OleDb
Imports System.Net.Mail
''' <summary>
''' Mails the reports now on screen to the address typed in. The sender address and SMTP host come
''' from the 事業者登録 row whose office number equals 登録.txt事業所番号, and each visible report form adds its
''' saved workbook from My Documents. A failure while building or sending the mail shows its message
''' and leaves the dialog open.
''' </summary>
Public Class メールアドレス

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If txtメールアドレス.Text = "" Then
            MsgBox("メールアドレスを入力してください。")
            Exit Sub
        End If

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        Dim da As New OleDbDataAdapter("SELECT SMTP, メールアドレス FROM 事業者登録 WHERE 居宅サービス事業所番号 = ?", cn)
        da.SelectCommand.Parameters.AddWithValue("@事業所番号", 登録.txt事業所番号.Text)
        Dim dt As New DataTable
        ' If no office row matches, Rows(0) throws inside the Try below, and the error box shows
        ' instead of a mail being sent.
        da.Fill(dt)

        Dim strFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Try
            Using mail As New MailMessage(dt.Rows(0)("メールアドレス").ToString, txtメールアドレス.Text)
                ' Like プリント枚数, every report on screen is taken.
                If 実施記録兼確認書.Visible = True Then mail.Attachments.Add(New Attachment(strFolder & "\実施記録兼確認書(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx"))
                If 実施計画表.Visible = True Then mail.Attachments.Add(New Attachment(strFolder & "\実施計画表(" & 担当割当.cbo介護スタッフ.Text & "_" & 担当割当.cbo実施年月1.Text & ").xlsx"))
                If frm週間シフト表.Visible = True Then mail.Attachments.Add(New Attachment(strFolder & "\週間シフト表(" & 担当割当.cbo実施年月1.Text & ").xlsx"))
                ' With two reports open, the subject is the two file names separated by a space;
                ' with none, it is empty and the mail goes out without attachments.
                mail.Subject = String.Join(" ", mail.Attachments.Select(Function(a) a.Name))
                mail.Body = mail.Subject
                Dim smtp As New SmtpClient(dt.Rows(0)("SMTP").ToString, 25)
                smtp.Send(mail)
            End Using
            MsgBox("送信しました。")
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー通知")
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
