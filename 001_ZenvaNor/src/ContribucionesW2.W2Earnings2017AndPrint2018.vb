Imports System.Data.Common
Imports MySqlConnector
Imports Gnostice.PDFOne
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the shared fields that PrintW22018 prints: name, address, dates and civil status from
    ''' Empleados, then the year's summed Nominas totals, then the exempt tallies and the derived
    ''' amounts valCal1 to valCal6. If either of the first two queries fails, answer is set to 255
    ''' and the method stops early.
    ''' </summary>
    Private Sub GetDevengadoW217()

        sql = "SELECT * FROM Empleados WHERE Codigo=@codigo"

        Dim cn As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = cn.CreateCommand

        cmd.CommandText = sql 'Ejecutamos la sentencia sql
        ' The @codigo parameter stays on cmd, so the later queries reuse it and only add the date
        ' bounds.
        cmd.Parameters.AddWithValue("@codigo", v)

        cn.Open()

        rd = cmd.ExecuteReader

        Try

            ' If no employee matches, Read returns False and the first column access throws, which
            ' lands in the Catch below.
            rd.Read() 'necesario para nos posicionemos en el primer registro y el único

            Nn = rd("Nombre") : Ni = Trim(rd("Inicial")) : Np = Trim(rd("ApellidoPat")) : Nm = Trim(rd("ApellidoMat"))
            valor1 = Trim(rd("Dire1")) : valor2 = Trim(rd("Dire2")) : valor3 = Trim(rd("Ciudad")) : valor4 = Trim(rd("Pais"))
            b = rd("ZipCode")
            ba = ZipSeparate(b)
            bb = b1
            ' A blank zip code or the value "E - S" is printed as "00000".
            If Trim(b) = "" Then b = "00000"
            valor5 = b
            If valor5 = "E - S" Then valor5 = "00000"
            valor6 = rd("SegSoc") : valor7 = FechaInvertBackE(rd("FechaNac")) : valor8 = FechaInvertBackE(rd("FechaCese"))

            If rd("EstCivil") = "S" Then
                valor9 = "SOLTERO(A)"
            Else : valor9 = "CASADO(A)"
            End If


            ' Each address line passes through ParseChar once for '#', then '/', then '\', and
            ' each call works on the previous call's output.
            valor1 = ParseChar(valor1, "#") : valor2 = ParseChar(valor2, "#")
            valor1 = ParseChar(valor1, "/") : valor2 = ParseChar(valor2, "/")
            valor1 = ParseChar(valor1, "\") : valor2 = ParseChar(valor2, "\")


            rd.Close() 'debe cerrarse
            cn.Close() 'debe cerrarse

        Catch ex As Exception
            rd.Close() 'debe cerrarse
            cn.Close() 'debe cerrarse
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' This is the same 255 set in the second Catch, so the caller sees one failure code
            ' from either query.
            answer = &HFF
            Exit Sub
        End Try


        Dim nRows As Integer = ug2.Rows.Count

        For x As Integer = 0 To nRows
        Next

        ' DoEvents lets the form handle pending clicks, so a flagi set during them stops the work
        ' before the totals query runs.
        Application.DoEvents() : If flagi = True Then Exit Sub

        ' With AnoInUse 2018 the bounds are "20180101" and "20181231", both inclusive, covering
        ' the whole year.
        FecC = AnoInUse & "0101" : FecT = AnoInUse & "1231"

        ' Returns one row of year totals. TPagos sums the nine pay columns here, and the tribute
        ' payments are added to it after the read.
        sql = "SELECT Sum(TotalSalario + Vacaciones + Enfermedad + Maternidad + BonoNavidad + SueldosSem + SueldoBSem + SueldoQui + SueldoMen) AS TPagos, " _
            & "Sum(DedSegSoc) AS TSegSocR, Sum(Propinas) AS TPropinas, Sum(PropinasNS) AS TPropinasNs, Sum(Comisiones) AS TComisiones, " _
            & "Sum(Concesiones) AS TConcesiones, Sum(DedMedicare) AS TMedicaR, Sum(DedIncTax) AS TIncTax, Sum(PagoTrib1 + PagoTrib2 + PagoTrib3) AS TPagTrib, " _
            & "Sum(FondoRetiro) AS TFondoRetiro, Sum(AhorraDupDin) AS TAhorraDupDin, " _
            & "Sum(DPlanCual1 + DPlanCual2) AS TPlanCua, Sum(GastosReemb) AS TGastoRem, Sum(Donativos) AS TDonativos, Sum(CubSaludPat) AS TCubSaludPat, " _
            & "Sum(TotalNeto) AS TNeto " _
            & "FROM Nominas " _
            & "WHERE CodigoNM=@codigo And FechaNm>=@fecC AND FechaNM<=@fecT"


        cmd.CommandText = sql
        ' These date parameters also stay on cmd for the per-row query further down.
        cmd.Parameters.AddWithValue("@fecC", FecC)
        cmd.Parameters.AddWithValue("@fecT", FecT)

        cn.Open()

        rd = cmd.ExecuteReader

        Try
            rd.Read()

            TPagos = Val(rd("TPagos")) + Val(rd("TPagTrib")) : TSegSocR = Val(rd("TSegSocR")) : TIncTax = Val(rd("TIncTax"))
            TMedicaR = Val(rd("TMedicaR")) : TPropinas = Val(rd("TPropinas"))
            If Not IsDBNull(rd("TPropinasNs")) Then TPropinasNs = TPropinas + Val(rd("TPropinasNs"))
            TGastoRem = Val(rd("TGastoRem")) : TComisiones = Val(rd("TComisiones")) : TConcesiones = Val(rd("TConcesiones"))
            TFondoRetiro = Val(rd("TFondoRetiro")) : TAhoDupT = Val(rd("TAhorraDupDin")) : TDonatiT = Val(rd("TDonativos"))
            TCubSalT = Val(rd("TCubSaludPat"))
            TPlanCua = Val(rd("TPlanCua")) : TNeto = Val(rd("TNeto"))

            rd.Close() 'debe cerrarse
            cn.Close() 'debe cerrarse

        Catch ex As Exception
            rd.Close() 'debe cerrarse
            cn.Close() 'debe cerrarse
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        If TPagos = 0 Then Exit Sub


        ' Caps the Social Security base: with TPagos 120000 and pMaxSSo 100000, TDss becomes
        ' 100000. With TPagos 80000, TDss stays 80000.
        If TPagos <= pMaxSSo Then TDss = TPagos
        If TPagos > pMaxSSo Then TDss = pMaxSSo

        Dim r As Decimal = 0

        Try
            ' ReDim gives slots 0 to 8, all zero, on every call.
            ReDim vv(8)

            sql = "SELECT * FROM Nominas WHERE CodigoNM=@codigo And FechaNm>=@fecC AND FechaNM<=@fecT"
            cmd.CommandText = sql

            cn.Open()

            rd = cmd.ExecuteReader

            While rd.Read

                ' Rows with a NULL category are skipped. For the rest, the row's nine pay columns
                ' are added to the slot of its category. A category of 0, or any value outside 1
                ' to 8, adds nothing.
                If Not IsDBNull(rd("SalExentos")) Then
                    r = Val(rd("TotalSalario")) + Val(rd("Vacaciones")) + Val(rd("Enfermedad")) + Val(rd("Maternidad")) + Val(rd("BonoNavidad"))
                    r = r + Val(rd("SueldosSem")) + Val(rd("SueldoBSem")) + Val(rd("SueldoQui")) + Val(rd("SueldoMen"))

                    b = rd("SalExentos")

                    If b = 0 Then vv(0) = 0
                    If b = 1 Then vv(1) += r
                    If b = 2 Then vv(2) += r
                    If b = 3 Then vv(3) += r
                    If b = 4 Then vv(4) += r
                    If b = 5 Then vv(5) += r
                    If b = 6 Then vv(6) += r
                    If b = 7 Then vv(7) += r
                    If b = 8 Then vv(8) += r

                End If

            End While

            rd.Close() 'debe cerrarse
            cn.Close() 'debe cerrarse

        Catch ex As Exception
            rd.Close() 'debe cerrarse
            cn.Close() 'debe cerrarse
        End Try

        TDma = TPagos

        ' Example: TPagos 50000, TPlanCua 2000 and commissions, concessions and tips of 1000 each
        ' give valCal1 = 49000 and valCal2 = 48000.
        valCal1 = TPagos + TPlanCua - (TComisiones + TConcesiones + TPropinas) 'Sueldo Limpio Pagado
        valCal2 = TPagos - TPlanCua  'Pagos Brutos menos Plan Cualificado
        valCal3 = TDss - TPropinas
        ' Example: tips 1000 with pSSoEmp 0.05 give valCal4 = 50.00, so valCal5 = TSegSocR -
        ' 50.00.
        valCal4 = TPropinas * pSSoEmp : valCal4 = Math.Round(valCal4, 2)
        valCal5 = TSegSocR - valCal4

        ' Takes the birth year from characters 7 to 10 of valor7, so the age is the age reached
        ' during the year, whatever the month and day.
        i9 = AnoInUse - Val(Mid(valor7, 7, 4))

        valCal6 = 0

        ' Ages 16 to 26 inclusive qualify. Everyone else keeps valCal6 = 0, which later decides
        ' that TPagos is printed instead of an exempt amount.
        If i9 >= 16 And i9 <= 26 Then

            valCal6 = valCal1 + (TComisiones + TConcesiones + TPropinas) - TPlanCua
            valCal8 = valCal6
            ' valCal8 keeps the full pay, including commissions, concessions and tips, less the
            ' qualified plan. valCal6 first becomes the excess of valCal1 over 40000, and from
            ' 2018 on a positive excess is reduced further by valCal7.
            valCal6 = valCal1 - 40000.0F : If AnoInUse >= 2018 And valCal6 > 0 Then valCal6 -= valCal7

            ' Example: valCal1 30000 gives an excess of -10000, so the whole valCal8 is exempt and
            ' valCal1 becomes 0.
            If valCal6 <= 0 Then
                valCal6 = valCal8
                valCal1 = 0
                valCal2 = valCal6

            ElseIf valCal6 < 40000.0F Then
                valCal1 = valCal6
                valCal6 = 40000
                valCal2 = valCal1
            ElseIf valCal6 >= 40000.0F Then
                valCal1 = valCal6
                valCal6 = 40000
                valCal2 = valCal1
            Else

            End If

        Else : valCal6 = 0

        End If


    End Sub


    ''' <summary>
    ''' Picks the layout by AnoInUse. A year other than 2017 or 2018 prints nothing.
    ''' </summary>
    Private Sub PrintW2CMD()

        If AnoInUse = 2018 Then PrintW22018()
        If AnoInUse = 2017 Then PrintW22017()

    End Sub


    ''' <summary>
    ''' Writes one employee page from the fields GetDevengadoW217 filled. Each item is placed by
    ''' setting b to the text and cux and cuy before the print call.
    ''' </summary>
    Private Sub PrintW22018()

        PTy = 1 : MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0

        Dim pd = Imprimir

        ' valy = -1 starts a new PDF control. Otherwise pages from FileToSave are appended and the
        ' current page number moves forward, so this employee goes onto a fresh page.
        If valy = -1 Then
            pd.InitializePDFControl()
        Else
            pd.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            pd.PdfPrinter.Document.CurrentPageNo += 1
        End If

        cux = 50 : b = Nn : If Ni <> "" Then b = Nn & " " & Ni
        cuy = 76 : pd.PrintText()
        b = Np : If Nm <> "" Then b = b & " " & Nm
        cuy = 112 : pd.PrintText()

        ' cy1 is the line spacing. A second address line is printed only when present, and it
        ' pushes the city line down by one step.
        cy1 = 12 : b = valor1 : cuy = 142 : pd.PrintText()
        If valor2 <> "" Then cuy += cy1 : b = valor2 : pd.PrintText()

        b = valor5 : If Len(b) > 5 Then c = ZipChange(b)
        b = valor3 & " " & valor4 & " " & b
        cuy += cy1 : pd.PrintText()

        ' The birth date is printed only when the young-worker exemption applied, split from
        ' valor7 into characters 4-5, 1-2 and 7-10.
        If valCal6 > 0 Then
            cuy = 187 : b = Mid(valor7, 4, 2) : cux = 142 : pd.PrintText() : b = Mid(valor7, 1, 2) : cux = 184 : pd.PrintText()
            b = Mid(valor7, 7, 4) : cux = 218 : pd.PrintText()
        End If

        ' Employer names longer than 39 characters use PrintReduceText(7) at y 226 instead of
        ' PrintText at y 222.
        cy1 = 10 : cux = 50 : b = SysDatos.sNombrePat : If Len(b) > 39 Then cuy = 226 : pd.PrintReduceText(7) Else cuy = 222 : pd.PrintText()
        b = SysDatos.sDir1P : cuy += cy1 : pd.PrintText()
        If Trim(SysDatos.sDir2P) <> "" Then cuy += cy1 : b = SysDatos.sDir2P : pd.PrintText()
        b = SysDatos.sZipP : If Len(b) > 5 Then c = ZipChange(b)
        b = SysDatos.sCiudadP & " " & b : cuy += cy1 : pd.PrintText()
        ' The employer phone is printed only when cb5 is checked.
        If cb5.Checked = True Then cuy = 267 : cux = 140 : b = FormatTel(SysDatos.sTelVoz, 0) : pd.PrintText()

        ' The termination date uses the same character split as the birth date and is skipped when
        ' empty.
        If valor8 <> "" Then
            Dim y1, y2, y3 As String
            y1 = Mid(valor8, 7, 4) : y2 = Mid(valor8, 1, 2) : y3 = Mid(valor8, 4, 2)
            cuy = 288 : cux = 141 : b = y3 : pd.PrintText()
            cux = 184 : b = y2 : pd.PrintText() : cux = 220 : b = y1 : pd.PrintText()
        End If

        b = SNumCE : cuy = 321 : cux = 100 : pd.PrintText() : b = v1 : cuy = 348 : cux = 95 : pd.PrintText()

        ' cy1 now serves as a horizontal offset, so the right-aligned amounts below end at x 246.
        cux = 276 : cy1 = 30

        cuy = 77 : b = SSFormatE(valor6) : pd.PrintText() : cuy = 110 : b = SSFormatP(SysDatos.sNumPatSS) : pd.PrintText()

        cux -= cy1
        cuy = 147 : b = FormatNumber(TCubSalT, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 182 : b = FormatNumber(TDonatiT, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()

        If vv(3) > 0 Then
            b = "x" : cuy = 249 : cux = 260 : pd.PrintText()
        End If

        ' Gross pay goes in this spot only without an exemption. With one, valCal6 is printed
        ' lower with an "E" beside it.
        cux = 360 : If valCal6 = 0 Then cuy = 56 : b = FormatNumber(TPagos, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()

        cuy = 78 : b = FormatNumber(TComisiones, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 98 : b = FormatNumber(TConcesiones, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 118 : b = FormatNumber(TPropinas, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        ' Pay plus commissions, concessions and tips is printed twice, in the first column and
        ' again in the second at x 480.
        Dim tPgComPropina As Decimal = TPagos + TComisiones + TConcesiones + TPropinas
        cuy = 139 : b = FormatNumber(tPgComPropina, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 168 : b = FormatNumber(TGastoRem, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 193 : b = FormatNumber(TIncTax, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()

        cuy = 223 : b = FormatNumber(TFondoRetiro, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 252 : b = FormatNumber(TPlanCua, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        If valCal6 > 0 Then cuy = 286 : b = FormatNumber(valCal6, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight() : b = "E" : cux = 376 : pd.PrintText()

        cux = 360 : cuy = 367 : b = FormatNumber(TAhoDupT, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()

        cux = 480 : cuy = 76 : b = FormatNumber(valCal3, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 122 : b = FormatNumber(valCal5, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 168 : b = FormatNumber(tPgComPropina, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 216 : b = FormatNumber(TMedicaR, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()
        cuy = 261 : b = FormatNumber(TotSujMR, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) : pd.PrintAlignRight()


        SumarTotalesW2()

        ' When rbImp is checked, the page prints now and valy returns to -1, so the next employee
        ' starts a new control. Otherwise the next call appends to the same document.
        valy += 1
        If Imprimir.rbImp.Checked = True Then pd.PrintNowEach() : valy = -1 Else pd.UpdateProgressbar()

        pd = Nothing

    End Sub

End Class
