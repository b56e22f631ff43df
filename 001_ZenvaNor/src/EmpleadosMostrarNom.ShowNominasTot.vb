Imports ZenvaNor.Variables
Imports ZenvaNor.Procs
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Gnostice.Pdfone
Imports Gnostice.PDFOne.PDFPrinter
Imports FilesDef
Imports InfraDef

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the pay summary grid for the employee in cod over a span of years and shows it in
    ''' Panel2. For each month it sets the shared fields ANOCOM and ANOTER (yyyyMMdd start and end
    ''' text) and the row label f, then calls ShowPagotTotProcess. After each year it may add a year
    ''' total row from the T-prefixed totals, then resets them with CleanTotVar. When all years are
    ''' done it adds one grand total row from the TT-prefixed totals, resets those with CleanTTotVar
    ''' and binds dataTable to UltraGrid1. The span comes from the mFechaI/mFechaT text boxes when
    ''' both have a nonzero month, and from the year combo boxes cb1 and cb2 otherwise.
    ''' </summary>
    Private Sub ShowNominasTot()
        ClearGrid()
        SetNewDefault()
        ' Both total levels are reset here as well as after they are read below, so a run starts
        ' from the same state whether or not an earlier run finished.
        CleanTotVar()
        CleanTTotVar()
        Label10.Visible = False
        Dim gBand As UltraGridBand
        gBand = UltraGrid1.DisplayLayout.Bands(0)
        gBand.Header.Caption = "NOMINAS DE: " & cod
        ' FecOMes holds each row's label text, including the "Total Año" and "Gran Total" captions
        ' written below, so it is captioned Mes and left aligned.
        gBand.Columns("FecOMes").Header.Caption = "Mes"
        gBand.Columns("FecOMes").CellAppearance.TextHAlign = HAlign.Left
        gBand.Columns("ColDep").Hidden = True
        gBand.Columns("Cheque").Hidden = True
        gBand = Nothing
        Dim aTmp As Integer
        Dim bTmp As Integer
        Dim dTmp As String
        Dim eTmp As String
        Dim bActivo As Boolean
        aTmp = 0
        bTmp = 0
        ' "0" matches none of the month keys tested below, so no month is processed unless the
        ' text box branch replaces it.
        dTmp = "0"
        bActivo = False
        ' Both text boxes are read by position as MM/DD/YYYY: characters 1-2 are the month, 4-5
        ' the day and 7-10 the year. A blank or non-numeric month in either box gives Val 0 and
        ' sends the report to the combo box branch.
        If Val(Mid(mFechaI.Text, 1, 2)) <> 0 And Val(Mid(mFechaT.Text, 1, 2)) <> 0 Then
            aTmp = Val(Mid(mFechaI.Text, 7, 4))
            bTmp = Val(Mid(mFechaT.Text, 7, 4))
            ' dTmp is the start month joined with "01" as MMDD, for example "03/15/2022" gives
            ' "0301". Only keys ending in 01 are tested, so the chain below starts at the start
            ' date's month whatever its day.
            dTmp = Mid(mFechaI.Text, 1, 2) & "01"
            ' eTmp is the end date's year and month as yyyyMM; no month after it is processed.
            ' For example, 03/01/2022 to 06/15/2023 runs March to December of 2022, then January
            ' to June of 2023.
            eTmp = Mid(mFechaT.Text, 7, 4) & Mid(mFechaT.Text, 1, 2)
            For x As Integer = aTmp To bTmp
                ' These are separate Ifs, not ElseIf. Each matched block sets dTmp to the next
                ' month's key, so the next If also matches and processing falls through to
                ' December, or stops after the end date's month.
                If dTmp = "0101" Then
                    ' ANOCOM and ANOTER must be set, and f labelled, before each
                    ' ShowPagotTotProcess call. For x = 2023 this month runs from "20230101" to
                    ' "20230131".
                    ANOCOM = CStr(x) & "0101"
                    ANOTER = CStr(x) & "0131"
                    f = "Enero " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0201"
                End If
                If dTmp = "0201" And CStr(x) & "02" <= eTmp Then
                    ANOCOM = CStr(x) & "0201"
                    ANOTER = CStr(x) & "0229"
                    f = "Febrero " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0301"
                End If
                If dTmp = "0301" And CStr(x) & "03" <= eTmp Then
                    ANOCOM = CStr(x) & "0301"
                    ANOTER = CStr(x) & "0331"
                    f = "Marzo " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0401"
                End If
                If dTmp = "0401" And CStr(x) & "04" <= eTmp Then
                    ANOCOM = CStr(x) & "0401"
                    ANOTER = CStr(x) & "0430"
                    f = "Abril " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0501"
                End If
                If dTmp = "0501" And CStr(x) & "05" <= eTmp Then
                    ANOCOM = CStr(x) & "0501"
                    ANOTER = CStr(x) & "0531"
                    f = "Mayo " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0601"
                End If
                If dTmp = "0601" And CStr(x) & "06" <= eTmp Then
                    ANOCOM = CStr(x) & "0601"
                    ANOTER = CStr(x) & "0630"
                    f = "Junio " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0701"
                End If
                If dTmp = "0701" And CStr(x) & "07" <= eTmp Then
                    ANOCOM = CStr(x) & "0701"
                    ANOTER = CStr(x) & "0731"
                    f = "Julio " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0801"
                End If
                If dTmp = "0801" And CStr(x) & "08" <= eTmp Then
                    ANOCOM = CStr(x) & "0801"
                    ANOTER = CStr(x) & "0831"
                    f = "Agosto " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "0901"
                End If
                If dTmp = "0901" And CStr(x) & "09" <= eTmp Then
                    ANOCOM = CStr(x) & "0901"
                    ANOTER = CStr(x) & "0930"
                    f = "Septiembre " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "1001"
                End If
                If dTmp = "1001" And CStr(x) & "10" <= eTmp Then
                    ANOCOM = CStr(x) & "1001"
                    ANOTER = CStr(x) & "1031"
                    f = "Octubre " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "1101"
                End If
                If dTmp = "1101" And CStr(x) & "11" <= eTmp Then
                    ANOCOM = CStr(x) & "1101"
                    ANOTER = CStr(x) & "1130"
                    f = "Noviembre " & CStr(x)
                    ShowPagotTotProcess()
                    dTmp = "1201"
                End If
                If dTmp = "1201" And CStr(x) & "12" <= eTmp Then
                    ANOCOM = CStr(x) & "1201"
                    ANOTER = CStr(x) & "1231"
                    f = "Diciembre " & CStr(x)
                    ShowPagotTotProcess()
                    ' Going back to "0101" makes the next year's pass start in January and run all
                    ' twelve months.
                    dTmp = "0101"
                End If
                ' A year total row is added only when the span covers more than one year. For a
                ' single year the grand total row below is the only total.
                If aTmp <> bTmp Then
                    Dim drGrid As DataRow
                    drGrid = dataTable.NewRow()
                    drGrid("FecOMes") = "Total Año " & CStr(x)
                    ' Values are stored as text with two decimals; under a typical US locale
                    ' 1234.5 becomes "1,234.50".
                    drGrid("Salar/Sueld") = FormatNumber(TPagos, 2)
                    ' Optional columns are filled only when the matching Compdata flag is set,
                    ' otherwise the cell keeps the column's default.
                    If Compdata.AnaCom Then drGrid("Comis") = FormatNumber(TComisiones, 2)
                    If Compdata.AnaCon Then drGrid("Conc") = FormatNumber(TConcesiones, 2)
                    If Compdata.AnaPro Then drGrid("Prop") = FormatNumber(TPropinas, 2)
                    drGrid("Vacac") = FormatNumber(TVac, 2)
                    drGrid("Enf") = FormatNumber(TEnf, 2)
                    drGrid("Mat") = FormatNumber(TDes, 2)
                    drGrid("Bono") = FormatNumber(TDesFed, 2)
                    If Compdata.AnaPTr Then drGrid("Pago Trib") = FormatNumber(TFonReT, 2)
                    drGrid("Tot Pagos") = FormatNumber(TDsa, 2)
                    drGrid("Seg Soc") = FormatNumber(TSegSocR, 2)
                    drGrid("Inc Tax") = FormatNumber(TIncTax, 2)
                    drGrid("Incap") = FormatNumber(TIncapR, 2)
                    drGrid("SChof") = FormatNumber(TSChofR, 2)
                    If Compdata.AnaDFi Then drGrid("Ded Fija") = FormatNumber(TDedFi1, 2)
                    If Compdata.AnaDAd Then drGrid("Ded Adic") = FormatNumber(TAdici4, 2)
                    If Compdata.AnaODe Then drGrid("O. Ded") = FormatNumber(TDPlaC1, 2)
                    If Compdata.AnaPNr Then drGrid("P.No Trib") = FormatNumber(TPagNoT1, 2)
                    drGrid("Tot Neto") = FormatNumber(TNeto, 2)
                    dataTable.Rows.Add(drGrid)
                End If
                ' The year totals are reset whether or not a year row was added, so each year's
                ' row reflects only that year's months.
                CleanTotVar()
            Next
        Else
            ' CInt converts the selected items to the first and last year. If the first is greater
            ' than the last, the loop body never runs and only the grand total row is added.
            aTmp = CInt(cb1.SelectedItem)
            bTmp = CInt(cb2.SelectedItem)
            For x As Integer = aTmp To bTmp
                ' In this branch every year always runs all twelve months in calendar order, with
                ' the same range and label pattern as the text box branch.
                ANOCOM = CStr(x) & "0101" '<- Primera QNA ENERO
                ANOTER = CStr(x) & "0131" '<- Ultima QNA ENERO
                f = "Enero " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0201" '<- Primera QNA FEBRERO
                ANOTER = CStr(x) & "0229" '<- Ultima QNA FEBRERO
                f = "Febrero " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0301" '<- Primera QNA MARZO
                ANOTER = CStr(x) & "0331" '<- Ultima QNA MARZO
                f = "Marzo " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0401" '<- Primera QNA ABRIL
                ANOTER = CStr(x) & "0430" '<- Ultima QNA ABRIL
                f = "Abril " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0501" '<- Primera QNA MAYO
                ANOTER = CStr(x) & "0531" '<- Ultima QNA MAYO
                f = "Mayo " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0601" '<- Primera QNA JUNIO
                ANOTER = CStr(x) & "0630" '<- Ultima QNA JUNIO
                f = "Junio " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0701" '<- Primera QNA JULIO
                ANOTER = CStr(x) & "0731" '<- Ultima QNA JULIO
                f = "Julio " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0801" '<- Primera QNA AGOSTO
                ANOTER = CStr(x) & "0831" '<- Ultima QNA AGOSTO
                f = "Agosto " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "0901" '<- Primera QNA SEPTIEMBRE
                ANOTER = CStr(x) & "0930" '<- Ultima QNA SEPTIEMBRE
                f = "Septiembre " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "1001" '<- Primera QNA OCTUBRE
                ANOTER = CStr(x) & "1031" '<- Ultima QNA OCTUBRE
                f = "Octubre " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "1101" '<- Primera QNA NOVIEMBRE
                ANOTER = CStr(x) & "1130" '<- Ultima QNA NOVIEMBRE
                f = "Noviembre " & CStr(x)
                ShowPagotTotProcess()
                ANOCOM = CStr(x) & "1201" '<- Primera QNA DICIEMBRE
                ANOTER = CStr(x) & "1231" '<- Ultima QNA DICIEMBRE
                f = "Diciembre " & CStr(x)
                ShowPagotTotProcess()
                Dim drGrid As DataRow
                ' The row is created for every year, but it is added to dataTable only inside the
                ' If below.
                drGrid = dataTable.NewRow()
                If aTmp <> bTmp Then
                    drGrid("FecOMes") = "Total Año " & CStr(x)
                    drGrid("Salar/Sueld") = FormatNumber(TPagos, 2)
                    If Compdata.AnaCom Then drGrid("Comis") = FormatNumber(TComisiones, 2)
                    If Compdata.AnaCon Then drGrid("Conc") = FormatNumber(TConcesiones, 2)
                    If Compdata.AnaPro Then drGrid("Prop") = FormatNumber(TPropinas, 2)
                    drGrid("Vacac") = FormatNumber(TVac, 2)
                    drGrid("Enf") = FormatNumber(TEnf, 2)
                    drGrid("Mat") = FormatNumber(TDes, 2)
                    drGrid("Bono") = FormatNumber(TDesFed, 2)
                    If Compdata.AnaPTr Then drGrid("Pago Trib") = FormatNumber(TFonReT, 2)
                    drGrid("Tot Pagos") = FormatNumber(TDsa, 2)
                    drGrid("Seg Soc") = FormatNumber(TSegSocR, 2)
                    drGrid("Inc Tax") = FormatNumber(TIncTax, 2)
                    drGrid("Incap") = FormatNumber(TIncapR, 2)
                    drGrid("SChof") = FormatNumber(TSChofR, 2)
                    If Compdata.AnaDFi Then drGrid("Ded Fija") = FormatNumber(TDedFi1, 2)
                    If Compdata.AnaDAd Then drGrid("Ded Adic") = FormatNumber(TAdici4, 2)
                    If Compdata.AnaODe Then drGrid("O. Ded") = FormatNumber(TDPlaC1, 2)
                    If Compdata.AnaPNr Then drGrid("P.No Trib") = FormatNumber(TPagNoT1, 2)
                    drGrid("Tot Neto") = FormatNumber(TNeto, 2)
                    dataTable.Rows.Add(drGrid)
                End If
                CleanTotVar()
            Next
        End If
        ' The grand total row is always added, in both branches, after every year has been
        ' processed.
        Dim drGrid2 As DataRow
        drGrid2 = dataTable.NewRow()
        drGrid2("FecOMes") = "Gran Total"
        ' It reads the TT-prefixed values, which are kept separate from the year totals that
        ' CleanTotVar resets after each year.
        drGrid2("Salar/Sueld") = FormatNumber(TTPagos, 2)
        If Compdata.AnaCom Then drGrid2("Comis") = FormatNumber(TTComisiones, 2)
        If Compdata.AnaCon Then drGrid2("Conc") = FormatNumber(TTConcesiones, 2)
        If Compdata.AnaPro Then drGrid2("Prop") = FormatNumber(TTPropinas, 2)
        drGrid2("Vacac") = FormatNumber(TTVac, 2)
        drGrid2("Enf") = FormatNumber(TTEnf, 2)
        drGrid2("Mat") = FormatNumber(TTDes, 2)
        drGrid2("Bono") = FormatNumber(TTDesFed, 2)
        If Compdata.AnaPTr Then drGrid2("Pago Trib") = FormatNumber(TTFonReT, 2)
        drGrid2("Tot Pagos") = FormatNumber(TTDsa, 2)
        drGrid2("Seg Soc") = FormatNumber(TTSegSocR, 2)
        drGrid2("Inc Tax") = FormatNumber(TTIncTax, 2)
        drGrid2("Incap") = FormatNumber(TTIncapR, 2)
        drGrid2("SChof") = FormatNumber(TTSChofR, 2)
        If Compdata.AnaDFi Then drGrid2("Ded Fija") = FormatNumber(TTDedFi1, 2)
        If Compdata.AnaDAd Then drGrid2("Ded Adic") = FormatNumber(TTAdici4, 2)
        If Compdata.AnaODe Then drGrid2("O. Ded") = FormatNumber(TTDPlaC1, 2)
        If Compdata.AnaPNr Then drGrid2("P.No Trib") = FormatNumber(TTPagNoT1, 2)
        drGrid2("Tot Neto") = FormatNumber(TTNeto, 2)
        dataTable.Rows.Add(drGrid2)
        ' The grand totals are reset only after the row above has read them, so the next run
        ' starts from zero.
        CleanTTotVar()
        ' The binding is done after the last row is added, so the grid shows the complete table,
        ' total rows included.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        ' The results panel is shown and brought in front of the other controls only when the grid
        ' is fully bound.
        Panel2.Visible = True
        Panel2.BringToFront()
    End Sub
End Class
