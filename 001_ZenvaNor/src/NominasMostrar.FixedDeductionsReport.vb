Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports System.Convert
Imports System.Security.Cryptography
Imports Ionic.Zip
Imports MySqlConnector
Imports Newtonsoft.Json
Imports System.Threading.Thread

Partial Class NominasMostrar
    Inherits Form

    ''' <summary>
    ''' Fills UltraGrid1 with one row per paycheck read from the query in the sql field. When cb1 is
    ''' checked, it also inserts a "Total" subtotal row each time the grouping key picked by rb1–rb5
    ''' changes, and it always ends with a "Gran Total" row.
    ''' </summary>
    Private Sub ShowRegularFA()

        Dim rowNewDataFooter As DataRow
        Dim rowNewData As DataRow

        '15Nov2019 For regular FansAnp
        If Flaga = True Then
            ' When Flaga is set, the call only drops the selection on the active row, clears the
            ' flag and leaves the grid and totals untouched.
            UltraGrid1.ActiveRow.Selected = False
            Flaga = False
            Exit Sub
        End If

        '=========================================================================================================
        'FansAnp
        lbCodigos.Items.Clear()
        ' The grid is rebuilt from scratch on every call, so rows and the code list from an
        ' earlier run never carry over.
        ClearGridMain()

        '20_06_26 Executes only default columns not Total column ever
        SetColumnsForRepFA()

        '20_06_26 Clean vars ever not all rows were printed
        CleanTotVar()
        ' Both the group accumulators (T…) and the report-wide accumulators (TT…) start at zero,
        ' so a run that ended early cannot leak sums into this one.
        CleanTTotVar()

        ' The reader lives in the form-level rd field and is opened inside the Try, so failures
        ' while opening, executing or reading rows reach the Catch below.
        Dim sqlConn As New MySqlConnection(ConnString)
        Dim stmtCmd As MySqlCommand = sqlConn.CreateCommand
        stmtCmd.CommandText = sql

        Try
            sqlConn.Open()

            rd = stmtCmd.ExecuteReader

            While rd.Read
                '20_06_26 Set every row when param is beteewn in array if to shows
                If cb1.Checked = True Then
                    ' SumBy is empty until the first row has been added, so the first row never
                    ' triggers a subtotal. Example with departments A, A, B: row 2 gives "A" =
                    ' SumBy and skips ahead; row 3 gives "B", so a Total row for A is written, the
                    ' group accumulators are cleared and SumBy becomes "B".
                    If SumBy <> "" Then


                        '20_06_26 Added b1 changes
                        rowNewData = dataTable.NewRow
                        ' This key calculation must stay identical to the one used for the detail
                        ' row below, or groups would split or merge wrongly. Empty values and the
                        ' &SNP, &SNC and &SNE markers all become "None", so they form a single
                        ' group.
                        b1 = ""
                        If rb1.Checked = True Then
                            ' With rb1, every row gets the same key, so no subtotal row is ever
                            ' inserted before the end.
                            b1 = "Sin Sorteo"
                        End If
                        If rb2.Checked = True Then
                            b1 = (rd("DepartamentoNM"))
                            If b1 = "" Then b1 = "None"
                        End If
                        If rb3.Checked = True Then
                            b1 = (rd("ProyectoNm"))
                            If b1 = "" Or b1 = "&SNP" Then b1 = "None"
                        End If
                        If rb4.Checked = True Then
                            b1 = (rd("CategoriaNm"))
                            If b1 = "" Or b1 = "&SNC" Then b1 = "None"
                        End If
                        If rb5.Checked = True Then
                            b1 = (rd("EntidadNM"))
                            If b1 = "" Or b1 = "&SNE" Then b1 = "None"
                        End If
                        If b1 = SumBy Then GoTo NotCalculo
                        rowNewData("Código Empleado") = "Total"
                        rowNewData("Total Pagos") = FormatNumber(TPagos, 2)
                        rowNewData("Total Ret") = FormatNumber(TSegSocR, 2)
                        rowNewData("D.Fja 1") = FormatNumber(TDedFi1, 2)
                        rowNewData("D.Fja 2") = FormatNumber(TDedFi2, 2)
                        rowNewData("D.Fja 3") = FormatNumber(TDedFi3, 2)
                        rowNewData("D.Fja 4") = FormatNumber(TFonReT, 2)
                        rowNewData("D.Adi 1") = FormatNumber(TAdici1, 2)
                        rowNewData("D.Adi 2") = FormatNumber(TAdici2, 2)
                        rowNewData("D.Adi 3") = FormatNumber(TAdici3, 2)
                        rowNewData("Prést 1") = FormatNumber(TAdici4, 2)
                        rowNewData("Prést 2") = FormatNumber(TAdici5, 2)
                        rowNewData("D.Plans") = FormatNumber(TDPlaC1, 2)
                        rowNewData("Tot Neto") = FormatNumber(TNetoNom, 2)
                        rowNewData("P.No trb") = FormatNumber(TPagNoT1, 2)
                        rowNewData("T.Net Nom") = FormatNumber(TNeto, 2)
                        dataTable.Rows.Add(rowNewData)
                        ' Only the group accumulators are cleared here; the TT… grand totals keep
                        ' running across groups.
                        CleanTotVar()
                        SumBy = b1
                    End If
                End If
' Rows in the same group jump here and are added without a subtotal before them.
NotCalculo:
102:
                '20_06_26 Added b1 changes
                Dim rowNewDataf As DataRow = dataTable.NewRow
                rowNewDataf("PIDN") = rd("pID")
                rowNewDataf("Código Empleado") = rd("CodigoNM")
                ' lbCodigos gets the employee codes in the same order as the detail rows, and
                ' never the Total rows.
                lbCodigos.Items.Add(rd("CodigoNM"))
                ' The key is recomputed here and also written into the grouping column that
                ' belongs to the selected radio button. The value left in b1 seeds SumBy after the
                ' first row.
                b1 = ""
                If rb1.Checked = True Then
                    rowNewDataf("Sorteo") = "Sin Sorteo"
                    b1 = "Sin Sorteo"
                End If
                If rb2.Checked = True Then
                    rowNewDataf("Departamento") = rd("DepartamentoNM")
                    b1 = (rd("DepartamentoNM"))
                    If b1 = "" Then b1 = "None"
                End If
                If rb3.Checked = True Then
                    b1 = (rd("ProyectoNm"))
                    If b1 = "" Or b1 = "&SNP" Then b1 = "None"
                    rowNewDataf("Proyecto") = b1
                End If
                If rb4.Checked = True Then
                    b1 = (rd("CategoriaNm"))
                    If b1 = "" Or b1 = "&SNC" Then b1 = "None"
                    rowNewDataf("Categoría") = b1
                End If
                If rb5.Checked = True Then
                    b1 = (rd("EntidadNM"))
                    If b1 = "" Or b1 = "&SNE" Then b1 = "None"
                    rowNewDataf("Entidad") = b1
                End If
                rowNewDataf("Num Ck") = rd("NumeroCheque")
                rowNewDataf("Total Pagos") = FormatNumber(rd("TotalPagos"), 2)
                ' The amount is read back from the formatted cell, so the accumulators add values
                ' already rounded to two decimals.
                TPagos = TPagos + CDec(rowNewDataf("Total Pagos"))
                TTPagos = TTPagos + CDec(rowNewDataf("Total Pagos"))
                ' The withholding total is the sum of social security, Medicare, income tax,
                ' disability and chauffeur insurance. Val turns a non-numeric field into 0.
                valcal = Val(rd("DedSegSoc")) + Val(rd("DedMedicare")) + Val(rd("DedIncTax")) + Val(rd("DedIncapac")) + Val(rd("DedSegChof"))
                rowNewDataf("Total Ret") = valcal
                ' TSegSocR and the per-deduction T fields below are added to, so they hold the
                ' group sums. The net calculation further down reads the current row's values.
                TSegSocR = TSegSocR + valcal
                TTSegSocR = TTSegSocR + valcal
                rowNewDataf("D.Fja 1") = FormatNumber(Val(rd("DedFija1")), 2)
                TDedFi1 = TDedFi1 + Val(rd("DedFija1"))
                TTDedFi1 = TTDedFi1 + Val(rd("DedFija1"))
                rowNewDataf("D.Fja 2") = FormatNumber(Val(rd("DedFija2")), 2)
                TDedFi2 = TDedFi2 + Val(rd("DedFija2"))
                TTDedFi2 = TTDedFi2 + Val(rd("DedFija2"))
                rowNewDataf("D.Fja 3") = FormatNumber(Val(rd("DedFija3")), 2)
                TDedFi3 = TDedFi3 + Val(rd("DedFija3"))
                TTDedFi3 = TTDedFi3 + Val(rd("DedFija3"))
                rowNewDataf("D.Fja 4") = FormatNumber(Val(rd("FondoRetiro")), 2)
                TFonReT = TFonReT + Val(rd("FondoRetiro"))
                TTFonReT = TTFonReT + Val(rd("FondoRetiro"))
                rowNewDataf("D.Adi 1") = FormatNumber(Val(rd("DedAdic1")), 2)
                TAdici1 = TAdici1 + Val(rd("DedAdic1"))
                TTAdici1 = TTAdici1 + Val(rd("DedAdic1"))
                rowNewDataf("D.Adi 2") = FormatNumber(Val(rd("DedAdic2")), 2)
                TAdici2 = TAdici2 + Val(rd("DedAdic2"))
                TTAdici2 = TTAdici2 + Val(rd("DedAdic2"))
                rowNewDataf("D.Adi 3") = FormatNumber(Val(rd("DedAdic3")), 2)
                TAdici3 = TAdici3 + Val(rd("DedAdic3"))
                TTAdici3 = TTAdici3 + Val(rd("DedAdic3"))
                rowNewDataf("Prést 1") = FormatNumber(Val(rd("Prestamo1")), 2)
                TAdici4 = TAdici4 + Val(rd("Prestamo1"))
                TTAdici4 = TTAdici4 + Val(rd("Prestamo1"))
                rowNewDataf("Prést 2") = FormatNumber(Val(rd("Prestamo2")), 2)
                TAdici5 = TAdici5 + Val(rd("Prestamo2"))
                TTAdici5 = TTAdici5 + Val(rd("Prestamo2"))
                'DEDUCIONES PAGOS DE PLANES DE GASTOS CUALIFICADOS 24_06_26 Personalize for DB nomina
                valcal = Val(rd("DPlanCual1")) + Val(rd("DPlanCual2")) + Val(rd("DPlanNoCua"))
                ' The plan deductions combine two qualified plans and one non-qualified plan into
                ' one column, and that figure is added to both the group and grand accumulators.
                rowNewDataf("D.Plans") = FormatNumber(valcal, 2)
                TDPlaC1 = TDPlaC1 + valcal
                TTDPlaC1 = TTDPlaC1 + valcal
                'NETO PAGOS NO TRIBUTABLES
                valCal4 = (Val(rd("TotalPagos")) - (Val(rd("DedSegSoc")) + Val(rd("DedMedicare")) + Val(rd("DedIncTax")) + Val(rd("DedIncapac")) + Val(rd("DedSegChof")) + Val(rd("DedFija1")) + Val(rd("DedFija2")) + Val(rd("DedFija3")) + Val(rd("DedAdic1")) + Val(rd("DedAdic2")) + Val(rd("DedAdic3")) + Val(rd("Prestamo1")) + Val(rd("Prestamo2"))))
                ' The net subtracts withholdings, the three fixed deductions, the three extra
                ' deductions and both loans from gross pay; FondoRetiro and plan deductions are
                ' not part of this subtraction. Example: TotalPagos 1000, withholdings 150,
                ' DedFija1 50 and the rest 0 gives Tot Neto 800.
                rowNewDataf("Tot Neto") = FormatNumber(valCal4, 2)
                TNetoNom = TNetoNom + valCal4
                TTNetoNom = TTNetoNom + valCal4
                'TOTAL DE PAGOS NETOS NOMINAS; PAGOS NO TRIBUTABLES Y GASTOS REEMBOLSABLES
                valCal5 = (Val(rd("PagoNoTrib1")) + Val(rd("PagoNoTrib2")) + Val(rd("GastosReemb")))
                ' Non-taxable payments 1 and 2 and reimbursable expenses are summed here, e.g. 20
                ' + 0 + 30 = 50.
                rowNewDataf("P.No trb") = FormatNumber(valCal5, 2)
                TPagNoT1 = TPagNoT1 + valCal5
                TTPagNoT1 = TTPagNoT1 + valCal5
                ' The final net takes the stored TotalNetoNom column, not the Tot Neto computed
                ' above, and adds the non-taxable sum. Example: 790 + 50 = 840.
                valCal6 = Val(rd("TotalNetoNom")) + valCal5
                rowNewDataf("T.Net Nom") = FormatNumber(valCal6, 2)
                TNeto = TNeto + valCal6
                TTNeto = TTNeto + valCal6
                dataTable.Rows.Add(rowNewDataf)

                ' The scratch values are zeroed so that nothing from this row is carried into the
                ' next one.
                valCal1 = 0 : valCal2 = 0 : valCal3 = 0 : valCal4 = 0 : valCal5 = 0 : valCal6 = 0

                'Fill only one time when begin
                If SumBy = "" Then SumBy = b1
            End While


            ' The loop only writes a subtotal when the key changes, so the last group's subtotal
            ' has to be written here after the final row.
            If cb1.Checked = True Then


                Dim rowNewDataw As DataRow = dataTable.NewRow
                rowNewDataw("Código Empleado") = "Total"
                rowNewDataw("Total Pagos") = FormatNumber(TPagos, 2)
                rowNewDataw("Total Ret") = FormatNumber(TSegSocR, 2)
                rowNewDataw("D.Fja 1") = FormatNumber(TDedFi1, 2)
                rowNewDataw("D.Fja 2") = FormatNumber(TDedFi2, 2)
                rowNewDataw("D.Fja 3") = FormatNumber(TDedFi3, 2)
                rowNewDataw("D.Fja 4") = FormatNumber(TFonReT, 2)
                rowNewDataw("D.Adi 1") = FormatNumber(TAdici1, 2)
                rowNewDataw("D.Adi 2") = FormatNumber(TAdici2, 2)
                rowNewDataw("D.Adi 3") = FormatNumber(TAdici3, 2)
                rowNewDataw("Prést 1") = FormatNumber(TAdici4, 2)
                rowNewDataw("Prést 2") = FormatNumber(TAdici5, 2)
                rowNewDataw("D.Plans") = FormatNumber(TDPlaC1, 2)
                rowNewDataw("Tot Neto") = FormatNumber(TNetoNom, 2)
                rowNewDataw("P.No trb") = FormatNumber(TPagNoT1, 2)
                rowNewDataw("T.Net Nom") = FormatNumber(TNeto, 2)
                dataTable.Rows.Add(rowNewDataw)
            End If


            ' The footer is always added, even when no rows were read, in which case every amount
            ' shows 0.00.
            rowNewDataFooter = dataTable.NewRow
            rowNewDataFooter("Código Empleado") = "Gran Total"
            rowNewDataFooter("Total Pagos") = FormatNumber(TTPagos, 2)
            rowNewDataFooter("Total Ret") = FormatNumber(TTSegSocR, 2)
            rowNewDataFooter("D.Fja 1") = FormatNumber(TTDedFi1, 2)
            rowNewDataFooter("D.Fja 2") = FormatNumber(TTDedFi2, 2)
            rowNewDataFooter("D.Fja 3") = FormatNumber(TTDedFi3, 2)
            rowNewDataFooter("D.Fja 4") = FormatNumber(TTFonReT, 2)
            rowNewDataFooter("D.Adi 1") = FormatNumber(TTAdici1, 2)
            rowNewDataFooter("D.Adi 2") = FormatNumber(TTAdici2, 2)
            rowNewDataFooter("D.Adi 3") = FormatNumber(TTAdici3, 2)
            rowNewDataFooter("Prést 1") = FormatNumber(TTAdici4, 2)
            rowNewDataFooter("Prést 2") = FormatNumber(TTAdici5, 2)
            rowNewDataFooter("D.Plans") = FormatNumber(TTDPlaC1, 2)
            rowNewDataFooter("Tot Neto") = FormatNumber(TTNetoNom, 2)
            rowNewDataFooter("P.No trb") = FormatNumber(TTPagNoT1, 2)
            rowNewDataFooter("T.Net Nom") = FormatNumber(TTNeto, 2)
            dataTable.Rows.Add(rowNewDataFooter)
            ' The grand accumulators are cleared only after the footer has been written, because
            ' the footer reads them.
            CleanTTotVar()

        Catch ex As Exception
            ' On an error, the reader and the connection are closed and the method exits
            ' before binding, so the grid stays cleared and the panel is not shown.
            If rd IsNot Nothing Then rd.Close()
            sqlConn.Close()
            RenvoDor.Show(ex.Message & vbNewLine & "Get Nominas exist Nom", MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try


        rd.Close()
        sqlConn.Close()
        ' Binding happens only after the reader and the connection are closed, so the grid gets
        ' the full table, subtotals and footer included.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()

        ' Panel2 is shown and brought to the front only when the load succeeded.
        Panel2.Visible = True
        Panel2.BringToFront()

        'reset some formats
        SetDefaultAfter()

        '=========================END FANSANP========================================================
    End Sub

End Class
