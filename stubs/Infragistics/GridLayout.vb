' A stand-in for the layout objects of Infragistics.Win.UltraWinGrid (UltraGridLayout, UltraGridOverride, bands,
' columns, headers, group-by/add-new boxes, scroll regions), written from the callers in 001_ZenvaNor and
' 002_ConvertUtility. The layout keeps every value set on it and hands the ones a DataGridView can show (column
' width, visibility, caption, format, colours, alignment, row height, sorting, selection and edit modes) to the grid.

Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The layout of a grid: bands, the override for all bands, and the grid-wide look values.</summary>
    Public Class UltraGridLayout
        Friend Core As GridCore
        Private ReadOnly _bands As BandsCollection
        Private ReadOnly _override As UltraGridOverride
        Private _appearance As Appearance
        Private _autoFitStyle As AutoFitStyle
        Private _defaultSelectedBackColor As Color = Color.Empty
        Private _defaultSelectedForeColor As Color = Color.Empty
        Private _rowScrollRegions As RowScrollRegionsCollection
        Private _uiElement As UIElement

        Friend Sub New(core As GridCore)
            Me.Core = core
            _bands = New BandsCollection(Me)
            _override = New UltraGridOverride(Me)
            _bands.EnsureFirst()
        End Sub

        Public ReadOnly Property Bands As BandsCollection
            Get
                Return _bands
            End Get
        End Property

        ''' <summary>The designer adds its bands here; their settings become the layout's bands.</summary>
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return _bands
            End Get
        End Property

        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return _override
            End Get
        End Property

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then _appearance = NewAppearance()
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                WatchAppearance(value)
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Unlike the override's appearances, reading this before it is set gives Nothing, whereas
        ''' the library creates an Appearance on first read so callers can set its colours straight
        ''' away.
        ''' </summary>
        Public Property CaptionAppearance As Appearance
        Public Property CaptionVisible As DefaultableBoolean
        Public Property AllowAutoScrollOnMouseActivation As Boolean
        Public Property AllowCancelAsyncExport As Boolean
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ViewStyleBand As ViewStyleBand
        Public Property BorderStyle As UIElementBorderStyle
        Public Property RowConnectorColor As Color
        Public Property SelectionOverlayColor As Color
        Public Property SelectionOverlayBorderColor As Color

        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _autoFitStyle
            End Get
            Set(value As AutoFitStyle)
                _autoFitStyle = value
                Changed()
            End Set
        End Property

        Public Property DefaultSelectedBackColor As Color
            Get
                Return _defaultSelectedBackColor
            End Get
            Set(value As Color)
                _defaultSelectedBackColor = value
                Changed()
            End Set
        End Property

        Public Property DefaultSelectedForeColor As Color
            Get
                Return _defaultSelectedForeColor
            End Get
            Set(value As Color)
                _defaultSelectedForeColor = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public ReadOnly Property AddNewBox As New AddNewBox()
        Public ReadOnly Property EmptyRowSettings As New EmptyRowSettings()

        ''' <summary>The rows of the grid this layout belongs to.</summary>
        Public ReadOnly Property Rows As RowsCollection
            Get
                If Core Is Nothing Then Return Nothing
                Return Core.Rows
            End Get
        End Property

        Public ReadOnly Property RowScrollRegions As RowScrollRegionsCollection
            Get
                If _rowScrollRegions Is Nothing Then _rowScrollRegions = New RowScrollRegionsCollection(Me)
                Return _rowScrollRegions
            End Get
        End Property

        ''' <summary>The grid's surface element; ElementFromPoint hit-tests the rows and cells shown.</summary>
        Public ReadOnly Property UIElement As UIElement
            Get
                If _uiElement Is Nothing Then _uiElement = New GridUIElement(Me)
                Return _uiElement
            End Get
        End Property

        ''' <summary>Sizes the columns to their contents (header and the rows shown).</summary>
        Public Sub PerformAutoResizeColumns(includeHeader As Boolean, autoSizeType As PerformAutoSizeType)
            If Core IsNot Nothing Then Core.AutoResizeColumns(includeHeader, autoSizeType)
        End Sub

        Friend Function NewAppearance() As Appearance
            Dim a As New Appearance()
            WatchAppearance(a)
            Return a
        End Function

        Friend Sub WatchAppearance(a As Appearance)
            If a Is Nothing Then Return
            RemoveHandler a.Changed, AddressOf OnAppearanceChanged
            AddHandler a.Changed, AddressOf OnAppearanceChanged
        End Sub

        Private Sub OnAppearanceChanged(sender As Appearance, what As String)
            If Core IsNot Nothing Then Core.Repaint()
        End Sub

        ''' <summary>Tells the grid to apply the layout again.</summary>
        Friend Sub Changed()
            If Core IsNot Nothing Then Core.LayoutChanged()
        End Sub

        ''' <summary>A copy for printing: its own override, band headers and appearances over the same columns.</summary>
        Friend Function CloneForPrint() As UltraGridLayout
            Dim copy As New UltraGridLayout(Nothing)
            copy.Source = Me
            copy._autoFitStyle = _autoFitStyle
            copy._override.CopyFrom(_override)
            copy._appearance = CopyAppearance(_appearance)
            copy._bands.Clear()
            For Each b As UltraGridBand In _bands
                copy._bands.Add(b.CloneForPrint(copy))
            Next
            Return copy
        End Function

        ''' <summary>For a print layout, the display layout it was copied from.</summary>
        Friend Property Source As UltraGridLayout

        Friend Shared Function CopyAppearance(a As Appearance) As Appearance
            Dim c As New Appearance()
            If a Is Nothing Then Return c
            c.BackColor = a.BackColor
            c.ForeColor = a.ForeColor
            c.BackColor2 = a.BackColor2
            c.TextHAlign = a.TextHAlign
            c.TextVAlign = a.TextVAlign
            c.FontData.Bold = a.FontData.Bold
            c.FontData.Italic = a.FontData.Italic
            c.FontData.Name = a.FontData.Name
            c.FontData.SizeInPoints = a.FontData.SizeInPoints
            Return c
        End Function
    End Class

    ''' <summary>Settings that apply to every band unless a band's own override sets them.</summary>
    Public Class UltraGridOverride
        Private ReadOnly _layout As UltraGridLayout
        Private ReadOnly _appearances As New Dictionary(Of String, Appearance)
        Private _cellClickAction As CellClickAction
        Private _headerClickAction As HeaderClickAction
        Private _rowSelectors As DefaultableBoolean
        Private _allowUpdate As DefaultableBoolean
        Private _allowDelete As DefaultableBoolean
        Private _allowAddNew As AllowAddNew
        Private _allowColSizing As AllowColSizing
        Private _selectTypeRow As SelectType
        Private _selectTypeCol As SelectType
        Private _defaultRowHeight As Integer
        Private _borderStyleCell As UIElementBorderStyle
        Private _borderStyleRow As UIElementBorderStyle

        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub

        Private Function GetAppearance(name As String) As Appearance
            Dim a As Appearance = Nothing
            If Not _appearances.TryGetValue(name, a) Then
                a = If(_layout IsNot Nothing, _layout.NewAppearance(), New Appearance())
                _appearances(name) = a
            End If
            Return a
        End Function

        Private Sub SetAppearance(name As String, value As Appearance)
            _appearances(name) = value
            If _layout IsNot Nothing Then _layout.WatchAppearance(value)
            Changed()
        End Sub

        ''' <summary>The appearance if one was set or read, else Nothing (so lookups make no new objects).</summary>
        Friend Function PeekAppearance(name As String) As Appearance
            Dim a As Appearance = Nothing
            _appearances.TryGetValue(name, a)
            Return a
        End Function

        Private Sub Changed()
            If _layout IsNot Nothing Then _layout.Changed()
        End Sub

        Friend Sub CopyFrom(other As UltraGridOverride)
            For Each kv In other._appearances
                _appearances(kv.Key) = UltraGridLayout.CopyAppearance(kv.Value)
            Next
            _cellClickAction = other._cellClickAction
            _headerClickAction = other._headerClickAction
            _rowSelectors = other._rowSelectors
            _allowUpdate = other._allowUpdate
            _defaultRowHeight = other._defaultRowHeight
            _borderStyleCell = other._borderStyleCell
            _borderStyleRow = other._borderStyleRow
        End Sub

        Public Property CellAppearance As Appearance
            Get
                Return GetAppearance("Cell")
            End Get
            Set(value As Appearance)
                SetAppearance("Cell", value)
            End Set
        End Property

        Public Property RowAppearance As Appearance
            Get
                Return GetAppearance("Row")
            End Get
            Set(value As Appearance)
                SetAppearance("Row", value)
            End Set
        End Property

        Public Property RowAlternateAppearance As Appearance
            Get
                Return GetAppearance("RowAlternate")
            End Get
            Set(value As Appearance)
                SetAppearance("RowAlternate", value)
            End Set
        End Property

        Public Property RowSelectorAppearance As Appearance
            Get
                Return GetAppearance("RowSelector")
            End Get
            Set(value As Appearance)
                SetAppearance("RowSelector", value)
            End Set
        End Property

        Public Property HeaderAppearance As Appearance
            Get
                Return GetAppearance("Header")
            End Get
            Set(value As Appearance)
                SetAppearance("Header", value)
            End Set
        End Property

        Public Property CardAreaAppearance As Appearance
            Get
                Return GetAppearance("CardArea")
            End Get
            Set(value As Appearance)
                SetAppearance("CardArea", value)
            End Set
        End Property

        Public Property SelectedRowAppearance As Appearance
            Get
                Return GetAppearance("SelectedRow")
            End Get
            Set(value As Appearance)
                SetAppearance("SelectedRow", value)
            End Set
        End Property

        Public Property SelectedCellAppearance As Appearance
            Get
                Return GetAppearance("SelectedCell")
            End Get
            Set(value As Appearance)
                SetAppearance("SelectedCell", value)
            End Set
        End Property

        Public Property ActiveCellAppearance As Appearance
            Get
                Return GetAppearance("ActiveCell")
            End Get
            Set(value As Appearance)
                SetAppearance("ActiveCell", value)
            End Set
        End Property

        Public Property ActiveRowAppearance As Appearance
            Get
                Return GetAppearance("ActiveRow")
            End Get
            Set(value As Appearance)
                SetAppearance("ActiveRow", value)
            End Set
        End Property

        Public Property GroupByRowAppearance As Appearance
            Get
                Return GetAppearance("GroupByRow")
            End Get
            Set(value As Appearance)
                SetAppearance("GroupByRow", value)
            End Set
        End Property

        Public Property TemplateAddRowAppearance As Appearance
            Get
                Return GetAppearance("TemplateAddRow")
            End Get
            Set(value As Appearance)
                SetAppearance("TemplateAddRow", value)
            End Set
        End Property

        Public Property SummaryFooterAppearance As Appearance
            Get
                Return GetAppearance("SummaryFooter")
            End Get
            Set(value As Appearance)
                SetAppearance("SummaryFooter", value)
            End Set
        End Property

        Public Property SummaryFooterCaptionAppearance As Appearance
            Get
                Return GetAppearance("SummaryFooterCaption")
            End Get
            Set(value As Appearance)
                SetAppearance("SummaryFooterCaption", value)
            End Set
        End Property

        Public Property SummaryValueAppearance As Appearance
            Get
                Return GetAppearance("SummaryValue")
            End Get
            Set(value As Appearance)
                SetAppearance("SummaryValue", value)
            End Set
        End Property

        Public Property CellClickAction As CellClickAction
            Get
                Return _cellClickAction
            End Get
            Set(value As CellClickAction)
                _cellClickAction = value
                Changed()
            End Set
        End Property

        Public Property HeaderClickAction As HeaderClickAction
            Get
                Return _headerClickAction
            End Get
            Set(value As HeaderClickAction)
                _headerClickAction = value
                Changed()
            End Set
        End Property

        Public Property RowSelectors As DefaultableBoolean
            Get
                Return _rowSelectors
            End Get
            Set(value As DefaultableBoolean)
                _rowSelectors = value
                Changed()
            End Set
        End Property

        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _allowUpdate
            End Get
            Set(value As DefaultableBoolean)
                _allowUpdate = value
                Changed()
            End Set
        End Property

        Public Property AllowDelete As DefaultableBoolean
            Get
                Return _allowDelete
            End Get
            Set(value As DefaultableBoolean)
                _allowDelete = value
                Changed()
            End Set
        End Property

        Public Property AllowAddNew As AllowAddNew
            Get
                Return _allowAddNew
            End Get
            Set(value As AllowAddNew)
                _allowAddNew = value
                Changed()
            End Set
        End Property

        Public Property AllowColSizing As AllowColSizing
            Get
                Return _allowColSizing
            End Get
            Set(value As AllowColSizing)
                _allowColSizing = value
                Changed()
            End Set
        End Property

        Public Property ColumnSizingArea As ColumnSizingArea

        Public Property SelectTypeRow As SelectType
            Get
                Return _selectTypeRow
            End Get
            Set(value As SelectType)
                _selectTypeRow = value
                Changed()
            End Set
        End Property

        Public Property SelectTypeCol As SelectType
            Get
                Return _selectTypeCol
            End Get
            Set(value As SelectType)
                _selectTypeCol = value
                Changed()
            End Set
        End Property

        Public Property AllowRowSummaries As AllowRowSummaries

        Public Property DefaultRowHeight As Integer
            Get
                Return _defaultRowHeight
            End Get
            Set(value As Integer)
                _defaultRowHeight = value
                Changed()
            End Set
        End Property

        Public Property CellPadding As Integer

        Public Property BorderStyleCell As UIElementBorderStyle
            Get
                Return _borderStyleCell
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyleCell = value
                Changed()
            End Set
        End Property

        Public Property BorderStyleRow As UIElementBorderStyle
            Get
                Return _borderStyleRow
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyleRow = value
                Changed()
            End Set
        End Property

        Public Property HeaderStyle As HeaderStyle
        Public Property ActiveAppearancesEnabled As DefaultableBoolean
        Public Property SelectedAppearancesEnabled As DefaultableBoolean
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
    End Class

    ''' <summary>The bands of a layout; band 0 is the data source's own list.</summary>
    Public Class BandsCollection
        Implements IEnumerable

        Private ReadOnly _layout As UltraGridLayout
        Private ReadOnly _list As New List(Of UltraGridBand)

        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub

        Friend Sub EnsureFirst()
            If _list.Count = 0 Then _list.Add(New UltraGridBand(_layout, "", -1))
        End Sub

        Friend Sub Clear()
            _list.Clear()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>Adds a band (the designer's serialized bands). A band added to an empty-keyed first band replaces it.</summary>
        Public Function Add(band As UltraGridBand) As Integer
            band.Layout = _layout
            If _list.Count = 1 AndAlso _list(0).Columns.Count = 0 AndAlso Not _list(0).Touched Then
                _list(0) = band
                Return 0
            End If
            _list.Add(band)
            Return _list.Count - 1
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>One band: its columns, its header (caption bar) and its own override.</summary>
    Public Class UltraGridBand
        Friend Layout As UltraGridLayout
        Private ReadOnly _columns As ColumnsCollection
        Private _override As UltraGridOverride
        Private ReadOnly _header As BandHeader
        Private _headerVisible As Boolean
        Private _colHeadersVisible As Boolean = True

        Public Sub New(key As String, parentIndex As Integer)
            Me.Key = key
            _columns = New ColumnsCollection(Me)
            _header = New BandHeader(Me)
        End Sub

        Friend Sub New(layout As UltraGridLayout, key As String, parentIndex As Integer)
            Me.New(key, parentIndex)
            Me.Layout = layout
        End Sub

        Public Property Key As String
        Public Property RowLayoutStyle As RowLayoutStyle

        ''' <summary>True once code changed something on the band (so the designer's band does not replace it).</summary>
        Friend Touched As Boolean

        Public ReadOnly Property Columns As ColumnsCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property Header As BandHeader
            Get
                Return _header
            End Get
        End Property

        Public ReadOnly Property Override As UltraGridOverride
            Get
                If _override Is Nothing Then
                    _override = New UltraGridOverride(Layout)
                    Touched = True
                End If
                Return _override
            End Get
        End Property

        Friend ReadOnly Property OverrideIfSet As UltraGridOverride
            Get
                Return _override
            End Get
        End Property

        Public Property HeaderVisible As Boolean
            Get
                Return _headerVisible
            End Get
            Set(value As Boolean)
                _headerVisible = value
                Touched = True
                Changed()
            End Set
        End Property

        Public Property ColHeadersVisible As Boolean
            Get
                Return _colHeadersVisible
            End Get
            Set(value As Boolean)
                _colHeadersVisible = value
                Touched = True
                Changed()
            End Set
        End Property

        ''' <summary>Adds a new row to the band's list and makes it the active row.</summary>
        Public Function AddNew() As UltraGridRow
            If Layout Is Nothing OrElse Layout.Core Is Nothing Then Return Nothing
            Return Layout.Core.AddNewRow()
        End Function

        Friend Sub Changed()
            If Layout IsNot Nothing Then Layout.Changed()
        End Sub

        Friend Function CloneForPrint(printLayout As UltraGridLayout) As UltraGridBand
            Dim b As New UltraGridBand(printLayout, Key, -1)
            b._headerVisible = _headerVisible
            b._colHeadersVisible = _colHeadersVisible
            b._header.Caption = _header.Caption
            b._header.Appearance = UltraGridLayout.CopyAppearance(_header.AppearanceIfSet)
            If _override IsNot Nothing Then b.Override.CopyFrom(_override)
            b.Columns.ShareFrom(_columns)
            Return b
        End Function
    End Class

    ''' <summary>The caption bar of a band.</summary>
    Public Class BandHeader
        Private ReadOnly _band As UltraGridBand
        Private _caption As String = ""
        Private _appearance As Appearance

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                _band.Touched = True
                _band.Changed()
            End Set
        End Property

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then
                    _appearance = New Appearance()
                    AddHandler _appearance.Changed, Sub(s, w) _band.Changed()
                End If
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value IsNot Nothing Then AddHandler _appearance.Changed, Sub(s, w) _band.Changed()
                _band.Changed()
            End Set
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>The columns of a band, by key (the data column's name) or by position.</summary>
    Public Class ColumnsCollection
        Implements IEnumerable

        Private ReadOnly _band As UltraGridBand
        Private _list As New List(Of UltraGridColumn)

        Friend Sub New(band As UltraGridBand)
            _band = band
        End Sub

        Friend ReadOnly Property Band As UltraGridBand
            Get
                Return _band
            End Get
        End Property

        Friend ReadOnly Property List As List(Of UltraGridColumn)
            Get
                Return _list
            End Get
        End Property

        Friend Sub ShareFrom(other As ColumnsCollection)
            _list = other._list
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c As UltraGridColumn = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return c
            End Get
        End Property

        Friend Function Find(key As String) As UltraGridColumn
            For Each c As UltraGridColumn In _list
                If String.Equals(c.Key, key, StringComparison.Ordinal) Then Return c
            Next
            For Each c As UltraGridColumn In _list
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>A column of a band, bound to one property (data column) of the rows.</summary>
    Public Class UltraGridColumn
        Friend ReadOnly Band As UltraGridBand
        Private ReadOnly _header As ColumnHeader
        Private _width As Integer = 100
        Private _widthSet As Boolean
        Private _hidden As Boolean
        Private _format As String
        Private _cellAppearance As Appearance

        Friend Sub New(band As UltraGridBand, key As String)
            Me.Band = band
            Me.Key = key
            _header = New ColumnHeader(Me)
        End Sub

        Public ReadOnly Property Key As String

        ''' <summary>The data property the column shows (Nothing while unbound).</summary>
        Friend Prop As PropertyDescriptor

        Friend ReadOnly Property DataType As Type
            Get
                If Prop Is Nothing Then Return GetType(String)
                Return Prop.PropertyType
            End Get
        End Property

        ''' <summary>The DataGridView column that shows this column (Nothing when not shown).</summary>
        Friend ViewColumn As DataGridViewColumn

        Public ReadOnly Property Index As Integer
            Get
                Return Band.Columns.List.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property Header As ColumnHeader
            Get
                Return _header
            End Get
        End Property

        Public Property Width As Integer
            Get
                If ViewColumn IsNot Nothing AndAlso ViewColumn.DataGridView IsNot Nothing AndAlso ViewColumn.Visible Then Return ViewColumn.Width
                Return _width
            End Get
            Set(value As Integer)
                If _widthSet AndAlso _width = Math.Max(1, value) Then Return
                _width = Math.Max(1, value)
                _widthSet = True
                Changed()
            End Set
        End Property

        Friend ReadOnly Property StoredWidth As Integer
            Get
                Return _width
            End Get
        End Property

        ''' <summary>Keeps the width the user or an auto-size gave the view's column.</summary>
        Friend Sub TakeWidth(w As Integer)
            _width = Math.Max(1, w)
        End Sub

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                If _hidden = value Then Return
                _hidden = value
                Changed()
            End Set
        End Property

        ''' <summary>A .NET format string for the cell text (as in String.Format's "{0:fmt}").</summary>
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value
                Changed()
            End Set
        End Property

        Public Property AllowRowSummaries As AllowRowSummaries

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
                Changed()
            End Set
        End Property

        Friend ReadOnly Property CellAppearanceIfSet As Appearance
            Get
                Return _cellAppearance
            End Get
        End Property

        Private Sub OnAppearanceChanged(sender As Appearance, what As String)
            Changed()
        End Sub

        Friend Sub Changed()
            If Band IsNot Nothing AndAlso Band.Layout IsNot Nothing AndAlso Band.Layout.Core IsNot Nothing Then Band.Layout.Core.ColumnChanged(Me)
        End Sub

        ''' <summary>The text a value shows in this column: the column's Format applied, blanks for nulls.</summary>
        Friend Function FormatValue(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(_format) AndAlso TypeOf value Is IFormattable Then
                Try
                    Return DirectCast(value, IFormattable).ToString(_format, Globalization.CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            If TypeOf value Is Date Then
                Dim d As Date = CDate(value)
                If d.TimeOfDay = TimeSpan.Zero Then Return d.ToShortDateString()
            End If
            Return Convert.ToString(value, Globalization.CultureInfo.CurrentCulture)
        End Function
    End Class

    ''' <summary>The header of a column; its caption is the header text shown.</summary>
    Public Class ColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Private _caption As String
        Private _appearance As Appearance

        Friend Sub New(column As UltraGridColumn)
            _column = column
        End Sub

        Public Property Caption As String
            Get
                If _caption Is Nothing Then Return DefaultCaption()
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                _column.Changed()
            End Set
        End Property

        Private Function DefaultCaption() As String
            If _column.Prop IsNot Nothing AndAlso Not String.IsNullOrEmpty(_column.Prop.DisplayName) Then Return _column.Prop.DisplayName
            Return _column.Key
        End Function

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then
                    _appearance = New Appearance()
                    AddHandler _appearance.Changed, Sub(s, w) _column.Changed()
                End If
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                If value IsNot Nothing Then AddHandler value.Changed, Sub(s, w) _column.Changed()
                _column.Changed()
            End Set
        End Property

        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>The area above the grid for grouping by columns; only its look values are kept.</summary>
    Public Class GroupByBox
        Public Property Appearance As New Appearance()
        Public Property BandLabelAppearance As New Appearance()
        Public Property PromptAppearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    ''' <summary>The add-new button area; only its look values are kept.</summary>
    Public Class AddNewBox
        Public Property Appearance As New Appearance()
        Public Property ButtonConnectorColor As Color
        Public Property Tag As Object
    End Class

    ''' <summary>The look of the empty area below the last row.</summary>
    Public Class EmptyRowSettings
        Public Property CellAppearance As New Appearance()
    End Class

    ''' <summary>The saved layouts of a grid.</summary>
    Public Class LayoutsCollection
        ''' <summary>
        ''' Nothing here can add a layout, so Count stays 0 and Clear has nothing to remove, whereas
        ''' the library's Layouts collection can hold several saved layouts by key.
        ''' </summary>
        Private ReadOnly _list As New List(Of UltraGridLayout)

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub Clear()
            _list.Clear()
        End Sub
    End Class

    ''' <summary>The row scroll regions of a layout; a DataGridView has the one.</summary>
    Public Class RowScrollRegionsCollection
        Private ReadOnly _region As RowScrollRegion

        Friend Sub New(layout As UltraGridLayout)
            _region = New RowScrollRegion(layout)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As RowScrollRegion
            Get
                ' The library lets a grid split into several row scroll regions, up to
                ' MaxRowScrollRegions; here Count is fixed at 1 and any index but 0 throws,
                ' however MaxRowScrollRegions is set.
                If index <> 0 Then Throw New ArgumentOutOfRangeException("index")
                Return _region
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

    ''' <summary>The vertically scrolled area of the rows.</summary>
    Public Class RowScrollRegion
        Private ReadOnly _layout As UltraGridLayout

        Friend Sub New(layout As UltraGridLayout)
            _layout = layout
        End Sub

        ''' <summary>The first row shown at the top of the region.</summary>
        Public Property FirstRow As UltraGridRow
            Get
                If _layout.Core Is Nothing Then Return Nothing
                Return _layout.Core.FirstDisplayedRow
            End Get
            Set(value As UltraGridRow)
                If _layout.Core IsNot Nothing Then _layout.Core.FirstDisplayedRow = value
            End Set
        End Property

        Public Sub Scroll(action As RowScrollAction)
            If _layout.Core Is Nothing Then Return
            Dim rows As RowsCollection = _layout.Core.Rows
            If rows.Count = 0 Then Return
            If action = RowScrollAction.Bottom Then _layout.Core.ScrollRowIntoView(rows(rows.Count - 1))
        End Sub

        Public Sub ScrollRowIntoView(row As UltraGridRow)
            If _layout.Core IsNot Nothing Then _layout.Core.ScrollRowIntoView(row)
        End Sub
    End Class

    ''' <summary>The horizontally scrolled area of the columns.</summary>
    Public Class ColScrollRegion
        Private ReadOnly _core As GridCore

        Friend Sub New(core As GridCore)
            _core = core
        End Sub

        Public Sub Scroll(action As ColScrollAction)
            Dim v As DataGridView = _core.View
            If v.Columns.Count = 0 Then Return
            If action = ColScrollAction.Left Then v.HorizontalScrollingOffset = 0
        End Sub
    End Class

    ''' <summary>The grid's surface element: hit-testing returns an element whose context is the row and whose selectable item is the cell.</summary>
    Friend Class GridUIElement
        Inherits UIElement

        Private ReadOnly _layout As UltraGridLayout

        Friend Sub New(layout As UltraGridLayout)
            MyBase.New(Nothing, Rectangle.Empty, layout, Nothing)
            _layout = layout
        End Sub

        Public Overrides Function ElementFromPoint(point As Point) As UIElement
            Dim core As GridCore = _layout.Core
            If core Is Nothing Then Return Nothing
            Dim v As DataGridView = core.View
            Dim p As Point = core.ToViewPoint(point)
            Me.Rect = New Rectangle(Point.Empty, core.Host.Size)
            If Not Me.Rect.Contains(point) Then Return Nothing
            Dim hit As DataGridView.HitTestInfo = v.HitTest(p.X, p.Y)
            If hit.RowIndex >= 0 AndAlso hit.RowIndex < core.Rows.Count Then
                Dim row As UltraGridRow = core.Rows(hit.RowIndex)
                Dim rowEl As New UIElement(Me, v.GetRowDisplayRectangle(hit.RowIndex, False), row, Nothing)
                If hit.ColumnIndex >= 0 Then
                    Dim col As UltraGridColumn = core.ColumnOfView(hit.ColumnIndex)
                    If col IsNot Nothing Then
                        Dim cell As UltraGridCell = row.Cells(col.Index)
                        Return New UIElement(rowEl, v.GetCellDisplayRectangle(hit.ColumnIndex, hit.RowIndex, False), cell, cell)
                    End If
                End If
                Return rowEl
            End If
            If hit.Type = DataGridViewHitTestType.ColumnHeader AndAlso hit.ColumnIndex >= 0 Then
                Dim col As UltraGridColumn = core.ColumnOfView(hit.ColumnIndex)
                Return New UIElement(Me, v.GetCellDisplayRectangle(hit.ColumnIndex, -1, False), If(col IsNot Nothing, col.Header, Nothing), Nothing)
            End If
            Return Me
        End Function
    End Class

End Namespace
