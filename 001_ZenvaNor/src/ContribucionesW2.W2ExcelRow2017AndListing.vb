Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

#Region "Variables y Funciones Locales"

    ''' <summary>
    ''' Writes one employee's row at row Variables.i3, columns A to AF, from the per-employee values
    ''' loaded for the year, then moves i3 to the next row.
    ''' </summary>
    Private Sub SetEachW2EmpExcel17()
        ' Fijar las varibles de cada empleado
        If (Variables.AnoInUse < 2018) Then GetDevengadoW217()
        If (Variables.AnoInUse >= 2018) Then GetDevengadoW2DeUnEmp()

        ' When loading reports 255, it returns before writing anything, so i3 stays on the same
        ' row.
        If Variables.answer = 255 Then Exit Sub

        ProcessDialog.Label1.Text = v
        oSheet.Range("A" & Variables.i3).Value = Nn
        oSheet.Range("B" & Variables.i3).Value = Ni
        oSheet.Range("C" & Variables.i3).Value = Np
        oSheet.Range("D" & Variables.i3).Value = Nm
        ' The leading apostrophe makes Excel keep the value as text, so leading zeros and
        ' formatting are preserved; J is written the same way.
        oSheet.Range("E" & Variables.i3).Value = "'" & Variables.valor6
        oSheet.Range("F" & Variables.i3).Value = Variables.valor1
        oSheet.Range("G" & Variables.i3).Value = Variables.valor2
        oSheet.Range("H" & Variables.i3).Value = Variables.valor3
        oSheet.Range("I" & Variables.i3).Value = Variables.valor4
        oSheet.Range("J" & Variables.i3).Value = "'" & Variables.valor5
        If Variables.valCal6 > 0 Then
            ' The date in K is filled only when valCal6 is positive, the same test that puts "E"
            ' in column W.
            Variables.c = (FechaInvertE(Variables.valor7))
            oSheet.Range("K" & Variables.i3).Value = Variables.c
        Else
            oSheet.Range("K" & Variables.i3).Value = ""
        End If
        ' FormatNumber gives two-decimal text, e.g. 1234.5 becomes "1234.50" plus any grouping
        ' separator from regional settings.
        oSheet.Range("L" & Variables.i3).Value = FormatNumber(Variables.TCubSalT, 2)
        oSheet.Range("M" & Variables.i3).Value = FormatNumber(Variables.TDonatiT, 2)
        oSheet.Range("N" & Variables.i3).Value = FormatNumber(Variables.TPagos, 2)
        oSheet.Range("O" & Variables.i3).Value = FormatNumber(Variables.TComisiones, 2)
        oSheet.Range("P" & Variables.i3).Value = FormatNumber(Variables.TConcesiones, 2)
        oSheet.Range("Q" & Variables.i3).Value = FormatNumber(Variables.TPropinas, 2)
        oSheet.Range("R" & Variables.i3).Value = FormatNumber(Variables.TGastoRem, 2)
        oSheet.Range("S" & Variables.i3).Value = FormatNumber(Variables.TIncTax, 2)
        oSheet.Range("T" & Variables.i3).Value = FormatNumber(Variables.TFondoRetiro, 2)
        oSheet.Range("U" & Variables.i3).Value = FormatNumber(Variables.TPlanCua, 2)

        oSheet.Range("V" & Variables.i3).Value = Variables.valCal6
        If Variables.valCal6 > 0 Then
            Variables.c = "E"
        Else
            Variables.c = " "
        End If
        oSheet.Range("W" & Variables.i3).Value = Variables.c
        oSheet.Range("X" & Variables.i3).Value = "0.00"
        oSheet.Range("Y" & Variables.i3).Value = ""
        oSheet.Range("Z" & Variables.i3).Value = FormatNumber(Variables.TAhoDupT, 2)

        'Pensiones 
        If Variables.AnoInUse = 2019 Then If (Variables.valCal3 >= 132900) Then Variables.valCal3 = 132900
        If Variables.AnoInUse = 2018 Then If (Variables.valCal3 >= 128400) Then Variables.valCal3 = 128400
        If Variables.AnoInUse = 2017 Then If (Variables.valCal3 >= 127200) Then Variables.valCal3 = 127200
        ' valCal3 has just been capped by year: in 2019 a value of 140000 becomes 132900. Other
        ' years, and amounts below the cap, pass through unchanged.
        oSheet.Range("AA" & Variables.i3).Value = FormatNumber(Variables.valCal3, 2)

        'Seguro Social tubo tope en 2011 y no esta
        If Variables.AnoInUse = 2019 Then If (Variables.TSegSocR >= 8239.8) Then Variables.valCal5 = 8239.8
        If Variables.AnoInUse = 2018 Then If (Variables.TSegSocR >= 7960.8) Then Variables.valCal5 = 7960.8
        If Variables.AnoInUse = 2017 Then If (Variables.TSegSocR >= 7886.4) Then Variables.valCal5 = 7886.4
        ' valCal5 is replaced by the year's maximum (7886.4 in 2017) only when TSegSocR reaches it;
        ' otherwise whatever valCal5 already held is written.
        oSheet.Range("AB" & Variables.i3).Value = FormatNumber(Variables.valCal5, 2)

        oSheet.Range("AC" & Variables.i3).Value = FormatNumber(Variables.TPagos, 2)
        oSheet.Range("AD" & Variables.i3).Value = FormatNumber(Variables.TMedicaR, 2)
        oSheet.Range("AE" & Variables.i3).Value = FormatNumber(Variables.valCal4, 2)

        oSheet.Range("AF" & Variables.i3).Value = "0.00"

        Variables.i3 += 1
    End Sub

    ''' <summary>
    ''' Prints the W-2 listing. It extracts the PDF file, resets the page position and totals, then
    ''' loads, saves and prints one block per grid row before sending the job.
    ''' </summary>
    Public Sub W2ImprimirListado()
        Variables.FileToOpen = "NoBorrar.pdf"
        Call UnzipFile(Variables.AppDir & "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        ' A 255 in answer after extraction means the file is missing, so the error dialog is shown
        ' and nothing prints.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Variables.usepage = "ListadoW2"
        fc = "LISTADO DE W2 DEL AÑO " & Variables.AnoInUse
        Variables.valy = 0
        FPrt = False
        Variables.cy1 = 50

        ' Year-end date used to read rates, e.g. year 2019 gives "20191231".
        Variables.f = Variables.AnoInUse & "1231"
        ReadPorcientosSegunFecha()
        Call ClearTotVar()

        Variables.MargL = 10

        With Imprimir
            .ProgressBar1.Minimum = 0
            .ProgressBar1.Maximum = ug3.Rows.Count
            .ProgressBar1.Value = Math.Min(1, ug3.Rows.Count)
            .ProgressBar1.Step = 1
        End With
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In ug3.Rows
            Variables.i2 = r.Index
            ' Keeps the form responsive between rows; if flagi becomes True, the method returns
            ' without PrintNow.
            System.Windows.Forms.Application.DoEvents()

            If Variables.flagi = True Then Exit Sub

            Try
                v = ug3.Rows(Variables.i2).Cells(0).Value
                ' The second cell is read only for years before 2019.
                If (Variables.AnoInUse < 2019) Then v1 = ug3.Rows(Variables.i2).Cells(1).Value

                If Variables.AnoInUse < 2018 Then GetDevengadoW217()
                If Variables.AnoInUse >= 2018 Then GetDevengadoW2DeUnEmp()

                If Variables.answer = 255 Then Exit Sub

                ' The confirmation number is saved before each employee's block is printed.
                SaveNumConfirmacion()
                If (Variables.AnoInUse <= 2018) Then PrintW2Listado()
                If (Variables.AnoInUse >= 2019) Then PrintW2Listado19()

                ' Vertical position: cy1 starts at 50 and moves 110 per employee (50, 160, 270).
                ' When valy reads 6, both restart, with valy at 0 and cy1 at 50.
                If Variables.valy = 6 Then Variables.valy = 0 : Variables.cy1 = 50 Else Variables.cy1 += 110
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            End Try
        Next

        ' Printing happens only after every row has been processed.
        Imprimir.PrintNow()
        Imprimir.ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Adds the current employee's amounts to the running grand totals; it must be called once per
    ''' employee, after that employee's values are loaded.
    ''' </summary>
    Private Sub SumarTotalesW2()
        Variables.TTPagos += Variables.TPagos
        Variables.TTsSS += Variables.TDss
        Variables.TTsSA += Variables.TDsa
        Variables.TTDma += Variables.TDma
        Variables.TTComisiones += Variables.TComisiones
        Variables.TTPropinas += Variables.TPropinas
        Variables.TTPropinasNs += Variables.TPropinasNs
        Variables.TTConcesiones += Variables.TConcesiones
        Variables.TTFondoRetiro += Variables.TFondoRetiro
        Variables.TTPlanCua += Variables.TPlanCua
        Variables.TTGastoRem += Variables.TGastoRem
        Variables.TTAhoDupT += Variables.TAhoDupT
        Variables.TTDonatiT += Variables.TDonatiT
        Variables.TTCubSalT += Variables.TCubSalT
        ' TTNeto is recomputed from the totals, not accumulated. For example, pagos 1000,
        ' comisiones 100, concesiones 0 and propinas 50 give 850.
        Variables.TTNeto = (Variables.TTPagos - (Variables.TTComisiones + Variables.TTConcesiones + Variables.TTPropinas))
        Variables.TTSegSocR += Variables.TSegSocR
        Variables.TTMedicaR += Variables.TMedicaR
        Variables.TTIncTax += Variables.TIncTax

        Variables.ValCalT1 += Variables.valCal1
        Variables.ValCalT2 += Variables.valCal2
        Variables.ValCalT3 += Variables.valCal3
        Variables.ValCalT4 += Variables.valCal4
        Variables.ValCalT5 += Variables.valCal5
        Variables.ValCalT6 += Variables.valCal6

    End Sub

    ''' <summary>
    ''' Looks up the employee whose code is in v and adds one message to ListBox4 for each blank
    ''' address or birth-date field.
    ''' </summary>
    Private Sub VerificarDatosCadaEmpleado()
        '   Verificar que el empleado tenga todos los datos requeridos
        sql = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
        Dim conn As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmd As MySqlConnector.MySqlCommand = conn.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Codigo", v)
        conn.Open()
        rd = cmd.ExecuteReader

        Try
            ' If no employee matches, reading a column throws, and the catch ends the check with
            ' no message added.
            rd.Read()

            If rd.Item("Dire1").ToString() = "" Then ListBox4.Items.Add("Complete la Dirección línea 1 de " & rd.Item("Codigo"))
            If rd.Item("Ciudad").ToString() = "" Then ListBox4.Items.Add("Complete la Ciudad de " & rd.Item("Codigo"))
            If rd.Item("Pais").ToString() = "" Then ListBox4.Items.Add("Complete el País de " & rd.Item("Codigo"))
            If rd.Item("ZipCode").ToString() = "" Then ListBox4.Items.Add("Complete la zona postal de " & rd.Item("Codigo"))
            If rd.Item("FechaNac").ToString() = "" Then ListBox4.Items.Add("Complete la Fecha Nacimiento de " & rd.Item("Codigo"))

        Catch ex As Exception
        Finally
            rd.Close()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks every grid employee, then either prints W-2 forms or opens magnetic filing, depending
    ''' on the setting.
    ''' </summary>
    Private Sub W2ImprimirExportar()
        ' Cleared first so that only this run's problems decide whether output is blocked.
        ListBox4.Items.Clear()

        Try
            'recoger lista de seleccionados en la grid1
            With ug3
                If .Rows.Count > -1 Then
                    For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows

                        'Fijar las varibles de cada empleado en busca de posibles errores
                        Variables.i2 = r.Index
                        v = ug3.Rows(Variables.i2).Cells(0).Value
                        VerificarDatosCadaEmpleado()
                    Next
                End If
            End With
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' Sets answer to 5, the same value used when missing data stops output.
            Variables.answer = 5
            Exit Sub
        End Try

        'Verificar mensajes de errores 
        If ListBox4.Items.Count > 0 Then
            ' Shows the panel listing the incomplete employees instead of continuing.
            Panel4.Visible = True
            Panel4.BringToFront()

            Variables.answer = 5
            Exit Sub
        End If

        ' The starting serial number comes from the text box.
        Variables.SNumSer = tbNumInic.Text

        ' A setting of "0" prints the forms, "2" opens magnetic filing, and any other value does
        ' neither.
        If FilesDef.Flgv(1) = "0" Then
            Variables.valor = "Formas W2"
            Variables.FormToPrint = "PrintW2"
            Imprimir.ShowDialog()
        End If

        If FilesDef.Flgv(1) = "2" Then
            AbrirPantallaProcesoMag()
        End If
    End Sub

#End Region

End Class
