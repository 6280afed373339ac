' Fills the service-provider address, phone and fax boxes from the postal code typed into the
' form. On the first click it builds a cached text file, Zip.txt, from temp1.csv. Later clicks
' reuse that cache. The handler then scans the cache for the entered code and finally queries an
' Access table for an area code.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    Private Sub btnサービス実施者郵便番号変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnサービス実施者郵便番号変換.Click

        Dim exist As Integer = 0
        Dim P As Integer = 0

        Dim exists As Boolean

        exists = My.Computer.FileSystem.FileExists("C:\Windows\temp\Zip.txt")

        If exists = True Then

        Else

            Dim FileText As String = System.IO.File.ReadAllText("C:\Windows\temp\temp1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

            ' Each CRLF becomes one CR, so the length difference counts line breaks. For example,
            ' three CRLF-terminated lines give 3, and ReDim then makes four slots.
            exist = FileText.Length - FileText.Replace(vbCrLf, vbCr).Length

            Dim array_SerchFile_FileList() As String

            ReDim array_SerchFile_FileList(exist)


            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser("C:\Windows\temp\temp1.csv", _
                                                                             System.Text.Encoding.GetEncoding("Shift_JIS"))

                parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                parser.SetDelimiters(",")
                Do While (parser.EndOfData = False)
                    Dim row As String()
                    Dim ColCount As Integer

                    Try
                        row = parser.ReadFields()
                        ColCount = 0
                        Dim sOut As String = ""
                        Dim s As String
                        For Each s In row
                            ' Columns are zero-based, so each output line is the third field, a
                            ' space, then the eighth and ninth fields joined without a separator.
                            ' The ninth field is left out when it equals the fixed phrase.
                            Select Case ColCount
                                Case 2
                                    sOut &= s & " "

                                Case 7
                                    sOut &= s

                                Case 8
                                    If s <> "以下に掲載がない場合" Then

                                        sOut &= s
                                    End If

                            End Select
                            ColCount += 1

                        Next

                        array_SerchFile_FileList(P) = sOut & (vbCrLf)
                        P = P + 1

                    Catch ex As Exception
                        MessageBox.Show("エラー:" & ex.Message)
                    End Try
                Loop

            End Using

            ' Sorting orders the cache by the leading postal-code field, since every line starts
            ' with it.
            Array.Sort(Of String)(array_SerchFile_FileList)

            Dim joinstr As String

            joinstr = Join(array_SerchFile_FileList, "")

            System.IO.File.WriteAllText("C:\Windows\temp\Zip.txt", joinstr, _
System.Text.Encoding.GetEncoding("Shift_JIS"))

        End If

        Dim strF() As Char
        Dim strFL() As String
        Dim sr As StreamReader
        Dim strBuff As String

        strF = " ".ToCharArray

        sr = New StreamReader("C:\Windows\temp\Zip.txt", System.Text.Encoding.GetEncoding("Shift_JIS"))

        Do While sr.Peek() >= 0
            strBuff = sr.ReadLine() '1行ずつ読み込み


            ' After splitting on spaces, strFL(0) is the code and strFL(1) is the text up to the
            ' next space.
            strFL = strBuff.Split(strF)

            ' The input is normalised to seven digits, so "123-4567" and "1234567" both become
            ' "1234567". The loop keeps scanning, so a later matching line overwrites an earlier
            ' one.
            If Strings.Left(txt実施者郵便番号.Text, 3) & Strings.Right(txt実施者郵便番号.Text, 4) = Strings.Left(strFL(0), 7) Then


                ' Only codes starting with 10 through 17 get the Tokyo prefix.
                If txt実施者郵便番号.Text Like "10*" Or txt実施者郵便番号.Text Like "11*" Or txt実施者郵便番号.Text Like "12*" Or txt実施者郵便番号.Text Like "13*" Or txt実施者郵便番号.Text Like "14*" Or txt実施者郵便番号.Text Like "15*" Or txt実施者郵便番号.Text Like "16*" Or txt実施者郵便番号.Text Like "17*" Then
                    txt実施者住所.Text = "東京都" & strFL(1)
                Else
                    txt実施者住所.Text = strFL(1)
                End If
            End If


        Loop


        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        ' OleDb binds parameters by position, so the "?" takes the entered code whatever the
        ' parameter is named.
        Dim adapter2 As New OleDbDataAdapter("SELECT * FROM ZIPJIS WHERE YUBIN=?", conn)
        adapter2.SelectCommand.Parameters.AddWithValue("@YUBIN", txt実施者郵便番号.Text)
        Dim table2 As New DataTable()
        adapter2.Fill(table2)
        ' Without a matching row, the phone and fax boxes keep their current text.
        If table2.Rows.Count > 0 Then
            txt実施者連絡先.Text = "(" & table2.Rows(0)("SIGAI").ToString & ")-"
            txtFAX.Text = "(" & table2.Rows(0)("SIGAI").ToString & ")-"
        End If

        sr.Close()

    End Sub
End Class
