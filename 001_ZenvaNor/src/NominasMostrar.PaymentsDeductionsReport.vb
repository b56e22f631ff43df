Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one row per record from the query into dataTable, sums each pay and deduction column
    ''' into running totals, appends a grand-total row, then binds the table to UltraGrid1 and shows
    ''' Panel2.
    ''' </summary>
    Private Sub ShoPagosYDeducciones()
        If Flaga = True Then
            UltraGrid1.ActiveRow.Selected = False
            Flaga = False
        Else

            ' The list, the grid and both sets of totals are reset before reading, because every
            ' row below adds into the running totals.
            lbCodigos.Items.Clear()
            ClearGridMain()
            SetColumnspagosyDedCol()
            CleanTotVar()
            CleanTTotVar()

            ' valCal7 and valCal8 (bonus and tips) are zeroed here, while valCal1 to valCal6 are
            ' zeroed only after a successful load.
            valCal7 = 0
            valCal8 = 0
            'Llenado del gridMain
            'inicio de lectura
            Dim MyConnection As MySqlConnection
            Dim MyCommand As MySqlCommand
            Dim myRow As DataRow
            Dim rowTOT As DataRow

            ' A new connection is opened on each load and closed on both the success and the error
            ' path.
            MyConnection = New MySqlConnection(ConnString)
            MyCommand = MyConnection.CreateCommand
            MyCommand.CommandText = sql

            Try
                MyConnection.Open()

                rd = MyCommand.ExecuteReader()

                ' Each record fills one row; only the grouping column of the checked radio button
                ' gets a value, and that value is also kept in b1.
                While rd.Read
                    myRow = dataTable.NewRow()
                    myRow.Item("PIDN") = rd.Item("pID")
                    myRow.Item("Código Empleado") = rd.Item("CodigoNM")
                    lbCodigos.Items.Add(rd.Item("CodigoNM"))
                    ' b1 stays empty when no grouping button is checked.
                    b1 = ""
                    If rb1.Checked Then
                        myRow.Item("Sorteo") = "-"
                        b1 = "-"
                    End If

                    If rb2.Checked Then
                        myRow.Item("Departamento") = rd.Item("DepartamentoNM")
                        b1 = rd.Item("DepartamentoNM")
                        ' An empty department is shown as "None" in b1 only; the row keeps the raw
                        ' department value.
                        If b1 = "" Then
                            b1 = "None"
                        End If
                    End If
                    If rb3.Checked Then
                        b1 = rd.Item("ProyectoNm")
                        ' Empty values and the project marker both become "None", and unlike the
                        ' department case the row shows "None".
                        If b1 = "" Or b1 = "&SNP" Then
                            b1 = "None"
                        End If
                        myRow.Item("Proyecto") = b1
                    End If

                    If rb4.Checked Then
                        b1 = rd.Item("CategoriaNm")
                        If b1 = "" Or b1 = "&SNC" Then
                            b1 = "None"
                        End If
                        myRow.Item("Categoría") = b1
                    End If
                    If rb5.Checked Then 'Entidad Financiera
                        b1 = rd.Item("EntidadNM")
                        If b1 = "" Or b1 = "&SNE" Then
                            b1 = "None"
                        End If
                        myRow.Item("Entidad") = b1
                    End If
                    ' valcal11 restarts at zero for every record and collects each pay part below,
                    ' becoming the row's T.Pagos.
                    myRow.Item("Num Ck") = rd.Item("NumeroCheque")

                    valcal11 = 0

                    'pagos considerados no tributables
                    'pagTrib cantidad que representa los pagos not tributables por empleados son cero (0)
                    valcal = Val(rd.Item("PagoTrib1")) + Val(rd.Item("PagoTrib2")) + Val(rd.Item("PagoTrib3"))
                    ' The three PagoTrib fields go to P.Trib and into both the P.Trib grand total
                    ' and this row's pay total.
                    myRow.Item("P.Trib") = FormatNumber(valcal, 2)
                    TPagNoTri = TPagNoTri + valcal
                    valcal11 = valcal11 + valcal

                    ' da la suma de S.Trabajo para obtener los totales devengados en valrCal9
                    valCal9 = Val((rd.Item("SueldosSem"))) + Val((rd.Item("SueldoBSem"))) + Val((rd.Item("SueldoQui"))) + Val((rd.Item("SueldoMen")))
                    ' Sueldos adds the weekly, biweekly, semimonthly and monthly wages.
                    TPagos = TPagos + valCal9
                    myRow.Item("Sueldos") = FormatNumber(valCal9, 2)
                    valcal11 = valcal11 + valCal9

                    valcal = Val((rd.Item("TotalSencillo0"))) + Val((rd.Item("TotalSencillo1")))
                    valCal2 = valCal2 + valcal
                    ' Regular is the sum of TotalSencillo0 and TotalSencillo1.
                    myRow.Item("Regular") = FormatNumber(valcal, 2)
                    valcal11 = valcal11 + valcal

                    valcal = Val((rd.Item("TotalDoble0"))) + Val((rd.Item("TotalDoble1"))) + Val((rd.Item("TotalMedio0"))) + Val((rd.Item("TotalMedio1")))
                    ' Extras combines the double-time and half-time amounts of both periods.
                    myRow.Item("Extras") = FormatNumber(valcal, 2)
                    valCal3 = valCal3 + valcal
                    valcal11 = valcal11 + valcal
                    'Beneficios 
                    vr(0) = 0
                    ' vr is cleared per record so a benefit from the previous employee cannot leak
                    ' into this row's total.
                    vr(1) = 0
                    vr(2) = 0
                    vr(3) = 0

                    b = FormatNumber((rd.Item("Vacaciones")), 2)
                    ' Each benefit is rounded to two decimals by FormatNumber, and that rounded
                    ' value is what goes into the cell, the column total and vr.
                    myRow.Item("Vac") = b
                    valCal4 = Convert.ToDouble(valCal4) + (b)
                    vr(0) = b
                    b = FormatNumber((rd.Item("Enfermedad")), 2)
                    myRow.Item("Enf") = b
                    valCal5 = Convert.ToDouble(valCal5) + (b)
                    vr(1) = b

                    b = FormatNumber((rd.Item("Maternidad")), 2)
                    myRow.Item("Mat") = b
                    valCal6 = Convert.ToDouble(valCal6) + (b)
                    vr(2) = b

                    b = FormatNumber((rd.Item("BonoNavidad")), 2)
                    myRow.Item("Bono") = b
                    valCal7 = Convert.ToDouble(valCal7) + (b)
                    vr(3) = b

                    valcal11 = valcal11 + vr(0) + vr(1) + vr(2) + vr(3)
                    ' totales devengados sin los conceptos no tributables mas los beneficios
                    ' se encuentran los valores por pagos extras por Propinas 
                    valcal = 0
                    ' Each of Propinas and PropinasNS counts when it is non-null; if both are
                    ' null the row shows 0.00.
                    If Not IsDBNull(rd.Item("Propinas")) Then
                        valcal = Val(rd.Item("Propinas"))
                    End If
                    If Not IsDBNull(rd.Item("PropinasNS")) Then
                        valcal = valcal + Val(rd.Item("PropinasNS"))
                    End If
                    myRow.Item("Prop") = FormatNumber(valcal, 2)
                    valCal8 = valCal8 + valcal
                    valcal11 = valcal11 + valcal
                    'Otros Pagos
                    valcal = Val(rd.Item("Comisiones")) + Val(rd.Item("Concesiones"))
                    ' Otros is Comisiones plus Concesiones and is accumulated in TDes.
                    myRow.Item("Otros") = FormatNumber(valcal, 2)
                    TDes = TDes + valcal
                    valcal11 = valcal11 + valcal
                    'total pagos
                    valcal = valcal11
                    ' T.Pagos is the sum of every pay part above, e.g. P.Trib 10 + Sueldos 500 +
                    ' Regular 200 + Extras 50 + benefits 40 + Prop 20 + Otros 30 = 850; deductions
                    ' are not subtracted here.
                    myRow.Item("T.Pagos") = FormatNumber(valcal, 2)
                    TTPagos = TTPagos + valcal
                    'deducciones
                    'Seguro social
                    valcal = Val(rd.Item("DedSegSoc")) + Val(rd.Item("DedMedicare"))
                    ' S.Soc adds the social security and Medicare deductions.
                    myRow.Item("S.Soc") = FormatNumber(valcal, 2)
                    TSegSocR = TSegSocR + valcal

                    'income tax
                    valcal = rd.Item("DedIncTax")
                    myRow.Item("ITax") = FormatNumber(valcal, 2)
                    TIncTax = TIncTax + valcal

                    'sin ot
                    valcal = rd.Item("DedIncapac")
                    myRow.Item("Sinot") = FormatNumber(valcal, 2)
                    TIncapR = TIncapR + valcal

                    'sobrina chofer
                    valcal = (rd.Item("DedSegChof"))
                    myRow.Item("SChof") = FormatNumber(rd.Item("DedSegChof"), 2)
                    TSChofR = TSChofR + valcal

                    'deducciones adicionales
                    valcal = Val(rd.Item("DedAdic1")) + Val(rd.Item("DedAdic2")) + Val(rd.Item("DedAdic3")) + Val(rd.Item("Prestamo1")) + Val(rd.Item("Prestamo2"))
                    ' O.Ded gathers the additional, loan, fixed and plan deductions into one
                    ' column and into TAdici1.
                    valcal = valcal + Val(rd.Item("DedFija1")) + Val(rd.Item("DedFija2")) + Val(rd.Item("DedFija3"))
                    valcal = valcal + Val(rd.Item("DPlanCual1")) + Val(rd.Item("DPlanCual2")) + Val(rd.Item("DPlanNoCua"))
                    TAdici1 = TAdici1 + valcal
                    myRow.Item("O.Ded") = FormatNumber(valcal, 2)

                    'neto
                    valcal = Val(rd.Item("TotalNeto"))
                    ' Neto is taken as stored in TotalNeto, not computed from the pay and
                    ' deduction columns above.
                    myRow.Item("Neto") = FormatNumber(valcal, 2)
                    TNeto = TNeto + valcal

                    dataTable.Rows.Add(myRow)
                End While

                ' The grand-total row carries only the label and column totals; PIDN and the
                ' grouping columns stay empty.
                rowTOT = dataTable.NewRow
                rowTOT.Item("Código Empleado") = "Gran Total"
                rowTOT.Item("P.Trib") = FormatNumber(TPagNoTri, 2)
                rowTOT.Item("Sueldos") = FormatNumber(TPagos, 2)
                rowTOT.Item("Regular") = FormatNumber(valCal2, 2)
                rowTOT.Item("Extras") = FormatNumber(valCal3, 2)
                rowTOT.Item("Vac") = FormatNumber(valCal4, 2)
                rowTOT.Item("Enf") = FormatNumber(valCal5, 2)
                rowTOT.Item("Mat") = FormatNumber(valCal6, 2)
                rowTOT.Item("Bono") = FormatNumber(valCal7, 2)
                rowTOT.Item("Prop") = FormatNumber(valCal8, 2)
                rowTOT.Item("Otros") = FormatNumber(TDes, 2)
                rowTOT.Item("T.Pagos") = FormatNumber(TTPagos, 2)
                rowTOT.Item("S.Soc") = FormatNumber(TSegSocR, 2)
                rowTOT.Item("ITax") = FormatNumber(TIncTax, 2)
                rowTOT.Item("Sinot") = FormatNumber(TIncapR, 2)
                rowTOT.Item("SChof") = FormatNumber(TSChofR, 2)
                rowTOT.Item("O.Ded") = FormatNumber(TAdici1, 2)
                rowTOT.Item("Neto") = FormatNumber(TNeto, 2)
                dataTable.Rows.Add(rowTOT)

            Catch ex As System.Exception
                ' On any error while opening, querying or reading, the reader and connection are
                ' closed, a message is shown and the method returns before binding, so Panel2 is
                ' not brought forward.
                If rd IsNot Nothing Then rd.Close()
                MyConnection.Close()
                Dim strError As String = ex.Message & vbNewLine & "Get Nominas exist Nom"
                Call RenvoDor.Show(strError, MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End Try
            valCal1 = 0
            valCal2 = 0
            valCal3 = 0
            valCal4 = 0
            valCal5 = 0
            valCal6 = 0
            rd.Close()
            MyConnection.Close()
            ' Binding happens only after the reader is closed and the grand-total row is in place.
            UltraGrid1.DataSource = dataTable
            UltraGrid1.DataBind()
            Panel2.Visible = True
            Panel2.BringToFront()
            SetDefaultAfter()
        End If
    End Sub
    ''' <summary>
    ''' Runs for every row as it is initialized: it hides PIDN and colours rows whose code is
    ''' "Total" lavender and the "Gran Total" row gold; any exception is ignored.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        Try
            e.Row.Cells("PIDN").Column.Hidden = True
            If e.Row.Cells("Código Empleado").Value = "Total" Then
                e.Row.Appearance.BackColor = Color.Lavender
            End If
            If e.Row.Cells("Código Empleado").Value = "Gran Total" Then
                e.Row.Appearance.BackColor = Color.Gold
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Cancelling every sort keeps rows in load order, so the grand-total row always stays last.
    ''' </summary>
    Private Sub UltraGrid1_BeforeSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeSortChangeEventArgs) Handles UltraGrid1.BeforeSortChange
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Makes UltraGrid2 read-only with a visible header, no row selectors and alternating row
    ''' colours, then rebuilds dataTable2 as three string column pairs (A, B and C).
    ''' </summary>
    Private Sub SetDetailGrid()
        'set preferences for the UltraGrid Selected Employee (UltraGrid2)
        Dim Band As UltraGridBand = UltraGrid2.DisplayLayout.Bands(0)
        Dim Column As DataColumn
        With UltraGrid2.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End With
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        End With

        ' Columns are cleared first, then any rows, so repeated calls leave exactly the six
        ' columns added below.
        dataTable2.Columns.Clear()
        dataTable2.Rows.Clear()


        Column = New DataColumn()
        Column = New DataColumn("Descripción A", GetType(System.String))
        dataTable2.Columns.Add(Column)
        Column = New DataColumn("Datos A", GetType(System.String))
        dataTable2.Columns.Add(Column)

        Column = New DataColumn("Descripción B", GetType(System.String))
        dataTable2.Columns.Add(Column)
        Column = New DataColumn("Datos B", GetType(System.String))
        dataTable2.Columns.Add(Column)

        Column = New DataColumn("Descripción C", GetType(System.String))
        dataTable2.Columns.Add(Column)
        Column = New DataColumn("Datos C", GetType(System.String))
        dataTable2.Columns.Add(Column)

        Column = Nothing

        Panel3.Enabled = True
    End Sub
    Private Sub ClearGridMain()
        ' Selects every row in every band and deletes them with the prompt turned off, so the grid
        ' is emptied without asking the user.
        UltraGrid1.Selected.Rows.AddRange(CType(UltraGrid1.Rows.All, UltraGridRow()))
        UltraGrid1.DeleteSelectedRows(False)
    End Sub
    Private Sub ClearGridSelectActivo()
        ' Empties UltraGrid2 in the same way, then sets its header caption from valor and the date
        ' text returned by FechaInvertBackE for FechaEnUso.
        UltraGrid2.Selected.Rows.AddRange(CType(UltraGrid2.Rows.All, UltraGridRow()))
        UltraGrid2.DeleteSelectedRows(False)
        With UltraGrid2.DisplayLayout.Bands(0)
            valor10 = FechaInvertBackE(FechaEnUso)
            ' The caption places ten spaces between the employee part and the pay-run part, and is
            ' left-aligned.
            .Header.Caption = "Detalle de " & valor & Space(10) & "Nómina de: " & valor10
            .Header.Appearance.TextHAlign = HAlign.Left
        End With
        Panel3.Enabled = True
    End Sub
End Class
