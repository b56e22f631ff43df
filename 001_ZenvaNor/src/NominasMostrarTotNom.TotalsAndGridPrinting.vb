Imports MySqlConnector
Imports System.Text.Encoding
Imports System.Drawing.Printing
Imports System.Drawing.Color

Partial Public Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one pay-date row from ib and valCal1..valcal13, so ProcessBuscarNominas must run for
    ''' that date first; it also adds the values into the TT running sums that ShowTotales prints
    ''' after the last date.
    ''' </summary>
    Private Sub ShowALine()
        Dim newRow As DataRow

        newRow = dataTable.NewRow

        newRow.Item("Fecha Nómina") = ib
        ' FormatNumber stores text rounded to two decimals with grouping, e.g. 1234.5 becomes
        ' "1,234.50" under a US culture, so the cells hold strings rather than numbers.
        newRow.Item("Total Pagos") = FormatNumber(valCal1, 2)
        newRow.Item("S.Soc") = FormatNumber(valCal2, 2)
        newRow.Item("Inc Tx") = FormatNumber(valCal3, 2)
        newRow.Item("Incap") = FormatNumber(valCal4, 2)
        newRow.Item("SChof") = FormatNumber(valCal5, 2)
        newRow.Item("Ded Adic") = FormatNumber(valCal6, 2)
        newRow.Item("Ded Fija") = FormatNumber(valCal7, 2)
        newRow.Item("Fondo Ret") = FormatNumber(valCal8, 2)
        newRow.Item("Plan Cual") = FormatNumber(valCal9, 2)
        newRow.Item("Otras Ded") = FormatNumber(valCal10, 2)
        newRow.Item("+Pago No Trib") = FormatNumber(valcal11, 2)
        newRow.Item("+Gast Reemb") = FormatNumber(valcal12, 2)
        newRow.Item("Total Neto") = FormatNumber(valcal13, 2)

        dataTable.Rows.Add(newRow)

        ' The running sums add the unrounded decimals, so the "Totales" row can differ by a cent
        ' from adding the displayed two-decimal cells.
        TTPagos = TTPagos + valCal1
        TTSegSocR = TTSegSocR + valCal2
        TTIncTax = TTIncTax + valCal3
        TTIncapR = TTIncapR + valCal4
        TTSChofR = TTSChofR + valCal5
        TTAdici1 = TTAdici1 + valCal6
        TTDedFi1 = TTDedFi1 + valCal7
        TTFondoRetiro = TTFondoRetiro + valCal8
        TTPlanCua = TTPlanCua + valCal9
        TTDes = TTDes + valCal10
        TTPagNoT1 = TTPagNoT1 + valcal11
        TTGastoRem = TTGastoRem + valcal12
        TTNeto = TTNeto + valcal13
    End Sub

    ''' <summary>
    ''' Writes the grand-total row labelled "Totales" from the TT sums; nothing here zeroes those
    ''' sums, so a second listing adds onto the first unless they are cleared beforehand.
    ''' </summary>
    Private Sub ShowTotales()
        Dim newRow As DataRow

        newRow = dataTable.NewRow

        newRow.Item("Fecha Nómina") = "Totales"
        newRow.Item("Total Pagos") = FormatNumber(TTPagos, 2)
        newRow.Item("S.Soc") = FormatNumber(TTSegSocR, 2)
        newRow.Item("Inc Tx") = FormatNumber(TTIncTax, 2)
        newRow.Item("Incap") = FormatNumber(TTIncapR, 2)
        newRow.Item("SChof") = FormatNumber(TTSChofR, 2)
        newRow.Item("Ded Adic") = FormatNumber(TTAdici1, 2)
        newRow.Item("Ded Fija") = FormatNumber(TTDedFi1, 2)
        newRow.Item("Fondo Ret") = FormatNumber(TTFondoRetiro, 2)
        newRow.Item("Plan Cual") = FormatNumber(TTPlanCua, 2)
        newRow.Item("Otras Ded") = FormatNumber(TTDes, 2)
        newRow.Item("+Pago No Trib") = FormatNumber(TTPagNoT1, 2)
        newRow.Item("+Gast Reemb") = FormatNumber(TTGastoRem, 2)
        newRow.Item("Total Neto") = FormatNumber(TTNeto, 2)

        dataTable.Rows.Add(newRow)
    End Sub

    ''' <summary>
    ''' Loads the sums for the single pay date in Fech1 into valCal1..valcal13; zeroing them first
    ''' keeps the previous date's figures out if the query fails before anything is read.
    ''' </summary>
    Private Sub ProcessBuscarNominas()
        valCal1 = 0 : valCal2 = 0 : valCal3 = 0 : valCal4 = 0 : valCal5 = 0
        valCal6 = 0 : valCal7 = 0 : valCal8 = 0 : valCal9 = 0 : valCal10 = 0
        valcal11 = 0 : valcal12 = 0 : valcal13 = 0
        Dim conn As MySqlConnection = Nothing
        Try
            ' COALESCE inside each SUM makes a null column count as zero instead of voiding that
            ' row's whole expression; with no matching rows every SUM is NULL, which the IsDBNull
            ' checks below handle.
            sql = "SELECT SUM(COALESCE(TotalPagos,0)) As TotalPagos, " _
                & "SUM(COALESCE(DedSegSoc,0) + COALESCE(DedMedicare,0)) As TSegSoc, " _
                & "SUM(COALESCE(DedIncTax,0)) As TInTx, " _
                & "SUM(COALESCE(DedIncapac,0)) As TIncap, " _
                & "SUM(COALESCE(DedSegChof,0)) As TSChof, " _
                & "SUM(COALESCE(DedAdic1,0) + COALESCE(DedAdic2,0) + COALESCE(DedAdic3,0) + " _
                & "COALESCE(Prestamo1,0) + COALESCE(Prestamo2,0)) AS TDA1, " _
                & "SUM(COALESCE(DedFija1,0) + COALESCE(DedFija2,0) + COALESCE(DedFija3,0)) AS TDF1, " _
                & "SUM(COALESCE(FondoRetiro,0)) As TFondo, " _
                & "SUM(COALESCE(DPlanCual1,0) + COALESCE(DPlanCual2,0)) AS TPC1, " _
                & "SUM(COALESCE(DPlanNoCua,0) + COALESCE(AhorraDupDin,0) + COALESCE(CubSaludPat,0) + " _
                & "COALESCE(Donativos,0)) As TOtros, " _
                & "SUM(COALESCE(PagoNoTrib1,0) + COALESCE(PagoNoTrib2,0)) As TPNT, " _
                & "SUM(COALESCE(GastosReemb,0)) As TGRem, " _
                & "SUM(COALESCE(TotalNeto,0)) As TNeto " _
                & "FROM Nominas WHERE FechaNM=@FechaNM"
            ' A fresh connection is created per pay date and closed after its single read.
            conn = New MySqlConnection(ConnString)
            Dim MYcmd As MySqlCommand = conn.CreateCommand
            MYcmd.CommandText = sql
            ' The date is sent as a string parameter, so its text form must match how FechaNM
            ' compares in the Nominas table.
            MYcmd.Parameters.AddWithValue("@FechaNM", Fech1)
            conn.Open()
            rd = MYcmd.ExecuteReader()
            ' An aggregate query with no GROUP BY always returns exactly one row, so the result of
            ' Read is not checked.
            rd.Read()
            ' Each field stays 0 when its SUM is NULL, i.e. when no payroll rows exist for the
            ' date.
            If Not IsDBNull(rd("TotalPagos")) Then valCal1 = Val(rd("TotalPagos"))
            If Not IsDBNull(rd("TSegSoc")) Then valCal2 = Val(rd("TSegSoc"))
            If Not IsDBNull(rd("TInTx")) Then valCal3 = Val(rd("TInTx"))
            If Not IsDBNull(rd("TIncap")) Then valCal4 = Val(rd("TIncap"))
            If Not IsDBNull(rd("TSChof")) Then valCal5 = Val(rd("TSChof"))
            If Not IsDBNull(rd("TDA1")) Then valCal6 = Val(rd("TDA1"))
            If Not IsDBNull(rd("TDF1")) Then valCal7 = Val(rd("TDF1"))
            If Not IsDBNull(rd("TFondo")) Then valCal8 = Val(rd("TFondo"))
            If Not IsDBNull(rd("TPC1")) Then valCal9 = Val(rd("TPC1"))
            If Not IsDBNull(rd("TOtros")) Then valCal10 = Val(rd("TOtros"))
            If Not IsDBNull(rd("TPNT")) Then valcal11 = Val(rd("TPNT"))
            If Not IsDBNull(rd("TGRem")) Then valcal12 = Val(rd("TGRem"))
            ' Net pay is recomputed from the other sums: pays 1000 plus non-taxable 50 plus
            ' reimbursements 20, minus deductions totalling 300, gives 770.
            valcal13 = valCal1 + valcal11 + valcal12 - (valCal2 + valCal3 + valCal4 _
                                                        + valCal5 + valCal6 + valCal7 _
                                                   + valCal8 + valCal9 + valCal10)
            rd.Close()
            conn.Close()

        Catch ex As Exception
            ' On any failure the message is shown and answer is set to 255; fields already read
            ' keep their values.
            If conn IsNot Nothing Then conn.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Taking focus on hover lets keyboard and mouse-wheel input reach the grid without a click
    ''' first.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnter(sender As Object, e As EventArgs) Handles UltraGrid1.MouseEnter
        UltraGrid1.Focus()
    End Sub
    Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
        ' Preview setup: landscape with margins in hundredths of an inch, the dialog sized to the
        ' screen's working area, and a slightly reduced zoom.
        e.PrintPreviewSettings.Zoom = 0.92

        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.PrintPreviewSettings
            .DialogLeft = SystemInformation.WorkingArea.X
            .DialogTop = SystemInformation.WorkingArea.Y
            .DialogWidth = SystemInformation.WorkingArea.Width
            .DialogHeight = SystemInformation.WorkingArea.Height
        End With

        With e.DefaultLogicalPageLayoutInfo
            ' FitWidthToPages = 1 scales the columns so every column fits across one page width.
            .FitWidthToPages = 1
            ' valor supplies both the centred page heading and the document name.
            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' UltraGrid replaces the "<#>" token with the current page number.
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent

            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With
        e.PrintDocument.DocumentName = valor
    End Sub

    ''' <summary>
    ''' Direct-print setup mirrors the preview but uses a 25 top margin, a bordered header and an
    ''' italic footer.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint
        e.PrintDocument.DocumentName = valor

        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 25
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With

        ' When answer is 112 the printout uses a blue header and alternating row colours; any
        ' other value prints black on white.
        If answer <> 112 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        End If
    End Sub

    ''' <summary>
    ''' Has the EventHandler signature so it can be attached to a control event; the reset itself is
    ''' done by ResetButtonsAndExtras.
    ''' </summary>
    Private Sub ResetGrid(sender As Object, e As EventArgs)
        ResetButtonsAndExtras()
    End Sub

    Private Sub ClearGridSelectActivo()
        ' Selects every row of UltraGrid2 and deletes them; passing False suppresses the delete
        ' confirmation prompt.
        UltraGrid2.Selected.Rows.AddRange(UltraGrid2.Rows.All)
        UltraGrid2.DeleteSelectedRows(False)
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        ' Stopping first makes the timer one-shot, so each click produces exactly one sum.
        Timer.Stop()
        SumSelectedRows()
    End Sub

    Private Sub UltraGrid1_Click(sender As Object, e As EventArgs) Handles UltraGrid1.Click
        ' The sum is deferred to the next timer tick so the selection change from this click has
        ' been applied before the rows are read.
        Timer.Start()
    End Sub

    Private Sub SumSelectedRows()
        ' ReDim recreates Vlr with all sums at zero for this pass.
        ReDim Vlr(13)
        ' UltraGrid2 is emptied before the new sum is shown.
        ClearGridSelectActivo()
        Me.Cursor = Cursors.WaitCursor
        FlagStart = True
        With UltraGrid1.Selected
            If .Rows.Count > 0 Then
                ' If the "Totales" row is selected, its figures are added as well, like any other
                ' row.
                For Each currentRow As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                    ' The selected row's index is used to read the same row from UltraGrid1.Rows.
                    i2 = currentRow.Index
                    Try
                        ' The cells hold formatted text, which += converts back to Decimal under
                        ' the current culture; e.g. selecting rows with "1,000.00" and "500.00" in
                        ' Total Pagos gives Vlr(1) = 1500.
                        Vlr(1) += UltraGrid1.Rows(i2).Cells(1).Value
                        Vlr(2) += UltraGrid1.Rows(i2).Cells(2).Value
                        Vlr(3) += UltraGrid1.Rows(i2).Cells(3).Value
                        Vlr(4) += UltraGrid1.Rows(i2).Cells(4).Value
                        Vlr(5) += UltraGrid1.Rows(i2).Cells(5).Value
                        Vlr(6) += UltraGrid1.Rows(i2).Cells(6).Value
                        Vlr(7) += UltraGrid1.Rows(i2).Cells(7).Value
                        Vlr(8) += UltraGrid1.Rows(i2).Cells(8).Value
                        Vlr(9) += UltraGrid1.Rows(i2).Cells(9).Value
                        Vlr(10) += UltraGrid1.Rows(i2).Cells(10).Value
                        Vlr(11) += UltraGrid1.Rows(i2).Cells(11).Value
                        Vlr(12) += UltraGrid1.Rows(i2).Cells(12).Value
                        Vlr(13) += UltraGrid1.Rows(i2).Cells(13).Value

                        ' Counts the rows added into Vlr.
                        i4 += 1
                    Catch
                        ' If any cell fails to convert, the method returns at once, skips
                        ' ShowSumDataGrid2, and leaves UltraGrid2 empty.
                        UltraGrid1.Focus()
                        Exit Sub
                    End Try
                Next
            End If
        End With
        ' Runs only after every selected row has been added into Vlr.
        ShowSumDataGrid2()
        ' FlagStart is True only while the selected rows are being summed.
        FlagStart = False
        Me.Cursor = Cursors.Default
    End Sub

End Class
