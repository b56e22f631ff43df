Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports Db = EldeNex.DatabaseRoutines
Imports nsoftware.InQB

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes one grid column at index ts from the form-level running totals. For ts 1 to 8 it also
    ''' sets that column's header caption from valor6. Rows 0 to 41 are filled in a fixed order, so
    ''' the grid must already have at least 42 rows and a cell at index ts.
    ''' </summary>
    Private Sub ShowContMensTodos()
        Dim ugb0 As UltraGridBand = Me.ug1.DisplayLayout.Bands(0)
        ' ts selects the header by position: 1 is TOTALA and 8 is TOTALH, so ts = 3 relabels
        ' TOTALC. Any other ts leaves all headers as they were, but the cells below are still
        ' written.
        If ts = 1 Then
            ugb0.Columns("TOTALA").Header.Caption = valor6
            ' The codes "&SNP", "&SNC" and "&SNE" never appear as headers; each one is shown as
            ' "Sin Nombre".
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALA").Header.Caption = "Sin Nombre"
        End If
        If ts = 2 Then
            ugb0.Columns("TOTALB").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALB").Header.Caption = "Sin Nombre"
        End If
        If ts = 3 Then
            ugb0.Columns("TOTALC").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALC").Header.Caption = "Sin Nombre"
        End If
        If ts = 4 Then
            ugb0.Columns("TOTALD").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALD").Header.Caption = "Sin Nombre"
        End If
        If ts = 5 Then
            ugb0.Columns("TOTALE").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALE").Header.Caption = "Sin Nombre"
        End If
        If ts = 6 Then
            ugb0.Columns("TOTALF").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALF").Header.Caption = "Sin Nombre"
        End If
        If ts = 7 Then
            ugb0.Columns("TOTALG").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALG").Header.Caption = "Sin Nombre"
        End If
        If ts = 8 Then
            ugb0.Columns("TOTALH").Header.Caption = valor6
            If valor6 = "&SNP" Or valor6 = "&SNC" Or valor6 = "&SNE" Then ugb0.Columns("TOTALH").Header.Caption = "Sin Nombre"
        End If
        ugb0 = Nothing
        With Me.ug1
            ' Row 0 gets Temp as it is. Every later row is formatted to two decimals with a
            ' leading digit, so 0.5 shows as "0.50".
            .Rows(0).Cells(ts).Value = Temp
            .Rows(1).Cells(ts).Value = FormatNumber(TPagos, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(2).Cells(ts).Value = FormatNumber(TsSS, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(3).Cells(ts).Value = FormatNumber(TsSA, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(4).Cells(ts).Value = FormatNumber(TDmr, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(5).Cells(ts).Value = FormatNumber(TDma, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(6).Cells(ts).Value = FormatNumber(TotSujMr2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(7).Cells(ts).Value = FormatNumber(TotSujMa2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(8).Cells(ts).Value = FormatNumber(TDes, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(9).Cells(ts).Value = FormatNumber(TsIcp, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(10).Cells(ts).Value = FormatNumber(TSegSocR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(11).Cells(ts).Value = FormatNumber(TSegSocA, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(12).Cells(ts).Value = FormatNumber(TMedicaR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(13).Cells(ts).Value = FormatNumber(TMedicaA, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(14).Cells(ts).Value = FormatNumber(TMedReR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(15).Cells(ts).Value = FormatNumber(TMedReA, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' valcal is a scratch total that is reused several times in this method. Here it sums
            ' the three R totals for row 16, then the three A totals for row 17.
            valcal = TSegSocR + TMedicaR + TMedReR
            .Rows(16).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            valcal = TSegSocA + TMedicaA + TMedReA
            .Rows(17).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' Rows 18 and 19 split c1 to c6 by position: odd-numbered fields go to row 18 and
            ' even-numbered fields to row 19.
            .Rows(18).Cells(ts).Value = FormatNumber(c1 + c3 + c5, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(19).Cells(ts).Value = FormatNumber(c2 + c4 + c6, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(20).Cells(ts).Value = FormatNumber(TIncTax, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(21).Cells(ts).Value = FormatNumber(TIncapR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(22).Cells(ts).Value = FormatNumber(TIncapP, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(23).Cells(ts).Value = FormatNumber(TSChofR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(24).Cells(ts).Value = FormatNumber(TSChofP, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(25).Cells(ts).Value = FormatNumber(TDesFed, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(26).Cells(ts).Value = FormatNumber(TAdici1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(27).Cells(ts).Value = FormatNumber(TAdici2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(28).Cells(ts).Value = FormatNumber(TAdici3, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(29).Cells(ts).Value = FormatNumber(TAdici4, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(30).Cells(ts).Value = FormatNumber(TAdici5, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(31).Cells(ts).Value = FormatNumber(TDedFi1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(32).Cells(ts).Value = FormatNumber(TDedFi2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(33).Cells(ts).Value = FormatNumber(TDedFi3, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(34).Cells(ts).Value = FormatNumber(TFonReT, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' Row 35 shows TDPlaC1 and TDPlaC2 as a single sum, but the net formula below
            ' subtracts them one at a time because valcal is overwritten next.
            valcal = TDPlaC1 + TDPlaC2
            .Rows(35).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(36).Cells(ts).Value = FormatNumber(TPlNoCT, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' valcal must still hold this row 37 sum when TNetoNom is computed, because the
            ' formula subtracts valcal as its last term.
            valcal = TAhoDupT + TCubSalT + TDonatiT
            .Rows(37).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' The net is payments minus valCal5, which is set outside this method, and minus the
            ' listed deductions. For example, TPagos 1000, valCal5 100, TIncTax 50 and all else 0
            ' give 850. TIncapP, TSChofP and TDesFed are shown in rows 22, 24 and 25 but are not
            ' part of this subtraction.
            TNetoNom = TPagos - (valCal5 +
                             TIncTax + TIncapR + TSChofR + TAdici1 + TAdici2 + TAdici3 + TAdici4 + TAdici5 + TDedFi1 +
                             TDedFi2 + TDedFi3 + TFonReT + TDPlaC1 + TDPlaC2 + TPlNoCT + valcal
                                )
            .Rows(38).Cells(ts).Value = FormatNumber(TNetoNom, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(39).Cells(ts).Value = FormatNumber(TPagNoT1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(40).Cells(ts).Value = FormatNumber(TPagNoT2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' The final net adds the two amounts from rows 39 and 40 to the payroll net. For
            ' example, 850 + 20 + 0 gives 870 in row 41.
            TNeto = TNetoNom + TPagNoT1 + TPagNoT2
            .Rows(41).Cells(ts).Value = FormatNumber(TNeto, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        End With
    End Sub
    ''' <summary>
    ''' Sets the header of column i9 to b. The replacement is done on the shared field b itself, so
    ''' later code reading b sees "Sin Nombre". Here only "&amp;SNP" and "&amp;SNC" are replaced.
    ''' </summary>
    Private Sub FillHeaderRowPorDep()
        Dim ugb0 As UltraGridBand = Me.ug1.DisplayLayout.Bands(0)
        If b = "&SNP" Then b = "Sin Nombre"
        If b = "&SNC" Then b = "Sin Nombre"
        ugb0.Columns(i9).Header.Caption = b
        ugb0 = Nothing
    End Sub
    ''' <summary>
    ''' Clears Flg and shows both paging arrows and their labels, so the user can move through the
    ''' next or previous group of columns. Focus goes back to the grid.
    ''' </summary>
    Private Sub HoldForNext()
        Flg = False
        FlechaLeft.Visible = True
        lbFlechaLeft.Visible = True
        FlechaRight.Visible = True
        lbFlechaRight.Visible = True
        Me.ug1.Focus()
    End Sub

    Private Sub ListBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.Click
        ' qd takes ListBox2's selected index, which is -1 when no item is selected.
        qd = CShort(ListBox2.SelectedIndex)
    End Sub
    ''' <summary>
    ''' All twelve start-month radio buttons share this handler, and the work is done in TomarMesComienzo.
    ''' </summary>
    Private Sub GetMesComienzo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbC1.Click, rbC2.Click, rbC3.Click, rbC4.Click, rbC5.Click, rbC6.Click, rbC7.Click, rbC8.Click, rbC9.Click, rbC10.Click, rbC11.Click, rbC12.Click
        TomarMesComienzo()
    End Sub

    ''' <summary>
    ''' Sets MC (1 to 12) and the Spanish month name in valor4 from whichever start button is
    ''' checked. If none is checked, both keep their previous values.
    ''' </summary>
    Private Sub TomarMesComienzo()
        If Me.rbC1.Checked Then
            MC = 1
            valor4 = "Enero"
        End If
        If Me.rbC2.Checked Then
            MC = 2
            valor4 = "Febrero"
        End If
        If Me.rbC3.Checked Then
            MC = 3
            valor4 = "Marzo"
        End If
        If Me.rbC4.Checked Then
            MC = 4
            valor4 = "Abril"
        End If
        If Me.rbC5.Checked Then
            MC = 5
            valor4 = "Mayo"
        End If
        If Me.rbC6.Checked Then
            MC = 6
            valor4 = "Junio"
        End If
        If Me.rbC7.Checked Then
            MC = 7
            valor4 = "Julio"
        End If
        If Me.rbC8.Checked Then
            MC = 8
            valor4 = "Agosto"
        End If
        If Me.rbC9.Checked Then
            MC = 9
            valor4 = "Septiembre"
        End If
        If Me.rbC10.Checked Then
            MC = 10
            valor4 = "Octubre"
        End If
        If Me.rbC11.Checked Then
            MC = 11
            valor4 = "Noviembre"
        End If
        If Me.rbC12.Checked Then
            MC = 12
            valor4 = "Diciembre"
        End If
        ' The end month is defaulted to the start month only while MT is 0. Once MT is set, later
        ' start choices leave it alone, so picking start 5 and then start 9 keeps MT at 5.
        If MT = 0 Then
            If MC = 1 Then
                MT = 1
                ' Setting Checked in code does not raise the Click event, so GetMesTermina does
                ' not run and valor5 is not updated by this default.
                Me.rbT1.Checked = True
            End If
            If MC = 2 Then
                MT = 2
                Me.rbT2.Checked = True
            End If
            If MC = 3 Then
                MT = 3
                Me.rbT3.Checked = True
            End If
            If MC = 4 Then
                MT = 4
                Me.rbT4.Checked = True
            End If
            If MC = 5 Then
                MT = 5
                Me.rbT5.Checked = True
            End If
            If MC = 6 Then
                MT = 6
                Me.rbT6.Checked = True
            End If
            If MC = 7 Then
                MT = 7
                Me.rbT7.Checked = True
            End If
            If MC = 8 Then
                MT = 8
                Me.rbT8.Checked = True
            End If
            If MC = 9 Then
                MT = 9
                Me.rbT9.Checked = True
            End If
            If MC = 10 Then
                MT = 10
                Me.rbT10.Checked = True
            End If
            If MC = 11 Then
                MT = 11
                Me.rbT11.Checked = True
            End If
            If MC = 12 Then
                MT = 12
                Me.rbT12.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared Click handler for the twelve end-month buttons. It sets MT and the month name in
    ''' valor5. If no button is checked, both keep their old values.
    ''' </summary>
    Private Sub GetMesTermina(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbT1.Click, rbT2.Click, rbT3.Click, rbT4.Click, rbT5.Click, rbT6.Click, rbT7.Click, rbT8.Click, rbT9.Click, rbT10.Click, rbT11.Click, rbT12.Click
        If Me.rbT1.Checked Then
            MT = 1
            valor5 = "Enero"
        End If
        If Me.rbT2.Checked Then
            MT = 2
            valor5 = "Febrero"
        End If
        If Me.rbT3.Checked Then
            MT = 3
            valor5 = "Marzo"
        End If
        If Me.rbT4.Checked Then
            MT = 4
            valor5 = "Abril"
        End If
        If Me.rbT5.Checked Then
            MT = 5
            valor5 = "Mayo"
        End If
        If Me.rbT6.Checked Then
            MT = 6
            valor5 = "Junio"
        End If
        If Me.rbT7.Checked Then
            MT = 7
            valor5 = "Julio"
        End If
        If Me.rbT8.Checked Then
            MT = 8
            valor5 = "Agosto"
        End If
        If Me.rbT9.Checked Then
            MT = 9
            valor5 = "Septiembre"
        End If
        If Me.rbT10.Checked Then
            MT = 10
            valor5 = "Octubre"
        End If
        If Me.rbT11.Checked Then
            MT = 11
            valor5 = "Noviembre"
        End If
        If Me.rbT12.Checked Then
            MT = 12
            valor5 = "Diciembre"
        End If
    End Sub

    ''' <summary>
    ''' Builds the adjustment view in two parts. First it makes one column per month from MC to MT,
    ''' starting at ts = 1. Then it adds a final Total column that covers the whole range. Each
    ''' column runs a query and GetTotalesFlat, and is drawn only when it has payments.
    ''' </summary>
    Private Sub ProcesarAjusteNomina()
        Me.UseWaitCursor = True
        ' This overwrites the end-month name in valor5 with the period caption that lbPeriodo
        ' shows at the end.
        valor5 = "Mostrando ajuste de Nómina para el año " & AnoInUse
        If MT < MC Then
            valor6 = AnoInUse + 1
        Else
            valor6 = AnoInUse
        End If
        ' The old data source and layouts are cleared before the adjustment headings are rebuilt,
        ' so columns from an earlier view do not carry over.
        Me.ug1.DataSource = ""
        Me.ug1.ResetLayouts()
        ShowHeadingForAjusteNomina()
        ts = 1
        i2 = 0
        ' valor6 is set to "&TOTAL" before the monthly columns are filled.
        valor6 = "&TOTAL"
        ' If MT is less than MC, the period runs into the next year: i goes on past 12, and i = 13
        ' is January of AnoInUse + 1. MC = 11 and MT = 2 give November to February.
        For i As Integer = MC To MT + If(MT < MC, 12, 0)
            Dim Mes As Integer = (i - 1) Mod 12 + 1
            Dim Ano As Integer = AnoInUse + (i - 1) \ 12
            valor15 = CambiarNumericoAMes(CByte(Mes), False)
            ' The dates are built as year, two-digit month and day text. For Mes = 2, fd1 ends in
            ' "0201". fd2 ends in "0228", or in "0229" in a leap year.
            Dim fd1 As String = Ano & Mes.ToString("00") & "01"
            Dim fd2 As String = Ano & Mes.ToString("00") & Date.DaysInMonth(Ano, Mes).ToString("00")
            FechaEnUso = fd1
            sql = SqlTotalesNominas(fd1, fd2, True)
            GetTotalesFlat()
            ' GetTotalesFlat returns 255 in answer to stop the report. The flag is reset for the
            ' next run, the grid is hidden and the method returns without binding.
            If answer = 255 Then
                answer = 0
                Me.ug1.Visible = False
                Me.UseWaitCursor = False
                Exit Sub
            End If
            ' Months with no payments are skipped but still use a column index, because ts is
            ' increased below in every case. This keeps each month in its own column.
            If TPagos > 0 Then
                CalTotContriMensualesCM()
                ShowAjusteMensual()
            End If
            ts += 1
            ' i2 keeps the last month number that the loop went through.
            i2 = Mes
        Next
        valor15 = "Total"
        ' The Total column queries one range, from the first day of MC to the last day of MT (of
        ' the next year when MT is less than MC), instead of adding up the monthly columns.
        Dim fd10 As String = AnoInUse & MC.ToString("00") & "01"
        Dim AnoFin As Integer = AnoInUse + If(MT < MC, 1, 0)
        Dim fd22 As String = AnoFin & MT.ToString("00") & Date.DaysInMonth(AnoFin, MT).ToString("00")
        FechaEnUso = fd10
        sql = SqlTotalesNominas(fd10, fd22, True)
        GetTotalesFlat()
        If answer = 255 Then
            answer = 0
            Me.ug1.Visible = False
            Me.UseWaitCursor = False
            Exit Sub
        End If
        If TPagos > 0 Then
            CalTotContriMensualesCM()
            ShowAjusteMensual()
        End If
        ts += 1
        ' The grid is bound to dataTable only after every column has been computed.
        Me.ug1.DataSource = dataTable
        Me.ug1.DataBind()
        Panel1.Visible = False
        Me.lbPeriodo.Text = valor5
        Me.lbPeriodo.Visible = True
        Me.ub05.Visible = True
        Me.ub06.Visible = True
        Me.ug1.Refresh()
        Me.ug1.Focus()
        Me.UseWaitCursor = False
    End Sub

    Private Sub FlechaLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlechaLeft.Click
        ' Paging left moves ic back by 8, and the value cannot go below 0. For example, ic = 3
        ' becomes -5 and is then set to 0.
        ic -= 8
        If ic < 0 Then ic = 0
        ' ts is reset to 0 and the grid is cleared before ProcessByClasification rebuilds the
        ' columns for the new position.
        ts = 0
        Flg = False
        CleanDataOfGrid()
        ProcessByClasification()
    End Sub

    Private Sub FlechaRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlechaRight.Click
        ts = 0
        ' Paging right moves ic forward by only 1, and then rebuilds the grid in the same way as
        ' the left arrow.
        ic += 1
        Flg = False
        CleanDataOfGrid()
        ProcessByClasification()
    End Sub

End Class
