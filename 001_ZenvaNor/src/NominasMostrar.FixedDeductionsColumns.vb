Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

#Region "Setup"
    ''' <summary>
    ''' Only sets up the empty layout and leaves the table with no rows; callers can call it again
    ''' because each call clears and rebuilds the columns.
    ''' </summary>
    Private Sub SetColumnsForRepFA()
        Dim Dc As DataColumn
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                ' The caption uses the selected item's text unchanged, so it shows exactly what
                ' the list shows for the period.
                .Header.Caption = "NÓMINA DE: " & ListBox1.SelectedItem
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                ' Makes the band read-only, so the grid only displays payroll figures.
                .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End With
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            ' Right-aligns every cell by default; the first two columns are set back to left
            ' alignment at the end of the method.
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 20
            .Override.CellAppearance.FontData.SizeInPoints = 9
        End With
        ' Takes characters 7 to 10 of the selected item as the year; for example, an item whose
        ' characters 7–10 are "2024" sets AnoInUse to "2024".
        Variables.AnoInUse = Mid(ListBox1.SelectedItem, 7, 4)
        'Seteamos Encabezado Tabla
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()
        Dc = New DataColumn
        Dc = New DataColumn("Código Empleado", GetType(String))
        dataTable.Columns.Add(Dc)
        ' If no option is checked, rb1 becomes the default, so the "Sorteo" column is added.
        If Not rb1.Checked And Not rb2.Checked And Not rb3.Checked And Not rb4.Checked And Not rb5.Checked And Not rb6.Checked Then rb1.Checked = True
        ' Only one of these blocks adds a column when a single option is checked; rb6 has no
        ' block, so with rb6 checked "Num Ck" becomes the second column.
        If rb1.Checked Then
            Dc = New DataColumn("Sorteo", GetType(String))
            dataTable.Columns.Add(Dc)
        End If
        If rb2.Checked Then
            Dc = New DataColumn("Departamento", GetType(String))
            dataTable.Columns.Add(Dc)
        End If
        If rb3.Checked Then
            Dc = New DataColumn("Proyecto", GetType(String))
            dataTable.Columns.Add(Dc)
        End If
        If rb4.Checked Then
            Dc = New DataColumn("Categoría", GetType(String))
            dataTable.Columns.Add(Dc)
        End If
        If rb5.Checked Then
            Dc = New DataColumn("Entidad", GetType(String))
            dataTable.Columns.Add(Dc)
        End If
        ' The columns after this point appear for every option, in this order, and all are typed
        ' as String.
        Dc = New DataColumn("Num Ck", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("Total Pagos", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("Total Ret", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Fja 1", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Fja 2", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Fja 3", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Fja 4", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Adi 1", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Adi 2", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Adi 3", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("Prést 1", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("Prést 2", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("D.Plans", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("Tot Neto", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("P.No trb", GetType(String))
        dataTable.Columns.Add(Dc)
        Dc = New DataColumn("T.Net Nom", GetType(String))
        dataTable.Columns.Add(Dc)

        ' PIDN is added last and gets none of the summary settings below.
        Dc = New DataColumn("PIDN", GetType(String))
        dataTable.Columns.Add(Dc)

        Dc = Nothing
        ' Passing True includes headers in the sizing. The table has no rows yet, so the widths
        ' come from the header text.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        With UltraGrid1.DisplayLayout.Bands(0)
            With .Override
                .SummaryFooterCaptionAppearance.BackColor = Color.Gold
                ' The footer caption is hidden, but the footer and value areas are still colored
                ' gold.
                .SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
                .SummaryFooterAppearance.BackColor = Color.Gold
                .SummaryValueAppearance.BackColor = Color.Gold
            End With
            ' Stops users from adding row summaries to the pay and deduction columns; Code and
            ' PIDN are not listed here.
            .Columns("Total Pagos").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("Total Ret").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Fja 1").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Fja 2").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Fja 3").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Fja 4").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Adi 1").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Adi 2").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Adi 3").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("Prést 1").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("Prést 2").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("D.Plans").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("Tot Neto").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("P.No trb").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            .Columns("T.Net Nom").AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
        End With
        With UltraGrid1.DisplayLayout.Bands(0)
            ' The settings go by position, so they always apply to the first columns: Código
            ' Empleado is 220 wide and left-aligned. Column 1 is the grouping column, or "Num Ck"
            ' when rb6 is checked.
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Width = 220
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).Width = 80
            ' Column 2 shifts with the option: it is "Num Ck" when a grouping column was added,
            ' and "Total Pagos" otherwise.
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End With
    End Sub
#End Region

End Class
