Imports MySqlConnector
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    Private Sub GetDevengadoW2DeUnEmp21()
        '*******************************************************************************************
        '     VARIABLES POR CADA EMPLEADO
        '*******************************************************************************************
        sql = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
        ' One connection and one command serve all three queries below, so parameters added here
        ' stay bound for the later SQL.
        Dim conn As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = conn.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Codigo", v)
        conn.Open()
        rd = cmd.ExecuteReader
        Try
            rd.Read()
            ' The name parts and valor1 to valor9 are only assigned here; the W-2 file writing
            ' reads them elsewhere.
            Nn = rd("Nombre")
            Ni = Trim(rd("Inicial"))
            Np = Trim(rd("ApellidoPat"))
            Nm = Trim(rd("ApellidoMat"))
            valor1 = Trim(rd("Dire1"))
            valor1 = ParseEspChar(valor1)
            valor2 = Trim(rd("Dire2"))
            valor2 = ParseEspChar(valor2)
            valor3 = Trim(rd("Ciudad"))
            valor3 = ParseEspChar(valor3)
            valor4 = Trim(rd("Pais"))
            valor4 = ParseEspChar(valor4)
            b = rd("ZipCode")
            ' ba and bb are taken from the raw ZipCode value, before the blank or "E - S"
            ' replacement below, so only valor5 sees the "00000" default.
            ba = ZipSeparate(b)
            bb = b1
            If Trim(b) = "" Then b = "00000"
            valor5 = b
            If valor5 = "E - S" Then
                valor5 = "00000"
            End If
            valor6 = rd("SegSoc")
            ' A social security value shorter than nine characters sets answer = 255, the same
            ' flag the error handlers use, and the employee is dropped before any payroll is read.
            If Len(valor6) < 9 Then
                answer = 255
                rd.Close()
                conn.Close()
                Exit Sub
            End If
            ' The age test below reads the birth year from characters 7 to 10 of valor7, so that
            ' test depends on the layout this conversion returns.
            valor7 = FechaInvertBackE(rd("FechaNac"))
            valor8 = FechaInvertBackE(rd("FechaCese"))
            If rd("EstCivil") = "S" Then
                valor9 = "SOLTERO(A)"
            Else
                valor9 = "CASADO(A)"
            End If
            rd.Close()
            conn.Close()
        Catch ex As Exception
            rd.Close()
            conn.Close()
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try
        '*******************************************************************************************
        '     BARRIDO PARA FILTROS
        '*******************************************************************************************
        Dim nr As Integer = ug2.Rows.Count
        For i As Integer = 0 To nr
        Next
        Application.DoEvents()
        ' DoEvents lets pending UI events run first, so a flagi set by them is seen here, and the
        ' employee is skipped before any totals are read.
        If flagi = True Then Exit Sub
        ' The bounds are compared as yyyymmdd text. With AnoInUse 2017 they are "20170101" and
        ' "20171231", which covers the whole year.
        FecC = AnoInUse & "0101"
        FecT = AnoInUse & "1231"
        '-----------------------------------------------------------------------------------------------------
        ' OBTENER LOS VALORES DE ESE EMPLEADO
        '-----------------------------------------------------------------------------------------------------
        sql = "SELECT Sum(TotalSalario + Vacaciones + Enfermedad + Maternidad + BonoNavidad + SueldosSem + SueldoBSem + SueldoQui + SueldoMen) AS TPagos, " &
            "Sum(DedSegSoc) AS TSegSocR, Sum(Propinas) AS TPropinas, Sum(PropinasNS) AS TPropinasNs, Sum(Comisiones) AS TComisiones, " &
            "Sum(Concesiones) AS TConcesiones, Sum(DedMedicare) AS TMedicaR, Sum(DedIncTax) AS TIncTax, " &
            "Sum(PagoTrib1 + PagoTrib2 + PagoTrib3) AS TPagTrib, Sum(FondoRetiro) AS TFondoRetiro, " &
            "Sum(AhorraDupDin) AS TAhorraDupDin, Sum(DPlanCual1 + DPlanCual2) AS TPlanCua, " &
            "Sum(GastosReemb) AS TGastoRem, Sum(Donativos) AS TDonativos, " &
            "Sum(CubSaludPat) AS TCubSaludPat, Sum(TotalNeto) AS TNeto " &
            "FROM Nominas WHERE CodigoNM=@Codigo And " &
            "FechaNm>=@FecC AND FechaNM<=@FecT"
        cmd.CommandText = sql
        ' @Codigo is still bound from the Empleados query, so only the two date bounds are added.
        cmd.Parameters.AddWithValue("@FecC", FecC)
        cmd.Parameters.AddWithValue("@FecT", FecT)
        conn.Open()
        rd = cmd.ExecuteReader()
        Try
            rd.Read()
            ' Total pay is the nine wage columns plus the PagoTrib sum. The wage-only sum in the
            ' row loop further down leaves PagoTrib out.
            TPagos = Val(rd("TPagos")) + Val(rd("TPagTrib"))
            TSegSocR = Val(rd("TSegSocR"))
            TIncTax = Val(rd("TIncTax"))
            TMedicaR = Val(rd("TMedicaR"))
            TPropinas = Val(rd("TPropinas"))
            If Not IsDBNull(rd("TPropinasNs")) Then
                TPropinasNs = CDec(TPropinas + Val(rd("TPropinasNs")))
            End If
            TGastoRem = Val(rd("TGastoRem"))
            TComisiones = Val(rd("TComisiones"))
            TConcesiones = Val(rd("TConcesiones"))
            TFondoRetiro = Val(rd("TFondoRetiro"))
            TAhoDupT = Val(rd("TAhorraDupDin"))
            TDonatiT = Val(rd("TDonativos"))
            TCubSalT = Val(rd("TCubSaludPat"))
            TPlanCua = Val(rd("TPlanCua"))
            TNeto = Val(rd("TNeto"))
            rd.Close()
            conn.Close()
        Catch ex As Exception
            rd.Close()
            conn.Close()
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 255
            Exit Sub
        End Try
        ' With no pay in the year, the method returns before the exemption and totals code, so the
        ' employee adds nothing to the company figures.
        If TPagos = 0 Then Exit Sub
        ' TDss is total pay capped at pMaxSSo. With pMaxSSo at 100000, pay of 120000 gives 100000
        ' and pay of 80000 gives 80000.
        If TPagos <= pMaxSSo Then
            TDss = TPagos
        ElseIf TPagos > pMaxSSo Then
            TDss = pMaxSSo
        End If
3354:
        Dim TSalario As Decimal = 0.00
        b = 0
        Try
            ' ReDim recreates nine zeroed slots, 0 to 8, on every call, so one employee's exempt
            ' buckets never carry into the next.
            ReDim vv(8)
            sql = "SELECT * FROM Nominas WHERE CodigoNM=@Codigo And " &
                "FechaNm>=@FecC AND FechaNM<=@FecT"
            ' The command still holds @Codigo, @FecC and @FecT, so this row-by-row query covers
            ' the same employee and year as the sums above.
            cmd.CommandText = sql
            conn.Open()
            rd = cmd.ExecuteReader()
            Do While rd.Read()
                ' Rows with a null SalExentos are skipped. For the others, the row's wage columns
                ' go into the bucket numbered by SalExentos (1 to 8). A code of 0, or any value
                ' outside 1 to 8, adds nothing.
                If Not IsDBNull(rd("SalExentos")) Then
                    TSalario = Val(rd("TotalSalario")) + Val(rd("Vacaciones")) + Val(rd("Enfermedad")) +
                        Val(rd("Maternidad")) + Val(rd("BonoNavidad"))
                    TSalario = TSalario + Val(rd("SueldosSem")) + Val(rd("SueldoBSem")) +
                        Val(rd("SueldoQui")) + Val(rd("SueldoMen"))
                    b = rd("SalExentos")
                    If b = 0 Then vv(0) = 0
                    If b = 1 Then vv(1) = vv(1) + TSalario
                    If b = 2 Then vv(2) = vv(2) + TSalario
                    If b = 3 Then vv(3) = vv(3) + TSalario
                    If b = 4 Then vv(4) = vv(4) + TSalario
                    If b = 5 Then vv(5) = vv(5) + TSalario
                    If b = 6 Then vv(6) = vv(6) + TSalario
                    If b = 7 Then vv(7) = vv(7) + TSalario
                    If b = 8 Then vv(8) = vv(8) + TSalario
                End If
            Loop
            rd.Close()
            conn.Close()
        Catch ex As Exception
            rd.Close()
            conn.Close()
        End Try
        TDma = TPagos
        '--------------------------------------------------------------------------
        valCal7 = vv(1) + vv(2) + vv(3) + vv(4) + vv(5) + vv(6) + vv(7) + vv(8)
        ' valCal1 is pay minus plan, savings, health-coverage and exempt amounts. Pay 30000, plan
        ' 1000, savings 500, coverage 0 and exempt 2000 give 26500.
        valCal1 = TDma - (TPlanCua + TAhoDupT + TCubSalT + valCal7)
        valCal2 = TPagos - TPlanCua
        valCal3 = TDss - TPropinas
        ' The tip share is tips times pSSoEmp, rounded to cents before it is subtracted in
        ' valCal5.
        valCal4 = TPropinas * pSSoEmp
        valCal4 = Math.Round(valCal4, 2)
        valCal5 = TSegSocR + TSegSocA - valCal4
        ' Age is the year in use minus the birth year, with no month or day taken into account.
        ' 2017 minus 1995 gives 22, which falls in the 16 to 26 range.
        i9 = AnoInUse - Val(Mid(valor7, 7, 4))
        valCal6 = 0
        If i9 >= 16 And i9 <= 26 Then
            ' valCal6 starts as pay plus tips, and valCal8 keeps that gross figure in case the
            ' exempt amount uses it all up.
            valCal6 = TDma + TPropinas
            valCal8 = valCal6
            If valCal6 > 0 Then valCal6 = valCal6 - valCal7
            ' When exempt wages reach or pass the gross amount, valCal6 goes back to the gross,
            ' valCal1 becomes zero and valCal2 takes the gross. The method then returns without
            ' touching the company totals.
            If valCal6 <= 0 Then
                valCal6 = valCal8
                valCal1 = 0.00
                valCal2 = valCal6
                Exit Sub
            End If
            ' Above 40000, the amount in valCal6 is set to 40000. If valCal1 is already over 40000
            ' it is kept. If it is under, valCal1 becomes the excess, so valCal6 of 45000 leaves
            ' valCal1 at 5000. Both branches return before the company totals. A valCal1 of
            ' exactly 40000 matches neither branch and falls through.
            If CSng(valCal6) > 40000 Then
                If CSng(valCal1) > 40000 Then
                    valCal6 = 40000
                    valCal2 = valCal1
                    Exit Sub
                ElseIf CSng(valCal1) < 40000 Then
                    valCal1 = Math.Round(CSng(valCal6) - 40000, 2)
                    valCal6 = 40000
                    valCal2 = valCal1
                    Exit Sub
                End If
            End If
        Else
            ' Employees outside the age range get a zero valCal6, so the whole valCal1 counts as
            ' taxable in TTsSS.
            valCal6 = 0
        End If
        ' Only employees who reach this point add to the company totals. Each TT field is a
        ' running sum that callers must zero before the first employee.
        TTsSS = TTsSS + valCal1 - valCal6
        TTsSA = TTsSA + (TSegSocR + TTSegSocA)
        TTMedicaA = TTMedicaA + (TPagos + TPropinas)
        TTMedicaR = TTMedicaR + TMedicaR
        TTPropinas = TTPropinas + TPropinas
        TTCubSalT = TTCubSalT + TCubSalT
        TTComisiones = TTComisiones + TComisiones
        TTConcesiones = TTConcesiones + TConcesiones
        TTGastoRem = TTGastoRem + TGastoRem
        TTIncTax = TTIncTax + TIncTax
        TTPlanCua = TTPlanCua + TPlanCua
        '---------------------------------------------------------
        ValCalT1 = ValCalT1 + valCal1
        ValCalT2 = ValCalT2 + (TSegSocR + TTSegSocA)
        ValCalT3 = ValCalT3 + (TPagos + TPropinas)
        ValCalT4 = ValCalT4 + TMedicaR
        ValCalT5 = ValCalT5 + TPropinas
        ValCalT6 = ValCalT6 + valCal6
    End Sub

    ''' <summary>
    ''' Builds the RA record and then the RE record as single fixed-width lines and writes each one
    ''' with Print to Fi. Fields are appended in a fixed order, so changing any width moves every
    ''' later column.
    ''' </summary>
    Private Sub W2MagneticoIRS2017Part1()
        ProcessDialog.Label1.Text = "Ejecutando Inicio Variables" : Refresh()
        ' Each record begins with its two-letter type, and every field after it follows directly
        ' with no separator.
        vl = "RA"
        vl = vl & mNumPat.Text                                                          '2
        valor1 = tbPin.Text
        TrimToSpace(valor1, 8)
        vl = vl & valor1
        vl = vl & "1487"
        vl = vl & Space(5)                                                              '5
        ' The flag character plus six characters keep this part seven characters wide whether or
        ' not tbWFID is filled.
        If Trim(tbWFID.Text) <> "" Then
            vl = vl & "1"
            valor1 = tbWFID.Text
            x = TrimToSpace(valor1, 6)
            vl = vl & valor1
        Else
            vl = vl & "0" & Space(6)
        End If               '6
        vl = vl & "99"
        valor1 = tbName.Text
        c = TrimToSpace(valor1, 57)
        vl = vl + c                                                                      '57
        valor1 = Trim(tbDir1.Text)
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c
        valor1 = Trim(tbDir2.Text)
        ' An empty second address line is written as "." rather than left blank.
        If Trim(valor1) = "" Then valor1 = "."
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c
        valor1 = tbCiudad.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c
        valor1 = tbPais.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 2)
        vl = vl & c   '22
        b = mZipcode.Text
        ba = ZipSeparate(b)
        bb = b1                                   '9
        vl = vl & ba
        vl = vl & bb
        vl = vl & Space(45)
        ' The same name and address block is written a second time, with the same widths, right
        ' after 45 spaces.
        valor1 = tbName.Text
        c = TrimToSpace(valor1, 57)
        vl = vl & c
        valor1 = Trim(tbDir1.Text)
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c
        valor1 = Trim(tbDir2.Text)
        If Trim(valor1) = "" Then valor1 = "."
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c
        valor1 = tbCiudad.Text
        valor1 = ParseEspChar(valor1)
        c = TrimToSpace(valor1, 22)
        vl = vl & c
        valor1 = tbPais.Text
        c = TrimToSpace(valor1, 2)
        vl = vl & c
        b = mZipcode.Text
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba
        vl = vl & bb
        vl = vl & Space(45)
        '79
        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27)
        vl = vl & c                                                                     '27
        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15)
        vl = vl & c                                                                     '15
        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5)
        vl = vl & c                                                                      '5 total 47
        vl = vl & Space(3)
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40)
        vl = vl & c                                                           '40 total 90
        vl = vl & Space(3)
        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10)
        vl = vl & c                                                                     '10
        vl = vl + "2"                                                           '2
        ' SelectedIndex 0 to 4 becomes 1 to 5 and is mapped to A, L, S, P or O.
        b = cbs2.SelectedIndex
        b = b + 1
        valor1 = " "
        If b = 1 Then valor1 = "A"
        If b = 2 Then valor1 = "L"
        If b = 3 Then valor1 = "S"
        If b = 4 Then valor1 = "P"
        If b = 5 Then valor1 = "O"
        vl = vl & valor1                                                                  '1
        ' The line ending is added to vl itself, so Print writes the finished record together with
        ' its CRLF.
        vl = vl + Space(12) + vbCrLf                                                  '36+255 Full Record
        Print(Fi, vl)
        ProcessDialog.Label1.Text = "Ejecutando Inicio Récord Empleado" : Refresh()
        '------------------------------------------------------------------------------------------------------
        vl = "RE"
        vl = vl & AnoInUse
        ' The four radio buttons give a blank or 1, 2 or 3 in this one-character field.
        If rb01.Checked = True Then valor1 = " "
        If rb02.Checked = True Then valor1 = "1"
        If rb03.Checked = True Then valor1 = "2"
        If rb04.Checked = True Then valor1 = "3"
        vl = vl & valor1
        rv = ParseChar(mNumPat.Text, "-")
        vl = vl & rv
        ' With rb02 checked, the employer number is written twice. Otherwise the second copy is
        ' nine spaces.
        If rb02.Checked = True Then
            valor1 = rv
        Else
            valor1 = Space(9)
        End If
        vl = vl & valor1                                                          '22
        valor1 = "0"
        If ck2.Checked = True Then valor1 = "1"
        vl = vl & valor1                                                               '23
        vl = vl & Space(13)                                                            '36
        ' The employer's name and address come from FilesDef.SysDatos, not from the form fields
        ' used in the RA record.
        valor1 = FilesDef.SysDatos.sNombrePat
        c = TrimToSpace(valor1, 57)
        vl = vl & c                                                                    '93
        valor1 = FilesDef.SysDatos.sDir1P
        c = TrimToSpace(valor1, 22)
        vl = vl & c                                                                  '115
        valor1 = FilesDef.SysDatos.sDir2P
        c = TrimToSpace(valor1, 22)
        vl = vl & c                                                                  '137
        valor1 = FilesDef.SysDatos.sCiudadP
        c = TrimToSpace(valor1, 22)
        vl = vl & c                                                                  '159
        ' Padding with two spaces and then taking two characters makes the field exactly two wide.
        ' "PR" stays "PR" and an empty value becomes two spaces.
        valor1 = FilesDef.SysDatos.sPaisP & Space(2)
        valor1 = Mid(valor1, 1, 2)
        vl = vl & valor1                                                            '161
        b = FilesDef.SysDatos.sZipP
        ba = ZipSeparate(b)
        bb = b1
        vl = vl & ba                                                                '166
        vl = vl & bb
        vl = vl & Space(1)                                                          '167
        vl = vl & Space(44)
        ' cbs3 index 0 to 5 maps to R, A, H, M, Q or F.
        If cbs3.SelectedIndex = 0 Then valor1 = "R"
        If cbs3.SelectedIndex = 1 Then valor1 = "A"
        If cbs3.SelectedIndex = 2 Then valor1 = "H"
        If cbs3.SelectedIndex = 3 Then valor1 = "M"
        If cbs3.SelectedIndex = 4 Then valor1 = "Q"
        If cbs3.SelectedIndex = 5 Then valor1 = "F"
        vl = vl & valor1                                                           '211
        vl = vl & "P"                                                              '212
        vl = vl & "0"                                                              '213
        valor1 = tbPers.Text
        c = TrimToSpace(valor1, 27)
        vl = vl & c                                                              '240
        valor1 = mPerTel.Text
        c = TrimToSpace(valor1, 15)
        vl = vl & c                                                              '255
        valor1 = tbPerExt.Text
        c = TrimToSpace(valor1, 5)
        vl = vl & c                                                              '260
        valor1 = mPerFax.Text
        c = TrimToSpace(valor1, 10)
        vl = vl & c                                                              '270
        valor1 = tbEmail.Text
        c = TrimToSpace(valor1, 40)
        vl = vl & c                                                              '310
        ' Trailing spaces fill out the record before the CRLF.
        vl = vl + Space(194) & vbCrLf
        Print(Fi, vl)
    End Sub
End Class
