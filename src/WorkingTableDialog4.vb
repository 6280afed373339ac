' The visit's end-time picker: WorkingTableDialog3 writing 登録.txt時間帯終了.
Public Class WorkingTableDialog4
    Inherits WorkingTableDialog3

    Protected Overrides ReadOnly Property 時刻欄 As TextBox
        Get
            Return 登録.txt時間帯終了
        End Get
    End Property
End Class
