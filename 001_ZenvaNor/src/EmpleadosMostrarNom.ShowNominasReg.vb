Imports MySqlConnector
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch: it reads the employee's pay records in date order or grouped
    ''' order, adds one detail row per record, and adds a "Total" row at each group change when ck1
    ''' is checked. It ends with a "Gran Total" row. Two sets of accumulators run in parallel: the
    ''' T* fields hold the current group's totals and the TT* fields hold the grand totals.
    ''' </summary>
    Private Sub ShowNominasReg()

        ' Clears rows and accumulators first, so a repeated call never carries rows or sums over
        ' from an earlier search.
        ClearGrid()
        SetNewDefault()
        CleanTotVar()
        CleanTTotVar()

        ' SumBy holds the normalized key of the group being summed; an empty value means no record
        ' has been read yet, which suppresses the subtotal check for the first row.
        SumBy = ""

        Label10.Visible = True

        ' b1 first holds the column title for the chosen grouping; later in the loop it is reused
        ' as each record's group key, so the caption must be assigned before the loop starts.
        If rb1.Checked = True Then b1 = "Departamento"
        If rb2.Checked = True Then b1 = "Proyecto"
        If rb3.Checked = True Then b1 = "Categoria"
        If rb4.Checked = True Then b1 = "Entidad"

        With UltraGrid1.DisplayLayout.Bands(0)
            .Header.Caption = "NOMINAS DE: " & Cod
            .Columns("FecOMes").Header.Caption = "Fecha"
            .Columns("FecOMes").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("ColDep").Header.Caption = b1
            .Columns("ColDep").Hidden = False
            .Columns("Cheque").Hidden = False
        End With

        ' Without grouping, records are ordered only by date; the two SQL branches are mutually
        ' exclusive because ck1 is either checked or not.
        If ck1.Checked = False Then Sql = "SELECT * FROM Nominas WHERE " & _
                             "CodigoNM=@Cod AND " & _
                              "FechaNM>=@ac AND " & _
                              "FechaNM<=@at ORDER BY FechaNM ASC"
        If ck1.Checked = True Then Sql = "SELECT * FROM Nominas WHERE " & _
                             "CodigoNM=@Cod AND " & _
                              "FechaNM>=@ac AND " & _
                              "FechaNM<=@at"

        ' When grouping, records are ordered by the grouping column and then by date, so records
        ' sharing a group arrive together; subtotals are emitted whenever the key changes from one
        ' record to the next.
        If ck1.Checked = True Then
            If rb1.Checked = True Then Sql = Sql & " ORDER BY DepartamentoNM, FechaNM ASC"
            If rb2.Checked = True Then Sql = Sql & " ORDER BY ProyectoNM, FechaNM ASC"
            If rb3.Checked = True Then Sql = Sql & " ORDER BY CategoriaNM, FechaNM ASC"
            If rb4.Checked = True Then Sql = Sql & " ORDER BY EntidadNM, FechaNM ASC"

        End If


        Dim cmd22 As MySqlCommand
        Dim conn22 As MySqlConnection
        conn22 = New MySqlConnection(ConnString)
        cmd22 = conn22.CreateCommand
        cmd22.CommandText = Sql
        ' Employee code and date bounds are passed as parameters, and both bounds are inclusive
        ' (>= and <=).
        cmd22.Parameters.AddWithValue("@Cod", Cod)
        cmd22.Parameters.AddWithValue("@ac", ac)
        cmd22.Parameters.AddWithValue("@at", at)
        Try
            conn22.Open()
            ' The reader and connection are closed in the Finally block, once the rows are added
            ' or an error occurs.
            rd = cmd22.ExecuteReader

            Dim x As DataRow
            While rd.Read

                If ck1.Checked = True Then


                    ' Runs only from the second record onward; it computes this record's key and
                    ' compares it with SumBy before the record's own row is added.
                    If SumBy <> "" Then

                        Dim y As DataRow
                        y = dataTable.NewRow
                        b1 = ""
                        ' Keys are normalized so empty values and the "&SNP", "&SNC" and "&SNE"
                        ' markers all group under "None"; only one radio button is expected to be
                        ' checked, and the last checked one wins.
                        If rb1.Checked = True Then
                            b1 = rd("DepartamentoNM")
                            If b1 = "" Then b1 = "None"
                        End If
                        If rb2.Checked = True Then


                            b1 = rd("ProyectoNm")
                            If b1 = "" Or b1 = "&SNP" Then b1 = "None"
                        End If
                        If rb3.Checked = True Then
                            b1 = rd("CategoriaNm")
                            If b1 = "" Or b1 = "&SNC" Then b1 = "None"
                        End If
                        If rb4.Checked = True Then


                            b1 = rd("EntidadNM")
                            If b1 = "" Or b1 = "&SNE" Then b1 = "None"
                        End If

                        ' A changed key closes the previous group. Example: records in departments
                        ' A, A, B produce rows A, A, Total(A), B, then Total(B) after the loop,
                        ' then Gran Total.
                        If b1 <> SumBy Then

                            y("FecOMes") = "Total"
                            ' Optional columns are filled only when their Compdata flag is on; the
                            ' matching totals are still accumulated regardless.
                            y("Salar/Sueld") = FormatNumber(TPagos, 2)
                            If Compdata.AnaCom = True Then y("Comis") = FormatNumber(TComisiones, 2)
                            If Compdata.AnaCon = True Then y("Conc") = FormatNumber(TConcesiones, 2)
                            If Compdata.AnaPro = True Then y("Prop") = FormatNumber(TPropinas, 2)
                            y("Vacac") = FormatNumber(TVac, 2)
                            y("Enf") = FormatNumber(TEnf, 2)
                            y("Mat") = FormatNumber(TDes, 2)
                            y("Bono") = FormatNumber(TDesFed, 2)
                            If Compdata.AnaPTr = True Then y("Pago Trib") = FormatNumber(TFonReT, 2)
                            y("Tot Pagos") = FormatNumber(TDsa, 2)
                            y("Seg Soc") = FormatNumber(TSegSocR, 2)
                            y("Inc Tax") = FormatNumber(TIncTax, 2)
                            y("Incap") = FormatNumber(TIncapR, 2)
                            y("SChof") = FormatNumber(TSChofR, 2)
                            If Compdata.AnaDFi = True Then y("Ded Fija") = FormatNumber(TDedFi1, 2)
                            If Compdata.AnaDAd = True Then y("Ded Adic") = FormatNumber(TAdici4, 2)
                            If Compdata.AnaODe = True Then y("O. Ded") = FormatNumber(TDPlaC1, 2)
                            If Compdata.AnaPNr = True Then y("P.No Trib") = FormatNumber(TPagNoT1, 2)
                            y("Tot Neto") = FormatNumber(TNeto, 2)
                            dataTable.Rows.Add(y)

                            ' Group accumulators are reset after the subtotal row is written, so
                            ' the next group starts from zero; the TT* grand totals are left
                            ' untouched.
                            CleanTotVar()
                            SumBy = b1

                        End If


                    End If

                End If


102:

                ' Every record produces one detail row, whether or not grouping is on.
                Dim z As DataRow
                z = dataTable.NewRow
                ' FechaNM is converted by FechaInvertBackE before display.
                f = rd("FechaNM")
                f = FechaInvertBackE(f)
                z("FecOMes") = f
                b1 = ""
                If rb1.Checked = True Then
                    ' In department mode the raw DepartamentoNM value is shown in the cell, while
                    ' "None" is used only in the grouping key. The other modes show "None" in the
                    ' cell as well.
                    z("ColDep") = rd("DepartamentoNM")
                    b1 = rd("DepartamentoNM")
                    If b1 = "" Then b1 = "None"
                End If

                If rb2.Checked = True Then

                    b1 = rd("ProyectoNm")
                    If b1 = "" Or b1 = "&SNP" Then
                        b1 = "None"
                        z("ColDep") = b1
                    Else
                        z("ColDep") = b1
                    End If
                End If


                If rb3.Checked = True Then
                    b1 = rd("CategoriaNm")
                    If b1 = "" Or b1 = "&SNC" Then
                        b1 = "None"
                        z("ColDep") = b1
                    Else
                        z("ColDep") = b1
                    End If
                End If

                If rb4.Checked = True Then

                    b1 = rd("EntidadNM")
                    If b1 = "" Or b1 = "&SNE" Then
                        b1 = "None"
                        z("ColDep") = b1
                    Else
                        z("ColDep") = b1
                    End If
                End If

                z("Cheque") = rd("NumeroCheque")

                ' Salary is the sum of five pay fields. Example: TotalSalario 0 and SueldoQui
                ' 750.5 with the others at 0 give 750.5, displayed as 750.50.
                valcal15 = Val(rd("TotalSalario")) + Val(rd("SueldosSem")) + _
                        Val(rd("SueldoBSem")) + Val(rd("SueldoQui")) + _
                        Val(rd("SueldoMen"))

                z("Salar/Sueld") = FormatNumber(valcal15, 2)
                ' Each amount is added to both the group total and the grand total, so the two
                ' sets of totals stay in step.
                TPagos = TPagos + valcal15
                TTPagos = TTPagos + valcal15


                If Compdata.AnaCom = True Then z("Comis") = FormatNumber(rd("Comisiones"), 2)
                TComisiones = TComisiones + Val(rd("Comisiones"))
                TTComisiones = TTComisiones + Val(rd("Comisiones"))

                If Compdata.AnaCon = True Then z("Conc") = FormatNumber(rd("Concesiones"), 2)
                TConcesiones = TConcesiones + Val(rd("Concesiones"))
                TTConcesiones = TTConcesiones + Val(rd("Concesiones"))
                If Compdata.AnaPro = True Then z("Prop") = FormatNumber(rd("Propinas"), 2)
                TPropinas = TPropinas + Val(rd("Propinas"))
                TTPropinas = TTPropinas + Val(rd("Propinas"))


                z("Vacac") = FormatNumber(rd("Vacaciones"), 2)
                TVac = TVac + Val(rd("Vacaciones"))
                TTVac = TTVac + Val(rd("Vacaciones"))

                z("Enf") = FormatNumber(rd("Enfermedad"), 2)
                TEnf = TEnf + Val(rd("Enfermedad"))
                TTEnf = TTEnf + Val(rd("Enfermedad"))

                z("Mat") = FormatNumber(rd("Maternidad"), 2)
                TDes = TDes + Val(rd("Maternidad"))
                TTDes = TTDes + Val(rd("Maternidad"))

                z("Bono") = FormatNumber(rd("BonoNavidad"), 2)
                TDesFed = TDesFed + Val(rd("BonoNavidad"))
                TTDesFed = TTDesFed + Val(rd("BonoNavidad"))

                ' Three PagoTrib fields are summed into one column; the total is kept in
                ' TFonReT/TTFonReT.
                valcal = Val(rd("PagoTrib1")) + Val(rd("PagoTrib2")) + Val(rd("PagoTrib3"))
                If Compdata.AnaPTr = True Then z("Pago Trib") = FormatNumber(valcal, 2)
                TFonReT = TFonReT + valcal
                TTFonReT = TTFonReT + valcal

                ' TotalPagos is taken as stored and is not recomputed from the columns above, so
                ' it need not equal their sum.
                z("Tot Pagos") = FormatNumber(rd("TotalPagos"), 2)
                TDsa = TDsa + Val(rd("TotalPagos"))
                TTDsa = TTDsa + Val(rd("TotalPagos"))

                ' Social security and Medicare deductions share one column. Example: 62.00 + 14.50
                ' gives 76.50.
                valcal15 = Val(rd("DedSegSoc")) + Val(rd("DedMedicare"))
                z("Seg Soc") = FormatNumber(valcal15, 2)
                TSegSocR = TSegSocR + valcal15
                TTSegSocR = TTSegSocR + valcal15


                z("Inc Tax") = FormatNumber(rd("DedIncTax"), 2)
                TIncTax = TIncTax + Val(rd("DedIncTax"))
                TTIncTax = TTIncTax + Val(rd("DedIncTax"))

                z("Incap") = FormatNumber(rd("DedIncapac"), 2)
                TIncapR = TIncapR + Val(rd("DedIncapac"))
                TTIncapR = TTIncapR + Val(rd("DedIncapac"))


                z("SChof") = FormatNumber(rd("DedSegChof"), 2)
                TSChofR = TSChofR + Val(rd("DedSegChof"))
                TTSChofR = TTSChofR + Val(rd("DedSegChof"))

                ' The fixed-deduction column also includes FondoRetiro along with the three
                ' DedFija fields.
                valcal = Val(rd("DedFija1")) + Val(rd("DedFija2")) + _
                    Val(rd("DedFija3")) + Val(rd("FondoRetiro"))
                If Compdata.AnaDFi = True Then z("Ded Fija") = FormatNumber(valcal, 2)
                TDedFi1 = TDedFi1 + valcal
                TTDedFi1 = TTDedFi1 + valcal

                ' Additional deductions and the two loans are combined. Each field passes through
                ' Convert.ToString first, which turns a database null into text that Val can read.
                valcal = Val(Convert.ToString(rd("DedAdic1"))) + Val(Convert.ToString(rd("DedAdic2")))
                valcal = valcal + (Val(Convert.ToString(rd("DedAdic3"))) + Val(Convert.ToString(rd("Prestamo1"))))
                valcal = valcal + Val(Convert.ToString(rd("Prestamo2")))
                If Compdata.AnaDAd = True Then z("Ded Adic") = FormatNumber(valcal, 2)
                TAdici4 = TAdici4 + valcal
                TTAdici4 = TTAdici4 + valcal

                ' Six plan, savings, health and donation fields are combined into the "O. Ded"
                ' column.
                valcal = Val(rd("DPlanCual1")) + Val(rd("DPlanCual2")) + Val(rd("DPlanNoCua")) + _
            Val(rd("AhorraDupDin")) + Val(rd("CubSaludPat")) + Val(rd("Donativos"))

                If Compdata.AnaODe = True Then z("O. Ded") = FormatNumber(valcal, 2)
                TDPlaC1 = TDPlaC1 + valcal
                TTDPlaC1 = TTDPlaC1 + valcal

                ' Reimbursed expenses are counted with the two non-taxable pay fields.
                valcal = Val(rd("PagoNoTrib1")) + Val(rd("PagoNoTrib2")) + Val(rd("GastosReemb"))
                If Compdata.AnaPNr = True Then z("P.No Trib") = FormatNumber(valcal, 2)
                TPagNoT1 = TPagNoT1 + valcal
                TTPagNoT1 = TTPagNoT1 + valcal

                ' Net pay is also read as stored rather than derived from pays minus deductions.
                z("Tot Neto") = FormatNumber(rd("TotalNeto"), 2)
                TNeto = TNeto + Val(rd("TotalNeto"))
                TTNeto = TTNeto + Val(rd("TotalNeto"))

                ' The record id is kept in the Trans column, which links the row to its record;
                ' subtotal and total rows leave it empty.
                z("Trans") = rd("pID")

                dataTable.Rows.Add(z)


                ' Records the first record's key, so the second record has something to compare
                ' against.
                If SumBy = "" Then SumBy = b1

            End While

            ' Closes the last group, whose subtotal is never triggered inside the loop because no
            ' later key follows it. If no records were read, this row shows zeros.
            If ck1.Checked = True Then

                Dim z As DataRow
                z = dataTable.NewRow
                z("FecOMes") = "Total"
                z("Salar/Sueld") = FormatNumber(TPagos, 2)
                If Compdata.AnaCom = True Then z("Comis") = FormatNumber(TComisiones, 2)
                If Compdata.AnaCon = True Then z("Conc") = FormatNumber(TConcesiones, 2)
                If Compdata.AnaPro = True Then z("Prop") = FormatNumber(TPropinas, 2)
                z("Vacac") = FormatNumber(TVac, 2)
                z("Enf") = FormatNumber(TEnf, 2)
                z("Mat") = FormatNumber(TDes, 2)
                z("Bono") = FormatNumber(TDesFed, 2)
                If Compdata.AnaPTr = True Then z("Pago Trib") = FormatNumber(TFonReT, 2)
                z("Tot Pagos") = FormatNumber(TDsa, 2)
                z("Seg Soc") = FormatNumber(TSegSocR, 2)
                z("Inc Tax") = FormatNumber(TIncTax, 2)
                z("Incap") = FormatNumber(TIncapR, 2)
                z("SChof") = FormatNumber(TSChofR, 2)
                If Compdata.AnaDFi = True Then z("Ded Fija") = FormatNumber(TDedFi1, 2)
                If Compdata.AnaDAd = True Then z("Ded Adic") = FormatNumber(TAdici4, 2)
                If Compdata.AnaODe = True Then z("O. Ded") = FormatNumber(TDPlaC1, 2)
                If Compdata.AnaPNr = True Then z("P.No Trib") = FormatNumber(TPagNoT1, 2)
                z("Tot Neto") = FormatNumber(TNeto, 2)
                dataTable.Rows.Add(z)


            End If


            ' The grand total row is always added, even for an empty result, in which case every
            ' amount shows 0.00.
            x = dataTable.NewRow
            x("FecOMes") = "Gran Total"
            x("Salar/Sueld") = FormatNumber(TTPagos, 2)
            If Compdata.AnaCom = True Then x("Comis") = FormatNumber(TTComisiones, 2)
            If Compdata.AnaCon = True Then x("Conc") = FormatNumber(TTConcesiones, 2)
            If Compdata.AnaPro = True Then x("Prop") = FormatNumber(TTPropinas, 2)
            x("Vacac") = FormatNumber(TTVac, 2)
            x("Enf") = FormatNumber(TTEnf, 2)
            x("Mat") = FormatNumber(TTDes, 2)
            x("Bono") = FormatNumber(TTDesFed, 2)
            If Compdata.AnaPTr = True Then x("Pago Trib") = FormatNumber(TTFonReT, 2)
            x("Tot Pagos") = FormatNumber(TTDsa, 2)
            x("Seg Soc") = FormatNumber(TTSegSocR, 2)
            x("Inc Tax") = FormatNumber(TTIncTax, 2)
            x("Incap") = FormatNumber(TTIncapR, 2)
            x("SChof") = FormatNumber(TTSChofR, 2)
            If Compdata.AnaDFi = True Then x("Ded Fija") = FormatNumber(TTDedFi1, 2)
            If Compdata.AnaDAd = True Then x("Ded Adic") = FormatNumber(TTAdici4, 2)
            If Compdata.AnaODe = True Then x("O. Ded") = FormatNumber(TTDPlaC1, 2)
            If Compdata.AnaPNr = True Then x("P.No Trib") = FormatNumber(TTPagNoT1, 2)
            x("Tot Neto") = FormatNumber(TTNeto, 2)
            dataTable.Rows.Add(x)
            ' Grand totals are reset here; the group totals were last reset at the final key
            ' change or at the start of the method.
            CleanTTotVar()

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        Finally
            ' Runs whether or not an exception occurred.
            If rd IsNot Nothing Then rd.Close()
            conn22.Close()
        End Try

        ' Binding happens after the Try block, so the grid shows whatever rows were added before
        ' any exception occurred.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        Panel2.Visible = True
        Panel2.BringToFront()

    End Sub


End Class
