#Region "Imports"

Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector

#End Region

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

#Region "Form Code"

#Region "Controles"

#End Region

#Region "Variables"

#End Region

#Region "Formularios"

#Region "Variables"

#End Region

#Region "Funciones"
#Region "Show Totales"
    ''' <summary>
    ''' Runs one aggregate query for Cod between AnoCom and AnoTer, adds one row labelled
    ''' Variables.f to dataTable, and adds every figure to two accumulators: a T* running total
    ''' cleared by CleanTotVar and a TT* grand total cleared by CleanTTotVar. Because SUM without
    ''' GROUP BY returns exactly one row and COALESCE turns an empty match into 0, a range with no
    ''' payrolls still adds a row of zeros. Cod, AnoCom, AnoTer and Variables.f must be set before
    ''' the call.
    ''' </summary>
    Private Sub ShowPagotTotProcess()

        ' The salary figure adds five pay fields per payroll row before summing, e.g. TotalSalario
        ' 100 + SueldosSem 50 + others 0 = 150; in SQL, a NULL in any of the five makes that row's
        ' sum NULL, and SUM then skips it.
        Database.sql = "SELECT COALESCE(SUM(TotalSalario+SueldosSem+SueldoBSem+SueldoQui+SueldoMen),0) AS TSalarios, "
        Database.sql += "COALESCE(SUM(Comisiones),0) AS TComisiones, COALESCE(SUM(Concesiones),0) AS TConcesiones, "
        Database.sql += "COALESCE(SUM(Propinas),0) AS TPropinas, COALESCE(SUM(Vacaciones),0) AS TVacaciones, "
        Database.sql += "COALESCE(SUM(Enfermedad),0) AS TEnfermedad, COALESCE(SUM(Maternidad),0) AS TMaternidad, "
        Database.sql += "COALESCE(SUM(BonoNavidad),0) AS TBono, "
        Database.sql += "COALESCE(SUM(PagoTrib1),0) AS TPagTrib1, COALESCE(SUM(PagoTrib2),0) AS TPagTrib2, "
        Database.sql += "COALESCE(SUM(PagoTrib3),0) AS TPagTrib3, COALESCE(SUM(TotalPagos),0) AS TPagos, "
        Database.sql += "COALESCE(SUM(DedSegSoc),0) AS TSegSoc, COALESCE(SUM(DedMedicare),0) AS TMedicare, "
        Database.sql += "COALESCE(SUM(DedIncTax),0) AS TIncTax, COALESCE(SUM(DedIncapac),0) AS TIncap, "
        Database.sql += "COALESCE(SUM(DedSegChof),0) AS TSchof, COALESCE(SUM(DedFija1),0) AS TDedFi1, "
        Database.sql += "COALESCE(SUM(DedFija2),0) AS TDedFi2, COALESCE(SUM(DedFija3),0) AS TDedFi3, "
        Database.sql += "COALESCE(SUM(FondoRetiro),0) AS TFonReT, COALESCE(SUM(DedAdic1),0) AS TAdic1, "
        Database.sql += "COALESCE(SUM(DedAdic2),0) AS TAdic2, COALESCE(SUM(DedAdic3),0) AS TAdic3, "
        Database.sql += "COALESCE(SUM(Prestamo1),0) AS TAdic4, COALESCE(SUM(Prestamo2),0) AS TAdic5, "
        Database.sql += "COALESCE(SUM(DPlanCual1),0) AS TPCua1, COALESCE(SUM(DPlanCual2),0) AS TPCua2, "
        Database.sql += "COALESCE(SUM(DPlanNoCua),0) AS TPNoCua, COALESCE(SUM(AhorraDupDin),0) AS TAhorraDupDin, "
        Database.sql += "COALESCE(SUM(CubSaludPat),0) AS TCSal, COALESCE(SUM(Donativos),0) AS TDon, "
        Database.sql += "COALESCE(SUM(PagoNoTrib1),0) AS TPagNTri1, COALESCE(SUM(PagoNoTrib2),0) AS TPagNTri2, "
        Database.sql += "COALESCE(SUM(GastosReemb),0) AS TPagNTri3, COALESCE(SUM(TotalNeto),0) AS TotNeto "

        ' Both date bounds are inclusive.
        Database.sql += "FROM Nominas WHERE CodigoNM=@Cod AND FechaNM>=@AnoCom AND FechaNM<=@AnoTer"

        ' A new connection is created on every call and closed at the end of the Try.
        Dim connect As New MySqlConnection(ConnString)
        Dim s As String = Database.sql
        Dim cmd As MySqlCommand = connect.CreateCommand
        cmd.CommandText = s
        cmd.Parameters.AddWithValue("@Cod", If(Cod, ""))
        cmd.Parameters.AddWithValue("@AnoCom", CStr(AnoCom))
        cmd.Parameters.AddWithValue("@AnoTer", CStr(AnoTer))

        ' Opening and executing happen before the Try, so a connection or SQL error goes to the
        ' caller instead of being absorbed.
        connect.Open()
        rd = cmd.ExecuteReader
        Try

            ' Runs once because the aggregate query yields a single row.
            Do While rd.Read 'Mientras haya informacion

                Dim dr As DataRow

                dr = dataTable.NewRow

                dr.Item("FecOMes") = Variables.f

                ' Grid cells get text formatted with two decimals, while the accumulators add the
                ' numeric value through Val.
                dr.Item("Salar/Sueld") = FormatNumber(rd.Item("TSalarios"), 2)
                Variables.TPagos = Variables.TPagos + (Val(rd.Item("TSalarios")))
                Variables.TTPagos = Variables.TTPagos + (Val(rd.Item("TSalarios")))

                ' The Compdata flag only decides whether the cell is filled; the accumulators
                ' below are updated either way, so totals include commissions even when the column
                ' stays blank.
                If Compdata.AnaCom = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("Comis") = FormatNumber(rd.Item("TComisiones"), 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TComisiones = Variables.TComisiones + (Val(rd.Item("TComisiones")))
                Variables.TTComisiones = Variables.TTComisiones + (Val(rd.Item("TComisiones")))

                If Compdata.AnaCon = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("Conc") = FormatNumber(rd.Item("TConcesiones"), 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TConcesiones = Variables.TConcesiones + (Val(rd.Item("TConcesiones")))
                Variables.TTConcesiones = Variables.TTConcesiones + (Val(rd.Item("TConcesiones")))

                If Compdata.AnaPro = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("Prop") = FormatNumber(rd.Item("TPropinas"), 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TPropinas = Variables.TPropinas + (Val(rd.Item("TPropinas")))
                Variables.TTPropinas = Variables.TTPropinas + (Val(rd.Item("TPropinas")))

                ' Se agrega vacaciones al calculo
                dr.Item("Vacac") = FormatNumber(rd.Item("TVacaciones"), 2)

                ' Vacations accumulate into TVac and TTVac.
                Variables.TVac = Variables.TVac + (Val(rd.Item("TVacaciones")))
                Variables.TTVac = Variables.TTVac + (Val(rd.Item("TVacaciones")))

                ' se agrega Enfermedad al calculo
                dr.Item("Enf") = FormatNumber(rd.Item("TEnfermedad"), 2)

                Variables.TEnf = Variables.TEnf + (Val(rd.Item("TEnfermedad")))
                Variables.TTEnf = Variables.TTEnf + (Val(rd.Item("TEnfermedad")))

                ' se agrega Maternidad al calculo
                dr.Item("Mat") = FormatNumber(rd.Item("TMaternidad"), 2)

                ' Maternity accumulates into TDes and TTDes.
                Variables.TDes = Variables.TDes + (Val(rd.Item("TMaternidad")))
                Variables.TTDes = Variables.TTDes + (Val(rd.Item("TMaternidad")))

                ' Se agrega Bono Navidad
                dr.Item("Bono") = FormatNumber(rd.Item("TBono"), 2)

                ' The Christmas bonus accumulates into TDesFed and TTDesFed.
                Variables.TDesFed = Variables.TDesFed + (Val(rd.Item("TBono")))
                Variables.TTDesFed = Variables.TTDesFed + (Val(rd.Item("TBono")))

                dr.Item("Tot Pagos") = FormatNumber(rd.Item("TPagos"), 2)

                ' Total payments accumulate into TDsa and TTDsa.
                Variables.TDsa = Variables.TDsa + (Val(rd.Item("TPagos")))
                Variables.TTDsa = Variables.TTDsa + (Val(rd.Item("TPagos")))

                ' Seg Soc shows social security plus Medicare, e.g. 62.00 + 14.50 = 76.50;
                ' valcal15 serves only as a holder for that sum.
                Variables.valcal15 = Val(rd.Item("TSegSoc")) + Val(rd.Item("TMedicare"))
                dr.Item("Seg Soc") = FormatNumber(Variables.valcal15, 2)
                Variables.TSegSocR = Variables.TSegSocR + Variables.valcal15
                Variables.TTSegSocR = Variables.TTSegSocR + Variables.valcal15

                ' Income tax goes to the cell and to TIncTax and TTIncTax unchanged.
                dr.Item("Inc Tax") = FormatNumber(rd.Item("TIncTax"), 2)
                Variables.TIncTax = Variables.TIncTax + (Val(rd.Item("TIncTax")))
                Variables.TTIncTax = Variables.TTIncTax + (Val(rd.Item("TIncTax")))

                dr.Item("Incap") = FormatNumber(rd.Item("TIncap"), 2)
                Variables.TIncapR = Variables.TIncapR + (Val(rd.Item("TIncap")))
                Variables.TTIncapR = Variables.TTIncapR + (Val(rd.Item("TIncap")))

                ' Chauffeur insurance goes to the SChof cell and to TSChofR and TTSChofR.
                dr.Item("SChof") = FormatNumber(rd.Item("TSChof"), 2)
                Variables.TSChofR = Variables.TSChofR + (Val(rd.Item("TSChof")))
                Variables.TTSChofR = Variables.TTSChofR + (Val(rd.Item("TSChof")))

                ' valcal is reused as a holder by each combined column below; here it sums the
                ' three taxable payments into TFonReT and TTFonReT before the display flag is
                ' checked.
                Variables.valcal = Val(rd.Item("TPagTrib1")) + Val(rd.Item("TPagTrib2")) + Val(rd.Item("TPagTrib3"))
                Variables.TFonReT = Variables.TFonReT + Variables.valcal
                Variables.TTFonReT = Variables.TTFonReT + Variables.valcal
                If Compdata.AnaPTr = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("Pago Trib") = FormatNumber(Variables.valcal, 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL

                ' Ded Fija combines the three fixed deductions with the retirement fund, e.g. 10 +
                ' 5 + 0 + 20 = 35, which accumulates into TDedFi1 and TTDedFi1.
                Variables.valcal = Val(rd.Item("TDedFi1")) + Val(rd.Item("TDedFi2")) + Val(rd.Item("TDedFi3")) + Val(rd.Item("TFonReT"))
                If Compdata.AnaDFi = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("Ded Fija") = FormatNumber(Variables.valcal, 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TDedFi1 = Variables.TDedFi1 + Variables.valcal
                Variables.TTDedFi1 = Variables.TTDedFi1 + Variables.valcal

                ' Ded Adic combines the three additional deductions with both loans, which the
                ' query aliases as TAdic4 and TAdic5; the sum goes to TAdici4 and TTAdici4.
                Variables.valcal = (Val(rd.Item("TAdic1"))) + Val(rd.Item("TAdic2")) + Val(rd.Item("TAdic3")) + Val(rd.Item("TAdic4")) + Val(rd.Item("TAdic5"))
                If Compdata.AnaDAd = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("Ded Adic") = FormatNumber(Variables.valcal, 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TAdici4 = Variables.TAdici4 + Variables.valcal
                Variables.TTAdici4 = Variables.TTAdici4 + Variables.valcal

                ' O. Ded combines the two qualified plans, the non-qualified plan, AhorraDupDin,
                ' health coverage and donations into TDPlaC1 and TTDPlaC1.
                Variables.valcal = (Val(rd.Item("TPCua1")) + Val(rd.Item("TPCua2")) + Val(rd.Item("TPNoCua")) + Val(rd.Item("TAhorraDupDin")) + Val(rd.Item("TCSal")) + Val(rd.Item("TDon")))
                If Compdata.AnaODe = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("O. Ded") = FormatNumber(Variables.valcal, 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TDPlaC1 = Variables.TDPlaC1 + Variables.valcal
                Variables.TTDPlaC1 = Variables.TTDPlaC1 + Variables.valcal

                ' P.No Trib combines the two non-taxable payments with reimbursed expenses, which
                ' the query aliases as TPagNTri3.
                Variables.valcal = Val(rd.Item("TPagNTri1")) + Val(rd.Item("TPagNTri2")) + (Val(rd.Item("TPagNTri3")))
                If Compdata.AnaPNr = True Then  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                    dr.Item("P.No Trib") = FormatNumber(Variables.valcal, 2)
                End If  'SE COLOCA PARAMETRO PARA MOSTRAR TOTALES CALCULADOS O MANUAL
                Variables.TPagNoT1 = Variables.TPagNoT1 + Variables.valcal
                Variables.TTPagNoT1 = Variables.TTPagNoT1 + Variables.valcal

                ' Net comes straight from the summed TotalNeto.
                dr.Item("Tot Neto") = FormatNumber(rd.Item("TotNeto"), 2)
                Variables.TNeto = Variables.TNeto + (Val(rd.Item("TotNeto")))
                Variables.TTNeto = Variables.TTNeto + (Val(rd.Item("TotNeto")))

                ' The row is appended only after every cell for this range has been set.
                dataTable.Rows.Add(dr)

            Loop
150:        rd.Close()    'Y cerramos elreader
            ' The reader is closed first, then the connection opened at the start of the method.
            connect.Close()    'Cerramos la conexión
        Catch ex As Exception
        End Try

    End Sub
#End Region
#Region "UltraGrid Data 2"
    ''' <summary>
    ''' Gives UltraGrid2 three description/value column pairs, with descriptions left-aligned and
    ''' values right-aligned; there is no Try here, so a missing column key throws during layout.
    ''' </summary>
    Private Sub UltraGrid2_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        e.Layout.Bands(0).Columns.Item("Descripción A").CellAppearance.TextHAlign = _
            Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Datos A").CellAppearance.TextHAlign = _
            Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns.Item("Descripción B").CellAppearance.TextHAlign = _
            Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Datos B").CellAppearance.TextHAlign = _
            Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns.Item("Descripción C").CellAppearance.TextHAlign = _
            Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Datos C").CellAppearance.TextHAlign = _
            Infragistics.Win.HAlign.Right
    End Sub
#End Region
#Region "UltraGrid Init Row 2"
    ''' <summary>
    ''' Colours a whole row gold when column B holds one of the total labels, and left-aligns single
    ''' value cells whose description marks text instead of an amount; a cell-level alignment
    ''' overrides the column-level right alignment set in InitializeLayout.
    ''' </summary>
    Private Sub UltraGrid2_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid2.InitializeRow
        Try
            If e.Row.Cells("Descripción B").Value = "Total Salarios" Then
                e.Row.Appearance.BackColor = Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Pagos" Then
                e.Row.Appearance.BackColor = Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Retenciones" Then
                e.Row.Appearance.BackColor = Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Neto Nómina" Then
                e.Row.Appearance.BackColor = Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Neto" Then
                e.Row.Appearance.BackColor = Color.Gold
            End If

            ' Only the Datos C cell of this row changes; other rows keep right alignment.
            If e.Row.Cells("Descripción C").Value = "Comentario" Then
                e.Row.Cells("Datos C").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If

            ' Department, project, category and entity values are names, so their Datos A cell is
            ' left-aligned.
            If e.Row.Cells("Descripción A").Value = "Departamento" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If
            If e.Row.Cells("Descripción A").Value = "Proyecto" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If
            If e.Row.Cells("Descripción A").Value = "Categoría" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If
            If e.Row.Cells("Descripción A").Value = "Entidad" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If


        Catch
        End Try
    End Sub
#End Region
#Region "Clean Variables"
    ''' <summary>
    ''' Resets the running T* totals and SumBy so that the next group of rows starts from zero; the
    ''' TT* grand totals are left untouched. Call it between groups fed by ShowPagotTotProcess.
    ''' </summary>
    Private Sub CleanTotVar()
        Variables.TPagos = 0.00
        Variables.TComisiones = 0.00
        Variables.TConcesiones = 0.00
        Variables.TPropinas = 0.00
        Variables.TVac = 0.00
        Variables.TDsa = 0.00
        Variables.TEnf = 0.00
        Variables.TDes = 0.00
        Variables.TDesFed = 0.00
        SumBy = ""
        Variables.TDedFi1 = 0.00
        Variables.TAdici4 = 0.00
        Variables.TFonReT = 0.00
        Variables.TVac = 0.00
        Variables.TDPlaC1 = 0.00
        Variables.TSegSocR = 0.00
        Variables.TIncTax = 0.00
        Variables.TIncapR = 0.00
        Variables.TSChofR = 0.00
        Variables.TPagNoT1 = 0.00
        Variables.TNeto = 0.00
    End Sub
#End Region
#Region "Clean Variables total"
    ''' <summary>
    ''' Resets the TT* grand totals that ShowPagotTotProcess adds to on every call; call it once
    ''' before a whole report, or totals from the previous report carry over.
    ''' </summary>
    Private Sub CleanTTotVar()
        Variables.TTPagos = 0.00
        Variables.TTComisiones = 0.00
        Variables.TTConcesiones = 0.00
        Variables.TTPropinas = 0.00
        Variables.TTVac = 0.00
        Variables.TTDsa = 0.00
        Variables.TTEnf = 0.00
        Variables.TTDes = 0.00
        Variables.TTDesFed = 0.00
        Variables.TTDedFi1 = 0.00
        Variables.TTAdici4 = 0.00
        Variables.TTFonReT = 0.00
        Variables.TTVac = 0.00
        Variables.TTDPlaC1 = 0.00
        Variables.TTSegSocR = 0.00
        Variables.TTIncTax = 0.00
        Variables.TTIncapR = 0.00
        Variables.TTSChofR = 0.00
        Variables.TTPagNoT1 = 0.00
        Variables.TTNeto = 0.00
    End Sub
#End Region
#Region "UltraGrid Row 1"
    ''' <summary>
    ''' Colours UltraGrid1 rows by their FecOMes label: "Total" and "Total Año …" rows are light
    ''' green (199, 235, 204) and "Gran Total" is gold. The two Try blocks are separate, so an
    ''' exception in the first still lets the second run.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Try
            If e.Row.Cells("FecOMes").Value = "Total" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.FromArgb(199, 235, 204)
            End If
            If e.Row.Cells("FecOMes").Value = "Gran Total" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If

        Catch
        End Try


        Try
            ' Pasé esta a fila de abajo para que la otra prevalezca que es de mayor rango
            If e.Row.Cells("FecOMes").Value = "Gran Total" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If

            ' Matches on the first nine characters, e.g. "Total Año 2021" gives "Total Año".
            If Mid(e.Row.Cells("FecOMes").Value, 1, 9) = "Total Año" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.FromArgb(199, 235, 204)
            End If

        Catch
        End Try
    End Sub
#End Region
#Region "UltraGrid Bef Sort Change"
    ''' <summary>
    ''' Cancels every sort request, so rows stay in the order they were added, with each period's
    ''' rows followed by their total rows.
    ''' </summary>
    Private Sub UltraGrid1_BeforeSortChange(sender As Object, e As BeforeSortChangeEventArgs) Handles UltraGrid1.BeforeSortChange
        e.Cancel = True
    End Sub
#End Region

#Region "Set Listado Emp Inactivos"
    ''' <summary>
    ''' Copies Variables.TotEmpInactive entries of Variables.ConInactiveList into ListBox1; i drives
    ''' the loop and i2 indexes the array, and both start at 0 and step together. With a count of 0
    ''' the list is left empty, and the array must hold at least that many entries.
    ''' </summary>
    Private Sub SetListadoInactivo()
        Variables.i2 = 0

        ListBox1.Items.Clear()

        For Variables.i = 0 To Variables.TotEmpInactive - 1

            ListBox1.Items.Add(Variables.ConInactiveList(Variables.i2))

            Variables.i2 += 1

        Next Variables.i

        ' The button now offers the active list, and the label names the list on show.
        ub3.Text = "Listado de Empleados Activos"
        Label1.Text = "Listado de Empleados Inactivos"

        ' Records inactive mode, then moves focus to the code box.
        flagp = True
        tbCodigoS.Focus()
    End Sub
#End Region
#End Region

#End Region

#End Region
End Class
