Imports MySqlConnector

Partial Class Nominas

    ''' <summary>Figures of the line on screen, worked out by Calcular and saved by SalvarLinea.</summary>
    Private TotalSalario, TotalPagos, TotalDed, TotalNetoNom, TotalNeto As Decimal
    Private TotSujSS, TotSujSA, TotSujMR, TotSujMA, TotSujMR2L, TotSujMA2L, TotSujDS, TotSujIcL, TRetMeR, TRetMeA As Decimal
    ''' <summary>Tipo of the monthly Totales rows this screen keeps.</summary>
    Private Const TipoTotales As String = "General"
    ''' <summary>Pay date whose PMDat rates are in the p* globals.</summary>
    Private FechaPorcientos As String = ""

    Private Function Num(u As Infragistics.Win.UltraWinEditors.UltraNumericEditor) As Decimal
        Return CDec(Val(u.Value))
    End Function

    ''' <summary>
    ''' Works the line out. Pays: hours times their rates (TotalSalario), vacation, sick and maternity
    ''' hours at rate 1, then TotalPagos. Subject bases: Social Security, unemployment and disability
    ''' up to the year's maximums (PMDat, ReadPorcientosSegunFecha), Medicare on all pay and the extra
    ''' 0.9% Medicare over 200,000 a year; an agricultural employee (EmpAgrSN) has them in the A columns.
    ''' Withholdings not typed by hand: Social Security and Medicare at the employee rates, income tax by
    ''' NomProcess.CalSemanalCmd/CalBiSemanalCmd/CalQuincenalCmd/CalMensualCMD for the payroll type,
    ''' disability at the employee rate unless chauffeur's insurance (EmpIncChof) applies, which is
    ''' PMPSch per week. Net: TotalNetoNom = TotalPagos - deductions; TotalNeto adds the non-taxable pays.
    ''' </summary>
    Private Sub Calcular()
        If Emp Is Nothing Then Exit Sub
        Cargando = True
        Dim t1 As Decimal = Num(unTH1)
        If Num(unHrsVac) <> 0 Then unVacaciones.Value = Math.Round(Num(unHrsVac) * t1, 2)
        If Num(unHrsEnf) <> 0 Then unEnfermedad.Value = Math.Round(Num(unHrsEnf) * t1, 2)
        If Num(unHrsMat) <> 0 Then unMaternidad.Value = Math.Round(Num(unHrsMat) * t1, 2)
        TotalSalario = Math.Round(Num(unHrsS0) * t1, 2) + Math.Round(Num(unHrsS1) * Num(unTH1a), 2) +
                       Math.Round(Num(unHrsD0) * Num(unTH2), 2) + Math.Round(Num(unHrsD1) * Num(unTH2a), 2) +
                       Math.Round(Num(unHrsM0) * Num(unTH3), 2) + Math.Round(Num(unHrsM1) * Num(unTH3a), 2)
        TotalPagos = TotalSalario + Num(unSueldo) + Num(unComisiones) + Num(unConcesiones) + Num(unPropinas) +
                     Num(unVacaciones) + Num(unEnfermedad) + Num(unMaternidad) + Num(unBono) + Num(unPT1) + Num(unPT2) + Num(unPT3)

        ' Rates in force on the pay date, read again only when the date changes.
        If FechaPorcientos <> FechaNM() Then
            f = FechaNM()
            ReadPorcientosSegunFecha()
            FechaPorcientos = f
        End If
        Dim agricola As Boolean = Val(Emp("EmpAgrSN").ToString()) <> 0
        Dim chofer As Boolean = Val(Emp("EmpIncChof").ToString()) <> 0

        Dim baseSS As Decimal = Tope(AcumSS, TotalPagos, pMaxSSo)
        TotSujSS = If(agricola, 0, baseSS) : TotSujSA = If(agricola, baseSS, 0)
        TotSujMR = If(agricola, 0, TotalPagos) : TotSujMA = If(agricola, TotalPagos, 0)
        Dim sobre As Decimal = Math.Max(0, Math.Min(TotalPagos, AcumPagos + TotalPagos - 200000))
        TotSujMR2L = If(agricola, 0, sobre) : TotSujMA2L = If(agricola, sobre, 0)
        TotSujDS = Tope(AcumDS, TotalPagos, pMaxDes)
        TotSujIcL = If(chofer, 0, Tope(AcumIc, TotalPagos, pMaxInc))
        TRetMeR = Math.Round(TotSujMR2L * 0.009D, 2) : TRetMeA = Math.Round(TotSujMA2L * 0.009D, 2)

        If Not Manual.Contains("unSegSoc") Then unSegSoc.Value = Math.Round(baseSS * pSSoEmp, 2)
        If Not Manual.Contains("unMedicare") Then unMedicare.Value = Math.Round(TotalPagos * pMedEmp, 2)
        If Not Manual.Contains("unIncap") Then unIncap.Value = Math.Round(TotSujIcL * pIncEmp, 2)
        If Not Manual.Contains("unSegChof") Then
            Dim semanas() As Integer = {1, 2, 2, 4}
            unSegChof.Value = If(chofer, Math.Round(pSchEmp * semanas(cbTipo.SelectedIndex), 2), 0)
        End If
        If Not Manual.Contains("unIncTax") Then unIncTax.Value = CalcularIncomeTax(TotalPagos - Num(unPC1) - Num(unPC2))

        TotalDed = Num(unSegSoc) + Num(unMedicare) + TRetMeR + TRetMeA + Num(unIncTax) + Num(unIncap) + Num(unSegChof) +
                   Num(unDA1) + Num(unDA2) + Num(unDA3) + Num(unPrest1) + Num(unPrest2) +
                   Num(unDF1) + Num(unDF2) + Num(unDF3) + Num(unFondo) + Num(unPC1) + Num(unPC2) + Num(unPNC) +
                   Num(unAhorra) + Num(unCubSalud) + Num(unDonativos)
        TotalNetoNom = TotalPagos - TotalDed
        TotalNeto = TotalNetoNom + Num(unPNT1) + Num(unPNT2) + Num(unGastos)
        Cargando = False
        MostrarTotales(TotalPagos, TotalDed, TotalNetoNom, TotalNeto)
    End Sub

    ''' <summary>
    ''' The part of pago still under the year's maximum, given what was already subject (acum). A
    ''' maximum of 0 leaves nothing subject.
    ''' </summary>
    Private Function Tope(acum As Decimal, pago As Decimal, maximo As Decimal) As Decimal
        If acum >= maximo Then Return 0
        If acum + pago <= maximo Then Return pago
        Return maximo - acum
    End Function

    ''' <summary>
    ''' Income tax of the period through NomProcess: the employee's withholding data go into the e*
    ''' globals, the taxable pay into c2 and the result comes back in Amt. EmpUsarPorc adds EmpPorcAdic
    ''' percent of the taxable pay and EmpUsarCant adds EmpCantAdic.
    ''' </summary>
    Private Function CalcularIncomeTax(tributable As Decimal) As Decimal
        eDepen = CByte(Val(Emp("Dependientes").ToString()))
        eCusCompa = If(Val(Emp("EmpCustodia").ToString()) <> 0, -1, 0)
        eEstCiv = Trim(Emp("EstCivil").ToString())
        eExenc = Trim(Emp("Exencion").ToString())
        eConces = CByte(Val(Emp("Concesiones").ToString()))
        eEmpVeter = If(Val(Emp("EmpVeterano").ToString()) <> 0, -1, 0)
        eEmpMssrr = If(Val(Emp("EmpMSRRS").ToString()) <> 0, -1, 0)
        Dim anoPrevio As String = AnoInUse
        AnoInUse = dtFecha.Value.Year.ToString()
        c2 = tributable
        Amt = 0
        Select Case cbTipo.SelectedIndex
            Case 0 : CalSemanalCmd()
            Case 1 : CalBiSemanalCmd()
            Case 2 : CalQuincenalCmd()
            Case 3 : CalMensualCMD()
        End Select
        AnoInUse = anoPrevio
        Dim tax As Decimal = Math.Max(0, Math.Round(Amt, 2))
        If Val(Emp("EmpUsarPorc").ToString()) <> 0 Then tax += Math.Round(tributable * CDec(Val(Emp("EmpPorcAdic").ToString())) / 100, 2)
        If Val(Emp("EmpUsarCant").ToString()) <> 0 Then tax += CDec(Val(Emp("EmpCantAdic").ToString()))
        Return tax
    End Function

    Private Sub MostrarTotales(pagos As Decimal, ded As Decimal, netoNom As Decimal, neto As Decimal)
        lbTotPagos.Text = "Total Pagos: " & FormatNumber(pagos, 2)
        lbTotDed.Text = "Total Deducciones: " & FormatNumber(ded, 2)
        lbNetoNom.Text = "Total Neto Nómina: " & FormatNumber(netoNom, 2)
        lbNeto.Text = "Total Neto: " & FormatNumber(neto, 2)
    End Sub

    ''' <summary>
    ''' The hours calculator for the pay period (1 weekly, 2 biweekly and semimonthly, 3 monthly).
    ''' Its simple, double and extra hours go to Sencillas A, Dobles A and Tiempo ½ A; meal-period
    ''' hours to Dobles B for employees hired before the 2017 labor reform and to Tiempo ½ B after it.
    ''' </summary>
    Private Sub UsarCalculadora()
        If Emp Is Nothing Then Exit Sub
        Dim tpe() As Integer = {1, 2, 2, 3}
        Dim frm As New CalculateHoursDay
        frm.SetDataToGrid(True, dtFecha.Value.ToShortDateString(), tpe(cbTipo.SelectedIndex))
        frm.ShowDialog()
        If frm.ReturnSenc() Is Nothing Then Exit Sub
        Cargando = True
        unHrsS0.Value = Horas(frm.ReturnSenc())
        unHrsD0.Value = Horas(frm.ReturnDobl())
        unHrsM0.Value = Horas(frm.ReturnTMed())
        If Emp("FechaIng").ToString() < "20170126" Then
            unHrsD1.Value = Horas(frm.ReturnMeal())
        Else
            unHrsM1.Value = Horas(frm.ReturnMeal())
        End If
        Cargando = False
        If IDtCalc = "" Then IDtCalc = Guid.NewGuid().ToString()
        Calcular()
    End Sub

    ''' <summary>
    ''' The calculator's card saved under IDtCalc back in vls (empty when there is none), where
    ''' CalculateHoursDay.SetDataToGrid rebuilds it; SalvarLinea keeps vls, tab-separated, in Tarjeta.
    ''' </summary>
    Private Sub LeerTarjeta()
        Dim t() As String
        Using con As New MySqlConnection(ConnString)
            con.Open()
            Using cmd As New MySqlCommand("SELECT Tarjeta FROM CalculatorData WHERE IDt=@IDt", con)
                cmd.Parameters.AddWithValue("@IDt", IDtCalc)
                t = Split(Convert.ToString(cmd.ExecuteScalar()), vbTab)
            End Using
        End Using
        For i As Integer = 0 To UBound(vls)
            vls(i) = If(i < t.Length, t(i), "")
        Next
    End Sub

    ''' <summary>"hh:mm" or a decimal number of hours as hours.</summary>
    Private Function Horas(s As Object) As Decimal
        Dim t As String = Trim(If(s, "").ToString())
        If t = "" Then Return 0
        If t.Contains(":") Then
            Dim p() As String = t.Split(":"c)
            Return Math.Round(CDec(Val(p(0))) + CDec(Val(p(1))) / 60, 2)
        End If
        Return CDec(Val(t))
    End Function

    ''' <summary>
    ''' Saves the line: a redone line is confirmed (SeguroRepetir), taken out of Totales and its loan
    ''' payments go back to the balances; then, in one transaction, the old row is deleted, the new
    ''' row inserted and the loan balances lowered. The new figures are added to the month's Totales.
    ''' </summary>
    Private Sub SalvarLinea()
        If Emp Is Nothing Then Exit Sub
        Calcular()
        Dim fecha As String = FechaNM()
        If LineaVieja IsNot Nothing Then
            valor8 = fecha
            MsgId = "SeguroRepetir"
            ErrMsgDialog.ShowDialog()
            If answer <> 1 Then Exit Sub
        End If
        Dim nuevoID As Integer
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using tx As MySqlTransaction = con.BeginTransaction()
                    If LineaVieja IsNot Nothing Then QuitarLinea(con, tx, LineaVieja)
                    Using cmd As New MySqlCommand("", con, tx)
                        Dim cols As List(Of KeyValuePair(Of String, Object)) = ColumnasLinea(fecha)
                        Dim nombres, params As String
                        nombres = "" : params = ""
                        For Each kv In cols
                            nombres &= If(nombres = "", "", ",") & kv.Key
                            params &= If(params = "", "@", ",@") & kv.Key
                            cmd.Parameters.AddWithValue("@" & kv.Key, kv.Value)
                        Next
                        cmd.CommandText = "INSERT INTO Nominas (" & nombres & ") VALUES (" & params & ")"
                        cmd.ExecuteNonQuery()
                        nuevoID = CInt(cmd.LastInsertedId)
                    End Using
                    ' The calculator's card (vls) is kept with the line under its IDt.
                    If IDtCalc <> "" Then
                        Using cmd As New MySqlCommand("INSERT INTO CalculatorData (IDt, Tarjeta) VALUES (@IDt, @Tarjeta)", con, tx)
                            cmd.Parameters.AddWithValue("@IDt", IDtCalc)
                            cmd.Parameters.AddWithValue("@Tarjeta", Join(vls, vbTab))
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                    Using cmd As New MySqlCommand("UPDATE Empleados SET " &
                            "Prestamo1Balance=COALESCE(Prestamo1Balance,0)-@P1, Prestamo2Balance=COALESCE(Prestamo2Balance,0)-@P2 WHERE Codigo=@Codigo", con, tx)
                        cmd.Parameters.AddWithValue("@P1", Num(unPrest1))
                        cmd.Parameters.AddWithValue("@P2", Num(unPrest2))
                        cmd.Parameters.AddWithValue("@Codigo", EmpCodigo)
                        cmd.ExecuteNonQuery()
                    End Using
                    tx.Commit()
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        If LineaVieja IsNot Nothing Then RestarDeTotales(LineaVieja)
        SumarATotales(nuevoID)
        HayNom = True
        MostrarLineas()
        AbrirEmpleado(EmpCodigo)
    End Sub

    ''' <summary>
    ''' Takes a saved line away inside tx: its loan payments go back to the balances when the
    ''' employee still has the same loan (as ProcessBorrarNomina does), then the row and its
    ''' calculator card are deleted.
    ''' </summary>
    Private Sub QuitarLinea(con As MySqlConnection, tx As MySqlTransaction, r As DataRow)
        Using cmd As New MySqlCommand("UPDATE Empleados " &
                "SET Prestamo1Balance=COALESCE(Prestamo1Balance,0)+CASE WHEN Prestamo1Id=@Id1 AND @Id1<>'' THEN @P1 ELSE 0 END," &
                "Prestamo2Balance=COALESCE(Prestamo2Balance,0)+CASE WHEN Prestamo2Id=@Id2 AND @Id2<>'' THEN @P2 ELSE 0 END " &
                "WHERE Codigo=@Codigo", con, tx)
            cmd.Parameters.AddWithValue("@P1", Val(r("Prestamo1").ToString()))
            cmd.Parameters.AddWithValue("@P2", Val(r("Prestamo2").ToString()))
            cmd.Parameters.AddWithValue("@Id1", r("Prestamo1Id").ToString())
            cmd.Parameters.AddWithValue("@Id2", r("Prestamo2Id").ToString())
            cmd.Parameters.AddWithValue("@Codigo", r("CodigoNM").ToString())
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New MySqlCommand("DELETE FROM Nominas WHERE pID=@pID", con, tx)
            cmd.Parameters.AddWithValue("@pID", r("pID"))
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New MySqlCommand("DELETE FROM CalculatorData WHERE IDt=@IDt", con, tx)
            cmd.Parameters.AddWithValue("@IDt", r("IDt").ToString())
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Deletes the saved line on screen after BorrarTrans is confirmed.</summary>
    Private Sub BorrarLinea()
        If LineaVieja Is Nothing Then Exit Sub
        MsgId = "BorrarTrans"
        ErrMsgDialog.ShowDialog()
        If answer <> 1 Then Exit Sub
        Try
            Using con As New MySqlConnection(ConnString)
                con.Open()
                Using tx As MySqlTransaction = con.BeginTransaction()
                    QuitarLinea(con, tx, LineaVieja)
                    tx.Commit()
                End Using
            End Using
        Catch ex As Exception
            MsgId = "ErrorBorrarTrans"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End Try
        RestarDeTotales(LineaVieja)
        MostrarLineas()
        AbrirEmpleado(EmpCodigo)
    End Sub

    ''' <summary>Every column of the new Nominas row, with its value.</summary>
    Private Function ColumnasLinea(fecha As String) As List(Of KeyValuePair(Of String, Object))
        Dim l As New List(Of KeyValuePair(Of String, Object))
        Dim agr As Integer = If(Val(Emp("EmpAgrSN").ToString()) <> 0, 1, 0)
        Dim sueldo() As String = {"SueldosSem", "SueldoBSem", "SueldoQui", "SueldoMen"}
        Dim v As New List(Of Object) From {
            "IDt", If(IDtCalc = "", CObj(DBNull.Value), IDtCalc), "CodigoNM", EmpCodigo,
            "Nombre", Emp("Nombre").ToString(), "Inicial", Emp("Inicial").ToString(),
            "ApellidoPat", Emp("ApellidoPat").ToString(), "ApellidoMat", Emp("ApellidoMat").ToString(),
            "DepartamentoNM", Emp("Departamento").ToString(), "ProyectoNM", If(Emp("Proyecto").ToString() = "", "&SNP", Emp("Proyecto").ToString()),
            "CategoriaNM", If(Emp("Categoria").ToString() = "", "&SNC", Emp("Categoria").ToString()), "EntidadNM", "&SNE",
            "NumeroCheque", "", "FechaNM", fecha, "TipoNomina", CStr(cbTipo.SelectedIndex), "EmpAgrNS", agr,
            "HrsSencillas0", Num(unHrsS0), "HrsSencillas1", Num(unHrsS1), "HrsDobles0", Num(unHrsD0), "HrsDobles1", Num(unHrsD1),
            "HrsTMedio0", Num(unHrsM0), "HrsTMedio1", Num(unHrsM1), "HrsVac", Num(unHrsVac), "HrsEnf", Num(unHrsEnf), "HrsMat", Num(unHrsMat),
            "TipoHra1", Num(unTH1), "TipoHra1a", Num(unTH1a), "TipoHra2", Num(unTH2), "TipoHra2a", Num(unTH2a),
            "TipoHra3", Num(unTH3), "TipoHra3a", Num(unTH3a),
            "TotalSencillo0", Math.Round(Num(unHrsS0) * Num(unTH1), 2), "TotalSencillo1", Math.Round(Num(unHrsS1) * Num(unTH1a), 2),
            "TotalDoble0", Math.Round(Num(unHrsD0) * Num(unTH2), 2), "TotalDoble1", Math.Round(Num(unHrsD1) * Num(unTH2a), 2),
            "TotalMedio0", Math.Round(Num(unHrsM0) * Num(unTH3), 2), "TotalMedio1", Math.Round(Num(unHrsM1) * Num(unTH3a), 2),
            "TotalSalario", TotalSalario, "SueldosSem", 0D, "SueldoBSem", 0D, "SueldoQui", 0D, "SueldoMen", 0D,
            "Comisiones", Num(unComisiones), "Concesiones", Num(unConcesiones), "Propinas", Num(unPropinas), "PropinasNS", Num(unPropinasNS),
            "Vacaciones", Num(unVacaciones), "Enfermedad", Num(unEnfermedad), "Maternidad", Num(unMaternidad), "BonoNavidad", Num(unBono),
            "PagoTrib1", Num(unPT1), "PagoTrib2", Num(unPT2), "PagoTrib3", Num(unPT3),
            "PagoNoTrib1", Num(unPNT1), "PagoNoTrib2", Num(unPNT2), "GastosReemb", Num(unGastos), "TotalPagos", TotalPagos,
            "DedSegSoc", Num(unSegSoc), "DedMedicare", Num(unMedicare), "DedIncTax", Num(unIncTax), "DedIncapac", Num(unIncap),
            "DedSegChof", Num(unSegChof), "DedAdic1", Num(unDA1), "DedAdic2", Num(unDA2), "DedAdic3", Num(unDA3),
            "DedFija1", Num(unDF1), "DedFija2", Num(unDF2), "DedFija3", Num(unDF3), "FondoRetiro", Num(unFondo),
            "DPlanCual1", Num(unPC1), "DPlanCual2", Num(unPC2), "DPlanNoCua", Num(unPNC),
            "Prestamo1", Num(unPrest1), "Prestamo2", Num(unPrest2),
            "AhorraDupDin", Num(unAhorra), "CubSaludPat", Num(unCubSalud), "Donativos", Num(unDonativos),
            "TotalNeto", TotalNeto, "TotalNetoNom", TotalNetoNom, "TotalDed", TotalDed,
            "TotSujMR", TotSujMR, "TotSujMA", TotSujMA, "TotSujMR2", TotSujMR2L, "TotSujMA2", TotSujMA2L,
            "TotSujSS", TotSujSS, "TotSujSA", TotSujSA, "TotSujDS", TotSujDS, "TotSujIc", TotSujIcL,
            "TRetMeR", TRetMeR, "TRetMeA", TRetMeA,
            "Prestamo1Id", If(Num(unPrest1) > 0, Emp("Prestamo1Id"), CObj(DBNull.Value)),
            "Prestamo2Id", If(Num(unPrest2) > 0, Emp("Prestamo2Id"), CObj(DBNull.Value)),
            "ComDedFija1", Emp("ComDFij1").ToString(), "ComDedFija2", Emp("ComDFij2").ToString(), "ComDedFija3", Emp("ComDFij3").ToString(),
            "ComPagoTri1", Emp("NomPagTrib1").ToString(), "ComPagoTri2", Emp("NomPagTrib2").ToString(), "ComPagoTri3", Emp("NomPagTrib3").ToString(),
            "ComPagNTri1", Emp("NomPagNoTrib1").ToString(), "ComPagNTri2", Emp("NomPagNoTrib2").ToString(),
            "ComPlanCua1", Emp("NombPlnCua1").ToString(), "ComPlanCua2", Emp("NombPlnCua2").ToString(), "ComPlanNoC1", Emp("NombPlnNCua1").ToString(),
            "ComPrestamo1", If(Num(unPrest1) > 0, Emp("Prestamo1Descripcion").ToString(), ""),
            "ComPrestamo2", If(Num(unPrest2) > 0, Emp("Prestamo2Descripcion").ToString(), ""),
            "ComentarioAdic", tbComentario.Text}
        For k As Integer = 0 To v.Count - 1 Step 2
            l.Add(New KeyValuePair(Of String, Object)(CStr(v(k)), v(k + 1)))
        Next
        ' The salary goes in the column of the payroll type.
        Dim pos As Integer = l.FindIndex(Function(p) p.Key = sueldo(cbTipo.SelectedIndex))
        l(pos) = New KeyValuePair(Of String, Object)(sueldo(cbTipo.SelectedIndex), Num(unSueldo))
        Return l
    End Function

    ''' <summary>
    ''' The saved row's figures in the TotTmp order SaveNew and SetSumaTotales read: 0 TotalPagos,
    ''' 1/2 Medicare bases R/A, 3/4 Social Security bases S/A, 5 unemployment base, 6 disability base,
    ''' 7 tips, 8 Social Security, 9 Medicare (to the R or A columns by TMat), 10 income tax,
    ''' 11 disability, 12 chauffeur's insurance, 13-17 additional deductions, 18-20 fixed
    ''' deductions, 21 retirement fund, 22-24 plans, 25 TotalNetoNom, 26/27 loans, 28 TotalNeto,
    ''' 29/30 non-taxable pays, 31 reimbursed expenses, 32 Ahorra y Duplica, 33 health plan,
    ''' 34 donations, 35/36 extra Medicare bases R/A, 37 tips not added.
    ''' </summary>
    Private Shared Function TotTmpDeLinea(r As DataRow) As String()
        Dim cols() As String = {"TotalPagos", "TotSujMR", "TotSujMA", "TotSujSS", "TotSujSA", "TotSujDS", "TotSujIc", "Propinas",
            "DedSegSoc", "DedMedicare", "DedIncTax", "DedIncapac", "DedSegChof", "DedAdic1", "DedAdic2", "DedAdic3", "DedAdic4", "DedAdic5",
            "DedFija1", "DedFija2", "DedFija3", "FondoRetiro", "DPlanCual1", "DPlanCual2", "DPlanNoCua", "TotalNetoNom",
            "Prestamo1", "Prestamo2", "TotalNeto", "PagoNoTrib1", "PagoNoTrib2", "GastosReemb", "AhorraDupDin", "CubSaludPat",
            "Donativos", "TotSujMR2", "TotSujMA2", "PropinasNS"}
        Dim t(39) As String
        For k As Integer = 0 To cols.Length - 1
            t(k) = If(cols(k) = "" OrElse IsDBNull(r(cols(k))), "0", Val(r(cols(k)).ToString()).ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        t(38) = "0" : t(39) = "0"
        Return t
    End Function

    ''' <summary>Adds the saved row pID to its month's Totales row (NomProcess.SavePagoATotales).</summary>
    Private Sub SumarATotales(pID As Integer)
        Dim dt As New DataTable()
        Using con As New MySqlConnection(ConnString)
            con.Open()
            Using cmd As New MySqlCommand("SELECT * FROM Nominas WHERE pID=@pID", con)
                cmd.Parameters.AddWithValue("@pID", pID)
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    dt.Load(rdr)
                End Using
            End Using
        End Using
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        Dim fechaPrevia As String = FechaEnUso
        TotTmp = TotTmpDeLinea(r)
        TMat = If(Val(r("EmpAgrNS").ToString()) <> 0, 1, 0)
        rv = TipoTotales
        FechaEnUso = r("FechaNM").ToString()
        SavePagoATotales()
        FechaEnUso = fechaPrevia
    End Sub

    ''' <summary>
    ''' Takes a saved row out of its month's Totales row (NomProcess.RestarPagoATotales). RestarPagoNow
    ''' subtracts TotTmp slot by slot from the Totales layout, with the Social Security and Medicare of
    ''' an agricultural line in slots 10 and 11, so the row's figures are put in that layout here.
    ''' </summary>
    Friend Shared Sub RestarDeTotales(r As DataRow)
        Dim s() As String = TotTmpDeLinea(r)
        Dim t(39) As String
        For k As Integer = 0 To 7
            t(k) = s(k)
        Next
        TMat = If(Val(r("EmpAgrNS").ToString()) <> 0, 1, 0)
        If TMat = 0 Then
            t(8) = s(8) : t(9) = s(9)
        Else
            t(10) = s(8) : t(11) = s(9)
        End If
        ' Same places SaveNew gives them: 10-24 move up two slots, then 32-34, 25, 29-31, 28 and 35-37.
        For k As Integer = 10 To 24
            t(k + 2) = s(k)
        Next
        t(27) = s(32) : t(28) = s(33) : t(29) = s(34) : t(30) = s(25)
        t(31) = s(29) : t(32) = s(30) : t(33) = s(31) : t(34) = s(28)
        t(35) = s(35) : t(36) = s(36) : t(37) = s(37) : t(38) = "0" : t(39) = "0"
        For k As Integer = 0 To 39
            If t(k) Is Nothing Then t(k) = "0"
        Next
        ' Slots 10 and 11 hold the A-side Social Security and Medicare only for TMat 1.
        If TMat = 0 Then t(10) = "0" : t(11) = "0"
        TotTmp = t
        rv = TipoTotales
        Fb = r("FechaNM").ToString().Substring(0, 6)
        RestarPagoATotales()
    End Sub

End Class
