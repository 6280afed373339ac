' Stands in for Microsoft Excel (Microsoft.Office.Interop.Excel): the members the program calls, done on ClosedXML.
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlBordersIndex
        xlEdgeBottom = 9
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum XlBorderWeight
        xlMedium = -4138
    End Enum

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Enum XlFileFormat
        xlHtml = 44
    End Enum

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks
        End Sub

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Workbooks.Active
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveWorkbook.Worksheets
            End Get
        End Property

        Public Function Max(ParamArray Args() As Object) As Double
            Dim found As Boolean = False
            Dim result As Double = 0
            For Each a As Object In Args
                Dim values As New List(Of Object)
                If TypeOf a Is Range Then
                    values.AddRange(CType(a, Range).Values)
                Else
                    values.Add(a)
                End If
                For Each v As Object In values
                    If TypeOf v Is Double OrElse TypeOf v Is Integer Then
                        If Not found OrElse CDbl(v) > result Then result = CDbl(v)
                        found = True
                    End If
                Next
            Next
            Return result
        End Function

        ''' <summary>
        ''' The reading comes from the kakasi program, fed UTF-8 text and asked for katakana, not
        ''' from Excel's own phonetic lookup, so results can differ from Excel's.
        ''' </summary>
        Public Function GetPhonetic(Text As String) As String
            Dim info As New ProcessStartInfo("kakasi", "-i utf8 -o utf8 -JK -HK")
            info.UseShellExecute = False
            info.RedirectStandardInput = True
            info.RedirectStandardOutput = True
            info.StandardOutputEncoding = New System.Text.UTF8Encoding(False)
            Dim p As Object = Process.Start(info)
            Using CType(p, IDisposable)
                Dim bytes As Byte() = New System.Text.UTF8Encoding(False).GetBytes(Text)
                p.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                p.StandardInput.Close()
                Dim reading As String = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                Return reading.TrimEnd(ControlChars.Cr, ControlChars.Lf)
            End Using
        End Function

        ''' <summary>
        ''' Every open workbook closes unsaved without any prompt, whatever DisplayAlerts says,
        ''' whereas Excel with DisplayAlerts True asks about unsaved changes.
        ''' </summary>
        Public Sub Quit()
            For Each b As Workbook In Workbooks.Opened.ToArray()
                b.Close(False)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Friend Opened As New List(Of Workbook)

        Friend ReadOnly Property Active As Workbook
            Get
                If Opened.Count = 0 Then Return Nothing
                Return Opened(Opened.Count - 1)
            End Get
        End Property

        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing) As Workbook
            Dim b As New Workbook(Me, Filename)
            Opened.Add(b)
            Return b
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly books As Workbooks
        Friend Book As XLWorkbook
        Friend FullName As String
        Private html As Boolean
        Public ReadOnly Property Worksheets As Sheets

        Friend Sub New(owner As Workbooks, file As String)
            books = owner
            FullName = file
            Book = New XLWorkbook(file)
            Worksheets = New Sheets(Me)
        End Sub

        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing)
            FullName = Filename
            ' Only xlHtml changes the output, to a plain table per sheet; any other FileFormat is
            ' ignored and ClosedXML saves by the file name's extension.
            html = FileFormat IsNot Nothing AndAlso CInt(FileFormat) = XlFileFormat.xlHtml
            Save()
        End Sub

        Private Sub Save()
            If html Then
                IO.File.WriteAllText(FullName, Worksheets.Html(IO.Path.GetFileNameWithoutExtension(FullName)), New System.Text.UTF8Encoding(False))
            Else
                Book.SaveAs(FullName)
            End If
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            If Not books.Opened.Contains(Me) Then Exit Sub
            ' With SaveChanges left out nothing is saved, where Excel would ask the user about
            ' unsaved changes.
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then Save()
            books.Opened.Remove(Me)
            Book.Dispose()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly list As New List(Of Worksheet)

        Friend Sub New(owner As Workbook)
            For Each s As IXLWorksheet In owner.Book.Worksheets
                list.Add(New Worksheet(owner, s))
            Next
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                ' A name that matches no sheet gives Nothing here, where Excel raises an error.
                If TypeOf Index Is String Then Return list.Find(Function(s) s.Sheet.Name = CStr(Index))
                Return list(CInt(Index) - 1)
            End Get
        End Property

        Friend Function Html(title As String) As String
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("<!DOCTYPE html>")
            sb.AppendLine("<html><head><meta charset=""utf-8""><title>" & Worksheet.Escape(title) & "</title></head><body>")
            For Each s As Worksheet In list
                s.Html(sb)
            Next
            sb.AppendLine("</body></html>")
            Return sb.ToString()
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly book As Workbook
        Friend ReadOnly Sheet As IXLWorksheet

        Friend Sub New(owner As Workbook, s As IXLWorksheet)
            book = owner
            Sheet = s
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber)
            End Get
        End Property

        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = If(TypeOf Cell1 Is Range, CType(Cell1, Range), New Range(Sheet, Sheet.Range(CStr(Cell1))))
                If Cell2 Is Nothing Then Return a
                Dim b As Range = If(TypeOf Cell2 Is Range, CType(Cell2, Range), New Range(Sheet, Sheet.Range(CStr(Cell2))))
                Return New Range(Sheet, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End Get
        End Property

        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing)
            book.SaveAs(Filename, FileFormat)
        End Sub

        ''' <summary>
        ''' Nothing is printed; the request is only written to the console.
        ''' </summary>
        Public Sub PrintOut(Optional From As Object = Nothing, Optional [To] As Object = Nothing, Optional Copies As Object = Nothing)
            Dim pages As String = "all"
            If From IsNot Nothing Then pages = CStr(From) & "-" & If([To] Is Nothing, "", CStr([To]))
            Console.WriteLine("PrintOut: " & book.FullName & " pages " & pages & " copies " & If(Copies Is Nothing, "1", CStr(Copies)))
        End Sub

        Friend Sub Html(sb As System.Text.StringBuilder)
            sb.AppendLine("<table border=""1"" cellspacing=""0"">")
            Dim used As IXLRange = Sheet.RangeUsed(XLCellsUsedOptions.All)
            If used IsNot Nothing Then
                For r As Integer = 1 To used.LastRow().RowNumber()
                    sb.Append("<tr>")
                    For c As Integer = 1 To used.LastColumn().ColumnNumber()
                        Dim cell As IXLCell = Sheet.Cell(r, c)
                        Dim span As String = ""
                        If cell.IsMerged() Then
                            Dim m As IXLRange = cell.MergedRange()
                            If m.FirstCell().Address.RowNumber <> r OrElse m.FirstCell().Address.ColumnNumber <> c Then Continue For
                            span = " rowspan=""" & m.RowCount() & """ colspan=""" & m.ColumnCount() & """"
                        End If
                        Dim fill As String = ""
                        If cell.Style.Fill.PatternType = XLFillPatternValues.Solid Then
                            Dim k As Drawing.Color = cell.Style.Fill.BackgroundColor.Color
                            fill = " style=""background-color:#" & k.R.ToString("X2") & k.G.ToString("X2") & k.B.ToString("X2") & """"
                        End If
                        sb.Append("<td" & span & fill & ">" & Escape(cell.GetFormattedString()) & "</td>")
                    Next
                    sb.AppendLine("</tr>")
                Next
            End If
            sb.AppendLine("</table>")
        End Sub

        Friend Shared Function Escape(text As String) As String
            Return text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
        End Function
    End Class

    Public Class Range
        Friend ReadOnly Sheet As IXLWorksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer

        Friend Sub New(s As IXLWorksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Sheet = s
            Me.R1 = r1
            Me.C1 = c1
            Me.R2 = r2
            Me.C2 = c2
        End Sub

        Friend Sub New(s As IXLWorksheet, x As IXLRange)
            Me.New(s, x.FirstRow().RowNumber(), x.FirstColumn().ColumnNumber(), x.LastRow().RowNumber(), x.LastColumn().ColumnNumber())
        End Sub

        Friend ReadOnly Property X As IXLRange
            Get
                Return Sheet.Range(R1, C1, R2, C2)
            End Get
        End Property

        Friend ReadOnly Property Values As List(Of Object)
            Get
                Dim list As New List(Of Object)
                For Each cell As IXLCell In X.CellsUsed()
                    list.Add(ToObject(cell.Value))
                Next
                Return list
            End Get
        End Property

        Private Shared Function ToObject(v As XLCellValue) As Object
            Select Case v.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Boolean : Return v.GetBoolean()
                Case XLDataType.Number : Return v.GetNumber()
                Case XLDataType.Text : Return v.GetText()
                Case XLDataType.DateTime : Return v.GetDateTime()
                Case Else : Return v.GetUnifiedNumber()
            End Select
        End Function

        Default Public Property _Default(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Dim r As Integer = R1 + CInt(RowIndex) - 1
                Dim c As Integer = C1 + CInt(If(ColumnIndex, 1)) - 1
                Return New Range(Sheet, r, c, r, c)
            End Get
            Set(value As Object)
                CType(_Default(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        Public Property Value As Object
            Get
                ' Only the top-left cell's value is returned, even for a multi-cell range, where
                ' Excel returns a two-dimensional array.
                Return ToObject(Sheet.Cell(R1, C1).Value)
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    X.Value = Blank.Value
                Else
                    X.Value = XLCellValue.FromObject(value, Nothing)
                End If
            End Set
        End Property

        Public WriteOnly Property FormulaR1C1 As Object
            Set(value As Object)
                ' The text is stored as a cell value rather than as a formula, so it is not
                ' calculated as Excel would calculate it.
                Me.Value = value
            End Set
        End Property

        Public ReadOnly Property Text As Object
            Get
                Return Sheet.Cell(R1, C1).GetFormattedString()
            End Get
        End Property

        Public Shared Operator =(left As Range, right As Object) As Boolean
            Return CompilerServices.Operators.ConditionalCompareObjectEqual(left.Value, right, False)
        End Operator

        Public Shared Operator <>(left As Range, right As Object) As Boolean
            Return Not left = right
        End Operator

        ''' <summary>
        ''' Across is ignored and the whole block merges into one cell, where Excel with Across True
        ''' merges each row on its own.
        ''' </summary>
        Public Function Merge(Optional Across As Object = Nothing) As Object
            Dim top As Integer = R1, left As Integer = C1, bottom As Integer = R2, right As Integer = C2
            For Each m As IXLRange In Sheet.MergedRanges.ToList()
                If m.Intersects(X) Then
                    top = Math.Min(top, m.FirstRow().RowNumber())
                    left = Math.Min(left, m.FirstColumn().ColumnNumber())
                    bottom = Math.Max(bottom, m.LastRow().RowNumber())
                    right = Math.Max(right, m.LastColumn().ColumnNumber())
                    m.Unmerge()
                End If
            Next
            Sheet.Range(top, left, bottom, right).Merge()
            Return Nothing
        End Function

        Public WriteOnly Property HorizontalAlignment As Object
            Set(value As Object)
                ' Any alignment other than centre is ignored.
                If CInt(value) = XlHAlign.xlHAlignCenter Then X.Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
            End Set
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet, R1, 1, R2, XLHelper.MaxColumnNumber)
            End Get
        End Property

        Public WriteOnly Property RowHeight As Object
            Set(value As Object)
                Sheet.Rows(R1, R2).Height = CDbl(value)
            End Set
        End Property

        Public Function Delete(Optional Shift As Object = Nothing) As Object
            If C1 = 1 AndAlso C2 = XLHelper.MaxColumnNumber Then
                Sheet.Rows(R1, R2).Delete()
            Else
                ' Shift is ignored and cells always move up, where Excel picks the direction from
                ' the range's shape when Shift is left out.
                X.Delete(XLShiftDeletedCells.ShiftCellsUp)
            End If
            Return Nothing
        End Function

        Friend Shared Function IndexColor(index As Object) As XLColor
            Return XLColor.FromIndex(CInt(index) + 7)
        End Function
    End Class

    Public Class Interior
        Private ReadOnly target As Range

        Friend Sub New(r As Range)
            target = r
        End Sub

        Public WriteOnly Property ColorIndex As Object
            Set(value As Object)
                If CInt(value) <= 0 Then
                    target.X.Style.Fill.PatternType = XLFillPatternValues.None
                Else
                    target.X.Style.Fill.BackgroundColor = Range.IndexColor(value)
                End If
            End Set
        End Property

        Public WriteOnly Property Color As Object
            Set(value As Object)
                Dim bgr As Integer = CInt(value)
                target.X.Style.Fill.BackgroundColor = XLColor.FromArgb(bgr And &HFF, (bgr >> 8) And &HFF, (bgr >> 16) And &HFF)
            End Set
        End Property
    End Class

    Public Class Font
        Private ReadOnly target As Range

        Friend Sub New(r As Range)
            target = r
        End Sub

        Public WriteOnly Property Size As Object
            Set(value As Object)
                target.X.Style.Font.FontSize = CDbl(value)
            End Set
        End Property

        Public WriteOnly Property ColorIndex As Object
            Set(value As Object)
                target.X.Style.Font.FontColor = Range.IndexColor(value)
            End Set
        End Property
    End Class

    Public Class Borders
        Private ReadOnly target As Range

        Friend Sub New(r As Range)
            target = r
        End Sub

        Default Public ReadOnly Property Item(Index As XlBordersIndex) As Border
            Get
                ' The index is ignored; every Border acts on the bottom edge of the range's last
                ' row.
                Return New Border(target)
            End Get
        End Property
    End Class

    ' Only the bottom edge (xlEdgeBottom) is ever asked for.
    Public Class Border
        Private ReadOnly target As Range

        Friend Sub New(r As Range)
            target = r
        End Sub

        Public WriteOnly Property LineStyle As Object
            Set(value As Object)
                If CInt(value) <> XlLineStyle.xlContinuous Then
                    target.X.LastRow().Style.Border.BottomBorder = XLBorderStyleValues.None
                ElseIf target.X.LastCell().Style.Border.BottomBorder = XLBorderStyleValues.None Then
                    target.X.LastRow().Style.Border.BottomBorder = XLBorderStyleValues.Thin
                End If
            End Set
        End Property

        Public WriteOnly Property Weight As Object
            Set(value As Object)
                ' Every weight other than xlMedium gives a thin line, though Excel also has thick
                ' and hairline weights.
                target.X.LastRow().Style.Border.BottomBorder = If(CInt(value) = XlBorderWeight.xlMedium, XLBorderStyleValues.Medium, XLBorderStyleValues.Thin)
            End Set
        End Property

        Public WriteOnly Property ColorIndex As Object
            Set(value As Object)
                If CInt(value) > 0 Then target.X.LastRow().Style.Border.BottomBorderColor = Range.IndexColor(value)
            End Set
        End Property

        ''' <summary>
        ''' The value is dropped, so the border colour is never lightened or darkened as Excel would
        ''' do.
        ''' </summary>
        Public WriteOnly Property TintAndShade As Object
            Set(value As Object)
            End Set
        End Property
    End Class

End Namespace
