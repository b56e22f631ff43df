Imports MySqlConnector

Partial Public Class Informes
    Inherits System.Windows.Forms.Form

#Region " Private Variables "

#End Region

#Region " Procesar Informess "

#Region " Retenciones en Nominas "

    Private Sub ProcesarInformeRetNomina()

        ' Four slots, one for each name part read from the reader, passed together to
        ' SetWholeName.
        ReDim Variables.Nbre(3)
        ' Zeroes the per-employee accumulators so totals from an earlier run do not leak into the
        ' first employee.
        ReDim vc(12)

        UltraGrid1.DisplayLayout.Bands(0).Header.Caption = "RETENCIONES DE NOMINAS DEL AÑO: " & Variables.AnoInUse

        Database.ClearValcal()
        ClearGrid()
        SetFechaCobertura()

        ' The grid and totals are already cleared at this point, but no query runs when answer is
        ' 255.
        If Variables.answer = 255 Then Return

        ResetButtonsAndExtras()

        ub5.Focus()
        Label1.Visible = True

        ' Expresiones condicionales para el SELECT y GROUP BY segun ck2
        Dim _sqlMesExpr As String = If(ck2.Checked, "LEFT(n.FechaNM,6)", "''")
        ' When ck2 is checked, the month key is added to both GROUP BY and ORDER BY. Each employee
        ' then gets one row per month, in month order, placed contiguously after EmpSort and
        ' Codigo. The employee-change break below depends on this order. Without ck2, MesClave is
        ' the constant '', so each employee gets a single row.
        Dim _groupExtra As String = If(ck2.Checked, ", LEFT(n.FechaNM,6)", "")
        Dim _orderExtra As String = If(ck2.Checked, ", LEFT(n.FechaNM,6)", "")

        Dim mesAgrup As String = ""
        Dim criticalError As Boolean = False

        Try
            Using _cnn As New MySqlConnection(ConnString)
                Using _cmd = _cnn.CreateCommand

                    ' Empleados: codigo, nombre, mes (si agrupado por meses) y montos retenidos
                    Database.sql = "SELECT e.Codigo, e.Nombre, e.Inicial, e.ApellidoPat, e.ApellidoMat, " &
                      _sqlMesExpr & " AS MesClave, " &
                      "COALESCE(SUM(n.TotalPagos),0) AS TPagos, " &
                      "COALESCE(SUM(n.DedSegSoc),0) AS TSSoc, " &
                      "COALESCE(SUM(n.DedMedicare),0) AS TDmr, " &
                      "COALESCE(SUM(n.DedIncTax),0) AS TIncTax, " &
                      "COALESCE(SUM(n.DedIncapac),0) AS TIncapR, " &
                      "COALESCE(SUM(n.DedSegChof),0) AS TSchofR, " &
                      "COALESCE(SUM(CASE WHEN n.EmpAgrNS=0 THEN n.DedSegSoc ELSE 0 END),0) AS TSSocReg, " &
                      "COALESCE(SUM(CASE WHEN n.EmpAgrNS=1 THEN n.DedSegSoc ELSE 0 END),0) AS TSSocAgr " &
                      "FROM Nominas n INNER JOIN Empleados e ON n.CodigoNM=e.Codigo " &
                      "WHERE n.FechaNM BETWEEN @Desde AND @Hasta "

                    ' Filters are appended as fixed SQL text, and only the dates are parameters.
                    ' If neither radio button in a pair is checked, no filter is added for that
                    ' pair. The CASE sums in the SELECT split social security by EmpAgrNS
                    ' regardless.
                    If rbP2.Checked Then Database.sql = Database.sql & "AND e.Activo=0 "
                    If rbP3.Checked Then Database.sql = Database.sql & "AND e.Activo=1 "
                    If rbE1.Checked Then Database.sql = Database.sql & "AND n.EmpAgrNS=0 "
                    If rbE2.Checked Then Database.sql = Database.sql & "AND n.EmpAgrNS=1 "

                    Database.sql = Database.sql & "GROUP BY e.Codigo, e.EmpSort, e.Nombre, e.Inicial, e.ApellidoPat, e.ApellidoMat" &
                          _groupExtra & " ORDER BY e.EmpSort, e.Codigo" & _orderExtra

                    _cmd.CommandText = Database.sql

                    ' BETWEEN includes both ends of the range.
                    _cmd.Parameters.AddWithValue("@Desde", Variables.Fech1)
                    _cmd.Parameters.AddWithValue("@Hasta", Variables.Fech2)

                    _cnn.Open()

                    Using reader As MySqlDataReader = _cmd.ExecuteReader

                        Do While reader.Read
                            ' DoEvents handles pending window messages in the middle of the read.
                            ' wk is tested right after, so if it is False the loop ends and
                            ' criticalError stops the trailing employee and grand total rows from
                            ' being added.
                            Application.DoEvents()

                            If Not wk Then
                                criticalError = True
                                Exit Do
                            End If

                            Dim codigoActual As String = reader("Codigo").ToString()

                            ' Accumulator: cambio de empleado, mostrar total del anterior
                            If ck2.Checked AndAlso mesAgrup <> "" AndAlso codigoActual <> mesAgrup Then
                                ShowTotalRetMes()
                            End If
                            mesAgrup = codigoActual
                            Label1.Text = codigoActual

                            Dim row As DataRow = dataTable.NewRow
                            Variables.Nbre(0) = reader("Nombre").ToString()
                            Variables.Nbre(1) = reader("Inicial").ToString()
                            Variables.Nbre(2) = reader("ApellidoPat").ToString()
                            Variables.Nbre(3) = reader("ApellidoMat").ToString()
                            d = AimFunctions.SetWholeName(Variables.Nbre)
                            row("Nombre Empleado") = d

                            ' Columnas retenciones
                            If ck2.Checked Then
                                ' Characters 5 and 6 of MesClave are taken as the month. If they
                                ' are 03 the row shows Mar. If no case matches, mesAbrev keeps whatever
                                ' it held from the previous row.
                                Select Case Mid(reader("MesClave").ToString(), 5, 2)
                                    Case "01" : mesAbrev = "Ene"
                                    Case "02" : mesAbrev = "Feb"
                                    Case "03" : mesAbrev = "Mar"
                                    Case "04" : mesAbrev = "Abr"
                                    Case "05" : mesAbrev = "May"
                                    Case "06" : mesAbrev = "Jun"
                                    Case "07" : mesAbrev = "Jul"
                                    Case "08" : mesAbrev = "Ago"
                                    Case "09" : mesAbrev = "Sep"
                                    Case "10" : mesAbrev = "Oct"
                                    Case "11" : mesAbrev = "Nov"
                                    Case "12" : mesAbrev = "Dic"
                                End Select
                                row("Mes") = mesAbrev
                            Else
                                row("Mes") = "^^^"
                            End If

                            ' COALESCE in the query guarantees these sums are never NULL, so the
                            ' direct Decimal conversions do not meet DBNull.
                            Dim tpagos As Decimal = CType(reader("TPagos"), Decimal)
                            Dim msc As Decimal = CType(reader("TSSoc"), Decimal)
                            Dim mdr As Decimal = CType(reader("TDmr"), Decimal)
                            Dim mscReg As Decimal = CType(reader("TSSocReg"), Decimal)
                            Dim mscAgr As Decimal = CType(reader("TSSocAgr"), Decimal)
                            Dim tinc As Decimal = CType(reader("TIncTax"), Decimal)
                            Dim tinRe As Decimal = CType(reader("TIncapR"), Decimal)
                            Dim tchfr As Decimal = CType(reader("TSchofR"), Decimal)
                            ' Med/SS is social security plus Medicare. Example: 100.00 + 25.00
                            ' gives 125.00.
                            Dim tssm As Decimal = msc + mdr

                            row("Total Pagos") = FormatNumber(tpagos, 2)
                            row("Med/SS") = FormatNumber(tssm, 2)
                            row("Total Reg") = FormatNumber(mscReg, 2)
                            row("Total Agr") = FormatNumber(mscAgr, 2)
                            row("Medicare") = FormatNumber(mdr, 2)
                            row("SSoc Reg") = FormatNumber(mscReg, 2)
                            row("SSoc Agr") = FormatNumber(mscAgr, 2)
                            row("Inc Tax") = FormatNumber(tinc, 2)
                            row("Sinot") = FormatNumber(tinRe, 2)
                            row("SChof") = FormatNumber(tchfr, 2)

                            ' Totales globales
                            Variables.valCal1 = Variables.valCal1 + tpagos
                            Variables.valCal2 = Variables.valCal2 + tssm
                            Variables.valCal3 = Variables.valCal3 + mscReg
                            Variables.valCal4 = Variables.valCal4 + mscAgr
                            Variables.valCal5 = Variables.valCal5 + mdr
                            Variables.valCal6 = Variables.valCal6 + mscReg
                            Variables.valCal7 = Variables.valCal7 + mscAgr
                            Variables.valCal8 = Variables.valCal8 + tinc
                            Variables.valCal9 = Variables.valCal9 + tinRe
                            Variables.valCal10 = Variables.valCal10 + tchfr

                            ' Totales por empleado
                            If ck2.Checked Then
                                vc(1) += tpagos
                                vc(2) += tssm
                                vc(3) += mscReg
                                vc(4) += mscAgr
                                vc(5) += mdr
                                vc(6) += mscReg
                                vc(7) += mscAgr
                                vc(8) += tinc
                                vc(9) += tinRe
                                vc(10) += tchfr
                            End If

                            dataTable.Rows.Add(row)

                        Loop

                    End Using

                End Using
            End Using

            ' Mostrar total del ultimo empleado (solo agrupado por mes)
            If ck2.Checked AndAlso mesAgrup <> "" AndAlso Not criticalError Then
                ShowTotalRetMes()
            End If

            'Mostrar total general
            If ck1.Checked AndAlso Not criticalError Then
                GranTotalRetenciones()
            End If

        Catch ex As Exception
            ' Any failure is shown to the user and sets answer to 255. The label and buttons are
            ' still reset below.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        End Try

        Label1.Text = Variables.ib
        ResetButtonsDefault()
        UltraGrid1.Focus()

    End Sub

    Private Sub ShowTotalRetMes()

        ' Resets the accumulators and returns without adding a row when the payment total is
        ' zero.
        If vc(1) = 0 Then ReDim vc(12) : Return

        Dim row As DataRow = dataTable.NewRow

        row("Nombre Empleado") = "       Total de este Empleado"
        row("Total Pagos") = FormatNumber((vc(1)), 2)
        Variables.b = vc(2) : row("Med/SS") = FormatNumber((Variables.b), 2)
        row("Total Reg") = FormatNumber((vc(3)), 2)
        row("Total Agr") = FormatNumber((vc(4)), 2)
        row("Medicare") = FormatNumber((vc(5)), 2)
        row("SSoc Reg") = FormatNumber((vc(6)), 2)
        row("SSoc Agr") = FormatNumber((vc(7)), 2)
        row("Inc Tax") = FormatNumber((vc(8)), 2)
        row("Sinot") = FormatNumber((vc(9)), 2)
        row("SChof") = FormatNumber((vc(10)), 2)

        ' Reset accumulators
        ReDim vc(12)

        dataTable.Rows.Add(row)

    End Sub

#End Region

#Region " Cheques Emitidos "

    Private Sub ProcesarInformeCks()

        ReDim Variables.Nbre(3)
        ReDim vc(12)

        ' This report shows ib as its label text, and clears it along with valcal before the run.
        Variables.valcal = 0
        Variables.ib = ""

        ClearGrid()
        SetFechaCobertura()

        If Variables.answer = 255 Then Return

        ResetButtonsAndExtras()

        ' Holds the sum of net amounts of all listed checks, used only for the Gran Total row.
        Dim valTot As Decimal = 0

        Try

            ' A row counts as a check only if NumeroCheque is non-empty. Rows are ordered by date
            ' so that monthly totals can follow the check rows of each month. The EmpAgrNS filters
            ' are not applied to this report.
            Database.sql = "SELECT n.Nombre, n.Inicial, n.ApellidoPat, n.ApellidoMat, n.FechaNm, n.NumeroCheque, n.TotalNeto, " &
                  "n.DepartamentoNm, n.ProyectoNm, n.CategoriaNm, n.EntidadNm, n.TipoNomina " &
                  "FROM Nominas n INNER JOIN Empleados e ON n.CodigoNm=e.Codigo " &
                  "WHERE n.FechaNM BETWEEN @Desde AND @Hasta AND n.NumeroCheque<>'' "

            If rbP2.Checked Then Database.sql = Database.sql & "AND e.Activo=0 "
            If rbP3.Checked Then Database.sql = Database.sql & "AND e.Activo=1 "

            Database.sql = Database.sql & "ORDER BY n.FechaNm"

            Using _cnn As New MySqlConnection(ConnString)

                Using _cmd = _cnn.CreateCommand

                    _cmd.CommandText = Database.sql
                    _cmd.Parameters.AddWithValue("@Desde", Variables.Fech1)
                    _cmd.Parameters.AddWithValue("@Hasta", Variables.Fech2)

                    _cnn.Open()

                    Using _reader As MySqlDataReader = _cmd.ExecuteReader

                        ' The open reader is stored in the rd field before each ShowCheque call.
                        ' The field refers to a live reader only inside this Using block.
                        rd = _reader

                        Do While rd.Read

                            ' A NULL TotalNeto adds nothing to the grand total, but ShowCheque is
                            ' still called for that row.
                            If Not IsDBNull(rd.Item("TotalNeto")) Then
                                valTot = valTot + Convert.ToDecimal(rd.Item("TotalNeto"))
                            End If

                            ShowCheque()

                        Loop

                    End Using

                End Using

            End Using

            ' After the read, the final monthly total has to be added here. At most one of these
            ' checks can pass: the one where v equals the index and that slot of vc is nonzero.
            ' Values of v outside 1 to 12 add no row.
            If ck2.Checked Then

                'Show Accum not null
                If v = 1 And vc(1) <> 0 Then ShowTotalMensualOneLine()
                If v = 2 And vc(2) <> 0 Then ShowTotalMensualOneLine()
                If v = 3 And vc(3) <> 0 Then ShowTotalMensualOneLine()
                If v = 4 And vc(4) <> 0 Then ShowTotalMensualOneLine()
                If v = 5 And vc(5) <> 0 Then ShowTotalMensualOneLine()

                If v = 6 And vc(6) <> 0 Then ShowTotalMensualOneLine()
                If v = 7 And vc(7) <> 0 Then ShowTotalMensualOneLine()
                If v = 8 And vc(8) <> 0 Then ShowTotalMensualOneLine()
                If v = 9 And vc(9) <> 0 Then ShowTotalMensualOneLine()
                If v = 10 And vc(10) <> 0 Then ShowTotalMensualOneLine()

                If v = 11 And vc(11) <> 0 Then ShowTotalMensualOneLine()
                If v = 12 And vc(12) <> 0 Then ShowTotalMensualOneLine()

            End If

            'Mostrar Gran Total
            If ck1.Checked Then
                ' Only the Cantidad column is filled in this total row.
                Dim row As DataRow = dataTable.NewRow
                row("Nombre Empleado") = "Gran Total"
                row("Cantidad") = FormatNumber((valTot), 2)
                dataTable.Rows.Add(row)
                ' After the row is added, the grid's last row gets a light green background to set
                ' it apart.
                UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.FromArgb(223, 252, 216)
            End If

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        End Try

        ResetButtonsDefault()
        UltraGrid1.Focus()

    End Sub

#End Region

#End Region

End Class
