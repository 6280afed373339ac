' When the button is clicked, this fills the address box and the contact box from the postal code
' the user typed. A space-separated, sorted cache file is first built from a Shift_JIS CSV unless
' it already exists. That cache is then scanned line by line for the code. Last, the same code is
' looked up in an Access table, and its SIGAI column sets the contact box.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO

Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    Private Sub btnサービス受給者郵便番号変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnサービス受給者郵便番号変換.Click

        Dim count As Integer = 0
        Dim datacount As Integer = 0

        Dim a As String = " "
        Dim buf As String
        Dim tmp As String
        Dim csv() As String
        Dim chr As Char()

        If My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt") = True Then
        Else

            Dim allstr As String = File.ReadAllText("C:\Windows\temp\temp1.csv", Encoding.GetEncoding("Shift_JIS"))
            ' Each vbCrLf shrinks by one character when it becomes vbCr, so the length difference
            ' counts line breaks: "a\r\nb\r\n" goes from 6 to 4 characters, giving 2.
            count = allstr.Length - allstr.Replace(vbCrLf, vbCr).Length

            ' Declaring with upper bound count gives count+1 slots, one per CSV record plus a
            ' spare.
            Dim myArray(count) As String

            'Shift-JISというエンコーディングを指定
            Using parser As TextFieldParser = New TextFieldParser("C:\Windows\temp\temp1.csv", Encoding.GetEncoding("Shift_JIS"))
                parser.TextFieldType = FieldType.Delimited

                parser.SetDelimiters(",")

                While parser.EndOfData = False
                    Try
                        Dim inputTexts As String() = parser.ReadFields()
                        Dim i As Integer = 0
                        Dim text As String
                        buf = ""

                        '列の出力
                        For Each text In inputTexts
                            ' Only fields 2, 7 and 8 are kept, and only one space is added, after
                            ' field 2. That makes each line read "code addresspart", with field 8
                            ' appended unless it is the placeholder phrase.
                            Select Case i
                                Case 2
                                    buf = buf & text & " "
                                Case 7
                                    buf += text
                                Case 8
                                    If text <> "以下に掲載がない場合" Then
                                        buf += text
                                    End If
                                Case Else
                            End Select
                            i += 1
                        Next
                        myArray(datacount) = buf & vbNewLine
                        datacount += 1

                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                End While
            End Using
            ' The sort orders the lines by their leading code text.
            Array.Sort(myArray)

            buf = Join(myArray, "")
            File.WriteAllText("C:\Windows\temp\Zip.txt", buf, Encoding.GetEncoding("Shift_JIS"))
        End If

        chr = a.ToCharArray()
        Dim f As New IO.StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Do While f.Peek() >= 0
            tmp = f.ReadLine()
            ' Splitting on the single space puts the code in csv(0) and the joined address in
            ' csv(1).
            csv = tmp.Split(chr)

            ' The first three and last four characters are joined, so "100-0001" and "1000001"
            ' both become "1000001" and are compared with the line's first seven characters. When
            ' several lines match, the last one wins.
            If Microsoft.VisualBasic.Left(txt受給者郵便番号.Text, 3) & Microsoft.VisualBasic.Right(txt受給者郵便番号.Text, 4) = Microsoft.VisualBasic.Left(csv(0), 7) Then
                ' Codes starting with 10 through 17 get "東京都" in front of the address.
                If txt受給者郵便番号.Text Like "10*" Or txt受給者郵便番号.Text Like "11*" Or txt受給者郵便番号.Text Like "12*" Or txt受給者郵便番号.Text Like "13*" Or txt受給者郵便番号.Text Like "14*" Or txt受給者郵便番号.Text Like "15*" Or txt受給者郵便番号.Text Like "16*" Or txt受給者郵便番号.Text Like "17*" Then
                    txt住所.Text = "東京都" & csv(1)
                Else
                    txt住所.Text = csv(1)
                End If
            End If
        Loop

        Dim cn As New OleDbConnection( _
        "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        Dim da As New OleDbDataAdapter( _
        "SELECT * FROM ZIPJIS WHERE YUBIN=?", cn)
        ' OleDb parameters are positional, so the "?" name is only a placeholder. The raw text box
        ' value is passed as typed.
        da.SelectCommand.Parameters.AddWithValue("?", txt受給者郵便番号.Text)
        Dim dt As New DataTable

        da.Fill(dt) '行の取得
        ' Lengths other than 2, 3 or 4 leave txt連絡先 unchanged, and so does a code with no
        ' matching row.
        If dt.Rows.Count > 0 Then
            If Len(dt.Rows(0).Item("SIGAI").ToString) = 4 Then
                txt連絡先.Text = dt.Rows(0).Item("SIGAI").ToString
            End If

            If Len(dt.Rows(0).Item("SIGAI").ToString) = 3 Then
                ' Three- and two-character values are shifted right by two leading spaces, so "12"
                ' shows as "  12".
                txt連絡先.Text = "  " & dt.Rows(0).Item("SIGAI").ToString
            End If

            If Len(dt.Rows(0).Item("SIGAI").ToString) = 4 Then
                txt連絡先.Text = dt.Rows(0).Item("SIGAI").ToString
            End If

            If Len(dt.Rows(0).Item("SIGAI").ToString) = 2 Then
                txt連絡先.Text = "  " & dt.Rows(0).Item("SIGAI").ToString
            End If
        End If

        f.Close()
    End Sub

End Class
