' Stand-in for the Microsoft.Office.Interop.Excel types the program uses, written from its callers
' (about 30 exports that fill Workbooks/Worksheets/Range and save the file, most of them late bound
' through CreateObject("Excel.Application"), and Auditoria with New Excel.Application).
' There is no Excel here: the workbook is kept and written as a real .xlsx by ClosedXML.
' Application carries the ProgId so the program's CreateObject finds it by that name.
Imports System.Diagnostics
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum Constants
        xlCenter = -4108
        xlRight = -4152
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly _workbooks As Workbooks

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>The sheets of the active workbook (the one added or opened last).</summary>
        Public ReadOnly Property Worksheets As Sheets
            Get
                If _workbooks.Active Is Nothing Then Throw New COMException("No workbook is open.")
                Return _workbooks.Active.Worksheets
            End Get
        End Property

        Private _visible As Boolean

        ''' <summary>
        ''' Showing the application hands each open workbook to the user: it is written to a file
        ''' in the temporary folder and opened with the program the system associates with .xlsx.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then Return
                For Each wb As Workbook In _workbooks.Items
                    Dim file As String = wb.FullName
                    If file = "" Then
                        file = Path.Combine(Path.GetTempPath(), "Excel-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".xlsx")
                        wb.SaveCopy(file)
                    End If
                    Try
                        Process.Start(New ProcessStartInfo(file) With {.UseShellExecute = True})
                    Catch
                        ' No program is associated with the file; it stays where it was written.
                    End Try
                Next
            End Set
        End Property

        Public Sub Quit()
            For Each wb As Workbook In _workbooks.Items.ToArray()
                wb.Close(False)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application
        Friend ReadOnly Items As New List(Of Workbook)
        Private _added As Integer

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Friend ReadOnly Property Active As Workbook
            Get
                Return If(Items.Count = 0, Nothing, Items(Items.Count - 1))
            End Get
        End Property

        ''' <summary>A new workbook with one sheet.</summary>
        Public Function Add() As Workbook
            _added += 1
            Dim xl As New XLWorkbook()
            xl.Worksheets.Add("Sheet1")
            Dim wb As New Workbook(Me, xl, "", "Book" & _added)
            Items.Add(wb)
            Return wb
        End Function

        ''' <summary>Loads an existing workbook file (xlsx content, whatever its extension).</summary>
        Public Function Open(Filename As String) As Workbook
            Dim full As String = Path.GetFullPath(Filename)
            ' Read into memory so the file stays free; the workbook keeps reading that stream until closed.
            Dim xl As New XLWorkbook(New MemoryStream(File.ReadAllBytes(full)))
            Dim wb As New Workbook(Me, xl, full, Path.GetFileName(full))
            Items.Add(wb)
            Return wb
        End Function

        Friend Sub Remove(wb As Workbook)
            Items.Remove(wb)
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly _owner As Workbooks
        Friend ReadOnly Xl As XLWorkbook
        Private ReadOnly _sheets As Sheets
        Private _fullName As String
        Private ReadOnly _name As String

        Friend Sub New(owner As Workbooks, xl As XLWorkbook, fullName As String, name As String)
            _owner = owner
            Me.Xl = xl
            _fullName = fullName
            _name = name
            _sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Friend ReadOnly Property FullName As String
            Get
                Return _fullName
            End Get
        End Property

        ''' <summary>Writes the workbook where it came from; a new one goes to Documents as Book1.xlsx.</summary>
        Public Sub Save()
            If _fullName = "" Then
                _fullName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), _name & ".xlsx")
            End If
            SaveCopy(_fullName)
        End Sub

        ''' <summary>Writes the workbook as xlsx content to Filename, whatever extension it has.</summary>
        Public Sub SaveAs(Filename As Object)
            _fullName = Path.GetFullPath(CStr(Filename))
            SaveCopy(_fullName)
        End Sub

        Friend Sub SaveCopy(file As String)
            Using ms As New MemoryStream()
                Xl.SaveAs(ms)
                IO.File.WriteAllBytes(file, ms.ToArray())
            End Using
        End Sub

        ''' <summary>Closes the workbook, saving it first only when SaveChanges is True.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso TypeOf SaveChanges IsNot System.Reflection.Missing AndAlso CBool(SaveChanges) Then
                If Filename IsNot Nothing AndAlso TypeOf Filename IsNot System.Reflection.Missing Then SaveAs(Filename) Else Save()
            End If
            _owner.Remove(Me)
            Xl.Dispose()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _book As Workbook
        Private ReadOnly _cache As New Dictionary(Of IXLWorksheet, Worksheet)

        Friend Sub New(book As Workbook)
            _book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _book.Xl.Worksheets.Count
            End Get
        End Property

        ''' <summary>A sheet by its 1-based position or by its name.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim ws As IXLWorksheet
                If TypeOf Index Is String Then
                    ws = _book.Xl.Worksheet(CStr(Index))
                Else
                    ws = _book.Xl.Worksheet(CInt(Index))
                End If
                Dim w As Worksheet = Nothing
                If Not _cache.TryGetValue(ws, w) Then
                    w = New Worksheet(ws)
                    _cache(ws) = w
                End If
                Return w
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Ws As IXLWorksheet

        Friend Sub New(ws As IXLWorksheet)
            Me.Ws = ws
        End Sub

        Public Property Name As String
            Get
                Return Ws.Name
            End Get
            Set(value As String)
                Ws.Name = value
            End Set
        End Property

        ''' <summary>All the cells of the sheet; Cells(row, column) is one of them.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Ws, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber, RangeKind.Cells)
            End Get
        End Property

        ''' <summary>All the columns of the sheet; Columns(n) is the n-th one.</summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Ws, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber, RangeKind.Columns)
            End Get
        End Property

        ''' <summary>
        ''' Range("A1"), Range("A1:C3"), Range("M:O"), Range("A2", "N9") or Range(Cells(r1, c1), Cells(r2, c2)):
        ''' the smallest block holding both corners.
        ''' </summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = ToRange(Cell1)
                If Cell2 Is Nothing OrElse TypeOf Cell2 Is System.Reflection.Missing Then Return a
                Dim b As Range = ToRange(Cell2)
                Dim kind As RangeKind = If(a.Kind = b.Kind, a.Kind, RangeKind.Cells)
                Return New Range(Ws, Math.Min(a.Row1, b.Row1), Math.Min(a.Col1, b.Col1), Math.Max(a.Row2, b.Row2), Math.Max(a.Col2, b.Col2), kind)
            End Get
        End Property

        Private Function ToRange(cell As Object) As Range
            If TypeOf cell Is Range Then Return DirectCast(cell, Range)
            Return Global.Microsoft.Office.Interop.Excel.Range.ParseAddress(Ws, CStr(cell))
        End Function
    End Class

End Namespace
