' A stand-in for the printing part of Infragistics.Win.UltraWinGrid (UltraGridPrintDocument, the InitializePrint and
' InitializePrintPreview event arguments, the logical page layout and preview settings), written from the callers
' in 001_ZenvaNor and 002_ConvertUtility. The document draws the grid's visible columns and rows with
' System.Drawing.Printing: page header, band caption, column headers, rows (with the print layout's colours and the
' columns' formats and alignment) and page footer, "<#>" standing for the page number; FitWidthToPages scales the
' columns down to the page width.

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The page header/footer and fitting settings of a grid print.</summary>
    Public Class LogicalPageLayoutInfo
        Public Property PageHeader As String = ""
        Public Property PageHeaderAppearance As New Appearance()
        Public Property PageHeaderHeight As Integer
        Public Property PageHeaderBorderStyle As UIElementBorderStyle
        Public Property PageFooter As String = ""
        Public Property PageFooterAppearance As New Appearance()
        Public Property PageFooterHeight As Integer
        Public Property PageFooterBorderStyle As UIElementBorderStyle
        ''' <summary>How many pages wide the columns may be; 1 scales them to one page width (0 does not scale).</summary>
        Public Property FitWidthToPages As Integer
        Public Property ClippingOverride As ClippingOverride
    End Class

    ''' <summary>Placement and zoom of the print preview dialog.</summary>
    Public Class PrintPreviewSettings
        Public Property Zoom As Double
        Public Property DialogLeft As Integer
        Public Property DialogTop As Integer
        Public Property DialogWidth As Integer
        Public Property DialogHeight As Integer
    End Class

    Public Class CancelablePrintEventArgs
        Inherits CancelEventArgs

        Public Sub New(printDocument As PrintDocument, pageInfo As LogicalPageLayoutInfo, printLayout As UltraGridLayout)
            Me.PrintDocument = printDocument
            Me.DefaultLogicalPageLayoutInfo = pageInfo
            Me.PrintLayout = printLayout
        End Sub

        Public ReadOnly Property PrintDocument As PrintDocument
        Public ReadOnly Property DefaultLogicalPageLayoutInfo As LogicalPageLayoutInfo
        ''' <summary>A copy of the grid's layout used for printing only.</summary>
        Public ReadOnly Property PrintLayout As UltraGridLayout
    End Class

    Public Class CancelablePrintPreviewEventArgs
        Inherits CancelablePrintEventArgs

        Public Sub New(printDocument As PrintDocument, pageInfo As LogicalPageLayoutInfo, printLayout As UltraGridLayout, settings As PrintPreviewSettings)
            MyBase.New(printDocument, pageInfo, printLayout)
            Me.PrintPreviewSettings = settings
        End Sub

        Public ReadOnly Property PrintPreviewSettings As PrintPreviewSettings
    End Class

    ''' <summary>A print document that prints a grid's rows.</summary>
    Public Class UltraGridPrintDocument
        Inherits PrintDocument

        Private _grid As UltraGrid
        Private _printLayout As UltraGridLayout
        Private _pageInfo As New LogicalPageLayoutInfo()
        Private _nextRow As Integer
        Private _page As Integer

        Public Property Grid As UltraGrid
            Get
                Return _grid
            End Get
            Set(value As UltraGrid)
                _grid = value
                _printLayout = Nothing
                Prepared = False
            End Set
        End Property

        ''' <summary>The layout the print layout is copied from (the grid's DisplayLayout unless a caller gives another).</summary>
        Friend Property SourceLayout As UltraGridLayout

        ''' <summary>True once InitializePrint (or InitializePrintPreview) has run for this document.</summary>
        Friend Property Prepared As Boolean

        Friend ReadOnly Property PageInfo As LogicalPageLayoutInfo
            Get
                Return _pageInfo
            End Get
        End Property

        Friend ReadOnly Property PrintLayout As UltraGridLayout
            Get
                If _printLayout Is Nothing AndAlso _grid IsNot Nothing Then
                    _printLayout = If(SourceLayout, _grid.DisplayLayout).CloneForPrint()
                End If
                Return _printLayout
            End Get
        End Property

        ''' <summary>Raises the grid's InitializePrint; False when a handler cancels.</summary>
        Friend Function Prepare() As Boolean
            If Prepared OrElse _grid Is Nothing Then Return True
            Dim e As New CancelablePrintEventArgs(Me, _pageInfo, PrintLayout)
            _grid.OnInitializePrint(e)
            Prepared = True
            Return Not e.Cancel
        End Function

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            If Not Prepare() Then
                e.Cancel = True
                Return
            End If
            _nextRow = 0
            _page = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If _grid Is Nothing Then Return
            _page += 1
            Dim g As Graphics = e.Graphics
            ' Mono's printer Graphics places and clips text at another scale than lines unless its unit is the point: the
            ' printed page is drawn in points, hundredths of an inch by a transform (the heights below in hundredths too).
            If Not PrintController.IsPreview Then g.PageUnit = GraphicsUnit.Point : g.ScaleTransform(0.72F, 0.72F)
            Dim area As Rectangle = e.MarginBounds
            Dim baseFont As Font = _grid.Font
            Dim core As GridCore = _grid.Core
            Dim layout As UltraGridLayout = PrintLayout

            ' Page header and footer.
            Dim top As Integer = area.Top
            Dim bottom As Integer = area.Bottom
            If Not String.IsNullOrEmpty(_pageInfo.PageHeader) Then
                Dim hf As Font = If(core.FontFor(_pageInfo.PageHeaderAppearance, baseFont), baseFont)
                Dim h As Integer = If(_pageInfo.PageHeaderHeight > 0, _pageInfo.PageHeaderHeight, CInt(hf.GetHeight(100)) + 6)
                DrawBox(g, New Rectangle(area.Left, top, area.Width, h), PageText(_pageInfo.PageHeader), hf, _pageInfo.PageHeaderAppearance, _pageInfo.PageHeaderBorderStyle, HAlign.Left)
                top += h + 4
            End If
            If Not String.IsNullOrEmpty(_pageInfo.PageFooter) Then
                Dim ff As Font = If(core.FontFor(_pageInfo.PageFooterAppearance, baseFont), baseFont)
                Dim h As Integer = If(_pageInfo.PageFooterHeight > 0, _pageInfo.PageFooterHeight, CInt(ff.GetHeight(100)) + 6)
                DrawBox(g, New Rectangle(area.Left, bottom - h, area.Width, h), PageText(_pageInfo.PageFooter), ff, _pageInfo.PageFooterAppearance, _pageInfo.PageFooterBorderStyle, HAlign.Left)
                bottom -= h + 4
            End If

            ' The visible columns, scaled to the page width when asked to.
            Dim cols As New List(Of UltraGridColumn)
            ' Only the first band's columns and rows are printed in this stub, with no child rows
            ' beneath them, whereas the real grid document also prints the rows of child bands.
            For Each c As UltraGridColumn In layout.Bands(0).Columns
                If Not c.Hidden Then cols.Add(c)
            Next
            Dim total As Integer = 0
            For Each c As UltraGridColumn In cols
                total += Math.Max(1, c.Width)
            Next
            Dim scale As Single = 1.0F
            ' When FitWidthToPages is above 1, this stub shrinks the columns to that many page
            ' widths but still draws them all on one page, so columns past the right margin run
            ' off it. The real document instead prints the remaining columns on further pages
            ' across.
            If total > 0 AndAlso _pageInfo.FitWidthToPages > 0 AndAlso total > area.Width * _pageInfo.FitWidthToPages Then
                scale = CSng(area.Width * _pageInfo.FitWidthToPages) / total
            End If
            If total > 0 AndAlso _pageInfo.FitWidthToPages = 1 Then scale = Math.Min(scale, CSng(area.Width) / total)

            Dim state As Drawing2D.GraphicsState = g.Save()
            g.TranslateTransform(area.Left, top)
            g.ScaleTransform(scale, scale)
            Dim width As Integer = CInt(Math.Min(total, area.Width / scale))
            Dim limit As Single = (bottom - top) / scale
            Dim y As Single = 0
            Dim band As UltraGridBand = layout.Bands(0)
            Dim lineHeight As Integer = CInt(Math.Ceiling(baseFont.GetHeight(100))) + 6
            Dim rowHeight As Integer = Math.Max(lineHeight, layout.Override.DefaultRowHeight)

            If band.HeaderVisible AndAlso band.Header.Caption <> "" Then
                DrawBox(g, New Rectangle(0, CInt(y), width, lineHeight), band.Header.Caption, baseFont, band.Header.AppearanceIfSet, UIElementBorderStyle.Solid, HAlign.Center)
                y += lineHeight
            End If
            If band.ColHeadersVisible Then
                Dim x As Integer = 0
                Dim ha As Appearance = layout.Override.PeekAppearance("Header")
                If ha Is Nothing AndAlso layout.Source IsNot Nothing Then ha = layout.Source.Override.PeekAppearance("Header")
                For Each c As UltraGridColumn In cols
                    Dim w As Integer = Math.Max(1, c.Width)
                    Dim a As Appearance = If(c.Header.AppearanceIfSet, ha)
                    DrawBox(g, New Rectangle(x, CInt(y), w, lineHeight), c.Header.Caption, baseFont, a, UIElementBorderStyle.Solid, HAlign.Left, SystemColors.Control)
                    x += w
                Next
                y += lineHeight
            End If

            Dim rows As List(Of UltraGridRow) = core.Rows.List
            While _nextRow < rows.Count
                Dim r As UltraGridRow = rows(_nextRow)
                If r.Hidden Then
                    _nextRow += 1
                    Continue While
                End If
                If y + rowHeight > limit AndAlso y > 0 Then Exit While
                Dim x As Integer = 0
                For Each c As UltraGridColumn In cols
                    Dim w As Integer = Math.Max(1, c.Width)
                    Dim back As Color = Color.Empty, fore As Color = Color.Empty
                    Dim align As HAlign = If(IsNumeric(c.DataType), HAlign.Right, HAlign.Left)
                    Dim f As Font = baseFont
                    For Each a As Appearance In core.CellAppearances(r, c, layout)
                        If Not a.BackColor.IsEmpty AndAlso a.BackColor.A = 255 Then back = a.BackColor
                        If Not a.ForeColor.IsEmpty AndAlso a.ForeColor.A = 255 Then fore = a.ForeColor
                        If a.TextHAlign <> HAlign.Default Then align = a.TextHAlign
                        Dim af As Font = core.FontFor(a, f)
                        If af IsNot Nothing Then f = af
                    Next
                    Dim cellRect As New Rectangle(x, CInt(y), w, rowHeight)
                    If Not back.IsEmpty Then
                        Using b As New SolidBrush(back)
                            g.FillRectangle(b, cellRect)
                        End Using
                    End If
                    DrawText(g, core.GetText(r, c), f, If(fore.IsEmpty, Color.Black, fore), cellRect, align)
                    g.DrawRectangle(Pens.Gray, cellRect)
                    x += w
                Next
                y += rowHeight
                _nextRow += 1
            End While
            g.Restore(state)
            e.HasMorePages = _nextRow < rows.Count
        End Sub

        Private Function PageText(s As String) As String
            Return s.Replace("<#>", _page.ToString())
        End Function

        Private Shared Function IsNumeric(t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse
                t Is GetType(Long) OrElse t Is GetType(Short)
        End Function

        Private Shared Sub DrawBox(g As Graphics, rect As Rectangle, text As String, font As Font, a As Appearance, border As UIElementBorderStyle, defaultAlign As HAlign, Optional defaultBack As Color = Nothing)
            Dim back As Color = defaultBack
            Dim fore As Color = Color.Black
            Dim align As HAlign = defaultAlign
            If a IsNot Nothing Then
                If Not a.BackColor.IsEmpty AndAlso a.BackColor.A = 255 Then back = a.BackColor
                If Not a.ForeColor.IsEmpty AndAlso a.ForeColor.A = 255 Then fore = a.ForeColor
                If a.TextHAlign <> HAlign.Default Then align = a.TextHAlign
            End If
            If Not back.IsEmpty AndAlso back.A = 255 Then
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, rect)
                End Using
            End If
            DrawText(g, text, font, fore, rect, align)
            If border <> UIElementBorderStyle.None AndAlso border <> UIElementBorderStyle.Default Then
                Using p As New Pen(Color.Black)
                    If border = UIElementBorderStyle.Dotted Then p.DashStyle = Drawing2D.DashStyle.Dot
                    If border = UIElementBorderStyle.Dashed Then p.DashStyle = Drawing2D.DashStyle.Dash
                    g.DrawRectangle(p, rect)
                End Using
            End If
        End Sub

        Private Shared Sub DrawText(g As Graphics, text As String, font As Font, color As Color, rect As Rectangle, align As HAlign)
            Using sf As New StringFormat(StringFormatFlags.NoWrap)
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                Select Case align
                    Case HAlign.Center : sf.Alignment = StringAlignment.Center
                    Case HAlign.Right : sf.Alignment = StringAlignment.Far
                    Case Else : sf.Alignment = StringAlignment.Near
                End Select
                Using b As New SolidBrush(color)
                    Dim inner As New RectangleF(rect.X + 2, rect.Y, Math.Max(1, rect.Width - 4), rect.Height)
                    g.DrawString(If(text, ""), font, b, inner, sf)
                End Using
            End Using
        End Sub
    End Class

End Namespace
