Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Module PrintForms

    ''' <summary>
    ''' Formats one field of the current payroll row, chosen by the module-level key f, and sends it
    ''' to the print form. It opens a reader on DatosNominaCheque and uses only the first row.
    ''' Company fields come from SysDatos, address and social security fields from the module values
    ''' valor9 to valor14, and the rest from row columns, most with a fixed label and a two-decimal
    ''' amount. The text goes into the shared c and then into b before each Imprimir.PrintText call.
    ''' Year-to-date totals go to GetAndPrintTotales instead, and errors are shown in a message box
    ''' and swallowed.
    ''' </summary>
    Public Sub getTransPorEmpleadoComp()

        ' f is trimmed before the Select, so keys differing only by outer spaces match the same
        ' Case.
        If f IsNot Nothing Then
            f = f.ToString.Trim
        End If

        ' Declared outside the Try so the Finally block can dispose it; Finally also runs on each
        ' Exit Sub inside the Try.
        Dim rdtNomina As DataTableReader = Nothing
        Try
            ' With no table or an empty one the routine prints nothing and leaves c as it was.
            If DatosNominaCheque Is Nothing OrElse DatosNominaCheque.Rows.Count = 0 Then Exit Sub
            rdtNomina = DatosNominaCheque.CreateDataReader

            ' Only the first row is read, so the table is expected to hold the one employee being
            ' printed.
            If Not rdtNomina.Read Then Exit Sub

            ' c is cleared first so a value left from an earlier call is never printed when the
            ' key matches no Case.
            c = ""
            Select Case f
                Case "Compañía"
                    c = SysDatos.sNombrePat
                Case "Compañía Dir1"
                    c = SysDatos.sDir1P
                Case "Compañía Dir2"
                    c = SysDatos.sDir2P
                Case "Compañía Ciudad"
                    c = SysDatos.sCiudadP
                Case "Compañía Pais"
                    c = SysDatos.sPaisP
                Case "Compañía Zip"
                    c = SysDatos.sZipP
                    ' Only the company zip passes through ZipChange; the employee zip (valor13) is
                    ' printed as stored.
                    c = ZipChange(c)
                Case "Departamento"
                    c = rdtNomina("DepartamentoNM").ToString
                Case "Proyecto"
                    c = rdtNomina("ProyectoNM").ToString
                    ' The "&SNP" marker becomes blank, so the empty-result check below prints
                    ' nothing for it.
                    If c = "&SNP" Then c = ""
                Case "Categoría"
                    c = rdtNomina("CategoriaNM").ToString
                    ' Same treatment as the project field: the "&SNC" marker yields an empty
                    ' result and nothing is printed.
                    If c = "&SNC" Then c = ""
                Case "Entidad"
                    c = rdtNomina("EntidadNM").ToString
                Case "Fecha del Cheque"
                    c = valor5
                Case "Fecha de Nómina"
                    c = rdtNomina("FechaNm").ToString
                    ' The converted date gets a fixed prefix, so the printed text is never empty
                    ' even when FechaNm is DBNull.
                    c = FechaInvertBackE(c)
                    c = "Período Termina en " & c
                Case "Código Empleado"
                    c = rdtNomina("CodigoNm").ToString
                Case "Nombre Empleado"
                    ' A trailing space follows each part. With Inicial and ApellidoMat blank,
                    ' parts N and P give "N P " before the final Trim.
                    c = rdtNomina("Nombre").ToString & " "
                    If rdtNomina("Inicial").ToString <> "" Then c = c & Trim(rdtNomina("Inicial").ToString) & " "
                    c = c & rdtNomina("ApellidoPat").ToString & " "
                    ' The maternal surname gets no trailing space, since the Trim below removes
                    ' the last space anyway.
                    If rdtNomina("ApellidoMat").ToString <> "" Then
                        c = c & Trim(rdtNomina("ApellidoMat").ToString)
                    End If
                    c = Trim(c)
                Case "DireccionToda"
                    ' Lines are split with vbCr; the second address line and its separator are
                    ' added only when valor10 is not blank.
                    c = valor9 & vbCr
                    If valor10 <> "" Then c = c & " " & valor10 & vbCr
                    ' City, country and zip are joined by single spaces, so blank parts leave
                    ' doubled spaces in the text.
                    c = c & valor11 & " " & valor12 & " " & valor13
                Case "Dirección 1"
                    c = valor9
                Case "Dirección 2"
                    c = valor10
                Case "Ciudad"
                    c = valor11
                Case "País"
                    c = valor12
                Case "Zona Postal"
                    c = valor13
                Case "Seg Soc Empleado"
                    c = valor14
                Case "Cantidad Alfabética"
                    ' Val reads a DBNull column as 0 and drops trailing zeros, so "125.50" becomes
                    ' "125.5" before conversion to words.
                    c = Val(rdtNomina("TotalNetoNom").ToString).ToString
                    c = CantToPalabra(c)
                    ' An "#Error#" result from CantToPalabra is blanked, so a failed conversion
                    ' prints nothing.
                    If c = "#Error#" Then c = ""
                Case "Cantidad Numérica"
                    ' Same number as the words field, printed without currency formatting;
                    ' "125.50" prints as "125.5".
                    c = Val(rdtNomina("TotalNetoNom").ToString).ToString
                Case "Número Ck"
                    c = rdtNomina("NumeroCheque").ToString
                Case "Comentario Adicional"
                    c = rdtNomina("ComentarioAdic").ToString
                Case "Comentario Comisiones"
                    c = rdtNomina("ComComisio").ToString
                Case "Comentario Vac"
                    c = rdtNomina("ComVacacio").ToString
                Case "Comentario Enf"
                    c = rdtNomina("ComEnferme").ToString
                Case "Comentario Mat"
                    c = rdtNomina("ComMaterni").ToString
                Case "Comentario Bon"
                    c = rdtNomina("ComBonoNav").ToString
                Case "Comentario Ded Adic 1"
                    c = rdtNomina("ComDedAdic1").ToString
                Case "Comentario Ded Adic 2"
                    c = rdtNomina("ComDedAdic2").ToString
                Case "Comentario Ded Adic 3"
                    c = rdtNomina("ComDedAdic3").ToString
                Case "Comentario Ded Adic 4"
                    c = rdtNomina("ComDedAdic4").ToString
                Case "Comentario Ded Adic 5"
                    c = rdtNomina("ComDedAdic5").ToString
                Case "Comentario Ded Fija 1"
                    c = rdtNomina("ComDedFija1").ToString
                Case "Comentario Ded Fija 2"
                    c = rdtNomina("ComDedFija2").ToString
                Case "Comentario Ded Fija 3"
                    c = rdtNomina("ComDedFija3").ToString
                Case "Comentario Fondo de Retiro"
                    c = rdtNomina("ComFondoRet").ToString
                Case "Comentario Plan Cual 1"
                    c = rdtNomina("ComPlanCua1").ToString
                Case "Comentario Plan Cual 2"
                    c = rdtNomina("ComPlanCua2").ToString
                ' Two spellings of the key map to the same column.
                Case "Comentario NO Plan Cualificado", "Comentario Plan NO Cualificado"
                    c = rdtNomina("ComPlanNoC1").ToString
                Case "Comentario PTb 1"
                    c = rdtNomina("ComPagoTri1").ToString
                Case "Comentario PTb 2"
                    c = rdtNomina("ComPagoTri2").ToString
                Case "Comentario PTb 3"
                    ' Unlike the other comment keys, this prints the PagoTrib3 amount with a label
                    ' rather than a text column.
                    c = "Pago Tributble 3-$" & FormatNumber(Val(rdtNomina("PagoTrib3").ToString), 2)
                Case "Comentario Pago NO Tb1"
                    c = rdtNomina("ComPagNTri1").ToString
                Case "Comentario Pago NO Tb2"
                    c = rdtNomina("ComPagNTri2").ToString
                Case "Comentario Pago NO Tb3"
                    c = rdtNomina("ComPagoNTri3").ToString
                Case "Comentario Gastos Reembolsables"
                    c = rdtNomina("ComGastosReemb").ToString
                Case "Comentario Propinas"
                    c = rdtNomina("ComPropinas").ToString
                Case "Horas Sencillas"
                    ' Hour and rate fields all follow one pattern: Val turns a blank or DBNull
                    ' column into 0, and FormatNumber with 2 gives two decimals, so 7.5 prints as
                    ' "7.50".
                    c = "Horas Sencillas: " & FormatNumber(Val(rdtNomina("HrsSencillas0").ToString), 2)
                Case "Horas Sencillas1"
                    c = "Horas Sencillas1: " & FormatNumber(Val(rdtNomina("HrsSencillas1").ToString), 2)
                Case "Horas Dobles"
                    c = "Horas Dobles: " & FormatNumber(Val(rdtNomina("HrsDobles0").ToString), 2)
                Case "Horas Dobles1"
                    c = "Horas Dobles1: " & FormatNumber(Val(rdtNomina("HrsDobles1").ToString), 2)
                Case "Horas Tiempo y ½"
                    c = "Horas Tiempo ½: " & FormatNumber(Val(rdtNomina("HrsTMedio0").ToString), 2)
                Case "Horas Tiempo y ½1"
                    c = "Horas Tiempo ½: " & FormatNumber(Val(rdtNomina("HrsTMedio1").ToString), 2)
                Case "Horas Vac"
                    c = "Horas Vacaciones: " & FormatNumber(Val(rdtNomina("HrsVac").ToString), 2)
                Case "Horas Enf"
                    c = "Horas Enfermedad: " & FormatNumber(Val(rdtNomina("HrsEnf").ToString), 2)
                Case "Horas Mat"
                    c = "Horas Maternidad: " & FormatNumber(Val(rdtNomina("HrsMat").ToString), 2)
                Case "Tipo Hora 1"
                    c = "Tipo p/Hora 1: " & FormatNumber(Val(rdtNomina("TipoHra1").ToString), 2)
                Case "Tipo Hora 1a"
                    c = "Tipo p/Hora 1a: " & FormatNumber(Val(rdtNomina("TipoHra1a").ToString), 2)
                Case "Tipo Hora 2"
                    c = "Tipo p/Hora 2: " & FormatNumber(Val(rdtNomina("TipoHra2").ToString), 2)
                Case "Tipo Hora 2a"
                    c = "Tipo p/Hora 2a: " & FormatNumber(Val(rdtNomina("TipoHra2a").ToString), 2)
                Case "Tipo Hora 3"
                    c = "Tipo p/Hora 3: " & FormatNumber(Val(rdtNomina("TipoHra3").ToString), 2)
                Case "Tipo Hora 3a"
                    c = "Tipo p/Hora 3a: " & FormatNumber(Val(rdtNomina("TipoHra3a").ToString), 2)
                Case "Total Sencillo"
                    ' The dashes in the total labels pad them so that amounts line up on the stub.
                    c = "Total Sencillo---$ " & FormatNumber(Val(rdtNomina("TotalSencillo0").ToString), 2)
                Case "Total Sencillo1"
                    c = "Total Sencillo1--$ " & FormatNumber(Val(rdtNomina("TotalSencillo1").ToString), 2)
                Case "Total Doble"
                    c = "Total Doble------$ " & FormatNumber(Val(rdtNomina("TotalDoble0").ToString), 2)
                Case "Total Doble1"
                    c = "Total Doble1-----$ " & FormatNumber(Val(rdtNomina("TotalDoble1").ToString), 2)
                Case "Total Tmpo½"
                    c = "Total Tiempo ½---$ " & FormatNumber(Val(rdtNomina("TotalMedio0").ToString), 2)
                Case "Total Tmpo½1"
                    c = "Total Tiempo ½1--$ " & FormatNumber(Val(rdtNomina("TotalMedio1").ToString), 2)

                Case "Sueldos"
                    ' Weekly, second weekly, fortnightly and monthly salary columns are added
                    ' before formatting: 500 + 0 + 0 + 0 prints "$500.00".
                    valCal = Val(rdtNomina("SueldosSem").ToString) + Val(rdtNomina("SueldoBSem").ToString) +
                             Val(rdtNomina("SueldoQui").ToString) + Val(rdtNomina("SueldoMen").ToString)
                    c = "Sueldos----------$" & FormatNumber(valCal, 2)
                Case "Comisiones"
                    c = "Comisiones-------$" & FormatNumber(Val(rdtNomina("Comisiones").ToString), 2)
                Case "Vacaciones"
                    c = "Vacaciones-------$" & FormatNumber(Val(rdtNomina("Vacaciones").ToString), 2)
                Case "Enfermedad"
                    c = "Enfermedad--------$" & FormatNumber(Val(rdtNomina("Enfermedad").ToString), 2)
                Case "Bono Navidad"
                    c = "Bono Navidad------$" & FormatNumber(Val(rdtNomina("BonoNavidad").ToString), 2)
                Case "Porciento Bono"
                    ' The column holds a whole percent, divided by 100 for FormatPercent: 6
                    ' becomes 0.06 and prints "6.00%".
                    valCal = Val(rdtNomina("PorcientoBon").ToString) / 100
                    c = "Porciento Bono---- " & FormatPercent(valCal)
                Case "Máximo Sal Bono"
                    c = "Maximo Sal Bono---$" & FormatNumber(Val(rdtNomina("MaxSS").ToString), 2)
                Case "Maternidad"
                    c = "Maternidad-------$" & FormatNumber(Val(rdtNomina("Maternidad").ToString), 2)
                Case "Total Pagos"
                    c = "Total de Pagos---$" & FormatNumber(Val(rdtNomina("TotalPagos").ToString), 2)
                Case "Pago Tributable 1"
                    c = "Pago Tributble1--$" & FormatNumber(Val(rdtNomina("PagoTrib1").ToString), 2)
                Case "Pago Tributable 2"
                    c = "Pago Tributble2--$" & FormatNumber(Val(rdtNomina("PagoTrib2").ToString), 2)
                Case "Pago Tributable 3", "Pago Tributable3"
                    c = "Pago Tributble 3-$" & FormatNumber(Val(rdtNomina("PagoTrib3").ToString), 2)
                Case "Propinas"
                    c = "Propinas---------$" & FormatNumber(Val(rdtNomina("Propinas").ToString), 2)
                Case "Propinas No Se Suman"
                    c = "Prop. No Sumadas-$" & FormatNumber(Val(rdtNomina("PropinasNS").ToString), 2)
                Case "Seguro Social Retenido"
                    ' Social security and Medicare withholdings print as one line: 62 + 14.5 =
                    ' 76.5, shown as "$76.50".
                    valCal = Val(rdtNomina("DedSegSoc").ToString) + Val(rdtNomina("DedMedicare").ToString)
                    ' Math.Round with no mode rounds halves to even, and the result is also left
                    ' in the shared Amt.
                    Amt = Math.Round(valCal, 2)
                    c = "Seg Social Ret---$" & FormatNumber(Amt, 2)
                Case "Income Tax Retenido"
                    c = "Inc Tax Retenid--$" & FormatNumber(Val(rdtNomina("DedIncTax").ToString), 2)
                Case "Incapacidad Retenida"
                    c = "Incapacidad Ret--$" & FormatNumber(Val(rdtNomina("DedIncapac").ToString), 2)
                Case "Seg Choferil Retenido"
                    c = "Seg Choferil Re--$" & FormatNumber(Val(rdtNomina("DedSegChof").ToString), 2)
                Case "Deducción Adicional 1"
                    c = "Ded Adicional 1--$" & FormatNumber(Val(rdtNomina("DedAdic1").ToString), 2)
                Case "Deducción Adicional 2"
                    c = "Ded Adicional 2--$" & FormatNumber(Val(rdtNomina("DedAdic2").ToString), 2)
                Case "Deducción Adicional 3"
                    c = "Ded Adicional 3--$" & FormatNumber(Val(rdtNomina("DedAdic3").ToString), 2)
                Case "Deducción Adicional 4"
                    c = "Ded Adicional 4--$" & FormatNumber(Val(rdtNomina("DedAdic4").ToString), 2)
                Case "Deducción Adicional 5"
                    c = "Ded Adicional 5--$" & FormatNumber(Val(rdtNomina("DedAdic5").ToString), 2)
                Case "Deducción Fija 1"
                    c = "Deducción Fija 1--$" & FormatNumber(Val(rdtNomina("DedFija1").ToString), 2)
                Case "Deducción Fija 2"
                    c = "Deducción Fija 2--$" & FormatNumber(Val(rdtNomina("DedFija2").ToString), 2)
                Case "Deducción Fija 3"
                    c = "Deducción Fija 3--$" & FormatNumber(Val(rdtNomina("DedFija3").ToString), 2)
                Case "Fondo de Retiro"
                    c = "Fondo de Retiro---$" & FormatNumber(Val(rdtNomina("FondoRetiro").ToString), 2)
                Case "Deducción Plan Cualificado 1"
                    c = "Plan Cualifcado1--$" & FormatNumber(Val(rdtNomina("DPlanCual1").ToString), 2)
                Case "Deducción Plan Cualificado 2"
                    c = "Plan Cualifcado2--$" & FormatNumber(Val(rdtNomina("DPlanCual2").ToString), 2)
                Case "Deducción Plan NO Cualificado"
                    c = "Plan No Cualifica-$" & FormatNumber(Val(rdtNomina("DPlanNoCua").ToString), 2)
                Case "Total Deducciones"
                    c = "Total Deducciones-$" & FormatNumber(Val(rdtNomina("TotalDed").ToString), 2)
                Case "Pago No Tributable 1"
                    c = "Pago No Tritble1--$" & FormatNumber(Val(rdtNomina("PagoNoTrib1").ToString), 2)
                Case "Pago No Tributable 2"
                    c = "Pago No Tritble2--$" & FormatNumber(Val(rdtNomina("PagoNoTrib2").ToString), 2)
                Case "Pago No Tributable 3"
                    c = "Pago No Tritble3--$" & FormatNumber(Val(rdtNomina("PagoNoTrib3").ToString), 2)
                Case "Total Neto"
                    c = "Total Neto--------$" & FormatNumber(Val(rdtNomina("TotalNeto").ToString), 2)
                Case "Total Neto de Nómina"
                    ' Reads the net pay column behind the check amount fields above; the name
                    ' differs from them only in letter case.
                    c = "Total Neto Nómina-$" & FormatNumber(Val(rdtNomina("TotalNetoNOm").ToString), 2)
                Case "Ahorra y Dup tú Dinero"
                    c = "Ahorra Dup tú Din-$" & FormatNumber(Val(rdtNomina("AhorraDupDin").ToString), 2)
                Case "Cubierta Salud Ausp Patrono"
                    c = "Cubrta Salud Pat--$" & FormatNumber(Val(rdtNomina("CubSaludPat").ToString), 2)
                Case "Donativo"
                    c = "Donativos---------$" & FormatNumber(Val(rdtNomina("Donativos").ToString), 2)
                Case "Gastos Reembolsables"
                    c = "Gastos Reembols---$" & FormatNumber(Val(rdtNomina("GastosReemb").ToString), 2)
                Case "Totales Fecha (YTD)", "YTD"
                    ' The employee code is passed to GetAndPrintTotales, which prints the totals
                    ' itself; c stays empty, so nothing more is printed here.
                    v = rdtNomina("CodigoNM").ToString
                    GetAndPrintTotales(v)
            End Select

            ' Unmatched keys, blank values and the totals case all end here without touching the
            ' print form.
            If c = "" Then Exit Sub
            ' Pas is set only when something is about to be printed.
            Pas = True
            ' PrintText takes no arguments, so its text is passed through the shared b, assigned
            ' before every call.
            With Imprimir
                If f = "DireccionToda" Then
                    b = valor9
                    .PrintText()
                    ' x is the step added to cuy before each following address line, so lines
                    ' print 12 units apart.
                    x = 12
                    b = valor10
                    If b <> "" Then
                        ' cuy moves down only when a line is actually printed, so a blank second
                        ' address line leaves no gap.
                        cuy = cuy + x
                        .PrintText()
                    End If
                    b = valor11 & " " & valor12 & " " & valor13
                    If b <> "" Then
                        cuy = cuy + x
                        .PrintText()
                    End If
                    ' Returning here prevents the final PrintText from printing the combined text
                    ' a second time.
                    Exit Sub
                End If
                If f = "Num Ck" Then
                    ' A non-blank b is printed as it stands, and no new check number is assigned
                    ' or saved.
                    If Trim(b) <> "" Then
                        .PrintText()
                    Else
                        ' With b blank, the next check number held in valor7 is printed.
                        b = valor7
                        .PrintText()
                        ' valx is set to the row's pID just before saveNumCkAlEmpleado, which
                        ' takes no arguments.
                        valx = rdtNomina("pID")
                        saveNumCkAlEmpleado()
                        ' valor7 moves up by one after saving, so "1045" becomes 1046 for the next
                        ' check.
                        valor7 = Val(valor7) + 1
                    End If
                End If
                ' Every other field is printed once from c.
                b = c
                .PrintText()
            End With
        Catch ex As Exception
            ' The exception is not rethrown, so the caller continues with the next field after the
            ' message.
            RenvoDor.Show("Error en getTransPorEmpleadoComp: " & ex.Message, MsgBoxStyle.OkOnly, "Atención")
        Finally
            ' The reader is disposed on every exit path, including the early exits and errors.
            If rdtNomina IsNot Nothing Then rdtNomina.Dispose()
        End Try
    End Sub

End Module
