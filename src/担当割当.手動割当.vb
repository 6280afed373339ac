' Lets a user reassign the care staff on the selected visit in the client grid, then writes every
' grid row back to the 割当表 table. The handler first edits the grid cell in memory after a Yes/No
' confirmation. Only then does it open a Jet OLE DB connection and issue one UPDATE per row, keyed
' by the weekday chosen in cbo曜日0.
Imports System.Data.OleDb

Partial Public Class 担当割当
    Inherits System.Windows.Forms.Form

#Region "手動割当"

    Private Sub btn手動割当_Click(sender As System.Object, e As System.EventArgs) Handles btn手動割当.Click
        cboサービス実施者.Enabled = True

        '入力規約
        If サービス受給者DataGridView.CurrentCell.ColumnIndex = 4 Then

            ' Column 4 holds the staff name; the prompt shows the current name and the one chosen
            ' in cboサービス実施者.
            Dim result As DialogResult = MessageBox.Show("「" & サービス受給者DataGridView.CurrentCell.Value & "」　を" & "「" & cboサービス実施者.Text & "」に変更します。" & vbCrLf & "よろしいですか？", "確認", MessageBoxButtons.YesNo)
            ' On No the cell keeps its value, but the save below still runs and rewrites all rows
            ' from the grid.
            If (result = DialogResult.Yes) Then

                サービス受給者DataGridView.CurrentCell.Value = cboサービス実施者.Text

            End If

        Else
            ' With any other column selected, the handler stops before touching the database.
            Dim result As DialogResult = MessageBox.Show("下のリストより、変更する「介護スタッフ」を選択してください。", "注意", MessageBoxButtons.OK)

            If (result = DialogResult.OK) Then

                Exit Sub

            End If

        End If

        Dim MyConn As OleDbConnection
        MyConn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")
        If MyConn.State = ConnectionState.Open Then MyConn.Close()
        MyConn.Open()

        ' Declared outside Try so Finally can dispose the last command if an UPDATE throws.
        Dim MyCmd As OleDbCommand = Nothing
        Try
        'Dgrvから割当表へのアップデート
        Dim i As Integer
        ' Every row is saved, not only the edited one; a row whose keys match nothing updates zero
        ' rows.
        For i = 0 To サービス受給者DataGridView.Rows.Count - 1
            ' Rows are matched on 利用者, weekday and start, so each of a client's visits that day
            ' keeps its own row. 実施年月 is written but is not part of the match.
            MyCmd = New OleDbCommand("UPDATE 割当表  " & _
                                      "SET 利用者=?, " & _
                                  "サービス内容=?, " & _
                                      "開始=?, " & _
                                      "終了=?, " & _
                               "介護スタッフ=?, " & _
                                      "利用日=?, " & _
                                  "実施年月=? " & _
                             "WHERE 利用者=? And " & _
                                      "利用日=? And " & _
                                      "開始=?", MyConn)
            ' OleDb fills the ? placeholders by position, not by name. These ten must stay in SQL
            ' order; the last three fill the WHERE clause.
            MyCmd.Parameters.AddWithValue("@利用者", "" & サービス受給者DataGridView.Rows(i).Cells(0).Value)
            ' Prefixing "" turns a Nothing cell into an empty string.
            MyCmd.Parameters.AddWithValue("@サービス内容", "" & サービス受給者DataGridView.Rows(i).Cells(1).Value)
            MyCmd.Parameters.AddWithValue("@開始", "" & サービス受給者DataGridView.Rows(i).Cells(2).Value)
            MyCmd.Parameters.AddWithValue("@終了", "" & サービス受給者DataGridView.Rows(i).Cells(3).Value)
            MyCmd.Parameters.AddWithValue("@介護スタッフ", "" & サービス受給者DataGridView.Rows(i).Cells(4).Value)
            MyCmd.Parameters.AddWithValue("@利用日", cbo曜日0.Text)
            MyCmd.Parameters.AddWithValue("@実施年月", cbo実施年月0.Text)
            MyCmd.Parameters.AddWithValue("@元利用者", "" & サービス受給者DataGridView.Rows(i).Cells(0).Value)
            MyCmd.Parameters.AddWithValue("@元利用日", cbo曜日0.Text)
            ' Without the "" prefix, this parameter takes the cell's own value type.
            MyCmd.Parameters.AddWithValue("@元開始", サービス受給者DataGridView.Rows(i).Cells(2).Value)
            MyCmd.ExecuteNonQuery()
            MyCmd.Dispose()
        Next
        Finally
            If MyCmd IsNot Nothing Then MyCmd.Dispose()
            ' Runs in Finally, so the database file is released even when an UPDATE fails.
            MyConn.Close()
        End Try
    End Sub

#End Region

End Class
