Imports System.Data.OleDb
Imports MySqlConnector
Imports Gnostice.PDFOne
Imports Infragistics.Win.UltraWinGrid
Imports Ionic.Zip
Imports System.Windows.Forms.Form

Partial Public Class EmpleadosMostrarDatos
    Inherits Form

    ''' <summary>
    ''' Builds the three-column comparison table in three steps. It first appends empty rows to
    ''' dataTable2 in display order. It then reads EMPLEADOS once for each of Codigo1, Codigo2 and
    ''' Codigo3 over a single connection, filling the "Empleado 1", "Empleado 2" and "Empleado 3"
    ''' cells of those same rows. Finally it binds dataTable2 to UltraGrid2. The scratch variables
    ''' b, c, valor to valor3 and valcal to valCal3 are declared outside this method and are
    ''' overwritten field after field, so each value is written to its cell before the next field
    ''' reuses the variable.
    ''' </summary>
    Sub ShowDatosEmpleados3()

        ' ClearGrid2 runs before any row is appended, so the rows added below make up this call's
        ' display. dataTable2 must already hold the columns "Descripción", "Empleado 1", "Empleado
        ' 2" and "Empleado 3", or the Item assignments further down fail.
        ClearGrid2()

        ' The order of the Rows.Add calls fixes the order in the grid, not the variable names.
        ' Each DataRow created here is kept in its own variable so that all three passes can write
        ' their column into the same row object.
        Dim row01 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row01)
        Dim row02 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row02)
        Dim row03 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row03)
        Dim row04 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row04)
        Dim row04a As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row04a)
        Dim row05 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row05)
        Dim row06 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row06)
        Dim row07 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row07)
        Dim row08 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row08)
        ' Optional rows follow one pattern: the row is always created with NewRow, but added only
        ' when its checkbox is ticked. Every later write to it sits under the same checkbox test,
        ' so an unticked item leaves a detached row that nothing fills or shows. Adding a new
        ' optional item means keeping four places in step: the Add here and the writes in each of
        ' the three passes.
        Dim rowa01 As DataRow = dataTable2.NewRow
        If ck01.Checked = True Then
            dataTable2.Rows.Add(rowa01)
        End If
        Dim rowa02 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(rowa02)
        Dim row09 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row09)
        Dim row10 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row10)
        Dim row11 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row11)
        Dim row12 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row12)
        Dim row12a As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row12a)
        Dim row13 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row13)
        Dim row14 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row14)
        ' The names jump from row14 to row18 and row22; no rows exist for the numbers in between,
        ' and the grid shows these rows one after another.
        Dim row18 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row18)
        Dim row22 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row22)
        Dim row23 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row23)
        Dim row23a As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row23a)
        Dim row23b As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row23b)
        Dim row24 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row24)
        Dim row24a As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(row24a)
        ' rowa04 (Ded Fija 1) is always shown, the next two depend on ck02 and ck03, and rowa03
        ' (Pago Tributable 1) after them is always shown again. Optional rows can therefore sit
        ' between mandatory ones, and rowa03 appears below rowa04 despite its lower number.
        Dim rowa04 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(rowa04)
        Dim rowa05 As DataRow = dataTable2.NewRow
        If ck02.Checked = True Then
            dataTable2.Rows.Add(rowa05)
        End If
        Dim rowa05a As DataRow = dataTable2.NewRow
        If ck03.Checked = True Then
            dataTable2.Rows.Add(rowa05a)
        End If
        Dim rowa03 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(rowa03)
        Dim rowa06 As DataRow = dataTable2.NewRow
        If ck04.Checked = True Then
            dataTable2.Rows.Add(rowa06)
        End If
        Dim rowa07 As DataRow = dataTable2.NewRow
        If ck05.Checked = True Then
            dataTable2.Rows.Add(rowa07)
        End If
        Dim rowa08 As DataRow = dataTable2.NewRow
        dataTable2.Rows.Add(rowa08)
        Dim rowa09 As DataRow = dataTable2.NewRow
        If ck06.Checked = True Then
            dataTable2.Rows.Add(rowa09)
        End If
        Dim rowa10 As DataRow = dataTable2.NewRow
        If ck07.Checked = True Then
            dataTable2.Rows.Add(rowa10)
        End If
        Dim rowa11 As DataRow = dataTable2.NewRow
        If ck08.Checked = True Then
            dataTable2.Rows.Add(rowa11)
        End If
        Dim rowa12 As DataRow = dataTable2.NewRow
        If ck09.Checked = True Then
            dataTable2.Rows.Add(rowa12)
        End If
        Dim rowa13 As DataRow = dataTable2.NewRow
        If ck10.Checked = True Then
            dataTable2.Rows.Add(rowa13)
        End If
        Dim rowa14 As DataRow = dataTable2.NewRow
        If ck11.Checked = True Then
            dataTable2.Rows.Add(rowa14)
        End If
        Dim rowa15 As DataRow = dataTable2.NewRow
        If ck12.Checked = True Then
            dataTable2.Rows.Add(rowa15)
        End If
        Dim rowa16 As DataRow = dataTable2.NewRow
        If ck13.Checked = True Then
            dataTable2.Rows.Add(rowa16)
        End If
        Dim rowa17 As DataRow = dataTable2.NewRow
        If ck14.Checked = True Then
            dataTable2.Rows.Add(rowa17)
        End If
        Dim rowa18 As DataRow = dataTable2.NewRow
        If ck15.Checked = True Then
            dataTable2.Rows.Add(rowa18)
        End If
        Dim rowa19 As DataRow = dataTable2.NewRow
        If ck16.Checked = True Then
            dataTable2.Rows.Add(rowa19)
        End If
        Dim rowa20 As DataRow = dataTable2.NewRow
        If ck17.Checked = True Then
            dataTable2.Rows.Add(rowa20)
        End If
        Dim rowa21 As DataRow = dataTable2.NewRow
        If ck18.Checked = True Then
            dataTable2.Rows.Add(rowa21)
        End If
        Dim rowa22 As DataRow = dataTable2.NewRow
        If ck19.Checked = True Then
            dataTable2.Rows.Add(rowa22)
        End If
        Dim rowa23 As DataRow = dataTable2.NewRow
        If ck20.Checked = True Then
            dataTable2.Rows.Add(rowa23)
        End If

        ' All three employees use the same parameterized query. Only the @Codigo value changes
        ' between passes, so the code is never spliced into the SQL text.
        sql = "SELECT * FROM EMPLEADOS WHERE Codigo=@Codigo"

        ' One connection and one command serve all three reads. Each reader is closed before the
        ' command runs again, because a MySqlConnector connection allows only one open data reader
        ' at a time.
        Dim cnn As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = cnn.CreateCommand
        Try
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Codigo", Codigo1)
        cnn.Open()
        rd = cmd.ExecuteReader

        ' The fields are read straight after Read, so each of Codigo1, Codigo2 and Codigo3 must
        ' match a row in EMPLEADOS. If several rows share a code, only the first one returned is
        ' shown.
        rd.Read()

        ' Only this first pass writes the "Descripción" labels. The second and third passes fill
        ' their own column in rows that are already labelled here.
        row01.Item("Descripción") = "Código"
        row01.Item("Empleado 1") = rd("Codigo")

        row02.Item("Descripción") = "Nombre Completo"
        ' The four name parts are loaded into valor to valor3 and handed to ParseNombrePropio. The
        ' cell then takes whatever valor holds after the call, so the displayed name is what the
        ' call leaves in valor.
        valor = rd("Nombre")
        valor1 = rd("Inicial")
        valor2 = rd("ApellidoPat")
        valor3 = rd("ApellidoMat")
        ParseNombrePropio(valor, valor1, valor2, valor3)
        row02.Item("Empleado 1") = valor

        row03.Item("Descripción") = "Estatus Civil y Dep"
        ' Only the code "S" gives SOLTERO(A); any other value, including an empty one, shows
        ' CASADO(A). For example, EstCivil "S" with Dependientes 2 yields "SOLTERO(A) CON 2
        ' DEPENDIENTES".
        If rd("EstCivil") = "S" Then
            b = "SOLTERO(A)"
        Else
            b = "CASADO(A)"
        End If
        c = rd("Dependientes")
        b = b & " CON " & c & " DEPENDIENTES"
        row03.Item("Empleado 1") = b

        row04.Item("Descripción") = "Dirección 1"
        row04.Item("Empleado 1") = rd("Dire1")

        row04a.Item("Descripción") = "Dirección 2"
        row04a.Item("Empleado 1") = rd("Dire2")

        row05.Item("Descripción") = "Ciudad, País"
        ' City and country are joined with a single space and no comma between them.
        row05.Item("Empleado 1") = rd("Ciudad") & " " & rd("Pais")

        row06.Item("Descripción") = "Zip Code"
        b = rd("ZipCode")
        ' ZipChange receives b, and the cell shows b as it stands after the call. Any reformatting
        ' of the zip code therefore has to come back through b.
        ZipChange(b)
        row06.Item("Empleado 1") = b

        row07.Item("Descripción") = "Tipo Hora 1"
        b = rd("TipoHora1")
        ' Hour rates keep six decimals, so a stored 12.5 shows as 12.500000. The same format is
        ' used for TipoHora2 and the optional TipoHora3.
        row07.Item("Empleado 1") = FormatNumber(b, 6)

        row08.Item("Descripción") = "Tipo Hora 2"
        b = rd("TipoHora2")
        row08.Item("Empleado 1") = FormatNumber(b, 6)

        ' The TipoHora3 cell is written only under ck01, the same test that decided whether rowa01
        ' was added to the table.
        If ck01.Checked = True Then
            rowa01.Item("Descripción") = "Tipo Hora 3"
            b = rd("TipoHora3")
            rowa01.Item("Empleado 1") = FormatNumber(b, 6)
        End If

        rowa02.Item("Descripción") = "Sueldos"
        ' Only the weekly part below assigns b outright; the other three append to it. Emptying b
        ' first keeps the previous TipoHora text out of the salary line when SueldoSem is zero.
        b = ""
        b = ""

        ' Val turns each stored salary into a number and gives 0 for empty or non-numeric text.
        ' Only amounts above zero are listed, with two decimals and the current culture's
        ' grouping. For example, SueldoSem 500, SueldoBSem 0, SueldoQuin 0 and SueldoMen 2000 give
        ' "Sem: 500.00 Mens: 2,000.00". If all four are zero, the cell stays empty.
        valcal = Val(rd("SueldoSem"))
        valCal1 = Val(rd("SueldoBSem"))
        valCal2 = Val(rd("SueldoQuin"))
        valCal3 = Val(rd("SueldoMen"))

        If valcal > 0 Then
            b = "Sem: " & FormatNumber(valcal, 2) & " "
        End If
        If valCal1 > 0 Then
            b = b & "BiSem: " & FormatNumber(valCal1, 2) & " "
        End If
        If valCal2 > 0 Then
            b = b & "Quinc: " & FormatNumber(valCal2, 2) & " "
        End If
        If valCal3 > 0 Then
            b = b & "Mens: " & FormatNumber(valCal3, 2)
        End If

        rowa02.Item("Empleado 1") = b

        row09.Item("Descripción") = "Seguro Social"
        c = rd("SegSoc")
        ' The stored SegSoc value passes through ssFormatE, and the cell shows the text it
        ' returns.
        c = ssFormatE(c)
        row09.Item("Empleado 1") = c

        row10.Item("Descripción") = "Fecha Ingreso"
        c = rd("FechaIng")
        ' The hiring, birth and end-of-employment dates all pass through FechaInvertBackE, and the
        ' returned text is what the grid shows.
        c = FechaInvertBackE(c)
        row10.Item("Empleado 1") = c

        row11.Item("Descripción") = "Fecha Nacimiento"
        c = rd("FechaNac")
        c = FechaInvertBackE(c)
        row11.Item("Empleado 1") = c

        row12.Item("Descripción") = "Fecha Cese Empleo"
        c = rd("FechaCese")
        c = FechaInvertBackE(c)
        row12.Item("Empleado 1") = c

        row12a.Item("Descripción") = "Departamento"
        row12a.Item("Empleado 1") = rd("Departamento")

        row13.Item("Descripción") = "Proyecto"
        b = rd("Proyecto")
        ' A stored "&SNP" in Proyecto is shown as an empty cell; any other value is shown as
        ' stored.
        If b = "&SNP" Then b = ""
        row13.Item("Empleado 1") = b

        row14.Item("Descripción") = "Categoría"
        b = rd("Categoria")
        ' Categoria gets the same treatment with its own marker "&SNC", which is blanked while
        ' every other value passes through.
        If b = "&SNC" Then b = ""
        row14.Item("Empleado 1") = b

        row18.Item("Descripción") = "Licencia Conducir"
        row18.Item("Empleado 1") = rd("Licencia")

        row22.Item("Descripción") = "Teléfono Voz"
        c = FormatTel(rd("TelVoz"), 0)
        ' Both phones go through FormatTel with 0 as the second argument. The " Ext: " label is
        ' always appended after the voice number, even when TelExt is empty.
        row22.Item("Empleado 1") = c & " Ext: " & rd("TelExt")

        row23.Item("Descripción") = "Teléfono Emergencia"
        c = FormatTel(rd("TelEmer"), 0)
        row23.Item("Empleado 1") = c

        row23a.Item("Descripción") = "Email"
        row23a.Item("Empleado 1") = rd("Email")

        row23b.Item("Descripción") = "Años y Meses Servicio"
        c = rd("FechaIng")
        ' Service time is built from FechaIng by a different path than the Fecha Ingreso row.
        ' FechaNoBracket runs first and its result feeds PullYearMonth, so the two calls keep this
        ' order.
        c = FechaNoBracket(c)
        c = PullYearMonth(c)
        row23b.Item("Empleado 1") = c

        row24.Item("Descripción") = "Clasificacion Fondo"
        row24.Item("Empleado 1") = rd("ClaFondo")

        row24a.Item("Descripción") = "Puesto"
        row24a.Item("Empleado 1") = rd("Puesto")

        rowa04.Item("Descripción") = "Ded Fija 1"
        ' Each deduction, payment and plan cell is built the same way: the amount with two
        ' decimals, a space, then its stored name or comment. For example, 25 with "Seguro" shows
        ' as "25.00 Seguro".
        rowa04.Item("Empleado 1") = FormatNumber(rd("DedFija1"), 2) & " " & rd("ComDFij1")

        If ck02.Checked = True Then
            rowa05.Item("Descripción") = "Ded Fija 2"
            rowa05.Item("Empleado 1") = FormatNumber(rd("DedFija2"), 2) & " " & rd("ComDFij2")
        End If

        If ck03.Checked = True Then
            rowa05a.Item("Descripción") = "Ded Fija 3"
            rowa05a.Item("Empleado 1") = FormatNumber(rd("DedFija3"), 2) & " " & rd("ComDFij3")
        End If

        ' Pago Tributable 1 is always filled, like Ded Fija 1 and Pago No Tributable 1. The second
        ' and third items of each group depend on their checkboxes.
        rowa03.Item("Descripción") = "Pago Tributable 1"
        rowa03.Item("Empleado 1") = FormatNumber(rd("PagTrib1"), 2) & " " & rd("NomPagTrib1")

        If ck04.Checked = True Then
            rowa06.Item("Descripción") = "Pago Tributable 2"
            rowa06.Item("Empleado 1") = FormatNumber(rd("PagTrib2"), 2) & " " & rd("NomPagTrib2")
        End If

        If ck05.Checked = True Then
            rowa07.Item("Descripción") = "Pago Tributable 3"
            rowa07.Item("Empleado 1") = FormatNumber(rd("PagTrib3"), 2) & " " & rd("NomPagTrib3")
        End If

        rowa08.Item("Descripción") = "Pago No Tributable 1"
        rowa08.Item("Empleado 1") = FormatNumber(rd("PagNoTrib1"), 2) & " " & rd("NomPagNoTrib1")

        If ck06.Checked = True Then
            rowa09.Item("Descripción") = "Pago No Tributable 2"
            rowa09.Item("Empleado 1") = FormatNumber(rd("PagNoTrib2"), 2) & " " & rd("NomPagNoTrib2")
        End If

        If ck07.Checked = True Then
            rowa10.Item("Descripción") = "Pago No Tributable 3"
            rowa10.Item("Empleado 1") = FormatNumber(rd("PagNoTrib3"), 2) & " " & rd("NomPagNoTrib3")
        End If

        If ck08.Checked = True Then
            rowa11.Item("Descripción") = "Plan Cualificado 1"
            rowa11.Item("Empleado 1") = FormatNumber(rd("PlanCua1"), 2) & " " & rd("NombPlnCua1")
        End If

        If ck09.Checked = True Then
            rowa12.Item("Descripción") = "Plan Cualificado 2"
            rowa12.Item("Empleado 1") = FormatNumber(rd("PlanCua2"), 2) & " " & rd("NombPlnCua2")
        End If

        If ck10.Checked = True Then
            rowa13.Item("Descripción") = "Plan No Cualificado"
            rowa13.Item("Empleado 1") = FormatNumber(rd("PlanNoCua1"), 2) & " " & rd("NombPlnNCua1")
        End If
        If ck11.Checked = True Then
            ' Exencion maps the letters C, M and N to Completa, Mitad and Ninguna.
            rowa14.Item("Descripción") = "Exención y Concesiones"
            c = ""
            b = rd("Exencion")
            If b = "C" Then
                c = "Completa"
            End If
            If b = "M" Then
                c = "Mitad"
            End If
            If b = "N" Then
                c = "Ninguna"
            End If

            ' Concesiones goes through Val and is appended only when it is above zero. So "M" with
            ' 3 shows "Mitad y Concesiones: 3", while "C" with 0 shows just "Completa".
            b = Val(rd("Concesiones"))
            If b > 0 Then
                c = c & " y Concesiones: " & b
            End If

            rowa14.Item("Empleado 1") = c
        End If

        If ck12.Checked = True Then
            rowa15.Item("Descripción") = "Horas Vacaciones Estab"
            ' Vacation and sick hours, and the extra percentage and amount below, go into the cell
            ' as stored, with no number formatting.
            rowa15.Item("Empleado 1") = rd("HorasVac")
        End If

        If ck13.Checked = True Then
            rowa16.Item("Descripción") = "Horas Enfermedad Estab"
            rowa16.Item("Empleado 1") = rd("HorasEnf")
        End If

        If ck14.Checked = True Then
            rowa17.Item("Descripción") = "Porciento Retener Adic"
            rowa17.Item("Empleado 1") = rd("EmpPorcAdic")
        End If

        If ck15.Checked = True Then
            rowa18.Item("Descripción") = "Cantidad Retener Adic"
            rowa18.Item("Empleado 1") = rd("EmpCantAdic")
        End If

        If ck16.Checked = True Then
            rowa19.Item("Descripción") = "Empleado Agrícola"
            ' Each flag is compared to True, giving "Sí" when it holds and "No" otherwise. The
            ' four flags that follow use the same rule.
            If rd("EmpAgrSN") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa19.Item("Empleado 1") = b
        End If

        If ck17.Checked = True Then
            rowa20.Item("Descripción") = "Empleado Parcial"
            If rd("EmpParcial") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa20.Item("Empleado 1") = b
        End If


        If ck18.Checked = True Then
            rowa21.Item("Descripción") = "Custodia Compartida"
            If rd("EmpCustodia") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa21.Item("Empleado 1") = b
        End If

        If ck19.Checked = True Then
            rowa22.Item("Descripción") = "Veterano"
            If rd("EmpVeterano") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa22.Item("Empleado 1") = b
        End If

        If ck20.Checked = True Then
            rowa23.Item("Descripción") = "Retener Seg Choferil"
            If rd("EmpIncChof") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa23.Item("Empleado 1") = b
        End If

        ' Closing this reader frees the connection so the same command can run again for the
        ' second employee.
        rd.Close()

        sql = "SELECT * FROM EMPLEADOS WHERE Codigo=@Codigo"

        cmd.CommandText = sql
        ' The parameter added in the first pass is reused, and only its Value is replaced with
        ' Codigo2.
        cmd.Parameters("@Codigo").Value = Codigo2
        rd = cmd.ExecuteReader

        rd.Read()

        ' From here on, the second employee fills only the "Empleado 2" column of the rows built
        ' above, using the same conversions as the first pass.
        row01.Item("Empleado 2") = rd("Codigo")

        valor = rd("Nombre")
        valor1 = rd("Inicial")
        valor2 = rd("ApellidoPat")
        valor3 = rd("ApellidoMat")
        ' As in the first pass, the shown name is whatever ParseNombrePropio leaves in valor.
        ParseNombrePropio(valor, valor1, valor2, valor3)
        row02.Item("Empleado 2") = valor

        ' Same rule as the first employee: only "S" reads as SOLTERO(A).
        If rd("EstCivil") = "S" Then
            b = "SOLTERO(A)"
        Else
            b = "CASADO(A)"
        End If
        c = rd("Dependientes")
        b = b & " CON " & c & " DEPENDIENTES"
        row03.Item("Empleado 2") = b

        row04.Item("Empleado 2") = rd("Dire1")
        row04a.Item("Empleado 2") = rd("Dire2")
        row05.Item("Empleado 2") = rd("Ciudad") & " " & rd("Pais")
        b = rd("ZipCode")
        ZipChange(b)
        row06.Item("Empleado 2") = b
        b = rd("TipoHora1")
        row07.Item("Empleado 2") = FormatNumber(b, 6)
        b = rd("TipoHora2")
        row08.Item("Empleado 2") = FormatNumber(b, 6)
        If ck01.Checked = True Then
            b = rd("TipoHora3")
            rowa01.Item("Empleado 2") = FormatNumber(b, 6)
        End If

        ' The same reset as in the first pass applies. Without it, a zero weekly salary would let
        ' the TipoHora text left in b lead the salary line.
        b = ""


        valcal = Val(rd("SueldoSem"))
        valCal1 = Val(rd("SueldoBSem"))
        valCal2 = Val(rd("SueldoQuin"))
        valCal3 = Val(rd("SueldoMen"))

        ' Only amounts above zero are listed, in the fixed order Sem, BiSem, Quinc, Mens. Each
        ' part except the monthly one ends with a space.
        If valcal > 0 Then
            b = "Sem: " & FormatNumber(valcal, 2) & " "
        End If
        If valCal1 > 0 Then
            b = b & "BiSem: " & FormatNumber(valCal1, 2) & " "
        End If
        If valCal2 > 0 Then
            b = b & "Quinc: " & FormatNumber(valCal2, 2) & " "
        End If
        If valCal3 > 0 Then
            b = b & "Mens: " & FormatNumber(valCal3, 2)
        End If

        rowa02.Item("Empleado 2") = b

        c = rd("SegSoc")
        c = ssFormatE(c)
        row09.Item("Empleado 2") = c

        ' The three dates again pass through FechaInvertBackE, and each cell shows the returned
        ' text.
        c = rd("FechaIng")
        c = FechaInvertBackE(c)
        row10.Item("Empleado 2") = c

        c = rd("FechaNac")
        c = FechaInvertBackE(c)
        row11.Item("Empleado 2") = c

        c = rd("FechaCese")

        c = FechaInvertBackE(c)
        row12.Item("Empleado 2") = c

        row12a.Item("Empleado 2") = rd("Departamento")

        ' The markers "&SNP" and "&SNC" are blanked here just as for the first employee.
        b = rd("Proyecto")
        If b = "&SNP" Then b = ""
        row13.Item("Empleado 2") = b

        b = rd("Categoria")
        If b = "&SNC" Then b = ""
        row14.Item("Empleado 2") = b

        row18.Item("Empleado 2") = rd("Licencia")
        c = FormatTel(rd("TelVoz"), 0)
        row22.Item("Empleado 2") = c & " Ext: " & rd("TelExt")
        c = FormatTel(rd("TelEmer"), 0)
        row23.Item("Empleado 2") = c
        row23a.Item("Empleado 2") = rd("Email")
        ' Service years and months come from FechaNoBracket followed by PullYearMonth, independent
        ' of the date shown in Fecha Ingreso.
        c = rd("FechaIng")
        c = FechaNoBracket(c)
        c = PullYearMonth(c)
        row23b.Item("Empleado 2") = c

        row24.Item("Empleado 2") = rd("ClaFondo")
        row24a.Item("Empleado 2") = rd("Puesto")

        ' Every optional cell below sits under the same checkbox that decided whether its row was
        ' added, so this pass writes only to rows that are shown.
        rowa04.Item("Empleado 2") = FormatNumber(rd("DedFija1"), 2) & " " & rd("ComDFij1")

        If ck02.Checked = True Then
            rowa05.Item("Empleado 2") = FormatNumber(rd("DedFija2"), 2) & " " & rd("ComDFij2")
        End If

        If ck03.Checked = True Then
            rowa05a.Item("Empleado 2") = FormatNumber(rd("DedFija3"), 2) & " " & rd("ComDFij3")
        End If

        rowa03.Item("Empleado 2") = FormatNumber(rd("PagTrib1"), 2) & " " & rd("NomPagTrib1")

        If ck04.Checked = True Then
            rowa06.Item("Empleado 2") = FormatNumber(rd("PagTrib2"), 2) & " " & rd("NomPagTrib2")
        End If

        If ck05.Checked = True Then
            rowa07.Item("Empleado 2") = FormatNumber(rd("PagTrib3"), 2) & " " & rd("NomPagTrib3")
        End If

        rowa08.Item("Descripción") = "Pago No Tributable 1"
        rowa08.Item("Empleado 2") = FormatNumber(rd("PagNoTrib1"), 2) & " " & rd("NomPagNoTrib1")

        If ck06.Checked = True Then
            rowa09.Item("Empleado 2") = FormatNumber(rd("PagNoTrib2"), 2) & " " & rd("NomPagNoTrib2")
        End If

        If ck07.Checked = True Then
            rowa10.Item("Empleado 2") = FormatNumber(rd("PagNoTrib3"), 2) & " " & rd("NomPagNoTrib3")
        End If

        If ck08.Checked = True Then
            rowa11.Item("Empleado 2") = FormatNumber(rd("PlanCua1"), 2) & " " & rd("NombPlnCua1")
        End If

        If ck09.Checked = True Then
            rowa12.Item("Empleado 2") = FormatNumber(rd("PlanCua2"), 2) & " " & rd("NombPlnCua2")
        End If

        If ck10.Checked = True Then
            rowa13.Item("Empleado 2") = FormatNumber(rd("PlanNoCua1"), 2) & " " & rd("NombPlnNCua1")
        End If
        If ck11.Checked = True Then
            c = ""
            b = rd("Exencion")
            If b = "C" Then
                c = "Completa"
            End If
            If b = "M" Then
                c = "Mitad"
            End If
            If b = "N" Then
                c = "Ninguna"
            End If

            ' Concesiones is appended only when Val gives a value above zero, for example "Ninguna
            ' y Concesiones: 2".
            b = Val(rd("Concesiones"))
            If b > 0 Then
                c = c & " y Concesiones: " & b
            End If

            rowa14.Item("Empleado 2") = c
        End If

        If ck12.Checked = True Then
            rowa15.Item("Empleado 2") = rd("HorasVac")
        End If

        If ck13.Checked = True Then
            rowa16.Item("Empleado 2") = rd("HorasEnf")
        End If

        If ck14.Checked = True Then
            rowa17.Item("Empleado 2") = rd("EmpPorcAdic")
        End If

        If ck15.Checked = True Then
            rowa18.Item("Empleado 2") = rd("EmpCantAdic")
        End If

        ' The flags use the same True test, so any other stored value reads as "No".
        If ck16.Checked = True Then
            If rd("EmpAgrSN") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa19.Item("Empleado 2") = b
        End If

        If ck17.Checked = True Then
            If rd("EmpParcial") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa20.Item("Empleado 2") = b
        End If

        If ck18.Checked = True Then
            If rd("EmpCustodia") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa21.Item("Empleado 2") = b
        End If

        If ck19.Checked = True Then
            If rd("EmpVeterano") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa22.Item("Empleado 2") = b
        End If

        If ck20.Checked = True Then
            If rd("EmpIncChof") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa23.Item("Empleado 2") = b
        End If

        ' The second reader is closed before the third ExecuteReader on the same connection.
        rd.Close()

        sql = "SELECT * FROM EMPLEADOS WHERE Codigo=@Codigo"

        cmd.CommandText = sql
        ' For the third pass the same query runs with Codigo3. Only the "Empleado 3" column is
        ' filled, because rows and labels were fixed in the first pass.
        cmd.Parameters("@Codigo").Value = Codigo3
        rd = cmd.ExecuteReader

        rd.Read()

        ' Codigo3 must match an existing row, as with the first two codes, since the fields are
        ' read right after Read.
        row01.Item("Empleado 3") = rd("Codigo")

        valor = rd("Nombre")
        valor1 = rd("Inicial")
        valor2 = rd("ApellidoPat")
        valor3 = rd("ApellidoMat")
        ParseNombrePropio(valor, valor1, valor2, valor3)
        row02.Item("Empleado 3") = valor

        If rd("EstCivil") = "S" Then
            b = "SOLTERO(A)"
        Else
            b = "CASADO(A)"
        End If
        c = rd("Dependientes")
        b = b & " CON " & c & " DEPENDIENTES"
        row03.Item("Empleado 3") = b

        row04.Item("Empleado 3") = rd("Dire1")
        row04a.Item("Empleado 3") = rd("Dire2")
        row05.Item("Empleado 3") = rd("Ciudad") & " " & rd("Pais")
        b = rd("ZipCode")
        ZipChange(b)
        row06.Item("Empleado 3") = b
        b = rd("TipoHora1")
        row07.Item("Empleado 3") = FormatNumber(b, 6)
        b = rd("TipoHora2")
        row08.Item("Empleado 3") = FormatNumber(b, 6)
        If ck01.Checked = True Then
            b = rd("TipoHora3")
            rowa01.Item("Empleado 3") = FormatNumber(b, 6)
        End If

        ' b is cleared again so that the salary line starts empty when SueldoSem is zero.
        b = ""

        valcal = Val(rd("SueldoSem"))
        valCal1 = Val(rd("SueldoBSem"))
        valCal2 = Val(rd("SueldoQuin"))
        valCal3 = Val(rd("SueldoMen"))

        If valcal > 0 Then
            b = "Sem: " & FormatNumber(valcal, 2) & " "
        End If
        If valCal1 > 0 Then
            b = b & "BiSem: " & FormatNumber(valCal1, 2) & " "
        End If
        If valCal2 > 0 Then
            b = b & "Quinc: " & FormatNumber(valCal2, 2) & " "
        End If
        If valCal3 > 0 Then
            b = b & "Mens: " & FormatNumber(valCal3, 2)
        End If

        rowa02.Item("Empleado 3") = b

        c = rd("SegSoc")
        c = ssFormatE(c)
        row09.Item("Empleado 3") = c

        ' The dates follow the same FechaInvertBackE path as for the other two employees, so all
        ' three columns are shown in the same way.
        c = rd("FechaIng")
        c = FechaInvertBackE(c)
        row10.Item("Empleado 3") = c

        c = rd("FechaNac")
        c = FechaInvertBackE(c)
        row11.Item("Empleado 3") = c

        c = rd("FechaCese")

        c = FechaInvertBackE(c)
        row12.Item("Empleado 3") = c

        row12a.Item("Empleado 3") = rd("Departamento")

        b = rd("Proyecto")
        If b = "&SNP" Then b = ""
        row13.Item("Empleado 3") = b

        b = rd("Categoria")
        If b = "&SNC" Then b = ""
        row14.Item("Empleado 3") = b

        row18.Item("Empleado 3") = rd("Licencia")
        c = FormatTel(rd("TelVoz"), 0)
        row22.Item("Empleado 3") = c & " Ext: " & rd("TelExt")
        c = FormatTel(rd("TelEmer"), 0)
        row23.Item("Empleado 3") = c
        row23a.Item("Empleado 3") = rd("Email")
        ' This repeats the FechaNoBracket then PullYearMonth chain on FechaIng for the third
        ' column.
        c = rd("FechaIng")
        c = FechaNoBracket(c)
        c = PullYearMonth(c)
        row23b.Item("Empleado 3") = c

        row24.Item("Empleado 3") = rd("ClaFondo")
        row24a.Item("Empleado 3") = rd("Puesto")

        rowa04.Item("Empleado 3") = FormatNumber(rd("DedFija1"), 2) & " " & rd("ComDFij1")

        If ck02.Checked = True Then
            rowa05.Item("Empleado 3") = FormatNumber(rd("DedFija2"), 2) & " " & rd("ComDFij2")
        End If

        If ck03.Checked = True Then
            rowa05a.Item("Empleado 3") = FormatNumber(rd("DedFija3"), 2) & " " & rd("ComDFij3")
        End If

        rowa03.Item("Empleado 3") = FormatNumber(rd("PagTrib1"), 2) & " " & rd("NomPagTrib1")

        If ck04.Checked = True Then
            rowa06.Item("Empleado 3") = FormatNumber(rd("PagTrib2"), 2) & " " & rd("NomPagTrib2")
        End If

        If ck05.Checked = True Then
            rowa07.Item("Empleado 3") = FormatNumber(rd("PagTrib3"), 2) & " " & rd("NomPagTrib3")
        End If

        rowa08.Item("Empleado 3") = FormatNumber(rd("PagNoTrib1"), 2) & " " & rd("NomPagNoTrib1")

        If ck06.Checked = True Then
            rowa09.Item("Empleado 3") = FormatNumber(rd("PagNoTrib2"), 2) & " " & rd("NomPagNoTrib2")
        End If

        If ck07.Checked = True Then
            rowa10.Item("Empleado 3") = FormatNumber(rd("PagNoTrib3"), 2) & " " & rd("NomPagNoTrib3")
        End If

        If ck08.Checked = True Then
            rowa11.Item("Empleado 3") = FormatNumber(rd("PlanCua1"), 2) & " " & rd("NombPlnCua1")
        End If

        If ck09.Checked = True Then
            rowa12.Item("Empleado 3") = FormatNumber(rd("PlanCua2"), 2) & " " & rd("NombPlnCua2")
        End If

        If ck10.Checked = True Then
            rowa13.Item("Empleado 3") = FormatNumber(rd("PlanNoCua1"), 2) & " " & rd("NombPlnNCua1")
        End If

        ' The same C, M, N mapping and Concesiones rule apply to the third employee.
        If ck11.Checked = True Then
            c = ""
            b = rd("Exencion")
            If b = "C" Then
                c = "Completa"
            End If
            If b = "M" Then
                c = "Mitad"
            End If
            If b = "N" Then
                c = "Ninguna"
            End If

            b = Val(rd("Concesiones"))
            If b > 0 Then
                c = c & " y Concesiones: " & b
            End If

            rowa14.Item("Empleado 3") = c
        End If

        If ck12.Checked = True Then
            rowa15.Item("Empleado 3") = rd("HorasVac")
        End If

        If ck13.Checked = True Then
            rowa16.Item("Empleado 3") = rd("HorasEnf")
        End If

        If ck14.Checked = True Then
            rowa17.Item("Empleado 3") = rd("EmpPorcAdic")
        End If

        If ck15.Checked = True Then
            rowa18.Item("Empleado 3") = rd("EmpCantAdic")
        End If

        ' The five flag rows end the table, each showing "Sí" or "No" for the third employee under
        ' its checkbox.
        If ck16.Checked = True Then
            If rd("EmpAgrSN") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa19.Item("Empleado 3") = b
        End If

        If ck17.Checked = True Then
            If rd("EmpParcial") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa20.Item("Empleado 3") = b
        End If

        If ck18.Checked = True Then
            If rd("EmpCustodia") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa21.Item("Empleado 3") = b
        End If

        If ck19.Checked = True Then
            If rd("EmpVeterano") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa22.Item("Empleado 3") = b
        End If

        If ck20.Checked = True Then
            If rd("EmpIncChof") = True Then
                b = "Sí"
            Else
                b = "No"
            End If
            rowa23.Item("Empleado 3") = b
        End If

        ' The last reader is closed before the connection. After this point everything shown comes
        ' from dataTable2.
        rd.Close()

        Finally
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
            cnn.Close()
        End Try

        ' dataTable2 becomes the grid's source, and DataBind shows its rows in the order they were
        ' added.
        UltraGrid2.DataSource = dataTable2
        UltraGrid2.DataBind()
        ' Columns are sized to the visible cells, so a long value such as the salary line widens
        ' its column.
        UltraGrid2.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        UltraGrid2.Refresh()
        ' Application.DoEvents lets pending paint messages run, so the grid appears filled before
        ' the method returns.
        Application.DoEvents()

    End Sub

End Class
