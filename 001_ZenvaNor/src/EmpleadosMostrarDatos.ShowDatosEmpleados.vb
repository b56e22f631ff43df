Imports MySqlConnector

Partial Public Class EmpleadosMostrarDatos
    Inherits Form

    ''' <summary>
    ''' Builds a 47-row comparison table with one label column and one value column per employee,
    ''' fills it from three EMPLEADOS rows looked up by Codigo1, Codigo2 and Codigo3 in that order,
    ''' then binds it to UltraGrid1. It reads the columns Descripción, Empleado 1, Empleado 2 and
    ''' Empleado 3 by name, so dataTable must already have them or the first Item assignment throws.
    ''' All the text and number holders it writes (texto, texto1, valor to valor3, valcal to
    ''' valCal3, sql, rd) are declared outside this method and reused by every pass.
    ''' </summary>
    Private Sub ShowDatosEmpleados()

        ' Every call appends new rows to dataTable and never removes any itself, so whatever
        ' ClearGrid leaves in the table stays above the rows built here.
        ClearGrid()

        ' Rows are added in display order, because DataTable row order becomes grid row order.
        ' Rows 1 to 9 are always added; later optional rows that are skipped make the rows after
        ' them move up.
        Dim row1 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row1)
        Dim row2 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row2)
        Dim row3 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row3)
        Dim row4 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row4)
        Dim row5 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row5)
        Dim row6 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row6)
        Dim row7 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row7)
        Dim row8 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row8)
        Dim row9 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row9)
        ' row10 is always created but only joins the table when ck01 is checked. When it is
        ' unchecked, values written to it later go into a detached row and never reach the grid.
        ' For example, with ck01 off, the Sueldos row becomes the tenth grid row instead of the
        ' eleventh.
        Dim row10 As DataRow = dataTable.NewRow()
        If ck01.Checked = True Then
            dataTable.Rows.Add(row10)
        End If
        Dim row11 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row11)
        Dim row12 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row12)
        Dim row13 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row13)
        Dim row14 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row14)
        Dim row15 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row15)
        Dim row16 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row16)
        Dim row17 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row17)
        Dim row18 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row18)
        Dim row19 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row19)
        Dim row20 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row20)
        Dim row21 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row21)
        Dim row22 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row22)
        Dim row23 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row23)
        Dim row24 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row24)
        Dim row25 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row25)
        Dim row26 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row26)
        ' Deductions two and three (row27, row28) depend on ck02 and ck03, while Ded Fija 1
        ' (row26) is always shown.
        Dim row27 As DataRow = dataTable.NewRow()
        If ck02.Checked = True Then
            dataTable.Rows.Add(row27)
        End If
        Dim row28 As DataRow = dataTable.NewRow()
        If ck03.Checked = True Then
            dataTable.Rows.Add(row28)
        End If
        ' Taxable payment 1 (row29) and non-taxable payment 1 (row32) are always added. Their
        ' second and third slots are tied to ck04/ck05 and ck06/ck07.
        Dim row29 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row29)
        Dim row30 As DataRow = dataTable.NewRow()
        If ck04.Checked = True Then
            dataTable.Rows.Add(row30)
        End If
        Dim row31 As DataRow = dataTable.NewRow()
        If ck05.Checked = True Then
            dataTable.Rows.Add(row31)
        End If
        Dim row32 As DataRow = dataTable.NewRow()
        dataTable.Rows.Add(row32)
        Dim row33 As DataRow = dataTable.NewRow()
        If ck06.Checked = True Then
            dataTable.Rows.Add(row33)
        End If
        Dim row34 As DataRow = dataTable.NewRow()
        If ck07.Checked = True Then
            dataTable.Rows.Add(row34)
        End If
        ' From here on each row has its own checkbox in order: ck08 with row35 through ck20 with
        ' row47. Every later write to one of these rows is wrapped in the same checkbox test, so
        ' the three passes stay consistent with which rows were added.
        Dim row35 As DataRow = dataTable.NewRow()
        If ck08.Checked = True Then
            dataTable.Rows.Add(row35)
        End If
        Dim row36 As DataRow = dataTable.NewRow()
        If ck09.Checked = True Then
            dataTable.Rows.Add(row36)
        End If
        Dim row37 As DataRow = dataTable.NewRow()
        If ck10.Checked = True Then
            dataTable.Rows.Add(row37)
        End If
        Dim row38 As DataRow = dataTable.NewRow()
        If ck11.Checked = True Then
            dataTable.Rows.Add(row38)
        End If
        Dim row39 As DataRow = dataTable.NewRow()
        If ck12.Checked = True Then
            dataTable.Rows.Add(row39)
        End If
        Dim row40 As DataRow = dataTable.NewRow()
        If ck13.Checked = True Then
            dataTable.Rows.Add(row40)
        End If
        Dim row41 As DataRow = dataTable.NewRow()
        If ck14.Checked = True Then
            dataTable.Rows.Add(row41)
        End If
        Dim row42 As DataRow = dataTable.NewRow()
        If ck15.Checked = True Then
            dataTable.Rows.Add(row42)
        End If
        Dim row43 As DataRow = dataTable.NewRow()
        If ck16.Checked = True Then
            dataTable.Rows.Add(row43)
        End If
        Dim row44 As DataRow = dataTable.NewRow()
        If ck17.Checked = True Then
            dataTable.Rows.Add(row44)
        End If
        Dim row45 As DataRow = dataTable.NewRow()
        If ck18.Checked = True Then
            dataTable.Rows.Add(row45)
        End If
        Dim row46 As DataRow = dataTable.NewRow()
        If ck19.Checked = True Then
            dataTable.Rows.Add(row46)
        End If
        Dim row47 As DataRow = dataTable.NewRow()
        If ck20.Checked = True Then
            dataTable.Rows.Add(row47)
        End If

        ' The employee code goes in as a parameter rather than being concatenated into the text.
        ' The same command and parameter are reused for all three lookups.
        sql = "SELECT * FROM EMPLEADOS WHERE Codigo=@Codigo"

        ' One connection and one command serve all three employees. The connection is opened once
        ' and closed only after the third reader is closed.
        Dim cn1 As New MySqlConnection(ConnString)
        Try
        Dim cmd As MySqlCommand = cn1.CreateCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Codigo", Codigo1)
        cn1.Open()
        ' The result of Read is not checked. If no employee matches Codigo1, the first rd.Item
        ' access raises an exception, and the grid is not rebound.
        rd = cmd.ExecuteReader
        rd.Read()

        ' Labels in Descripción are written only during this first pass. The second and third
        ' passes fill their own column of the same row objects, so a label change needs editing
        ' here only.
        row1.Item("Descripción") = "Código"
        row1.Item("Empleado 1") = rd.Item("Codigo")
        row2.Item("Descripción") = "Nombre Completo"


        ' The four name parts go into shared fields because ParseNombrePropio receives all four.
        ' Row 2 then reads valor after the call, so the full name shown is whatever the call
        ' leaves in valor.
        valor = rd.Item("Nombre")
        valor1 = rd.Item("Inicial")
        valor2 = rd.Item("ApellidoPat")
        valor3 = rd.Item("ApellidoMat")

        ParseNombrePropio(valor, valor1, valor2, valor3)

        row2.Item("Empleado 1") = valor
        row3.Item("Descripción") = "Estatus Civil y Dep"

        ' Any marital status value other than S, not just a specific married code, is shown as
        ' CASADO(A).
        If rd.Item("EstCivil") = "S" Then
            texto = "SOLTERO(A)"
        Else
            texto = "CASADO(A)"
        End If

        texto1 = rd.Item("Dependientes")

        ' Example: EstCivil S and Dependientes 2 give SOLTERO(A) CON 2 DEPENDIENTES.
        texto = texto & " CON " & texto1 & " DEPENDIENTES"

        row3.Item("Empleado 1") = texto
        row4.Item("Descripción") = "Dirección 1"
        row4.Item("Empleado 1") = rd.Item("Dire1")
        row5.Item("Descripción") = "Dirección 2"
        row5.Item("Empleado 1") = rd.Item("Dire2")
        row6.Item("Descripción") = "Ciudad, País"
        ' City and country are joined with a single space, with no comma despite the label.
        row6.Item("Empleado 1") = rd.Item("Ciudad") & " " & rd.Item("Pais")
        row7.Item("Descripción") = "Zip Code"
        texto = rd.Item("ZipCode")
        ' The return value of ZipChange, if any, is ignored. Row 7 gets texto after the call, so
        ' any reformatting must arrive through the argument.
        ZipChange(texto)
        row7.Item("Empleado 1") = texto
        row8.Item("Descripción") = "Tipo Hora 1"
        texto = rd.Item("TipoHora1")
        ' Hourly rates are shown with six decimals. For example, 7.25 displays as 7.250000, with
        ' grouping and decimal symbols taken from the current culture.
        row8.Item("Empleado 1") = FormatNumber(texto, 6)
        row9.Item("Descripción") = "Tipo Hora 2"
        texto = rd.Item("TipoHora2")
        row9.Item("Empleado 1") = FormatNumber(texto, 6)
        ' This write is guarded by the same ck01 test that decided whether row10 was added.
        If ck01.Checked = True Then
            row10.Item("Descripción") = "Tipo Hora 3"
            texto = rd.Item("TipoHora3")
            row10.Item("Empleado 1") = FormatNumber(texto, 6)
        End If
        row11.Item("Descripción") = "Sueldos"
        ' texto is reset before building the salary text. If it were not, and the weekly salary
        ' were zero, the later concatenations would keep the previous row's Categoria text in
        ' front.
        texto = ""
        texto = ""

        ' Val turns the field into a number by reading its leading numeric part. A blank or
        ' non-numeric salary becomes 0 and is simply left out of the text.
        valcal = Val(rd.Item("SueldoSem"))
        valCal1 = Val(rd.Item("SueldoBSem"))
        valCal2 = Val(rd.Item("SueldoQuin"))
        valCal3 = Val(rd.Item("SueldoMen"))

        ' Only positive amounts are listed, in the order weekly, biweekly, fortnightly, monthly.
        ' For example, SueldoSem 500 and SueldoMen 2000 give Sem: 500.00 Mens: 2,000.00 under a US
        ' culture. If all four are zero, the cell is empty.
        If valcal > 0 Then
            texto = "Sem: " & FormatNumber(valcal, 2) & " "
        End If
        If valCal1 > 0 Then
            texto = texto & "BiSem: " & FormatNumber(valCal1, 2) & " "
        End If
        If valCal2 > 0 Then
            texto = texto & "Quinc: " & FormatNumber(valCal2, 2) & " "
        End If

        ' The monthly part comes last, so it is the only part without a trailing space.
        If valCal3 > 0 Then
            texto = texto & "Mens: " & FormatNumber(valCal3, 2)
        End If

        row11.Item("Empleado 1") = texto
        row12.Item("Descripción") = "Seguro Social"
        texto1 = rd.Item("SegSoc")
        ' The stored social security value is passed through SSFormatE, and only its result is
        ' displayed.
        texto1 = SSFormatE(texto1)
        row12.Item("Empleado 1") = texto1
        row13.Item("Descripción") = "Fecha Ingreso"
        texto1 = rd.Item("FechaIng")
        ' All three dates (hire, birth and termination) go through FechaInvertBackE before
        ' display, so an empty termination date shows whatever that function returns for it.
        texto1 = FechaInvertBackE(texto1)
        row13.Item("Empleado 1") = texto1
        row14.Item("Descripción") = "Fecha Nacimiento"
        texto1 = rd.Item("FechaNac")
        texto1 = FechaInvertBackE(texto1)
        row14.Item("Empleado 1") = texto1
        row15.Item("Descripción") = "Fecha Cese Empleo"
        texto1 = rd.Item("FechaCese")
        texto1 = FechaInvertBackE(texto1)
        row15.Item("Empleado 1") = texto1
        row16.Item("Descripción") = "Departamento"
        row16.Item("Empleado 1") = rd.Item("Departamento")
        row17.Item("Descripción") = "Proyecto"
        texto = rd.Item("Proyecto")
        ' The literal stored value &SNP is shown as an empty cell; any other project value is
        ' shown as stored.
        If texto = "&SNP" Then texto = ""
        row17.Item("Empleado 1") = texto
        row18.Item("Descripción") = "Categoría"
        texto = rd.Item("Categoria")
        ' Likewise, the literal &SNC in Categoria is blanked.
        If texto = "&SNC" Then texto = ""
        row18.Item("Empleado 1") = texto
        row19.Item("Descripción") = "Licencia Conducir"
        row19.Item("Empleado 1") = rd.Item("Licencia")
        row20.Item("Descripción") = "Teléfono Voz"
        ' Both phone numbers go through FormatTel with 0 as the second argument. The voice line
        ' always appends Ext: even when TelExt is empty.
        texto1 = FormatTel(rd.Item("TelVoz"), 0)
        row20.Item("Empleado 1") = texto1 & " Ext: " & rd.Item("TelExt")
        row21.Item("Descripción") = "Teléfono Emergencia"
        texto1 = FormatTel(rd.Item("TelEmer"), 0)
        row21.Item("Empleado 1") = texto1
        row22.Item("Descripción") = "Email"
        row22.Item("Empleado 1") = rd.Item("Email")
        row23.Item("Descripción") = "Años y Meses Servicio"
        ' Years and months of service are derived from the same FechaIng as row 13, but through
        ' FechaNoBracket and PullYearMonth rather than FechaInvertBackE.
        texto1 = rd.Item("FechaIng")
        texto1 = FechaNoBracket(texto1)
        texto1 = PullYearMonth(texto1)
        row23.Item("Empleado 1") = texto1
        row24.Item("Descripción") = "Clasificacion Fondo"
        row24.Item("Empleado 1") = rd.Item("ClaFondo")
        row25.Item("Descripción") = "Puesto"
        row25.Item("Empleado 1") = rd.Item("Puesto")
        row26.Item("Descripción") = "Ded Fija 1"
        ' Each deduction, payment and plan row shows the amount with two decimals followed by its
        ' stored description. For example, 25 and UNION show as 25.00 UNION.
        row26.Item("Empleado 1") = FormatNumber(rd.Item("DedFija1"), 2) & " " & rd.Item("ComDFij1")
        If ck02.Checked = True Then
            row27.Item("Descripción") = "Ded Fija 2"
            row27.Item("Empleado 1") = FormatNumber(rd.Item("DedFija2"), 2) & " " & rd.Item("ComDFij2")
        End If
        If ck03.Checked = True Then
            row28.Item("Descripción") = "Ded Fija 3"
            row28.Item("Empleado 1") = FormatNumber(rd.Item("DedFija3"), 2) & " " & rd.Item("ComDFij3")
        End If
        row29.Item("Descripción") = "Pago Tributable 1"
        row29.Item("Empleado 1") = FormatNumber(rd.Item("PagTrib1"), 2) & " " & rd.Item("NomPagTrib1")
        If ck04.Checked = True Then
            row30.Item("Descripción") = "Pago Tributable 2"
            row30.Item("Empleado 1") = FormatNumber(rd.Item("PagTrib2"), 2) & " " & rd.Item("NomPagTrib2")
        End If
        If ck05.Checked = True Then
            row31.Item("Descripción") = "Pago Tributable 3"
            row31.Item("Empleado 1") = FormatNumber(rd.Item("PagTrib3"), 2) & " " & rd.Item("NomPagTrib3")
        End If
        row32.Item("Descripción") = "Pago No Tributable 1"
        row32.Item("Empleado 1") = FormatNumber(rd.Item("PagNoTrib1"), 2) & " " & rd.Item("NomPagNoTrib1")
        If ck06.Checked = True Then
            row33.Item("Descripción") = "Pago No Tributable 2"
            row33.Item("Empleado 1") = FormatNumber(rd.Item("PagNoTrib2"), 2) & " " & rd.Item("NomPagNoTrib2")
        End If
        If ck07.Checked = True Then
            row34.Item("Descripción") = "Pago No Tributable 3"
            row34.Item("Empleado 1") = FormatNumber(rd.Item("PagNoTrib3"), 2) & " " & rd.Item("NomPagNoTrib3")
        End If
        If ck08.Checked = True Then
            row35.Item("Descripción") = "Plan Cualificado 1"
            row35.Item("Empleado 1") = FormatNumber(rd.Item("PlanCua1"), 2) & " " & rd.Item("NombPlnCua1")
        End If
        If ck09.Checked = True Then
            row36.Item("Descripción") = "Plan Cualificado 2"
            row36.Item("Empleado 1") = FormatNumber(rd.Item("PlanCua2"), 2) & " " & rd.Item("NombPlnCua2")
        End If
        If ck10.Checked = True Then
            row37.Item("Descripción") = "Plan No Cualificado"
            row37.Item("Empleado 1") = FormatNumber(rd.Item("PlanNoCua1"), 2) & " " & rd.Item("NombPlnNCua1")
        End If
        If ck11.Checked = True Then
            row38.Item("Descripción") = "Exención y Concesiones"
            ' Exencion codes C, M and N map to Completa, Mitad and Ninguna. Any other code leaves
            ' texto1 empty.
            texto = rd.Item("Exencion")
            texto1 = ""
            If texto = "C" Then texto1 = "Completa"
            If texto = "M" Then texto1 = "Mitad"
            If texto = "N" Then texto1 = "Ninguna"
            ' Concessions are appended only when Val gives a positive number. For example, code M
            ' with Concesiones 2 shows Mitad y Concesiones: 2, and with 0 shows just Mitad.
            texto = Val(rd.Item("Concesiones"))
            If texto > 0 Then texto1 = texto1 & " y Concesiones: " & texto
            row38.Item("Empleado 1") = texto1
        End If
        If ck12.Checked = True Then
            row39.Item("Descripción") = "Horas Vacaciones Estab"
            ' Vacation and sick hours and the additional withholding percent and amount are copied
            ' as stored, with no number formatting, unlike the currency rows.
            row39.Item("Empleado 1") = rd.Item("HorasVac")
        End If
        If ck13.Checked = True Then
            row40.Item("Descripción") = "Horas Enfermedad Estab"
            row40.Item("Empleado 1") = rd.Item("HorasEnf")
        End If
        If ck14.Checked = True Then
            row41.Item("Descripción") = "Porciento Retener Adic"
            row41.Item("Empleado 1") = rd.Item("EmpPorcAdic")
        End If
        If ck15.Checked = True Then
            row42.Item("Descripción") = "Cantidad Retener Adic"
            row42.Item("Empleado 1") = rd.Item("EmpCantAdic")
        End If
        If ck16.Checked = True Then
            row43.Item("Descripción") = "Empleado Agrícola"

            ' The five yes/no flags (rows 43 to 47) all follow this pattern: a true value shows
            ' Sí, and anything else shows No.
            If rd.Item("EmpAgrSN") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row43.Item("Empleado 1") = texto

        End If

        If ck17.Checked = True Then
            row44.Item("Descripción") = "Empleado Parcial"

            If rd.Item("EmpParcial") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row44.Item("Empleado 1") = texto

        End If
        If ck18.Checked = True Then
            row45.Item("Descripción") = "Custodia Compartida"

            If rd.Item("EmpCustodia") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row45.Item("Empleado 1") = texto

        End If
        If ck19.Checked = True Then
            row46.Item("Descripción") = "Veterano"

            If rd.Item("EmpVeterano") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row46.Item("Empleado 1") = texto

        End If

        If ck20.Checked = True Then
            row47.Item("Descripción") = "Retener Seg Choferil"

            If rd.Item("EmpIncChof") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row47.Item("Empleado 1") = texto

        End If

        ' The reader must be closed before the same connection runs another command, because a
        ' connection allows only one open reader at a time.
        rd.Close()

        sql = "SELECT * FROM EMPLEADOS WHERE Codigo=@Codigo"

        cmd.CommandText = sql
        ' Only the parameter value changes; the command text is identical to the first pass.
        cmd.Parameters("@Codigo").Value = Codigo2
        rd = cmd.ExecuteReader
        rd.Read()

        ' The second pass fills only the Empleado 2 column of the row objects created above. Its
        ' reads and formats mirror the first pass step for step, so a change to one pass usually
        ' needs the same change in the other two.
        row1.Item("Empleado 2") = rd.Item("Codigo")

        valor = rd.Item("Nombre")
        valor1 = rd.Item("Inicial")
        valor2 = rd.Item("ApellidoPat")
        valor3 = rd.Item("ApellidoMat")

        ParseNombrePropio(valor, valor1, valor2, valor3)

        row2.Item("Empleado 2") = valor

        ' Any status other than S again shows CASADO(A), matching the first employee's rule.
        If rd.Item("EstCivil") = "S" Then
            texto = "SOLTERO(A)"
        Else
            texto = "CASADO(A)"
        End If

        texto1 = rd.Item("Dependientes")

        texto = texto & " CON " & texto1 & " DEPENDIENTES"

        row3.Item("Empleado 2") = texto

        row4.Item("Empleado 2") = rd.Item("Dire1")

        row5.Item("Empleado 2") = rd.Item("Dire2")

        row6.Item("Empleado 2") = rd.Item("Ciudad") & " " & rd.Item("Pais")

        texto = rd.Item("ZipCode")

        ' As in the first pass, only the value left in texto after ZipChange reaches row 7.
        ZipChange(texto)

        row7.Item("Empleado 2") = texto

        texto = rd.Item("TipoHora1")

        row8.Item("Empleado 2") = FormatNumber(texto, 6)

        texto = rd.Item("TipoHora2")

        row9.Item("Empleado 2") = FormatNumber(texto, 6)

        ' Each optional write in this pass uses the same checkbox as the first pass, so values
        ' land only in rows that were added.
        If ck01.Checked = True Then
            texto = rd.Item("TipoHora3")
            row10.Item("Empleado 2") = FormatNumber(texto, 6)
        End If

        ' Reset so that skipped salary amounts do not carry text over from the Categoria step just
        ' above.
        texto = ""

        ' Same Val conversion as the first pass: a blank or non-numeric salary counts as 0 and is
        ' omitted.
        valcal = Val(rd.Item("SueldoSem"))
        valCal1 = Val(rd.Item("SueldoBSem"))
        valCal2 = Val(rd.Item("SueldoQuin"))
        valCal3 = Val(rd.Item("SueldoMen"))

        If valcal > 0 Then
            texto = "Sem: " & FormatNumber(valcal, 2) & " "
        End If
        If valCal1 > 0 Then
            texto = texto & "BiSem: " & FormatNumber(valCal1, 2) & " "
        End If
        If valCal2 > 0 Then
            texto = texto & "Quinc: " & FormatNumber(valCal2, 2) & " "
        End If

        If valCal3 > 0 Then
            texto = texto & "Mens: " & FormatNumber(valCal3, 2)
        End If

        row11.Item("Empleado 2") = texto

        texto1 = rd.Item("SegSoc")
        texto1 = SSFormatE(texto1)
        row12.Item("Empleado 2") = texto1
        texto1 = rd.Item("FechaIng")
        texto1 = FechaInvertBackE(texto1)
        row13.Item("Empleado 2") = texto1
        texto1 = rd.Item("FechaNac")
        texto1 = FechaInvertBackE(texto1)
        row14.Item("Empleado 2") = texto1
        texto1 = rd.Item("FechaCese")
        texto1 = FechaInvertBackE(texto1)
        row15.Item("Empleado 2") = texto1

        row16.Item("Empleado 2") = rd.Item("Departamento")

        texto = rd.Item("Proyecto")
        ' The same &SNP and &SNC literals are blanked for the second employee.
        If texto = "&SNP" Then texto = ""
        row17.Item("Empleado 2") = texto


        texto = rd.Item("Categoria")
        If texto = "&SNC" Then texto = ""
        row18.Item("Empleado 2") = texto

        row19.Item("Empleado 2") = rd.Item("Licencia")

        texto1 = FormatTel(rd.Item("TelVoz"), 0)
        row20.Item("Empleado 2") = texto1 & " Ext: " & rd.Item("TelExt")

        texto1 = FormatTel(rd.Item("TelEmer"), 0)
        row21.Item("Empleado 2") = texto1

        row22.Item("Empleado 2") = rd.Item("Email")

        ' Service time is again computed from FechaIng through FechaNoBracket and PullYearMonth.
        texto1 = rd.Item("FechaIng")
        texto1 = FechaNoBracket(texto1)
        texto1 = PullYearMonth(texto1)
        row23.Item("Empleado 2") = texto1

        row24.Item("Empleado 2") = rd.Item("ClaFondo")

        row25.Item("Empleado 2") = rd.Item("Puesto")

        row26.Item("Empleado 2") = FormatNumber(rd.Item("DedFija1"), 2) & " " & rd.Item("ComDFij1")

        If ck02.Checked = True Then
            row27.Item("Empleado 2") = FormatNumber(rd.Item("DedFija2"), 2) & " " & rd.Item("ComDFij2")
        End If

        If ck03.Checked = True Then
            row28.Item("Empleado 2") = FormatNumber(rd.Item("DedFija3"), 2) & " " & rd.Item("ComDFij3")
        End If

        row29.Item("Empleado 2") = FormatNumber(rd.Item("PagTrib1"), 2) & " " & rd.Item("NomPagTrib1")

        If ck04.Checked = True Then
            row30.Item("Empleado 2") = FormatNumber(rd.Item("PagTrib2"), 2) & " " & rd.Item("NomPagTrib2")
        End If

        If ck05.Checked = True Then
            row31.Item("Empleado 2") = FormatNumber(rd.Item("PagTrib3"), 2) & " " & rd.Item("NomPagTrib3")
        End If


        row32.Item("Descripción") = "Pago No Tributable 1"
        row32.Item("Empleado 2") = FormatNumber(rd.Item("PagNoTrib1"), 2) & " " & rd.Item("NomPagNoTrib1")

        If ck06.Checked = True Then
            row33.Item("Empleado 2") = FormatNumber(rd.Item("PagNoTrib2"), 2) & " " & rd.Item("NomPagNoTrib2")
        End If

        If ck07.Checked = True Then
            row34.Item("Empleado 2") = FormatNumber(rd.Item("PagNoTrib3"), 2) & " " & rd.Item("NomPagNoTrib3")
        End If

        If ck08.Checked = True Then
            row35.Item("Empleado 2") = FormatNumber(rd.Item("PlanCua1"), 2) & " " & rd.Item("NombPlnCua1")
        End If

        If ck09.Checked = True Then
            row36.Item("Empleado 2") = FormatNumber(rd.Item("PlanCua2"), 2) & " " & rd.Item("NombPlnCua2")
        End If

        If ck10.Checked = True Then
            row37.Item("Empleado 2") = FormatNumber(rd.Item("PlanNoCua1"), 2) & " " & rd.Item("NombPlnNCua1")
        End If

        If ck11.Checked = True Then
            ' The same C/M/N mapping applies. An unknown code leaves texto1 empty.
            texto = rd.Item("Exencion")
            texto1 = ""
            If texto = "C" Then texto1 = "Completa"
            If texto = "M" Then texto1 = "Mitad"
            If texto = "N" Then texto1 = "Ninguna"
            texto = Val(rd.Item("Concesiones"))
            If texto > 0 Then texto1 = texto1 & " y Concesiones: " & texto
            row38.Item("Empleado 2") = texto1
        End If

        If ck12.Checked = True Then
            row39.Item("Empleado 2") = rd.Item("HorasVac")
        End If
        If ck13.Checked = True Then
            row40.Item("Empleado 2") = rd.Item("HorasEnf")
        End If
        If ck14.Checked = True Then
            row41.Item("Empleado 2") = rd.Item("EmpPorcAdic")
        End If
        If ck15.Checked = True Then
            row42.Item("Empleado 2") = rd.Item("EmpCantAdic")
        End If

        If ck16.Checked = True Then

            ' Same Sí/No mapping for the five flags of the second employee.
            If rd.Item("EmpAgrSN") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row43.Item("Empleado 2") = texto

        End If

        If ck17.Checked = True Then

            If rd.Item("EmpParcial") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row44.Item("Empleado 2") = texto

        End If

        If ck18.Checked = True Then

            If rd.Item("EmpCustodia") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row45.Item("Empleado 2") = texto

        End If

        If ck19.Checked = True Then

            If rd.Item("EmpVeterano") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row46.Item("Empleado 2") = texto

        End If

        If ck20.Checked = True Then

            If rd.Item("EmpIncChof") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row47.Item("Empleado 2") = texto

        End If

        ' This closes the second reader before the third query runs on the same connection.
        rd.Close()

        sql = "SELECT * FROM EMPLEADOS WHERE Codigo=@Codigo"

        cmd.CommandText = sql
        ' The third lookup reuses the parameter once more, now with Codigo3. Read is again
        ' unchecked, so a missing third employee throws here after the first two columns are
        ' already filled.
        cmd.Parameters("@Codigo").Value = Codigo3
        rd = cmd.ExecuteReader
        rd.Read()

        ' The third pass fills the Empleado 3 column with the same steps and formats as the first
        ' two.
        row1.Item("Empleado 3") = rd.Item("Codigo")

        valor = rd.Item("Nombre")
        valor1 = rd.Item("Inicial")
        valor2 = rd.Item("ApellidoPat")
        valor3 = rd.Item("ApellidoMat")

        ParseNombrePropio(valor, valor1, valor2, valor3)

        row2.Item("Empleado 3") = valor

        If rd.Item("EstCivil") = "S" Then
            texto = "SOLTERO(A)"
        Else
            texto = "CASADO(A)"
        End If

        texto1 = rd.Item("Dependientes")

        texto = texto & " CON " & texto1 & " DEPENDIENTES"

        row3.Item("Empleado 3") = texto

        row4.Item("Empleado 3") = rd.Item("Dire1")

        row5.Item("Empleado 3") = rd.Item("Dire2")

        row6.Item("Empleado 3") = rd.Item("Ciudad") & " " & rd.Item("Pais")

        texto = rd.Item("ZipCode")

        ZipChange(texto)

        row7.Item("Empleado 3") = texto

        texto = rd.Item("TipoHora1")

        row8.Item("Empleado 3") = FormatNumber(texto, 6)

        texto = rd.Item("TipoHora2")

        row9.Item("Empleado 3") = FormatNumber(texto, 6)

        If ck01.Checked = True Then
            texto = rd.Item("TipoHora3")
            row10.Item("Empleado 3") = FormatNumber(texto, 6)
        End If

        ' Reset so that zero salaries do not inherit the previous Categoria text.
        texto = ""

        valcal = Val(rd.Item("SueldoSem"))
        valCal1 = Val(rd.Item("SueldoBSem"))
        valCal2 = Val(rd.Item("SueldoQuin"))
        valCal3 = Val(rd.Item("SueldoMen"))

        If valcal > 0 Then
            texto = "Sem: " & FormatNumber(valcal, 2) & " "
        End If
        If valCal1 > 0 Then
            texto = texto & "BiSem: " & FormatNumber(valCal1, 2) & " "
        End If
        If valCal2 > 0 Then
            texto = texto & "Quinc: " & FormatNumber(valCal2, 2) & " "
        End If

        If valCal3 > 0 Then
            texto = texto & "Mens: " & FormatNumber(valCal3, 2)
        End If

        row11.Item("Empleado 3") = texto

        texto1 = rd.Item("SegSoc")
        texto1 = SSFormatE(texto1)
        row12.Item("Empleado 3") = texto1
        texto1 = rd.Item("FechaIng")
        texto1 = FechaInvertBackE(texto1)
        row13.Item("Empleado 3") = texto1
        texto1 = rd.Item("FechaNac")
        texto1 = FechaInvertBackE(texto1)
        row14.Item("Empleado 3") = texto1
        texto1 = rd.Item("FechaCese")
        texto1 = FechaInvertBackE(texto1)
        row15.Item("Empleado 3") = texto1

        row16.Item("Empleado 3") = rd.Item("Departamento")


        texto = rd.Item("Proyecto")
        ' The &SNP and &SNC literals are blanked for the third employee too.
        If texto = "&SNP" Then texto = ""
        row17.Item("Empleado 3") = texto


        texto = rd.Item("Categoria")
        If texto = "&SNC" Then texto = ""
        row18.Item("Empleado 3") = texto

        row19.Item("Empleado 3") = rd.Item("Licencia")

        texto1 = FormatTel(rd.Item("TelVoz"), 0)
        row20.Item("Empleado 3") = texto1 & " Ext: " & rd.Item("TelExt")

        texto1 = FormatTel(rd.Item("TelEmer"), 0)
        row21.Item("Empleado 3") = texto1

        row22.Item("Empleado 3") = rd.Item("Email")

        texto1 = rd.Item("FechaIng")
        texto1 = FechaNoBracket(texto1)
        texto1 = PullYearMonth(texto1)
        row23.Item("Empleado 3") = texto1

        row24.Item("Empleado 3") = rd.Item("ClaFondo")

        row25.Item("Empleado 3") = rd.Item("Puesto")

        row26.Item("Empleado 3") = FormatNumber(rd.Item("DedFija1"), 2) & " " & rd.Item("ComDFij1")

        If ck02.Checked = True Then
            row27.Item("Empleado 3") = FormatNumber(rd.Item("DedFija2"), 2) & " " & rd.Item("ComDFij2")
        End If

        If ck03.Checked = True Then
            row28.Item("Empleado 3") = FormatNumber(rd.Item("DedFija3"), 2) & " " & rd.Item("ComDFij3")
        End If

        row29.Item("Empleado 3") = FormatNumber(rd.Item("PagTrib1"), 2) & " " & rd.Item("NomPagTrib1")

        If ck04.Checked = True Then
            row30.Item("Empleado 3") = FormatNumber(rd.Item("PagTrib2"), 2) & " " & rd.Item("NomPagTrib2")
        End If

        If ck05.Checked = True Then
            row31.Item("Empleado 3") = FormatNumber(rd.Item("PagTrib3"), 2) & " " & rd.Item("NomPagTrib3")
        End If


        row32.Item("Empleado 3") = FormatNumber(rd.Item("PagNoTrib1"), 2) & " " & rd.Item("NomPagNoTrib1")

        If ck06.Checked = True Then
            row33.Item("Empleado 3") = FormatNumber(rd.Item("PagNoTrib2"), 2) & " " & rd.Item("NomPagNoTrib2")
        End If

        If ck07.Checked = True Then
            row34.Item("Empleado 3") = FormatNumber(rd.Item("PagNoTrib3"), 2) & " " & rd.Item("NomPagNoTrib3")
        End If

        If ck08.Checked = True Then
            row35.Item("Empleado 3") = FormatNumber(rd.Item("PlanCua1"), 2) & " " & rd.Item("NombPlnCua1")
        End If

        If ck09.Checked = True Then
            row36.Item("Empleado 3") = FormatNumber(rd.Item("PlanCua2"), 2) & " " & rd.Item("NombPlnCua2")
        End If

        If ck10.Checked = True Then
            row37.Item("Empleado 3") = FormatNumber(rd.Item("PlanNoCua1"), 2) & " " & rd.Item("NombPlnNCua1")
        End If

        If ck11.Checked = True Then
            ' The same exemption mapping applies. An unrecognized code leaves texto1 empty.
            texto = rd.Item("Exencion")
            texto1 = ""
            If texto = "C" Then texto1 = "Completa"
            If texto = "M" Then texto1 = "Mitad"
            If texto = "N" Then texto1 = "Ninguna"
            texto = Val(rd.Item("Concesiones"))
            If texto > 0 Then texto1 = texto1 & " y Concesiones: " & texto
            row38.Item("Empleado 3") = texto1
        End If

        If ck12.Checked = True Then
            row39.Item("Empleado 3") = rd.Item("HorasVac")
        End If
        If ck13.Checked = True Then
            row40.Item("Empleado 3") = rd.Item("HorasEnf")
        End If
        If ck14.Checked = True Then
            row41.Item("Empleado 3") = rd.Item("EmpPorcAdic")
        End If
        If ck15.Checked = True Then
            row42.Item("Empleado 3") = rd.Item("EmpCantAdic")
        End If
        If ck16.Checked = True Then

            ' The five flags show Sí only for a true value, as in the other passes.
            If rd.Item("EmpAgrSN") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row43.Item("Empleado 3") = texto

        End If

        If ck17.Checked = True Then

            If rd.Item("EmpParcial") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row44.Item("Empleado 3") = texto

        End If

        If ck18.Checked = True Then

            If rd.Item("EmpCustodia") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row45.Item("Empleado 3") = texto

        End If

        If ck19.Checked = True Then

            If rd.Item("EmpVeterano") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row46.Item("Empleado 3") = texto

        End If

        If ck20.Checked = True Then

            If rd.Item("EmpIncChof") = True Then
                texto = "Sí"
            Else
                texto = "No"
            End If

            row47.Item("Empleado 3") = texto

        End If

        Finally
        ' Reader first, then connection, in the order the driver requires.
        If rd IsNot Nothing Then rd.Close()
        cn1.Close()
        End Try

        ' The grid is bound only after all three columns are filled, so the user never sees a
        ' partly filled table.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()

    End Sub

End Class
