' J11: 認定有効期間 from Calendar1.
Public Class J11_CertificationPeriod
    <Fact> Public Sub ADayClickWritesTheStartAndTheMonthEnd180DaysLater()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 ' Focusing the start box opens Calendar1. The handler sets year and month through
                 ' the combo boxes, then clicks the visible label reading 15.
                 Answer(Sub() f.txt認定有効期間開始.Focus(),
                        CType(Sub(d As Form)
                                  Dim c = CType(d, Calendar1)
                                  c.cbo年.SelectedItem = "2014"
                                  c.cbo月.SelectedItem = "8"
                                  Dim day = c.Controls.OfType(Of Label).First(Function(l) l.Visible AndAlso l.Text = "15")
                                  Fire(day, "Click", EventArgs.Empty)
                              End Sub, Action(Of Form)))
                 Assert.Equal("H26.08.15", f.txt認定有効期間開始.Text)
                 ' Day 15 of month 8 plus 180 days lands in month 2 of the next year, whose last
                 ' day is the 28th. Years 2014 and 2015 are written H26 and H27.
                 Assert.Equal("H27.02.28", f.txt認定有効期間終了.Text)
             End Sub)
    End Sub

    ' Item 5: on the dialog's second opening, one >> still moves one month.
    <Fact> Public Sub OneNextMonthClickMovesOneMonthOnTheSecondOpening()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 Dim pick = Sub(d As Form)
                                Dim c = CType(d, Calendar1)
                                c.cbo年.SelectedItem = "2026"
                                c.cbo月.SelectedItem = "12"
                                ' After month 12 is chosen, one >> click moves into month 1 of the
                                ' next year, 2027, which the program writes as H39.
                                Fire(c.lblNextMonth, "Click", EventArgs.Empty)
                                Fire(c.Controls.OfType(Of Label).First(Function(l) l.Visible AndAlso l.Text = "10"), "Click", EventArgs.Empty)
                            End Sub
                 Answer(Sub() f.txt認定有効期間開始.Focus(), CType(pick, Action(Of Form)))
                 ' Leaving the box and focusing it again makes the second Answer open the dialog a
                 ' second time.
                 f.txt認定有効期間終了.Focus()
                 Answer(Sub() f.txt認定有効期間開始.Focus(), CType(pick, Action(Of Form)))
                 Assert.Equal("H39.01.10", f.txt認定有効期間開始.Text)
                 ' Day 10 of month 1 plus 180 days falls in month 7, so the end is the last day of
                 ' that month, the 31st.
                 Assert.Equal("H39.07.31", f.txt認定有効期間終了.Text)
             End Sub)
    End Sub
End Class
