Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one period's figures in column 1 of grid rows 0 to 41, using the totals already held
    ''' in the shared period fields. It derives the net pay figures, rebinds and refreshes the grid,
    ''' and loads a department header row when one department is chosen. It then switches the form
    ''' from the selection panel to the results view. The grid needs at least 42 rows and band 0
    ''' columns TOTALA to TOTALH, or the indexing fails.
    ''' </summary>
    Private Sub ShowContMensUnoSolo()
        Dim b As Infragistics.Win.UltraWinGrid.UltraGridBand
        b = ug1.DisplayLayout.Bands(0)
        ' Only the exact text "&TOTAL" is shown as "TOTAL". Any other valor6 becomes the header
        ' caption unchanged.
        If valor6 = "&TOTAL" Then
            b.Columns.Item("TOTALA").Header.Caption = "TOTAL"
        Else
            b.Columns.Item("TOTALA").Header.Caption = valor6
        End If
        ' The other seven total columns get empty captions, so only the first column is labelled.
        b.Columns.Item("TOTALB").Header.Caption = ""
        b.Columns.Item("TOTALC").Header.Caption = ""
        b.Columns.Item("TOTALD").Header.Caption = ""
        b.Columns.Item("TOTALE").Header.Caption = ""
        b.Columns.Item("TOTALF").Header.Caption = ""
        b.Columns.Item("TOTALG").Header.Caption = ""
        b.Columns.Item("TOTALH").Header.Caption = ""

        With ug1
            ' Temp is written as it is, unlike every other row, which goes through FormatNumber.
            .Rows(0).Cells(1).Value = Temp
            ' FormatNumber with 2 and True gives two decimals and a leading zero, so 0.5 shows as
            ' "0.50".
            .Rows(1).Cells(1).Value = FormatNumber(TPagos, 2, True)
            .Rows(2).Cells(1).Value = FormatNumber(TsSS, 2, True)
            .Rows(3).Cells(1).Value = FormatNumber(TsSA, 2, True)
            .Rows(4).Cells(1).Value = FormatNumber(TDmr, 2, True)
            .Rows(5).Cells(1).Value = FormatNumber(TDma, 2, True)
            .Rows(6).Cells(1).Value = FormatNumber(TotSujMr2, 2, True)
            .Rows(7).Cells(1).Value = FormatNumber(TotSujMa2, 2, True)
            .Rows(8).Cells(1).Value = FormatNumber(TDes, 2, True)
            .Rows(9).Cells(1).Value = FormatNumber(TsIcp, 2, True)
            .Rows(10).Cells(1).Value = FormatNumber(TSegSocR, 2, True)
            .Rows(11).Cells(1).Value = FormatNumber(TSegSocA, 2, True)
            .Rows(12).Cells(1).Value = FormatNumber(TMedicaR, 2, True)
            .Rows(13).Cells(1).Value = FormatNumber(TMedicaA, 2, True)
            .Rows(14).Cells(1).Value = FormatNumber(TMedReR, 2, True)
            .Rows(15).Cells(1).Value = FormatNumber(TMedReA, 2, True)
            ' valcal is a scratch value reused for rows 16, 17, 35 and 37, and each assignment
            ' replaces the last.
            valcal = TSegSocR + TMedicaR + TMedReR
            .Rows(16).Cells(1).Value = FormatNumber(valcal, 2, True)
            valcal = TSegSocA + TMedicaA + TMedReA
            .Rows(17).Cells(1).Value = FormatNumber(valcal, 2, True)
            .Rows(18).Cells(1).Value = FormatNumber((c1 + c3 + c5), 2, True)
            .Rows(19).Cells(1).Value = FormatNumber((c2 + c4 + c6), 2, True)
            .Rows(20).Cells(1).Value = FormatNumber(TIncTax, 2, True)
            .Rows(21).Cells(1).Value = FormatNumber(TIncapR, 2, True)
            .Rows(22).Cells(1).Value = FormatNumber(TIncapP, 2, True)
            .Rows(23).Cells(1).Value = FormatNumber(TSChofR, 2, True)
            .Rows(24).Cells(1).Value = FormatNumber(TSChofP, 2, True)
            .Rows(25).Cells(1).Value = FormatNumber(TDesFed, 2, True)
            .Rows(26).Cells(1).Value = FormatNumber(TAdici1, 2, True)
            .Rows(27).Cells(1).Value = FormatNumber(TAdici2, 2, True)
            .Rows(28).Cells(1).Value = FormatNumber(TAdici3, 2, True)
            .Rows(29).Cells(1).Value = FormatNumber(TAdici4, 2, True)
            .Rows(30).Cells(1).Value = FormatNumber(TAdici5, 2, True)
            .Rows(31).Cells(1).Value = FormatNumber(TDedFi1, 2, True)
            .Rows(32).Cells(1).Value = FormatNumber(TDedFi2, 2, True)
            .Rows(33).Cells(1).Value = FormatNumber(TDedFi3, 2, True)
            .Rows(34).Cells(1).Value = FormatNumber(TFonReT, 2, True)
            valcal = TDPlaC1 + TDPlaC2
            .Rows(35).Cells(1).Value = FormatNumber(valcal, 2, True)
            .Rows(36).Cells(1).Value = FormatNumber(TPlNoCT, 2, True)
            ' valcal must still hold this three-part sum at the net pay line, where it is
            ' subtracted. A new valcal assignment placed between the two would change net pay.
            valcal = TAhoDupT + TCubSalT + TDonatiT
            .Rows(37).Cells(1).Value = FormatNumber(valcal, 2, True)
            ' Net pay is gross pay less valCal5, the listed R-side and deduction amounts, and the
            ' valcal sum. TIncapP, TSChofP, TDesFed and the A-side amounts are shown but not
            ' subtracted. For example, TPagos 1000, valCal5 100, TIncTax 50 and valcal 20, with
            ' the rest zero, gives 830.
            TNetoNom = TPagos - (valCal5 + TIncTax + TIncapR + TSChofR + TAdici1 + TAdici2 + TAdici3 + TAdici4 + TAdici5 + TDedFi1 + TDedFi2 + TDedFi3 + TFonReT + TDPlaC1 + TDPlaC2 + TPlNoCT + valcal)
            .Rows(38).Cells(1).Value = FormatNumber(TNetoNom, 2, True)
            .Rows(39).Cells(1).Value = FormatNumber(TPagNoT1, 2, True)
            .Rows(40).Cells(1).Value = FormatNumber(TPagNoT2, 2, True)
            ' The two TPagNoT amounts are added back after the deductions, so 830 + 40 + 10 gives
            ' 880. TNetoNom and TNeto are kept in shared fields, and SumarTotales accumulates
            ' whatever values this method last stored there.
            TNeto = TNetoNom + TPagNoT1 + TPagNoT2
            .Rows(41).Cells(1).Value = FormatNumber(TNeto, 2, True)

        End With
        ' The grid is bound to dataTable only after the cell values are written, and is then
        ' focused and redrawn.
        ug1.DataSource = Me.dataTable
        ug1.DataBind()
        ug1.Focus()
        ug1.Refresh()


        If rbD1.Checked = False And ListBox2.SelectedItem <> "TODOS" Then
            ' Nomdep takes the same valor6 text used for the TOTALA caption, and i9 is set to 1
            ' before FillHeaderRowPorDep runs.
            Nomdep = valor6
            i9 = 1
            'Llama a subrutina para cargar linea 1 solo por departamentos seleccionados
            FillHeaderRowPorDep()
        End If
        ' Hides the selection panel and shows the period label and the ub05 and ub06 buttons in
        ' its place.
        Panel1.Visible = False
        lbPeriodo.Text = valor5
        lbPeriodo.Visible = True
        ub05.Visible = True
        ub06.Visible = True
        Me.Refresh()


    End Sub

    ''' <summary>
    ''' Adds each per-period field into its TT grand total. Nothing here resets the totals, so
    ''' calling it twice for the same period counts that period twice.
    ''' </summary>
    Private Sub SumarTotales()
        TTemp = TTemp + Temp
        TTPagos = TTPagos + TPagos
        TTsSS = TTsSS + TsSS
        TTsSA = TTsSA + TsSA
        TTDmr = TTDmr + TDmr
        TTDma = TTDma + TDma
        TTDes = TTDes + TDes
        TTsIcp = TTsIcp + TsIcp
        TTSegSocR = TTSegSocR + TSegSocR
        TTSegSocA = TTSegSocA + TSegSocA
        TTMedicaR = TTMedicaR + TMedicaR
        ' The source fields are named TotSujMr2 and TotSujMa2, while the targets drop the "Tot".
        TTSujMr2 = TTSujMr2 + TotSujMr2
        TTSujMa2 = TTSujMa2 + TotSujMa2
        TTMedReR = TTMedReR + TMedReR
        TTMedReA = TTMedReA + TMedReA
        TTMedicaA = TTMedicaA + TMedicaA
        TTIncTax = TTIncTax + TIncTax
        TTIncapR = TTIncapR + TIncapR
        TTSChofR = TTSChofR + TSChofR
        TTAdici1 = TTAdici1 + TAdici1
        TTAdici2 = TTAdici2 + TAdici2
        TTAdici3 = TTAdici3 + TAdici3
        TTAdici4 = TTAdici4 + TAdici4
        TTAdici5 = TTAdici5 + TAdici5
        TTDedFi1 = TTDedFi1 + TDedFi1
        TTDedFi2 = TTDedFi2 + TDedFi2
        TTDedFi3 = TTDedFi3 + TDedFi3
        TTFonReT = TTFonReT + TFonReT
        TTDPlaC1 = TTDPlaC1 + TDPlaC1
        TTDPlaC2 = TTDPlaC2 + TDPlaC2
        TTPlNoCT = TTPlNoCT + TPlNoCT

        ' The three parts of grid row 37 are accumulated one by one rather than as their sum.
        TTAhoDupT = TTAhoDupT + TAhoDupT
        TTCubSalT = TTCubSalT + TCubSalT
        TTDonatiT = TTDonatiT + TDonatiT

        TTNetoNom = TTNetoNom + TNetoNom
        TTPagNoT1 = TTPagNoT1 + TPagNoT1
        TTPagNoT2 = TTPagNoT2 + TPagNoT2
        TTNeto = TTNeto + TNeto

        ' TSSMedAPagarR and TSSMedAPagarA are never written to the grid by ShowContMensUnoSolo,
        ' but they are still accumulated here.
        TTSSMedAPagarR = TTSSMedAPagarR + TSSMedAPagarR
        TTSSMedAPagarA = TTSSMedAPagarA + TSSMedAPagarA
        TTIncapP = TTIncapP + TIncapP
        TTSChofP = TTSChofP + TSChofP
        TTDesFed = TTDesFed + TDesFed
    End Sub

End Class
