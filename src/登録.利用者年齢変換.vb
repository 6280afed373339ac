' Computes a person's age in whole years from a Japanese-era birth date typed into txt受給者生年月日 and
' writes it to txt利用者年齢 when the button is clicked. The first character picks the era and its year
' offset: M adds 1867, T adds 1911 and S adds 1925. The positions of the slashes pick between one-
' and two-digit era years and months. Each branch rebuilds the date as a Gregorian "yyyy/MM/dd"
' string for CDate. Each branch then applies the same birthday-adjusted age rule.
Partial Public Class 登録
    Inherits System.Windows.Forms.Form

    Private Sub btnサービス受給者年齢変換_Click(sender As Object, e As EventArgs) Handles btnサービス受給者年齢変換.Click


        ' Holds the converted Gregorian birth date. Only the era branch that assigns it reads it,
        ' so it is never used unassigned.
        Dim county As Date


        ' Expected text is an era letter, then the era year, month and day separated by "/". The
        ' day is always taken as the last two characters. An empty field or an unknown letter
        ' matches none of the three blocks, so the age field is left unchanged.
        If Microsoft.VisualBasic.Strings.Left(txt受給者生年月日.Text, 1) = "M" Then '明治生まれの場合

            ' A slash at position 3 means a one-digit era year, so the month starts at position 4.
            ' Otherwise the year fills positions 2–3 and the month starts at 5.
            If Mid(txt受給者生年月日.Text, 3, 1) = "/" Then

                ' With a one-digit year, a slash at position 5 means a one-digit month, which is
                ' padded with "0". Mid returns text, but + with an integer adds numerically before
                ' & joins the pieces. For example, "M9/5/20" gives 9+1867=1876 and the string
                ' "1876/05/20".
                If Mid(txt受給者生年月日.Text, 5, 1) = "/" Then

                    '1桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 1) + 1867 & "/0" & Mid(txt受給者生年月日.Text, 4, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))


                    ' DateDiff with "yyyy" counts calendar-year boundaries, not completed years.
                    ' It is one too high until this year's birthday. If the current month is
                    ' before the birth month, the birthday has not come yet.
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 4, 1)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 4, 1)) Then
                        ' In the birth month or later, compare today with this year's birthday,
                        ' county.AddYears(diff). For example, birth 1970/03/15 and today
                        ' 2024/03/10 give diff 54. Since 2024/03/15 is later, the age is 53. From
                        ' 03/15 on it is 54.
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            ' The Long result is converted implicitly to the TextBox's string.
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                Else
                    '2桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 1) + 1867 & "/" & Mid(txt受給者生年月日.Text, 4, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))

                    ' The two-digit month is read from positions 4–5. For example, "M9/12/01"
                    ' builds "1876/12/01", and Val("12") gives 12 for the comparison.
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 4, 2)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 4, 2)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                End If

            Else

                ' With a two-digit year, a slash at position 6 means a one-digit month at position
                ' 5. For example, "M45/7/30" gives 45+1867=1912 and "1912/07/30".
                If Mid(txt受給者生年月日.Text, 6, 1) = "/" Then

                    '1桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 2) + 1867 & "/0" & Mid(txt受給者生年月日.Text, 5, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))


                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 5, 1)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 5, 1)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                Else
                    '2桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 2) + 1867 & "/" & Mid(txt受給者生年月日.Text, 5, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))

                    ' Val turns the two-character month text into a number, so "10" to "12"
                    ' compare correctly against Month(Now).
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 5, 2)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 5, 2)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                End If

            End If

        End If


        ' This is a separate If, not ElseIf, but only one of the three letters can match the first
        ' character. With the Taishō offset 1911, era year 1 maps to 1912, and the layout rules
        ' are the same as above.
        If Microsoft.VisualBasic.Strings.Left(txt受給者生年月日.Text, 1) = "T" Then '大正生まれの場合

            ' Same year-width test as the M block: a slash at position 3 marks a one-digit era
            ' year.
            If Mid(txt受給者生年月日.Text, 3, 1) = "/" Then

                If Mid(txt受給者生年月日.Text, 5, 1) = "/" Then

                    '1桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 1) + 1911 & "/0" & Mid(txt受給者生年月日.Text, 4, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))


                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 4, 1)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 4, 1)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                Else
                    '2桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 1) + 1911 & "/" & Mid(txt受給者生年月日.Text, 4, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))

                    ' For example, "T3/10/05" builds "1914/10/05", and the month check uses
                    ' Val("10").
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 4, 2)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 4, 2)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                End If

            Else
                ' For example, "T12/9/01" has its slash at position 6, so the month is "9" and the
                ' result is "1923/09/01".
                If Mid(txt受給者生年月日.Text, 6, 1) = "/" Then

                    '1桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 2) + 1911 & "/0" & Mid(txt受給者生年月日.Text, 5, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))


                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 5, 1)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 5, 1)) Then
                        ' In the birth month or later, only the day decides. Before the day, the
                        ' DateDiff count is reduced by one.
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                Else
                    '2桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 2) + 1911 & "/" & Mid(txt受給者生年月日.Text, 5, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))

                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 5, 2)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 5, 2)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                End If

            End If

        End If

        ' With the Shōwa offset 1925, era year 1 maps to 1926. For example, "S45/3/15" becomes
        ' "1970/03/15".
        If Microsoft.VisualBasic.Strings.Left(txt受給者生年月日.Text, 1) = "S" Then '昭和生まれの場合

            If Mid(txt受給者生年月日.Text, 3, 1) = "/" Then

                ' A one-digit year with a slash at position 5 gives a one-digit month. For
                ' example, "S5/4/10" becomes "1930/04/10".
                If Mid(txt受給者生年月日.Text, 5, 1) = "/" Then

                    '1桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 1) + 1925 & "/0" & Mid(txt受給者生年月日.Text, 4, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))


                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 4, 1)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 4, 1)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                Else
                    '2桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 1) + 1925 & "/" & Mid(txt受給者生年月日.Text, 4, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))

                    ' The two-digit month comparison here matches the other two-digit-month
                    ' branches, and county already holds that month.
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 4, 2)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 4, 2)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                End If

            Else
                ' A two-digit Shōwa year with a slash at position 6 means a one-digit month read
                ' from position 5.
                If Mid(txt受給者生年月日.Text, 6, 1) = "/" Then

                    '1桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 2) + 1925 & "/0" & Mid(txt受給者生年月日.Text, 5, 1) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))


                    ' Month(Now) is compared with the typed month, not county.Month. Both come
                    ' from the same characters, so they agree whenever CDate succeeded.
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 5, 1)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 5, 1)) Then
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                Else
                    '2桁月
                    county = CDate(Mid(txt受給者生年月日.Text, 2, 2) + 1925 & "/" & Mid(txt受給者生年月日.Text, 5, 2) & "/" & Microsoft.VisualBasic.Strings.Right(txt受給者生年月日.Text, 2))

                    ' This branch handles a two-digit year and two-digit month, e.g. "S63/11/22"
                    ' gives 63+1925=1988 and "1988/11/22".
                    If Month(Now) < Val(Mid(txt受給者生年月日.Text, 5, 2)) Then
                        txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1

                    ElseIf Month(Now) >= Val(Mid(txt受給者生年月日.Text, 5, 2)) Then
                        ' A birthday falling exactly on today is not earlier than today, so the
                        ' Else branch gives the full DateDiff count.
                        If Date.Today < county.AddYears(DateDiff("yyyy", county, Now)) Then
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now) - 1
                        Else
                            ' This is the last branch. If none of the M/T/S blocks matched,
                            ' txt利用者年齢 keeps its previous value.
                            txt利用者年齢.Text = DateDiff("yyyy", county, Now)
                        End If
                    End If

                End If

            End If

        End If

    End Sub


End Class
