Imports Infragistics.Win.UltraWinGrid

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter on either date box is turned into a Tab keystroke, so focus moves to the next control
    ''' in tab order. KeyUp is used, so the Tab is sent after the Enter key is released.
    ''' </summary>
    Private Sub ContinueNextFecha(ByVal sender As Object, ByVal e As KeyEventArgs) Handles mFechaI.KeyUp, mFechaT.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    '------------------------------------------------
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Stopping first makes each started timer sum only once. A later click on UltraGrid1
        ' starts it again.
        Timer.Stop()
        ' Summing runs from the timer tick, not from the click handler, so it happens on a later
        ' pass of the message loop, after the click has been fully handled.
        SumSelectedRows()
    End Sub
    '------------------------------------------------
    Private Sub UltraGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.Click
        ' This only starts the timer. The totals are computed when the timer ticks.
        Timer.Start()
    End Sub
    '---------------------------------------------------------------------------
    Private Sub SetGridTotNominasEscogidasReg()
        Dim Band As UltraGridBand
        Band = UltraGrid3.DisplayLayout.Bands(0)
        Dim Dc As DataColumn
        ' The summary grid is read-only and a click selects the whole row, so its single totals
        ' row can't be edited.
        With UltraGrid3.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "Totales Por Nóminas Escogidas"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
            End With
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            ' This is the alternate-row colour, built from its red, green and blue parts.
            .Override.RowAlternateAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(209, Byte), Integer))
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
        End With
        '----
        dataTable3.Columns.Clear()
        dataTable3.Rows.Clear()
        UltraGrid3.DataSource = dataTable3
        UltraGrid3.DataBind()
        UltraGrid3.Layouts.Clear()
        '----
        Dc = New DataColumn()
        Dc = New DataColumn("Resumen", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Salar/Sueld", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        ' The optional columns depend on the Compdata flags. ShowBlankLine, SumSelectedRows and
        ' ShowSumDataGrid2 test the same flags in the same order, and they must stay in step with
        ' this list.
        If FilesDef.Compdata.AnaCom = True Then
            Dc = New DataColumn("Comis", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        If FilesDef.Compdata.AnaCon = True Then
            Dc = New DataColumn("Conc", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        If FilesDef.Compdata.AnaPro = True Then
            Dc = New DataColumn("Prop", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        Dc = New DataColumn("Vacac", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Enf", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Mat", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Bono", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        If FilesDef.Compdata.AnaPTr = True Then
            Dc = New DataColumn("Pago Trib", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If

        Dc = New DataColumn("Tot Pagos", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Seg Soc", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Inc Tax", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("Incap", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        Dc = New DataColumn("SChof", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        If FilesDef.Compdata.AnaDFi = True Then
            Dc = New DataColumn("Ded Fija", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        If FilesDef.Compdata.AnaDAd = True Then
            Dc = New DataColumn("Ded Adic", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        If FilesDef.Compdata.AnaODe = True Then
            Dc = New DataColumn("O. Ded", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        If FilesDef.Compdata.AnaPNr = True Then
            Dc = New DataColumn("P.No Trib", GetType(System.String))
            dataTable3.Columns.Add(Dc)
        End If
        Dc = New DataColumn("Tot Neto", GetType(System.String))
        dataTable3.Columns.Add(Dc)
        ' Trans is the only numeric column. It is hidden below, and only ShowBlankLine puts a
        ' value in it.
        Dc = New DataColumn("Trans", GetType(System.Int32))
        dataTable3.Columns.Add(Dc)

        Dc = Nothing
        ' The grid auto-sizes first, and the fixed widths that follow then override the first
        ' columns.
        UltraGrid3.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        With UltraGrid3.DisplayLayout.Bands(0)
            ' These settings address columns by position, so which column they hit depends on the
            ' flags. For example, with AnaCom, AnaCon and AnaPro all off, positions 2, 3 and 4 are
            ' Vacac, Enf and Mat.
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Width = 210
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(1).Width = 60
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(5).Width = 50
            .Columns(6).Width = 50
            .Columns(7).Width = 50
            .Columns(8).Width = 60
            '----------------------
            .Columns("Trans").Hidden = True
            '----------------------
        End With
        '---
        ShowBlankLine()
    End Sub
    '' ----------------------------------
    Private Sub ShowBlankLine()
        Dim v5 As DataRow

        ' The row fills only the columns that exist under the current flags. Writing to a column
        ' name that was not added throws, so these checks must match
        ' SetGridTotNominasEscogidasReg.
        v5 = dataTable3.NewRow()
        v5("Resumen") = ""
        v5("Salar/Sueld") = 0
        If FilesDef.Compdata.AnaCom = True Then
            v5("Comis") = 0
        End If
        If FilesDef.Compdata.AnaCon = True Then
            v5("Conc") = 0
        End If
        If FilesDef.Compdata.AnaPro = True Then
            v5("Prop") = 0
        End If
        v5("Vacac") = 0
        v5("Enf") = 0
        v5("Mat") = 0
        v5("Bono") = 0
        If FilesDef.Compdata.AnaPTr = True Then
            v5("Pago Trib") = 0
        End If
        v5("Tot Pagos") = 0
        v5("Seg Soc") = 0
        v5("Inc Tax") = 0
        v5("Incap") = 0
        v5("SChof") = 0
        If FilesDef.Compdata.AnaDFi = True Then
            v5("Ded Fija") = 0
        End If
        If FilesDef.Compdata.AnaDAd = True Then
            v5("Ded Adic") = 0
        End If
        If FilesDef.Compdata.AnaODe = True Then
            v5("O. Ded") = 0
        End If
        If FilesDef.Compdata.AnaPNr = True Then
            v5("P.No Trib") = 0
        End If
        v5("Tot Neto") = 0
        v5("Trans") = 0
        dataTable3.Rows.Add(v5)
    End Sub
    Private Sub SumSelectedRows()
        'variables iniciales.
        ReDim Vlr(21)
        Variables.i4 = 0
        ' The previous summary row is removed before the new one is built.
        ClearGridSelectActivo()
        Cursor = Cursors.WaitCursor
        ' The flag is raised while the selected rows are being summed.
        Variables.FlagStart = True
        Dim cell As UltraGridCell
        Dim Band As UltraGridBand
        Dim i As Integer
        Dim selRow As UltraGridRow
        Dim seleccionados As Infragistics.Win.UltraWinGrid.Selected
        seleccionados = UltraGrid1.Selected
        ' Every selected row of UltraGrid1 is added into the same totals.
        If seleccionados.Rows.Count > 0 Then
            For Each selRow In seleccionados.Rows
                Variables.i2 = selRow.Index
                ' Cells are read in sequence starting at cell 3. Each read moves the index on, and
                ' a column that is switched off does not, so later columns shift left. For
                ' example, with AnaCom on and AnaCon and AnaPro off, Salar/Sueld comes from cell
                ' 3, Comis from cell 4 and Vacac from cell 5.
                Variables.i6 = 3
                ' If the last row of UltraGrid1 is among the selected rows, the whole sum is
                ' abandoned. The totals gathered so far are thrown away, and only the blank zero
                ' row is shown.
                If Variables.i2 = UltraGrid1.Rows.Count - 1 Then
                    ClearGridSelectActivo()
                    ShowBlankLine()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                Try
                    ' Each cell value is an Object that is converted when it is added to the
                    ' Decimal total. A value that can't be converted raises an exception, which is
                    ' handled in the Catch below.
                    Vlr(1) = Vlr(1) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    If FilesDef.Compdata.AnaCom = True Then
                        Vlr(2) = Vlr(2) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    If FilesDef.Compdata.AnaCon = True Then
                        Vlr(3) = Vlr(3) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    If FilesDef.Compdata.AnaPro = True Then
                        Vlr(4) = Vlr(4) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    Vlr(5) = Vlr(5) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(6) = Vlr(6) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(7) = Vlr(7) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(8) = Vlr(8) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    If FilesDef.Compdata.AnaPTr = True Then
                        Vlr(10) = Vlr(10) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    Vlr(11) = Vlr(11) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(12) = Vlr(12) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(13) = Vlr(13) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(14) = Vlr(14) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    Vlr(15) = Vlr(15) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    If FilesDef.Compdata.AnaDFi = True Then
                        Vlr(16) = Vlr(16) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    If FilesDef.Compdata.AnaDAd = True Then
                        Vlr(17) = Vlr(17) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    If FilesDef.Compdata.AnaODe = True Then
                        Vlr(18) = Vlr(18) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    If FilesDef.Compdata.AnaPNr = True Then
                        Vlr(19) = Vlr(19) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    End If
                    Vlr(20) = Vlr(20) + UltraGrid1.Rows(Variables.i2).Cells(Variables.i6).Value : Variables.i6 = Variables.i6 + 1
                    'Show Registers quantitys
                    Variables.i4 = Variables.i4 + 1 '--Totaliza Registros
                Catch
                    ' On a cell that can't be read, summing stops and focus returns to UltraGrid1.
                    ' No summary row is added, so the summary grid stays empty after the earlier
                    ' clear.
                    UltraGrid1.Focus()
                    Cursor = Cursors.Default
                    Exit Sub
                End Try
            Next
        End If
        seleccionados = Nothing
        ' The summary row is written only when every selected row was added without error.
        ShowSumDataGrid2()
        Variables.FlagStart = False 'Cerrar La Bandera No. 2.
        Cursor = Cursors.Default
    End Sub
    '--------------------------------------------------------------------------------------  
    Private Sub ShowSumDataGrid2()
        '---- Suma Al Total
        Dim v5 As DataRow
        ' A fresh row is built from the totals. Each total is formatted with two decimals, with
        ' digit grouping taken from the regional settings, so 1234.5 shows as "1,234.50" under a
        ' comma-grouping culture.
        v5 = dataTable3.NewRow()
        Variables.i6 = 3
        ' The label shows how many rows were summed. For example, three selected rows give
        ' "Mostrando: 3".
        v5("Resumen") = "Mostrando: " & Variables.i4
        v5("Salar/Sueld") = FormatNumber(Vlr(1), 2)
        Variables.i6 = Variables.i6 + 1
        If FilesDef.Compdata.AnaCom = True Then
            v5("Comis") = FormatNumber(Vlr(2), 2)
            Variables.i6 = Variables.i6 + 1
        End If
        If FilesDef.Compdata.AnaCon = True Then
            v5("Conc") = FormatNumber(Vlr(3), 2)
            Variables.i6 = Variables.i6 + 1
        End If
        If FilesDef.Compdata.AnaPro = True Then
            v5("Prop") = FormatNumber(Vlr(4), 2)
            Variables.i6 = Variables.i6 + 1
        End If
        v5("Vacac") = FormatNumber(Vlr(5), 2)
        v5("Enf") = FormatNumber(Vlr(6), 2)
        v5("Mat") = FormatNumber(Vlr(7), 2)
        ' Slot 8 belongs to Bono. Pago Trib uses slot 10, which matches the slot SumSelectedRows
        ' fills for it.
        v5("Bono") = (FormatNumber(Vlr(8), 2))
        If FilesDef.Compdata.AnaPTr = True Then
            v5("Pago Trib") = FormatNumber(Vlr(10), 2)
        End If
        v5("Tot Pagos") = (FormatNumber(Vlr(11), 2))
        v5("Seg Soc") = (FormatNumber(Vlr(12), 2))
        v5("Inc Tax") = (FormatNumber(Vlr(13), 2))
        v5("Incap") = FormatNumber(Vlr(14), 2)
        v5("SChof") = (FormatNumber(Vlr(15), 2))
        If FilesDef.Compdata.AnaDFi = True Then
            v5("Ded Fija") = FormatNumber(Vlr(16), 2)
        End If
        If FilesDef.Compdata.AnaDAd = True Then
            v5("Ded Adic") = FormatNumber(Vlr(17), 2)
        End If
        If FilesDef.Compdata.AnaODe = True Then
            v5("O. Ded") = FormatNumber(Vlr(18), 2)
        End If
        If FilesDef.Compdata.AnaPNr = True Then
            v5("P.No Trib") = FormatNumber(Vlr(19), 2)
        End If
        ' Trans is not set here, so it stays empty in the totals row.
        v5("Tot Neto") = (FormatNumber(Vlr(20), 2))
        dataTable3.Rows.Add(v5)
        ' The row count is reset so the next run starts again from zero.
        Variables.i4 = 0
    End Sub
    '--------------------------------------------------------------------------------
    Private Sub ClearGridSelectActivo()
        ' Every row of the summary grid is selected and then deleted with no confirmation prompt,
        ' which leaves the grid empty before a new row is added.
        UltraGrid3.Selected.Rows.AddRange(DirectCast(UltraGrid3.Rows.All, UltraGridRow()))
        UltraGrid3.DeleteSelectedRows(False)
    End Sub
    '-------------------------------------------------------------------------------------------------
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        With Me.UltraGrid1
            ' App styling is turned off so the appearance settings below are the ones that take
            ' effect.
            .UseAppStyling = False
            With e.Layout
                .DefaultSelectedBackColor = Color.FromArgb(255, 244, 170)
                .DefaultSelectedForeColor = Color.Black
                With .Override
                    ' Both back colours are the same and the gradient is off, so selected rows and
                    ' cells get one solid highlight colour with black text.
                    .SelectedRowAppearance.BackColor = Color.FromArgb(255, 244, 170)
                    .SelectedRowAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
                    .SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    .SelectedRowAppearance.ForeColor = Color.Black
                    .SelectedCellAppearance.BackColor = Color.FromArgb(255, 244, 170)
                    .SelectedCellAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
                    .SelectedCellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    .SelectedCellAppearance.ForeColor = Color.Black
                End With
            End With
        End With
    End Sub
End Class
