Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector
Imports Newtonsoft.Json

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

#Region "Private Methods"

    '***************************************************************
    Private Sub ShowHeadingForTodos()
        '***************************************************************
        Dim c As DataColumn

        ' Shows and unlocks ug1 first, so the layout changes below are made on the visible grid
        ' before dataTable is rebuilt and bound to it.
        ug1.BringToFront()
        ug1.Visible = True
        ug1.Enabled = True
        With ug1.DisplayLayout.Bands(0)
            .HeaderVisible = True
            ' The caption starts as the grand-total text; each checked rbD option then overwrites
            ' it. If several were checked, the last test wins (rbD5 over rbD4, and so on).
            .Header.Caption = "TOTAL GENERAL : "
            If rbD2.Checked Then .Header.Caption = "TOTALES POR DEPARTAMENTOS : "
            If rbD3.Checked Then .Header.Caption = "TOTALES POR PROYECTO : "
            If rbD4.Checked Then .Header.Caption = "TOTALES POR CATEGORIA : "
            If rbD5.Checked Then .Header.Caption = "TOTALES POR ENTIDAD : "
            ' valor5 is appended to whichever caption was chosen and is also shown in lbPeriodo
            ' further down, so the band header and the label show the same period text.
            .Header.Caption = .Header.Caption + valor5   ' el primer mes
            .Header.Appearance.BackColor = Color.CornflowerBlue
            .Header.Appearance.ForeColor = Color.White
            ' Editing is turned off for the whole band, so grid cells only change when code writes
            ' to them.
            .Override.AllowUpdate = DefaultableBoolean.False
        End With
        With ug1.DisplayLayout
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Center
            .Override.ColumnSizingArea = ColumnSizingArea.EntireColumn
            .Override.AllowColSizing = AllowColSizing.Free
        End With
        ' dataTable is a shared field that is rebuilt from scratch on every call, so no columns or
        ' rows from an earlier period remain before the fixed layout is added again.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        c = New DataColumn
        ' Every column, the totals included, is typed String. Totals are stored as already
        ' formatted text from FormatNumber, not as numbers.
        c = New DataColumn("DESCRIPCION", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALA", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALB", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALC", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALD", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALE", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALF", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALG", GetType(System.String))
        dataTable.Columns.Add(c)
        c = New DataColumn("TOTALH", GetType(System.String))
        dataTable.Columns.Add(c)

        ' Each block below appends one row holding only its DESCRIPCION label. Row position is the
        ' row's identity: ShowContMensTodos and ShowContMensUnoSolo write rows 0 to 41 by index
        ' through ug1.Rows(n), so inserting or moving a row here shifts every value written there.
        ' (ShowAjusteMensual writes the 26 rows of ShowHeadingForAjusteNomina, not these.)
        c = Nothing
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Total Empleados"
        dataTable.Rows.Add(row)

        '1
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Total de Pagos"
        dataTable.Rows.Add(row)
        '2
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Seg Soc Regular"
        dataTable.Rows.Add(row)
        '3
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Seg Soc Agrícola"
        dataTable.Rows.Add(row)
        '4
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Medicare Regular"
        dataTable.Rows.Add(row)
        '5
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Medicare Agrícola"
        dataTable.Rows.Add(row)
        '6
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Med Adic Regular"
        dataTable.Rows.Add(row)
        '7
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Med Adic Agrícola"
        dataTable.Rows.Add(row)
        '8
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Desempleo Estatal"
        dataTable.Rows.Add(row)
        '9
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pagos Tributan Incapacidad"
        dataTable.Rows.Add(row)

        '10
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Social Retenido Regular"
        dataTable.Rows.Add(row)
        '11
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Social Retenido Agrícola"
        dataTable.Rows.Add(row)
        '12
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Medicare Retenido Regular"
        dataTable.Rows.Add(row)
        '13
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Medicare Retenido Agrícola"
        dataTable.Rows.Add(row)
        '14
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Medicare Ret Adicional Reg .09%"
        dataTable.Rows.Add(row)
        '15
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Medicare Ret Adicional Agr .09%"
        dataTable.Rows.Add(row)
        '16
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Soc/Medicare Retenido Regular"
        dataTable.Rows.Add(row)
        '17
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Soc/Medicare Retenido Agrícola"
        dataTable.Rows.Add(row)
        '18
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Soc/Medicare a Pagar Regular"
        dataTable.Rows.Add(row)
        '19
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Soc/Medicare a Pagar Agrícola"
        dataTable.Rows.Add(row)
        '20
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Income Tax Retenido"
        dataTable.Rows.Add(row)
        '21
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Incapacidad Retenida"
        dataTable.Rows.Add(row)
        '22
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Incapacidad a Pagar"
        dataTable.Rows.Add(row)
        '23
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Choferil Retenido"
        dataTable.Rows.Add(row)
        '24
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Seg Choferil a Pagar"
        dataTable.Rows.Add(row)
        '25
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Desempleo Federal FUTA"
        dataTable.Rows.Add(row)
        '26
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Deducción Adicional 1"
        dataTable.Rows.Add(row)
        '27
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Deducción Adicional 2"
        dataTable.Rows.Add(row)
        '28
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Deducción Adicional 3"
        dataTable.Rows.Add(row)
        '29
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Préstamo 1"
        dataTable.Rows.Add(row)
        '30
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Préstamo 2"
        dataTable.Rows.Add(row)
        '31
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Deducción Fija 1"
        dataTable.Rows.Add(row)
        '32
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Deducción Fija 2"
        dataTable.Rows.Add(row)
        '33
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Deducción Fija 3"
        dataTable.Rows.Add(row)
        '34
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Fondo del Retiro"
        dataTable.Rows.Add(row)
        '35
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Ded Planes Cualificado"
        dataTable.Rows.Add(row)
        '36
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Ded Plan No Cualificado"
        dataTable.Rows.Add(row)
        '37
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Ded Otras (detalle Click)"
        dataTable.Rows.Add(row)
        '38
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Total Neto Nóminas"
        dataTable.Rows.Add(row)
        '39
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pago No Tributable 1"
        dataTable.Rows.Add(row)
        '40
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Pago No Tributable 2"
        dataTable.Rows.Add(row)
        '41
        row = dataTable.NewRow()
        row("DESCRIPCION") = "Total Neto"
        dataTable.Rows.Add(row)

        ' Binding happens after all rows exist, so the grid builds its band from the finished
        ' table. The column captions can only be set after this bind, because Bands(0).Columns is
        ' filled by it.
        ug1.DataSource = dataTable
        ug1.DataBind()
        With ug1.DisplayLayout.Bands(0)
            ' Total column headers start blank. ShowContMensTodos fills one caption with valor6
            ' each time it writes that column's values.
            .Columns("TOTALA").Header.Caption = ""
            .Columns("TOTALB").Header.Caption = ""
            .Columns("TOTALC").Header.Caption = ""
            .Columns("TOTALD").Header.Caption = ""
            .Columns("TOTALE").Header.Caption = ""
            .Columns("TOTALF").Header.Caption = ""
            .Columns("TOTALG").Header.Caption = ""
            .Columns("TOTALH").Header.Caption = ""
        End With
        Panel1.Visible = False
        lbPeriodo.Text = valor5
        lbPeriodo.Visible = True
        ub05.Visible = True
        ub06.Visible = True
        ' ts is reset to 0 here. ShowContMensTodos uses it both as the cell index and to pick the
        ' header, so it must be set to at least 1 before that method runs; index 0 is the
        ' DESCRIPCION column.
        ts = 0
        ' FechaEnUso takes valor8, the date value in use for the rest of the screen's work.
        FechaEnUso = valor8

        ug1.Focus()
    End Sub

    '***************************************************************
    Private Sub ShowAjusteMensual()
        '***************************************************************
        '--------------------GRID 1 ---------------------------------------------------------------

        With ug1.DisplayLayout.Bands(0)
            ' Only the caption of column ts changes: ts = 1 names TOTALA, ts = 2 names TOTALB, and
            ' so on. With ts = 0 no header is touched.
            If ts = 1 Then .Columns("TOTALA").Header.Caption = valor15 'texto con 2 meses
            If ts = 2 Then .Columns("TOTALB").Header.Caption = valor15
            If ts = 3 Then .Columns("TOTALC").Header.Caption = valor15
            If ts = 4 Then .Columns("TOTALD").Header.Caption = valor15
            If ts = 5 Then .Columns("TOTALE").Header.Caption = valor15
            If ts = 6 Then .Columns("TOTALF").Header.Caption = valor15
            If ts = 7 Then .Columns("TOTALG").Header.Caption = valor15
            If ts = 8 Then .Columns("TOTALH").Header.Caption = valor15
            If ts = 9 Then .Columns("TOTALI").Header.Caption = valor15
            If ts = 10 Then .Columns("TOTALJ").Header.Caption = valor15
            If ts = 11 Then .Columns("TOTALK").Header.Caption = valor15
            If ts = 12 Then .Columns("TOTALL").Header.Caption = valor15
            If ts = 13 Then .Columns("TOTALM").Header.Caption = valor15
        End With

        ' Every value is written into Cells(ts), the column at index ts. Since index 0 is
        ' DESCRIPCION, ts = 1 fills TOTALA. Each value goes through FormatNumber with two decimals
        ' and a forced leading zero, so 0.5 shows as "0.50".
        With ug1

            '1
            .Rows(0).Cells(ts).Value = FormatNumber(TPagos, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' valcal is a scratch variable that is reused for several sums below. This first sum
            ' adds the regular and agricultural Social Security and Medicare amounts and is copied
            ' to valCal5, because valcal is overwritten before the net-pay formula needs it.
            valcal = TSegSocR + TMedicaR + TSegSocA + TMedicaA
            valCal5 = valcal
            .Rows(1).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(2).Cells(ts).Value = FormatNumber(TIncTax, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(3).Cells(ts).Value = FormatNumber(TIncapR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(4).Cells(ts).Value = FormatNumber(TSChofR, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

            '2
            .Rows(5).Cells(ts).Value = FormatNumber(TAdici1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(6).Cells(ts).Value = FormatNumber(TAdici2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(7).Cells(ts).Value = FormatNumber(TAdici3, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(8).Cells(ts).Value = FormatNumber(TAdici4, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(9).Cells(ts).Value = FormatNumber(TAdici5, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' The subtotal written to row 10 adds only TAdici1 to TAdici3. TAdici4 and TAdici5
            ' each get their own row but are left out of this sum.
            valcal = TAdici1 + TAdici2 + TAdici3
            .Rows(10).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

            '3
            .Rows(11).Cells(ts).Value = FormatNumber(TDedFi1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(12).Cells(ts).Value = FormatNumber(TDedFi2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(13).Cells(ts).Value = FormatNumber(TDedFi3, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            valcal = TDedFi1 + TDedFi2 + TDedFi3
            .Rows(14).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

            '4
            .Rows(15).Cells(ts).Value = FormatNumber(TFonReT, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(16).Cells(ts).Value = FormatNumber(TDPlaC1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(17).Cells(ts).Value = FormatNumber(TDPlaC2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            valcal = TDPlaC1 + TDPlaC2
            .Rows(18).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(19).Cells(ts).Value = FormatNumber(TPlNoCT, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' This last valcal, the sum of TAhoDupT, TCubSalT and TDonatiT, is the one the net-pay
            ' line below subtracts. That formula must run before valcal is reassigned.
            valcal = TAhoDupT + TCubSalT + TDonatiT
            .Rows(20).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

            '5
            TNetoNom = TPagos - (valCal5 + TIncTax + TIncapR + TSChofR + TAdici1 + TAdici2 + TAdici3 + TAdici4 + TAdici5 + TDedFi1 + TDedFi2 + TDedFi3 + TFonReT + TDPlaC1 + TDPlaC2 + TPlNoCT + valcal)
            .Rows(21).Cells(ts).Value = FormatNumber(TNetoNom, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

            '6
            .Rows(22).Cells(ts).Value = FormatNumber(TPagNoT1, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            .Rows(23).Cells(ts).Value = FormatNumber(TPagNoT2, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            ' valcal now holds the two non-taxable payments and is added back, not subtracted, to
            ' reach the final net.
            valcal = TPagNoT1 + TPagNoT2
            .Rows(24).Cells(ts).Value = FormatNumber(valcal, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

            '7
            TNeto = TNetoNom + valcal
            .Rows(25).Cells(ts).Value = FormatNumber(TNeto, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

        End With
    End Sub
#End Region

    '****************************************************
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        '****************************************************

        If FlagStart Then Exit Sub

        ' While FlagStart is set the handler returns at once, so AnoInUse and AnoDefault keep
        ' their values. Otherwise the selected year becomes both the year in use and the default.
        ' AnoInUse later prefixes the date bounds in ShowNominasParaBiSemanal.
        AnoInUse = ComboBox1.SelectedItem
        AnoDefault = AnoInUse
    End Sub

    '*******************************************
    Private Sub ClearBiSemanalBoxes()
        '*******************************************
        tbNumber1.Text = "0.00"
        ' All five boxes go back to "0.00" before a new list of payroll dates is loaded, so
        ' figures from an earlier selection are not left on screen.
        tbNumber2.Text = "0.00"
        tbNumber3.Text = "0.00"
        tbNumber4.Text = "0.00"
        tbNumber5.Text = "0.00"
    End Sub

    '*******************************************
    Private Sub ShowNominasParaBiSemanal()
        '*******************************************

        'EscojaMeses
        'NoExisteData
        'ComienzoMenor

        ClearBiSemanalBoxes()

        ' The array is used only for the LINQ Any test. If no start-month button is checked, the
        ' EscojaMeses message is shown and nothing is queried.
        Dim rb() As RadioButton = New RadioButton() {rbC1, rbC2, rbC3, rbC4, rbC5, rbC6, rbC7, rbC8, rbC9, rbC10, rbC11, rbC12}
        If rb.Any(Function(r) r.Checked) = False Then
            MsgId = "EscojaMeses"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Comen becomes the month number of the checked rbC button; if more than one were checked,
        ' the highest one tested last wins. It stays 0 only if none is checked.
        Comen = 0
        If rbC1.Checked Then Comen = 1
        If rbC2.Checked Then Comen = 2
        If rbC3.Checked Then Comen = 3
        If rbC4.Checked Then Comen = 4
        If rbC5.Checked Then Comen = 5
        If rbC6.Checked Then Comen = 6
        If rbC7.Checked Then Comen = 7
        If rbC8.Checked Then Comen = 8
        If rbC9.Checked Then Comen = 9
        If rbC10.Checked Then Comen = 10
        If rbC11.Checked Then Comen = 11
        If rbC12.Checked Then Comen = 12
        If Comen = 0 Then
            MsgId = "NoExisteData"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Termi is chosen the same way from the rbT buttons. With no end month checked it stays 0,
        ' and the NoExisteData message ends the call.
        Termi = 0
        If rbT1.Checked Then Termi = 1
        If rbT2.Checked Then Termi = 2
        If rbT3.Checked Then Termi = 3
        If rbT4.Checked Then Termi = 4
        If rbT5.Checked Then Termi = 5
        If rbT6.Checked Then Termi = 6
        If rbT7.Checked Then Termi = 7
        If rbT8.Checked Then Termi = 8
        If rbT9.Checked Then Termi = 9
        If rbT10.Checked Then Termi = 10
        If rbT11.Checked Then Termi = 11
        If rbT12.Checked Then Termi = 12
        If Termi = 0 Then
            MsgId = "NoExisteData"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' A range whose end month comes before its start month is rejected, so the bounds built
        ' below always run forward.
        If Termi < Comen Then
            MsgId = "ComienzoMenor"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        valor = AnoInUse
        ' Str puts a leading space before positive numbers, which Trim removes, and "0" pads the
        ' result to two digits. For month 3 this gives "03". For month 11 it gives "011", which is
        ' three characters long, so Mid keeps "11".
        valor3 = "0" + Trim(Str(Comen))
        If Len(valor3) = 3 Then valor3 = Mid(valor3, 2, 2)
        ' The lower bound is year, month and "01". The upper bound ends in "32", a day higher than
        ' any real one, so every date in the end month falls at or below it. Both values are
        ' eight-character strings passed as query parameters.
        valor1 = AnoInUse + valor3 + "01"
        valor3 = "0" + Trim(Str(Termi))
        If Len(valor3) = 3 Then valor3 = Mid(valor3, 2, 2)
        valor2 = AnoInUse + valor3 + "32"

        ListBox5.Items.Clear()
        ' DISTINCT returns each payroll date once even when many payroll rows share it, and ORDER
        ' BY lists the dates in ascending order.
        sql = "SELECT DISTINCT FechaNm FROM Nominas WHERE FechaNm>=@desde AND FechaNm<=@hasta ORDER BY FechaNm"
        Dim cn As MySqlConnection = New MySqlConnection(GetMariaDBConnString())
        Dim cm As MySqlCommand = cn.CreateCommand
        cm.CommandText = sql
        cm.Parameters.AddWithValue("@desde", valor1)
        cm.Parameters.AddWithValue("@hasta", valor2)
        Try
            cn.Open()
            rd = cm.ExecuteReader
            While rd.Read
                ' Each stored FechaNm value goes through AimFunctions.FechaInvertBackE before it
                ' is added to ListBox5, so the list shows the converted form, not the raw column
                ' value.
                f = AimFunctions.FechaInvertBackE(rd("FechaNM"))
                ListBox5.Items.Add(f)
            End While
            rd.Close()
            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            ' On an error, the reader and connection are closed only if still open, and the
            ' connection is always disposed. The message is then shown, answer is set to 255, and
            ' the method returns before the buttons and Panel3 below are changed.
            If rd IsNot Nothing AndAlso rd.IsClosed = False Then
                rd.Close()
            End If
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            cn.Dispose()
            Dim s As String = ex.Message
            RenvoDor.Show(s, vbOKOnly, "Atención")
            answer = 255
            Exit Sub
        End Try

        ' Only after a successful read are ub03, ub07 and ub12 disabled and Panel3 shown in front
        ' with the freshly filled date list.
        ub03.Enabled = False
        ub07.Enabled = False
        ub12.Enabled = False
        Panel3.Visible = True
        Panel3.BringToFront()

    End Sub

End Class
