Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports MySqlConnector
Imports System.Data

Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

#Region "Funciones de Víanculo y Bonos"
    ''' <summary>
    ''' Builds the Christmas bonus view for the code picked in lbCodigos: one row per bonus payment,
    ''' then a grand total row and a two-row summary holding the hire date, accumulated hours and
    ''' this year's bonus.
    ''' </summary>
    Private Sub ShowOneEmpleadoBono()

        '----------------------------
        ToV = 0
        Tip = True
        SetGridBonoUnoSolo()
        Label2.Visible = True
        With UltraGrid1
            tbCodigo.Text = lbCodigos.SelectedItem
            CodigoEnUso = lbCodigos.SelectedItem
            valcal = 0.00
            valCal5 = 0.00
            valCal6 = 0.00
            ' The bonus year runs from October 1 of the prior year to September 30 of the chosen
            ' year, as yyyymmdd text. For example, 2024 gives 20231001 to 20240930.
            Fech1 = (CDbl(ComboBox1.Text) - 1 & "1001")
            Fech2 = (ComboBox1.Text & "0930")
            Temp = 0

            '----- OBTENER NUMERO DE EMPLEADOS QUE QUE TENGAN MAS DE 6 MESES -----------
            Try
                ' Counts the employees whose first and last payroll dates inside the window are
                ' more than 182 days apart; STR_TO_DATE with '%Y%m%d' requires FechaNM to be
                ' stored as yyyymmdd text.
                sql = "SELECT COUNT(*) AS Cnt FROM (SELECT CodigoNM FROM Nominas "
                sql = sql & "WHERE FechaNM>=@Fech1 AND FechaNM<=@Fech2 GROUP BY CodigoNM "
                sql &= "HAVING DATEDIFF(STR_TO_DATE(MAX(FechaNM),'%Y%m%d'),"
                sql &= "STR_TO_DATE(MIN(FechaNM),'%Y%m%d'))>182) X"

                Dim conn As New MySqlConnection(ConnString)
                Dim cmd As MySqlCommand
                cmd = conn.CreateCommand
                conn.Open()
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@Fech1", Fech1)
                cmd.Parameters.AddWithValue("@Fech2", Fech2)
                rd = cmd.ExecuteReader
                rd.Read()

                Temp = rd("Cnt")
                rd.Close()
                conn.Close()
            Catch oops As Exception
                ' On a query error the message is shown and control jumps to 100. That step
                ' restores the buttons and hides the list but does not rebind the grid.
                RenvoDor.Show(oops.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
                GoTo 100
            End Try
            '---------------------

            CalBonoUnoSolo()

            NomProcess.CalHorasParaBono()
            '--------------------------------------
            If answer = 255 Then
                answer = 0
                valor = ""
                valor1 = ""
            Else
                '-----------------------------------
                If AnoInUse < 2017 Then
                    GetCalBono()
                Else
                    GetCalBonoVigente()
                End If
                '-----------------------------------
                f = FechaInvertBackE(Nbre(5))
                '--------

                valor = FormatNumber(valcal, 0)
                valor1 = FormatNumber(valCal5, 2)

                ' The column names used here must exist in the table built by SetGridBonoUnoSolo;
                ' an unknown name makes the DataRow indexer throw.
                Dim newRow As DataRow = dataTable.NewRow()
                newRow("Fecha Pago") = "Gran Total"
                newRow("Pago Bono") = FormatNumber(ToV, 2)
                dataTable.Rows.Add(newRow)

                ' This RESUMEN row reuses the data columns as labels, and the next row puts the
                ' matching values under them.
                Dim newRow1 As DataRow = dataTable.NewRow()
                newRow1("Fecha Pago") = "RESUMEN"
                newRow1("Departamento") = "Fecha Ingreso"
                newRow1("Proyecto") = "Horas Acumuladas"
                newRow1("Número Cheque") = ""
                newRow1("Comentario") = ""
                newRow1("Pago Bono") = "Bono para este Año"
                dataTable.Rows.Add(newRow1)

                Dim newRow2 As DataRow = dataTable.NewRow()
                newRow2("Fecha Pago") = ""
                newRow2("Departamento") = f
                newRow2("Proyecto") = valor
                newRow2("Número Cheque") = ""
                newRow2("Comentario") = ""
                newRow2("Pago Bono") = valor1
                dataTable.Rows.Add(newRow2)
            End If

90:
            ' The band caption is set to the employee code before the table is rebound.
            .DisplayLayout.Bands(0).Header.Caption = CodigoEnUso
            UltraGrid1.DataSource = dataTable
            UltraGrid1.DataBind()
            '----------------------------------------------------
            tbCodigo.Enabled = True
            ub5.Visible = True
        End With
100:
        ub2.Visible = False
        ub3.Visible = True
        answer = 0
        tbCodigo.Enabled = False
        lbCodigos.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the employee's name, position, hire date, department and project into Nbre(0..7), then
    ''' walks all of that employee's payrolls in date order, summing BonoNavidad into ToV.
    ''' </summary>
    Private Sub CalBonoUnoSolo()
        ReDim Nbre(7)
        Dim conn As New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand
        cmd = conn.CreateCommand
        conn.Open()
        cmd.CommandText = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
        cmd.Parameters.AddWithValue("@Codigo", CodigoEnUso)
        rd = cmd.ExecuteReader
        ' A matching Empleados row must exist, because the fields are read without checking what
        ' Read returned.
        rd.Read()
        Nbre(0) = rd("Nombre")
        Nbre(1) = rd("Inicial")
        Nbre(2) = rd("ApellidoPat")
        Nbre(3) = rd("ApellidoMat")
        Nbre(4) = rd("Puesto")
        Nbre(5) = rd("FechaIng")
        Nbre(6) = rd("Departamento")
        Nbre(7) = rd("Proyecto")
        rd.Dispose()
        conn.Close()
        '-----------------------------------------------
        sql = "SELECT * FROM Nominas WHERE CodigoNM=@Codigo Order by FechaNM"
        ' The connection was closed after the first query, so it is reopened here; the command
        ' keeps its @Codigo parameter for the second query.
        conn.Open()
        cmd.CommandText = sql
        Dim Reader As MySqlDataReader = cmd.ExecuteReader
        Try
            Do While Reader.Read
                ' Every payroll adds to ToV, but only payrolls with a positive bonus get a grid
                ' row. For example, bonuses of 0, 350 and 0 give a total of 350 and one row.
                valcal = Val(Reader("BonoNavidad"))
                ib = Reader("NumeroCheque").ToString()
                b1 = Reader("ComBonoNav").ToString()
                ToV += Convert.ToDouble(valcal)
                If valcal > 0 Then
                    rv = Reader("FechaNM")
                    ShowBonoUnoSolo()
                End If
            Loop
        Catch
        End Try
        Reader.Dispose()
        conn.Close()
    End Sub

    ''' <summary>
    ''' Appends one bonus payment row from the shared values set by the loop in CalBonoUnoSolo. It
    ''' then clears valcal, ib and rv so the next payroll starts empty; b1 is overwritten on every
    ''' pass.
    ''' </summary>
    Private Sub ShowBonoUnoSolo()
        Dim newRow As DataRow = dataTable.NewRow()
        f = FechaInvertBackE(rv)
        newRow("Fecha Pago") = f
        newRow("Departamento") = Nbre(6)
        newRow("Proyecto") = CleanTextOrEmpty(Nbre(7), {"&SNP", "&NSP", "&NBSP", "&NBSP;"})
        newRow("Número Cheque") = ib
        newRow("Comentario") = b1
        newRow("Pago Bono") = FormatNumber(valcal, 2)
        dataTable.Rows.Add(newRow)
        valcal = 0
        ib = ""
        rv = ""
    End Sub

#End Region

#Region "Funciones de Vacaciones y Enfermedades"
    ''' <summary>
    ''' Builds the vacation and sick-leave view for the code picked in lbCodigos: one row per
    ''' payroll with such pay, a Total Tomado row, and a row with the balances available today.
    ''' </summary>
    Private Sub ShowOneEmpleadoVac()

        ToV = 0
        ToE = 0
        THV = 0
        THE = 0
        SetGridVacUnoSolo()
        With UltraGrid1
            tbCodigo.Text = lbCodigos.SelectedItem
            CodigoEnUso = lbCodigos.SelectedItem
            CalVacacionesUnSolo()

            ' Balances are computed as of today for this one code. The matching entry is found
            ' with a case-insensitive comparison, and if none is found both balances stay 0.
            Dim saldosPorCodigo = Vac_Enf_Bono_Mat.CalculoVacEnf(ConnString, Date.Today, New String() {CodigoEnUso})

            Dim saldosEmpleado = saldosPorCodigo.Find(Function(x) String.Equals(x.Codigo, CodigoEnUso, StringComparison.OrdinalIgnoreCase))

            ' c1 and c2 still hold the hours of the last payroll read by CalVacacionesUnSolo, so
            ' they are zeroed before the balances are stored in them.
            c1 = 0
            c2 = 0

            If saldosEmpleado IsNot Nothing Then
                c1 = saldosEmpleado.HorasVacDisponibles
                c2 = saldosEmpleado.HorasEnfDisponibles
            End If

            Dim newRow As DataRow = dataTable.NewRow()
            newRow("Fecha Pago") = "Total Tomado"
            newRow("Número Cheque") = ""
            newRow("Horas Vac") = FormatNumber(THV, 0)
            newRow("Pago Vac") = FormatNumber(ToV, 2)
            newRow("Horas Enf") = FormatNumber(THE, 0)
            newRow("Pago Enf") = FormatNumber(ToE, 2)
            dataTable.Rows.Add(newRow)

            Dim newRow1 As DataRow = dataTable.NewRow()

            newRow1("Fecha Pago") = "Vacaciones/Enfermedad Disponibles"
            newRow1("Número Cheque") = ""
            newRow1("Horas Vac") = FormatNumber(c1, 0)
            newRow1("Pago Vac") = ""
            newRow1("Horas Enf") = FormatNumber(c2, 0)
            newRow1("Pago Enf") = ""
            dataTable.Rows.Add(newRow1)

            .DisplayLayout.Bands(0).Header.Caption = CodigoEnUso
            UltraGrid1.DataSource = dataTable
            UltraGrid1.DataBind()
            tbCodigo.Enabled = True

            ub5.Visible = True
        End With
        ub2.Visible = False
        ub3.Visible = True
        answer = 0
        tbCodigo.Enabled = False
        lbCodigos.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the employee's fields into Nbre(0..8), then reads every payroll in date order, summing
    ''' vacation pay, sick pay and both hour counts into ToV, ToE, THV and THE.
    ''' </summary>
    Private Sub CalVacacionesUnSolo()
        ReDim Nbre(8)
        Using conn As New MySqlConnection(ConnString)
            conn.Open()

            Using cmd As MySqlCommand = conn.CreateCommand()
                cmd.CommandText = "SELECT Nombre,Inicial,ApellidoPat,ApellidoMat,Puesto,FechaIng,Departamento,Proyecto,Categoria " &
                      "FROM Empleados WHERE Codigo=@Codigo"
                cmd.Parameters.AddWithValue("@Codigo", CodigoEnUso)

                Using rd As MySqlDataReader = cmd.ExecuteReader()
                    ' If the code has no Empleados row, Nbre keeps the empty slots left by ReDim
                    ' and the payroll pass still runs.
                    If rd.Read() Then
                        Nbre(0) = rd("Nombre")
                        Nbre(1) = rd("Inicial")
                        Nbre(2) = rd("ApellidoPat")
                        Nbre(3) = rd("ApellidoMat")
                        Nbre(4) = rd("Puesto")
                        Nbre(5) = rd("FechaIng")
                        Nbre(6) = rd("Departamento")
                        Nbre(7) = rd("Proyecto")
                        Nbre(8) = rd("Categoria")
                    End If
                End Using

                ' The parameters are cleared and re-added because the same command is reused. The
                ' first reader is disposed before this ExecuteReader runs, since the connection
                ' can serve only one open reader at a time.
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT FechaNM,Vacaciones,Enfermedad,HrsVac,HrsEnf,NumeroCheque " &
                      "FROM Nominas WHERE CodigoNM=@Codigo ORDER BY FechaNM"
                cmd.Parameters.AddWithValue("@Codigo", CodigoEnUso)

                Using Reader As MySqlDataReader = cmd.ExecuteReader()
                    Do While Reader.Read()
                        valcal = Val(Reader("Vacaciones"))
                        valCal1 = Val(Reader("Enfermedad"))
                        c1 = Val(Reader("HrsVac"))
                        c2 = Val(Reader("HrsEnf"))
                        ib = Reader("NumeroCheque")

                        ' Hours and pay are summed for every payroll. A row is added only when
                        ' vacation pay plus sick pay is above 0. For example, 8 vacation hours
                        ' with 0 pay count toward THV but produce no row.
                        ToV += Convert.ToDouble(valcal)
                        ToE += Convert.ToDouble(valCal1)
                        THV += Convert.ToDouble(c1)
                        THE += Convert.ToDouble(c2)

                        If valcal + valCal1 > 0 Then
                            rv = Reader("FechaNM")
                            ShowVacEnfUnoSolo()
                        End If
                    Loop
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Appends one payroll row. Hours are written as read, and pay is formatted with two decimals.
    ''' The working values are then cleared so the next payroll starts from zero.
    ''' </summary>
    Private Sub ShowVacEnfUnoSolo()
        Dim newRow As DataRow = dataTable.NewRow()

        f = FechaInvertBackE(rv)
        newRow("Fecha Pago") = f
        newRow("Número Cheque") = ib
        newRow("Horas Vac") = c1
        newRow("Pago Vac") = FormatNumber(valcal, 2)
        newRow("Horas Enf") = c2
        newRow("Pago Enf") = FormatNumber(valCal1, 2)
        dataTable.Rows.Add(newRow)

        valcal = 0
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        ib = ""
        rv = ""
    End Sub

#End Region

    ''' <summary>
    ''' In single-employee mode, FlagM 1 opens the vacation view and FlagM 2 opens the bonus view.
    ''' In every other case, the grid row whose index matches the list selection is selected,
    ''' activated and focused.
    ''' </summary>
    Private Sub SetCodigoToShow()


        If UnSolo Then
            '--- Si se escogió solo uno ----------------------
            If FlagM = 1 Then
                ShowOneEmpleadoVac()
                Exit Sub
            End If
            '------------------------------
            If FlagM = 2 Then
                ShowOneEmpleadoBono()
                Exit Sub
            End If
        End If
        '--------------------------------------
        Try
            ' An error while clearing the previous selection is ignored so that the new selection
            ' still happens.
            UltraGrid1.Selected.Rows.Clear()
        Catch
        End Try
        r = lbCodigos.SelectedIndex
        tbCodigo.Text = lbCodigos.SelectedItem
        ' This relies on the grid rows being in the same order as the lbCodigos items, and on an
        ' item being selected.
        UltraGrid1.Rows(r).Selected = True
        UltraGrid1.Rows(r).Activate()
        UltraGrid1.Focus()
        lbCodigos.Visible = False
    End Sub

    ''' <summary>
    ''' Fills lbCodigos with the first TotEmpActive entries of ConActiveList and sizes it to its
    ''' content.
    ''' </summary>
    Private Sub FillLbCodigos()
        i2 = 0
        lbCodigos.Items.Clear()
        For i = 0 To TotEmpActive - 1
            lbCodigos.Items.Add(ConActiveList(i2))
            i2 = i2 + 1
        Next i

        If lbCodigos.Items.Count - 1 > -1 Then
            b = lbCodigos.Items(0).ToString
            ' The first item is measured to set lh, the item height that the sizing below relies
            ' on.
            ResizelbDepList(b)
            b = lbCodigos.Items.Count
            ' A single item gets a fixed 26 pixels. Otherwise the height is count × lh + 10,
            ' capped at 700. For example, 20 items of 15 pixels give 310, while 60 items would
            ' give 910 and are capped at 700.
            If b = 1 Then
                lbCodigos.Height = 26
            Else
                lbCodigos.Height = b * lh + 10
            End If
            If lbCodigos.Height > 700 Then
                lbCodigos.Height = 700
            End If
        End If
    End Sub

    ''' <summary>
    ''' Measures the text height on a 1×1 bitmap using only the name and size of the list font. The
    ''' Single height is rounded into an Integer, stored in lh and returned; FillLbCodigos reads lh
    ''' rather than the return value.
    ''' </summary>
    Private Function ResizelbDepList(sz As String)

        Dim Fnt As New Font(lbCodigos.Font.Name, lbCodigos.Font.Size)
        Dim bmp As New System.Drawing.Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics
        g = Graphics.FromImage(bmp)
        Dim S As New SizeF
        Dim h As Integer

        S = g.MeasureString(sz, Fnt)

        h = S.Height
        lh = h
        g.Dispose()
        bmp.Dispose()
        Fnt.Dispose()

        Return lh

    End Function

    ''' <summary>
    ''' Sets up UltraGrid1 for the multi-employee Christmas bonus list: a read-only band with
    ''' whole-row selection, alternating row colors and ten columns.
    ''' </summary>
    Private Sub SetGridBono()
        Panel1.Visible = True

        With UltraGrid1.DisplayLayout.Bands(0)
            .HeaderVisible = True
            .Header.Caption = "BONO DE NAVIDAD"
            .Header.Appearance.BackColor = Color.CornflowerBlue
            .Header.Appearance.ForeColor = Color.White
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        End With

        '--- Items del Grid -------------------
        With UltraGrid1.DisplayLayout
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With

        ' The old columns and rows are removed and the empty table is rebound, so the grid drops
        ' the previous layout before the new schema is added.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        Dim column As DataColumn = New DataColumn

        column = New DataColumn("Código Empleado", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Nombre Empleado", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Fecha Ingreso", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Puesto", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Departamento", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Proyecto", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Categoría", GetType(String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Salario/Sueldo", GetType(String))
        dataTable.Columns.Add(column)

        ' Hrs Acum is the only column typed Integer; all the other columns hold formatted text.
        column = New DataColumn("Hrs Acum", GetType(Integer))
        dataTable.Columns.Add(column)

        column = New DataColumn("Bono", GetType(String))
        dataTable.Columns.Add(column)
        column = Nothing

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        With UltraGrid1.DisplayLayout.Bands(0)
            ' Column indexes follow the order in which the columns were added above. Columns 4 to
            ' 6 keep their auto-sized width but are never narrower than 150, and the others get
            ' fixed widths.
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Width = 220
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).Width = 220
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(2).Width = 120
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(3).Width = 140
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            If .Columns(4).Width < 150 Then
                .Columns(4).Width = 150
            End If
            .Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            If .Columns(5).Width < 150 Then
                .Columns(5).Width = 150
            End If
            .Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            If .Columns(6).Width < 150 Then
                .Columns(6).Width = 150
            End If
            .Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(7).Width = 110
            .Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(8).Width = 90
            .Columns(9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(9).Width = 90
        End With
    End Sub

End Class
