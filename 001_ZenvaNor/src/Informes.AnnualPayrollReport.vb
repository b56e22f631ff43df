Option Explicit On
Imports MySqlConnector
Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one query that sums Nominas per employee, or per employee and year, over the chosen
    ''' years. It streams the results into dataTable, optionally inserting a subtotal row per
    ''' employee and a grand total row at the end.
    ''' </summary>
    Private Sub ProcesarInformeAnualNomina()
        Dim cmdtext, addSubtTotal, MustGroupBy As String
        Dim vv As String = ""     'Valida si es la primera vez que se lee
        Dim Detenido As Boolean = False    'Se detuvo el proceso con el boton Stop
        Mco = Me.ComboBox2.Text
        Mte = Me.ComboBox3.Text
        ' This is a text comparison. With four-digit years it matches numeric order, so "2024" <
        ' "2023" rejects a range that ends before it starts.
        If Mte < Mco Then
            MsgId = "ComienzoMenorAno"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Nbre gets four slots: name, initial, paternal and maternal surname. vc gets indexes 0 to
        ' 12, so a new report starts from zero subtotals.
        ReDim Nbre(3)           'Para guardar el nombre del empleado
        ReDim vc(12)
        ClearValcal()
        ClearGrid()
        ' ClearGrid signals failure by setting answer to 255, so the report is abandoned before
        ' any query runs.
        If answer = 255 Then Exit Sub        'Error en ClearGrid
        ResetButtonsAndExtras()

        If Me.ComboBox2.Text <> Me.ComboBox3.Text Then
            Me.UltraGrid1.DisplayLayout.Bands(0).Header.Caption = "INFORME TOTALES ANUALES: AÑOS: " & ComboBox2.Text & " Hasta " & ComboBox3.Text
        Else
            Me.UltraGrid1.DisplayLayout.Bands(0).Header.Caption = "INFORME TOTALES ANUALES: AÑO: " & ComboBox2.Text
        End If
        ' Turns the years into first-day and last-day bounds for BETWEEN on FechaNM. This relies
        ' on FechaNM comparing in year-month-day order, as the SUBSTRING(FechaNM,1,4) year
        ' extraction also assumes.
        Mco = Me.ComboBox2.Text & "0101"
        Mte = Me.ComboBox3.Text & "1231"

        addSubtTotal = ""
        MustGroupBy = ""
        ' With per-employee subtotals, the year is added to both SELECT and GROUP BY. Each
        ' employee then yields one row per year instead of one row for the whole range.
        If Me.ck2.Checked = True Then
            addSubtTotal = ", SUBSTRING(N.FechaNM,1,4) AS Ano"
            MustGroupBy = ", SUBSTRING(N.FechaNM,1,4)"
        End If

        cmdtext = "SELECT N.CodigoNm, MAX(COALESCE(N.Nombre,'')) AS Nombre, MAX(COALESCE(N.Inicial,'')) AS Inicial, MAX(COALESCE(N.ApellidoPat,'')) AS ApellidoPat, MAX(COALESCE(N.ApellidoMat,'')) AS ApellidoMat" & addSubtTotal &
            ", COALESCE(SUM(N.TotalPagos),0) AS TPagos" &
            ", COALESCE(SUM(COALESCE(N.PagoTrib1,0)+COALESCE(N.PagoTrib2,0)+COALESCE(N.PagoTrib3,0)),0) AS TPagTrib" &
            ", COALESCE(SUM(COALESCE(N.Propinas,0)+COALESCE(N.PropinasNS,0)),0) AS TPropinas" &
            ", COALESCE(SUM(N.DedSegSoc),0) AS TDedSS, COALESCE(SUM(N.DedMedicare),0) AS TDedMed" &
            ", COALESCE(SUM(N.DedIncTax),0) AS TDedIncTx, COALESCE(SUM(N.DedIncapac),0) AS TDedSinot" &
            ", COALESCE(SUM(N.DedSegChof),0) AS TDedSCho" &
            ", COALESCE(SUM(COALESCE(N.PagoNoTrib1,0)+COALESCE(N.PagoNoTrib2,0)),0) AS TPagNoTrb" &
            ", COALESCE(SUM(COALESCE(N.AhorraDupDin,0)+COALESCE(N.Donativos,0)+COALESCE(N.CubSaludPat,0)),0) AS TOtros" &
            ", COALESCE(SUM(N.GastosReemb),0) AS TGasReemb" &
            " FROM Nominas N" &
            " INNER JOIN Empleados E ON E.Codigo=N.CodigoNm" &
            " WHERE N.FechaNM BETWEEN @Mco AND @Mte"
        ' rbP2 keeps employees with Activo = 0 and rbP3 keeps the rest. If neither is checked, all
        ' employees are included. rbE1 and rbE2 filter the same way on EmpAgrNS.
        If Me.rbP2.Checked = True Then cmdtext &= " AND E.Activo=0"
        If Me.rbP3.Checked = True Then cmdtext &= " AND E.Activo<>0"
        If Me.rbE1.Checked = True Then cmdtext &= " AND N.EmpAgrNS=0"
        If Me.rbE2.Checked = True Then cmdtext &= " AND N.EmpAgrNS=1"
        cmdtext &= " GROUP BY E.Activo, E.EmpSort, N.CodigoNm" & MustGroupBy

        ' Ordering by the same keys as the GROUP BY keeps all rows of one employee together. The
        ' subtotal logic in the loop depends on that, since it detects a new employee only by a
        ' change of CodigoNm.
        cmdtext &= " ORDER BY E.Activo, E.EmpSort, N.CodigoNm"

        ' Sorts an employee's yearly rows by ascending year, after the employee keys.
        If Me.ck2.Checked = True Then cmdtext &= ", Ano"

        'Mostrar que hay proceso
        Me.Label1.Visible = True

        Try  ' Get access to the Database
            Using dbConn As New MySqlConnection(ConnString)
                Using dbCmd As New MySqlCommand(cmdtext, dbConn)
                    dbCmd.Parameters.AddWithValue("@Mco", Mco)
                    dbCmd.Parameters.AddWithValue("@Mte", Mte)
                    dbConn.Open()
                    Using dataRe As MySqlDataReader = dbCmd.ExecuteReader()
                        Do While dataRe.Read()
                            ' Lets the form handle clicks, such as the stop button clearing wk,
                            ' while the reader loop runs on the UI thread.
                            Application.DoEvents()            'Para procesar boton Cancel y otros
                            If wk = False Then      ' Stop button???
                                ' Detenido suppresses the final employee subtotal and the grand
                                ' total after the loop, so a stopped report shows only the rows
                                ' read so far.
                                Detenido = True
                                Exit Do
                            End If

                            c = Convert.ToString(dataRe("CodigoNm"))
                            Label1.Text = c
                            Label1.Refresh()

                            ' When CodigoNm differs from the previous row's code, the previous
                            ' employee's subtotal is written before this row. vv is empty only on
                            ' the first row, so no subtotal precedes the first employee.
                            If Me.ck2.Checked = True Then
                                If (vv) <> "" Then    'No es la primera vez
                                    If c <> vv Then   'c = Numero del empleado/codigoNm; vv = @Codido anterior
                                        ShowTotalAnual()   'Sumario del Empleado
                                    End If
                                End If
                            End If

                            Dim row As DataRow = dataTable.NewRow()
                            Nbre(0) = Convert.ToString(dataRe("Nombre"))
                            Nbre(1) = Convert.ToString(dataRe("Inicial"))
                            Nbre(2) = Convert.ToString(dataRe("ApellidoPat"))
                            Nbre(3) = Convert.ToString(dataRe("ApellidoMat"))
                            d = AimFunctions.SetWholeName(Nbre)
                            row.Item("Nombre Empleado") = d

                            ' With subtotals on, each row shows its own year from the query.
                            ' Otherwise it shows the range label: 2021 to 2023 gives "2021-23",
                            ' and a single year such as 2022 gives "2022". Substring(2, 2) needs a
                            ' year of at least four characters.
                            If Me.ck2.Checked = True Then
                                row.Item("Año") = Convert.ToString(dataRe("Ano"))
                            Else
                                d = Me.ComboBox2.Text
                                If Me.ComboBox2.Text <> Me.ComboBox3.Text Then
                                    d = Me.ComboBox2.Text & "-" & Me.ComboBox3.Text.Substring(2, 2)
                                End If
                                row.Item("Año") = d
                            End If

                            '1. Total Pagos Tributable
                            b = Convert.ToDouble(dataRe("TPagTrib"))
                            row.Item("T.PagTri") = FormatNumber(b, 2)
                            ' Each amount goes to two places. The valCal fields run across the
                            ' whole report for GranTotalAnual, while vc runs for the current
                            ' employee and is reset by ShowTotalAnual. Subtotal rows are never
                            ' added back to valCal, so the grand total does not count them twice.
                            valCal1 += b
                            vc(1) += b

                            '2. Total Propinas Declaradas
                            b = Convert.ToDouble(dataRe("TPropinas"))    'Total Propinas Tributables
                            row.Item("T.Prop") = FormatNumber(b, 2)
                            valCal2 += b
                            vc(2) += b

                            '3. Total de Pagos
                            b = Convert.ToDouble(dataRe("TPagos"))      'Total de Pagos
                            row.Item("Tot Pagos") = FormatNumber(b, 2)
                            valCal3 += b
                            vc(3) += b

                            '4. Total Deducciones Seguro Social Retenido (SO) 
                            b = Convert.ToDouble(dataRe("TDedSS"))
                            row.Item("T.SS Ret") = FormatNumber(b, 2)
                            valCal4 += b
                            vc(4) += b

                            '5. Total Deducciones Medicare
                            b = Convert.ToDouble(dataRe("TDedMed"))
                            row.Item("T.Medic") = FormatNumber(b, 2)
                            valCal5 += b
                            vc(5) += b

                            '6. Total Social Medicare
                            b = Convert.ToDouble(dataRe("TDedSS")) + Convert.ToDouble(dataRe("TDedMed")) 'Suma deduciones para Medicare
                            row.Item("T.SS/Med") = FormatNumber(b, 2)
                            valCal6 += b
                            vc(6) += b

                            '7. Total Deducciones  Income Tax
                            b = Convert.ToDouble(dataRe("TDedIncTx"))
                            row.Item("T.IncTx") = FormatNumber(b, 2)
                            valCal7 += b
                            vc(7) += b

                            '8. Total Deducciones Sinot incapacidad
                            b = Convert.ToDouble(dataRe("TDedSinot"))
                            row.Item("T.Incap") = FormatNumber(b, 2)
                            valCal8 += b
                            vc(8) += b

                            ''9. Total Deducciones  Stamp Chofer
                            b = Convert.ToDouble(dataRe("TDedSCho"))
                            row.Item("T.SChof") = FormatNumber(b, 2)
                            valCal9 += b
                            vc(9) += b

                            ''10. Total Deducciones Otras o Total de otros, Para Ahorro: AhorraDupDin]+[Donativos]+[CubSaludPat
                            b = Convert.ToDouble(dataRe("TOtros"))
                            row.Item("T.Otros") = FormatNumber(b, 2)
                            valCal10 += b
                            vc(10) += b

                            ''11. Total Pagos No Tributables: PagoNoTrib1]+[PagoNoTrib2
                            b = Convert.ToDouble(dataRe("TPagNoTrb"))
                            row.Item("T.PagNoTr") = FormatNumber(b, 2)
                            valcal11 += b
                            vc(11) += b

                            ''12. Total de Gastos Reembolsables
                            b = Convert.ToDouble(dataRe("TGasReemb"))
                            row.Item("T.Gas Reemb") = FormatNumber(b, 2)
                            valcal12 += b
                            vc(12) += b

                            dataTable.Rows.Add(row)
                            ' Records this row's code so the next row can detect an employee
                            ' change. A non-empty vv after the loop also shows at least one row
                            ' was read.
                            vv = c 'c Codigo del empleado; voltear registros, Indica que pase por lo menos un registro
                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' The message comes from the exception. answer = 255 marks failure to callers, and the
            ' early exit skips the subtotal, grand total and button reset.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255 : Exit Sub
        End Try

        ' The loop only writes an employee's subtotal when the next employee starts, so the last
        ' employee's subtotal is added here. It is skipped when no rows were read or the run was
        ' stopped.
        If Me.ck2.Checked = True Then    'Un empleado solo 
            If vv <> "" Then
                If Not Detenido Then
                    ShowTotalAnual()     'Total de Empleado
                End If
            End If
        End If

        If ck1.Checked = True Then
            If Not Detenido Then Me.GranTotalAnual()
        End If

        ' Replaces the progress text, which showed the CodigoNm being read, once the report is
        ' done.
        Me.Label1.Text = ib                  'This is for Nombre Empleado
        ResetButtonsDefault()
        Me.UltraGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Appends the report-wide totals from the valCal accumulators as a final row, using the same
    ''' columns as the detail rows.
    ''' </summary>
    Private Sub GranTotalAnual()
        Dim row As DataRow = dataTable.NewRow()
        row.Item("Nombre Empleado") = "Gran Total"
        row.Item("T.PagTri") = FormatNumber(valCal1, 2)
        row.Item("T.Prop") = FormatNumber(valCal2, 2)
        row.Item("Tot Pagos") = FormatNumber(valCal3, 2)
        row.Item("T.SS Ret") = FormatNumber(valCal4, 2)
        row.Item("T.Medic") = FormatNumber(valCal5, 2)
        row.Item("T.SS/Med") = FormatNumber(valCal6, 2)
        row.Item("T.IncTx") = FormatNumber(valCal7, 2)
        row.Item("T.Incap") = FormatNumber(valCal8, 2)
        row.Item("T.SChof") = FormatNumber(valCal9, 2)
        row.Item("T.Otros") = FormatNumber(valCal10, 2)
        row.Item("T.PagNoTr") = FormatNumber(valcal11, 2)
        row.Item("T.Gas Reemb") = FormatNumber(valcal12, 2)

        dataTable.Rows.Add(row)
        ' The grid row is found by position right after the DataRow is added. This assumes the new
        ' row appears as the grid's last row, which is then tinted green.
        UltraGrid1.Rows(Me.UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.FromArgb(223, 252, 216)
    End Sub

    ''' <summary>
    ''' Fills a grand total row with the valCal accumulators, using a different column layout (Total
    ''' Pagos, Med/SS, Total Reg and so on). It scrolls to the last row and clears the active and
    ''' selected rows so the green tint is not hidden by selection highlighting.
    ''' </summary>
    Private Sub GranTotalRetenciones()
        Dim row As DataRow = dataTable.NewRow()
        row.Item("Nombre Empleado") = "Gran Total"
        row.Item("Total Pagos") = FormatNumber(valCal1, 2)
        row.Item("Med/SS") = FormatNumber(valCal2, 2)
        row.Item("Total Reg") = FormatNumber(valCal3, 2)
        row.Item("Total Agr") = FormatNumber(valCal4, 2)
        row.Item("Medicare") = FormatNumber(valCal5, 2)
        row.Item("SSoc Reg") = FormatNumber(valCal6, 2)
        row.Item("SSoc Agr") = FormatNumber(valCal7, 2)
        row.Item("Inc Tax") = FormatNumber(valCal8, 2)
        row.Item("Sinot") = FormatNumber(valCal9, 2)
        row.Item("SChof") = FormatNumber(valCal10, 2)
        dataTable.Rows.Add(row)
        Me.UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
        Me.UltraGrid1.ActiveRow = Nothing
        Me.UltraGrid1.Selected.Rows.Clear()
        UltraGrid1.Rows(Me.UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.FromArgb(223, 252, 216)
    End Sub

    Private Sub ShowTotalAnual()
        ' An employee whose accumulated Total de Pagos is zero gets no subtotal row. In that case
        ' vc is still reset here.
        If vc(3) = 0 Then vc = New Decimal(12) {} : Exit Sub  '3. Total de Pagos...
        Dim row As DataRow = dataTable.NewRow()
        row.Item("Nombre Empleado") = "       Total de este Empleado"
        row.Item("T.PagTri") = FormatNumber(vc(1), 2)    '1. Total Pagos Tributable
        row.Item("T.Prop") = FormatNumber(vc(2), 2)   '2. Total Propinas Declaradas
        row.Item("Tot Pagos") = FormatNumber(vc(3), 2)   '3. Total de Pagos
        row.Item("T.SS Ret") = FormatNumber(vc(4), 2)  '4. Total Deducciones Seguro Social Retenido (SO) 
        row.Item("T.Medic") = FormatNumber(vc(5), 2)  '5.  Total Deducciones Medicare
        row.Item("T.SS/Med") = FormatNumber(vc(6), 2)   '6. Total Social Medicare
        row.Item("T.IncTx") = FormatNumber(vc(7), 2)   '7. Total Deducciones  Income Tax
        row.Item("T.Incap") = FormatNumber(vc(8), 2)  '8. Total Deducciones Sinot incapacidad
        row.Item("T.SChof") = FormatNumber(vc(9), 2)   '9. ''Total Deducciones  Stamp Chofer
        row.Item("T.Otros") = FormatNumber(vc(10), 2)  '10. ''Total Deducciones Otras o Total de otros, Para Ahorro: AhorraDupDin]+[Donativos]+[CubSaludPat
        row.Item("T.PagNoTr") = FormatNumber(vc(11), 2)   '''11. ''Total Pagos No Tributables: PagoNoTrib1]+[PagoNoTrib2
        row.Item("T.Gas Reemb") = FormatNumber(vc(12), 2)   'Gastos reembolsables

        ' A fresh 13-element array zeroes all subtotals for the next employee. This must happen
        ' before the next detail row adds to vc.
        vc = New Decimal(12) {}    'inicializar el valor del array
        dataTable.Rows.Add(row)
        ' Subtotal rows are tinted a pale yellow to set them apart from the green grand total row.
        UltraGrid1.Rows(Me.UltraGrid1.Rows.Count - 1).Appearance.BackColor = Color.FromArgb(253, 249, 230)
    End Sub
End Class
