' Two button handlers fill address fields on a form from a postal code the user typed. Each first
' makes sure a cache file exists, building it once from a comma-separated source by joining fields
' 2, 7 and 8 of each record into "code address" lines, sorting them and saving them in Shift_JIS.
' Each then scans the cache and copies the address of the matching code into a text box. Only the
' first handler also looks the code up in a Jet database table and fills a contact field from its
' SIGAI column.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb

Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    Private Sub btn郵便番号変換_Click(sender As System.Object, e As System.EventArgs) Handles btn郵便番号変換.Click

        Dim count As Integer = 0

        ''ZIPjis.csvデータがtempに存在しない場合は処理してtempを作る
        Dim flg As Boolean
        ' The source file is parsed only when Zip.txt is missing; once written, the cache is
        ' reused as is, even if temp1.csv later changes.
        flg = My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt")

        Dim sKey As String
        Dim sKey2 As String


        If (flg) = True Then
            ''ファイルが存在する場合

        Else
            ''存在しない場合は作成する

            sKey = IO.File.ReadAllText("C:\Windows\temp\temp1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' Replacing each two-character CRLF with one character shortens the text by one per
            ' line break, so count is the number of lines. For three CRLF-terminated lines count
            ' is 3, and aryNums(3) gets four slots (0 to 3), one more than needed.
            count = sKey.Length - sKey.Replace(vbCrLf, vbCr).Length

            Dim aryNums(count) As String
            Dim idx As Integer = 0

            Using parser As New FileIO.TextFieldParser("C:\Windows\temp\temp1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

                ''区切り文字はコンマ
                parser.TextFieldType = FileIO.FieldType.Delimited
                parser.SetDelimiters(",")

                ''ファイルの終わりまで繰り返す
                While parser.EndOfData = False
                    Try

                        ''行を読み込み、フィールドを繰り返す
                        Dim fields As String() = parser.ReadFields()

                        ' ite is the zero-based index of the field being read, so the Select below
                        ' picks fields by position.
                        Dim ite As Integer = 0

                        sKey2 = ""
                        For Each field As String In fields
                            ' Field 2 is followed by a space that later separates the code from
                            ' the address; fields 7 and 8 are joined with nothing between them.
                            ' For example, fields "1234567", "A" and "B" give "1234567 AB".
                            Select Case ite
                                Case 2
                                    sKey2 = sKey2 + field + " "
                                Case 7
                                    sKey2 = sKey2 + field
                                Case 8
                                    ' A field 8 equal to this fixed text is left out, so the
                                    ' address ends with field 7.
                                    If field <> "以下に掲載がない場合" Then
                                        sKey2 = sKey2 + field
                                    End If
                            End Select

                            ite = ite + 1
                        Next

                        ' Each entry carries its own CRLF, so joining with an empty separator
                        ' yields one record per line.
                        aryNums(idx) = sKey2 + vbCrLf


                        idx = idx + 1

                    Catch ex As Exception
                        ' On a read error a message is shown and the loop goes on; idx is not
                        ' advanced, so the next record takes the same slot.
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try


                End While

            End Using

            ' Each string starts with its code, so sorting orders the cache by postal code.
            Array.Sort(aryNums)

            sKey2 = Join(aryNums, "")

            IO.File.WriteAllText("C:\Windows\temp\Zip.txt", sKey2.ToString, System.Text.Encoding.GetEncoding("Shift_JIS"))
        End If

        Dim cSplit As String = " "
        Dim cAryStrBuff As Char() = cSplit.ToCharArray()

        Dim sr As StreamReader
        sr = New StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim sAryBuffz As String()
        Dim sBuffz As String

        While sr.Peek() >= 0

            sBuffz = sr.ReadLine()

            ' Splitting on a space puts the code in element 0 and the address in element 1; any
            ' text after a further space in the address is dropped.
            sAryBuffz = sBuffz.Split(cAryStrBuff)

            ' Taking the first three and last four characters lets "123-4567" and "1234567" both
            ' become "1234567" before comparing with the cached code. The loop does not stop on a
            ' match, so the last matching line wins.
            If Microsoft.VisualBasic.Left(txt郵便番号.Text, 3) + Microsoft.VisualBasic.Right(txt郵便番号.Text, 4) = Microsoft.VisualBasic.Left(sAryBuffz(0), 7) Then
                ' Codes starting with 10 through 17 get 東京都 prepended to the address.
                If txt郵便番号.Text Like "10*" Or txt郵便番号.Text Like "11*" Or txt郵便番号.Text Like "12*" Or _
                    txt郵便番号.Text Like "13*" Or txt郵便番号.Text Like "14*" Or txt郵便番号.Text Like "15*" Or _
                    txt郵便番号.Text Like "16*" Or txt郵便番号.Text Like "17*" Then

                    txt所在地.Text = "東京都" + sAryBuffz(1)
                Else
                    txt所在地.Text = sAryBuffz(1)
                End If

            End If

        End While

        Dim OleCon As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

        ' OleDb parameters are positional, so the typed text fills the single "?" exactly as
        ' entered, hyphen included.
        Dim OleDadp As New OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", OleCon)
        OleDadp.SelectCommand.Parameters.AddWithValue("YUBIN", txt郵便番号.Text)
        Dim OleDst As New DataTable

        ' Fill opens and closes the connection itself.
        OleDadp.Fill(OleDst)

        If OleDst.Rows.Count > 0 Then
            ' Only the first row is used. A four-character SIGAI value is copied as is; three- or
            ' two-character values get two leading spaces, so "123" becomes "  123". Any other
            ' length leaves the field unchanged.
            If Len(OleDst.Rows(0)("SIGAI").ToString()) = 4 Then
                txt事業所連絡先.Text = OleDst.Rows(0)("SIGAI").ToString()
            End If

            If Len(OleDst.Rows(0)("SIGAI").ToString()) = 3 Then
                txt事業所連絡先.Text = "  " + OleDst.Rows(0)("SIGAI").ToString()
            End If

            If Len(OleDst.Rows(0)("SIGAI").ToString()) = 2 Then
                txt事業所連絡先.Text = "  " + OleDst.Rows(0)("SIGAI").ToString()
            End If
        End If

        sr.Close()


    End Sub

    ''' <summary>
    ''' Same cache build and scan as the handler above, but it fills the care support business
    ''' address without the 東京都 prefix and does no database lookup.
    ''' </summary>
    Private Sub btn介護支援事業者郵便番号変換_Click(sender As System.Object, e As System.EventArgs) Handles btn介護支援事業者郵便番号変換.Click

        Dim count As Integer = 0

        ''ZIPjis.csvデータがtempに存在しない場合は処理してtempを作る
        Dim flg As Boolean
        flg = My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt")

        Dim sKey As String
        Dim sKey2 As String


        If (flg) = True Then
            ''ファイルが存在する場合
        Else
            ''存在しない場合は作成する

            sKey = IO.File.ReadAllText("C:\Windows\temp\temp1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
            count = sKey.Length - sKey.Replace(vbCrLf, vbCr).Length

            Dim aryNums(count) As String
            Dim idx As Integer = 0

            Using parser As New FileIO.TextFieldParser("C:\Windows\temp\temp1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

                ''区切り文字はコンマ
                parser.TextFieldType = FileIO.FieldType.Delimited
                parser.SetDelimiters(",")

                ''ファイルの終わりまで繰り返す
                While parser.EndOfData = False
                    Try

                        ''行を読み込み、フィールドを繰り返す
                        Dim fields As String() = parser.ReadFields()

                        Dim ite As Integer = 0

                        sKey2 = ""
                        For Each field As String In fields
                            Select Case ite
                                Case 2
                                    sKey2 = sKey2 + field + " "
                                Case 7
                                    sKey2 = sKey2 + field
                                Case 8
                                    If field <> "以下に掲載がない場合" Then
                                        sKey2 = sKey2 + field
                                    End If
                            End Select

                            ite = ite + 1
                        Next

                        aryNums(idx) = sKey2 + vbCrLf


                        idx = idx + 1

                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try


                End While

            End Using

            Array.Sort(aryNums)

            sKey2 = Join(aryNums, "")

            IO.File.WriteAllText("C:\Windows\temp\Zip.txt", sKey2.ToString, System.Text.Encoding.GetEncoding("Shift_JIS"))
        End If

        Dim cSplit As String = " "
        Dim cAryStrBuff As Char() = cSplit.ToCharArray()

        Dim sr As StreamReader
        sr = New StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim sAryBuffz As String()
        Dim sBuffz As String

        While sr.Peek() >= 0

            sBuffz = sr.ReadLine()

            sAryBuffz = sBuffz.Split(cAryStrBuff)

            ' Same seven-character comparison as above; the last matching line sets the address.
            If Microsoft.VisualBasic.Left(txt介護支援事業者郵便番号.Text, 3) + Microsoft.VisualBasic.Right(txt介護支援事業者郵便番号.Text, 4) = Microsoft.VisualBasic.Left(sAryBuffz(0), 7) Then
                txt介護支援事業者住所.Text = sAryBuffz(1)
            End If

        End While

        sr.Close()

    End Sub
End Class
