Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    Private Sub NumerSerieGetLast21()
        ' FlagStart stays True while the boxes are cleared and refilled, and is reset at the end.
        FlagStart = True
        b = ""
        tbNumConf.Text = ""
        tbNumInic.Text = ""
        SNumSer = ""
        ' Ascending order with LIMIT 1 returns the lowest serial stored for AnoInUse.
        sql = "SELECT * FROM W2NumSerieAnual WHERE Ano=@Ano ORDER BY NumSerieW2 ASC LIMIT 1"
        Dim con As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        con.Open()
        Dim rd1 As MySqlDataReader = cmd.ExecuteReader()
        Try
            ' With no row for the year, the read throws, the catch closes the connection, SNumSer
            ' stays empty and tbNumInic ends up blank.
            rd1.Read()
            SNumSer = rd1("NumSerieW2")
            rd.Close()
            con.Close()

        Catch ex As Exception
            con.Close()
        End Try

        tbNumInic.Text = String.Format("{0:000###}", SNumSer)

        FlagStart = False
    End Sub
    ''' <summary>
    ''' Loads the year's serial like NumerSerieGetLast21 and also its confirmation number, from the
    ''' same year-dependent column that SaveNumConfirmacion writes.
    ''' </summary>
    Private Sub NumerSerieGetLast()
        b = ""
        tbNumConf.Text = ""
        tbNumInic.Text = ""
        SNumSer = ""
        sql = "SELECT * FROM W2NumSerieAnual WHERE Ano=@Ano ORDER BY NumSerieW2 ASC LIMIT 1"
        Dim con As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        con.Open()
        Dim rd1 As MySqlDataReader = cmd.ExecuteReader()
        Try
            rd1.Read()
            SNumSer = rd1("NumSerieW2")
            ' Years before 2018 use NumConfirmacion; 2018 and later use NumConfirmacion18.
            If AnoInUse < 2018 Then
                tbNumConf.Text = rd1("NumConfirmacion")
            End If
            If AnoInUse >= 2018 Then
                tbNumConf.Text = rd1("NumConfirmacion18")
            End If
            rd.Close()
            con.Close()

        Catch ex As Exception
            con.Close()
        End Try

        tbNumInic.Text = String.Format("{0:000###}", SNumSer)
    End Sub

    Private Sub NumConfRadElectronicaExiste()
        SNumCE = ""
        sql = "SELECT * FROM W2Info WHERE Ano=@Ano"
        ' Only the first NumRadElec in sort order is kept, so the loop below sees at most one row.
        sql = sql & " ORDER BY NumRadElec LIMIT 1"
        Dim con As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        con.Open()
        Try
            rd = cmd.ExecuteReader()
            While rd.Read
                SNumCE = rd("NumRadElec")
            End While
            rd.Close()

        Catch ex As Exception

        Finally
            con.Close()
        End Try

    End Sub

    Private Sub SaveNumeroSerie()
        ' An empty serial box saves nothing.
        c = Trim(tbNumInic.Text)
        If c = "" Then
            Return
        End If
        sql = "INSERT INTO W2NumSerieAnual (Ano, NumSerieW2) VALUES(@Ano, @NumSerie)"

        Dim con As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        cmd.Parameters.AddWithValue("@NumSerie", c)
        con.Open()
        ' The connection is closed even when the insert fails, and the exception still reaches the
        ' caller.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub NumeroSerieDelete()
        ' Removes every serial row stored for AnoInUse.
        sql = "DELETE FROM W2NumSerieAnual WHERE Ano='" & AnoInUse & "'"
        ExecuteSQLCmd(sql)
    End Sub
    Sub GetFormByYear()
        ' Pumping messages first lets a pending cancel set flagi before any work starts.
        Application.DoEvents()
        If flagi Then
            Return
        End If
        Dim zipName As String
        ' Each supported year maps to one archive and one PDF; rbWSS selects the SS variant,
        ' otherwise the BN variant. Any other year exits and leaves FileToOpen as it was.
        Select Case AnoInUse
            Case "2019"
                zipName = "ImpForm20.dll"

                If rbWSS.Checked Then
                    FileToOpen = "499-W2PR-2019-SS-P1.pdf"
                Else
                    FileToOpen = "499-W2PR-2019-BN-P1.pdf"
                End If

                GoTo Ok
            Case "2018"
                zipName = "ImpForm19.dll"

                If rbWSS.Checked Then
                    FileToOpen = "499-W2PR-2018-SS-P1.pdf"
                Else
                    FileToOpen = "499-W2PR-2018-BN-P1.pdf"
                End If

                GoTo Ok
            Case "2017"
                zipName = "ImpForm18.dll"

                If rbWSS.Checked Then
                    FileToOpen = "499-W2PR-2017-SS-P1.pdf"
                Else
                    FileToOpen = "499-W2PR-2017-BN-P1.pdf"
                End If

                GoTo Ok

            Case Else

                Exit Sub
        End Select
Ok:
        UnzipFile(AppDir & "AimPFiles\" & zipName, FileToOpen)
        ' UnzipFile reports failure by setting answer to 255, and FileToSave is then left
        ' unchanged.
        If answer = 255 Then
            Exit Sub
        End If

        FileToSave = AppDir & "AimPr\" & FileToOpen
    End Sub
    Public Sub W2ImprimirPDF()
        Application.DoEvents()
        If flagi Then
            Exit Sub
        End If
        ' A confirmation number already on record that differs from the box needs confirmation;
        ' answer 0 cancels printing, otherwise the box's value becomes the new SNumCE.
        If Not SNumCE = "" And Not SNumCE = tbNumConf.Text Then
            MsgId = "NumConfCam"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                Exit Sub
            End If
            Sus = True
            SNumCE = tbNumConf.Text
        End If

        GetFormByYear()
        ' answer 255 from GetFormByYear means the form PDF could not be extracted.
        If answer = 255 Then
            Exit Sub
        End If
        Application.DoEvents()
        If flagi Then
            Exit Sub
        End If

        Dim i9 As Integer
        Word = "Imprimiendo W2"

        ' When rbImp is checked the bar advances one step per ug3 row; otherwise a single step
        ' covers every row.
        With Imprimir
            .ProgressBar1.Minimum = 1
            .ProgressBar1.Maximum = Me.ug3.Rows.Count
            If Imprimir.rbImp.Checked Then
                .ProgressBar1.Step = 1
            Else
                .ProgressBar1.Step = Me.ug3.Rows.Count
            End If

        End With

        ' valy starts at -1, and the totals page below is printed only if it is above -1 after the
        ' loop and cb4 is checked.
        valy = -1
        ' Clears the running totals that each employee's calculation adds to, so every print run
        ' starts from zero.
        ClearTotVar()
        ' Year-end date as text, for example 2019 gives "20191231".
        f = AnoInUse & "1231"

        ' Called once, after f is set and before any employee is processed.
        ReadPorcientosSegunFecha()

        With Me.ug3
            For Each r2 As UltraGridRow In .Rows
                i2 = r2.Index
                Application.DoEvents()
                If flagi Then
                    Exit Sub
                End If
                Try

                    v = .Rows(i2).Cells(0).Value
                    v1 = .Rows(i2).Cells(1).Value
                    ' Years before 2018 use GetDevengadoW217; later years use
                    ' GetDevengadoW2DeUnEmp.
                    If AnoInUse < 2018 Then
                        GetDevengadoW217()
                    End If

                    If AnoInUse >= 2018 Then
                        GetDevengadoW2DeUnEmp()
                    End If

                    ' answer 255 from the employee calculation, such as a short social security
                    ' number or a read error, ends the whole run and resets answer to 0.
                    If answer = 255 Then
                        answer = 0
                        Exit Sub
                    End If

                    PrintW2CMD()
                Catch ex As Exception
                    Me.ug2.Focus()
                    Exit Sub
                End Try
            Next
        End With

        ' Runs only after every row has been processed.
        SaveNumConfirmacion()
        If cb4.Checked = True And valy > -1 Then
            PrintW2TotalFinalCMD()
        End If

        ' Only when rbImp is unchecked are the queued pages sent with PrintNow.
        If Imprimir.rbImp.Checked Then
        Else
            Imprimir.PrintNow()
        End If

        i9 = 15

        With Imprimir
            .ProgressBar1.Minimum = 0
        End With

    End Sub
    Private Sub SaveNumConfirmacion()

        ' The column is chosen by year, in the same way NumerSerieGetLast reads it; every
        ' W2NumSerieAnual row for the year is updated, and none is added when the year has no row.
        If AnoInUse < 2018 Then

            sql = "UPDATE W2NumSerieAnual SET NumConfirmacion=@NumConf WHERE Ano=@Ano"
        End If

        If AnoInUse >= 2018 Then

            sql = "UPDATE W2NumSerieAnual SET NumConfirmacion18=@NumConf WHERE Ano=@Ano"
        End If


        Dim con As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand


        con.Open()

        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@NumConf", Trim(Me.tbNumConf.Text))
        cmd.Parameters.AddWithValue("@Ano", AnoInUse)
        cmd.ExecuteNonQuery()

        con.Close()

    End Sub

    ''' <summary>
    ''' Reads one employee's personal data and year pay totals, splits pay into taxable and exempt
    ''' parts, and adds the results to the run totals.
    ''' </summary>
    Private Sub GetDevengadoW2DeUnEmp()
        sql = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
        Dim con As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Codigo", v)
        con.Open()
        rd = cmd.ExecuteReader()

        Dim TSalario As Decimal
        Dim TRAPr As Integer
        Try
            rd.Read()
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
            ba = ZipSeparate(b)
            bb = b1
            ' A blank zip code, or the value "E - S", is replaced with "00000".
            If Trim(b) = "" Then
                b = "00000"
            End If
            valor5 = b
            If valor5 = "E - S" Then
                valor5 = "00000"
            End If
            valor6 = rd("SegSoc")
            ' A social security number shorter than nine characters sets answer to 255, which
            ' stops the print run in W2ImprimirPDF.
            If Len(valor6) < 9 Then
                rd.Close()
                con.Close()
                answer = 255
                Exit Sub
            End If
            valor7 = FechaInvertBackE(rd("FechaNac"))
            valor8 = FechaInvertBackE(rd("FechaCese"))
            ' Only "S" prints as single; any other code prints as married.
            If rd("EstCivil") = "S" Then
                valor9 = "SOLTERO(A)"
            Else
                valor9 = "CASADO(A)"
            End If

            rd.Close()
            con.Close()
        Catch ex As Exception
            rd.Close()
            con.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        If AnoInUse >= 2021 Then
            ' Nserie takes whatever W2NumSerieVerify leaves in b.
            W2NumSerieVerify()
            Nserie = b
        End If


        Application.DoEvents()
        If flagi Then
            Exit Sub
        End If


        ' Dates are compared as yyyyMMdd text, for example 2020 gives "20200101" to "20201231".
        ' They are added to the same command that already holds @Codigo, so both payroll queries
        ' below share all three parameters.
        FecC = AnoInUse & "0101"
        FecT = AnoInUse & "1231"
        cmd.Parameters.AddWithValue("@FecC", FecC)
        cmd.Parameters.AddWithValue("@FecT", FecT)
        sql = "SELECT Sum(TotalSalario + Vacaciones + Enfermedad + Maternidad + " &
                "BonoNavidad + SueldosSem + SueldoBSem + SueldoQui + SueldoMen) AS " &
                "TPagos, Sum(DedSegSoc) AS TSegSocR, Sum(Propinas) AS TPropinas, " &
                "Sum(PropinasNS) AS TPropinasNs, Sum(Comisiones) AS TComisiones, " &
                "Sum(Concesiones) AS TConcesiones, Sum(DedMedicare) AS TMedicaR, " &
                "Sum(DedIncTax) AS TIncTax, Sum(PagoTrib1 + PagoTrib2 + " &
                "PagoTrib3) AS TPagTrib, Sum(FondoRetiro) AS TFondoRetiro, " &
                "Sum(AhorraDupDin) AS TAhorraDupDin, Sum(DPlanCual1 + DPlanCual2) " &
                "AS TPlanCua, Sum(GastosReemb) AS TGastoRem, Sum(Donativos) AS " &
                "TDonativos, Sum(CubSaludPat) AS TCubSaludPat, Sum(TotalNeto) " &
                        "AS TNeto FROM Nominas WHERE CodigoNM=@Codigo" &
                " And FechaNm>=@FecC AND FechaNM<=@FecT"

        cmd.CommandText = sql
        con.Open()

        rd = cmd.ExecuteReader()

        Try
            rd.Read()
            ' Year gross combines every salary component with the PagoTrib payments.
            TPagos = Val(rd("TPagos")) + Val(rd("TPagTrib"))

            TSegSocR = Val(rd("TSegSocR"))
            TIncTax = Val(rd("TIncTax"))
            TMedicaR = Val(rd("TMedicaR"))
            TPropinas = Val(rd("TPropinas"))
            If Not IsDBNull(rd("TPropinasNs")) Then
                TPropinasNs = TPropinas + Val(rd("TPropinasNs"))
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
            con.Close()
        Catch ex As Exception
            rd.Close()
            con.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        ' An employee with no pay for the year leaves without adding anything to the run totals.
        If TPagos = 0 Then
            Exit Sub
        End If

        ' TDss is gross capped at pMaxSSo; for example, with a cap of 100000 and pay of 120000 it
        ' becomes 100000.
        If TPagos <= pMaxSSo Then
            TDss = TPagos
        ElseIf TPagos > pMaxSSo Then
            TDss = pMaxSSo
        End If

        TRAPr = 3354

        TSalario = 0
        b = 0

        Try
            ' ReDim gives a fresh zeroed array on every call, so the category sums belong to this
            ' employee only.
            ReDim vv(8)

            sql = "SELECT * FROM Nominas WHERE CodigoNM=@Codigo" &
                    " And FechaNm>=@FecC AND FechaNM<=@FecT"

            cmd.CommandText = sql
            con.Open()

            rd = cmd.ExecuteReader()
            While rd.Read
                ' Rows with a null SalExentos are skipped, and codes 0 or outside 1 to 8 add
                ' nothing. Each row's pay is the same salary components as TPagos without
                ' PagoTrib. For example, two code-3 rows of 500 and 700 leave vv(3) at 1200.
                If Not IsDBNull(rd("SalExentos")) Then
                    TSalario = Val(rd("TotalSalario")) + Val(rd("Vacaciones")) + Val(rd("Enfermedad")) + Val(rd("Maternidad")) + Val(rd("BonoNavidad"))
                    TSalario = TSalario + Val(rd("SueldosSem")) + Val(rd("SueldoBSem")) + Val(rd("SueldoQui")) + Val(rd("SueldoMen"))
                    b = rd("SalExentos")
                    c = rd("NumSerieW2")
                    If b = 0 Then
                        vv(0) = 0
                    End If
                    If b = 1 Then
                        vv(1) = vv(1) + TSalario
                    End If
                    If b = 2 Then
                        vv(2) = vv(2) + TSalario
                    End If
                    If b = 3 Then
                        vv(3) = vv(3) + TSalario
                    End If
                    If b = 4 Then
                        vv(4) = vv(4) + TSalario
                    End If
                    If b = 5 Then
                        vv(5) = vv(5) + TSalario
                    End If
                    If b = 6 Then
                        vv(6) = vv(6) + TSalario
                    End If
                    If b = 7 Then
                        vv(7) = vv(7) + TSalario
                    End If
                    If b = 8 Then
                        vv(8) = vv(8) + TSalario
                    End If
                End If

            End While
            rd.Close()

        Catch

        Finally
            con.Close()
        End Try

        TDma = TPagos

        ' Total exempt pay over all categories.
        valCal7 = vv(1) + vv(2) + vv(3) + vv(4) + vv(5) + vv(6) + vv(7) + vv(8)
        ' For example, pay 30000 less plan 1000, savings 0, health 500 and exempt 2000 gives
        ' valCal1 = 26500.
        valCal1 = TDma - (TPlanCua + TAhoDupT + TCubSalT + valCal7)
        valCal2 = TPagos - TPlanCua
        valCal3 = TDss - TPropinas
        ' Tips times the pSSoEmp rate, rounded to cents.
        valCal4 = TPropinas * pSSoEmp
        valCal4 = Math.Round(valCal4, 2)
        valCal5 = TSegSocR + TSegSocA - valCal4
        ' Year difference between AnoInUse and the four characters at position 7 of the formatted
        ' birth date, taken as a year.
        i9 = AnoInUse - Val(Mid(valor7, 7, 4))
        valCal6 = 0
        ' Applies only when that difference is 16 to 26 inclusive; everyone else gets valCal6 = 0.
        If i9 >= 16 And i9 <= 26 Then
            valCal6 = TDma + TPropinas
            valCal8 = valCal6
            If valCal6 > 0 Then

                valCal6 = valCal6 - valCal7

            End If

            ' When exempt pay uses up all of pay plus tips, valCal6 returns to the gross, valCal1
            ' becomes 0, and the method leaves without adding to the run totals.
            If valCal6 <= 0 Then
                valCal6 = valCal8
                valCal1 = 0
                valCal2 = valCal6
                Exit Sub
            End If

            ' Above 40000, valCal6 is capped at 40000; for example, 50000 with valCal1 of 45000
            ' gives valCal6 40000 and valCal2 45000. A valCal1 of exactly 40000 matches neither
            ' inner test and continues to the totals.
            If CSng(valCal6) > 40000 Then
                If CSng(valCal1) > 40000 Then
                    valCal6 = 40000
                    valCal2 = valCal1

                    Exit Sub
                End If

                If CSng(valCal1) < 40000 Then
                    valCal1 = Math.Round(CSng(valCal6) - 40000, 2)
                    valCal6 = 40000
                    valCal2 = valCal1
                    Exit Sub
                End If
            End If
        Else
            valCal6 = 0
        End If
        ' Running totals for the whole print run, which ClearTotVar resets in W2ImprimirPDF; TTsSS
        ' adds valCal1 less valCal6.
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
        ValCalT1 = ValCalT1 + valCal1
        ValCalT2 = ValCalT2 + (TSegSocR + TTSegSocA)
        ValCalT3 = ValCalT3 + (TPagos + TPropinas)
        ValCalT4 = ValCalT4 + TMedicaR
        ValCalT5 = ValCalT5 + TPropinas
        ValCalT6 = ValCalT6 + valCal6

    End Sub

End Class
