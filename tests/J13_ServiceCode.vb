' J13: choosing the care type and a service code of the H27 database.
Public Class J13_ServiceCode
    <Fact> Public Sub TheCareTypeFillsTheGridAndARowSetsTheService()
        OnUi(Sub()
                 Dim f = Start()
                 f.TabControl1.SelectedIndex = 2
                 f.cbo介護の種類.SelectedItem = "介護予防訪問介護"
                 Dim g = f.DataGridView1
                 Assert.Equal({"611111", "611211", "611311"}, g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                 g.CurrentCell = g.Rows(2).Cells(1)
                 ' Setting CurrentCell raises no CellContentClick, so the event is fired with the
                 ' same column 1 and row 2.
                 Fire(g, "CellContentClick", New DataGridViewCellEventArgs(1, 2))
                 Assert.Equal("予防訪問介護Ⅲ", f.txtサービス内容.Text)
                 ' The service kind is the two leading digits shared by every code of this care
                 ' type.
                 Assert.Equal("61", f.サービス種別.Text)
             End Sub)
    End Sub
End Class
