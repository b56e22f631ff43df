Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector
Partial Public Class Informes
    Inherits System.Windows.Forms.Form

#Region "/////////////////////////////////////////////////////////////////////////  Informes  ////////////////////////////////////////////////////////////////////////////////////////////////////"

#Region "/////////////////////////////////////////////////////////////////////////  Cheques  ////////////////////////////////////////////////////////////////////////////////////////////////////"

#Region "/////////////////////////////////////////////////////////////////////////  Variables de Formulario  ////////////////////////////////////////////////////////////////////////////////////////////////////"

#End Region

#Region "/////////////////////////////////////////////////////////////////////////  Show Cheque  ////////////////////////////////////////////////////////////////////////////////////////////////////"
    ''' <summary>
    ''' Turns the current row of the shared reader into one grid row. When ck2 is checked, it first
    ''' may insert a "Total de Mes" row for the previous month and then adds the amount to that
    ''' month's running sum. When ck1 is checked, it also adds the amount to valcal.
    ''' </summary>
    Private Sub ShowCheque()

        ' The row is created first but added only after any month-total row, so the total appears
        ' above the first check of the new month.
        Dim dataRow As System.Data.DataRow = dataTable.NewRow

        ' Cheque

        Nbre(0) = rd("Nombre")
        Nbre(1) = rd("Inicial")
        Nbre(2) = rd("ApellidoPat")
        Nbre(3) = rd("ApellidoMat")
        ' SetWholeName joins the four name parts held in Nbre into the display name.
        d = SetWholeName(Nbre)

        dataRow("Nombre Empleado") = d

        d = rd("FechaNm")                                      ' Formato: "yyyymmdd"
        ' Example: FechaNm "20240315" gives Mid(d, 5, 2) = "03", so v = 3, before d is overwritten
        ' with the mm/dd/yyyy form.
        v = CInt(Mid(d, 5, 2))                                 ' Mes del cheque
        d = FechaInvertBackE(d)                                ' Formato: mm/dd/yyyy

        dataRow("Fecha Ck") = d
        dataRow("Número Ck") = rd("NumeroCheque")

        ' TotalNeto is shown as text formatted with two decimals, so the Cantidad column holds
        ' strings, not numbers.
        b = rd("TotalNeto")
        dataRow("Cantidad") = FormatNumber(b, 2)
        dataRow("Departamento") = rd("DepartamentoNm")

        b = rd("ProyectoNm")

        ' A project value of exactly "&SNP" is shown as an empty cell. The category and entity
        ' below do the same with "&SNC" and "&SNE".
        If b = "&SNP" Then
            b = ""
        End If

        dataRow("Proyecto") = b

        b = rd("CategoriaNm")

        If b = "&SNC" Then
            b = ""
        End If

        dataRow("Categoría") = b

        b = rd("EntidadNm")
        If b = "&SNE" Then
            b = ""
        End If

        dataRow("Entidad") = b

        ' Only codes 0 to 3 get a label. For any other code, d keeps the date text assigned
        ' earlier and that is what lands in "Tipo Nómina".
        If rd("TipoNomina") = 0 Then
            d = "Semanal"
        End If
        If rd("TipoNomina") = 1 Then
            d = "BiSemanal"
        End If
        If rd("TipoNomina") = 2 Then
            d = "Quincenal"
        End If
        If rd("TipoNomina") = 3 Then
            d = "Mensual"
        End If

        dataRow("Tipo Nómina") = d

        ' A month total is printed only when the new check falls in a month other than the last
        ' one summed (ib) and that month's sum is non-zero. Example: January checks of 300 and 200
        ' leave vc(1) = 500 and ib = "1". The first February check (v = 2) then inserts "Total de
        ' Mes 500.00" before its own row. A jump from January to March, or from December to
        ' January, is handled by the last branch.
        If Me.ck2.Checked = True Then ' Show Totals
            If v = 2 And vc(1) <> 0 And ib = "1" Then
                ShowTotalMensualOneLine()
            End If
            If v = 3 And vc(2) <> 0 And ib = "2" Then
                ShowTotalMensualOneLine()
            End If
            If v = 4 And vc(3) <> 0 And ib = "3" Then
                ShowTotalMensualOneLine()
            End If
            If v = 5 And vc(4) <> 0 And ib = "4" Then
                ShowTotalMensualOneLine()
            End If
            If v = 6 And vc(5) <> 0 And ib = "5" Then
                ShowTotalMensualOneLine()
            End If
            If v = 7 And vc(6) <> 0 And ib = "6" Then
                ShowTotalMensualOneLine()
            End If
            If v = 8 And vc(7) <> 0 And ib = "7" Then
                ShowTotalMensualOneLine()
            End If
            If v = 9 And vc(8) <> 0 And ib = "8" Then
                ShowTotalMensualOneLine()
            End If
            If v = 10 And vc(9) <> 0 And ib = "9" Then
                ShowTotalMensualOneLine()
            End If
            If v = 11 And vc(10) <> 0 And ib = "10" Then
                ShowTotalMensualOneLine()
            End If
            If v = 12 And vc(11) <> 0 And ib = "11" Then
                ShowTotalMensualOneLine()
            End If
            If ib <> "" AndAlso CInt(ib) <> v AndAlso CInt(ib) <> v - 1 AndAlso vc(CInt(ib)) <> 0 Then
                ShowTotalMensualOneLine()
            End If
        End If

        ' The check row goes in after any month total, keeping the total between the two months'
        ' rows.
        dataTable.Rows.Add(dataRow)

        ' Re-parses the formatted Cantidad text into a Decimal and adds it to slot v. It also
        ' records v in ib so the next call can tell when the month changes. Example: "1,250.00"
        ' parses to 1250 under the current culture.
        If Me.ck2.Checked = True Then ' Show Totals
            b = CDec(dataRow("Cantidad"))
            If v = 1 Then
                vc(1) = vc(1) + b
                ib = "1"
            End If
            If v = 2 Then
                vc(2) = vc(2) + b
                ib = "2"
            End If
            If v = 3 Then
                vc(3) = vc(3) + b
                ib = "3"
            End If
            If v = 4 Then
                vc(4) = vc(4) + b
                ib = "4"
            End If
            If v = 5 Then
                vc(5) = vc(5) + b
                ib = "5"
            End If
            If v = 6 Then
                vc(6) = vc(6) + b
                ib = "6"
            End If
            If v = 7 Then
                vc(7) = vc(7) + b
                ib = "7"
            End If
            If v = 8 Then
                vc(8) = vc(8) + b
                ib = "8"
            End If
            If v = 9 Then
                vc(9) = vc(9) + b
                ib = "9"
            End If
            If v = 10 Then
                vc(10) = vc(10) + b
                ib = "10"
            End If
            If v = 11 Then
                vc(11) = vc(11) + b
                ib = "11"
            End If
            If v = 12 Then
                vc(12) = vc(12) + b
                ib = "12"
            End If
        End If

        ' Accumulates every added check amount into valcal, independently of the monthly totals.
        If Me.ck1.Checked = True Then
            valcal = valcal + CDec(dataRow("Cantidad"))
        End If

    End Sub
#End Region

#Region "/////////////////////////////////////////////////////////////////////////  Show Total Mensual  ////////////////////////////////////////////////////////////////////////////////////////////////////"

    ''' <summary>
    ''' Appends one summary row whose amount is the running sum of month ib. ib must hold a month
    ''' number as text, because it is converted with CInt and used as an index into vc.
    ''' </summary>
    Private Sub ShowTotalMensualOneLine()

        Dim dataRow As System.Data.DataRow = dataTable.NewRow

        dataRow("Nombre Empleado") = "Total de Mes"
        ' Reads vc(ib) at the time of the call, before ShowCheque adds the new check to its own
        ' month slot.
        dataRow("Cantidad") = FormatNumber(vc(CInt(ib)), 2)

        dataTable.Rows.Add(dataRow)

    End Sub

#End Region

#End Region

#Region "/////////////////////////////////////////////////////////////////////////  Préstamos  ////////////////////////////////////////////////////////////////////////////////////////////////////"

    ''' <summary>
    ''' Rebuilds the loan report. It builds a single query for both loan slots, and for every
    ''' employee streams one row per loan. When the employee code changes, it inserts a subtotal
    ''' row. After the loop it appends the last subtotal, a grand total and the period text in
    ''' Label1. Any exception shows a message and sets answer to 255.
    ''' </summary>
    Private Sub ProcesarInformePrestamos()

        ' Prepara el grid de préstamos (columnas + layout) si aún no está configurado.
        If Not dataTable.Columns.Contains("Empleado") Then
            ShowPrestamosGrid()
        End If

        ' Rows are cleared before the year validation below, so a rejected period leaves the grid
        ' empty.
        dataTable.Rows.Clear()

        Dim Nbre(3) As String
        ' Code of the employee whose loans are being summed. An empty value marks the first row,
        ' so no subtotal is printed before it.
        Dim empActual As String = ""

        ' Totales por empleado (préstamos individuales)
        Dim emTo As Decimal = 0D
        Dim emBa As Decimal = 0D
        Dim emDA As Decimal = 0D
        Dim emDH As Decimal = 0D

        ' Gran Total (todas las filas individuales)
        Dim grTo As Decimal = 0D
        Dim grBa As Decimal = 0D
        Dim grDA As Decimal = 0D
        Dim grDH As Decimal = 0D

        ' Number of loan rows added for the current employee. A subtotal row is only added when it
        ' is above zero.
        Dim prestCount As Integer = 0
        Try

            ' Rango de fechas del período (formato yyyymmdd como Prestamo1FechaIni)
            Dim fechaDesde As String = ""
            Dim fechaHasta As String = ""
            Dim minFechaIni As String

            ' Range mode covers whole calendar years. Example: years 2022 and 2024 give "20220101"
            ' and "20241231". BETWEEN on these eight-digit strings follows date order.
            If Not MostrarTodosPrestamos Then

                fechaDesde = ComboBox2.Text.Trim & "0101"
                fechaHasta = ComboBox3.Text.Trim & "1231"

                Dim yD As Integer, yH As Integer
                ' Both year boxes must parse as integers. Exit Sub here leaves the Try directly,
                ' so FocoBuscarEmpleado at the end is not reached.
                If Not Integer.TryParse(ComboBox2.Text, yD) OrElse Not Integer.TryParse(ComboBox3.Text, yH) Then
                    RenvoDor.Show("Seleccione los dos años del período.", MsgBoxStyle.Exclamation, "Atención")
                    Exit Sub
                End If

                ' Equal years are allowed and cover that single year.
                If yD > yH Then
                    RenvoDor.Show("El año inicial no puede ser mayor que el año final.", MsgBoxStyle.Exclamation, "Atención")
                    Exit Sub
                End If

            End If

            '  UNA sola consulta que cubre ambas ranuras (1 fila = préstamo existente en Prestamo1 y/o Prestamo2)
            ' Con filtro de rango: el préstamo debe tener FechaIni dentro del período y se suma solo lo
            ' descontado dentro del mismo período.
            Database.sql =
                "SELECT e.Codigo, e.EmpSort, e.Nombre, e.Inicial, e.ApellidoPat, e.ApellidoMat, " &
                "1 AS NumPrestamo, e.Prestamo1Id AS PrestamoId, e.Prestamo1FechaIni AS FechaIni, " &
                "e.Prestamo1Descripcion AS Descripcion, e.Prestamo1Original AS TotalOriginal, " &
                "e.Prestamo1Balance AS BalanceActual, e.Prestamo1Descontar AS DescuentoAuto, " &
                "COALESCE((SELECT SUM(n.Prestamo1) FROM Nominas n WHERE n.CodigoNm=e.Codigo AND " &
                "n.Prestamo1Id=e.Prestamo1Id"

            ' In range mode, only deductions from payrolls dated inside the period count toward
            ' Descontado. In all-loans mode, every payroll with this loan's id is summed.
            If Not MostrarTodosPrestamos Then
                Database.sql &= " AND n.FechaNm BETWEEN @Desde AND @Hasta"
            End If

            ' COALESCE turns a loan with no matching payroll deductions into 0 rather than NULL.
            ' The WHERE clause skips employees whose first slot is NULL or empty.
            Database.sql &=
                "),0) AS Descontado " &
                "FROM Empleados e WHERE e.Prestamo1Id IS NOT NULL AND e.Prestamo1Id<>'' "

            ' In range mode, the loan itself must also have started inside the period, so loans
            ' begun earlier are left out even if deductions fall inside it.
            If Not MostrarTodosPrestamos Then
                Database.sql &=
                    "AND e.Prestamo1FechaIni BETWEEN @Desde AND @Hasta "
            End If

            ' The second branch repeats the first for slot 2. UNION ALL keeps both rows when an
            ' employee has two loans, and NumPrestamo tells them apart.
            Database.sql &=
                "UNION ALL " &
                "SELECT e.Codigo, e.EmpSort, e.Nombre, e.Inicial, e.ApellidoPat, e.ApellidoMat, " &
                "2 AS NumPrestamo, e.Prestamo2Id AS PrestamoId, e.Prestamo2FechaIni AS FechaIni, " &
                "e.Prestamo2Descripcion AS Descripcion, e.Prestamo2Original AS TotalOriginal, " &
                "e.Prestamo2Balance AS BalanceActual, e.Prestamo2Descontar AS DescuentoAuto, " &
                "COALESCE((SELECT SUM(n.Prestamo2) FROM Nominas n WHERE n.CodigoNm=e.Codigo AND " &
                "n.Prestamo2Id=e.Prestamo2Id"

            If Not MostrarTodosPrestamos Then
                Database.sql &= " AND n.FechaNm BETWEEN @Desde AND @Hasta"
            End If

            Database.sql &=
                "),0) AS Descontado " &
                "FROM Empleados e WHERE e.Prestamo2Id IS NOT NULL AND e.Prestamo2Id<>'' "

            If Not MostrarTodosPrestamos Then
                Database.sql &=
                    "AND e.Prestamo2FechaIni BETWEEN @Desde AND @Hasta "
            End If

            ' Sorting by EmpSort and then Codigo keeps each employee's loans next to each other.
            ' The subtotal logic below depends on this, because it only detects a change between
            ' consecutive rows.
            Database.sql &=
                "ORDER BY EmpSort, Codigo, NumPrestamo"

            ' Earliest valid start date seen, used for the period label in all-loans mode.
            minFechaIni = ""

            ' The connection, command and reader are all disposed by Using blocks, even when the
            ' loop throws.
            Using conexion As New MySqlConnection(ConnString)
                Using cmd As New MySqlCommand(Database.sql, conexion)

                    ' The same two parameters serve all four BETWEEN tests in the query. They are
                    ' only added when the SQL contains them.
                    If Not MostrarTodosPrestamos Then
                        cmd.Parameters.AddWithValue("@Desde", fechaDesde)
                        cmd.Parameters.AddWithValue("@Hasta", fechaHasta)
                    End If

                    conexion.Open()

                    Using rd As MySqlDataReader = cmd.ExecuteReader

                        While rd.Read

                            ' Codigo is compared as text to detect when the employee changes
                            ' between rows.
                            Dim cedula As String = Convert.ToString(rd("Codigo"))

                            ' Cambio de empleado → imprimir subtotal individual
                            If empActual <> "" AndAlso cedula <> empActual Then
                                ' Writes the finished employee's subtotal before the new
                                ' employee's first loan. The coloring assumes the grid, bound to
                                ' dataTable, already shows the new row as its last row.
                                If prestCount > 0 Then
                                    Dim sr As System.Data.DataRow = dataTable.NewRow
                                    sr("Empleado") = "       Total de este Empleado"
                                    sr("Total Original") = FormatNumber(emTo, 2)
                                    sr("Balance Actual") = FormatNumber(emBa, 2)
                                    sr("Desc Automático") = FormatNumber(emDA, 2)
                                    sr("Desc hasta hoy") = FormatNumber(emDH, 2)
                                    dataTable.Rows.Add(sr)
                                    UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.Honeydew
                                End If
                                ' Reset de los totales por empleado
                                emDA = 0 : emDH = 0 : prestCount = 0
                                ' All four per-employee sums and the loan count restart at zero,
                                ' so each subtotal covers only one employee.
                                emTo = 0 : emBa = 0
                            End If

                            Nbre(0) = Convert.ToString(rd("Nombre"))
                            Nbre(1) = Convert.ToString(rd("Inicial"))
                            Nbre(2) = Convert.ToString(rd("ApellidoPat"))
                            Nbre(3) = Convert.ToString(rd("ApellidoMat"))
                            Dim nombre As String = SetWholeName(Nbre)

                            ' Only an eight-digit start date is reformatted and considered for the
                            ' earliest date. Any other value is shown exactly as stored.
                            Dim fechaIni As String = Convert.ToString(rd("FechaIni"))
                            If fechaIni.Length = 8 AndAlso fechaIni.All(AddressOf Char.IsDigit) Then
                                ' For fixed-width yyyymmdd strings, an ordinal comparison gives
                                ' chronological order. Example: "20190315" is less than
                                ' "20200101".
                                If minFechaIni = "" OrElse String.CompareOrdinal(fechaIni, minFechaIni) < 0 Then
                                    minFechaIni = fechaIni
                                End If
                                ' Example: "20190315" is shown as "03/15/2019".
                                fechaIni = fechaIni.Substring(4, 2) & "/" & fechaIni.Substring(6, 2) & "/" & fechaIni.Substring(0, 4)
                            End If

                            ' Valores numéricos (DBNull → 0)
                            Dim tOri As Decimal = If(IsDBNull(rd("TotalOriginal")), 0D, Convert.ToDecimal(rd("TotalOriginal")))
                            ' A NULL amount becomes 0, so it neither breaks the row nor changes
                            ' the sums.
                            Dim bal As Decimal = If(IsDBNull(rd("BalanceActual")), 0D, Convert.ToDecimal(rd("BalanceActual")))
                            Dim dAuto As Decimal = If(IsDBNull(rd("DescuentoAuto")), 0D, Convert.ToDecimal(rd("DescuentoAuto")))
                            Dim dHasta As Decimal = If(IsDBNull(rd("Descontado")), 0D, Convert.ToDecimal(rd("Descontado")))

                            ' ── Fila del préstamo ────────────────────────────────────────────────
                            Dim dataRow As System.Data.DataRow = dataTable.NewRow
                            dataRow("Empleado") = nombre
                            dataRow("Establecido en") = fechaIni
                            dataRow("Descripción") = Convert.ToString(rd("Descripcion"))
                            dataRow("Total Original") = FormatNumber(tOri, 2)
                            dataRow("Balance Actual") = FormatNumber(bal, 2)
                            dataRow("Desc Automático") = FormatNumber(dAuto, 2)
                            dataRow("Desc hasta hoy") = FormatNumber(dHasta, 2)
                            ' Columnas ocultas
                            dataRow("CodigoEmpleado") = cedula
                            ' The hidden columns keep the employee code, loan id and slot number
                            ' with each loan row. Subtotal and total rows leave them empty.
                            dataRow("PrestamoId") = Convert.ToString(rd("PrestamoId"))
                            dataRow("NumPrestamo") = Convert.ToInt32(rd("NumPrestamo"))
                            dataTable.Rows.Add(dataRow)

                            ' ── Acumular ─────────────────────────────────────────────────────────
                            emDA = emDA + dAuto : emDH = emDH + dHasta
                            ' Grand totals add up loan rows only, never the subtotal rows, so
                            ' nothing is counted twice.
                            grDA = grDA + dAuto : grDH = grDH + dHasta
                            emTo = emTo + tOri : emBa = emBa + bal
                            grTo = grTo + tOri : grBa = grBa + bal

                            prestCount = prestCount + 1
                            ' Remembered so the next row can detect a change of employee.
                            empActual = cedula

                        End While

                    End Using

                End Using
            End Using

            ' ── Subtotal del último empleado ─────────────────────────────────────────────
            If prestCount > 0 Then
                ' The loop only prints a subtotal when the next employee starts, so the last
                ' employee's subtotal is added here.
                Dim lastRow As System.Data.DataRow = dataTable.NewRow
                lastRow("Empleado") = "       Total de este Empleado"
                lastRow("Total Original") = FormatNumber(emTo, 2)
                lastRow("Balance Actual") = FormatNumber(emBa, 2)
                lastRow("Desc Automático") = FormatNumber(emDA, 2)
                lastRow("Desc hasta hoy") = FormatNumber(emDH, 2)
                dataTable.Rows.Add(lastRow)
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.Honeydew
            End If

            ' ── Fila Gran Total ──────────────────────────────────────────────────────────
            If dataTable.Rows.Count > 0 Then
                ' Added whenever the table has any row. With no loans, the grid stays empty and
                ' has no total row.
                Dim bigRow As System.Data.DataRow = dataTable.NewRow
                bigRow("Empleado") = "Gran Total"
                bigRow("Total Original") = FormatNumber(grTo, 2)
                bigRow("Balance Actual") = FormatNumber(grBa, 2)
                bigRow("Desc Automático") = FormatNumber(grDA, 2)
                bigRow("Desc hasta hoy") = FormatNumber(grDH, 2)
                dataTable.Rows.Add(bigRow)
                ' The grand total row gets its own green tint, set on the last grid row just as
                ' for the subtotals.
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Appearance.BackColor = System.Drawing.Color.FromArgb(223, 252, 216)
            End If

            ' ── Actualizar etiqueta de período ───────────────────────────────────────────
            If MostrarTodosPrestamos Then
                ' In all-loans mode the label runs from the earliest valid loan start date to
                ' today. If no valid date was found, it falls back to a generic caption.
                If minFechaIni.Length = 8 Then
                    Dim fIni As String = minFechaIni.Substring(4, 2) & "/" & minFechaIni.Substring(6, 2) & "/" & minFechaIni.Substring(0, 4)
                    Label1.Text = "Cubre del " & fIni & " al " & Date.Today.ToString("MM/dd/yyyy")
                Else
                    Label1.Text = "Todos los préstamos"
                End If
            Else
                ' In range mode the label shows whole years from the combo boxes, matching the
                ' "0101" and "1231" bounds used in the query.
                Label1.Text = "Cubre del 01/01/" & ComboBox2.Text & " al 12/31/" & ComboBox3.Text
            End If
            ' Reached only on success. The catch block skips it.
            UltraGrid1.Focus()

        Catch ex As Exception
            ' Any failure while reading or filling is shown to the user. Rows added before the
            ' failure stay in the grid.
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Error - Informe de Préstamos")
            ' 255 is stored in answer for other code to read. Nothing in this method reads it.
            answer = 255
        End Try

        ' Runs after both success and a caught error, but not after the early Exit Sub returns.
        FocoBuscarEmpleado()

    End Sub

#End Region

#Region "/////////////////////////////////////////////////////////////////////////  Preparar ShowPrestamosGrid()  ////////////////////////////////////////////////////////////////////////////////////////////////////"

    ''' <summary>
    ''' Switches the shared grid and table to the loan layout. It styles the band, drops all columns
    ''' and rows, rebinds, and adds the loan columns. It then sets widths and hides the cheque-only
    ''' controls. ProcesarInformePrestamos calls it only when the "Empleado" column is missing, so
    ''' later runs reuse the layout.
    ''' </summary>
    Private Sub ShowPrestamosGrid()
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "INFORME DE PRÉSTAMOS DE EMPLEADOS"
                .Header.Appearance.BackColor = System.Drawing.Color.CornflowerBlue
                .Header.Appearance.ForeColor = System.Drawing.Color.White
            End With
            ' The grid is read-only, and a click selects the whole row.
            .Override.AllowUpdate = DefaultableBoolean.False
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.AllowRowSummaries = AllowRowSummaries.False
        End With

        ' Clearing columns drops any check layout so the loan columns can be defined from scratch.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        ' Binding happens before the columns are added. The band picks up the columns as they are
        ' added, which the index-based settings below rely on.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        ' Amount columns are strings because ProcesarInformePrestamos stores amounts already
        ' formatted with FormatNumber. Only NumPrestamo is numeric.
        dataTable.Columns.Add("Empleado", Type.GetType("System.String"))
        dataTable.Columns.Add("Establecido en", Type.GetType("System.String"))
        dataTable.Columns.Add("Descripción", Type.GetType("System.String"))
        dataTable.Columns.Add("Total Original", Type.GetType("System.String"))
        dataTable.Columns.Add("Desc Automático", Type.GetType("System.String"))
        dataTable.Columns.Add("Desc hasta hoy", Type.GetType("System.String"))
        dataTable.Columns.Add("Balance Actual", Type.GetType("System.String"))
        dataTable.Columns.Add("CodigoEmpleado", Type.GetType("System.String"))
        dataTable.Columns.Add("PrestamoId", Type.GetType("System.String"))
        dataTable.Columns.Add("NumPrestamo", Type.GetType("System.Int32"))

        ' Auto-sizing runs first, and the explicit widths set below then override it for the seven
        ' visible columns.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)

        ' Indexes 0 to 6 follow the order the columns were added: Empleado through Balance Actual.
        ' Reordering the Add calls would move these widths and alignments onto different columns.
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Width = 240
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(1).Width = 110
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(2).Width = 280
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(3).Width = 120
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(4).Width = 120
            .Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(5).Width = 120
            .Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(6).Width = 120
            ' CodigoEmpleado, PrestamoId y NumPrestamo ocultas
            .Columns("CodigoEmpleado").Hidden = True
            .Columns("PrestamoId").Hidden = True
            .Columns("NumPrestamo").Hidden = True
        End With

        ' Ocultar controles de cheque mientras se usa modo préstamos
        UltraGroupBox1.Visible = False
        ' Hides the check-report containers so only the year range and the loan grid remain.
        UltraGroupBox2.Visible = False
        ComboBox1.Visible = False
        Label4.Visible = False

        ' Mostrar controles compartidos
        ComboBox2.Visible = True
        ComboBox3.Visible = True
        Label2.Visible = True
        Label3.Visible = True

        ' Ocultar checkboxes específicos de cheque
        ck1.Visible = False
        ck2.Visible = False   ' Show Total Mensual

        ' ub7 is shown in loan mode along with the two year boxes and their labels.
        ub7.Visible = True

        ' Label1 shows the period text that ProcesarInformePrestamos writes after each run.
        Label1.Visible = True
    End Sub

#End Region

#End Region

End Class
