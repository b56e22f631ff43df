Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid

Partial Public Class EmpleadosMostrarDatos
    Inherits System.Windows.Forms.Form

    '[Dll cursor Referencia]
    '[/Dll cursor Referencia]

    Private Function ResizelbDepList(ByVal sz As String)
        'Get the ListBox's font
        Dim lbFont As Font = New Font(lbCodigos.Font.Name, lbCodigos.Font.Size)

        'create a bitmap which will be used to measure the assumed line height
        Dim bm As New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        ' MeasureString needs a Graphics object, and a 1x1 bitmap supplies one without drawing on
        ' any visible control.
        Dim G As Graphics = Graphics.FromImage(bm)

        'measure the line height
        Dim size As SizeF = G.MeasureString(sz, lbFont)

        'Get the line height
        Dim lineHeight As Integer = size.Height

        'property used across methods
        lh = lineHeight

        'Done - get rid of these
        G.Dispose()
        bm.Dispose()
        lbFont.Dispose()

        ' The SizeF height is converted to Integer by rounding to the nearest value, with ties
        ' going to even, so 15.5 becomes 16. The same number is kept in lh and returned; with no
        ' declared return type the result comes back as Object.
        Return lh
    End Function

    ''' <summary>
    ''' Adds the first TotEmpActive entries of ConActiveList in order. i and i2 advance together, so
    ''' entry i2 is always entry i. A count of zero leaves the list empty.
    ''' </summary>
    Private Sub FillListBox()

        ' i2 is not declared in this method, so it is reset here to avoid starting from a value
        ' left by an earlier call.
        i2 = 0
        lbCodigos.Items.Clear()
        For i = 0 To TotEmpActive - 1
            lbCodigos.Items.Add(ConActiveList(i2))
            i2 = i2 + 1
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds UltraGrid1 as a read-only grid with one "Descripción" column and three employee
    ''' columns, all strings. The table is emptied and rebound before the columns are added, and the
    ''' band's Columns(0) to Columns(3) are only styled after all four exist.
    ''' </summary>
    Private Sub SetDatosEmpGrid()

        UltraGrid1.DataSource = Nothing
        Dim column As DataColumn
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "DATOS DE EMPLEADOS"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
            End With
            With .Override
                .AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .AllowRowSummaries = AllowRowSummaries.False
            End With
        End With

        'Test
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        ' Removes any saved layouts so the band follows the rebuilt table.
        UltraGrid1.Layouts.Clear()

        column = New DataColumn
        column = New DataColumn("Descripción", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Empleado 1", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Empleado 2", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Empleado 3", GetType(String))
        dataTable.Columns.Add(column)

        ' The auto-resize runs first, and the fixed widths set below then override it, giving 150
        ' + 3 × 300 = 1050 pixels in total.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Width = 150
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).Width = 300
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(2).Width = 300
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(3).Width = 300
            .Columns(0).CellAppearance.BackColor = Color.AntiqueWhite
            .Columns(1).CellAppearance.BackColor = Color.Azure
            .Columns(2).CellAppearance.BackColor = Color.Cornsilk
            .Columns(3).CellAppearance.BackColor = Color.FromArgb(215, 253, 235)
        End With

    End Sub

    ''' <summary>
    ''' Uses the same build order as SetDatosEmpGrid with a transparent header and cells. No fixed
    ''' widths are set here, so the auto-resized widths stay.
    ''' </summary>
    Private Sub SetDatosEmpGrid2()

        UltraGrid2.DataSource = Nothing
        Dim column As DataColumn
        With UltraGrid2.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "DATOS DE EMPLEADOS"
                .Header.Appearance.BackColor = Color.Transparent
                .Header.Appearance.ForeColor = Color.White
            End With
            With .Override
                .AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .AllowRowSummaries = AllowRowSummaries.False
            End With
        End With

        'Test
        dataTable2.Columns.Clear()
        dataTable2.Rows.Clear()

        UltraGrid2.DataSource = dataTable2
        UltraGrid2.DataBind()
        UltraGrid2.Layouts.Clear()

        column = New DataColumn
        column = New DataColumn("Descripción", GetType(String))
        dataTable2.Columns.Add(column)

        column = New DataColumn("Empleado 1", GetType(String))
        dataTable2.Columns.Add(column)

        column = New DataColumn("Empleado 2", GetType(String))
        dataTable2.Columns.Add(column)

        column = New DataColumn("Empleado 3", GetType(String))
        dataTable2.Columns.Add(column)

        UltraGrid2.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        With UltraGrid2.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).CellAppearance.BackColor = Color.Transparent
            .Columns(1).CellAppearance.BackColor = Color.Transparent
            .Columns(2).CellAppearance.BackColor = Color.Transparent
            .Columns(3).CellAppearance.BackColor = Color.Transparent
        End With


    End Sub

    Private Sub ClearGrid()
        With UltraGrid1
            ' Selects every row in the grid, including child rows via Rows.All, and then deletes
            ' them. Passing False suppresses the delete confirmation prompt.
            .Selected.Rows.AddRange(DirectCast(.Rows.All, UltraGridRow()))
            .DeleteSelectedRows(False)
        End With
    End Sub

    Private Sub ClearGrid2()
        With UltraGrid2
            ' Same as ClearGrid, but for UltraGrid2.
            .Selected.Rows.AddRange(DirectCast(.Rows.All, UltraGridRow()))
            .DeleteSelectedRows(False)
        End With
    End Sub

    ''' <summary>
    ''' Fills the three slots from the selection and repeats the last available code when the list
    ''' runs out. With five items and index 3: Codigo1 is item 3, Codigo2 is item 4, Codigo3 is also
    ''' item 4, and i6 = Min(5, 4) = 4. With one item, all three codes are the same.
    ''' </summary>
    Private Sub SetCodigoToShow()

        If lbCodigos.Items.Count = 0 Then
            Return
        End If

        i = lbCodigos.SelectedIndex
        ' With no selection, the list starts from its first item.
        If i < 0 Then i = 0

        'Codigo1: Siempre en la posicion actual
        Codigo1 = lbCodigos.Items(i)

        ' Codigo2: La siguiente posición, verificando que no sobrepase el límite
        If i + 1 < lbCodigos.Items.Count Then
            Codigo2 = lbCodigos.Items(i + 1)
        Else
            Codigo2 = Codigo1 ' Asignar el ítem actual si es el último
        End If

        ' Codigo3: La tercera posición, verificando que no sobrepase el límite
        If i + 2 < lbCodigos.Items.Count Then
            Codigo3 = lbCodigos.Items(i + 2)
        Else
            Codigo3 = Codigo2 ' Asignar el segundo código si no hay suficientes elementos
        End If

        ' i6 is the index of the last item actually shown, capped at the last position in the
        ' list.
        i6 = Math.Min(i + 2, lbCodigos.Items.Count - 1)

        ' Runs only after all three codes are set, because it shows the employees selected by
        ' Codigo1 to Codigo3.
        ShowDatosEmpleados()

        tbCodigos.Text = ""
        ' Hides the list once a choice has been applied.
        lbCodigos.Visible = False


    End Sub

End Class
