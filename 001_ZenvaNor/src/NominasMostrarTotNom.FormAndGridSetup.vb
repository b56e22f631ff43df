Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports nsoftware.InQB
Imports MySqlConnector
Partial Public Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables ReSize1 once the window handle exists.
    ''' </summary>
    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        'Llamar al ReSize1
        ReSize1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs every time the form is activated, so the year list, both grid layouts and the run list
    ''' are rebuilt each time. FlagStart stays True while the combo and radio buttons are set, which
    ''' makes their handlers return early; ShowNominas sets it back to False when it finishes.
    ''' </summary>
    Private Sub _Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        FlagStart = True
        UseForm = "MostrarHorasEmp"

        i4 = 0
        ' A stored sort choice of 0 is treated as 1 (ascending). Any value other than 1 or 2
        ' leaves the radio buttons and Modo as they were.
        If Compdata.MosAscDes = 0 Then Compdata.MosAscDes = 1
        'Set RadioButtons
        If Compdata.MosAscDes = 1 Then
            rbP1.Checked = True
            Modo = "ASC"
        End If
        If Compdata.MosAscDes = 2 Then
            rbP2.Checked = True
            Modo = "DESC"
        End If
        ' The order matters: GetAnoMasReciente fills ComboBox1, whose text GetFechasAMos later
        ' reads, and the grid columns must exist before ShowNominas adds lines to them.
        GetAnoMasReciente()
        'Crear Cabeceras del Grid
        SetGridTotNomina()
        SetGridTotNominaMarked()
        ShowNominas()
        Cursor = Cursors.Default
        Focus()

    End Sub

    ''' <summary>
    ''' Runs once, before the first Activated; Panel4 is placed here but stays hidden until ub5
    ''' shows it.
    ''' </summary>
    Private Sub _Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AutoScroll = False
        WindowState = FormWindowState.Maximized
        Panel4.Location = New Point(324, 11)
        Text = SysDatos.sNombrePat
        UltraGrid1.UseAppStyling = False
        UltraGrid2.UseAppStyling = False
        FlagStart = False
    End Sub

    ''' <summary>
    ''' Empties UltraGrid1 and hides the print (ub2) and Excel (ub4) buttons, so they can't be used
    ''' on a list that is being replaced; ShowNominas shows them again.
    ''' </summary>
    Private Sub ResetButtonsAndExtras()
        ClearGridMain()
        ub2.Visible = False
        ub4.Visible = False
    End Sub


    ''' <summary>
    ''' Opening the year drop-down empties the list before a new year is picked.
    ''' </summary>
    Private Sub ComboBox1_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.DropDown
        ResetButtonsAndExtras()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Returns without loading while FlagStart is True, which covers the SelectedIndex set in
        ' GetAnoMasReciente and any call made during ShowNominas, and also when answer holds 156.
        If FlagStart Or answer = 156 Then Return
        ' The chosen year text is stored in AnoInUse before the runs are reloaded.
        AnoInUse = ComboBox1.Text
        ShowNominas()
        UltraGrid1.Focus()
    End Sub

    'Obtener Años de la BD
    Private Sub GetAnoMasReciente()
        ' Reads the newest and oldest FechaNM in one query. Mid(...,1,4) takes their first four
        ' characters as the year, matching the yyyyMMdd text bounds that GetFechasAMos compares
        ' against.
        sql = "SELECT Max(FechaNM) AS FechaMayor, Min(FechaNM) AS FechaMenor FROM Nominas"
        Dim cs As MySqlConnection = New MySqlConnection(ConnString)
        Dim mycommand As MySqlCommand = cs.CreateCommand
        mycommand.CommandText = sql
        cs.Open()
        rd = mycommand.ExecuteReader()
        ' On any exception while reading, the message is shown, answer becomes 255 and the method
        ' returns before the combo is filled.
        Try
            rd.Read()
            FechaMasReciente = rd("FechaMayor")
            AnoInUse = Mid(FechaMasReciente, 1, 4)
            FechaMasVieja = rd("FechaMenor")
            rd.Close()
            cs.Close()
        Catch ex As System.Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            rd.Close()
            cs.Close()
            Return
        End Try

        ' valor1 and valor2 hold the newest and oldest years as text.
        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)
        ComboBox1.Items.Clear()
        ' Lists years from newest down to oldest. VB converts i2 to a number for the comparison
        ' and the subtraction. For example, newest 2024 and oldest 2021: 2024 > 2020 is added
        ' first, and so on until 2021 is added and i2 becomes 2020, which ends the loop with four
        ' items.
        Dim i2 As String = AnoInUse
        While i2 > valor2 - 1
            ComboBox1.Items.Add(i2)
            i2 = i2 - 1
        End While
        ' Index 0 is the most recent year. The SelectedIndexChanged this raises is ignored because
        ' Activated has set FlagStart to True.
        ComboBox1.SelectedIndex = 0
        'Set FontDef for Print
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
    End Sub

    'Obtener las Fechas a Mostrar
    Private Sub GetFechasAMos()
        ' Inclusive text bounds for the year. For example, "2023" gives "20230101" to "20231231".
        Fech1 = ComboBox1.Text & "0101"
        Fech2 = ComboBox1.Text & "1231"
        FechasMos.Clear()
        Dim cs As MySqlConnection = Nothing
        Try
            ' The dates are bound as parameters, but the sort direction is joined into the text
            ' because a parameter can't stand for an SQL keyword. DISTINCT gives one entry per run
            ' date.
            sql = "SELECT DISTINCT FechaNM FROM Nominas Where FechaNM BETWEEN @Fech1 AND @Fech2 ORDER BY FechaNM " & Modo
            cs = New MySqlConnection(ConnString)
            Dim mycommand As MySqlCommand = cs.CreateCommand
            cs.Open()
            mycommand.CommandText = sql
            mycommand.Parameters.AddWithValue("@Fech1", Fech1)
            mycommand.Parameters.AddWithValue("@Fech2", Fech2)
            rd = mycommand.ExecuteReader()
            While rd.Read()
                FechasMos.Add(rd("FechaNM"))
            End While
            rd.Close()
            cs.Close()
        Catch ex As System.Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            If rd IsNot Nothing Then rd.Close()
            If cs IsNot Nothing Then cs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Detaches UltraGrid1, styles band 0 as read-only with whole-row selection, then clears and
    ''' rebinds dataTable and adds the fourteen text columns. The Columns(0) to Columns(13) settings
    ''' below depend on that order.
    ''' </summary>
    Private Sub SetGridTotNomina()
        'Cabeceras del Grid
        UltraGrid1.DataSource = Nothing
        Dim dc As DataColumn
        'Set Header
        'Select UltraWinGrid1 Band 0 Properties and Set Header
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "TOTALES POR NÓMINAS"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                'Don't allow Updating
                .Override.AllowUpdate = DefaultableBoolean.False
            End With
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.CellAppearance.TextVAlign = VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.FromArgb(255, 244, 170)
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With

        ' Columns and rows are cleared first because this runs on every activation, and
        ' DataTable.Columns.Add throws on a duplicate column name.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()
        dc = New System.Data.DataColumn
        ' Every column is String, so amounts are kept as text; ub5 turns them back into
        ' two-decimal figures with FormatNumber.
        dc = New System.Data.DataColumn("Fecha Nómina", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Total Pagos", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("S.Soc", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Inc Tx", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Incap", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("SChof", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Ded Adic", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Ded Fija", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Fondo Ret", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Plan Cual", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Otras Ded", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("+Pago No Trib", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("+Gast Reemb", GetType(System.String))
        dataTable.Columns.Add(dc)

        dc = New System.Data.DataColumn("Total Neto", GetType(System.String))
        dataTable.Columns.Add(dc)

        'Set Header
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        'Select UltraWinGrid1 Band 0 Properties and Set Header
        With UltraGrid1.DisplayLayout.Bands(0)
            ' The date column is left-aligned and the amounts right-aligned; widths are in pixels.
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(0).Width = 130
            .Columns(1).CellAppearance.TextHAlign = HAlign.Right
            .Columns(1).Width = 110
            .Columns(2).CellAppearance.TextHAlign = HAlign.Right
            .Columns(2).Width = 100
            .Columns(3).CellAppearance.TextHAlign = HAlign.Right
            .Columns(3).Width = 100
            .Columns(4).CellAppearance.TextHAlign = HAlign.Right
            .Columns(4).Width = 100
            .Columns(5).CellAppearance.TextHAlign = HAlign.Right
            .Columns(5).Width = 100
            .Columns(6).CellAppearance.TextHAlign = HAlign.Right
            .Columns(6).Width = 100
            .Columns(7).CellAppearance.TextHAlign = HAlign.Right
            .Columns(7).Width = 100
            .Columns(8).CellAppearance.TextHAlign = HAlign.Right
            .Columns(8).Width = 100
            .Columns(9).CellAppearance.TextHAlign = HAlign.Right
            .Columns(9).Width = 100
            .Columns(10).CellAppearance.TextHAlign = HAlign.Right
            .Columns(10).Width = 100
            .Columns(11).CellAppearance.TextHAlign = HAlign.Right
            .Columns(11).Width = 120
            .Columns(12).CellAppearance.TextHAlign = HAlign.Right
            .Columns(12).Width = 110
            .Columns(13).CellAppearance.TextHAlign = HAlign.Right
            .Columns(13).Width = 110
        End With

    End Sub


    ''' <summary>
    ''' Builds UltraGrid2 with the same style and columns as UltraGrid1, except for the "Resumen"
    ''' first column and a Beige selected row, then adds a starting row of zeros.
    ''' </summary>
    Private Sub SetGridTotNominaMarked()
        Dim ugb As UltraGridBand = UltraGrid2.DisplayLayout.Bands(0)
        'Cabeceras del Grid
        Dim dc As DataColumn
        'Set Header
        'Select UltraWinGrid1 Band 0 Properties and Set Header
        With UltraGrid2.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "TOTALES POR NÓMINAS"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                'Don't allow Updating
                .Override.AllowUpdate = DefaultableBoolean.False
            End With
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.CellAppearance.TextVAlign = VAlign.Middle
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With

        ' Cleared first for the same reason as dataTable, since this also runs on every
        ' activation.
        dataTable2.Columns.Clear()
        dataTable2.Rows.Clear()
        UltraGrid2.DataSource = dataTable2
        UltraGrid2.DataBind()
        UltraGrid2.Layouts.Clear()
        dc = New System.Data.DataColumn
        dc = New System.Data.DataColumn("Resumen", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Total Pagos", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("S.Soc", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Inc Tx", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Incap", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("SChof", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Ded Adic", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Ded Fija", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Fondo Ret", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Plan Cual", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Otras Ded", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("+Pago No Trib", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("+Gast Reemb", GetType(System.String))
        dataTable2.Columns.Add(dc)

        dc = New System.Data.DataColumn("Total Neto", GetType(System.String))
        dataTable2.Columns.Add(dc)

        'Set Header
        UltraGrid2.DisplayLayout.PerformAutoResizeColumns(True, PerformAutoSizeType.VisibleRows)
        'Select UltraWinGrid1 Band 0 Properties and Set Header
        With UltraGrid2.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(0).Width = 130
            .Columns(1).CellAppearance.TextHAlign = HAlign.Right
            .Columns(1).Width = 110
            .Columns(2).CellAppearance.TextHAlign = HAlign.Right
            .Columns(2).Width = 100
            .Columns(3).CellAppearance.TextHAlign = HAlign.Right
            .Columns(3).Width = 100
            .Columns(4).CellAppearance.TextHAlign = HAlign.Right
            .Columns(4).Width = 100
            .Columns(5).CellAppearance.TextHAlign = HAlign.Right
            .Columns(5).Width = 100
            .Columns(6).CellAppearance.TextHAlign = HAlign.Right
            .Columns(6).Width = 100
            .Columns(7).CellAppearance.TextHAlign = HAlign.Right
            .Columns(7).Width = 100
            .Columns(8).CellAppearance.TextHAlign = HAlign.Right
            .Columns(8).Width = 100
            .Columns(9).CellAppearance.TextHAlign = HAlign.Right
            .Columns(9).Width = 100
            .Columns(10).CellAppearance.TextHAlign = HAlign.Right
            .Columns(10).Width = 100
            .Columns(11).CellAppearance.TextHAlign = HAlign.Right
            .Columns(11).Width = 120
            .Columns(12).CellAppearance.TextHAlign = HAlign.Right
            .Columns(12).Width = 110
            .Columns(13).CellAppearance.TextHAlign = HAlign.Right
            .Columns(13).Width = 110
        End With

        ' Gives UltraGrid2 its first zero row.
        ShowBlankLine()
    End Sub

    ''' <summary>
    ''' Appends one row with an empty label and 0 in each amount column, stored as "0" because the
    ''' columns are String. Existing rows are not removed, so each call adds another row.
    ''' </summary>
    Private Sub ShowBlankLine()
        Dim newrow2 As DataRow = dataTable2.NewRow
        newrow2.Item("Resumen") = ""
        newrow2.Item("Total Pagos") = 0
        newrow2.Item("S.Soc") = 0
        newrow2.Item("Inc Tx") = 0
        newrow2.Item("Incap") = 0
        newrow2.Item("SChof") = 0
        newrow2.Item("Ded Adic") = 0
        newrow2.Item("Ded Fija") = 0
        newrow2.Item("Fondo Ret") = 0
        newrow2.Item("Plan Cual") = 0
        newrow2.Item("Otras Ded") = 0
        newrow2.Item("+Pago No Trib") = 0
        newrow2.Item("+Gast Reemb") = 0
        newrow2.Item("Total Neto") = 0

        dataTable2.Rows.Add(newrow2)
    End Sub

    ''' <summary>
    ''' Selects every row, including all levels from Rows.All, then deletes the selection; False
    ''' suppresses the grid's confirmation prompt, and the deletions also remove the rows from the
    ''' bound dataTable.
    ''' </summary>
    Private Sub ClearGridMain()
        Me.UltraGrid1.Selected.Rows.AddRange(CType(Me.UltraGrid1.Rows.All, UltraGridRow()))
        Me.UltraGrid1.DeleteSelectedRows(False)
    End Sub

    ''' <summary>
    ''' MdiParent is read into MP before Dispose so the main screen can still be shown afterwards.
    ''' </summary>
    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        'Btn.Exit
        Dim MP As MdiMain = MdiParent
        Dispose()
        MP.MostrarPantallaPrincipal()
    End Sub

    ''' <summary>
    ''' Sets the shared print state (header text, empty FormToPrint, font, answer 221 and the reader
    ''' option on Imprimir) before PrintAlReaderFirstRep runs.
    ''' </summary>
    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click
        'btn.Print
        valor = SysDatos.sNombrePat
        FormToPrint = ""
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        answer = 221
        Imprimir.rbReader.Checked = True
        PrintAlReaderFirstRep()
        UltraGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Clears the active selection and UltraGrid1's selected rows, then appends one more zero row
    ''' to UltraGrid2.
    ''' </summary>
    Private Sub ub3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ub3.Click
        'Btn.Clear.Selected
        ClearGridSelectActivo()
        UltraGrid1.Selected.Rows.Clear()
        ShowBlankLine()
    End Sub

    ''' <summary>
    ''' Exporting needs ExcelExt to be set; otherwise the "ExcelNoExiste" message dialog is shown
    ''' and nothing is exported.
    ''' </summary>
    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click
        'btn.CnverToXls.New
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Return
        End If
        ProcesarMosTotNomExcel()
    End Sub

    ''' <summary>
    ''' Locks the list panel and both grids while the journal-entry step is open; ResetToNormal
    ''' unlocks them, either here or through ub7.
    ''' </summary>
    Private Sub ub5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub5.Click
        Panel3.Enabled = False
        UltraGrid1.Enabled = False
        UltraGrid2.Enabled = False
        SearchBankAccounts()
        ' When SearchBankAccounts leaves answer at 6, the screen is restored instead of opening
        ' Panel4.
        If answer = 6 Then
            ResetToNormal()
        Else
            CheckCuentaEnSysDat()
            If Me.UltraGrid1.ActiveRow Is Nothing Then
                ResetToNormal()
                Return
            End If
            ' Copies the fourteen values of UltraGrid1's active row into the Panel4 labels, with
            ' amounts shown to two decimals. For example, "1234.5" becomes "1,234.50" under a
            ' culture that uses those separators.
            With Me.UltraGrid1.ActiveRow
                lbAj01.Text = .Cells("Fecha Nómina").Text
                lbAj02.Text = FormatNumber(.Cells("Total Pagos").Text, 2)
                lbAj03.Text = FormatNumber(.Cells("S.Soc").Text, 2)
                lbAj04.Text = FormatNumber(.Cells("Inc Tx").Text, 2)
                lbAj05.Text = FormatNumber(.Cells("Incap").Text, 2)
                lbAj06.Text = FormatNumber(.Cells("SChof").Text, 2)
                lbAj07.Text = FormatNumber(.Cells("Ded Adic").Text, 2)
                lbAj08.Text = FormatNumber(.Cells("Ded Fija").Text, 2)
                lbAj09.Text = FormatNumber(.Cells("Fondo Ret").Text, 2)
                lbAj10.Text = FormatNumber(.Cells("Plan Cual").Text, 2)
                lbAj11.Text = FormatNumber(.Cells("Otras Ded").Text, 2)
                lbAj12.Text = FormatNumber(.Cells("+Pago No Trib").Text, 2)
                lbAj13.Text = FormatNumber(.Cells("+Gast Reemb").Text, 2)
                lbAj14.Text = FormatNumber(.Cells("Total Neto").Text, 2)
            End With
            Panel4.BringToFront()
            Panel4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hands the displayed totals to ProcesarInterfase.
    ''' </summary>
    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        ProcesarInterfase()
    End Sub

    ''' <summary>
    ''' Leaves the journal-entry panel and restores the locked controls.
    ''' </summary>
    Private Sub ub7_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ub7.Click
        ResetToNormal()
    End Sub


    ''' <summary>
    ''' Ignored while FlagStart is True, such as when Activated sets Checked. The choice is saved
    ''' with CompdataXmlSaveNormal so the next activation starts in the same order, and then the
    ''' list is reloaded.
    ''' </summary>
    Private Sub rbP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP1.Click
        If FlagStart Then Return
        ResetButtonsAndExtras()
        Compdata.MosAscDes = 1
        CompdataXmlSaveNormal()
        ShowNominas()
    End Sub

    ''' <summary>
    ''' Same as rbP1_Click, for descending order (MosAscDes = 2).
    ''' </summary>
    Private Sub rbP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbP2.Click
        If FlagStart Then Return
        ResetButtonsAndExtras()
        Compdata.MosAscDes = 2
        CompdataXmlSaveNormal()
        ShowNominas()
    End Sub

    ''' <summary>
    ''' Main loader. It resets the totals, empties the grid, reads the year's run dates, then for
    ''' each date fetches and adds one line before adding the totals. FlagStart stays True for the
    ''' whole load so the combo and radio handlers ignore changes made meanwhile.
    ''' </summary>
    Private Sub ShowNominas()
        ClearTTotales()
        Cursor = Cursors.WaitCursor
        FlagStart = True
        ResetButtonsAndExtras()

        ub2.Visible = True
        ub4.Visible = True

        ' Repaints now so the wait cursor and the emptied grid show before the queries run.
        Refresh()

        ' Select FechasMos based on Radios Buttons...
        If rbP1.Checked Then Modo = " ASC"
        If rbP2.Checked Then Modo = " DESC"

        answer = 0
        GetFechasAMos()
        ' A failed date query leaves the grid empty and the buttons hidden.
        If answer = 255 Then
            ResetButtonsAndExtras()
            Cursor = Cursors.Default
            FlagStart = False
            Return
        End If

        ' L1 is -1 when the year has no runs, so the loop is skipped and only ShowTotales runs.
        ' With three dates, k runs from 0 to 2.
        Dim L1 As Integer = FechasMos.Count - 1
        For k As Integer = 0 To L1
            ' Fech1 now holds the current run date, replacing the year bound GetFechasAMos used,
            ' before ib is set from it and ProcessBuscarNominas runs.
            Fech1 = FechasMos(k)
            'Initialize ib
            ib = FechaInvertBackE(Fech1)
            'Get Data from Nominas to Display
            ProcessBuscarNominas()
            ' Stops at the first run whose data can't be read.
            If answer = 255 Then
                Cursor = Cursors.Default
                FlagStart = False
                Return
            End If
            ShowALine()
        Next
        ' Totals are added after every run line, then dataTable is bound to the grid again.
        ShowTotales()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        ub2.Visible = True
        ub4.Visible = True
        Cursor = Cursors.Default
        ' Clears any status left by the lookups, so later checks of answer start from 0.
        answer = 0
        FlagStart = False
    End Sub

End Class
