Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the SQL, loads the payroll totals, derives the employer amounts and fills the next
    ''' grid column with 42 rows. CalTotContriMensualesCM must run after GetTotalesFlat, because
    ''' rows 18, 19, 22, 24 and 25 show the values it derives from the loaded totals.
    ''' </summary>
    Private Sub ProcesarTotPorDepPryCat()
        sql = SqlTotalesNominas(valor8, valor9, True)
        GetTotalesFlat()
        CalTotContriMensualesCM()
        ts = ts + 1
        With ug1
            .DisplayLayout.Bands(0).Columns(ts).Header.Caption = "Total"
            .Rows(0).Cells(ts).Value = Temp
            .Rows(1).Cells(ts).Value = FormatNumber(TPagos, 2, TriState.True)
            '*******************************************************************
            .Rows(2).Cells(ts).Value = FormatNumber(TsSS, 2, TriState.True)
            .Rows(3).Cells(ts).Value = FormatNumber(TsSA, 2, TriState.True)
            .Rows(4).Cells(ts).Value = FormatNumber(TDmr, 2, TriState.True)
            .Rows(5).Cells(ts).Value = FormatNumber(TDma, 2, TriState.True)
            .Rows(6).Cells(ts).Value = FormatNumber(TotSujMr2, 2, TriState.True)
            .Rows(7).Cells(ts).Value = FormatNumber(TotSujMa2, 2, TriState.True)
            '***************************************************************************
            .Rows(8).Cells(ts).Value = FormatNumber(TDes, 2, TriState.True)
            .Rows(9).Cells(ts).Value = FormatNumber(TsIcp, 2, TriState.True)
            .Rows(10).Cells(ts).Value = FormatNumber(TSegSocR, 2, TriState.True)
            .Rows(11).Cells(ts).Value = FormatNumber(TSegSocA, 2, TriState.True)
            .Rows(12).Cells(ts).Value = FormatNumber(TMedicaR, 2, TriState.True)
            .Rows(13).Cells(ts).Value = FormatNumber(TMedicaA, 2, TriState.True)
            .Rows(14).Cells(ts).Value = FormatNumber(TMedReR, 2, TriState.True)
            .Rows(15).Cells(ts).Value = FormatNumber(TMedReA, 2, TriState.True)

            ' Row 16 sums the TSegSocR, TMedicaR and TMedReR rows (10, 12 and 14); row 17 sums the
            ' A rows (11, 13 and 15).
            valcal = TSegSocR + TMedicaR + TMedReR
            .Rows(16).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True)

            valcal = TSegSocA + TMedicaA + TMedReA
            .Rows(17).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True)      'Contri del Patron
            ' Row 18 adds the amounts derived from TsSS, TDmr and TotSujMr2, and row 19 those from
            ' TsSA, TDma and TotSujMa2.
            .Rows(18).Cells(ts).Value = FormatNumber(c1 + c3 + c5, 2, TriState.True)
            .Rows(19).Cells(ts).Value = FormatNumber(c2 + c4 + c6, 2, TriState.True)
            .Rows(20).Cells(ts).Value = FormatNumber(TIncTax, 2, TriState.True)
            .Rows(21).Cells(ts).Value = FormatNumber(TIncapR, 2, TriState.True)
            .Rows(22).Cells(ts).Value = FormatNumber(TIncapP, 2, TriState.True)
            .Rows(23).Cells(ts).Value = FormatNumber(TSChofR, 2, TriState.True)
            .Rows(24).Cells(ts).Value = FormatNumber(TSChofP, 2, TriState.True)
            .Rows(25).Cells(ts).Value = FormatNumber(TDesFed, 2, TriState.True)
            .Rows(26).Cells(ts).Value = FormatNumber(TAdici1, 2, TriState.True)
            .Rows(27).Cells(ts).Value = FormatNumber(TAdici2, 2, TriState.True)
            .Rows(28).Cells(ts).Value = FormatNumber(TAdici3, 2, TriState.True)
            .Rows(29).Cells(ts).Value = FormatNumber(TAdici4, 2, TriState.True)
            .Rows(30).Cells(ts).Value = FormatNumber(TAdici5, 2, TriState.True)
            .Rows(31).Cells(ts).Value = FormatNumber(TDedFi1, 2, TriState.True)
            .Rows(32).Cells(ts).Value = FormatNumber(TDedFi2, 2, TriState.True)
            .Rows(33).Cells(ts).Value = FormatNumber(TDedFi3, 2, TriState.True)
            .Rows(34).Cells(ts).Value = FormatNumber(TFonReT, 2, TriState.True)

            valcal = TDPlaC1 + TDPlaC2
            .Rows(35).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True)

            .Rows(36).Cells(ts).Value = FormatNumber(TPlNoCT, 2, TriState.True)

            ' valcal still holds this row-37 sum when the net is computed below, so this line must
            ' stay before the TNetoNom line.
            valcal = (TAhoDupT + TCubSalT + TDonatiT)
            .Rows(37).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True)

            ' The net is pay less all listed deductions: with TPagos 1000 and deductions of 250 it
            ' is 750. Adding TPagNoT1 and TPagNoT2 of 30 and 20 then gives TNeto 800.
            TNetoNom = (TPagos - (valCal5 + TIncTax + TIncapR + TSChofR + TAdici1 + TAdici2 + TAdici3 +
                TAdici4 + TAdici5 + TDedFi1 + TDedFi2 + TDedFi3 + TFonReT + TDPlaC1 + TDPlaC2 + TPlNoCT + valcal))
            .Rows(38).Cells(ts).Value = FormatNumber(TNetoNom, 2, TriState.True)

            .Rows(39).Cells(ts).Value = FormatNumber(TPagNoT1, 2, TriState.True)
            .Rows(40).Cells(ts).Value = FormatNumber(TPagNoT2, 2, TriState.True)

            TNeto = TNetoNom + TPagNoT1 + TPagNoT2
            .Rows(41).Cells(ts).Value = FormatNumber(TNeto, 2, TriState.True)
            '*******************************************************************
        End With
    End Sub

    ''' <summary>
    ''' Derives the employer amounts from the loaded totals and leaves them in shared fields that
    ''' ProcesarTotPorDepPryCat writes to the grid.
    ''' </summary>
    Public Sub CalTotContriMensualesCM()

        ' Keep f assigned and ReadPorcientosSegunFecha called before the rate fields pSSoPat,
        ' pMedPat, pIncPat and pSchEmp are used below.
        f = FechaEnUso

        ReadPorcientosSegunFecha()

        ' Each product is rounded to cents on its own, using Math.Round's default
        ' round-half-to-even, so 0.125 becomes 0.12. With TotSujMr2 of 1000, c5 is 9.00.
        c1 = TsSS * pSSoPat
        c1 = Math.Round(c1, 2)
        c2 = TsSA * pSSoPat
        c2 = Math.Round(c2, 2)
        c3 = TDmr * pMedPat
        c3 = Math.Round(c3, 2)
        c4 = TDma * pMedPat
        c4 = Math.Round(c4, 2)
        c5 = TotSujMr2 * 0.009
        c5 = Math.Round(c5, 2)
        c6 = TotSujMa2 * 0.009
        c6 = Math.Round(c6, 2)

        ss1 = ss1 + c1
        ss2 = ss2 + c2
        ss3 = ss3 + c3

        '*****************************************************
        TIncapP = TsIcp * pIncPat
        TIncapP = Math.Round(TIncapP, 2)

        ' With TDes of 7000 this gives 42.00.
        TDesFed = TDes * 0.006
        TDesFed = Math.Round(TDesFed, 2)

22:
        ' From here on, a runtime error skips to the next statement instead of stopping the
        ' method.
        On Error Resume Next

        ' TSChofP is pSchEmp times 1.6 whenever TSChofR is positive, whatever its size, and 0
        ' otherwise. TSemanas is only updated when TSChofR is positive: TSChofR 2.00 gives 4,
        ' while 1.25 gives 2.5, which CInt rounds to the even value 2.
        TSChofP = 0
        If TSChofR > 0 Then
            TSChofP = (pSchEmp * 1.6)
            TSChofP = Math.Round(TSChofP, 2)
            TSemanas = CInt(TSChofR / 0.5)
        End If

    End Sub

    Private Sub FillDep()
        ListBox2.Items.Clear()
        ListBox2.Items.Add("TODOS")

        DepList.Sort()
        For i = 0 To DepList.Count - 1
            ListBox2.Items.Add(DepList.Item(i))
        Next
        ListBox2.Visible = True
        ListBox2.SelectedIndex = 0
        Compdata.CMTot = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub FillProy()
        ListBox2.Items.Clear()
        ListBox2.Items.Add("TODOS")
        ProyList.Sort()
        For i = 0 To ProyList.Count - 1
            ' "&SNP" entries are left out of the list.
            If ProyList.Item(i) = "&SNP" Then
            Else
                ListBox2.Items.Add(ProyList.Item(i))
            End If
        Next
        ListBox2.Visible = True
        ListBox2.SelectedIndex = 0
        Compdata.CMTot = 3
        CompdataXmlSaveNormal()
    End Sub
    Private Sub FillCat()
        ListBox2.Items.Clear()
        ListBox2.Items.Add("TODOS")
        CatList.Sort()
        For i = 0 To CatList.Count - 1
            ' "&SNC" entries are left out of the list.
            If CatList.Item(i) = "&SNC" Then
            Else
                ListBox2.Items.Add(CatList.Item(i))
            End If
        Next
        ListBox2.Visible = True
        ListBox2.SelectedIndex = 0
        Compdata.CMTot = 4
        CompdataXmlSaveNormal()
    End Sub

    Private Sub FillEnt()
        ListBox2.Items.Clear()
        ListBox2.Items.Add("TODOS")
        EntList.Sort()
        For i = 0 To EntList.Count - 1
            ' Entities are filtered on "&SNC", the same value that FillCat skips.
            If EntList.Item(i) = "&SNC" Then
            Else
                ListBox2.Items.Add(EntList.Item(i))
            End If
        Next
        ListBox2.Visible = True
        ListBox2.SelectedIndex = 0
        Compdata.CMTot = 5
        CompdataXmlSaveNormal()
    End Sub
End Class
