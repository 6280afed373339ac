' Handles key and mouse events on the registration form that save the office's SMTP server name
' and a service worker's mail address to an Access database through OLE DB, and clear dependent
' fields. Pressing Enter in the SMTP box inserts or updates the 事業者登録 row keyed by the office
' number, then hides the SMTP controls. Double-clicking Panel1 reloads that value and shows the
' controls again, so the two handlers share the visibility of one label, one text box and two
' panels. Enter in the mail address box updates the サービス実施者 row found by name. ConvUTF8 turns text
' into percent-encoded UTF-8 bytes.
Imports System.Data.OleDb

Partial Class 登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter without Ctrl shows an OK-only notice, then starts Timer2 ticking every 250 ms with 10
    ''' stored in its Tag for the timer's handler to read.
    ''' </summary>
    Private Sub txt介護支援事業所担当_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt介護支援事業所担当.KeyDown


        '入力完了⇒更新関連項目へ移動
        If e.KeyCode = Keys.Enter AndAlso e.Control = False Then

            'ＯＫ、キャンセル(2)は不要
            Dim styl As MsgBoxStyle = MsgBoxStyle.ApplicationModal + _
              MsgBoxStyle.OkOnly + _
              MsgBoxStyle.Information + _
              MsgBoxStyle.DefaultButton1

            '応答に応じてフォームを閉じるか判断
            Select Case MsgBox("点滅するボタンを点滅後クリックし、データを登録／更新してください", styl, "登録")
                Case MsgBoxResult.Ok

                    Timer2.Interval = 250
                    Timer2.Tag = 10
                    Timer2.Enabled = True

                Case MsgBoxResult.Cancel

            End Select

        End If

    End Sub

    ''' <summary>
    ''' The map button becomes usable only after the pointer has left the address box.
    ''' </summary>
    Private Sub txt住所_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt住所.MouseLeave
        btnMap.Enabled = True
    End Sub


    Private Sub txtSMTP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSMTP.KeyDown


        ' Ctrl+Enter is ignored, so only a plain Enter saves.
        If e.KeyCode = Keys.Enter AndAlso e.Control = False Then

            ' 接続
            Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

                Dim cnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
                Dim conn As New System.Data.OleDb.OleDbConnection(cnString)
                Dim da As New OleDbDataAdapter("SELECT * FROM 事業者登録 WHERE 居宅サービス事業所番号 = ?", conn)
                da.SelectCommand.Parameters.AddWithValue("?", txt事業所番号.Text)
                Dim dt As New DataTable

                ' Fill opens and closes the connection itself; the row count decides between
                ' insert and update.
                da.Fill(dt)

                '該当するレコードが存在しなければ
                If dt.Rows.Count = 0 Then
                    ' No row for this office number yet, so a new row goes through the typed
                    ' dataset and its TableAdapter.
                    Try
                        ' Only the office number and SMTP columns are filled on the new row before
                        ' the TableAdapter writes it out.
                        Dim 登録行 As わりあてーる体験版_H21FY_DataSet.事業者登録Row
                        登録行 = わりあてーる体験版_H21FY_DataSet.事業者登録.New事業者登録Row()
                        登録行("居宅サービス事業所番号") = txt事業所番号.Text
                        登録行.SMTP = txtSMTP.Text
                        わりあてーる体験版_H21FY_DataSet.事業者登録.Add事業者登録Row(登録行)
                        事業者登録TableAdapter.Update(わりあてーる体験版_H21FY_DataSet.事業者登録)
                    Catch ex As Exception
                        MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try

                Else

                    Try

                        Dim cmd As OleDbCommand = cn.CreateCommand()
                        cn.Open()
                        ' OLE DB binds ? parameters by position, so the SMTP value must be added
                        ' before the office number.
                        cmd.CommandText = "UPDATE 事業者登録 SET SMTP = ? " & _
                                          "WHERE 居宅サービス事業所番号 = ?"
                        cmd.Parameters.AddWithValue("?", txtSMTP.Text)
                        cmd.Parameters.AddWithValue("?", txt事業所番号.Text)

                        cmd.ExecuteNonQuery()

                    Catch ex As Exception

                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                    End Try

                End If

            End Using


            ' After OK the SMTP label, box and both panels are hidden; Panel1_DoubleClick is what
            ' shows them again.
            Select Case MsgBox("データベースに登録後、情報漏えい防止のため、「SMTPサーバー名」は非表示にします。", MsgBoxStyle.Information, "確認")

                Case MsgBoxResult.Ok

                    lblSMTP.Visible = False
                    txtSMTP.Visible = False

                    Panel12.Visible = False
                    Panel13.Visible = False

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Reads the stored SMTP name for the current office number back into the box, then makes the
    ''' controls hidden by txtSMTP_KeyDown visible again.
    ''' </summary>
    Private Sub Panel1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.DoubleClick

        Dim cnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
        Dim conn As New System.Data.OleDb.OleDbConnection(cnString)
        Dim da As New OleDbDataAdapter("SELECT * FROM 事業者登録 WHERE 居宅サービス事業所番号 = ?", conn)
        da.SelectCommand.Parameters.AddWithValue("?", txt事業所番号.Text)
        Dim dt As New DataTable

        da.Fill(dt)

        ' With no matching row the box keeps whatever text it already had.
        If dt.Rows.Count > 0 Then

            txtSMTP.Text = dt.Rows(0)("SMTP").ToString()

        End If


        lblSMTP.Visible = True
        txtSMTP.Visible = True

        Panel12.Visible = True
        Panel13.Visible = True

    End Sub


    Private Sub txt実施者メールアドレス_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt実施者メールアドレス.KeyDown

        Dim cnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb"
        Dim conn As New System.Data.OleDb.OleDbConnection(cnString)
        Dim da As New OleDbDataAdapter("SELECT * FROM サービス実施者 WHERE 氏名 = ?", conn)
        da.SelectCommand.Parameters.AddWithValue("?", txt実施者氏名.Text)
        Dim dt As New DataTable

        ' The lookup by name runs on every key press, before the key is checked.
        da.Fill(dt)

        If e.KeyCode = Keys.Enter Then

            Dim rs_jititai As ADODB.Recordset 'ADO.Recordset
            Dim AdoCmd As New System.Data.OleDb.OleDbCommand
            rs_jititai = New ADODB.Recordset

            ' The update happens only while the second tab is selected and a worker with this
            ' exact name exists.
            If TabControl1.SelectedIndex = 1 Then

                Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

                    If dt.Rows.Count > 0 Then

                        Try

                            Dim cmd As OleDbCommand = cn.CreateCommand()
                            cn.Open()

                            cmd.CommandText = "UPDATE サービス実施者 SET メールアドレス = ? " & _
                                              "WHERE 氏名 = ?"
                            ' Positional binding: mail address first, name second, matching the ?
                            ' order in the SQL.
                            cmd.Parameters.AddWithValue("?", txt実施者メールアドレス.Text)
                            cmd.Parameters.AddWithValue("?", txt実施者氏名.Text)

                            cmd.ExecuteNonQuery()

                        Catch ex As Exception

                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                        End Try

                    End If

                End Using

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the text into an ADODB stream as UTF-8, rereads it as bytes and emits each byte as %
    ''' plus its hex value, so "あ" (bytes E3 81 82) becomes "%E3%81%82".
    ''' </summary>
    Public Function ConvUTF8(ByVal Target As String) As String

        Dim binTmp() As Byte
        Dim i As Long
        Dim objStream As Object
        Dim sTmp As String

        objStream = CreateObject("ADODB.Stream")
        With objStream
            .Open() 'ストリームを開く
            .Type = 2 'データタイプをテキストに設定（1：バイナリ）
            .Charset = "UTF-8" 'キャラクタセットをUTF-8に指定
            'テキストをバイナリデータに変換
            .WriteText(Target)
            'バイナリデータをテキストに変換
            .Position = 0 '現在のストリーム内の位置をプロパティ
            ' ADO lets Type change only while Position is 0, which is why the position is reset
            ' just above.
            .Type = 1 'データタイプをバイナリに設定（2：テキスト）
            ' Skipping three bytes drops the UTF-8 byte order mark the stream writes first, so it
            ' never appears in the output.
            .Position = 3 'BOM（3バイト）を除外してストリームのバイナリデータを取得
        End With
        binTmp = objStream.Read()
        'バイナリデータの内容をPOSTデータ（%xx%xx...）に変換
        sTmp = Nothing
        For i = 0 To UBound(binTmp)
            sTmp = sTmp & "%" & Hex(binTmp(i))
        Next
        ConvUTF8 = sTmp
        'ストリームをクローズ
        objStream.Close()
        objStream = Nothing

    End Function

    Private Sub txt郵便番号_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt郵便番号.MouseUp
        '郵便番号数字を押して、級地区分ボックスをクリアする。
        txt級地区分.Text = ""
    End Sub

    Private Sub txt所在地_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt所在地.TextChanged
        ' Only edits made while the box has focus clear the grade field; text set from code while
        ' the box is unfocused leaves it as is.
        If txt所在地.Focused Then txt級地区分.Text = ""
    End Sub

End Class
