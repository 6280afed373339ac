' Converts a staff birth date typed in Japanese-era shorthand in txt生年月日スタッフ into a Gregorian
' date, then writes the age in whole years into txtスタッフ年齢 when the button is clicked. Three
' separate If blocks check whether the first character is M, T or S, and each adds its own offset
' to the era year. Each block then builds a "year/month/day" string and parses it with CDate.
' Every branch computes the age the same way from that date and the current clock, and input
' starting with any other character leaves the age box as it was.
Imports System.Data.SqlClient                            'SQLServer接続で必要
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layouts are told apart only by fixed character positions: "/" at position 3 means a
    ''' one-digit era year, and the character after the month shows whether the month has one or two
    ''' digits. The day is always the last two characters, so it must be typed as two characters.
    ''' </summary>
    Private Sub btnサービス実施者年齢変換_Click(sender As Object, e As EventArgs) Handles btnサービス実施者年齢変換.Click
        'スタッフ生年月日変換ﾌﾟﾛｸﾞﾗﾑ
        Dim diff         As Date

        ' The era year is added to 1867, so M1 becomes 1868.
        If Microsoft.VisualBasic.Strings.Left(txt生年月日スタッフ.Text, 1) = "M" Then
            'Ｍ自動思考変換ブロック [Mmm/dd.dd]　※例　########/01/01
            If Mid(txt生年月日スタッフ.Text, 3, 1) = "/" Then
                ' A one-digit month is recognised in this block only when "." follows it at
                ' position 5.
                If Mid(txt生年月日スタッフ.Text, 5, 1) = "." Then
                    ' Example: M5/3.15 gives year 5+1867=1872, month "0"&"3"="03" and day "15".
                    ' CDbl throws on a non-numeric era year, and CDate throws if the built string
                    ' is not a valid date, so such input raises an exception out of the handler.
                    diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 1)) + 1867) & "/" & "0" & Mid(txt生年月日スタッフ.Text, 4, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                    ' DateDiff by year counts only calendar-year boundaries, which is the current
                    ' year minus the birth year. If the birth month is still ahead this year, the
                    ' birthday has not come yet, so one is subtracted.
                    If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 4, 1)) Then
                        ' The Long from DateDiff is converted to text implicitly when it is
                        ' assigned.
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 4, 1)) Then
                        ' In or after the birth month, today is compared with this year's
                        ' birthday, which is the birth date plus the year difference. Example: a
                        ' difference of 94 with the birthday five days away gives 93, and on or
                        ' after the birthday it gives 94.
                        If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                        Else
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                        End If
                    End If
                Else
                    ' Any character other than "." at position 5 lands here, and positions 4–5 are
                    ' taken as the month. Example: M5/12.15 gives year 1872, month 12 and day 15.
                    diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 1)) + 1867) & "/" & Mid(txt生年月日スタッフ.Text, 4, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                    If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 4, 2)) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 4, 2)) Then
                        If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                        Else
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                        End If
                    End If
                End If
            ElseIf Mid(txt生年月日スタッフ.Text, 6, 1) = "." Then
                ' There is no "/" at position 3, so the era year is two digits. A "." at position
                ' 6 marks a one-digit month at position 5: M12/3.15 gives year 1879 and month 03.
                diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 2)) + 1867) & "/" & "0" & Mid(txt生年月日スタッフ.Text, 5, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 5, 1)) Then
                    txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 5, 1)) Then
                    If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    Else
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                    End If
                End If
            Else
                ' A two-digit era year and a two-digit month from positions 5–6. Example:
                ' M12/11.15 gives year 1879, month 11 and day 15.
                diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 2)) + 1867) & "/" & Mid(txt生年月日スタッフ.Text, 5, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 5, 2)) Then
                    txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 5, 2)) Then
                    If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    Else
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                    End If
                End If
            End If
        End If
        ' Taisho year is era year + 1911, so T1 is 1912. The layout matches the M block, and after
        ' a one-digit era year a one-digit month is recognised by "." or "/" at position 5.
        If Microsoft.VisualBasic.Strings.Left(txt生年月日スタッフ.Text, 1) = "T" Then
            'Ｔ自動思考変換ブロック [Tmm/dd.dd]　※例　########/01/01
            If Mid(txt生年月日スタッフ.Text, 3, 1) = "/" Then
                ' Unlike the M and S blocks, either "." or "/" after a one-digit month is accepted
                ' here.
                If Mid(txt生年月日スタッフ.Text, 5, 1) = "." OrElse Mid(txt生年月日スタッフ.Text, 5, 1) = "/" Then
                    ' Example: T5/3.15 and T5/3/15 both give year 1916, month 03 and day 15.
                    diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 1)) + 1911) & "/" & "0" & Mid(txt生年月日スタッフ.Text, 4, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                    If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 4, 1)) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 4, 1)) Then
                        If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                        Else
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                        End If
                    End If
                Else
                    ' A two-digit month from positions 4–5. Example: T5/10.01 gives year 1916,
                    ' month 10 and day 01.
                    diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 1)) + 1911) & "/" & Mid(txt生年月日スタッフ.Text, 4, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                    If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 4, 2)) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 4, 2)) Then
                        If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                        Else
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                        End If
                    End If
                End If
            ElseIf Mid(txt生年月日スタッフ.Text, 6, 1) = "." Then
                ' In the T block, a two-digit era year with a one-digit month is still recognised
                ' only by "." at position 6. Example: T12/3.15 gives year 1923 and month 03.
                diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 2)) + 1911) & "/" & "0" & Mid(txt生年月日スタッフ.Text, 5, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 5, 1)) Then
                    txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 5, 1)) Then
                    If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    Else
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                    End If
                End If
            Else
                ' Example: T12/11.15 gives year 1923 and month 11.
                diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 2)) + 1911) & "/" & Mid(txt生年月日スタッフ.Text, 5, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 5, 2)) Then
                    txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 5, 2)) Then
                    If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    Else
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                    End If
                End If
            End If
        End If
        ' The era year is added to 1925, so S1 becomes 1926. These are separate If blocks rather
        ' than ElseIf, but only one can match because each tests the same single first character.
        If Microsoft.VisualBasic.Strings.Left(txt生年月日スタッフ.Text, 1) = "S" Then
            'Ｓ自動思考変換ブロック [Smm/dd.dd]　※例　########/01/01
            If Mid(txt生年月日スタッフ.Text, 3, 1) = "/" Then
                ' In this block a one-digit month is recognised only when "/" follows it. Example:
                ' S5/3/15 gives year 1930, month 03 and day 15.
                If Mid(txt生年月日スタッフ.Text, 5, 1) = "/" Then
                    diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 1)) + 1925) & "/" & "0" & Mid(txt生年月日スタッフ.Text, 4, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                    If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 4, 1)) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 4, 1)) Then
                        If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                        Else
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                        End If
                    End If
                Else
                    ' Any character other than "/" at position 5 lands here. Example: S5/12/15
                    ' gives year 1930, month 12 and day 15.
                    diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 1)) + 1925) & "/" & Mid(txt生年月日スタッフ.Text, 4, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                    If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 4, 2)) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 4, 2)) Then
                        If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                        Else
                            txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                        End If
                    End If
                End If
            ElseIf Mid(txt生年月日スタッフ.Text, 6, 1) = "/" Then
                ' Two-digit era year with "/" at position 6. Example: S40/7/15 gives year 1965,
                ' month 07 and day 15.
                diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 2)) + 1925) & "/" & "0" & Mid(txt生年月日スタッフ.Text, 5, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 5, 1)) Then
                    txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 5, 1)) Then
                    If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    Else
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                    End If
                End If
            Else
                ' Two-digit era year and month. Example: S40/11/15 gives year 1965, month 11 and
                ' day 15.
                diff = CDate(CStr(CDbl(Mid(txt生年月日スタッフ.Text, 2, 2)) + 1925) & "/" & Mid(txt生年月日スタッフ.Text, 5, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt生年月日スタッフ.Text, 2))
                ' In the same way as the other branches, the birth month is read again from the
                ' input text rather than from the parsed date to decide whether the birthday month
                ' is still ahead.
                If Month(Now) < Val(Mid(txt生年月日スタッフ.Text, 5, 2)) Then
                    txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                ElseIf Month(Now) >= Val(Mid(txt生年月日スタッフ.Text, 5, 2)) Then
                    ' The same birthday check as the other blocks. Example: with a year difference
                    ' of 59, today before this year's birthday gives 58.
                    If Date.Today < diff.AddYears(CInt(DateDiff(DateInterval.Year, diff, Now))) Then
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now) - 1)    'DateDiffで日付の差を年単位で求める。
                    Else
                        ' The birthday has already passed this year, or falls today, so the full
                        ' year difference is the age.
                        txtスタッフ年齢.Text = (DateDiff(DateInterval.Year, diff, Now))         'DateDiffで日付の差を年単位で求める。
                    End If
                End If
            End If
        End If

    End Sub

End Class
