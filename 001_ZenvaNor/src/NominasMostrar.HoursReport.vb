Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.Odbc
Imports Infragistics.Win.Misc

Imports System.Drawing.Printing
Imports System.Drawing.Text

Imports System.Net.Mail

Imports Newtonsoft.Json

Imports System.Data.OleDb
Imports MySqlConnector

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

#Region "Grid Format"



#End Region

#Region "Columnas"

    ''' <summary>
    ''' Styles the grid and rebuilds the columns of dataTable for the hours layout. The order is
    ''' Código Empleado, an optional group column, Num Ck, the hours and amounts per rate, Tot
    ''' Salario, and PIDN last. ShowRegularHoras calls it before reading, so every column it fills
    ''' exists.
    ''' </summary>
    Private Sub SetColumnsForHoras()
        Dim c As DataColumn
        With UltraGrid1.DisplayLayout.Bands(0)

        End With
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "NÓMINA DE: " & ListBox1.SelectedItem
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End With
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 20
            .Override.CellAppearance.FontData.SizeInPoints = 9
        End With
        ' Takes 4 characters starting at the 7th character (1-based) of the selected period text
        ' as the year in use.
        Variables.AnoInUse = Mid(ListBox1.SelectedItem, 7, 4)
        ' Old columns and rows are dropped and the empty table is rebound, so the grid does not
        ' keep the previous layout's columns.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind() 'Bind it
        UltraGrid1.Layouts.Clear()


        c = New DataColumn
        c = New DataColumn("Código Empleado", GetType(String))
        dataTable.Columns.Add(c)

        ' With no grouping option checked, rb1 is forced on, so the Sorteo column and its fixed
        ' group value are used. rb6 adds no group column.
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And
           rb4.Checked = False And rb5.Checked = False And rb6.Checked = False Then
            rb1.Checked = True
        End If

        If rb1.Checked = True Then
            c = New DataColumn("Sorteo", GetType(String))
            dataTable.Columns.Add(c)
        End If

        If rb2.Checked = True Then
            c = New DataColumn("Departamento", GetType(String))
            dataTable.Columns.Add(c)
        End If
        If rb3.Checked = True Then
            c = New DataColumn("Proyecto", GetType(String))
            dataTable.Columns.Add(c)
        End If
        If rb4.Checked = True Then
            c = New DataColumn("Categoría", GetType(String))
            dataTable.Columns.Add(c)
        End If
        If rb5.Checked = True Then
            c = New DataColumn("Entidad", GetType(String))
            dataTable.Columns.Add(c)
        End If
        c = New DataColumn("Num Ck", GetType(String))
        dataTable.Columns.Add(c)

        c = New DataColumn("Hrs Senc 0", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Hrs Senc 1", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Tot Senc", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Hrs Dobles 0", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Hrs Dobles 1", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Tot Dobles", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Hrs TMedio 0", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Hrs TMedio 1", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Tot TMedio", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Tot Salario", GetType(String))
        dataTable.Columns.Add(c)


        c = New DataColumn("PIDN", GetType(String))
        dataTable.Columns.Add(c)

        c = Nothing


        ' Column 1 is the group column when one was added. With rb6 it is Num Ck, since no group
        ' column exists.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(0).Width = 180
            .Columns(1).CellAppearance.TextHAlign = HAlign.Left
            .Columns(1).Width = 100
        End With
    End Sub

#End Region

#Region "Load Grid"

    ''' <summary>
    ''' Rebuilds and fills the grid with one row per record from the query, plus optional group
    ''' subtotal rows and a final Gran Total row. Employee codes are also collected into lbCodigos
    ''' in grid order, skipping total rows.
    ''' </summary>
    Private Sub ShowRegularHoras()
        If Flaga = True Then
            UltraGrid1.ActiveRow.Selected = False
            Flaga = False
            Exit Sub
        End If
        lbCodigos.Items.Clear()
        ClearGridMain()
        'Loadcolumn
        SetColumnsForHoras()
        ' Both the per-group and the overall accumulators are reset before reading, so totals
        ' never carry over from an earlier load.
        CleanTotVar()
        CleanTTotVar()
        Dim con As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = con.CreateCommand
        Dim TTSenc As Decimal = 0

        cmd.CommandText = sql

        ' Opening the connection and running the reader happen inside the Try, so failures here
        ' are handled by the Catch below.
        Try
            con.Open()
            rd = cmd.ExecuteReader
            While rd.Read


                ' Subtotals are only produced when cb1 is checked. No subtotal is written before
                ' the first row, because SumBy is still empty then.
                If cb1.Checked = True Then
                    If Not SumBy = "" Then
                        Dim dr1 As DataRow = dataTable.NewRow()
                        b1 = ""
                        If rb1.Checked = True Then
                            b1 = "Sin Sorteo"
                        End If
                        If rb2.Checked = True Then
                            b1 = CStr(rd.Item("DepartamentoNM"))
                            ' This normalization matches the one used when filling the data row,
                            ' so the value compared with SumBy is the same key stored there.
                            If b1 = "" Then
                                b1 = "None"
                            End If
                        End If

                        If rb3.Checked = True Then
                            b1 = CStr(rd.Item("ProyectoNm"))
                            ' An empty project or the marker "&SNP" both count as the group
                            ' "None". Category and entity below do the same with their own
                            ' markers.
                            If b1 = "" Or b1 = "&SNP" Then
                                b1 = "None"
                            End If
                        End If
                        If rb4.Checked = True Then
                            b1 = CStr(rd.Item("CategoriaNm"))
                            If b1 = "" Or b1 = "&SNC" Then
                                b1 = "None"
                            End If
                        End If
                        If rb5.Checked = True Then
                            b1 = CStr(rd.Item("EntidadNM"))
                            If b1 = "" Or b1 = "&SNE" Then
                                b1 = "None"
                            End If
                        End If
                        ' Example grouping by department, with rows in order A, A, B. The third
                        ' row differs from SumBy = A, so a Total row with TPagos for the two A
                        ' rows is written. CleanTotVar then runs and SumBy becomes B before the B
                        ' row itself is added and counted.
                        If Not b1 = SumBy Then
                            dr1("Código Empleado") = "Total"
                            dr1("Tot Salario") = FormatNumber(TPagos, 2)
                            dataTable.Rows.Add(dr1)
                            CleanTotVar()
                            SumBy = b1
                        End If
                    End If
                End If

102:
                Dim dr As DataRow = dataTable.NewRow()

                ' PIDN carries the record's pID alongside the displayed values.
                dr("PIDN") = rd.Item("pID")

                dr("Código Empleado") = rd.Item("CodigoNM")
                lbCodigos.Items.Add(rd.Item("CodigoNM"))

                b1 = ""
                If rb1.Checked = True Then
                    dr("Sorteo") = "Sin Sorteo"
                    b1 = "Sin Sorteo"
                End If
                If rb2.Checked = True Then
                    ' The displayed department is the raw value, while the group value used for
                    ' SumBy turns an empty department into "None".
                    dr("Departamento") = rd.Item("DepartamentoNM")
                    b1 = CStr(rd.Item("DepartamentoNM"))
                    If b1 = "" Then
                        b1 = "None"
                    End If
                End If
                If rb3.Checked = True Then
                    b1 = CStr(rd.Item("ProyectoNm"))
                    If b1 = "" Or b1 = "&SNP" Then
                        b1 = "None"
                    End If
                    dr("Proyecto") = b1
                End If
                If rb4.Checked = True Then
                    b1 = CStr(rd.Item("CategoriaNm"))
                    If b1 = "" Or b1 = "&SNC" Then
                        b1 = "None"
                    End If
                    dr("Categoría") = b1
                End If
                If rb5.Checked = True Then
                    b1 = CStr(rd.Item("EntidadNM"))
                    If b1 = "" Or b1 = "&SNE" Then
                        b1 = "None"
                    End If
                    dr("Entidad") = b1
                End If


                dr("Num Ck") = rd.Item("NumeroCheque")

                dr("Hrs Senc 0") = FormatNumber(rd.Item("HrsSencillas0"), 2)
                dr("Hrs Senc 1") = FormatNumber(rd.Item("HrsSencillas1"), 2)
                ' Each total sums the two amount fields through Val, for example 120.5 + 30.25 =
                ' 150.75, shown as "150.75".
                valcal = CDec(Val(rd.Item("TotalSencillo0")) + Val(rd.Item("TotalSencillo1")))
                dr("Tot Senc") = FormatNumber(valcal, 2)
                TTSenc = TTSenc + CDec(dr("Tot Senc"))

                dr("Hrs Dobles 0") = FormatNumber(rd.Item("HrsDobles0"), 2)
                dr("Hrs Dobles 1") = FormatNumber(rd.Item("HrsDobles1"), 2)
                valcal = CDec(Val(rd.Item("TotalDoble0")) + Val(rd.Item("TotalDoble1")))
                dr("Tot Dobles") = FormatNumber(valcal, 2)

                dr("Hrs TMedio 0") = FormatNumber(rd.Item("HrsTMedio0"), 2)
                dr("Hrs TMedio 1") = FormatNumber(rd.Item("HrsTMedio1"), 2)
                valcal = CDec(Val(rd.Item("TotalMedio0")) + Val(rd.Item("TotalMedio1")))
                dr("Tot TMedio") = FormatNumber(valcal, 2)
                dr("Tot Salario") = FormatNumber(rd.Item("TotalSalario"), 2)
                ' The sum reads back the formatted text just stored, so TPagos and TTPagos
                ' accumulate the two-decimal rounded salary.
                TPagos = TPagos + CDec(dr("Tot Salario"))
                TTPagos = TTPagos + CDec(dr("Tot Salario"))
                dataTable.Rows.Add(dr)
                ' These values are reset after every data row and are not read elsewhere in this
                ' method.
                valCal1 = 0
                valCal2 = 0
                valCal3 = 0
                valCal4 = 0
                valCal5 = 0
                valCal6 = 0
                ' SumBy is set from the first row read. After that it changes only when a subtotal
                ' is written.
                If SumBy = "" Then
                    SumBy = b1
                End If
            End While

            ' Closes the last group, whose rows never meet a differing value inside the loop.
            If cb1.Checked = True Then
                Dim drz As DataRow = dataTable.NewRow()
                drz("Código Empleado") = "Total"
                drz("Código Empleado") = "Total"
                drz("Tot Salario") = FormatNumber(TPagos, 2)
                dataTable.Rows.Add(drz)
            End If

            ' The Gran Total row always follows the data, whether or not cb1 is checked. Its Tot
            ' Salario is TTPagos, the sum over every employee row.
            Dim drg As DataRow = dataTable.NewRow()
            drg("Código Empleado") = "Gran Total"
            drg("Tot Senc") = FormatNumber(TTSenc, 2)
            drg("Tot Salario") = FormatNumber(TTPagos, 2)
            dataTable.Rows.Add(drg)
            CleanTTotVar()

        Catch ex As Exception
            If rd IsNot Nothing Then rd.Close()
            con.Close()
            RenvoDor.Show(ex.Message & vbCrLf & "Rep Horas Nominas Nom", MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try
        rd.Close()
        con.Close()
        ' Rebinding after filling makes the grid show the complete table, including the total
        ' rows.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind() 'Bind it

        Panel2.Visible = True
        Panel2.BringToFront()
        SetDefaultAfter()
    End Sub

    ''' <summary>
    ''' Same styling and column rebuild as the hours layout, but with the check summary columns and
    ''' a final Firma Empleado column before PIDN. It uses taller rows and vertically centred cells.
    ''' </summary>
    Private Sub SetColumnsChequesCol()
        Dim c As DataColumn
        With UltraGrid1.DisplayLayout.Bands(0)

        End With
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "NÓMINA DE: " & ListBox1.SelectedItem
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            End With
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
            .Override.CellAppearance.FontData.SizeInPoints = 9
        End With

        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind() 'Bind it
        UltraGrid1.Layouts.Clear()


        c = New DataColumn
        c = New DataColumn("Código Empleado", GetType(String))
        dataTable.Columns.Add(c)

        ' The same default as the hours layout: rb1 is forced on when no grouping option is
        ' checked.
        If rb1.Checked = False And rb2.Checked = False And rb3.Checked = False And
           rb4.Checked = False And rb5.Checked = False And rb6.Checked = False Then
            rb1.Checked = True
        End If

        If rb1.Checked = True Then
            c = New DataColumn("Sorteo", GetType(String))
            dataTable.Columns.Add(c)
        End If

        If rb2.Checked = True Then
            c = New DataColumn("Departamento", GetType(String))
            dataTable.Columns.Add(c)
        End If
        If rb3.Checked = True Then
            c = New DataColumn("Proyecto", GetType(String))
            dataTable.Columns.Add(c)
        End If
        If rb4.Checked = True Then
            c = New DataColumn("Categoría", GetType(String))
            dataTable.Columns.Add(c)
        End If
        If rb5.Checked = True Then
            c = New DataColumn("Entidad", GetType(String))
            dataTable.Columns.Add(c)
        End If
        c = New DataColumn("Num Ck", GetType(String))
        dataTable.Columns.Add(c)


        c = New DataColumn("Total Pagos", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Total Ret", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Total Ded", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("T.Neto Nom", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("P.No trb", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Total Neto", GetType(String))
        dataTable.Columns.Add(c)
        c = New DataColumn("Firma Empleado", GetType(String))
        dataTable.Columns.Add(c)

        c = New DataColumn("PIDN", GetType(String))
        dataTable.Columns.Add(c)

        c = Nothing


        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(0).Width = 180
            .Columns(1).CellAppearance.TextHAlign = HAlign.Left
            .Columns(1).Width = 100
            .Columns(2).CellAppearance.TextHAlign = HAlign.Left
            ' When ComboBox1's index is 1 or lower, including no selection (-1), column 9 is
            ' widened. With a group column this is Firma Empleado. With rb6, where no group column
            ' exists, index 9 is PIDN.
            If ComboBox1.SelectedIndex > 1 Then
                'do not set.
            Else
                .Columns(9).Width = 210
            End If
        End With
    End Sub

#End Region

End Class
