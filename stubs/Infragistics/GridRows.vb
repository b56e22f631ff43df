' A stand-in for the rows, cells and selection of Infragistics.Win.UltraWinGrid (RowsCollection, UltraGridRow,
' CellsCollection, UltraGridCell, Selected, SelectedRowsCollection, RowEnumerator), written from the callers in
' 001_ZenvaNor and 002_ConvertUtility. A row stands for one item of the bound list; its cells read and write that
' item's values (a DataRowView's columns, an object's properties).

Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The rows of the grid in the order shown.</summary>
    Public Class RowsCollection
        Implements IEnumerable

        Friend ReadOnly Core As GridCore
        Friend ReadOnly List As New List(Of UltraGridRow)

        Friend Sub New(core As GridCore)
            Me.Core = core
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>All rows as an array (an UltraGridRow() typed as Object()).</summary>
        Public ReadOnly Property All As Object()
            Get
                Return List.ToArray()
            End Get
        End Property

        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(List.ToArray())
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>Walks a set of rows: MoveNext, then Current.</summary>
    Public Class RowEnumerator
        Implements IEnumerator

        Private ReadOnly _rows As UltraGridRow()
        Private _pos As Integer = -1

        Friend Sub New(rows As UltraGridRow())
            _rows = rows
        End Sub

        Public ReadOnly Property Current As UltraGridRow
            Get
                If _pos < 0 OrElse _pos >= _rows.Length Then Throw New InvalidOperationException()
                Return _rows(_pos)
            End Get
        End Property

        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            If _pos < _rows.Length Then _pos += 1
            Return _pos < _rows.Length
        End Function

        Public Sub Reset() Implements IEnumerator.Reset
            _pos = -1
        End Sub
    End Class

    ''' <summary>A row of the grid: one item of the bound list.</summary>
    Public Class UltraGridRow
        Friend ReadOnly Core As GridCore
        Friend ListObject As Object
        Private _cells As CellsCollection
        Private _appearance As Appearance
        Private _cellAppearance As Appearance
        Private _hidden As Boolean

        Friend Sub New(core As GridCore, item As Object)
            Me.Core = core
            Me.ListObject = item
        End Sub

        ''' <summary>The position of the row in the grid's rows (-1 once it is gone).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Dim list As List(Of UltraGridRow) = Core.Rows.List
                If _index >= 0 AndAlso _index < list.Count AndAlso list(_index) Is Me Then Return _index
                _index = list.IndexOf(Me)
                Return _index
            End Get
        End Property

        Private _index As Integer = -1

        Friend Sub SetIndexHint(i As Integer)
            _index = i
        End Sub

        Public ReadOnly Property Cells As CellsCollection
            Get
                If _cells Is Nothing Then _cells = New CellsCollection(Me)
                Return _cells
            End Get
        End Property

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then
                    _appearance = New Appearance()
                    AddHandler _appearance.Changed, AddressOf OnAppearanceChanged
                End If
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf OnAppearanceChanged
                Core.InvalidateRow(Me)
            End Set
        End Property

        Public Property CellAppearance As Appearance
            Get
                If _cellAppearance Is Nothing Then
                    _cellAppearance = New Appearance()
                    AddHandler _cellAppearance.Changed, AddressOf OnAppearanceChanged
                End If
                Return _cellAppearance
            End Get
            Set(value As Appearance)
                _cellAppearance = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf OnAppearanceChanged
                Core.InvalidateRow(Me)
            End Set
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _appearance
            End Get
        End Property

        Friend ReadOnly Property CellAppearanceIfSet As Appearance
            Get
                Return _cellAppearance
            End Get
        End Property

        Private Sub OnAppearanceChanged(sender As Appearance, what As String)
            Core.InvalidateRow(Me)
        End Sub

        Public Property Selected As Boolean
            Get
                Return Core.Selected.Rows.Contains(Me)
            End Get
            Set(value As Boolean)
                If value Then
                    Core.Selected.Rows.Add(Me)
                Else
                    Core.Selected.Rows.Remove(Me)
                End If
            End Set
        End Property

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                Core.ApplyRowVisibility(Me)
            End Set
        End Property

        ''' <summary>The grid filters no rows out.</summary>
        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                ' Always False in this stub, so no caller ever sees a row as filtered out. In
                ' Infragistics, a row excluded by column filter conditions reports True here.
                Return False
            End Get
        End Property

        ''' <summary>Whether the row is the active row; setting True activates it.</summary>
        Public Property Activated As Boolean
            Get
                Return Core.ActiveRow Is Me
            End Get
            Set(value As Boolean)
                If value Then
                    Core.ActiveRow = Me
                ElseIf Core.ActiveRow Is Me Then
                    Core.ActiveRow = Nothing
                End If
            End Set
        End Property

        Public Function Activate() As Boolean
            Core.ActiveRow = Me
            Return Core.ActiveRow Is Me
        End Function

        ''' <summary>Deletes the row's item from the bound list (BeforeRowsDeleted, the prompt if asked, AfterRowsDeleted).</summary>
        Public Function Delete(displayPrompt As Boolean) As Boolean
            Return Core.DeleteRows(New UltraGridRow() {Me}, displayPrompt)
        End Function
    End Class

    ''' <summary>The cells of a row, by column key or position.</summary>
    Public Class CellsCollection
        Implements IEnumerable

        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub

        Private ReadOnly Property Columns As ColumnsCollection
            Get
                ' Every row takes its cells from band 0's columns in this stub. In Infragistics, a
                ' row uses the columns of its own band, so rows in child bands have their own
                ' cells.
                Return _row.Core.Layout.Bands(0).Columns
            End Get
        End Property

        Friend Function CellOf(col As UltraGridColumn) As UltraGridCell
            Dim c As UltraGridCell = Nothing
            If Not _cells.TryGetValue(col, c) Then
                c = New UltraGridCell(_row, col)
                _cells(col) = c
            End If
            Return c
        End Function

        Friend Function CellIfMade(col As UltraGridColumn) As UltraGridCell
            Dim c As UltraGridCell = Nothing
            _cells.TryGetValue(col, c)
            Return c
        End Function

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return CellOf(Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return CellOf(Columns(key))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Columns.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim list As New List(Of UltraGridCell)
            For Each col As UltraGridColumn In Columns
                list.Add(CellOf(col))
            Next
            Return list.GetEnumerator()
        End Function
    End Class

    ''' <summary>One cell: a row's value in one column.</summary>
    Public Class UltraGridCell
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _column As UltraGridColumn
        Private _appearance As Appearance

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            _row = row
            _column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return _column
            End Get
        End Property

        ''' <summary>The underlying value (DBNull for an empty data column); setting it writes the bound item.</summary>
        Public Property Value As Object
            Get
                Return _row.Core.GetValue(_row, _column)
            End Get
            Set(value As Object)
                _row.Core.SetValue(_row, _column, value)
            End Set
        End Property

        ''' <summary>The text shown: the value formatted with the column's Format (or the text being typed).</summary>
        Public ReadOnly Property Text As String
            Get
                Return _row.Core.GetText(_row, _column)
            End Get
        End Property

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then
                    _appearance = New Appearance()
                    AddHandler _appearance.Changed, Sub(s, w) _row.Core.InvalidateRow(_row)
                End If
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value IsNot Nothing Then AddHandler value.Changed, Sub(s, w) _row.Core.InvalidateRow(_row)
                _row.Core.InvalidateRow(_row)
            End Set
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>What is selected in the grid.</summary>
    Public Class Selected
        ''' <summary>
        ''' Only selected rows are tracked in this stub. The Infragistics Selected object also
        ''' exposes the selected cells and columns.
        ''' </summary>
        Private ReadOnly _rows As SelectedRowsCollection

        Friend Sub New(core As GridCore)
            _rows = New SelectedRowsCollection(core)
        End Sub

        Public ReadOnly Property Rows As SelectedRowsCollection
            Get
                Return _rows
            End Get
        End Property
    End Class

    ''' <summary>The selected rows, in the order they were selected.</summary>
    Public Class SelectedRowsCollection
        Implements IEnumerable

        Private ReadOnly _core As GridCore
        Friend ReadOnly List As New List(Of UltraGridRow)

        Friend Sub New(core As GridCore)
            _core = core
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Contains(row As UltraGridRow) As Boolean
            Return List.Contains(row)
        End Function

        Public Function Add(row As UltraGridRow) As Integer
            If row Is Nothing Then Return -1
            If Not List.Contains(row) Then
                List.Add(row)
                _core.SelectionToView()
            End If
            Return List.IndexOf(row)
        End Function

        Public Sub AddRange(rows As UltraGridRow())
            If rows Is Nothing Then Return
            For Each r As UltraGridRow In rows
                If r IsNot Nothing AndAlso Not List.Contains(r) Then List.Add(r)
            Next
            _core.SelectionToView()
        End Sub

        Public Sub Remove(row As UltraGridRow)
            If List.Remove(row) Then _core.SelectionToView()
        End Sub

        Public Sub Clear()
            If List.Count = 0 Then Return
            List.Clear()
            _core.SelectionToView()
        End Sub

        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(List.ToArray())
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

End Namespace
