' The working part of the stand-in for Infragistics.Win.UltraWinGrid (written from the callers in 001_ZenvaNor and
' 002_ConvertUtility): it binds a data source (DataTable, DataSet's first table, DataView, IListSource, lists) and
' shows its rows in a virtual-mode DataGridView, keeps the rows/cells/selection model in step with the list and the
' view, applies the layout (widths, captions, formats, colours, alignment, sorting, edit modes) and raises the
' grid's events through the owning UltraGrid.

Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The DataGridView the grid shows its rows in.</summary>
    Friend Class GridView
        Inherits DataGridView

        Public Sub New()
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToOrderColumns = False
            AutoGenerateColumns = False
            RowHeadersWidth = 24
            BorderStyle = BorderStyle.FixedSingle
        End Sub
    End Class

    ''' <summary>Binding, rows, selection and view handling shared by UltraGrid and UltraCombo.</summary>
    Friend Class GridCore
        Friend ReadOnly Host As Control
        Friend ReadOnly View As GridView
        Friend ReadOnly Layout As UltraGridLayout
        Friend ReadOnly Rows As RowsCollection
        Friend ReadOnly Selected As Selected

        Private _dataSource As Object
        Private _list As IList
        Private _bindingList As IBindingList
        Private _activeRow As UltraGridRow
        Private _sortColumn As UltraGridColumn
        Private _sortDescending As Boolean
        Private _syncing As Integer
        Private _applying As Integer
        Private _inInitializeRow As Boolean
        Private _userEdit As Boolean
        Private _initializing As Boolean
        Private _layoutDirty As Boolean
        Private ReadOnly _fonts As New Dictionary(Of String, Font)
        Private _hoverRow As Integer = -2
        Private _hoverCol As Integer = -2
        Private _hoverElement As UIElement

        Friend Sub New(host As Control)
            Me.Host = host
            View = New GridView()
            Layout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            Selected = New Selected(Me)
            AddHandler View.CellValueNeeded, AddressOf View_CellValueNeeded
            AddHandler View.CellValuePushed, AddressOf View_CellValuePushed
            AddHandler View.CellFormatting, AddressOf View_CellFormatting
            AddHandler View.CellClick, AddressOf View_CellClick
            AddHandler View.SelectionChanged, AddressOf View_SelectionChanged
            AddHandler View.CurrentCellChanged, AddressOf View_CurrentCellChanged
            AddHandler View.ColumnHeaderMouseClick, AddressOf View_ColumnHeaderMouseClick
            AddHandler View.ColumnWidthChanged, AddressOf View_ColumnWidthChanged
            AddHandler View.CellValidating, AddressOf View_CellValidating
            AddHandler View.EditingControlShowing, AddressOf View_EditingControlShowing
            AddHandler View.CellEndEdit, AddressOf View_CellEndEdit
            AddHandler View.DataError, AddressOf View_DataError
            AddHandler View.KeyDown, AddressOf View_KeyDown
            AddHandler View.MouseMove, AddressOf View_MouseMove
            AddHandler View.MouseLeave, AddressOf View_MouseLeaveElement
            AddHandler View.Resize, Sub(s, e) If Layout.AutoFitStyle <> AutoFitStyle.None Then ApplyColumns()
        End Sub

        Private ReadOnly Property Grid As UltraGrid
            Get
                Return TryCast(Host, UltraGrid)
            End Get
        End Property

        Private ReadOnly Property Band0 As UltraGridBand
            Get
                Layout.Bands.EnsureFirst()
                Return Layout.Bands(0)
            End Get
        End Property

#Region "Binding"

        Friend Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Friend ReadOnly Property List As IList
            Get
                Return _list
            End Get
        End Property

        ''' <summary>The list a data source stands for: a DataSet's first table, a table's default view, a list.</summary>
        Private Function ResolveList(ds As Object) As IList
            If ds Is Nothing OrElse TypeOf ds Is String Then Return Nothing
            If TypeOf ds Is DataSet Then
                Dim set1 As DataSet = DirectCast(ds, DataSet)
                If set1.Tables.Count = 0 Then Return Nothing
                Return set1.Tables(0).DefaultView
            End If
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable).DefaultView
            If TypeOf ds Is IListSource Then Return DirectCast(ds, IListSource).GetList()
            If TypeOf ds Is IList Then Return DirectCast(ds, IList)
            If TypeOf ds Is IEnumerable Then
                Dim a As New ArrayList()
                For Each o As Object In DirectCast(ds, IEnumerable)
                    a.Add(o)
                Next
                Return a
            End If
            Return Nothing
        End Function

        ''' <summary>Binds the data source: columns from its properties, InitializeLayout, then the rows (InitializeRow each).</summary>
        Friend Sub Bind()
            If View.IsCurrentCellInEditMode Then View.CancelEdit()
            If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf List_ListChanged
            _list = ResolveList(_dataSource)
            _bindingList = TryCast(_list, IBindingList)
            If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf List_ListChanged
            _sortColumn = Nothing
            _syncing += 1
            Try
                Selected.Rows.List.Clear()
                _activeRow = Nothing
                Rows.List.Clear()
                _byKey.Clear()
                SetRowCount(0)
            Finally
                _syncing -= 1
            End Try
            SyncColumns()
            If _list IsNot Nothing AndAlso Grid IsNot Nothing Then Grid.RaiseInitializeLayout(New InitializeLayoutEventArgs(Layout))
            ApplyLayout()
            SyncRows()
        End Sub

        ''' <summary>The rows by their item's key (the DataRow of a DataRowView, else the item).</summary>
        Private ReadOnly _byKey As New Dictionary(Of Object, UltraGridRow)

        Private Function RowOfKey(k As Object) As UltraGridRow
            Dim r As UltraGridRow = Nothing
            If k IsNot Nothing AndAlso _byKey.TryGetValue(k, r) AndAlso r.Index >= 0 Then Return r
            Return Nothing
        End Function

        Private Shared Function ItemKey(item As Object) As Object
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return item
        End Function

        ''' <summary>Builds band 0's columns from the list's item properties, keeping the settings of columns whose key stays.</summary>
        Friend Sub SyncColumns()
            Dim cols As List(Of UltraGridColumn) = Band0.Columns.List
            Dim props As PropertyDescriptorCollection = Nothing
            If _list IsNot Nothing Then props = ListBindingHelper.GetListItemProperties(_list)
            Dim newCols As New List(Of UltraGridColumn)
            If props IsNot Nothing Then
                For Each p As PropertyDescriptor In props
                    If GetType(IList).IsAssignableFrom(p.PropertyType) OrElse GetType(IBindingList).IsAssignableFrom(p.PropertyType) Then Continue For
                    Dim c As UltraGridColumn = Nothing
                    For Each old As UltraGridColumn In cols
                        If String.Equals(old.Key, p.Name, StringComparison.OrdinalIgnoreCase) AndAlso Not newCols.Contains(old) Then
                            c = old
                            Exit For
                        End If
                    Next
                    If c Is Nothing Then c = New UltraGridColumn(Band0, p.Name)
                    c.Prop = p
                    newCols.Add(c)
                Next
            End If
            Dim same As Boolean = newCols.Count = cols.Count
            If same Then
                For i As Integer = 0 To cols.Count - 1
                    If cols(i) IsNot newCols(i) OrElse cols(i).ViewColumn Is Nothing Then same = False
                Next
            End If
            If same AndAlso View.Columns.Count = cols.Count Then Return
            cols.Clear()
            cols.AddRange(newCols)
            BuildViewColumns()
        End Sub

        Private Sub BuildViewColumns()
            _syncing += 1
            _applying += 1
            Try
                If View.IsCurrentCellInEditMode Then View.CancelEdit()
                View.CurrentCell = Nothing
                View.Rows.Clear()
                View.Columns.Clear()
                For Each c As UltraGridColumn In Band0.Columns.List
                    Dim t As Type = If(Nullable.GetUnderlyingType(c.DataType), c.DataType)
                    Dim vc As DataGridViewColumn
                    If t Is GetType(Boolean) Then
                        vc = New DataGridViewCheckBoxColumn()
                        vc.ValueType = GetType(Boolean)
                    Else
                        vc = New DataGridViewTextBoxColumn()
                        vc.ValueType = GetType(String)
                    End If
                    vc.Name = c.Key
                    vc.Tag = c
                    vc.Width = c.StoredWidth
                    c.ViewColumn = vc
                    View.Columns.Add(vc)
                Next
                SetRowCount(Rows.Count)
            Finally
                _applying -= 1
                _syncing -= 1
            End Try
            ApplyColumns()
            ApplyRowStates()
        End Sub

        Private Sub SetRowCount(n As Integer)
            If View.Columns.Count = 0 Then
                If View.Rows.Count > 0 Then View.Rows.Clear()
                Return
            End If
            If View.RowCount <> n Then
                If n = 0 Then
                    View.Rows.Clear()
                Else
                    View.RowCount = n
                End If
            End If
        End Sub

        ''' <summary>Brings the rows in line with the list: existing rows keep their object, new rows get InitializeRow.</summary>
        Friend Sub SyncRows()
            Dim old As New Dictionary(Of Object, UltraGridRow)
            For Each r As UltraGridRow In Rows.List
                Dim k As Object = ItemKey(r.ListObject)
                If k IsNot Nothing AndAlso Not old.ContainsKey(k) Then old(k) = r
            Next
            Dim fresh As New List(Of UltraGridRow)
            Dim made As New List(Of UltraGridRow)
            If _list IsNot Nothing Then
                For i As Integer = 0 To _list.Count - 1
                    Dim item As Object = _list(i)
                    Dim k As Object = ItemKey(item)
                    Dim r As UltraGridRow = Nothing
                    If k IsNot Nothing AndAlso old.TryGetValue(k, r) Then
                        old.Remove(k)
                        r.ListObject = item
                    Else
                        r = New UltraGridRow(Me, item)
                        made.Add(r)
                    End If
                    fresh.Add(r)
                Next
            End If
            If _sortColumn IsNot Nothing Then fresh = SortedRows(fresh, _sortColumn, _sortDescending)
            _syncing += 1
            Try
                Rows.List.Clear()
                Rows.List.AddRange(fresh)
                Dim kept As New HashSet(Of UltraGridRow)(fresh)
                Selected.Rows.List.RemoveAll(Function(r) Not kept.Contains(r))
                If _activeRow IsNot Nothing AndAlso Not kept.Contains(_activeRow) Then _activeRow = Nothing
                _byKey.Clear()
                For i As Integer = 0 To fresh.Count - 1
                    Dim r As UltraGridRow = fresh(i)
                    r.SetIndexHint(i)
                    Dim k As Object = ItemKey(r.ListObject)
                    If k IsNot Nothing Then _byKey(k) = r
                Next
                SetRowCount(fresh.Count)
            Finally
                _syncing -= 1
            End Try
            ApplyRowStates()
            View.Invalidate()
            For Each r As UltraGridRow In made
                FireInitializeRow(r, False)
            Next
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemAdded
                    If e.NewIndex >= 0 AndAlso e.NewIndex < _list.Count Then
                        Dim item As Object = _list(e.NewIndex)
                        Dim k As Object = ItemKey(item)
                        If k Is Nothing OrElse _byKey.ContainsKey(k) Then Return
                        Dim row As New UltraGridRow(Me, item)
                        Rows.List.Add(row)
                        row.SetIndexHint(Rows.List.Count - 1)
                        _byKey(k) = row
                        _syncing += 1
                        Try
                            SetRowCount(Rows.Count)
                        Finally
                            _syncing -= 1
                        End Try
                        FireInitializeRow(row, False)
                    Else
                        SyncRows()
                    End If
                Case ListChangedType.ItemChanged
                    If e.NewIndex >= 0 AndAlso e.NewIndex < _list.Count Then
                        Dim k As Object = ItemKey(_list(e.NewIndex))
                        Dim row As UltraGridRow = RowOfKey(k)
                        If row IsNot Nothing Then
                            InvalidateRow(row)
                            FireInitializeRow(row)
                        Else
                            SyncRows()
                        End If
                    End If
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    SyncColumns()
                    SyncRows()
                Case Else
                    SyncRows()
            End Select
        End Sub

        ''' <summary>Re-reads a list that raises no change notices (a plain IList).</summary>
        Friend Sub RefreshUnnotified()
            If _list IsNot Nothing AndAlso _bindingList Is Nothing Then SyncRows()
        End Sub

        Private Sub FireInitializeRow(row As UltraGridRow, Optional invalidate As Boolean = True)
            If _inInitializeRow OrElse Grid Is Nothing Then Return
            _inInitializeRow = True
            Try
                Grid.RaiseInitializeRow(New InitializeRowEventArgs(row))
            Finally
                _inInitializeRow = False
            End Try
            If invalidate Then InvalidateRow(row)
        End Sub

        ''' <summary>Adds an empty item to the list (a new DataRow for a table) and returns its row, made active.</summary>
        Friend Function AddNewRow() As UltraGridRow
            If _list Is Nothing Then Return Nothing
            Dim item As Object = Nothing
            Dim view1 As DataView = TryCast(_list, DataView)
            If view1 IsNot Nothing Then
                Dim dr As DataRow = view1.Table.NewRow()
                view1.Table.Rows.Add(dr)
                item = dr
            ElseIf _bindingList IsNot Nothing AndAlso _bindingList.AllowNew Then
                item = _bindingList.AddNew()
                Dim ie As IEditableObject = TryCast(item, IEditableObject)
                If ie IsNot Nothing Then ie.EndEdit()
                Dim ca As ICancelAddNew = TryCast(_bindingList, ICancelAddNew)
                If ca IsNot Nothing Then ca.EndNew(_list.IndexOf(item))
            Else
                Dim t As Type = ListBindingHelper.GetListItemType(_list)
                If t Is Nothing OrElse t Is GetType(Object) Then Return Nothing
                item = Activator.CreateInstance(t)
                _list.Add(item)
                SyncRows()
            End If
            Dim row As UltraGridRow = RowOfKey(item)
            If row Is Nothing Then
                SyncRows()
                row = RowOfKey(item)
            End If
            If row IsNot Nothing Then ActiveRow = row
            Return row
        End Function

        ''' <summary>Deletes rows' items: BeforeRowsDeleted (which may cancel or drop the prompt), the prompt, then AfterRowsDeleted.</summary>
        Friend Function DeleteRows(toDelete As UltraGridRow(), displayPrompt As Boolean) As Boolean
            If toDelete Is Nothing OrElse toDelete.Length = 0 OrElse _list Is Nothing Then Return False
            Dim e As New BeforeRowsDeletedEventArgs(toDelete, displayPrompt)
            If Grid IsNot Nothing Then Grid.RaiseBeforeRowsDeleted(e)
            If e.Cancel Then Return False
            If e.DisplayPromptMsg Then
                Dim msg As String = "You have selected " & toDelete.Length & " row(s) for deletion." & vbCrLf & "Choose Yes to delete the row(s) or No to exit."
                If MessageBox.Show(Host.FindForm(), msg, "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
            End If
            If View.IsCurrentCellInEditMode Then View.CancelEdit()
            For Each r As UltraGridRow In toDelete
                Dim drv As DataRowView = TryCast(r.ListObject, DataRowView)
                If drv IsNot Nothing Then
                    If drv.Row.RowState <> DataRowState.Deleted AndAlso drv.Row.RowState <> DataRowState.Detached Then drv.Row.Delete()
                ElseIf _list.Contains(r.ListObject) Then
                    _list.Remove(r.ListObject)
                End If
            Next
            SyncRows()
            If Grid IsNot Nothing Then Grid.RaiseAfterRowsDeleted(EventArgs.Empty)
            Return True
        End Function

#End Region

#Region "Values"

        Friend Function GetValue(row As UltraGridRow, col As UltraGridColumn) As Object
            If col.Prop Is Nothing OrElse row.ListObject Is Nothing Then Return Nothing
            Dim drv As DataRowView = TryCast(row.ListObject, DataRowView)
            If drv IsNot Nothing Then
                Dim dr As DataRow = drv.Row
                If dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached Then Return DBNull.Value
                If dr.Table.Columns.Contains(col.Prop.Name) Then Return dr(col.Prop.Name)
            End If
            Try
                Return col.Prop.GetValue(row.ListObject)
            Catch ex As Exception
                Return DBNull.Value
            End Try
        End Function

        Friend Function GetText(row As UltraGridRow, col As UltraGridColumn) As String
            If View.IsCurrentCellInEditMode AndAlso View.CurrentCell IsNot Nothing AndAlso View.EditingControl IsNot Nothing Then
                If View.CurrentCell.RowIndex = row.Index AndAlso ColumnOfView(View.CurrentCell.ColumnIndex) Is col Then Return View.EditingControl.Text
            End If
            Return col.FormatValue(GetValue(row, col))
        End Function

        ''' <summary>Writes a value into the row's item, converted to the column's type ("" and Nothing become DBNull for a table).</summary>
        Friend Sub SetValue(row As UltraGridRow, col As UltraGridColumn, value As Object)
            If col.Prop Is Nothing OrElse row.ListObject Is Nothing Then Return
            Dim drv As DataRowView = TryCast(row.ListObject, DataRowView)
            Dim t As Type = If(Nullable.GetUnderlyingType(col.DataType), col.DataType)
            Dim v As Object = value
            If TypeOf v Is String AndAlso t IsNot GetType(String) AndAlso t IsNot GetType(Object) AndAlso DirectCast(v, String).Trim() = "" Then v = Nothing
            If v Is Nothing OrElse TypeOf v Is DBNull Then
                v = If(drv IsNot Nothing, CObj(DBNull.Value), Nothing)
            ElseIf t IsNot GetType(Object) AndAlso Not t.IsInstanceOfType(v) Then
                If t.IsEnum Then
                    v = [Enum].ToObject(t, v)
                Else
                    v = Convert.ChangeType(v, t, Globalization.CultureInfo.CurrentCulture)
                End If
            End If
            If drv IsNot Nothing Then
                Dim dr As DataRow = drv.Row
                If dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached Then Return
                dr(col.Prop.Name) = v
            Else
                col.Prop.SetValue(row.ListObject, v)
                If _bindingList Is Nothing Then InvalidateRow(row)
            End If
            InvalidateRow(row)
            If Not _userEdit AndAlso View.IsCurrentCellInEditMode AndAlso View.CurrentCell IsNot Nothing AndAlso View.CurrentCell.RowIndex = row.Index AndAlso ColumnOfView(View.CurrentCell.ColumnIndex) Is col Then
                View.RefreshEdit()
            End If
        End Sub

        Friend Function ColumnOfView(viewIndex As Integer) As UltraGridColumn
            If viewIndex < 0 OrElse viewIndex >= View.Columns.Count Then Return Nothing
            Return TryCast(View.Columns(viewIndex).Tag, UltraGridColumn)
        End Function

        Private Function RowOfView(viewIndex As Integer) As UltraGridRow
            If viewIndex < 0 OrElse viewIndex >= Rows.Count Then Return Nothing
            Return Rows(viewIndex)
        End Function

        Private Sub View_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim row As UltraGridRow = RowOfView(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOfView(e.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            If TypeOf View.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                Dim v As Object = GetValue(row, col)
                e.Value = TypeOf v Is Boolean AndAlso CBool(v)
            Else
                e.Value = col.FormatValue(GetValue(row, col))
            End If
        End Sub

        Private Sub View_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            If _pushedCell.X = e.ColumnIndex AndAlso _pushedCell.Y = e.RowIndex Then
                _pushedCell = New Point(-1, -1)
                Return
            End If
            Dim row As UltraGridRow = RowOfView(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOfView(e.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            PushUserValue(row, col, e.Value)
        End Sub

        ''' <summary>Writes a value the user typed and raises AfterCellUpdate; False when it does not convert.</summary>
        Private Function PushUserValue(row As UltraGridRow, col As UltraGridColumn, value As Object) As Boolean
            Dim oldValue As Object = GetValue(row, col)
            If TypeOf value Is String AndAlso DirectCast(value, String) = col.FormatValue(oldValue) Then Return True
            If TypeOf value Is Boolean AndAlso Object.Equals(value, oldValue) Then Return True
            _userEdit = True
            Try
                SetValue(row, col, value)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                MessageBox.Show(Host.FindForm(), "Unable to update the data value: " & ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Finally
                _userEdit = False
            End Try
            If Grid IsNot Nothing Then Grid.RaiseAfterCellUpdate(New CellEventArgs(row.Cells.CellOf(col)))
            Return True
        End Function

        Private Sub View_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

#End Region

#Region "Active row, selection"

        Friend Property ActiveRow As UltraGridRow
            Get
                If _activeRow IsNot Nothing AndAlso Not Rows.List.Contains(_activeRow) Then _activeRow = Nothing
                Return _activeRow
            End Get
            Set(value As UltraGridRow)
                _activeRow = value
                _syncing += 1
                Try
                    If value Is Nothing OrElse value.Index < 0 Then
                        View.CurrentCell = Nothing
                    Else
                        Dim colIndex As Integer = FirstVisibleViewColumn()
                        Dim wanted As Integer = If(View.CurrentCell IsNot Nothing AndAlso View.Columns(View.CurrentCell.ColumnIndex).Visible, View.CurrentCell.ColumnIndex, colIndex)
                        If wanted >= 0 AndAlso value.Index < View.Rows.Count AndAlso View.Rows(value.Index).Visible Then
                            View.CurrentCell = View(wanted, value.Index)
                        End If
                    End If
                Catch ex As InvalidOperationException
                Finally
                    _syncing -= 1
                End Try
                SelectionToView()
            End Set
        End Property

        Friend Property ActiveCell As UltraGridCell
            Get
                Dim cc As DataGridViewCell = View.CurrentCell
                If cc Is Nothing Then Return Nothing
                Dim row As UltraGridRow = RowOfView(cc.RowIndex)
                Dim col As UltraGridColumn = ColumnOfView(cc.ColumnIndex)
                If row Is Nothing OrElse col Is Nothing Then Return Nothing
                If ResolveCellClickAction() = CellClickAction.RowSelect Then Return Nothing
                Return row.Cells.CellOf(col)
            End Get
            Set(value As UltraGridCell)
                If value Is Nothing Then
                    View.CurrentCell = Nothing
                    Return
                End If
                _activeRow = value.Row
                _syncing += 1
                Try
                    Dim vc As DataGridViewColumn = value.Column.ViewColumn
                    If vc IsNot Nothing AndAlso vc.Visible AndAlso value.Row.Index >= 0 Then View.CurrentCell = View(vc.Index, value.Row.Index)
                Catch ex As InvalidOperationException
                Finally
                    _syncing -= 1
                End Try
                SelectionToView()
            End Set
        End Property

        Private Function FirstVisibleViewColumn() As Integer
            For Each vc As DataGridViewColumn In View.Columns
                If vc.Visible Then Return vc.Index
            Next
            Return -1
        End Function

        ''' <summary>Shows the model's selection (Selected.Rows) in the view.</summary>
        Friend Sub SelectionToView()
            _syncing += 1
            Try
                For i As Integer = 0 To Math.Min(Rows.Count, View.Rows.Count) - 1
                    Dim want As Boolean = Selected.Rows.List.Contains(Rows(i))
                    Dim vr As DataGridViewRow = View.Rows(i)
                    If vr.Selected <> want Then vr.Selected = want
                    If Not want Then
                        For Each c As DataGridViewCell In vr.Cells
                            If c.Selected Then c.Selected = False
                        Next
                    End If
                Next
            Finally
                _syncing -= 1
            End Try
        End Sub

        Private Sub View_SelectionChanged(sender As Object, e As EventArgs)
            If _syncing > 0 Then Return
            Dim now As New List(Of UltraGridRow)
            For i As Integer = 0 To Math.Min(Rows.Count, View.Rows.Count) - 1
                If View.Rows(i).Selected Then now.Add(Rows(i))
            Next
            Dim list As List(Of UltraGridRow) = Selected.Rows.List
            Dim changed As Boolean = list.RemoveAll(Function(r) Not now.Contains(r)) > 0
            For Each r As UltraGridRow In now
                If Not list.Contains(r) Then
                    list.Add(r)
                    changed = True
                End If
            Next
            If changed AndAlso Grid IsNot Nothing Then Grid.RaiseAfterSelectChange(New AfterSelectChangeEventArgs(GetType(UltraGridRow)))
        End Sub

        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs)
            If _syncing > 0 Then Return
            If View.CurrentCell Is Nothing Then Return
            _activeRow = RowOfView(View.CurrentCell.RowIndex)
        End Sub

        Friend Sub ApplyRowVisibility(row As UltraGridRow)
            Dim i As Integer = row.Index
            If i < 0 OrElse i >= View.Rows.Count Then Return
            _syncing += 1
            Try
                If View.CurrentCell IsNot Nothing AndAlso View.CurrentCell.RowIndex = i AndAlso row.Hidden Then View.CurrentCell = Nothing
                View.Rows(i).Visible = Not row.Hidden
            Catch ex As InvalidOperationException
            Finally
                _syncing -= 1
            End Try
        End Sub

        ''' <summary>Row height, visibility, selection and the current cell of every view row from the model.</summary>
        Private Sub ApplyRowStates()
            _syncing += 1
            Try
                Dim h As Integer = EffectiveRowHeight()
                For i As Integer = 0 To Math.Min(Rows.Count, View.Rows.Count) - 1
                    Dim r As UltraGridRow = Rows(i)
                    Dim vr As DataGridViewRow = View.Rows(i)
                    If h > 0 AndAlso vr.Height <> h Then vr.Height = h
                    If vr.Visible = r.Hidden Then
                        Try
                            vr.Visible = Not r.Hidden
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                Next
                If _activeRow IsNot Nothing AndAlso _activeRow.Index >= 0 Then
                    Dim ci As Integer = FirstVisibleViewColumn()
                    If ci >= 0 AndAlso _activeRow.Index < View.Rows.Count AndAlso View.Rows(_activeRow.Index).Visible Then
                        If View.CurrentCell Is Nothing OrElse View.CurrentCell.RowIndex <> _activeRow.Index Then View.CurrentCell = View(ci, _activeRow.Index)
                    End If
                ElseIf View.CurrentCell IsNot Nothing AndAlso Not View.Focused Then
                    View.CurrentCell = Nothing
                End If
            Catch ex As InvalidOperationException
            Finally
                _syncing -= 1
            End Try
            SelectionToView()
        End Sub

        Friend Property FirstDisplayedRow As UltraGridRow
            Get
                Dim i As Integer = View.FirstDisplayedScrollingRowIndex
                Return RowOfView(i)
            End Get
            Set(value As UltraGridRow)
                If value Is Nothing OrElse value.Index < 0 OrElse value.Index >= View.Rows.Count Then Return
                Try
                    View.FirstDisplayedScrollingRowIndex = value.Index
                Catch ex As InvalidOperationException
                End Try
            End Set
        End Property

        Friend Sub ScrollRowIntoView(row As UltraGridRow)
            If row Is Nothing OrElse row.Index < 0 OrElse row.Index >= View.Rows.Count Then Return
            Dim shown As Integer = Math.Max(1, View.DisplayedRowCount(False))
            Dim first As Integer = View.FirstDisplayedScrollingRowIndex
            If first >= 0 AndAlso row.Index >= first AndAlso row.Index < first + shown Then Return
            Try
                View.FirstDisplayedScrollingRowIndex = Math.Max(0, If(first >= 0 AndAlso row.Index < first, row.Index, row.Index - shown + 1))
            Catch ex As InvalidOperationException
            End Try
        End Sub

        ''' <summary>
        ''' Only the actions in the cases below do anything in this stub; any other UltraGridAction
        ''' falls through and is ignored. Infragistics carries out its whole set of grid actions.
        ''' </summary>
        Friend Sub PerformAction(action As UltraGridAction)
            Select Case action
                Case UltraGridAction.FirstRowInGrid
                    If Rows.Count > 0 Then
                        ActiveRow = Rows(0)
                        FirstDisplayedRow = Rows(0)
                    End If
                Case UltraGridAction.LastRowInGrid
                    If Rows.Count > 0 Then
                        ActiveRow = Rows(Rows.Count - 1)
                        ScrollRowIntoView(Rows(Rows.Count - 1))
                    End If
                Case UltraGridAction.EnterEditMode
                    If View.CurrentCell IsNot Nothing AndAlso Not View.IsCurrentCellInEditMode Then View.BeginEdit(True)
                Case CType(44, UltraGridAction)
                    If View.IsCurrentCellInEditMode Then View.EndEdit()
            End Select
        End Sub

#End Region

#Region "Layout"

        Friend Sub BeginInit()
            _initializing = True
        End Sub

        Friend Sub EndInit()
            _initializing = False
            If _layoutDirty Then ApplyLayout()
        End Sub

        Friend Sub LayoutChanged()
            ApplyLayout()
        End Sub

        Friend Sub ColumnChanged(col As UltraGridColumn)
            If _initializing Then
                _layoutDirty = True
                Return
            End If
            ApplyColumns()
            View.Invalidate()
        End Sub

        Friend Sub Repaint()
            View.Invalidate()
        End Sub

        Friend Sub InvalidateRow(row As UltraGridRow)
            Dim i As Integer = row.Index
            If i >= 0 AndAlso i < View.Rows.Count Then View.InvalidateRow(i)
        End Sub

        Friend Function ResolveCellClickAction() As CellClickAction
            Dim b As UltraGridOverride = Band0.OverrideIfSet
            If b IsNot Nothing AndAlso b.CellClickAction <> CellClickAction.Default Then Return b.CellClickAction
            Return Layout.Override.CellClickAction
        End Function

        Private Function ResolveBool(pick As Func(Of UltraGridOverride, DefaultableBoolean)) As DefaultableBoolean
            Dim b As UltraGridOverride = Band0.OverrideIfSet
            If b IsNot Nothing AndAlso pick(b) <> DefaultableBoolean.Default Then Return pick(b)
            Return pick(Layout.Override)
        End Function

        Private Function ResolveHeaderClickAction() As HeaderClickAction
            Dim b As UltraGridOverride = Band0.OverrideIfSet
            If b IsNot Nothing AndAlso b.HeaderClickAction <> HeaderClickAction.Default Then Return b.HeaderClickAction
            Return Layout.Override.HeaderClickAction
        End Function

        Private Function EffectiveRowHeight() As Integer
            Dim b As UltraGridOverride = Band0.OverrideIfSet
            If b IsNot Nothing AndAlso b.DefaultRowHeight > 0 Then Return b.DefaultRowHeight
            Return Layout.Override.DefaultRowHeight
        End Function

        Private Shared Function Opaque(c As Color) As Boolean
            Return Not c.IsEmpty AndAlso c.A = 255
        End Function

        ''' <summary>Applies the grid-wide settings: edit/selection modes, row selectors, headers, colours, row height.</summary>
        Friend Sub ApplyLayout()
            If _initializing Then
                _layoutDirty = True
                Return
            End If
            _layoutDirty = False
            _applying += 1
            Try
                Dim ov As UltraGridOverride = Layout.Override
                Dim click As CellClickAction = ResolveCellClickAction()
                Dim mode As DataGridViewSelectionMode = If(click = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
                If View.SelectionMode <> mode Then View.SelectionMode = mode
                Dim allowUpdate As DefaultableBoolean = ResolveBool(Function(o) o.AllowUpdate)
                View.ReadOnly = allowUpdate = DefaultableBoolean.False OrElse click = CellClickAction.RowSelect OrElse click = CellClickAction.CellSelect
                View.EditMode = If(click = CellClickAction.Edit OrElse click = CellClickAction.EditAndSelectText, DataGridViewEditMode.EditOnEnter, DataGridViewEditMode.EditOnKeystrokeOrF2)
                View.RowHeadersVisible = ResolveBool(Function(o) o.RowSelectors) <> DefaultableBoolean.False
                View.MultiSelect = ov.SelectTypeRow <> SelectType.Single AndAlso ov.SelectTypeRow <> SelectType.None
                View.ColumnHeadersVisible = Band0.ColHeadersVisible
                View.AllowUserToResizeColumns = ov.AllowColSizing <> AllowColSizing.None
                Dim h As Integer = EffectiveRowHeight()
                If h > 0 Then View.RowTemplate.Height = h
                Select Case ov.BorderStyleCell
                    Case UIElementBorderStyle.None
                        View.CellBorderStyle = If(ov.BorderStyleRow = UIElementBorderStyle.None, DataGridViewCellBorderStyle.None, DataGridViewCellBorderStyle.SingleHorizontal)
                    Case Else
                        View.CellBorderStyle = DataGridViewCellBorderStyle.Single
                End Select
                View.BorderStyle = If(Layout.BorderStyle = UIElementBorderStyle.None, BorderStyle.None, BorderStyle.FixedSingle)

                Dim back As Color = If(Layout.Appearance IsNot Nothing, Layout.Appearance.BackColor, Color.Empty)
                View.BackgroundColor = If(Opaque(back), back, SystemColors.Window)

                Dim ha As Appearance = ov.PeekAppearance("Header")
                Dim hs As DataGridViewCellStyle = View.ColumnHeadersDefaultCellStyle
                If ha IsNot Nothing AndAlso (Opaque(ha.BackColor) OrElse Opaque(ha.ForeColor)) Then
                    View.EnableHeadersVisualStyles = False
                    hs.BackColor = If(Opaque(ha.BackColor), ha.BackColor, SystemColors.Control)
                    hs.ForeColor = If(Opaque(ha.ForeColor), ha.ForeColor, SystemColors.ControlText)
                End If
                If ha IsNot Nothing Then
                    hs.Alignment = ToCellAlignment(ha, DataGridViewContentAlignment.MiddleLeft)
                    Dim hf As Font = FontFor(ha, View.Font)
                    If hf IsNot Nothing Then hs.Font = hf
                End If
                Dim rs As Appearance = ov.PeekAppearance("RowSelector")
                If rs IsNot Nothing AndAlso Opaque(rs.BackColor) Then
                    View.EnableHeadersVisualStyles = False
                    View.RowHeadersDefaultCellStyle.BackColor = rs.BackColor
                End If
                Dim sel As Appearance = ov.PeekAppearance("SelectedRow")
                Dim selBack As Color = If(sel IsNot Nothing AndAlso Opaque(sel.BackColor), sel.BackColor, Layout.DefaultSelectedBackColor)
                Dim selFore As Color = If(sel IsNot Nothing AndAlso Opaque(sel.ForeColor), sel.ForeColor, Layout.DefaultSelectedForeColor)
                View.DefaultCellStyle.SelectionBackColor = If(Opaque(selBack), selBack, SystemColors.Highlight)
                View.DefaultCellStyle.SelectionForeColor = If(Opaque(selFore), selFore, SystemColors.HighlightText)

                If Grid IsNot Nothing Then Grid.ShowBandHeader(Band0)
            Finally
                _applying -= 1
            End Try
            ApplyColumns()
            ApplyRowStates()
            View.Invalidate()
        End Sub

        ''' <summary>Applies every column's caption, visibility, width, sort mode and header look to its view column.</summary>
        Friend Sub ApplyColumns()
            If _initializing Then
                _layoutDirty = True
                Return
            End If
            _applying += 1
            Try
                Dim sortable As HeaderClickAction = ResolveHeaderClickAction()
                Dim canSort As Boolean = sortable = HeaderClickAction.SortMulti OrElse sortable = HeaderClickAction.SortSingle OrElse
                    sortable = HeaderClickAction.ExternalSortMulti OrElse sortable = HeaderClickAction.ExternalSortSingle
                Dim cols As List(Of UltraGridColumn) = Band0.Columns.List
                Dim fitted As Dictionary(Of UltraGridColumn, Integer) = FittedWidths(cols)
                For Each c As UltraGridColumn In cols
                    Dim vc As DataGridViewColumn = c.ViewColumn
                    If vc Is Nothing OrElse vc.DataGridView IsNot View Then Continue For
                    If vc.HeaderText <> c.Header.Caption Then vc.HeaderText = c.Header.Caption
                    If vc.Visible = c.Hidden Then
                        Try
                            vc.Visible = Not c.Hidden
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                    vc.SortMode = If(canSort, DataGridViewColumnSortMode.Programmatic, DataGridViewColumnSortMode.NotSortable)
                    If vc.AutoSizeMode <> DataGridViewAutoSizeColumnMode.None Then vc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    vc.MinimumWidth = 2
                    Dim w As Integer = c.StoredWidth
                    If fitted IsNot Nothing AndAlso fitted.ContainsKey(c) Then w = fitted(c)
                    If vc.Width <> w Then vc.Width = w
                    Dim ha As Appearance = c.Header.AppearanceIfSet
                    If ha IsNot Nothing Then
                        If Opaque(ha.BackColor) Then
                            View.EnableHeadersVisualStyles = False
                            vc.HeaderCell.Style.BackColor = ha.BackColor
                        End If
                        If Opaque(ha.ForeColor) Then vc.HeaderCell.Style.ForeColor = ha.ForeColor
                        If ha.TextHAlign <> HAlign.Default Then vc.HeaderCell.Style.Alignment = ToCellAlignment(ha, DataGridViewContentAlignment.MiddleLeft)
                    End If
                Next
            Finally
                _applying -= 1
            End Try
        End Sub

        ''' <summary>
        ''' With AutoFitStyle ResizeAllColumns, the widths of the visible columns scaled in proportion to fill the view;
        ''' with ExtendLastColumn, the last visible column widened to the right edge (Nothing when not fitting).
        ''' </summary>
        Private Function FittedWidths(cols As List(Of UltraGridColumn)) As Dictionary(Of UltraGridColumn, Integer)
            If Layout.AutoFitStyle = AutoFitStyle.None Then Return Nothing
            Dim shown As List(Of UltraGridColumn) = cols.Where(Function(c) Not c.Hidden AndAlso c.ViewColumn IsNot Nothing).ToList()
            If shown.Count = 0 Then Return Nothing
            Dim avail As Integer = View.ClientSize.Width - 2
            If View.RowHeadersVisible Then avail -= View.RowHeadersWidth
            If View.Rows.Count > 0 AndAlso View.DisplayedRowCount(False) < View.Rows.GetRowCount(DataGridViewElementStates.Visible) Then avail -= SystemInformation.VerticalScrollBarWidth
            If avail < shown.Count * 4 Then Return Nothing
            Dim total As Integer = shown.Sum(Function(c) c.StoredWidth)
            Dim result As New Dictionary(Of UltraGridColumn, Integer)
            If Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns Then
                Dim used As Integer = 0
                For i As Integer = 0 To shown.Count - 1
                    Dim w As Integer = If(i = shown.Count - 1, avail - used, CInt(Math.Floor(shown(i).StoredWidth * CDbl(avail) / total)))
                    result(shown(i)) = Math.Max(4, w)
                    used += result(shown(i))
                Next
            Else
                Dim last As UltraGridColumn = shown(shown.Count - 1)
                Dim others As Integer = total - last.StoredWidth
                If avail - others > last.StoredWidth Then result(last) = avail - others
            End If
            Return result
        End Function

        Private Sub View_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If _applying > 0 Then Return
            Dim c As UltraGridColumn = TryCast(e.Column.Tag, UltraGridColumn)
            If c Is Nothing Then Return
            If Layout.AutoFitStyle = AutoFitStyle.None Then
                c.TakeWidth(e.Column.Width)
            Else
                ' The user sized a column of a fitted grid: keep the shown widths as the new proportions.
                For Each vc As DataGridViewColumn In View.Columns
                    Dim oc As UltraGridColumn = TryCast(vc.Tag, UltraGridColumn)
                    If oc IsNot Nothing AndAlso vc.Visible Then oc.TakeWidth(vc.Width)
                Next
                ApplyColumns()
            End If
        End Sub

        ''' <summary>Sizes each visible column to its header and the rows shown (or all rows).</summary>
        Friend Sub AutoResizeColumns(includeHeader As Boolean, autoSizeType As PerformAutoSizeType)
            ' autoSizeType is ignored in this stub: widths always come from the displayed cells,
            ' or from up to 200 rows when that fails. In Infragistics, this argument chooses
            ' between visible rows and all rows of the band.
            Dim mode As DataGridViewAutoSizeColumnMode = If(includeHeader, DataGridViewAutoSizeColumnMode.DisplayedCells, DataGridViewAutoSizeColumnMode.DisplayedCellsExceptHeader)
            For Each c As UltraGridColumn In Band0.Columns.List
                Dim vc As DataGridViewColumn = c.ViewColumn
                If vc Is Nothing OrElse vc.DataGridView IsNot View OrElse Not vc.Visible Then Continue For
                Dim w As Integer
                Try
                    w = vc.GetPreferredWidth(mode, True)
                Catch ex As Exception
                    Continue For
                End Try
                If w <= 2 Then w = MeasureColumn(c, includeHeader)
                If w > 0 Then c.TakeWidth(w)
            Next
            ApplyColumns()
        End Sub

        ''' <summary>The width a column's texts need, measured without a window.</summary>
        Private Function MeasureColumn(c As UltraGridColumn, includeHeader As Boolean) As Integer
            Dim w As Integer = 0
            Dim f As Font = View.Font
            If includeHeader Then w = TextRenderer.MeasureText(c.Header.Caption, f).Width + 16
            Dim n As Integer = Math.Min(Rows.Count, 200)
            For i As Integer = 0 To n - 1
                w = Math.Max(w, TextRenderer.MeasureText(GetText(Rows(i), c), f).Width + 8)
            Next
            Return w
        End Function

        Private Shared Function ToCellAlignment(a As Appearance, fallback As DataGridViewContentAlignment) As DataGridViewContentAlignment
            If a.TextHAlign = HAlign.Default AndAlso a.TextVAlign = VAlign.Default Then Return fallback
            Dim ca As ContentAlignment = a.ContentAlignment(ContentAlignment.MiddleLeft)
            Select Case ca
                Case ContentAlignment.TopLeft : Return DataGridViewContentAlignment.TopLeft
                Case ContentAlignment.TopCenter : Return DataGridViewContentAlignment.TopCenter
                Case ContentAlignment.TopRight : Return DataGridViewContentAlignment.TopRight
                Case ContentAlignment.MiddleCenter : Return DataGridViewContentAlignment.MiddleCenter
                Case ContentAlignment.MiddleRight : Return DataGridViewContentAlignment.MiddleRight
                Case ContentAlignment.BottomLeft : Return DataGridViewContentAlignment.BottomLeft
                Case ContentAlignment.BottomCenter : Return DataGridViewContentAlignment.BottomCenter
                Case ContentAlignment.BottomRight : Return DataGridViewContentAlignment.BottomRight
            End Select
            Return DataGridViewContentAlignment.MiddleLeft
        End Function

        ''' <summary>The font an appearance asks for over a base font (cached), or Nothing.</summary>
        Friend Function FontFor(a As Appearance, baseFont As Font) As Font
            If a Is Nothing OrElse baseFont Is Nothing Then Return Nothing
            Dim fd As FontData = a.FontData
            If fd.Bold = DefaultableBoolean.Default AndAlso fd.Italic = DefaultableBoolean.Default AndAlso String.IsNullOrEmpty(fd.Name) AndAlso fd.SizeInPoints <= 0 Then Return Nothing
            Dim key As String = baseFont.Name & "|" & baseFont.SizeInPoints & "|" & CInt(baseFont.Style) & "|" & fd.Name & "|" & fd.SizeInPoints & "|" & CInt(fd.Bold) & "|" & CInt(fd.Italic)
            Dim f As Font = Nothing
            If Not _fonts.TryGetValue(key, f) Then
                f = fd.MakeFont(baseFont)
                _fonts(key) = f
            End If
            Return f
        End Function

        ''' <summary>The appearances that apply to a cell, from the weakest to the strongest.</summary>
        Friend Function CellAppearances(row As UltraGridRow, col As UltraGridColumn, layout1 As UltraGridLayout) As List(Of Appearance)
            Dim list As New List(Of Appearance)
            Dim layouts As New List(Of UltraGridLayout)
            If layout1.Source IsNot Nothing Then layouts.Add(layout1.Source)
            layouts.Add(layout1)
            Dim alternate As Boolean = row.Index Mod 2 = 1
            For Each l As UltraGridLayout In layouts
                Dim ov As UltraGridOverride = l.Override
                list.Add(ov.PeekAppearance("Row"))
                If alternate Then list.Add(ov.PeekAppearance("RowAlternate"))
                list.Add(ov.PeekAppearance("Cell"))
                If l.Bands.Count > 0 AndAlso l.Bands(0).OverrideIfSet IsNot Nothing Then
                    Dim bo As UltraGridOverride = l.Bands(0).OverrideIfSet
                    list.Add(bo.PeekAppearance("Row"))
                    If alternate Then list.Add(bo.PeekAppearance("RowAlternate"))
                    list.Add(bo.PeekAppearance("Cell"))
                End If
            Next
            list.Add(col.CellAppearanceIfSet)
            list.Add(row.AppearanceIfSet)
            list.Add(row.CellAppearanceIfSet)
            Dim cell As UltraGridCell = row.Cells.CellIfMade(col)
            If cell IsNot Nothing Then list.Add(cell.AppearanceIfSet)
            list.RemoveAll(Function(a) a Is Nothing)
            Return list
        End Function

        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim row As UltraGridRow = RowOfView(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOfView(e.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            Dim back As Color = Color.Empty, fore As Color = Color.Empty
            Dim align As Appearance = Nothing
            Dim font As Font = Nothing
            For Each a As Appearance In CellAppearances(row, col, Layout)
                If Opaque(a.BackColor) Then back = a.BackColor
                If Opaque(a.ForeColor) Then fore = a.ForeColor
                If a.TextHAlign <> HAlign.Default OrElse a.TextVAlign <> VAlign.Default Then align = a
                Dim f As Font = FontFor(a, If(font, View.Font))
                If f IsNot Nothing Then font = f
            Next
            If Not back.IsEmpty Then e.CellStyle.BackColor = back
            If Not fore.IsEmpty Then e.CellStyle.ForeColor = fore
            If align IsNot Nothing Then e.CellStyle.Alignment = ToCellAlignment(align, e.CellStyle.Alignment)
            If font IsNot Nothing Then e.CellStyle.Font = font
        End Sub

#End Region

#Region "Sorting"

        Private Sub View_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim col As UltraGridColumn = ColumnOfView(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim action As HeaderClickAction = ResolveHeaderClickAction()
            Dim external As Boolean = action = HeaderClickAction.ExternalSortMulti OrElse action = HeaderClickAction.ExternalSortSingle
            If Not external AndAlso action <> HeaderClickAction.SortMulti AndAlso action <> HeaderClickAction.SortSingle Then Return
            Dim args As New BeforeSortChangeEventArgs(Band0)
            If Grid IsNot Nothing Then Grid.RaiseBeforeSortChange(args)
            If args.Cancel Then Return
            ' Only one sort column is kept, even under SortMulti. Clicking the same header again
            ' flips its direction, and clicking another header replaces it. In Infragistics,
            ' SortMulti lets several columns be sorted at once.
            Dim desc As Boolean = _sortColumn Is col AndAlso Not _sortDescending
            For Each vc As DataGridViewColumn In View.Columns
                vc.HeaderCell.SortGlyphDirection = SortOrder.None
            Next
            If col.ViewColumn IsNot Nothing Then col.ViewColumn.HeaderCell.SortGlyphDirection = If(desc, SortOrder.Descending, SortOrder.Ascending)
            _sortColumn = col
            _sortDescending = desc
            If external Then Return
            If View.IsCurrentCellInEditMode Then View.EndEdit()
            Dim sorted As List(Of UltraGridRow) = SortedRows(Rows.List, col, desc)
            Rows.List.Clear()
            Rows.List.AddRange(sorted)
            For i As Integer = 0 To sorted.Count - 1
                sorted(i).SetIndexHint(i)
            Next
            ApplyRowStates()
            View.Invalidate()
        End Sub

        Private Function SortedRows(rows1 As List(Of UltraGridRow), col As UltraGridColumn, desc As Boolean) As List(Of UltraGridRow)
            Dim cmp As Comparison(Of Object) =
                Function(a, b)
                    Dim an As Boolean = a Is Nothing OrElse TypeOf a Is DBNull
                    Dim bn As Boolean = b Is Nothing OrElse TypeOf b Is DBNull
                    If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
                    If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
                    Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
                End Function
            Dim keyed = rows1.Select(Function(r) New KeyValuePair(Of UltraGridRow, Object)(r, GetValue(r, col))).ToList()
            Dim ordered As IEnumerable(Of KeyValuePair(Of UltraGridRow, Object))
            Dim ordering As IComparer(Of Object) = Collections.Generic.Comparer(Of Object).Create(cmp)
            If desc Then
                ordered = keyed.OrderByDescending(Function(kv) kv.Value, ordering)
            Else
                ordered = keyed.OrderBy(Function(kv) kv.Value, ordering)
            End If
            Return ordered.Select(Function(kv) kv.Key).ToList()
        End Function

#End Region

#Region "Edit, click and mouse events"

        Private Sub View_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim row As UltraGridRow = RowOfView(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOfView(e.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            _activeRow = row
            If Grid IsNot Nothing Then Grid.RaiseClickCell(New ClickCellEventArgs(row.Cells.CellOf(col)))
        End Sub

        ''' <summary>The cell whose edit was already written in CellValidating, so the view's later push is skipped.</summary>
        Private _pushedCell As Point = New Point(-1, -1)

        ''' <summary>
        ''' Leaving a cell: the typed text is written first (AfterCellUpdate), then BeforeCellDeactivate runs on the
        ''' written value; a handler may change the value or cancel, which keeps the cell (its editor shows the value).
        ''' </summary>
        Private Sub View_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs)
            If _syncing > 0 OrElse Grid Is Nothing Then Return
            Dim row As UltraGridRow = RowOfView(e.RowIndex)
            Dim col As UltraGridColumn = ColumnOfView(e.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            If View.IsCurrentCellInEditMode Then
                If Not PushUserValue(row, col, e.FormattedValue) Then
                    e.Cancel = True
                    Return
                End If
                _pushedCell = New Point(e.ColumnIndex, e.RowIndex)
            End If
            Dim args As New CancelEventArgs()
            Grid.RaiseBeforeCellDeactivate(args)
            If args.Cancel Then
                e.Cancel = True
                _pushedCell = New Point(-1, -1)
                If View.IsCurrentCellInEditMode Then
                    View.RefreshEdit()
                    View.NotifyCurrentCellDirty(False)
                End If
            End If
            View.InvalidateCell(e.ColumnIndex, e.RowIndex)
        End Sub

        Private _editControl As Control

        Private Sub View_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            _pushedCell = New Point(-1, -1)
            If _editControl IsNot Nothing Then RemoveHandler _editControl.TextChanged, AddressOf EditControl_TextChanged
            _editControl = e.Control
            If _editControl IsNot Nothing Then AddHandler _editControl.TextChanged, AddressOf EditControl_TextChanged
            If ResolveCellClickAction() = CellClickAction.EditAndSelectText Then
                Dim tb As TextBox = TryCast(e.Control, TextBox)
                If tb IsNot Nothing Then tb.SelectAll()
            End If
            If Grid IsNot Nothing Then Grid.RaiseAfterEnterEditMode(EventArgs.Empty)
        End Sub

        Private Sub EditControl_TextChanged(sender As Object, e As EventArgs)
            If Not View.IsCurrentCellInEditMode OrElse View.CurrentCell Is Nothing OrElse Grid Is Nothing Then Return
            Dim row As UltraGridRow = RowOfView(View.CurrentCell.RowIndex)
            Dim col As UltraGridColumn = ColumnOfView(View.CurrentCell.ColumnIndex)
            If row Is Nothing OrElse col Is Nothing Then Return
            Grid.RaiseCellChange(New CellEventArgs(row.Cells.CellOf(col)))
        End Sub

        Private Sub View_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            _pushedCell = New Point(-1, -1)
            If _editControl IsNot Nothing Then
                RemoveHandler _editControl.TextChanged, AddressOf EditControl_TextChanged
                _editControl = Nothing
            End If
            If Grid IsNot Nothing Then Grid.RaiseAfterExitEditMode(EventArgs.Empty)
        End Sub

        Private Sub View_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Delete AndAlso Not View.IsCurrentCellInEditMode AndAlso Selected.Rows.Count > 0 Then
                If ResolveBool(Function(o) o.AllowDelete) = DefaultableBoolean.False Then Return
                If ResolveBool(Function(o) o.AllowUpdate) = DefaultableBoolean.False AndAlso ResolveBool(Function(o) o.AllowDelete) <> DefaultableBoolean.True Then Return
                DeleteRows(Selected.Rows.List.ToArray(), True)
                e.Handled = True
            End If
        End Sub

        ''' <summary>A point of the host control in the view's co-ordinates.</summary>
        Friend Function ToViewPoint(p As Point) As Point
            Return New Point(p.X - View.Left, p.Y - View.Top)
        End Function

        Private Sub View_MouseMove(sender As Object, e As MouseEventArgs)
            If Grid Is Nothing Then Return
            Dim hit As DataGridView.HitTestInfo = View.HitTest(e.X, e.Y)
            If hit.RowIndex = _hoverRow AndAlso hit.ColumnIndex = _hoverCol Then Return
            _hoverRow = hit.RowIndex
            _hoverCol = hit.ColumnIndex
            If _hoverElement IsNot Nothing Then Grid.RaiseMouseLeaveElement(New UIElementEventArgs(_hoverElement))
            _hoverElement = Layout.UIElement.ElementFromPoint(New Point(e.X + View.Left, e.Y + View.Top))
            If _hoverElement IsNot Nothing Then Grid.RaiseMouseEnterElement(New UIElementEventArgs(_hoverElement))
        End Sub

        Private Sub View_MouseLeaveElement(sender As Object, e As EventArgs)
            _hoverRow = -2
            _hoverCol = -2
            If _hoverElement IsNot Nothing AndAlso Grid IsNot Nothing Then Grid.RaiseMouseLeaveElement(New UIElementEventArgs(_hoverElement))
            _hoverElement = Nothing
        End Sub

#End Region

    End Class

End Namespace
