Imports System.IO.MemoryStream
Imports MySqlConnector
Imports Newtonsoft.Json
Imports Infragistics.Win.UltraWinGrid
Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills dataTable with one row per reader record, then adds a closing "Gran Total" row and
    ''' binds the table to UltraGrid1. Each row's retentions, deductions, net and non-taxable
    ''' amounts are computed as it is read, and the running grand totals are cleared again once the
    ''' total row is written.
    ''' </summary>
    Private Sub ShowRegularCheques()
        Dim DataRowTTot As DataRow

        If Flaga = True Then
            Me.UltraGrid1.ActiveRow.Selected = False
            Flaga = False
            Exit Sub

        End If
        ' The order matters: the grid is emptied, SetColumnsChequesCol recreates the columns this
        ' routine writes to, and both sets of totals are reset before any row is added.
        lbCodigos.Items.Clear()
        ClearGridMain()
        SetColumnsChequesCol()
        CleanTotVar()
        CleanTTotVar()

        Dim connect As New MySqlConnector.MySqlConnection(ConnString)
        Dim cmnd As MySqlCommand = connect.CreateCommand()

        ' The query text comes from Database.sql. It must return every field read below, because
        ' reading a missing field raises an error that the handler catches.
        cmnd.CommandText = Database.sql

        Try
            connect.Open()
            rd = cmnd.ExecuteReader()
            Do While rd.Read() = True
                Dim dst As DataRow = dataTable.NewRow
                dst.Item("PIDN") = rd("pID")
                dst.Item("Código Empleado") = rd("CodigoNM")
                lbCodigos.Items.Add(rd("CodigoNM"))

                ' b1 holds this row's grouping text. Empty values and the markers "&SNP", "&SNC"
                ' and "&SNE" become "None", so blank groups share one label. For departments only
                ' b1 is replaced; the cell keeps the raw value.
                b1 = ""
                If rb1.Checked Then
                    dst.Item("Sorteo") = "Sin Sorteo"
                    b1 = "Sin Sorteo"
                End If
                If rb2.Checked Then
                    dst.Item("Departamento") = rd("DepartamentoNM")
                    b1 = rd("DepartamentoNM")
                    If b1 = "" Then
                        b1 = "None"
                    End If
                End If
                If rb3.Checked Then
                    b1 = rd("ProyectoNm")
                    If b1 = "" Or b1 = "&SNP" Then
                        b1 = "None"
                    End If
                    dst.Item("Proyecto") = b1
                End If
                If rb4.Checked Then
                    b1 = rd("CategoriaNm")
                    If b1 = "" Or b1 = "&SNC" Then
                        b1 = "None"
                    End If
                    dst.Item("Categoría") = b1
                End If
                If rb5.Checked Then
                    b1 = rd("EntidadNM")
                    If b1 = "" Or b1 = "&SNE" Then
                        b1 = "None"
                    End If
                    dst.Item("Entidad") = b1
                End If
                dst.Item("Num Ck") = rd("NumeroCheque")
                ' The payment is stored as two-decimal text and parsed back with CDec for both
                ' TPagos and TTPagos, so the sums use the rounded figure. For example, 1234.567 is
                ' stored as "1,234.57" and adds 1234.57.
                dst.Item("Total Pagos") = FormatNumber(rd("TotalPagos"), 2)
                TPagos = TPagos + CDec(dst.Item("Total Pagos"))
                TTPagos = TTPagos + CDec(dst.Item("Total Pagos"))
                ' Retentions are the sum of five reader fields, each read through Val, which
                ' yields 0 for text that does not start with a number.
                valCal1 = CDec(Val(rd("DedSegSoc")) + Val(rd("DedMedicare")) + Val(rd("DedIncTax")) + Val(rd("DedIncapac")) + Val(rd("DedSegChof")))
                dst.Item("Total Ret") = valCal1
                TTSegSocR = TTSegSocR + valCal1

                ' Deductions add fifteen reader fields across three statements. The unrounded sum
                ' goes into TTDedFi1, while the cell gets the formatted text.
                valCal2 = CDec(Val(rd("DedFija1")) + Val(rd("DedFija2")) + Val(rd("DedFija3")) + Val(rd("FondoRetiro")) + Val(rd("DedAdic1")) + Val(rd("DedAdic2")) + Val(rd("DedAdic3")))

                valCal2 = CDec(valCal2 + Val(rd("Prestamo1")) + Val(rd("Prestamo2")) + Val(rd("DPlanCual1")) + Val(rd("DPlanCual2")) + Val(rd("DPlanNoCua")) + Val(rd("AhorraDupDin")))

                valCal2 = CDec(valCal2 + Val(rd("CubSaludPat")) + Val(rd("Donativos")))
                'Total Ded
                TTDedFi1 = TTDedFi1 + valCal2
                dst.Item("Total Ded") = FormatNumber(valCal2, 2)
                'Neto Nomina total pago menos retenciones y deducciones total neto de la nomina
                valCal3 = CDec(dst.Item("Total Pagos")) - (valCal1 + valCal2 + valCal3)
                dst.Item("T.Neto Nom") = FormatNumber(valCal3, 2)
                TTNeto = TTNeto + valCal3
                ' Agrupación de varos conceptos que no se suman al neto total
                valCal4 = CDec(Val(rd("PagoNoTrib1")) + Val(rd("PagoNoTrib2")) + Val(rd("GastosReemb")))
                dst.Item("P.No trb") = FormatNumber(valCal4, 2)
                TTPagNoT1 = TTPagNoT1 + valCal4
                ' "Total Neto" receives the unformatted decimal, while the other amount cells
                ' receive formatted text.
                dst.Item("Total Neto") = valCal3

                TTNetoNom = TTNetoNom + valCal3

                dataTable.Rows.Add(dst)
                ' The work values are zeroed after each row so the next row starts from 0; valCal3
                ' in particular enters the net formula above.
                valCal1 = 0
                valCal2 = 0
                valCal3 = 0
                valCal4 = 0
                valCal5 = 0
                valCal6 = 0

                If SumBy = "" Then
                    SumBy = b1
                End If

            Loop
            ' The total row fills only the employee code and the six amount columns, leaving the
            ' group, check number and PIDN empty. It appears last in the grid but is never added
            ' to lbCodigos.
            DataRowTTot = dataTable.NewRow
            DataRowTTot.Item("Código Empleado") = "Gran Total"

            DataRowTTot.Item("Total Pagos") = FormatNumber(TTPagos, 2)
            DataRowTTot.Item("Total Ret") = FormatNumber(TTSegSocR, 2)
            DataRowTTot.Item("Total Ded") = FormatNumber(TTDedFi1, 2)
            DataRowTTot.Item("T.Neto Nom") = FormatNumber(TTNetoNom, 2)
            DataRowTTot.Item("P.No trb") = FormatNumber(TTPagNoT1, 2)
            DataRowTTot.Item("Total Neto") = FormatNumber(TTNeto, 2)
            dataTable.Rows.Add(DataRowTTot)

            ' Limpiar el Total Varible
            CleanTTotVar()

        Catch ex As Exception
            ' On any error while opening, querying or reading, the reader and connection are
            ' closed, a message is shown, and the routine returns before binding. The partly
            ' filled table is therefore not bound and Panel2 is not shown.
            If rd IsNot Nothing Then rd.Close()
            connect.Close()
            RenvoDor.Show((ex.Message & vbCrLf & "Get Nominas exist Nom"), MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try

        rd.Close()
        connect.Close()
        ' Binding happens only after the reader is closed. Panel2 is then shown on top, and
        ' SetDefaultAfter runs last.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        Panel2.Visible = True
        Panel2.BringToFront()
        SetDefaultAfter()

    End Sub

    ''' <summary>
    ''' Rebuilds dataTable's columns for a payments-and-deductions view. It styles band 0 with a
    ''' header naming the selected payroll, empties and rebinds the table, and adds one text column
    ''' per figure plus the grouping column chosen by rb1 to rb5. It then sets alignment and width
    ''' for each column by position.
    ''' </summary>
    Private Sub SetColumnspagosyDedCol()
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand

        ' Get a reference to band zero.
        band = UltraGrid1.DisplayLayout.Bands(0)


        Dim col As DataColumn
        With Me.UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                ' The caption appends the selected ListBox1 item; with nothing selected it reads
                ' just "NÓMINA DE: ".
                .Header.Caption = "NÓMINA DE: " & ListBox1.SelectedItem
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End With

            ' Clicking any cell selects its whole row; row selectors are hidden, and rows
            ' alternate between WhiteSmoke and a light peach.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 20
            .Override.CellAppearance.FontData.SizeInPoints = 9
        End With

        ' AnoInUse takes four characters starting at the seventh of the selected item, e.g.
        ' "ABCDEF1234XY" gives "1234". Mid returns fewer characters if the text is shorter.
        AnoInUse = Mid(ListBox1.SelectedItem, 7, 4)

        ' Columns and rows are cleared, the empty table is rebound and saved layouts are dropped,
        ' so no column from an earlier view survives.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        ' Name of the columns
        col = New DataColumn
        ' Every column is typed String, so amounts are held as display text.
        col = New DataColumn("Código Empleado", GetType(String))
        dataTable.Columns.Add(col)
        ' Only checked radio buttons add a grouping column; with exactly one checked, it sits at
        ' position 1 right after the employee code.
        If rb1.Checked Then
            col = New DataColumn("Sorteo", GetType(String))
            dataTable.Columns.Add(col)
        End If
        If rb2.Checked Then
            col = New DataColumn("Departamento", GetType(String))
            dataTable.Columns.Add(col)
        End If
        If rb3.Checked Then
            col = New DataColumn("Proyecto", GetType(String))
            dataTable.Columns.Add(col)
        End If

        If rb4.Checked Then
            col = New DataColumn("Categoría", GetType(String))
            dataTable.Columns.Add(col)
        End If
        If rb5.Checked Then
            col = New DataColumn("Entidad", GetType(String))
            dataTable.Columns.Add(col)
        End If

        col = New DataColumn("Num Ck", GetType(String))
        dataTable.Columns.Add(col)


        col = New DataColumn("P.Trib", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Sueldos", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Regular", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Extras", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Vac", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Enf", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Mat", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Bono", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Prop", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Otros", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("T.Pagos", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("S.Soc", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("ITax", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("Sinot", GetType(String))
        dataTable.Columns.Add(col)
        col = New DataColumn("SChof", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("O.Ded", GetType(String))
        dataTable.Columns.Add(col)

        col = New DataColumn("Neto", GetType(String))
        dataTable.Columns.Add(col)

        ' PIDN is added last, so with one grouping column it lands at index 20, beyond the
        ' positional formatting below, which stops at 19.
        col = New DataColumn("PIDN", GetType(String))
        dataTable.Columns.Add(col)

        col = Nothing

        ' Set auto-resize mode for the band.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        ' Get a reference to band zero.
        band = UltraGrid1.DisplayLayout.Bands(0)
        ' The indexes assume one grouping column: 0 employee code, 1 grouping, 2 check number, 3
        ' P.Trib through 13 T.Pagos, 14 to 17 the four retention columns, 18 O.Ded and 19 Neto.
        ' The first three are left-aligned text and the rest are right-aligned amounts.
        band.Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        band.Columns(0).Width = 190
        band.Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        band.Columns(1).Width = 70
        band.Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        band.Columns(2).Width = 70

        band.Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(3).Width = 70
        band.Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(4).Width = 70

        ' Regular through Prop at indexes 5 to 11 share a width of 60, and Otros at 12 widens to
        ' 70.
        band.Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(5).Width = 60
        band.Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(6).Width = 60
        band.Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(7).Width = 60

        band.Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(8).Width = 60
        band.Columns(9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(9).Width = 60
        band.Columns(10).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(10).Width = 60
        band.Columns(11).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(11).Width = 60

        band.Columns(12).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(12).Width = 70

        ' Widths of 40 to 50 fit T.Pagos, the retention columns and O.Ded; Neto at index 19 goes
        ' back to 70.
        band.Columns(13).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(13).Width = 50
        band.Columns(14).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(14).Width = 50
        band.Columns(15).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(15).Width = 40
        band.Columns(16).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(16).Width = 40
        band.Columns(17).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(17).Width = 40
        band.Columns(18).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(18).Width = 50

        band.Columns(19).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        band.Columns(19).Width = 70
    End Sub

End Class
