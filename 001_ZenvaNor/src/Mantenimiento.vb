Imports Gnostice.PDFOne
Imports MySqlConnector
''' <summary>
''' Hosts both maintenance jobs behind ub2: employee-record verification fills ListBox1, and the
''' wage-base recalculation rewrites the subject totals of Nominas rows. Progress, cancellation and
''' results are shared through the fields below and through shared values such as b, answer, valor
''' and AnoInUse.
''' </summary>
Public Class Mantenimiento
    'Imprimir----------
    Private WithEvents docToPrintPreview As New PrintPreviewDialog
    Private WithEvents docToPrint As New Printing.PrintDocument
    Dim docPageDlg As New PageSetupDialog
    Dim docPrintDlg As New PrintDialog
    ''' <summary>
    ''' Error count from the last verification; shown in Label8 when the error panel opens.
    ''' </summary>
    Dim erroresEncontrados As Int64
    ''' <summary>
    ''' pID values of payroll rows already rewritten in the current recalculation. Cleared at the
    ''' start of each RecrearTotales run.
    ''' </summary>
    Dim CodUsados As New List(Of Integer)()
    ' Parte 2 ----------------------
    Dim FechaB As String
    ''' <summary>
    ''' Set by ub1 while its caption is "Cancelar" and polled inside both loops. Verification also
    ''' sets it to True when it finds errors, so Procesar stops before recalculating.
    ''' </summary>
    Dim CancelNow As Boolean = False
    ''' <summary>
    ''' 1 when the payroll row's EmpAgrNS is true, otherwise 2; selects which deduction and
    ''' subject-base columns a row uses.
    ''' </summary>
    Dim ClaseEmpleado As Byte
    ''' <summary>
    ''' Year of the previous payroll row processed. When the next row's year differs, the running
    ''' bases restart at zero.
    ''' </summary>
    Dim AnoCal As String
    ''' <summary>
    ''' Most recent payroll year found at load; always the end of the recalculation range.
    ''' </summary>
    Dim UltAno As String
    ''' <summary>
    ''' Running year-to-date subject bases for the current employee and year. TotBothSsSa is the
    ''' combined SS+SA base compared with the SS cap.
    ''' </summary>
    Dim TTotSujSS As Decimal
    Dim TTotSujSA As Decimal
    Dim TTotSujDs As Decimal
    Dim TTotSujIc As Decimal
    Dim TotBothSsSa As Decimal
    ''' <summary>
    ''' Running sum of TotalPagos across all of the current employee's rows in range. It is reset
    ''' per employee, not per year.
    ''' </summary>
    Dim VTotal As Decimal
    Dim rdNm As MySqlDataReader
    Dim ConnectMStr As String
    ''' <summary>
    ''' FlagStart stays True while the combo is filled, so its SelectedIndexChanged handler and ub2
    ''' ignore events. UP1 is moved to the top-left corner so that, once shown, it covers the option
    ''' controls.
    ''' </summary>
    Private Sub Mantenimiento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SuspendLayout()
        FlagStart = True
        Me.KeyPreview = True
        UP1.Location = New System.Drawing.Point(2, 2)
        GetAnoMasReciente()
        Me.ResumeLayout()
        Me.Text = SysDatos.sNombrePat
        FlagStart = False
        Me.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' FechaNM values are strings whose first four characters are the year. Example: min "20190102"
    ''' and max "20230615" fill the combo with 2023, 2022, 2021, 2020 and 2019, and Label4 shows
    ''' "2019".
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim vFechaMayor As String = "", VFechaMenor As String = ""
        Using Conectar As New MySqlConnection(GetMariaDBConnString())
            Using MyCmd4 As MySqlCommand = Conectar.CreateCommand
                MyCmd4.CommandText = "SELECT MIN(FechaNM) AS FechaMenor, MAX(FechaNM) AS FechaMayor FROM Nominas"
                Conectar.Open()
                Using rd As MySqlDataReader = MyCmd4.ExecuteReader()
                    If rd.Read Then
                        If Not IsDBNull(rd("FechaMayor")) Then
                            vFechaMayor = rd("FechaMayor").ToString
                        End If
                        If Not IsDBNull(rd("FechaMenor")) Then
                            VFechaMenor = rd("FechaMenor").ToString
                        End If
                    End If
                End Using
            End Using
        End Using
        ComboBox1.Items.Clear()
        ' An empty Nominas table makes MIN/MAX return NULL. Both strings stay empty, so the combo
        ' is left with no items and the year values are not set.
        If vFechaMayor = "" OrElse VFechaMenor = "" Then
            Exit Sub
        End If
        FechaMasReciente = vFechaMayor
        FechaMasVieja = VFechaMenor
        Dim intFechaMayor As Integer = Val(Mid(vFechaMayor, 1, 4))
        Dim intFechaMenor As Integer = Val(Mid(VFechaMenor, 1, 4))

        AnoInUse = intFechaMayor.ToString
        UltAno = AnoInUse

        ' Years are listed in descending order, so index 0 is the latest year.
        For i As Integer = intFechaMayor To intFechaMenor Step -1
            ComboBox1.Items.Add(i.ToString)
        Next
        ' AnoDefault keeps the last chosen year across openings of this form. Without it, the
        ' latest year is selected and remembered.
        If AnoDefault <> "" Then
            ComboBox1.Text = AnoDefault
            AnoInUse = AnoDefault
        ElseIf ComboBox1.Items.Count > 0 Then
            ComboBox1.SelectedIndex = 0
            AnoDefault = ComboBox1.Text
        End If
        ' The oldest year becomes the start year when ck2 is chosen.
        Label4.Text = intFechaMenor.ToString
        FontDef = New Font(Compdata.CkFuentes, Compdata.CkPitchs)
    End Sub

    ''' <summary>
    ''' Ignored during load, so filling the items does not overwrite AnoInUse or AnoDefault.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If FlagStart Then Exit Sub
        AnoInUse = ComboBox1.SelectedItem
        AnoDefault = AnoInUse
    End Sub

    ''' <summary>
    ''' Builds the error listing on a PDF template unzipped from ImpEsp.dll. answer = 255 reports
    ''' that the template is missing. Text is placed by setting b (the text) and cux/cuy
    ''' (coordinates) before each Imprimir call.
    ''' </summary>
    Private Sub PrintErroresEmpleadosPDF()
        If ListBox1.Items.Count = 0 Then Exit Sub
        FileToOpen = "NoBorrar.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        PTy = 1        '1=Portrait   2=Horizontal
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0
        Imprimir.InitializePDFControl()
        Imprimir.ProgressBar1.Value = 10
        Try
            With Imprimir
                ' Page header: company name, today's date and a title at y = 20, 35 and 50. Error
                ' lines then start at y = 70.
                cux = 240
                cuy = 20
                b = SysDatos.sNombrePat
                .PrintAlignCenter()
                cuy = 35
                b = Format(Today(), "MM/dd/yyyy")
                .PrintAlignCenter()
                cuy = 50
                b = "Errores Encontrados en los Datos de Empleados"
                .PrintAlignCenter2()
                cuy = 70
                For i0 As Integer = 0 To ListBox1.Items.Count - 1
                    ' The check runs before each line, and lines advance 14 units. A page
                    ' therefore holds 48 lines, at y = 70, 84, … 728. The next line would be at
                    ' 742, so a new template page is appended and the header is repeated.
                    If cuy > 740 Then
                        .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        .PdfPrinter.Document.CurrentPageNo += 1
                        cux = 240
                        cuy = 20
                        b = SysDatos.sNombrePat
                        .PrintAlignCenter()
                        cuy = 35
                        b = Format(Today(), "MM/dd/yyyy")
                        .PrintAlignCenter()
                        cuy = 50
                        b = "Errores Encontrados en los Datos de Empleados"
                        .PrintAlignCenter2()
                        cuy = 70
                    End If
                    b = ListBox1.Items(i0).ToString
                    cux = 20
                    .PrintReduceText(7)
                    cuy += 14
                Next
            End With
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        With Imprimir
            .ProgressBar1.Value = 100
            .PrintNow()
            .ProgressBar1.Value = 0
        End With
        ' The form is closed once the PDF has been handed to PrintNow.
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Verification must run first. If it leaves CancelNow True, because of errors or a cancel,
    ''' recalculation is skipped so the records can be corrected. ck2 recalculates from the oldest
    ''' year and ck3 from the combo year. With neither checked, the button caption is restored.
    ''' </summary>
    Private Sub Procesar()
        BotonOn()

        If ck1.Checked Then 'Los records
            ProcesarVerificacionDatosEmpleados()
            If CancelNow Then
                BotonOff()
                Exit Sub
            End If
        End If

        If ck2.Checked Then
            FlagM = 2
            RecalcularSoloTotales(Label4.Text)
        ElseIf ck3.Checked Then
            FlagM = 2
            RecalcularSoloTotales(ComboBox1.Text)
        Else
            BotonOff()
        End If
    End Sub

    ''' <summary>
    ''' ub1's caption doubles as state: "Cancelar" makes ub1_Click request cancellation instead of
    ''' closing the form.
    ''' </summary>
    Private Sub BotonOn()
        CancelNow = False
        ub1.Text = "Cancelar"
        Me.Refresh()
    End Sub

    Private Sub BotonOff()
        CancelNow = False
        ub1.Text = "Salir"
    End Sub

    ''' <summary>
    ''' Wired to both ck1 and ck4. Checking verification clears the year-based recalculation option.
    ''' </summary>
    Private Sub ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click, ck4.Click
        If ck1.Checked Then ck3.Checked = False
    End Sub

    ''' <summary>
    ''' ck2 and ck3 are kept mutually exclusive. The year combo is only visible when ck3 is checked.
    ''' </summary>
    Private Sub ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        ck3.Checked = False
        If ck2.Checked Then ComboBox1.Visible = False
    End Sub

    Private Sub ck3_Click(sender As Object, e As EventArgs) Handles ck3.Click
        ck2.Checked = False
        If Not ck3.Checked Then
            ComboBox1.Visible = False
        Else
            ComboBox1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' ck4 checked checks every employee. Otherwise only employees with at least one payroll dated
    ''' within the combo year are checked, using the bounds yyyy0101 to yyyy1231 against the string
    ''' FechaNM.
    ''' </summary>
    Private Sub ProcesarVerificacionDatosEmpleados()
        ListBox1.Items.Clear()
        Dim nombreEmpleado As String
        ConnectMStr = GetMariaDBConnString()
        Dim dSet As New DataSet("Empleados")
        Using conn As New MySqlConnection(ConnectMStr)
            Dim cmdC As MySqlCommand = conn.CreateCommand         'Abre cursor para Preparación Nóminas
            If ck4.Checked Then
                cmdC.CommandText = "SELECT * FROM Empleados"
            Else
                cmdC.CommandText = "SELECT * FROM Empleados e WHERE EXISTS (SELECT 1 FROM Nominas n WHERE n.CodigoNM=e.Codigo AND n.FechaNM>=@FecIni AND n.FechaNM<=@FecFin)"
                cmdC.Parameters.AddWithValue("@FecIni", ComboBox1.Text & "0101")
                cmdC.Parameters.AddWithValue("@FecFin", ComboBox1.Text & "1231")
            End If
            conn.Open()
            Using dap As New MySqlDataAdapter
                dap.SelectCommand = cmdC
                dap.Fill(dSet)
                ' b temporarily holds the row count that becomes the progress bar maximum. Later
                ' in the loop it is reused for text.
                b = dSet.Tables(0).Rows.Count
            End Using
            ProgressBar1.Minimum = 1
            ProgressBar1.Maximum = b
            i2 = 0
            i5 = b / 4
            i5 = Math.Round(i5, 0)
            nombreEmpleado = ""
            erroresEncontrados = 0
            For Each row As DataRow In dSet.Tables(0).Rows
                valor = row("Nombre")
                valor1 = row("Inicial")
                valor2 = row("ApellidoPat")
                valor3 = row("ApellidoMat")
                ' After this call, valor holds the name used in every message for this employee.
                ParseNombrePropio(valor, valor1, valor2, valor3)
                nombreEmpleado = valor

                ' Any social security value shorter than 9 characters is reported.
                If Len(row("SegSoc")) < 9 Then 'Viene Formatos Legales PR - W2s
                    ListBox1.Items.Add("El Número de Seg Social de " & nombreEmpleado & " está incompleto - Error Fatal")
                    erroresEncontrados += 1
                End If
                rv = row("EstCivil")
                ' Only "C" or "S" is accepted as marital status.
                If rv <> "C" And rv <> "S" Then
                    ListBox1.Items.Add("El Estatus Civil de " & nombreEmpleado & " está incorrecto - Error Viene Inc Tax")
                    erroresEncontrados += 1
                End If
                If Trim(row("Departamento")) = "" Then 'Viene Formatos Legales PR 
                    ListBox1.Items.Add("El Nombre del Departamento " & nombreEmpleado & " no Existe - Error Fatal")
                    erroresEncontrados += 1
                End If
                b = Trim(row("FechaNac"))
                If b = "" Then 'Viene Calculo Vacaciones
                    ListBox1.Items.Add("La Fecha de nacimiento de " & nombreEmpleado & " está errónea, - Error Viene Calculo Vacaciones")
                    erroresEncontrados += 1
                End If

                ' An hourly rate is flagged only when it has no decimal point and evaluates to
                ' zero. "0.00" passes, while "0" or an empty value is reported.
                If InStr(row("TipoHora1"), ".") = 0 And Val(row("TipoHora1")) = 0 Then 'Viene Preparación 
                    ListBox1.Items.Add("El Tipo por Hora 1 de " & nombreEmpleado & " está erróneo, - Error Viene Preparación Nóminas")
                    erroresEncontrados += 1
                End If
                If Trim(row("ClaFondo")) = "" Then ' Viene Planilla Fondo
                    ListBox1.Items.Add("La Clasificación del Fondo de " & nombreEmpleado & " está incompleta, - Error viene Planilla Fondo")
                    erroresEncontrados += 1
                End If
                If Trim(row("Dire1")) = "" Then ' Viene W2s Append
                    ListBox1.Items.Add("La Dirección 'línea 1' de " & nombreEmpleado & " está incompleta, - Error viene W2s")
                    erroresEncontrados += 1
                End If
                If Trim(row("Ciudad")) = "" Then 'Viene W2s Apped
                    ListBox1.Items.Add("La Dirección 'Ciudad' de " & nombreEmpleado & " está incompleta, - Error viene W2s")
                    erroresEncontrados += 1
                End If
                If Trim(row("Pais")) = "" Then 'Viene W2s Apped
                    ListBox1.Items.Add("La Dirección 'País' de " & nombreEmpleado & " está incompleta, - Error viene W2s")
                    erroresEncontrados += 1
                End If
                ' A 7-character zip gets two leading zeros to reach 9 characters. Only 5 or 9
                ' characters go on to ZipChange, whose result must be 5 or 10 characters long.
                b = row("ZipCode").ToString.Trim
                If Len(b) = 7 Then b = "00" & b
                If Len(b) <> 5 AndAlso Len(b) <> 9 Then
                    ListBox1.Items.Add("La Dirección 'Zip Code' de " & nombreEmpleado & " está incompleto, - Error viene W2s")
                    erroresEncontrados += 1
                    ' A bad length is reported once and skips the ZipChange check, but still
                    ' reaches the "000" test below.
                    GoTo sigte
                Else
                    b = ZipChange(b)
                End If
                If Len(b) <> 5 AndAlso Len(b) <> 10 Then
                    ListBox1.Items.Add("La Dirección 'Zip Code' de " & nombreEmpleado & " está incompleto, - Error viene W2s")
                    erroresEncontrados += 1
                End If
sigte:
                ' The test uses the stored value, not the padded b. A stored "0612345" starts with
                ' "061" and passes here.
                If Mid(row("ZipCode").ToString, 1, 3) = "000" Then
                    ListBox1.Items.Add("La Dirección 'Zip Code' de " & nombreEmpleado & " está incompleto, - Error viene W2s")
                    erroresEncontrados += 1
                End If

                ProgressBar1.PerformStep()
                i2 += 1
                ' Pending UI events are pumped every 10 employees, which is how a click on
                ' Cancelar reaches CancelNow.
                If i2 >= 10 Then
                    i2 = 0
                    Application.DoEvents()
                End If
                If CancelNow Then
                    ' 92 is the shared code for an interrupted or failed run.
                    answer = 92
                    Exit Sub
                End If
            Next
        End Using
        ProgressBar1.Value = ProgressBar1.Maximum
        Me.Refresh()
        ' With errors, the panel and count are shown and CancelNow is set so Procesar stops. With
        ' none, a completion message is shown and the form closes.
        If ListBox1.Items.Count - 1 > -1 Then
            UP1.Visible = True
            Label8.Text = erroresEncontrados
            CancelNow = True
        Else
            MsgId = "VerificacionTerminada"
            ErrMsgDialog.ShowDialog()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' answer = 92 from RecrearTotales means it was cancelled or failed, so nothing is saved.
    ''' Otherwise today's date is stored as FechaUltRecons and persisted.
    ''' </summary>
    Private Sub RecalcularSoloTotales(AnoDesde As String)
        RecrearTotales(AnoDesde)
        If answer = 92 Then
            MsgId = "ReconsNoTerminada"
            ErrMsgDialog.ShowDialog()
            Me.Close() : Me.Dispose()
            Exit Sub
        End If
        c = Format(Today(), "MM/dd/yyyy")
        Compdata.FechaUltRecons = c
        CompdataXmlSaveNormal()
        MsgId = "RecalculoTotalesTerminado"
        ErrMsgDialog.ShowDialog()
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Recomputes the subject bases of every payroll row from January 1 of AnoDesde to December 31
    ''' of UltAno. Three connections are used because each can hold only one open reader. conn
    ''' streams employees, connE streams each employee's payrolls, and connN runs the updates while
    ''' both readers stay open.
    ''' </summary>
    Sub RecrearTotales(AnoDesde As String)
        CodUsados.Clear()
        Dim ConnectStr As String = GetMariaDBConnString()
        FecC = Trim(AnoDesde) & "0101"
        FecT = Trim(UltAno) & "1231"
        Try
            Using conn As New MySqlConnection(ConnectStr)
                Using connE As New MySqlConnection(ConnectStr)
                    Using connN As New MySqlConnection(ConnectStr)
                        conn.Open()
                        connE.Open()
                        Dim cmde As MySqlCommand = conn.CreateCommand
                        ' Count of employees, used as the progress maximum.
                        cmde.CommandText = "SELECT COUNT(*) as Cnt FROM Empleados"
                        Dim rde As MySqlDataReader = cmde.ExecuteReader
                        rde.Read()
                        valz2 = rde("Cnt")
                        ProgressBar5.Maximum = valz2
                        valx = 1
                        rde.Close()
                        Dim cmd As MySqlCommand = conn.CreateCommand
                        cmd.CommandText = "SELECT * FROM Empleados"
                        Dim rdx As MySqlDataReader = cmd.ExecuteReader
                        Dim cmdN As MySqlCommand = connE.CreateCommand   'Abre cursor para Preparación Nóminas
                        Dim cmd22 As MySqlCommand = connN.CreateCommand
                        Do While rdx.Read
                            ' Per-employee reset: running bases, VTotal and the values carried
                            ' from high-pay rows start at zero for each employee.
                            CodigoActual = rdx("Codigo")
                            VTotal = 0
                            ValCalT2 = 0
                            ValCalT3 = 0
                            answer = 0
                            TTotSujSS = 0 : TTotSujSA = 0 : TTotSujDs = 0 : TTotSujIc = 0 : TotBothSsSa = 0
                            TDss = 0 : TDsa = 0 : TDes = 0 : TDic = 0
                            ' Ordering by date makes the running bases accumulate chronologically,
                            ' so each year's caps are reached in pay order.
                            sql = "SELECT * FROM Nominas WHERE CodigoNm=@CodigoNm AND FechaNm>=@FecC AND FechaNm<=@FecT ORDER BY FechaNM"
                            cmdN.CommandText = sql
                            cmdN.Parameters.Clear()
                            cmdN.Parameters.AddWithValue("@CodigoNm", CodigoActual)
                            cmdN.Parameters.AddWithValue("@FecC", FecC)
                            cmdN.Parameters.AddWithValue("@FecT", FecT)
                            rdNm = cmdN.ExecuteReader
                            Application.DoEvents()
                            ' The bar stops one short of the maximum here and is filled at the
                            ' end.
                            If ProgressBar5.Value < valz2 - 1 Then ProgressBar5.Value += 1
                            Do While rdNm.Read
                                If CancelNow Then
                                    answer = 92
                                    Exit Sub
                                End If
                                ' A pID already in CodUsados jumps past the inner loop, ending
                                ' processing of that employee's remaining rows.
                                Dim iKey As Integer = rdNm("pID")
                                For i1 As Integer = 0 To CodUsados.Count - 1
                                    If CodUsados(i1) = iKey Then
                                        GoTo sigte
                                    End If
                                Next
                                CodUsados.Add(iKey)
                                FechaB = rdNm("FechaNm")
                                f = FechaB
                                ' Example: after a row dated "20221230", a row dated "20230106"
                                ' restarts all running bases at zero before its own amounts are
                                ' added.
                                If Mid(f, 1, 4) <> AnoCal Then
                                    TTotSujSS = 0 : TTotSujSA = 0 : TTotSujDs = 0 : TTotSujIc = 0 : TotBothSsSa = 0
                                    TDss = 0 : TDsa = 0 : TDes = 0 : TDic = 0
                                End If
                                AnoCal = Mid(f, 1, 4)
                                valor = FechaB
                                valor1 = Trim(rdNm("DepartamentoNM"))
                                valor2 = Trim(rdNm("ProyectoNM"))
                                valor3 = Trim(rdNm("CategoriaNM"))
                                If Convert.ToBoolean(rdNm("EmpAgrNS")) Then ClaseEmpleado = 1 Else ClaseEmpleado = 2
                                ' Called after valor to valor3 hold the row's date, department,
                                ' project and category. pMaxSSo, pMaxDes and pMaxInc below are
                                ' shared values not assigned in this class.
                                ReadPorcientosSegunFecha()
                                ValCalT1 = Val(rdNm("TotalPagos"))
                                VTotal += ValCalT1
                                ' Only after the employee's cumulative pay passes 200000 are the
                                ' stored TotSujMr2/TotSujMa2 read. Once read, they carry into
                                ' later rows of the same employee.
                                If Convert.ToSingle(VTotal) > 200000 Then   'este es solo para PR
                                    If Not IsDBNull(rdNm("TotSujMr2")) Then ValCalT2 = Val(rdNm("TotSujMr2"))
                                    If Not IsDBNull(rdNm("TotSujMa2")) Then ValCalT3 = Val(rdNm("TotSujMa2"))
                                End If
                                valcal = 0 : valCal1 = 0 : valCal2 = 0 : valCal3 = 0 : valCal4 = 0 : valCal5 = 0
                                If ClaseEmpleado = 1 Then
                                    valCal1 = Val(rdNm("DedSegSoc"))
                                    valCal3 = Val(rdNm("DedMedicare"))
                                    If Not IsDBNull(rdNm("TRetMeA")) Then valCal5 = Val(rdNm("TRetMeA"))
                                End If
                                If ClaseEmpleado = 2 Then
                                    valCal = Val(rdNm("DedSegSoc"))
                                    valCal2 = Val(rdNm("DedMedicare"))
                                    If Not IsDBNull(rdNm("TRetMeR")) Then valCal4 = Val(rdNm("TRetMeR"))
                                End If
                                If ClaseEmpleado = 1 Then
                                    TDma = ValCalT1
                                    TDmr = 0
                                End If
                                If ClaseEmpleado = 2 Then
                                    TDmr = ValCalT1
                                    TDma = 0
                                End If
                                ' Capped base: the cap covers the SS and SA bases together. With a cap
                                ' of 1000, prior SS and SA bases of 600 and 300 and pay of 300 (either
                                ' ClaseEmpleado), the total of 1200 exceeds the cap, so TDss =
                                ' 1000 − 900 = 100. With prior bases at or above the cap, TDss = 0.
                                TotBothSsSa = TTotSujSS + TTotSujSA
                                If TotBothSsSa >= pMaxSSo Then
                                    TDss = 0
                                ElseIf TotBothSsSa + ValCalT1 <= pMaxSSo Then
                                    TDss = ValCalT1
                                ElseIf TotBothSsSa + ValCalT1 > pMaxSSo Then
                                    TDss = pMaxSSo - TotBothSsSa 'Ss or Sa = pMaxSSo - (Ss + Sa)
                                End If
40:
                                ' Same capping for the TotSujDs base against pMaxDes.
                                If TTotSujDs >= pMaxDes Then
                                    TDes = 0
                                ElseIf TTotSujDs + ValCalT1 <= pMaxDes Then
                                    TDes = ValCalT1
                                ElseIf TTotSujDs + ValCalT1 > pMaxDes Then
                                    TDes = pMaxDes - TTotSujDs
                                End If
50:
                                ' A row with a chauffeur deduction above half a cent gets no
                                ' TotSujIc base. Otherwise the base is capped against pMaxInc like
                                ' the others.
                                If Val(rdNm("DedSegChof")) > 0.005 Then
                                    TDsc = 0
                                    TDic = 0
                                ElseIf TTotSujIc >= pMaxInc Then
                                    TDic = 0
                                ElseIf TTotSujIc + ValCalT1 <= pMaxInc Then
                                    TDic = ValCalT1
                                ElseIf TTotSujIc + ValCalT1 > pMaxInc Then
                                    TDic = pMaxInc - TTotSujIc
                                End If
60:
                                ' For ClaseEmpleado = 1, the capped SS base is moved to the SA column and
                                ' SS is written as 0. For ClaseEmpleado = 2, it stays in SS and SA is 0.
                                If ClaseEmpleado = 1 Then
                                    TTotSujSA += TDss
                                    TDsa = TDss
                                    TDss = 0
                                    TTSujMa2 += ValCalT3
                                End If
                                If ClaseEmpleado = 2 Then
                                    TTotSujSS += TDss
                                    TDsa = 0
                                    TTSujMr2 += ValCalT2
                                End If
                                TTotSujDs += TDes
                                TTotSujIc += TDic

                                ' Each row is rewritten by pID. connN is opened and closed around
                                ' every update.
                                sql = "UPDATE Nominas SET TotSujSS=@TotSujSS,TotSujSA=@TotSujSA,TotSujDs=@TotSujDs,TotSujIc=@TotSujIc,TotSujMr2=@TotSujMr2,TotSujMa2=@TotSujMa2 WHERE pID=@pID"
                                connN.Open()
                                cmd22.CommandText = sql
                                cmd22.Parameters.Clear()
                                cmd22.Parameters.AddWithValue("@TotSujSS", TDss)
                                cmd22.Parameters.AddWithValue("@TotSujSA", TDsa)
                                cmd22.Parameters.AddWithValue("@TotSujDs", TDes)
                                cmd22.Parameters.AddWithValue("@TotSujIc", TDic)
                                cmd22.Parameters.AddWithValue("@TotSujMr2", ValCalT2)
                                cmd22.Parameters.AddWithValue("@TotSujMa2", ValCalT3)
                                cmd22.Parameters.AddWithValue("@pID", iKey)
                                cmd22.ExecuteNonQuery()
                                connN.Close()
                            Loop
' The payroll reader must be closed here so cmdN can open the next employee's reader on connE.
sigte:
150:
                            rdNm.Close()
                        Loop
                        rdx.Close()

                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Any database error ends the run with answer = 92, which the caller reports as not
            ' finished.
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            answer = 92
            Exit Sub
        End Try
        ProgressBar5.Value = valz2
    End Sub

    ''' <summary>
    ''' Closes the form when idle. During a run, it only raises CancelNow, which the loops notice at
    ''' their next check.
    ''' </summary>
    Private Sub ub1_Click(sender As System.Object, e As System.EventArgs) Handles ub1.Click
        If ub1.Text = "Salir" Then
            Me.Close() : Me.Dispose()
        Else
            CancelNow = True
        End If
    End Sub

    Private Sub ub1_MouseHover(sender As Object, e As EventArgs) Handles ub1.MouseHover
        ub1.Cursor = Cursors.Hand
    End Sub

    Private Sub ub2_Click(sender As System.Object, e As System.EventArgs) Handles ub2.Click
        ' Ignores clicks while the form is still loading.
        If FlagStart Then Exit Sub
        Procesar()
    End Sub

    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        PrintErroresEmpleadosPDF()
    End Sub

    ''' <summary>
    ''' Hides the error panel and resets its progress bar, leaving the form open for another run.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        ProgressBar1.Value = ProgressBar1.Minimum
        UP1.Visible = False
    End Sub
End Class
