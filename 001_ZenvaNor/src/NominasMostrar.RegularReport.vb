Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.OleDb
Imports nsoftware
Imports Infragistics.Win.Misc
Imports Newtonsoft.Json
Imports Infragistics.Shared

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills dataTable with one row per payroll record and binds it to UltraGrid1. The radio
    ''' buttons pick the group key: rb1 uses the fixed key "Sin Sorteo", rb2 the department, rb3 the
    ''' project, rb4 the category and rb5 the entity. When cb1 is checked, a "Total" row is written
    ''' each time the key changes from one record to the next. Groups are therefore runs of adjacent
    ''' records, so a key that appears in two separate runs gets two subtotals.
    ''' </summary>
    Private Sub ShowRegularRep()

        ' While Flaga is set, a call only deselects the active row and clears the flag; the grid
        ' is not rebuilt and the query is not run.
        If Flaga = True Then
            UltraGrid1.ActiveRow.Selected = False
            Flaga = False
            Return
        Else
            ' lbCodigos is cleared so that it ends up listing only the employee codes of this
            ' load, in read order.
            lbCodigos.Items.Clear()
        End If
        ClearGridMain()
        SetColumnsForRep()

        ' CleanTotVar is the same call made after each subtotal row, and CleanTTotVar the one made
        ' after the grand total row; both run here before the first record is read.
        CleanTotVar()
        CleanTTotVar()
        Dim conn As New MySqlConnection(ConnString)
        Dim Cmd As MySqlCommand = conn.CreateCommand
        Cmd.CommandText = Sql
        Dim rowT As DataRow
        Dim rowB As DataRow
        Dim rowT1 As DataRow
        Try
            conn.Open()
            rd = Cmd.ExecuteReader
            While rd.Read
                ' A subtotal is only considered once a group is open, because SumBy is empty until
                ' the first employee row sets it. The first record therefore never produces a
                ' subtotal.
                If cb1.Checked = True Then
                    If SumBy <> "" Then
                        rowB = dataTable.NewRow
                        b1 = ""
                        ' The key is worked out the same way as for the employee row further down,
                        ' so it can be compared with SumBy before this record is added.
                        If rb1.Checked = True Then
                            b1 = "Sin Sorteo"
                        End If
                        If rb2.Checked = True Then
                            b1 = rd.Item("DepartamentoNM")
                            If b1 = "" Then
                                b1 = "None"
                            End If
                        End If
                        If rb3.Checked = True Then
                            b1 = rd.Item("ProyectoNm")
                            ' A blank value and the placeholder "&SNP" both become "None", so they
                            ' fall into one group; rb4 and rb5 do the same with their own
                            ' placeholders, while rb2 maps only a blank to "None".
                            If b1 = "" Or b1 = "&SNP" Then
                                b1 = "None"
                            End If
                        End If

                        If rb4.Checked = True Then
                            b1 = rd.Item("CategoriaNm")
                            If b1 = "" Or b1 = "&SNC" Then
                                b1 = "None"
                            End If
                        End If

                        If rb5.Checked = True Then
                            b1 = rd.Item("EntidadNM")
                            If b1 = "" Or b1 = "&SNE" Then
                                b1 = "None"
                            End If
                        End If

                        ' With keys A, A, B: the first record sets SumBy to A, the second matches
                        ' and jumps here, and the third differs, so the two A rows are subtotalled
                        ' before B's row is added.
                        If b1 = SumBy Then
                            GoTo Brinca1
                        End If
                        ' Subtotal rows are marked by "Total" in the employee code column and fill
                        ' only the amount columns.
                        rowB.Item("Código Empleado") = "Total"

                        rowB.Item("Total Pagos") = FormatNumber(TPagos, 2)
                        rowB.Item("S.Soc") = FormatNumber(TSegSocR, 2)
                        rowB.Item("Inc Tx") = FormatNumber(TIncTax, 2)
                        rowB.Item("Incap") = FormatNumber(TIncapR, 2)
                        rowB.Item("SChof") = FormatNumber(TSChofR, 2)
                        rowB.Item("D Adic") = FormatNumber(TAdici1, 2)
                        rowB.Item("D Fijas") = FormatNumber(TDedFi1, 2)
                        valcal = TDPlaC1 + TDPlaC2
                        rowB.Item("D Otras") = FormatNumber(valcal, 2)
                        rowB.Item("Tot Ded") = FormatNumber(TDes, 2)
                        rowB.Item("Tot Neto") = FormatNumber(TNetoNom, 2)

                        rowB.Item("Pag no trb") = FormatNumber(TPagNoTri, 2)
                        rowB.Item("T.Neto Nom") = FormatNumber(TNeto, 2)
                        dataTable.Rows.Add(rowB)
                        ' The group accumulators restart here, while the grand-total accumulators
                        ' keep running across groups.
                        CleanTotVar()
                        ' The new key opens the next group, and the current record is counted in
                        ' it below.
                        SumBy = b1
                    End If
                End If

Brinca1:

102:
                ' The employee row is built for every record, whether or not a subtotal was just
                ' written.
                rowT = dataTable.NewRow

                rowT.Item("PIDN") = rd.Item("pID")
                rowT.Item("Código Empleado") = rd.Item("CodigoNM")
                lbCodigos.Items.Add(rd.Item("CodigoNM"))
                b1 = ""
                ' Only the column of the chosen grouping is filled. rb2 stores the raw department
                ' text, while rb3 to rb5 store the key after the "None" mapping.
                If rb1.Checked = True Then
                    rowT.Item("Sorteo") = "Sin Sorteo"
                    b1 = "Sin Sorteo"
                End If

                If rb2.Checked = True Then
                    rowT.Item("Departamento") = rd.Item("DepartamentoNM")
                    b1 = rd.Item("DepartamentoNM")
                    If b1 = "" Then
                        b1 = "None"
                    End If
                End If
                If rb3.Checked = True Then
                    b1 = rd.Item("ProyectoNm")
                    If b1 = "" Or b1 = "&SNP" Then
                        b1 = "None"
                    End If
                    rowT.Item("Proyecto") = b1
                End If

                If rb4.Checked = True Then
                    b1 = rd.Item("CategoriaNm")
                    If b1 = "" Or b1 = "&SNC" Then
                        b1 = "None"
                    End If
                    rowT.Item("Categoría") = b1
                End If

                If rb5.Checked = True Then
                    b1 = rd.Item("EntidadNM")
                    If b1 = "" Or b1 = "&SNE" Then
                        b1 = "None"
                    End If
                    rowT.Item("Entidad") = b1
                End If

                rowT.Item("Num Ck") = rd.Item("NumeroCheque")
                rowT.Item("Total Pagos") = FormatNumber(rd.Item("TotalPagos"), 2)
                ' These totals re-read the formatted cell with CDec, so they add the amount
                ' rounded to two decimals. S.Soc, D Adic, D Fijas and D Otras add the unrounded
                ' sum instead.
                TPagos += CDec(rowT.Item("Total Pagos"))
                TTPagos += CDec(rowT.Item("Total Pagos"))
                ' S.Soc combines the social security and Medicare deductions.
                valcal = Val(rd.Item("DedSegSoc")) + rd.Item("DedMedicare")
                rowT.Item("S.Soc") = FormatNumber(valcal, 2)
                TSegSocR += valcal
                TTSegSocR += valcal

                rowT.Item("Inc Tx") = FormatNumber(rd.Item("DedIncTax"), 2)
                TIncTax += CDec(rowT.Item("Inc Tx"))
                TTIncTax += CDec(rowT.Item("Inc Tx"))
                rowT.Item("Incap") = FormatNumber(rd.Item("DedIncapac"), 2)
                TIncapR += CDec(rowT.Item("Incap"))
                TTIncapR += CDec(rowT.Item("Incap"))
                rowT.Item("SChof") = FormatNumber(rd.Item("DedSegChof"), 2)
                TSChofR += CDec(rowT.Item("SChof"))
                TTSChofR += CDec(rowT.Item("SChof"))
                ' D Adic is three additional deductions plus two loan fields.
                valCal1 = Val(rd.Item("DedAdic1")) + Val(rd.Item("DedAdic2")) + Val(rd.Item("DedAdic3")) + Val(rd.Item("Prestamo1")) + Val(rd.Item("Prestamo2"))
                rowT.Item("D Adic") = FormatNumber(valCal1, 2)
                TAdici1 += valCal1
                TTAdici1 += valCal1
                ' D Fijas is three fixed deductions plus the retirement fund.
                valCal2 = Val(rd.Item("DedFija1")) + Val(rd.Item("DedFija2")) + Val(rd.Item("DedFija3")) + Val(rd.Item("FondoRetiro"))
                rowT.Item("D Fijas") = FormatNumber(valCal2, 2)
                TDedFi1 += valCal2
                TTDedFi1 += valCal2

                valCal7 = Val(rd.Item("DPlanCual1")) + Val(rd.Item("DPlanCual2")) + Val(rd.Item("DPlanNoCua"))
                rowT.Item("D Otras") = FormatNumber(valCal7, 2)
                TDPlaC1 += valCal7
                TTDPlaC1 += valCal7

                ' Tot Ded is rebuilt from the raw fields plus the three grouped sums, so before
                ' rounding it equals S.Soc + Inc Tx + Incap + SChof + D Adic + D Fijas + D Otras.
                ' Unlike the other amounts, it is stored unformatted.
                valCal3 = Val(rd.Item("DedSegSoc")) + Val(rd.Item("DedMedicare")) + Val(rd.Item("DedIncTax")) + Val(rd.Item("DedIncapac")) + Val(rd.Item("DedSegChof")) + valCal1 + valCal2 + valCal7

                rowT.Item("Tot Ded") = valCal3
                TDes += valCal3
                TTDes += valCal3

                ' Net pay is gross minus all deductions. For example, 1000 in pay and 250 in
                ' deductions give Tot Neto 750, and 50 of non-taxable payments then makes T.Neto
                ' Nom 800.
                valCal4 = Val(rd.Item("TotalPagos")) - valCal3
                rowT.Item("Tot Neto") = FormatNumber(valCal4, 2)
                TNetoNom += valCal4
                TTNetoNom += valCal4

                valCal5 = Val(rd.Item("PagoNoTrib1")) + Val(rd.Item("PagoNoTrib2")) + Val(rd.Item("GastosReemb"))
                rowT.Item("Pag no trb") = FormatNumber(valCal5, 2)
                TPagNoTri += valCal5
                TTPagNoTri += valCal5

                valCal6 = valCal4 + valCal5
                rowT.Item("T.Neto Nom") = FormatNumber(valCal6, 2)
                TNeto += valCal6
                TTNeto += valCal6

                dataTable.Rows.Add(rowT)


                ' The per-record sums are reset so that no value is carried into the next record.
                valCal1 = 0
                valCal2 = 0
                valCal3 = 0
                valCal4 = 0
                valCal5 = 0
                valCal6 = 0
                valCal7 = 0


                ' The first record's key opens the first group. SumBy is also set when cb1 is
                ' unchecked, but then no subtotal is ever written.
                If SumBy = "" Then
                    SumBy = b1
                End If
            End While

            ' The last group never sees a key change inside the loop, so its subtotal is written
            ' here. With cb1 checked and no records, this still adds a "Total" row.
            If cb1.Checked = True Then
                rowB = dataTable.NewRow
                rowB.Item("Código Empleado") = "Total"
                rowB.Item("Total Pagos") = FormatNumber(TPagos, 2)
                rowB.Item("S.Soc") = FormatNumber(TSegSocR, 2)
                rowB.Item("Inc Tx") = FormatNumber(TIncTax, 2)
                rowB.Item("Incap") = FormatNumber(TIncapR, 2)
                rowB.Item("SChof") = FormatNumber(TSChofR, 2)
                rowB.Item("D Adic") = FormatNumber(TAdici1, 2)
                rowB.Item("D Fijas") = FormatNumber(TDedFi1, 2)
                rowB.Item("D Otras") = FormatNumber(TDPlaC1, 2)
                rowB.Item("Tot Ded") = FormatNumber(TDes, 2)
                rowB.Item("Tot Neto") = FormatNumber(TNetoNom, 2)
                rowB.Item("Pag no trb") = FormatNumber(TPagNoTri, 2)
                rowB.Item("T.Neto Nom") = FormatNumber(TNeto, 2)
                dataTable.Rows.Add(rowB)
            End If

            'All Employees
            rowT1 = dataTable.NewRow
            ' The grand total row is always added, even when subtotals are off or the query
            ' returned no records.
            rowT1.Item("Código Empleado") = "Gran Total"
            rowT1.Item("Total Pagos") = FormatNumber(TTPagos, 2)
            rowT1.Item("S.Soc") = FormatNumber(TTSegSocR, 2)
            rowT1.Item("Inc Tx") = FormatNumber(TTIncTax, 2)
            rowT1.Item("Incap") = FormatNumber(TTIncapR, 2)
            rowT1.Item("SChof") = FormatNumber(TTSChofR, 2)
            rowT1.Item("D Adic") = FormatNumber(TTAdici1, 2)
            rowT1.Item("D Otras") = FormatNumber(TTDPlaC1, 2)
            rowT1.Item("D Fijas") = FormatNumber(TTDedFi1, 2)
            rowT1.Item("Tot Ded") = FormatNumber(TTDes, 2)
            rowT1.Item("Tot Neto") = FormatNumber(TTNetoNom, 2)
            rowT1.Item("Pag no trb") = FormatNumber(TTPagNoTri, 2)
            rowT1.Item("T.Neto Nom") = FormatNumber(TTNeto, 2)
            dataTable.Rows.Add(rowT1)
            ' Grand-total accumulators are reset only on the success path; the error path returns
            ' before reaching this call.
            CleanTTotVar()
        Catch ex As Exception
            ' On any error, the reader and connection are closed and the message is shown. The
            ' method then returns before binding, so the rows built so far never reach the grid.
            If rd IsNot Nothing Then rd.Close()
            conn.Close()
            RenvoDor.Show(ex.Message & vbCrLf & "Get Nominas exist Nom", MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        rd.Close()
        conn.Close()
        ' The grid is bound once, after every employee, subtotal and grand-total row has been
        ' added.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        Panel2.Visible = True
        Panel2.BringToFront()
        SetDefaultAfter()
    End Sub


End Class
