Imports System.Security.Cryptography
Imports System.Data
Imports ZenvaNor.xlsTableColumn
Imports xlsTable.xlsTableColumn.XLSX
Imports System.Management
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.OleDb
Imports TB_Imports
Imports GrpModels
Imports Newtonsoft.Json
Imports RestSharp
Imports MySqlConnector
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports System.Data.SqlClient
Imports System.Text.Json


Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

#Region "Select activo"

    ''' <summary>
    ''' Handles a right-button press on UltraGrid1 by opening the detail of the payroll line under
    ''' the pointer. It finds the row under the pointer and makes it the only selected and active
    ''' row. It then reads the record code from cell 0 and an ID from a column chosen by ComboBox1
    ''' and the radio buttons. Summary rows go to ReportSelection. Any other row is looked up in
    ''' Nominas by code, FechaEnUso and that ID, and the single record is unpacked into label/value
    ''' pairs in dataTable2, which is bound to UltraGrid2 on Panel3 while the main controls are
    ''' disabled. Form-level fields (valor, valor2, i2, valcal, valCal8, rd, f, FlagStart, Flaga)
    ''' carry the state between these steps.
    ''' </summary>
    Private Sub SelectActivo(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseDown
        ' Left and middle clicks return at once, so ordinary selection in the grid is not changed.
        If e.Button <> System.Windows.Forms.MouseButtons.Right Then
            Return
        End If


        ' Hit-tests the grid layout at the mouse position, which is already in the grid's client
        ' coordinates, to get the UI element under the pointer.
        Dim uiElement As Infragistics.Win.UIElement = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))

        ' GetContext walks up from the element to the row that owns it. Clicks on headers,
        ' scrollbars or empty space yield Nothing.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = TryCast(uiElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)

        ' With no row under the pointer, the method ends before the selection, cursor or flags are
        ' touched.
        If row Is Nothing Then
            Return
        End If

        ' Clearing first leaves only the clicked row in Selected.Rows, which is the collection the
        ' loop below reads.
        UltraGrid1.Selected.Rows.Clear()
        UltraGrid1.ActiveRow = row
        row.Selected = True

        Me.Cursor = Cursors.WaitCursor

        ' FlagStart stays True while the detail loads and is reset at the end. The Exit Sub paths
        ' below, except a failed record read, return before that reset.
        FlagStart = True

        With UltraGrid1.Selected
            If .Rows.Count > 0 Then
                Dim row1 As Infragistics.Win.UltraWinGrid.UltraGridRow
                ' Exit For at the end of the body limits this to the first selected row. After the
                ' reset above, that is the clicked row.
                For Each row1 In .Rows
                    ' The index is used to read the cells again through UltraGrid1.Rows, so it is
                    ' taken against that top-level collection.
                    i2 = row1.Index
                    Try
                        ' Cell 0 supplies CodigoNM for the query. It also holds the "Total" or
                        ' "Gran Total" text that marks summary rows.
                        valor = UltraGrid1.Rows(i2).Cells(0).Value
                        ' The ID column depends on the ComboBox1 index. rb1 to rb5 read one column
                        ' and rb6 reads the column just before it: index 0 uses 15/14, 1 uses
                        ' 18/17, 2 uses 13/12, 3 uses 10/9 and 4 uses 20/19. For example, index 3
                        ' with rb6 checked reads cell 9. If no branch matches, valor2 keeps
                        ' whatever value it held before.
                        If ComboBox1.SelectedIndex = 0 Then
                            If (rb1.Checked = True) Or (rb2.Checked = True) Or (rb3.Checked = True) Or (rb4.Checked = True) Or (rb5.Checked = True) Then
                                valor2 = UltraGrid1.Rows(i2).Cells(15).Value
                            End If
                            If rb6.Checked = True Then
                                valor2 = UltraGrid1.Rows(i2).Cells(14).Value
                            End If
                        End If
                        ' Same rule for index 1: cell 18, or cell 17 when rb6 is checked.
                        If ComboBox1.SelectedIndex = 1 Then
                            If (rb1.Checked = True) Or (rb2.Checked = True) Or (rb3.Checked = True) Or (rb4.Checked = True) Or (rb5.Checked = True) Then
                                valor2 = UltraGrid1.Rows(i2).Cells(18).Value
                            End If
                            If rb6.Checked = True Then
                                valor2 = UltraGrid1.Rows(i2).Cells(17).Value
                            End If
                        End If
                        ' Index 2 uses cell 13, or cell 12 with rb6.
                        If ComboBox1.SelectedIndex = 2 Then
                            If (rb1.Checked = True) Or (rb2.Checked = True) Or (rb3.Checked = True) Or (rb4.Checked = True) Or (rb5.Checked = True) Then
                                valor2 = UltraGrid1.Rows(i2).Cells(13).Value
                            End If
                            If rb6.Checked = True Then
                                valor2 = UltraGrid1.Rows(i2).Cells(12).Value
                            End If
                        End If
                        ' Index 3 uses cell 10, or cell 9 with rb6.
                        If ComboBox1.SelectedIndex = 3 Then
                            If (rb1.Checked = True) Or (rb2.Checked = True) Or (rb3.Checked = True) Or (rb4.Checked = True) Or (rb5.Checked = True) Then
                                valor2 = UltraGrid1.Rows(i2).Cells(10).Value
                            End If
                            If rb6.Checked = True Then
                                valor2 = UltraGrid1.Rows(i2).Cells(9).Value
                            End If
                        End If
                        ' Index 4 uses cell 20, or cell 19 with rb6.
                        If ComboBox1.SelectedIndex = 4 Then
                            If (rb1.Checked = True) Or (rb2.Checked = True) Or (rb3.Checked = True) Or (rb4.Checked = True) Or (rb5.Checked = True) Then
                                valor2 = UltraGrid1.Rows(i2).Cells(20).Value
                            End If
                            If rb6.Checked = True Then
                                valor2 = UltraGrid1.Rows(i2).Cells(19).Value
                            End If
                        End If
                    Catch ex As Exception
                        ' A cell index beyond the row's cell count throws and lands here. The
                        ' cursor is restored and focus returns to the grid with no detail shown.
                        Me.Cursor = Cursors.Default
                        UltraGrid1.Focus()
                        Exit Sub
                    End Try
                    Exit For
                Next
                ' valor is compared as text. A blank, "Total" or "Gran Total" row has no single
                ' pay record behind it, so it opens the report instead of the detail panel.
                If valor = "" Or valor = "Gran Total" Or valor = "Total" Then
                    ReportSelection()
                    Exit Sub
                Else
                    ' Label5 shows SysDatos.sNombrePat on the detail panel.
                    Label5.Text = SysDatos.sNombrePat

                    ' Runs before any NewRow or Add below. dataTable2 must already have the
                    ' columns "Descripción A/B/C" and "Datos A/B/C", because assigning to a
                    ' missing column throws.
                    ClearGridSelectActivo()
                    ' valCal8 sums the simple, double and half-time totals into Total Salarios. It
                    ' is reset here so a previous click's sum does not carry over.
                    valCal8 = 0
                    Flaga = True
                    Dim Consulta As String


                    Dim conn As New MySqlConnection(ConnString)
                    Dim comm As MySqlCommand = conn.CreateCommand
                    ' Code, pay date and ID together pick the record, and all three are bound as
                    ' parameters rather than joined into the SQL text.
                    Consulta = "SELECT * From Nominas WHERE CodigoNM=@CodigoNM AND FechaNM=@FechaNM AND pID=@pID"

                    comm.CommandText = Consulta
                    comm.Parameters.AddWithValue("@CodigoNM", valor)
                    ' FechaEnUso is the pay date the form is working on. A mismatch with the date
                    ' stored on the record returns no row.
                    comm.Parameters.AddWithValue("@FechaNM", FechaEnUso)
                    comm.Parameters.AddWithValue("@pID", valor2)
                    Try
                        conn.Open()
                        ' rd is a form-level reader. Its fields are read by column name throughout the
                        ' block below.
                        rd = comm.ExecuteReader()
                        ' Only the first matching record is read.
                        rd.Read()

                        ' Each DataRow carries up to three label/value pairs. A holds hours and
                        ' employee data, B holds amounts and totals, and C holds rate types and
                        ' comments. Any pair left unassigned stays DBNull and shows empty.
                        Dim fila11 As DataRow = dataTable2.NewRow

                        fila11("Descripción A") = "Horas Sencillas A"
                        ' FormatNumber with 2 turns each value into text with two decimals and
                        ' digit grouping, so the Datos columns hold strings rather than numbers.
                        fila11("Datos A") = FormatNumber(rd("HrsSencillas0"), 2)
                        fila11("Descripción B") = "Total Sencillo A"
                        fila11("Datos B") = FormatNumber(rd("TotalSencillo0"), 2)
                        fila11("Descripción C") = "Tipo Hora Sencillo A"
                        fila11("Datos C") = FormatNumber(rd("TipoHra1"), 2)
                        dataTable2.Rows.Add(fila11)

                        Dim fila12 As DataRow = dataTable2.NewRow

                        fila12("Descripción A") = "Horas Sencillas B"
                        fila12("Datos A") = FormatNumber(rd("HrsSencillas1"), 2)
                        fila12("Descripción B") = "Total Sencillo B"
                        fila12("Datos B") = FormatNumber(rd("TotalSencillo1"), 2)
                        fila12("Descripción C") = "Tipo Hora Sencillo B"
                        fila12("Datos C") = FormatNumber(rd("TipoHra1a"), 2)
                        dataTable2.Rows.Add(fila12)

                        ' Val converts both totals to Double before adding. For example, 200.00 +
                        ' 50.50 gives 250.5, shown as "250.50" and added to valCal8.
                        valcal = Val(rd("TotalSencillo0")) + Val(rd("TotalSencillo1"))
                        valCal8 = valCal8 + valcal

                        Dim fila13 As DataRow = dataTable2.NewRow

                        ' Subtotal rows set A and C to empty strings so that only the B pair
                        ' shows.
                        fila13("Descripción A") = ""
                        fila13("Datos A") = ""
                        fila13("Descripción B") = "Total Sencillo"
                        fila13("Datos B") = FormatNumber(valcal, 2)
                        fila13("Descripción C") = ""
                        fila13("Datos C") = ""
                        dataTable2.Rows.Add(fila13)

                        Dim fila14 As DataRow = dataTable2.NewRow

                        fila14("Descripción A") = "Horas Dobles A"
                        fila14("Datos A") = FormatNumber(rd("HrsDobles0"), 2)
                        fila14("Descripción B") = "Total Dobles A"
                        fila14("Datos B") = FormatNumber(rd("TotalDoble0"), 2)
                        fila14("Descripción C") = "Tipo Hora Dobles A"
                        fila14("Datos C") = FormatNumber(rd("TipoHra2"), 2)
                        dataTable2.Rows.Add(fila14)

                        Dim fila15 As DataRow = dataTable2.NewRow

                        fila15("Descripción A") = "Horas Dobles B"
                        fila15("Datos A") = FormatNumber(rd("HrsDobles1"), 2)
                        fila15("Descripción B") = "Total Dobles B"
                        fila15("Datos B") = FormatNumber(rd("TotalDoble1"), 2)
                        fila15("Descripción C") = "Tipo Hora Dobles B"
                        fila15("Datos C") = FormatNumber(rd("TipoHra2a"), 2)
                        dataTable2.Rows.Add(fila15)

                        ' Double-time subtotal, built the same way and added to valCal8.
                        valcal = Val(rd("TotalDoble0")) + Val(rd("TotalDoble1"))
                        valCal8 = valCal8 + valcal

                        Dim fila16 As DataRow = dataTable2.NewRow
                        fila16("Descripción A") = ""
                        fila16("Datos A") = ""
                        fila16("Descripción B") = "Total Dobles"
                        fila16("Datos B") = FormatNumber(valcal, 2)
                        fila16("Descripción C") = ""
                        fila16("Datos C") = ""
                        dataTable2.Rows.Add(fila16)

                        Dim fila17 As DataRow = dataTable2.NewRow

                        fila17("Descripción A") = "Horas Tiempo ½ A"
                        fila17("Datos A") = FormatNumber(rd("HrsTMedio0"), 2)
                        fila17("Descripción B") = "Total Tiempo ½ A"
                        fila17("Datos B") = FormatNumber(rd("TotalMedio0"), 2)
                        fila17("Descripción C") = "Tipo Hora Tiempo ½ A"
                        fila17("Datos C") = FormatNumber(rd("TipoHra3"), 2)
                        dataTable2.Rows.Add(fila17)

                        Dim fila18 As DataRow = dataTable2.NewRow

                        fila18("Descripción A") = "Horas Tiempo ½ B"
                        fila18("Datos A") = FormatNumber(rd("HrsTMedio1"), 2)
                        fila18("Descripción B") = "Total Tiempo ½ B"
                        fila18("Datos B") = FormatNumber(rd("TotalMedio1"), 2)
                        fila18("Descripción C") = "Tipo Hora Tiempo ½ B"
                        fila18("Datos C") = FormatNumber(rd("TipoHra3a"), 2)
                        dataTable2.Rows.Add(fila18)

                        ' Half-time subtotal, the last of the three parts of valCal8.
                        valcal = Val(rd("TotalMedio0")) + Val(rd("TotalMedio1"))
                        valCal8 = valCal8 + valcal

                        Dim fila19 As DataRow = dataTable2.NewRow
                        ' This row leaves the A pair unset, so it shows empty like the blank A
                        ' cells above.
                        fila19("Descripción B") = "Total Tiempo ½"
                        fila19("Datos B") = FormatNumber(valcal, 2)
                        fila19("Descripción C") = ""
                        fila19("Datos C") = ""
                        dataTable2.Rows.Add(fila19)

                        Dim fila20 As DataRow = dataTable2.NewRow
                        fila20("Descripción B") = "Total Salarios"
                        ' Example: 250.50 simple + 120.00 double + 30.00 half time gives 400.5,
                        ' shown as "400.50".
                        fila20("Datos B") = FormatNumber((valCal8), 2)
                        fila20("Descripción C") = ""
                        fila20("Datos C") = ""
                        dataTable2.Rows.Add(fila20)

                        Dim fila21 As DataRow = dataTable2.NewRow

                        fila21("Descripción A") = "Departamento"
                        ' Department and comment values are copied without formatting.
                        fila21("Datos A") = rd("DepartamentoNM")
                        fila21("Descripción B") = "Vacaciones"
                        fila21("Datos B") = FormatNumber(rd("Vacaciones"), 2)
                        fila21("Descripción C") = "Comentario"
                        fila21("Datos C") = rd("ComVacacio")
                        dataTable2.Rows.Add(fila21)

                        Dim fila22 As DataRow = dataTable2.NewRow

                        fila22("Descripción A") = "Proyecto"
                        ' The stored value "&SNP" is shown as blank. f is a form-level field
                        ' reused for each of these markers and for the print date.
                        If rd("ProyectoNm") = "&SNP" Then
                            f = ""
                        Else
                            f = rd("ProyectoNm")
                        End If
                        fila22("Datos A") = f
                        fila22("Descripción B") = "Enfermedad"
                        fila22("Datos B") = FormatNumber(rd("Enfermedad"), 2)
                        fila22("Descripción C") = "Comentario"
                        fila22("Datos C") = rd("ComEnferme")
                        dataTable2.Rows.Add(fila22)

                        Dim fila23 As DataRow = dataTable2.NewRow

                        fila23("Descripción A") = "Categoría"
                        ' "&SNC" in CategoriaNm is shown as blank, in the same way.
                        If rd("CategoriaNm") = "&SNC" Then
                            f = ""
                        Else
                            f = rd("CategoriaNm")
                        End If
                        fila23("Datos A") = f
                        fila23("Descripción B") = "Maternidad"
                        fila23("Datos B") = FormatNumber(rd("Maternidad"), 2)
                        fila23("Descripción C") = "Comentario"
                        fila23("Datos C") = rd("ComMaterni")
                        dataTable2.Rows.Add(fila23)

                        Dim fila24 As DataRow = dataTable2.NewRow

                        fila24("Descripción A") = "Entidad"
                        ' "&SNE" in EntidadNm is shown as blank.
                        If rd("EntidadNm") = "&SNE" Then
                            f = ""
                        Else
                            f = rd("EntidadNm")
                        End If
                        fila24("Datos A") = f
                        fila24("Descripción B") = "Bono Navidad"
                        fila24("Datos B") = FormatNumber(rd("BonoNavidad"), 2)
                        fila24("Descripción C") = "Comentario"
                        fila24("Datos C") = rd("ComBonoNav")
                        dataTable2.Rows.Add(fila24)

                        Dim fila200 As DataRow = dataTable2.NewRow

                        ' This row fills only the A pair. B and C stay empty.
                        fila200("Descripción A") = "Sueldo Semanal"
                        fila200("Datos A") = FormatNumber(rd("SueldosSem"), 2)
                        dataTable2.Rows.Add(fila200)

                        Dim fila201 As DataRow = dataTable2.NewRow

                        fila201("Descripción A") = "Sueldo Bi-Semanal"
                        fila201("Datos A") = FormatNumber(rd("SueldoBSem"), 2)
                        fila201("Descripción B") = "Pago Tributable 1"
                        fila201("Datos B") = FormatNumber(rd("PagoTrib1"), 2)
                        fila201("Descripción C") = "Comentario"
                        fila201("Datos C") = rd("ComPagoTri1")
                        dataTable2.Rows.Add(fila201)

                        Dim fila202 As DataRow = dataTable2.NewRow

                        fila202("Descripción A") = "Sueldo Quincenal"
                        fila202("Datos A") = FormatNumber(rd("SueldoQui"), 2)
                        fila202("Descripción B") = "Pago Tributable 2"
                        fila202("Datos B") = FormatNumber(rd("PagoTrib2"), 2)
                        fila202("Descripción C") = "Comentario"
                        fila202("Datos C") = rd("ComPagoTri2")
                        dataTable2.Rows.Add(fila202)


                        Dim fila203 As DataRow = dataTable2.NewRow

                        fila203("Descripción A") = "Sueldo Mensual"
                        fila203("Datos A") = FormatNumber(rd("SueldoMen"), 2)
                        fila203("Descripción B") = "Pago Tributable 3"
                        fila203("Datos B") = FormatNumber(rd("PagoTrib3"), 2)
                        fila203("Descripción C") = "Comentario"
                        fila203("Datos C") = rd("ComPagoTri3")
                        dataTable2.Rows.Add(fila203)


                        Dim fila204 As DataRow = dataTable2.NewRow

                        ' Only the B pair is filled here.
                        fila204("Descripción B") = "Propinas"
                        fila204("Datos B") = FormatNumber(rd("Propinas"), 2)
                        dataTable2.Rows.Add(fila204)

                        Dim fila205 As DataRow = dataTable2.NewRow

                        fila205("Descripción A") = "Número Cheque"
                        fila205("Datos A") = rd("NumeroCheque")
                        fila205("Descripción B") = "Comisiones"
                        fila205("Datos B") = FormatNumber(rd("Comisiones"), 2)
                        fila205("Descripción C") = "Comentario"
                        fila205("Datos C") = rd("ComComisio")
                        dataTable2.Rows.Add(fila205)

                        Dim fila26 As DataRow = dataTable2.NewRow

                        ' FechaImp can be DBNull when the record has no print date, which shows as
                        ' blank. Otherwise the value goes through FechaInvertBackE before display.
                        If Not IsDBNull(rd("FechaImp")) Then
                            f = rd("FechaImp")
                            f = FechaInvertBackE(f)
                        Else
                            f = ""
                        End If

                        fila26("Descripción A") = "Fecha Impresión"
                        fila26("Datos A") = f
                        fila26("Descripción B") = "Concesiones"
                        fila26("Datos B") = FormatNumber(rd("Concesiones"), 2)

                        dataTable2.Rows.Add(fila26)

                        Dim fila28 As DataRow = dataTable2.NewRow

                        fila28("Descripción B") = "Total Pagos"
                        ' Total Pagos comes straight from the record, not from the sums computed
                        ' above.
                        fila28("Datos B") = FormatNumber(rd("TotalPagos"), 2)
                        dataTable2.Rows.Add(fila28)

                        ' The Social Security line combines DedSegSoc and DedMedicare. valcal
                        ' keeps this sum for Total Retenciones below.
                        valcal = Val(rd("DedSegSoc")) + Val(rd("DedMedicare"))
                        Dim fila29 As DataRow = dataTable2.NewRow

                        fila29("Descripción B") = "Retención Seg Social"
                        fila29("Datos B") = FormatNumber(valcal, 2)

                        dataTable2.Rows.Add(fila29)

                        Dim fila31 As DataRow = dataTable2.NewRow

                        fila31("Descripción B") = "Retención Inc Tax"
                        fila31("Datos B") = FormatNumber(rd("DedIncTax"), 2)
                        dataTable2.Rows.Add(fila31)

                        Dim fila32 As DataRow = dataTable2.NewRow

                        fila32("Descripción B") = "Retención Incapacidad"
                        fila32("Datos B") = FormatNumber(rd("DedIncapac"), 2)
                        dataTable2.Rows.Add(fila32)

                        Dim fila33 As DataRow = dataTable2.NewRow

                        fila33("Descripción B") = "Retención Seg Choferil"
                        fila33("Datos B") = FormatNumber(rd("DedSegChof"), 2)

                        dataTable2.Rows.Add(fila33)

                        ' Builds on the Social Security plus Medicare sum still in valcal, so no
                        ' assignment to valcal may be added between these points. Example: 76.50 +
                        ' 40.00 income tax + 3.00 disability + 1.00 chauffeur gives 120.50.
                        valcal = valcal + Val(rd("DedIncTax")) + Val(rd("DedIncapac")) + Val(rd("DedSegChof"))
                        Dim fila34 As DataRow = dataTable2.NewRow

                        fila34("Descripción B") = "Total Retenciones"
                        fila34("Datos B") = FormatNumber(valcal, 2)
                        dataTable2.Rows.Add(fila34)


                        Dim fila38 As DataRow = dataTable2.NewRow

                        ' The additional deductions, loans and fixed deductions that follow each
                        ' pair an amount with its own comment column from the record.
                        fila38("Descripción B") = "Ded Adicional 1"
                        fila38("Datos B") = FormatNumber(rd("DedAdic1"), 2)
                        fila38("Descripción C") = "Comentario"
                        fila38("Datos C") = rd("ComDedAdic1")
                        dataTable2.Rows.Add(fila38)

                        Dim fila39 As DataRow = dataTable2.NewRow

                        fila39("Descripción B") = "Ded Adicional 2"
                        fila39("Datos B") = FormatNumber(rd("DedAdic2"), 2)
                        fila39("Descripción C") = "Comentario"
                        fila39("Datos C") = rd("ComDedAdic2")
                        dataTable2.Rows.Add(fila39)

                        Dim fila40 As DataRow = dataTable2.NewRow

                        fila40("Descripción B") = "Ded Adicional 3"
                        fila40("Datos B") = FormatNumber(rd("DedAdic3"), 2)
                        fila40("Descripción C") = "Comentario"
                        fila40("Datos C") = rd("ComDedAdic3")
                        dataTable2.Rows.Add(fila40)

                        Dim fila43 As DataRow = dataTable2.NewRow

                        fila43("Descripción B") = "Prést 1"
                        fila43("Datos B") = FormatNumber(rd("Prestamo1"), 2)
                        fila43("Descripción C") = "Comentario"
                        fila43("Datos C") = rd("ComPrestamo1")
                        dataTable2.Rows.Add(fila43)

                        Dim fila44 As DataRow = dataTable2.NewRow
                        fila44("Descripción B") = "Prést 2"
                        fila44("Datos B") = FormatNumber(rd("Prestamo2"), 2)
                        fila44("Descripción C") = "Comentario"
                        fila44("Datos C") = rd("ComPrestamo2")
                        dataTable2.Rows.Add(fila44)

                        Dim fila45 As DataRow = dataTable2.NewRow
                        fila45("Descripción B") = "Deducción Fija 1"
                        fila45("Datos B") = FormatNumber(rd("DedFija1"), 2)
                        fila45("Descripción C") = "Comentario"
                        fila45("Datos C") = rd("ComDedFija1")
                        dataTable2.Rows.Add(fila45)

                        Dim fila46 As DataRow = dataTable2.NewRow
                        fila46("Descripción B") = "Deducción Fija 2"
                        fila46("Datos B") = FormatNumber(rd("DedFija2"), 2)
                        fila46("Descripción C") = "Comentario"
                        fila46("Datos C") = rd("ComDedFija2")
                        dataTable2.Rows.Add(fila46)

                        Dim fila47 As DataRow = dataTable2.NewRow
                        fila47("Descripción B") = "Deducción Fija 3"
                        fila47("Datos B") = FormatNumber(rd("DedFija3"), 2)
                        fila47("Descripción C") = "Comentario"
                        fila47("Datos C") = rd("ComDedFija3")
                        dataTable2.Rows.Add(fila47)

                        Dim fila47a As DataRow = dataTable2.NewRow
                        fila47a("Descripción B") = "Fondo Retiro"
                        fila47a("Datos B") = FormatNumber(rd("FondoRetiro"), 2)
                        fila47a("Descripción C") = "Comentario"
                        fila47a("Datos C") = rd("ComFondoRet")
                        dataTable2.Rows.Add(fila47a)

                        ' The qualified-plan row adds DPlanCual1 and DPlanCual2. Its comment is
                        ' taken from ComPlanCua1.
                        valcal = Val(rd("DPlanCual1")) + Val(rd("DPlanCual2"))
                        Dim fila48 As DataRow = dataTable2.NewRow
                        fila48("Descripción B") = "Ded Plan Cualificados"
                        fila48("Datos B") = FormatNumber(valcal, 2)
                        fila48("Descripción C") = "Comentario"
                        fila48("Datos C") = rd("ComPlanCua1")
                        dataTable2.Rows.Add(fila48)

                        Dim fila483 As DataRow = dataTable2.NewRow
                        fila483("Descripción B") = "Ded Plan No Cualif"
                        fila483("Datos B") = FormatNumber(rd("DPlanNoCua"), 2)
                        fila483("Descripción C") = "Comentario"
                        fila483("Datos C") = rd("ComPlanNoC1")
                        dataTable2.Rows.Add(fila483)

                        Dim fila48a As DataRow = dataTable2.NewRow
                        fila48a("Descripción B") = "Ahorra y Dup Dinero"
                        fila48a("Datos B") = FormatNumber(rd("AhorraDupDin"), 2)
                        dataTable2.Rows.Add(fila48a)

                        Dim fila49 As DataRow = dataTable2.NewRow
                        fila49("Descripción B") = "Cubierta Salud Pat"
                        fila49("Datos B") = FormatNumber(rd("CubSaludPat"), 2)

                        dataTable2.Rows.Add(fila49)

                        Dim fila50 As DataRow = dataTable2.NewRow
                        fila50("Descripción B") = "Donativos"
                        fila50("Datos B") = FormatNumber(rd("Donativos"), 2)
                        dataTable2.Rows.Add(fila50)

                        Dim fila51 As DataRow = dataTable2.NewRow
                        fila51("Descripción B") = "Total Neto Nómina"
                        ' Total Neto Nómina is read from the record. None of the deduction rows
                        ' above are subtracted here.
                        fila51("Datos B") = FormatNumber(rd("TotalNetoNom"), 2)
                        dataTable2.Rows.Add(fila51)

                        Dim fila35 As DataRow = dataTable2.NewRow

                        ' The non-taxable payments and reimbursable expenses are listed after the
                        ' net payroll line and before Total Neto.
                        fila35("Descripción B") = "Pago No Tributable 1"
                        fila35("Datos B") = FormatNumber(rd("PagoNoTrib1"), 2)
                        fila35("Descripción C") = "Comentario"
                        fila35("Datos C") = rd("ComPagNTri1")
                        dataTable2.Rows.Add(fila35)

                        Dim fila36 As DataRow = dataTable2.NewRow

                        fila36("Descripción B") = "Pago No Tributable 2"
                        fila36("Datos B") = FormatNumber(rd("PagoNoTrib2"), 2)
                        fila36("Descripción C") = "Comentario"
                        fila36("Datos C") = rd("ComPagNTri2")
                        dataTable2.Rows.Add(fila36)

                        Dim fila37 As DataRow = dataTable2.NewRow

                        fila37("Descripción B") = "Gastos Reembolsables"
                        fila37("Datos B") = FormatNumber(rd("GastosReemb"), 2)
                        fila37("Descripción C") = "Comentario"
                        fila37("Datos C") = rd("ComGastosReemb")
                        dataTable2.Rows.Add(fila37)

                        Dim fila52 As DataRow = dataTable2.NewRow
                        fila52("Descripción B") = "Total Neto"
                        ' Total Neto is also read from the record rather than computed.
                        fila52("Datos B") = FormatNumber(rd("TotalNeto"), 2)
                        dataTable2.Rows.Add(fila52)

                        Dim fila53 As DataRow = dataTable2.NewRow
                        ' The extra comment uses only the C pair of the last row.
                        fila53("Descripción C") = "Comentario Adicional"
                        fila53("Datos C") = rd("ComentarioAdic")
                        dataTable2.Rows.Add(fila53)

                    Catch ex As Exception
                        ' Any error while opening the connection, reading a field or formatting a
                        ' value ends here. The reader and connection are closed, the message names
                        ' this routine, and the method exits with the panels left as they were.
                        If rd IsNot Nothing Then rd.Close()
                        conn.Close()
                        Call RenvoDor.Show(ex.Message & vbNewLine & "Select activo Most Nominas", MsgBoxStyle.OkOnly, "Atención")
                        Me.Cursor = Cursors.Default
                        FlagStart = False
                        Exit Sub
                    End Try
                    rd.Close()
                    conn.Close()
                    With Me.UltraGrid2
                        .DataSource = dataTable2
                    End With
                    ' DataBind refreshes UltraGrid2 from dataTable2 after the source is set.
                    UltraGrid2.DataBind()
                    ' Auto-sizing to the visible rows runs after the new DataSource is bound.
                    UltraGrid2.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)

                    ' The main panels and UltraGrid1 are disabled so that only Panel3 can be used.
                    ' Nothing in this method enables them again.
                    Panel1.Enabled = False
                    Panel2.Enabled = False
                    UltraGrid1.Enabled = False
                    Panel3.Visible = True
                    Panel3.BringToFront()
                    UltraGrid2.Focus()
                End If
            End If
        End With

        ' Reached only when a detail was shown or no row was selected. The report and error paths
        ' return earlier.
        FlagStart = False
        Me.Cursor = Cursors.Default

    End Sub

#End Region


End Class
