' Stand-in for the Range, Font and Interior types of Microsoft.Office.Interop.Excel, written from the
' program's callers: Range(...).Value/Value2 writes, Cells(r, c), Columns(n), EntireColumn,
' ColumnWidth, HorizontalAlignment, NumberFormat, Font.Bold, Interior.Color and Columns.AutoFit.
' A Range is a block of a ClosedXML worksheet (first/last row and column); what is set goes to its cells.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Friend Enum RangeKind
        Cells
        Columns
        Rows
    End Enum

    Public Class Range
        Friend ReadOnly Ws As IXLWorksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer
        Friend ReadOnly Kind As RangeKind

        Friend Sub New(ws As IXLWorksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer, kind As RangeKind)
            Me.Ws = ws
            Me.Row1 = row1
            Me.Col1 = col1
            Me.Row2 = row2
            Me.Col2 = col2
            Me.Kind = kind
        End Sub

        Private Shared ReadOnly RefPart As New Regex("^\$?([A-Za-z]{0,3})\$?([0-9]*)$")

        ''' <summary>An A1-style address: "B7", "A1:N1", "M:O" (whole columns) or "3:5" (whole rows).</summary>
        Friend Shared Function ParseAddress(ws As IXLWorksheet, address As String) As Range
            ' Addresses with a sheet prefix, a defined name or several areas separated by commas
            ' fail the pattern and raise ArgumentException here. Excel's Range accepts such
            ' addresses and reports a bad one as a COMException.
            Dim parts As String() = address.Trim().Split(":"c)
            If parts.Length > 2 Then Throw New ArgumentException("Bad range address: " & address)
            Dim r(1), c(1) As Integer
            Dim hasRow, hasCol As Boolean
            For i As Integer = 0 To 1
                Dim m As Match = RefPart.Match(parts(Math.Min(i, parts.Length - 1)))
                If Not m.Success OrElse (m.Groups(1).Value = "" AndAlso m.Groups(2).Value = "") Then Throw New ArgumentException("Bad range address: " & address)
                hasCol = m.Groups(1).Value <> ""
                hasRow = m.Groups(2).Value <> ""
                c(i) = If(hasCol, XLHelper.GetColumnNumberFromLetter(m.Groups(1).Value.ToUpperInvariant()), If(i = 0, 1, XLHelper.MaxColumnNumber))
                r(i) = If(hasRow, CInt(m.Groups(2).Value), If(i = 0, 1, XLHelper.MaxRowNumber))
            Next
            Dim kind As RangeKind = If(Not hasRow, RangeKind.Columns, If(Not hasCol, RangeKind.Rows, RangeKind.Cells))
            Return New Range(ws, Math.Min(r(0), r(1)), Math.Min(c(0), c(1)), Math.Max(r(0), r(1)), Math.Max(c(0), c(1)), kind)
        End Function

        Private ReadOnly Property IsSingleCell As Boolean
            Get
                Return Row1 = Row2 AndAlso Col1 = Col2
            End Get
        End Property

        ''' <summary>
        ''' Cells(row, column) counted from the range's first cell; with one index, the n-th column of
        ''' a Columns range, the n-th row of a rows range, or the n-th cell (row by row) of a block.
        ''' Setting it sets that cell's value.
        ''' </summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return Part(RowIndex, ColumnIndex)
            End Get
            Set(value As Object)
                Part(RowIndex, ColumnIndex).Value = value
            End Set
        End Property

        Private Function Part(rowIndex As Object, columnIndex As Object) As Range
            If columnIndex Is Nothing OrElse TypeOf columnIndex Is System.Reflection.Missing Then
                Dim n As Integer = CInt(rowIndex)
                Select Case Kind
                    Case RangeKind.Columns
                        Return New Range(Ws, Row1, Col1 + n - 1, Row2, Col1 + n - 1, RangeKind.Columns)
                    Case RangeKind.Rows
                        Return New Range(Ws, Row1 + n - 1, Col1, Row1 + n - 1, Col2, RangeKind.Rows)
                    Case Else
                        Dim width As Integer = Col2 - Col1 + 1
                        Return New Range(Ws, Row1 + (n - 1) \ width, Col1 + (n - 1) Mod width, Row1 + (n - 1) \ width, Col1 + (n - 1) Mod width, RangeKind.Cells)
                End Select
            End If
            Dim r As Integer = Row1 + CInt(rowIndex) - 1
            Dim c As Integer = Col1 + CInt(columnIndex) - 1
            Return New Range(Ws, r, c, r, c, RangeKind.Cells)
        End Function

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Ws, Row1, Col1, Row2, Col2, RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Ws, 1, Col1, XLHelper.MaxRowNumber, Col2, RangeKind.Columns)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Read(False)
            End Get
            Set(value As Object)
                Write(value)
            End Set
        End Property

        Public Property Value2 As Object
            Get
                Return Read(True)
            End Get
            Set(value As Object)
                Write(value)
            End Set
        End Property

        Public Property ColumnWidth As Object
            Get
                ' Only the first column's width is returned here. Excel returns Null when the
                ' columns of the range differ in width.
                Return Ws.Column(Col1).Width
            End Get
            Set(value As Object)
                Dim w As Double = CDbl(value)
                ' A range reaching the sheet's last column stops at the last used column here, and
                ' sets nothing on an empty sheet. Excel sets every column of the range.
                For c As Integer = Col1 To LastUsedOr(Col2)
                    Ws.Column(c).Width = w
                Next
            End Set
        End Property

        Public Property HorizontalAlignment As Object
            Get
                ' Justify, Fill and CenterContinuous are accepted by the setter but read back here
                ' as 1, the general value. Excel returns the constant that was set.
                Select Case Style().Alignment.Horizontal
                    Case XLAlignmentHorizontalValues.Center : Return Constants.xlCenter
                    Case XLAlignmentHorizontalValues.Right : Return Constants.xlRight
                    Case XLAlignmentHorizontalValues.Left : Return -4131
                    Case Else : Return 1
                End Select
            End Get
            Set(value As Object)
                Dim h As XLAlignmentHorizontalValues
                Select Case CInt(value)
                    Case Constants.xlCenter : h = XLAlignmentHorizontalValues.Center
                    Case Constants.xlRight : h = XLAlignmentHorizontalValues.Right
                    Case -4131 : h = XLAlignmentHorizontalValues.Left
                    Case -4130 : h = XLAlignmentHorizontalValues.Justify
                    Case 7 : h = XLAlignmentHorizontalValues.CenterContinuous
                    Case 5 : h = XLAlignmentHorizontalValues.Fill
                    ' Any other number, whether a valid Excel constant or not, is taken as General
                    ' here. Excel would apply a valid constant or refuse an invalid one.
                    Case Else : h = XLAlignmentHorizontalValues.General
                End Select
                Style().Alignment.Horizontal = h
            End Set
        End Property

        Public Property NumberFormat As Object
            Get
                Return Style().NumberFormat.Format
            End Get
            Set(value As Object)
                Style().NumberFormat.Format = CStr(value)
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        ''' <summary>Sizes the columns of the range to their contents (only used columns for whole-sheet ranges).</summary>
        Public Sub AutoFit()
            For c As Integer = Col1 To LastUsedOr(Col2)
                Ws.Column(c).AdjustToContents()
            Next
        End Sub

        ' A range reaching the sheet's last column stops at the last column in use.
        Private Function LastUsedOr(col As Integer) As Integer
            If col < XLHelper.MaxColumnNumber Then Return col
            Dim used As IXLColumn = Ws.LastColumnUsed()
            Return If(used Is Nothing, Col1 - 1, used.ColumnNumber())
        End Function

        Friend Function Style() As IXLStyle
            If Kind = RangeKind.Columns AndAlso Row1 = 1 AndAlso Row2 = XLHelper.MaxRowNumber Then
                If Col1 = 1 AndAlso Col2 = XLHelper.MaxColumnNumber Then Return Ws.Style
                Return Ws.Columns(Col1, Col2).Style
            End If
            If Kind = RangeKind.Rows AndAlso Col1 = 1 AndAlso Col2 = XLHelper.MaxColumnNumber Then
                Return Ws.Rows(Row1, Row2).Style
            End If
            If Row1 = 1 AndAlso Col1 = 1 AndAlso Row2 = XLHelper.MaxRowNumber AndAlso Col2 = XLHelper.MaxColumnNumber Then Return Ws.Style
            Return Ws.Range(Row1, Col1, Row2, Col2).Style
        End Function

        ' A 2-D array fills the block from its first cell (as far as both reach); any other value goes
        ' into every cell of the block.
        Private Sub Write(value As Object)
            Dim arr As Array = TryCast(value, Array)
            If arr IsNot Nothing AndAlso arr.Rank = 2 Then
                Dim rows As Integer = Math.Min(arr.GetLength(0), Row2 - Row1 + 1)
                Dim cols As Integer = Math.Min(arr.GetLength(1), Col2 - Col1 + 1)
                Dim lr As Integer = arr.GetLowerBound(0), lc As Integer = arr.GetLowerBound(1)
                For i As Integer = 0 To rows - 1
                    For j As Integer = 0 To cols - 1
                        SetCell(Ws.Cell(Row1 + i, Col1 + j), arr.GetValue(lr + i, lc + j))
                    Next
                Next
                Return
            End If
            For r As Integer = Row1 To Row2
                For c As Integer = Col1 To Col2
                    SetCell(Ws.Cell(r, c), value)
                Next
            Next
        End Sub

        ' As a typed-in entry: a leading apostrophe keeps the rest as text, text that reads as a
        ' number or a m/d/yyyy date becomes one, "" empties the cell.
        Private Shared Sub SetCell(cell As IXLCell, v As Object)
            If v Is Nothing OrElse TypeOf v Is DBNull Then
                cell.Value = Blank.Value
                Return
            End If
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.String, TypeCode.Char
                    Dim s As String = v.ToString()
                    Dim d As Double
                    Dim dt As DateTime
                    If s = "" Then
                        cell.Value = Blank.Value
                    ElseIf s.StartsWith("'") Then
                        cell.Value = s.Substring(1)
                    ElseIf Double.TryParse(s, NumberStyles.Currency, CultureInfo.CurrentCulture, d) Then
                        cell.Value = d
                    ElseIf DateTime.TryParseExact(s, {"M/d/yyyy", "M/d/yy", "yyyy-MM-dd", "M-d-yyyy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then
                        cell.Value = dt
                    Else
                        ' A string beginning with = stays plain text here. Excel's Value setter
                        ' would enter it as a formula.
                        cell.Value = s
                    End If
                Case TypeCode.Boolean
                    cell.Value = CBool(v)
                Case TypeCode.DateTime
                    cell.Value = CDate(v)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    cell.Value = Convert.ToDouble(v, CultureInfo.InvariantCulture)
                Case Else
                    cell.Value = v.ToString()
            End Select
        End Sub

        Private Function Read(asValue2 As Boolean) As Object
            If IsSingleCell Then Return CellValue(Ws.Cell(Row1, Col1), asValue2)
            Dim rows As Integer = Row2 - Row1 + 1, cols As Integer = Col2 - Col1 + 1
            Dim result As Array = Array.CreateInstance(GetType(Object), {rows, cols}, {1, 1})
            For i As Integer = 0 To rows - 1
                For j As Integer = 0 To cols - 1
                    result.SetValue(CellValue(Ws.Cell(Row1 + i, Col1 + j), asValue2), i + 1, j + 1)
                Next
            Next
            Return result
        End Function

        Private Shared Function CellValue(cell As IXLCell, asValue2 As Boolean) As Object
            Dim v As XLCellValue = cell.Value
            Select Case v.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Boolean : Return v.GetBoolean()
                Case XLDataType.Number : Return v.GetNumber()
                Case XLDataType.DateTime : Return If(asValue2, CObj(v.GetDateTime().ToOADate()), CObj(v.GetDateTime()))
                Case XLDataType.TimeSpan : Return v.GetTimeSpan().TotalDays
                Case Else : Return v.ToString()
            End Select
        End Function
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Bold As Boolean
            Get
                Return _range.Style().Font.Bold
            End Get
            Set(value As Boolean)
                _range.Style().Font.Bold = value
            End Set
        End Property
    End Class

    Public Class Interior
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        ''' <summary>The fill colour as an OLE colour number (red in the low byte).</summary>
        Public Property Color As Object
            Get
                Return ColorTranslator.ToOle(_range.Style().Fill.BackgroundColor.Color)
            End Get
            Set(value As Object)
                _range.Style().Fill.BackgroundColor = XLColor.FromColor(ColorTranslator.FromOle(CInt(value)))
            End Set
        End Property
    End Class

End Namespace
