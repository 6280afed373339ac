' J03: the care-support offices on tab サービス事業者.
Public Class J03_CareSupport
    <Fact> Public Sub GridAndBoxesShowTheOfficesAndBlinkPrompt()
        OnUi(Sub()
                 Dim f = Start()
                 Dim g = f.介護支援事業者DataGridView
                 Assert.Equal(5, g.Rows.Count)
                 Assert.Equal("こぶし居宅介護支援センター", g.Rows(0).Cells(2).Value)
                 Assert.Equal("さくら地域包括支援センター", g.Rows(3).Cells(2).Value)
                 Assert.Equal("こぶし居宅介護支援センター", f.txt介護支援事業所名.Text)
                 Assert.Equal("長谷川友子", f.txt介護支援事業所担当.Text)

                 Dim texts = Answer(Sub() Fire(f.txt介護支援事業所担当, "KeyDown", New KeyEventArgs(Keys.Enter)))
                 Assert.Equal({"点滅するボタンを点滅後クリックし、データを登録／更新してください"}, texts)
                 Assert.True(f.Timer2.Enabled)
                 Assert.Equal(10, f.Timer2.Tag)
             End Sub)
    End Sub

    ' >* on each tab: the new blank record is the one shown, so the proposed number lands on it, not on the record shown before.
    <Fact> Public Sub AddNewShowsABlankRecordOnEachTab()
        OnUi(Sub()
                 ' Row 2 of each table deleted: the numbers proposed follow the highest one.
                 For Each table In {"介護支援事業者", "サービス実施者", "サービス受給者"}
                     Query("DELETE FROM " & table & " WHERE 整理番号=2")
                 Next
                 Dim f = Start()
                 Dim g = f.介護支援事業者DataGridView
                 Answer(Sub() f.cmdUpdate.PerformClick())
                 Assert.Equal("更新", f.cmdUpdate.Text)
                 f.btnAddNew.PerformClick()
                 Assert.Equal("5", f.txt介護支援事業者整理番号.Text)
                 f.txt介護支援事業者整理番号.Focus()
                 f.txt介護支援事業所名.Focus()
                 Assert.Equal({"1", "3", "4", "5"}, g.Rows.Cast(Of DataGridViewRow).Take(4).Select(Function(r) CStr(r.Cells(0).FormattedValue)))
                 Assert.Equal(3, g.CurrentRow.Index)

                 f.TabControl1.SelectedIndex = 2
                 f.btnAddNew.PerformClick()
                 Assert.Equal({"7", ""}, {f.txt整理番号.Text, f.txt受給者氏名.Text})
                 Answer(Sub() f.cmdUpdate.PerformClick())
                 f.TabControl1.SelectedIndex = 1
                 f.btnAddNew.PerformClick()
                 Assert.Equal({"5", ""}, {f.txt実施者整理番号.Text, f.txt実施者氏名.Text})
             End Sub)
    End Sub

    ' A duplicate 整理番号 typed in the grid: 「重複エラー」 keeps the edit in the cell, and Esc gives back the row's number.
    <Fact> Public Sub EscAfterTheDuplicateErrorGivesBackTheRowsNumber()
        OnUi(Sub()
                 Dim f = Start()
                 Dim g = f.介護支援事業者DataGridView
                 g.CurrentCell = g.Rows(1).Cells(0)
                 g.BeginEdit(True)
                 g.EditingControl.Text = "1"
                 Dim texts = Answer(Sub() g.CurrentCell = g.Rows(2).Cells(0))
                 Assert.Equal({"重複エラー"}, texts)
                 Assert.Equal(1, g.CurrentCell.RowIndex)
                 Assert.Equal("1", g.EditingControl.Text)
                 Fire(g, "KeyDown", New KeyEventArgs(Keys.Escape))
                 Assert.Equal("2", CStr(g.Rows(1).Cells(0).Value))
                 Assert.Equal("2", f.txt介護支援事業者整理番号.Text)
             End Sub)
    End Sub

    ' After >* and a move to another row, the grid has one row per record, the added one with its proposed number,
    ' and a number typed in the grid is checked against them all: a duplicate is refused, a unique one is taken.
    <Fact> Public Sub AfterAddNewTheGridKeepsOneRowPerRecordAndChecksNumbers()
        OnUi(Sub()
                 Dim f = Start()
                 Dim g = f.介護支援事業者DataGridView
                 Answer(Sub() f.cmdUpdate.PerformClick())
                 f.btnAddNew.PerformClick()
                 g.CurrentCell = g.Rows(2).Cells(0)
                 Assert.Equal({"1", "2", "3", "4", "5"}, g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).FormattedValue)))

                 g.BeginEdit(True)
                 g.EditingControl.Text = "5"
                 Assert.Equal({"重複エラー"}, Answer(Sub() g.CurrentCell = g.Rows(3).Cells(0)))
                 Assert.Equal(2, g.CurrentCell.RowIndex)
                 g.EditingControl.Text = "7"
                 Assert.Empty(Answer(Sub() g.CurrentCell = g.Rows(3).Cells(0)))
                 Assert.Equal({3, 6}, {g.CurrentCell.RowIndex, g.Rows.Count})
                 Assert.Equal("7", CStr(g.Rows(2).Cells(0).Value))
             End Sub)
    End Sub

    ' Offices typed into the grid's new row by keyboard: Down from the last office enters it, a number and Down take
    ' it and move on to the next new row, and Up leaves that one untouched, so no blank record stays.
    <Fact> Public Sub NumbersTypedIntoTheNewRowMakeOneRowEach()
        OnUi(Sub()
                 Dim f = Start()
                 Dim g = f.介護支援事業者DataGridView
                 g.CurrentCell = g.Rows(3).Cells(0)
                 Fire(g, "KeyDown", New KeyEventArgs(Keys.Down))
                 For Each number In {"6", "7"}
                     g.BeginEdit(True)
                     g.EditingControl.Text = number
                     Fire(g, "KeyDown", New KeyEventArgs(Keys.Down))
                 Next
                 Assert.Equal({6, 8}, {g.CurrentCell.RowIndex, g.Rows.Count})
                 Fire(g, "KeyDown", New KeyEventArgs(Keys.Up))
                 Application.DoEvents()
                 Assert.Equal({"1", "2", "3", "4", "6", "7", ""}, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).FormattedValue)))
                 Assert.Equal(5, g.CurrentCell.RowIndex)
             End Sub)
    End Sub
End Class
