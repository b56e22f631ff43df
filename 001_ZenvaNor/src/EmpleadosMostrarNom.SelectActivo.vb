Imports Infragistics.Win.UltraWinGrid
Imports ZenvaNor.Mensajes.Msg
Imports MySqlConnector

Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads one stored payroll record and shows it as a three-column-pair detail sheet in
    ''' UltraGrid2. The date in cell 0 and the Trans value of row i2 of UltraGrid1 are combined with
    ''' the class field Cod to look up a single row in the Nominas table. Each field read from that
    ''' row becomes one cell pair of a new row in dataTable2: "Descripción A/B/C" hold labels and
    ''' "Datos A/B/C" hold values. Salary, withholding and qualified-plan subtotals are computed
    ''' here, while payment and net totals are read from stored columns. The finished table is bound
    ''' to UltraGrid2 and Panel3 is brought forward. The method relies on class fields (i2, Cod,
    ''' ConnString, rd, f, valcal, valCal8, dataTable2, FlagStart) rather than parameters, so their
    ''' values on entry decide what is loaded.
    ''' </summary>
    Private Sub SelectActivo()
        ' FlagStart is raised for the duration of the load and lowered only at the last line,
        ' after a complete load.
        FlagStart = True
        ' =================== Select Activos ==========================
        Dim SelActivo1 = Me.UltraGrid1.Selected()
        Try
            ' Cell 0 of row i2 supplies the payroll date and the "Trans" cell supplies the pID
            ' key. If i2 is out of range or the column is missing, the Catch returns focus to
            ' UltraGrid1 and leaves before any detail is cleared or queried.
            valor1 = UltraGrid1.Rows(i2).Cells(0).Value
            Tran = UltraGrid1.Rows(i2).Cells("Trans").Value
        Catch ex As Exception
            UltraGrid1.Focus()
            Exit Sub
        End Try
        ' The date is passed through AimFunctions.FechaInvertE before it becomes the FechaNM
        ' parameter. The field f is reused further down as scratch text for other cells.
        f = AimFunctions.FechaInvertE(valor1)

        ' The label shows the date exactly as it appears in the grid, not the converted form sent
        ' to the query.
        Label9.Text = "Detalle de la Nómina de: " & valor1

        ' ClearGrid2 runs before any row is appended, so the table is reset before this record's
        ' rows go in.
        ClearGrid2()

        ' valCal8 is a field that accumulates the three hour-type subtotals. It must be reset
        ' here, or the "Total Salarios" row would include amounts from a previous selection.
        valCal8 = 0

        ' The three named parameters identify one payroll entry: company code, transaction id and
        ' date.
        sql = "SELECT * From Nominas " &
                    "WHERE CodigoNM=@CodigoNM AND pID=@pID AND FechaNM=@FechaNM"

        Dim conn As MySqlConnection = New MySqlConnection(ConnString)
        Dim comm As MySqlCommand = conn.CreateCommand
        comm.CommandText = sql
        ' All three keys are sent as strings. Cod does not come from the grid; it is whatever the
        ' field holds when this method runs.
        comm.Parameters.AddWithValue("@CodigoNM", Cod)
        comm.Parameters.AddWithValue("@pID", Tran)
        comm.Parameters.AddWithValue("@FechaNM", f)
        Try
            conn.Open()
            ' rd is a class-level reader. It stays open until one of the two Close paths below runs.
            rd = comm.ExecuteReader
        Catch ex As Exception
            conn.Close()
            Throw
        End Try

        Try

            ' Only the first matching row is read. If nothing matches, the first column access
            ' throws and the Catch at the end reports the error.
            rd.Read()


            ' Each detail row carries up to three independent label/value pairs (A, B, C). A pair
            ' left unassigned stays DBNull and shows as an empty cell.
            Dim Tr As DataRow
            Tr = dataTable2.NewRow()
            Tr("Descripción A") = "Horas Sencillas A"
            ' FormatNumber with 2 decimals yields a grouped string in the current culture; for
            ' example, 1234.5 becomes "1,234.50" under US settings. Every "Datos" cell therefore
            ' holds text rather than a number.
            Tr("Datos A") = FormatNumber(rd("HrsSencillas0"), 2)

            Tr("Descripción B") = "Total Sencillo A"
            Tr("Datos B") = FormatNumber(rd("TotalSencillo0"), 2)

            Tr("Descripción C") = "Tipo Hora Sencillo A"
            Tr("Datos C") = FormatNumber(rd("TipoHra1"), 2)


            dataTable2.Rows.Add(Tr)

            Dim Tr1 As DataRow
            Tr1 = dataTable2.NewRow()
            Tr1("Descripción A") = "Horas Sencillas B"
            Tr1("Datos A") = FormatNumber(rd("HrsSencillas1"), 2)

            Tr1("Descripción B") = "Total Sencillo B"
            Tr1("Datos B") = FormatNumber(rd("TotalSencillo1"), 2)

            Tr1("Descripción C") = "Tipo Hora Sencillo B"
            Tr1("Datos C") = FormatNumber(rd("TipoHra1a"), 2)


            dataTable2.Rows.Add(Tr1)

            ' The regular-hours subtotal is computed from the stored totals, not from hours times
            ' rate. For example, TotalSencillo0 = 120 and TotalSencillo1 = 30.5 give valcal =
            ' 150.5, shown as "150.50", and valCal8 becomes 150.5.
            valcal = (Val(rd("TotalSencillo0")) + Val(rd("TotalSencillo1")))

            valCal8 += valcal

            Dim tr7 As DataRow
            tr7 = dataTable2.NewRow()
            tr7("Descripción A") = ""
            tr7("Datos A") = ""
            ' Only pair B is filled on this subtotal row; pairs A and C are set to empty strings
            ' so the row reads as a summary line.
            tr7("Descripción B") = "Total Sencillo"
            tr7("Datos B") = FormatNumber(valcal, 2)

            tr7("Descripción C") = ""
            tr7("Datos C") = ""

            dataTable2.Rows.Add(tr7)
            '=============================================================================
            Dim Tr2 As DataRow
            Tr2 = dataTable2.NewRow()
            Tr2("Descripción A") = "Horas Dobles A"
            Tr2("Datos A") = FormatNumber(rd("HrsDobles0"), 2)

            Tr2("Descripción B") = "Total Dobles A"
            Tr2("Datos B") = FormatNumber(rd("TotalDoble0"), 2)

            Tr2("Descripción C") = "Tipo Hora Dobles A"
            Tr2("Datos C") = FormatNumber(rd("TipoHra2"), 2)

            dataTable2.Rows.Add(Tr2)

            Dim Tr3 As DataRow
            Tr3 = dataTable2.NewRow()
            Tr3("Descripción A") = "Horas Dobles B"
            Tr3("Datos A") = FormatNumber(rd("HrsDobles1"), 2)

            Tr3("Descripción B") = "Total Dobles B"
            Tr3("Datos B") = FormatNumber(rd("TotalDoble1"), 2)

            Tr3("Descripción C") = "Tipo Hora Dobles B"
            Tr3("Datos C") = FormatNumber(rd("TipoHra2a"), 2)

            dataTable2.Rows.Add(Tr3)


            ' The double-time subtotal follows the same pattern. Continuing the example,
            ' TotalDoble0 = 60 and TotalDoble1 = 20 give 80, and valCal8 rises to 230.5.
            valcal = (Val(rd("TotalDoble0")) + Val(rd("TotalDoble1")))

            valCal8 += valcal

            Dim tr8 As DataRow
            tr8 = dataTable2.NewRow()
            tr8("Descripción A") = ""
            tr8("Datos A") = ""
            tr8("Descripción B") = "Total Dobles"
            tr8("Datos B") = FormatNumber(valcal, 2)

            tr8("Descripción C") = ""
            tr8("Datos C") = ""

            dataTable2.Rows.Add(tr8)

            '=============================================================================
            Dim Tr4 As DataRow
            Tr4 = dataTable2.NewRow()
            Tr4("Descripción A") = "Horas Tiempo ½ A"
            Tr4("Datos A") = FormatNumber(rd("HrsTMedio0"), 2)

            Tr4("Descripción B") = "Total Tiempo ½ A"
            Tr4("Datos B") = FormatNumber(rd("TotalMedio0"), 2)

            Tr4("Descripción C") = "Tipo Hora Tiempo ½ A"
            Tr4("Datos C") = FormatNumber(rd("TipoHra3"), 2)

            dataTable2.Rows.Add(Tr4)

            Dim TR5 As DataRow
            TR5 = dataTable2.NewRow()
            TR5("Descripción A") = "Horas Tiempo ½ B"
            TR5("Datos A") = FormatNumber(rd("HrsTMedio1"), 2)

            TR5("Descripción B") = "Total Tiempo ½ B"
            TR5("Datos B") = FormatNumber(rd("TotalMedio1"), 2)

            TR5("Descripción C") = "Tipo Hora Tiempo ½ B"
            TR5("Datos C") = FormatNumber(rd("TipoHra3a"), 2)

            dataTable2.Rows.Add(TR5)


            ' The time-and-a-half subtotal adds TotalMedio0 and TotalMedio1. With 30 + 15 = 45,
            ' valCal8 reaches 275.5.
            valcal = (Val(rd("TotalMedio0")) + Val(rd("TotalMedio1")))

            valCal8 += valcal

            ' Unlike the two earlier subtotal rows, pair A is not assigned here, so those cells
            ' stay DBNull rather than empty strings.
            Dim tr9 As DataRow
            tr9 = dataTable2.NewRow()
            tr9("Descripción B") = "Total Tiempo ½"
            tr9("Datos B") = FormatNumber(valcal, 2)

            tr9("Descripción C") = ""
            tr9("Datos C") = ""
            dataTable2.Rows.Add(tr9)
            '=============================================================================

            Dim Tr17 As DataRow
            Tr17 = dataTable2.NewRow()
            ' "Total Salarios" is the running sum of the three subtotals computed above, 275.5 in
            ' the example. It is not a stored column, so it must come after all three groups.
            Tr17("Descripción B") = "Total Salarios"
            Tr17("Datos B") = FormatNumber(valCal8, 2)

            Tr17("Descripción C") = ""
            Tr17("Datos C") = ""
            dataTable2.Rows.Add(Tr17)

            Dim Tr6 As DataRow
            Tr6 = dataTable2.NewRow()
            Tr6("Descripción A") = "Departamento"
            ' Text columns such as the department and the comment fields are copied as raw values
            ' without formatting.
            Tr6("Datos A") = rd("DepartamentoNM")

            Tr6("Descripción B") = "Vacaciones"
            Tr6("Datos B") = FormatNumber(rd("Vacaciones"), 2)

            Tr6("Descripción C") = "Comentario"
            Tr6("Datos C") = rd("ComVacacio")

            dataTable2.Rows.Add(Tr6)


            '=============================================================================

            Dim Tr10 As DataRow
            Tr10 = dataTable2.NewRow()
            Tr10("Descripción A") = "Proyecto"

            ' The stored value "&SNP" is displayed as a blank cell; any other project value is
            ' shown unchanged. Category and entity below follow the same rule with "&SNC" and
            ' "&SNE".
            If rd("ProyectoNm") = "&SNP" Then
                f = ""
            Else
                f = rd("ProyectoNm")
            End If

            Tr10("Datos A") = f

            Tr10("Descripción B") = "Enfermedad"
            Tr10("Datos B") = FormatNumber(rd("Enfermedad"), 2)

            Tr10("Descripción C") = "Comentario"
            Tr10("Datos C") = rd("ComEnferme")

            dataTable2.Rows.Add(Tr10)

            Dim tr11 As DataRow
            tr11 = dataTable2.NewRow()
            tr11("Descripción A") = "Categoría"

            If rd("CategoriaNm") = "&SNC" Then
                f = ""
            Else
                f = rd("CategoriaNm")
            End If

            tr11("Datos A") = f

            tr11("Descripción B") = "Maternidad"
            tr11("Datos B") = FormatNumber(rd("Maternidad"), 2)

            tr11("Descripción C") = "Comentario"
            tr11("Datos C") = rd("ComMaterni")

            dataTable2.Rows.Add(tr11)

            Dim tr12 As DataRow
            tr12 = dataTable2.NewRow()
            tr12("Descripción A") = "Entidad"

            If rd("EntidadNm") = "&SNE" Then
                f = ""
            Else
                f = rd("EntidadNm")
            End If

            tr12("Datos A") = f

            tr12("Descripción B") = "Bono Navidad"
            tr12("Datos B") = FormatNumber(rd("BonoNavidad"), 2)

            tr12("Descripción C") = "Comentario"
            tr12("Datos C") = rd("ComBonoNav")

            dataTable2.Rows.Add(tr12)


            Dim tr13 As DataRow
            tr13 = dataTable2.NewRow()
            tr13("Descripción A") = "Sueldo Semanal"
            tr13("Datos A") = FormatNumber(rd("SueldosSem"), 2)

            ' This row fills only pair A and an empty label in B; pair C stays DBNull.
            tr13("Descripción B") = ""

            dataTable2.Rows.Add(tr13)

            Dim tr14 As DataRow
            tr14 = dataTable2.NewRow()
            tr14("Descripción A") = "Sueldo Bi-Semanal"
            tr14("Datos A") = FormatNumber(rd("SueldoBSem"), 2)

            ' From here on, the A pairs list the salary amounts per pay frequency, while the B and
            ' C pairs list taxable payments 1 to 3 and their comments.
            tr14("Descripción B") = "Pago Tributable 1"
            tr14("Datos B") = FormatNumber(rd("PagoTrib1"), 2)
            tr14("Descripción C") = "Comentario"
            tr14("Datos C") = rd("ComPagoTri1")

            dataTable2.Rows.Add(tr14)

            Dim TrBS As DataRow
            TrBS = dataTable2.NewRow()
            TrBS("Descripción A") = "Sueldo Quincenal"
            TrBS("Datos A") = FormatNumber(rd("SueldoQui"), 2)

            TrBS("Descripción B") = "Pago Tributable 2"
            TrBS("Datos B") = FormatNumber(rd("PagoTrib2"), 2)
            TrBS("Descripción C") = "Comentario"
            TrBS("Datos C") = rd("ComPagoTri2")

            dataTable2.Rows.Add(TrBS)

            Dim TrBQ As DataRow
            TrBQ = dataTable2.NewRow()
            TrBQ("Descripción A") = "Sueldo Mensual"
            TrBQ("Datos A") = FormatNumber(rd("SueldoMen"), 2)

            TrBQ("Descripción B") = "Pago Tributable 3"
            TrBQ("Datos B") = FormatNumber(rd("PagoTrib3"), 2)
            TrBQ("Descripción C") = "Comentario"
            TrBQ("Datos C") = rd("ComPagoTri3")

            dataTable2.Rows.Add(TrBQ)


            Dim tr15 As DataRow
            tr15 = dataTable2.NewRow()

            tr15("Descripción B") = "Propinas"
            tr15("Datos B") = FormatNumber(rd("Propinas"), 2)

            dataTable2.Rows.Add(tr15)

            Dim tr16 As DataRow
            tr16 = dataTable2.NewRow()
            tr16("Descripción A") = "Número Cheque"
            tr16("Datos A") = rd("NumeroCheque")

            tr16("Descripción B") = "Comisiones"
            tr16("Datos B") = FormatNumber(rd("Comisiones"), 2)
            tr16("Descripción C") = "Comentario"
            ' Convert.ToString turns a DBNull commission comment into an empty string. The other
            ' comment cells assign the raw value instead.
            tr16("Datos C") = Convert.ToString(rd("ComComisio"))

            dataTable2.Rows.Add(tr16)
            '=============================================================================
            Dim tr18 As DataRow
            tr18 = dataTable2.NewRow()
            f = ""
            ' FechaImp may be NULL, in which case f keeps the empty string set just above.
            ' Otherwise the stored date is converted back for display with FechaInvertBackE.
            If Not IsDBNull(rd("FechaImp")) Then
                f = rd("FechaImp")
                f = AimFunctions.FechaInvertBackE(f)
            End If
            tr18("Descripción A") = "Fecha Impresión"
            tr18("Datos A") = f

            tr18("Descripción B") = "Concesiones"
            tr18("Datos B") = FormatNumber(rd("Concesiones"), 2)

            dataTable2.Rows.Add(tr18)

            Dim tr19 As DataRow
            tr19 = dataTable2.NewRow()
            tr19("Descripción B") = "Total Pagos"
            ' "Total Pagos" is read from the stored column, not summed from the rows above.
            tr19("Datos B") = FormatNumber(rd("TotalPagos"), 2)

            dataTable2.Rows.Add(tr19)
            '=============================================================================
            '=============================================================================
            valcal = Val(rd("DedSegSoc")) + Val(rd("DedMedicare"))

            ' valcal was just set to DedSegSoc plus DedMedicare, so this single row shows both as
            ' one withholding. For example, 62.00 + 14.50 gives "76.50".
            Dim tr20 As DataRow
            tr20 = dataTable2.NewRow()
            tr20("Descripción B") = "Retención Seg Social"
            tr20("Datos B") = FormatNumber(valcal, 2)

            dataTable2.Rows.Add(tr20)
            '=============================================================================
            Dim tr21 As DataRow
            tr21 = dataTable2.NewRow()
            tr21("Descripción B") = "Retención Inc Tax"
            tr21("Datos B") = FormatNumber(rd("DedIncTax"), 2)

            dataTable2.Rows.Add(tr21)
            '=============================================================================
            Dim TR22 As DataRow
            TR22 = dataTable2.NewRow()
            TR22("Descripción B") = "Retención Incapacidad"
            TR22("Datos B") = FormatNumber(rd("DedIncapac"), 2)

            dataTable2.Rows.Add(TR22)
            '=============================================================================

            Dim TR23 As DataRow   'Seguro Choferil
            TR23 = dataTable2.NewRow()
            TR23("Descripción B") = "Retención Seg Choferil"
            TR23("Datos B") = FormatNumber(rd("DedSegChof"), 2)

            dataTable2.Rows.Add(TR23)
            '=============================================================================
            valcal = CDbl(valcal) + Val(rd("DedIncTax")) + Val(rd("DedIncapac")) + Val(rd("DedSegChof"))

            ' The total withholdings reuse valcal, which still holds the social security and
            ' Medicare sum, and add income tax, disability and chauffeur insurance. For example,
            ' 76.50 + 40.00 + 3.00 + 0 gives "119.50". Nothing between the two calculations may
            ' overwrite valcal.
            Dim tr24 As DataRow
            tr24 = dataTable2.NewRow()
            tr24("Descripción B") = "Total Retenciones"
            tr24("Datos B") = FormatNumber(valcal, 2)

            dataTable2.Rows.Add(tr24)
            '=============================================================================
            Dim Tr25 As DataRow
            Tr25 = dataTable2.NewRow()
            Tr25("Descripción B") = "Ded Adicional 1"
            Tr25("Datos B") = FormatNumber(rd("DedAdic1"), 2)

            Tr25("Descripción C") = "Comentario"
            Tr25("Datos C") = rd("ComDedAdic1")

            dataTable2.Rows.Add(Tr25)
            '=============================================================================
            Dim Tr26 As DataRow
            Tr26 = dataTable2.NewRow()
            Tr26("Descripción B") = "Ded Adicional 2"
            Tr26("Datos B") = FormatNumber(rd("DedAdic2"), 2)

            Tr26("Descripción C") = "Comentario"
            Tr26("Datos C") = rd("ComDedAdic2")

            dataTable2.Rows.Add(Tr26)
            '=============================================================================
            Dim Tr27 As DataRow
            Tr27 = dataTable2.NewRow()
            Tr27("Descripción B") = "Ded Adicional 3"
            Tr27("Datos B") = FormatNumber(rd("DedAdic3"), 2)

            Tr27("Descripción C") = "Comentario"
            Tr27("Datos C") = rd("ComDedAdic3")

            dataTable2.Rows.Add(Tr27)

            '============================================================================
            Dim Tr27Prm1 As DataRow
            Tr27Prm1 = dataTable2.NewRow()
            Tr27Prm1("Descripción B") = "Préstamo 1"
            ' Loan amounts pass through Convert.ToString and then Val, so a NULL or non-numeric
            ' value shows as "0.00" instead of raising an error.
            Tr27Prm1("Datos B") = FormatNumber(Val(Convert.ToString(rd("Prestamo1"))), 2)

            Tr27Prm1("Descripción C") = "Comentario"
            Tr27Prm1("Datos C") = Convert.ToString(rd("ComPrestamo1"))

            dataTable2.Rows.Add(Tr27Prm1)

            Dim Tr27Prm2 As DataRow
            Tr27Prm2 = dataTable2.NewRow()
            Tr27Prm2("Descripción B") = "Préstamo 2"
            Tr27Prm2("Datos B") = FormatNumber(Val(Convert.ToString(rd("Prestamo2"))), 2)
            Tr27Prm2("Descripción C") = "Comentario"
            Tr27Prm2("Datos C") = Convert.ToString(rd("ComPrestamo2"))

            dataTable2.Rows.Add(Tr27Prm2)


            Dim Tr28 As DataRow
            Tr28 = dataTable2.NewRow()
            Tr28("Descripción B") = "Deducción Fija 1"
            Tr28("Datos B") = FormatNumber(rd("DedFija1"), 2)

            Tr28("Descripción C") = "Comentario"
            Tr28("Datos C") = rd("ComDedFija1")

            dataTable2.Rows.Add(Tr28)

            Dim Tr29 As DataRow
            Tr29 = dataTable2.NewRow()
            Tr29("Descripción B") = "Deducción Fija 2"
            Tr29("Datos B") = FormatNumber(rd("DedFija2"), 2)

            Tr29("Descripción C") = "Comentario"
            Tr29("Datos C") = rd("ComDedFija2")

            dataTable2.Rows.Add(Tr29)

            Dim Tr30 As DataRow
            Tr30 = dataTable2.NewRow()
            Tr30("Descripción B") = "Deducción Fija 3"
            Tr30("Datos B") = FormatNumber(rd("DedFija3"), 2)

            Tr30("Descripción C") = "Comentario"
            Tr30("Datos C") = rd("ComDedFija3")

            dataTable2.Rows.Add(Tr30)

            Dim Tr31 As DataRow
            Tr31 = dataTable2.NewRow()
            Tr31("Descripción B") = "Fondo Retiro"
            Tr31("Datos B") = FormatNumber(rd("FondoRetiro"), 2)

            Tr31("Descripción C") = "Comentario"
            Tr31("Datos C") = rd("ComFondoRet")

            dataTable2.Rows.Add(Tr31)

            ' The qualified-plan row shows the sum of DPlanCual1 and DPlanCual2, but its comment
            ' cell shows only ComPlanCua1.
            valcal = (Val(rd("DPlanCual1")) + Val(rd("DPlanCual2")))
            Dim Tr32 As DataRow
            Tr32 = dataTable2.NewRow()
            Tr32("Descripción B") = "Ded Plan Cualificados"
            Tr32("Datos B") = FormatNumber(valcal, 2)

            Tr32("Descripción C") = "Comentario"
            Tr32("Datos C") = rd("ComPlanCua1")

            dataTable2.Rows.Add(Tr32)

            Dim Tr33 As DataRow
            Tr33 = dataTable2.NewRow()
            Tr33("Descripción B") = "Ded Plan No Cualif"
            Tr33("Datos B") = FormatNumber(rd("DPlanNoCua"), 2)

            Tr33("Descripción C") = "Comentario"
            Tr33("Datos C") = rd("ComPlanNoC1")

            dataTable2.Rows.Add(Tr33)

            Dim Tr34 As DataRow
            Tr34 = dataTable2.NewRow()
            Tr34("Descripción B") = "Ahorra y Dup Dinero"
            Tr34("Datos B") = FormatNumber(rd("AhorraDupDin"), 2)

            dataTable2.Rows.Add(Tr34)

            Dim Tr35 As DataRow
            Tr35 = dataTable2.NewRow()
            Tr35("Descripción B") = "Cubierta Salud Pat"
            Tr35("Datos B") = FormatNumber(rd("CubSaludPat"), 2)

            dataTable2.Rows.Add(Tr35)

            Dim Tr36 As DataRow
            Tr36 = dataTable2.NewRow()
            Tr36("Descripción B") = "Donativos"
            Tr36("Datos B") = FormatNumber(rd("Donativos"), 2)

            dataTable2.Rows.Add(Tr36)

            Dim Tr37 As DataRow
            Tr37 = dataTable2.NewRow()
            Tr37("Descripción B") = "Total Neto Nómina"
            ' "Total Neto Nómina" and the later "Total Neto" are both stored columns. The
            ' non-taxable payments and reimbursable expenses are listed between them.
            Tr37("Datos B") = FormatNumber(rd("TotalNetoNom"), 2)

            dataTable2.Rows.Add(Tr37)

            Dim Tr38 As DataRow
            Tr38 = dataTable2.NewRow()
            Tr38("Descripción B") = "Pago No Tributable 1"
            Tr38("Datos B") = FormatNumber(rd("PagoNoTrib1"), 2)

            Tr38("Descripción C") = "Comentario"
            Tr38("Datos C") = rd("ComPagNTri1")

            dataTable2.Rows.Add(Tr38)

            Dim Tr39 As DataRow
            Tr39 = dataTable2.NewRow()
            Tr39("Descripción B") = "Pago No Tributable 2"
            Tr39("Datos B") = FormatNumber(rd("PagoNoTrib2"), 2)

            Tr39("Descripción C") = "Comentario"
            Tr39("Datos C") = rd("ComPagNTri2")

            dataTable2.Rows.Add(Tr39)

            Dim Tr40 As DataRow
            Tr40 = dataTable2.NewRow()
            Tr40("Descripción B") = "Gastos Reembolsables"
            Tr40("Datos B") = FormatNumber(rd("GastosReemb"), 2)

            Tr40("Descripción C") = "Comentario"
            Tr40("Datos C") = rd("ComGastosReemb")

            dataTable2.Rows.Add(Tr40)

            Dim Tr41 As DataRow
            Tr41 = dataTable2.NewRow()
            Tr41("Descripción B") = "Total Neto"
            Tr41("Datos B") = FormatNumber(rd("TotalNeto"), 2)

            dataTable2.Rows.Add(Tr41)
            '=============================================================================
            Dim tr42 As DataRow
            tr42 = dataTable2.NewRow()
            ' This last row uses only pair C, for the free-text additional comment.
            tr42("Descripción C") = "Comentario Adicional"
            tr42("Datos C") = rd("ComentarioAdic")

            dataTable2.Rows.Add(tr42)


        Catch ex As Exception
            ' On any read or conversion error, the message includes the exception text plus a
            ' context tag. The reader and connection are closed and the method leaves before
            ' binding, so UltraGrid2 is not rebound and Panel3 is not shown. Rows already added
            ' stay in dataTable2.
            RenvoDor.Show(ex.Message + vbCrLf + "Select activo Most Nominas", MsgBoxStyle.OkOnly, "Atención")
            rd.Close()
            conn.Close()
            Exit Sub
        End Try
        ' On the normal path the reader is closed before its connection, matching the order used
        ' in the Catch.
        rd.Close()

        conn.Close()
        '==============================================================================
        With Me.UltraGrid2
            .DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
            ' The grid is bound only after every row has been added, so it receives the complete
            ' table in one binding.
            .DataSource = dataTable2
            .DataBind()
        End With

        ' The detail panel is shown, enabled and raised above other controls, and focus moves to
        ' the detail grid so the user lands on the result.
        Panel3.Visible = True
        Panel3.Enabled = True
        Panel3.BringToFront()
        UltraGrid2.Focus()
        '====================================================================================


        SelActivo1 = Nothing

        FlagStart = False
    End Sub



End Class
