' Finds a month's last day and releases COM objects, clearing the caller's reference; the two
' helpers are independent.
Partial Module 帳票作成


    ''' <summary>
    ''' Steps back one day from the 1st of the next month, so February of a leap year gives the
    ''' 29th; a month outside 1–12 makes the Date constructor throw.
    ''' </summary>
    Private Function GetLastDay(year As Integer, month As Integer) As Date
        Dim date1 As New Date(year, month, 1)

        ' 指定された月の1日を取得

        Return date1.AddMonths(1).AddDays(-1)
        ' 翌月の1日の1日前の年月日(=「末日」)を返す
    End Function

    ''' <summary>
    ''' Non-COM objects are only set to Nothing; force drops the count to zero rather than by one.
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        If objCom Is Nothing Then
            Exit Sub
        Else
            Try
                If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                    If force Then
                        '参照しているCOMオブジェクトが全て解放される
                        Dim i As Integer = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                    Else
                        '対象のCOMオブジェクトの参照が解放され、参照カウント減らされる
                        Dim i As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    End If
                End If
            Finally
                ' The caller's variable is cleared even if the release throws.
                objCom = Nothing
            End Try
        End If
    End Sub

End Module
