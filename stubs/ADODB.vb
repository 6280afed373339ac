' Stands in for ADODB (Microsoft ActiveX Data Objects): Recordset, only constructed, and Stream, which turns text into bytes.
Imports System.Runtime.InteropServices

Namespace Global.ADODB

    Public Class Recordset
    End Class

    <ComVisible(True), ProgId("ADODB.Stream")>
    Public Class Stream
        Private buffer As New IO.MemoryStream
        Public Property [Type] As Integer = 2
        Public Property Charset As String = "Unicode"

        Public Sub Open()
            buffer = New IO.MemoryStream
        End Sub

        Public Sub WriteText(Data As String)
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(Charset)
            If buffer.Length = 0 Then
                Dim bom As Byte() = enc.GetPreamble()
                buffer.Write(bom, 0, bom.Length)
            End If
            Dim bytes As Byte() = enc.GetBytes(Data)
            buffer.Write(bytes, 0, bytes.Length)
        End Sub

        Public Property Position As Integer
            Get
                Return CInt(buffer.Position)
            End Get
            Set(value As Integer)
                buffer.Position = value
            End Set
        End Property

        ''' <summary>
        ''' Reads all remaining bytes whatever Type is; ADODB's Read takes an optional count and
        ''' refuses a text (Type 2) stream.
        ''' </summary>
        Public Function Read() As Object
            Dim bytes(CInt(buffer.Length - buffer.Position) - 1) As Byte
            buffer.Read(bytes, 0, bytes.Length)
            Return bytes
        End Function

        Public Sub Close()
            buffer.Dispose()
        End Sub
    End Class

End Namespace
