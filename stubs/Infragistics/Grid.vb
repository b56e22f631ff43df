' A stand-in for Infragistics.Win.UltraWinGrid.UltraGrid and its event-argument types, written from the callers in
' 001_ZenvaNor and 002_ConvertUtility. The grid is a WinForms control showing its bound rows in a DataGridView
' (see GridCore.vb); it raises InitializeLayout after binding, InitializeRow per row, ClickCell, CellChange,
' AfterCellUpdate, BeforeCellDeactivate, edit-mode, selection, sort and delete events, and prints its rows
' (GridPrint.vb).

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>A data grid bound to a DataSource.</summary>
    Public Class UltraGrid
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Core As GridCore
        Private ReadOnly _bandHeader As Label
        Private ReadOnly _layouts As New LayoutsCollection()
        Private _colScrollRegion As ColScrollRegion
        Private _appearance As AppearanceBinder

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            Core = New GridCore(Me)
            _bandHeader = New Label() With {.Dock = DockStyle.Top, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter, .Height = 22, .BorderStyle = BorderStyle.FixedSingle}
            Core.View.Dock = DockStyle.Fill
            Controls.Add(Core.View)
            Controls.Add(_bandHeader)
            Size = New Size(550, 200)
            AddHandler Core.View.MouseDown, Sub(s, e) OnMouseDown(ToHost(e))
            AddHandler Core.View.MouseUp, Sub(s, e) OnMouseUp(ToHost(e))
            AddHandler Core.View.MouseMove, Sub(s, e) OnMouseMove(ToHost(e))
            AddHandler Core.View.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler Core.View.MouseLeave, Sub(s, e) OnMouseLeave(e)
            AddHandler Core.View.MouseHover, Sub(s, e) OnMouseHover(e)
            AddHandler Core.View.Click, Sub(s, e) OnClick(e)
            AddHandler Core.View.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Core.View.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Core.View.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Core.View.KeyPress, Sub(s, e) OnKeyPress(e)
        End Sub

        Private Function ToHost(e As MouseEventArgs) As MouseEventArgs
            Return New MouseEventArgs(e.Button, e.Clicks, e.X + Core.View.Left, e.Y + Core.View.Top, e.Delta)
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not Core.View.Focused Then Core.View.Focus()
        End Sub

        ''' <summary>Focuses the grid's rows (the grid itself takes no focus).</summary>
        Public Shadows Function Focus() As Boolean
            Return Core.View.Focus()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Core.BeginInit()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Core.EndInit()
        End Sub

#Region "Data and layout"

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return Core.Layout
            End Get
        End Property

        ''' <summary>A DataTable, DataSet (its first table), DataView, IListSource or list; anything else (such as "") unbinds.</summary>
        Public Property DataSource As Object
            Get
                Return Core.DataSource
            End Get
            Set(value As Object)
                Core.DataSource = value
            End Set
        End Property

        ''' <summary>Binds the data source again (InitializeLayout, then InitializeRow for every row).</summary>
        Public Sub DataBind()
            Core.Bind()
        End Sub

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return Core.Rows
            End Get
        End Property

        Public ReadOnly Property Selected As Selected
            Get
                Return Core.Selected
            End Get
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                Return Core.ActiveRow
            End Get
            Set(value As UltraGridRow)
                Core.ActiveRow = value
            End Set
        End Property

        Public Property ActiveCell As UltraGridCell
            Get
                Return Core.ActiveCell
            End Get
            Set(value As UltraGridCell)
                Core.ActiveCell = value
            End Set
        End Property

        Public ReadOnly Property Layouts As LayoutsCollection
            Get
                Return _layouts
            End Get
        End Property

        ''' <summary>Drops the saved layouts and the column settings of band 0, so the next binding starts afresh.</summary>
        Public Sub ResetLayouts()
            _layouts.Clear()
            Dim band As UltraGridBand = Core.Layout.Bands(0)
            For Each c As UltraGridColumn In band.Columns.List
                c.ViewColumn = Nothing
            Next
            band.Columns.List.Clear()
            Core.SyncColumns()
            Core.SyncRows()
        End Sub

        Public ReadOnly Property ActiveRowScrollRegion As RowScrollRegion
            Get
                Return Core.Layout.RowScrollRegions(0)
            End Get
        End Property

        Public ReadOnly Property ActiveColScrollRegion As ColScrollRegion
            Get
                If _colScrollRegion Is Nothing Then _colScrollRegion = New ColScrollRegion(Core)
                Return _colScrollRegion
            End Get
        End Property

        Public Property UpdateMode As UpdateMode
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then _appearance = New AppearanceBinder(Me)
                Return _appearance.Appearance
            End Get
            Set(value As Appearance)
                If _appearance Is Nothing Then _appearance = New AppearanceBinder(Me)
                _appearance.Attach(value)
            End Set
        End Property

        ''' <summary>Deletes the selected rows after BeforeRowsDeleted and the confirmation prompt.</summary>
        Public Function DeleteSelectedRows() As Boolean
            Return DeleteSelectedRows(True)
        End Function

        Public Function DeleteSelectedRows(displayPrompt As Boolean) As Boolean
            Return Core.DeleteRows(Core.Selected.Rows.List.ToArray(), displayPrompt)
        End Function

        ''' <summary>
        ''' Every action goes to the core and True is returned whatever happens. In Infragistics,
        ''' this Boolean reports whether the action was actually performed; here the core acts on
        ''' only a few actions.
        ''' </summary>
        Public Function PerformAction(action As UltraGridAction) As Boolean
            Core.PerformAction(action)
            Return True
        End Function

        ''' <summary>Repaints the grid (re-reading a list that raises no change notices).</summary>
        Public Overrides Sub Refresh()
            Core.RefreshUnnotified()
            Core.View.Invalidate()
            MyBase.Refresh()
        End Sub

        Friend Sub ShowBandHeader(band As UltraGridBand)
            Dim show As Boolean = band.HeaderVisible
            If show <> _bandHeader.Visible Then _bandHeader.Visible = show
            If Not show Then Return
            _bandHeader.Text = band.Header.Caption
            Dim a As Appearance = band.Header.AppearanceIfSet
            If a Is Nothing Then a = Core.Layout.Override.PeekAppearance("Header")
            _bandHeader.BackColor = If(a IsNot Nothing AndAlso Not a.BackColor.IsEmpty AndAlso a.BackColor.A = 255, a.BackColor, SystemColors.Control)
            _bandHeader.ForeColor = If(a IsNot Nothing AndAlso Not a.ForeColor.IsEmpty, a.ForeColor, SystemColors.ControlText)
        End Sub

#End Region

#Region "Printing"

        ''' <summary>Prints the rows on the default printer, after InitializePrint.</summary>
        Public Sub Print()
            Print(DisplayLayout, RowPropertyCategories.All)
        End Sub

        Public Sub Print(layout As UltraGridLayout)
            Print(layout, RowPropertyCategories.All)
        End Sub

        ''' <summary>
        ''' rowProperties is ignored in this stub. In Infragistics it chooses which row properties
        ''' are copied from the display layout into the print layout.
        ''' </summary>
        Public Sub Print(layout As UltraGridLayout, rowProperties As RowPropertyCategories)
            Using doc As New UltraGridPrintDocument()
                doc.Grid = Me
                doc.SourceLayout = If(layout, DisplayLayout)
                If Not doc.Prepare() Then Return
                doc.Print()
            End Using
        End Sub

        ''' <summary>Shows the rows in a print preview dialog, after InitializePrintPreview.</summary>
        Public Sub PrintPreview()
            PrintPreview(DisplayLayout, RowPropertyCategories.All)
        End Sub

        Public Sub PrintPreview(layout As UltraGridLayout)
            PrintPreview(layout, RowPropertyCategories.All)
        End Sub

        ''' <summary>
        ''' As with Print, rowProperties is ignored here, unlike Infragistics, where it chooses
        ''' which row properties reach the print layout.
        ''' </summary>
        Public Sub PrintPreview(layout As UltraGridLayout, rowProperties As RowPropertyCategories)
            Using doc As New UltraGridPrintDocument()
                doc.Grid = Me
                doc.SourceLayout = If(layout, DisplayLayout)
                Dim settings As New PrintPreviewSettings()
                Dim e As New CancelablePrintPreviewEventArgs(doc, doc.PageInfo, doc.PrintLayout, settings)
                OnInitializePrintPreview(e)
                If e.Cancel Then Return
                doc.Prepared = True
                Using dlg As New PrintPreviewDialog()
                    dlg.Document = doc
                    dlg.StartPosition = FormStartPosition.Manual
                    If settings.DialogWidth > 0 AndAlso settings.DialogHeight > 0 Then
                        dlg.Bounds = New Rectangle(settings.DialogLeft, settings.DialogTop, settings.DialogWidth, settings.DialogHeight)
                    Else
                        dlg.Bounds = Screen.PrimaryScreen.WorkingArea
                    End If
                    If settings.Zoom > 0 Then dlg.PrintPreviewControl.Zoom = settings.Zoom
                    dlg.ShowDialog(FindForm())
                End Using
            End Using
        End Sub

#End Region

#Region "Events"

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)
        Public Event InitializePrint As EventHandler(Of CancelablePrintEventArgs)
        Public Event InitializePrintPreview As EventHandler(Of CancelablePrintPreviewEventArgs)
        Public Event ClickCell As EventHandler(Of ClickCellEventArgs)
        Public Event AfterCellUpdate As EventHandler(Of CellEventArgs)
        Public Event CellChange As EventHandler(Of CellEventArgs)
        Public Event BeforeSortChange As EventHandler(Of BeforeSortChangeEventArgs)
        Public Event BeforeRowsDeleted As EventHandler(Of BeforeRowsDeletedEventArgs)
        Public Event AfterRowsDeleted As EventHandler
        Public Event BeforeCellDeactivate As CancelEventHandler
        Public Event AfterEnterEditMode As EventHandler
        Public Event AfterExitEditMode As EventHandler
        Public Event AfterSelectChange As EventHandler(Of AfterSelectChangeEventArgs)
        Public Event MouseEnterElement As EventHandler(Of UIElementEventArgs)
        Public Event MouseLeaveElement As EventHandler(Of UIElementEventArgs)

        Friend Sub RaiseInitializeLayout(e As InitializeLayoutEventArgs)
            RaiseEvent InitializeLayout(Me, e)
        End Sub

        Friend Sub RaiseInitializeRow(e As InitializeRowEventArgs)
            RaiseEvent InitializeRow(Me, e)
        End Sub

        Friend Sub OnInitializePrint(e As CancelablePrintEventArgs)
            RaiseEvent InitializePrint(Me, e)
        End Sub

        Friend Sub OnInitializePrintPreview(e As CancelablePrintPreviewEventArgs)
            RaiseEvent InitializePrintPreview(Me, e)
        End Sub

        Friend Sub RaiseClickCell(e As ClickCellEventArgs)
            RaiseEvent ClickCell(Me, e)
        End Sub

        Friend Sub RaiseAfterCellUpdate(e As CellEventArgs)
            RaiseEvent AfterCellUpdate(Me, e)
        End Sub

        Friend Sub RaiseCellChange(e As CellEventArgs)
            RaiseEvent CellChange(Me, e)
        End Sub

        Friend Sub RaiseBeforeSortChange(e As BeforeSortChangeEventArgs)
            RaiseEvent BeforeSortChange(Me, e)
        End Sub

        Friend Sub RaiseBeforeRowsDeleted(e As BeforeRowsDeletedEventArgs)
            RaiseEvent BeforeRowsDeleted(Me, e)
        End Sub

        Friend Sub RaiseAfterRowsDeleted(e As EventArgs)
            RaiseEvent AfterRowsDeleted(Me, e)
        End Sub

        Friend Sub RaiseBeforeCellDeactivate(e As CancelEventArgs)
            RaiseEvent BeforeCellDeactivate(Me, e)
        End Sub

        Friend Sub RaiseAfterEnterEditMode(e As EventArgs)
            RaiseEvent AfterEnterEditMode(Me, e)
        End Sub

        Friend Sub RaiseAfterExitEditMode(e As EventArgs)
            RaiseEvent AfterExitEditMode(Me, e)
        End Sub

        Friend Sub RaiseAfterSelectChange(e As AfterSelectChangeEventArgs)
            RaiseEvent AfterSelectChange(Me, e)
        End Sub

        Friend Sub RaiseMouseEnterElement(e As UIElementEventArgs)
            RaiseEvent MouseEnterElement(Me, e)
        End Sub

        Friend Sub RaiseMouseLeaveElement(e As UIElementEventArgs)
            RaiseEvent MouseLeaveElement(Me, e)
        End Sub

#End Region

    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub

        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs

        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class CellEventArgs
        Inherits EventArgs

        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class ClickCellEventArgs
        Inherits CellEventArgs

        Public Sub New(cell As UltraGridCell)
            MyBase.New(cell)
        End Sub
    End Class

    Public Class BeforeSortChangeEventArgs
        Inherits CancelEventArgs

        ''' <summary>
        ''' Only the band is carried here. The Infragistics arguments also hold the new sorted
        ''' columns, which a handler can inspect or change.
        ''' </summary>
        Public Sub New(band As UltraGridBand)
            Me.Band = band
        End Sub

        Public ReadOnly Property Band As UltraGridBand
    End Class

    Public Class BeforeRowsDeletedEventArgs
        Inherits CancelEventArgs

        Public Sub New(rows As UltraGridRow(), displayPromptMsg As Boolean)
            Me.Rows = rows
            Me.DisplayPromptMsg = displayPromptMsg
        End Sub

        Public ReadOnly Property Rows As UltraGridRow()
        ''' <summary>Whether the grid asks the user before deleting; a handler may turn it off.</summary>
        Public Property DisplayPromptMsg As Boolean
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs

        Public Sub New(type As Type)
            Me.Type = type
        End Sub

        ''' <summary>The kind of item whose selection changed (UltraGridRow).</summary>
        Public ReadOnly Property Type As Type
    End Class

End Namespace
