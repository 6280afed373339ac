' Module-level state: one shared database connection, a flag, a loop index and Japanese weekday
' names.
Partial Module 計画

    Private cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\わりあてーる体験版\わりあてーる体験版_H21FY_.mdb")

    Private SW As Boolean
    Private i As Integer        '　考査ごとのループ

    ''' <summary>
    ''' Index 0 is Sunday, so a DayOfWeek value can index this array directly.
    ''' </summary>
    Private weekday() As String = {"日", "月", "火", "水", "木", "金", "土"}

End Module
