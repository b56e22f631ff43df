Imports Newtonsoft.Json
Imports System.Net.Mail
Imports System.Net.Mime.MediaTypeNames
Imports MySqlConnector
Imports LarcomAndYoung.Windows.Forms
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter
Imports Ionic.Zip
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Management

Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    Private ConnString As String = GetMariaDBConnString()
    Private MostrarTodosPrestamos As Boolean = True

    ''' <summary>
    ''' One table is shared by every Show*Grid method. Each of them clears its columns and rows and
    ''' binds it again, so only one report layout exists at a time, and a method that writes to the
    ''' grid must run after the matching layout has been built.
    ''' </summary>
    Private dataTable As DataTable = New DataTable("Informes")

    ''' <summary>
    ''' ReSize1 needs the controls that InitializeComponent creates, so the host container is
    ''' assigned after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ReSize1.HostContainer = Me
    End Sub

    ''' <summary>
    ''' ReSize1 is switched on as soon as the window handle exists. Informes_Activated switches it
    ''' off again, so it is active only from handle creation to the first activation.
    ''' </summary>
    Private Sub Informes_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub
    ''' <summary>
    ''' Activated fires every time the form regains focus, so all of these settings are applied
    ''' again each time. The form is maximized before ReSize1 is disabled, so that size change still
    ''' happens while ReSize1 is enabled.
    ''' </summary>
    Private Sub Informes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        UseForm = "Informes"
        Me.WindowState = FormWindowState.Maximized
        Me.Text = SysDatos.sNombrePat
        ' Informes_Load sets FlagStart to True and the first activation clears it, so it is True
        ' only while the form is loading.
        FlagStart = False
        ReSize1.Enabled = False
        Me.Cursor = Cursors.Default
        UltraGrid1.Focus()

    End Sub

    Private MostrandoPrestamoIndividual As Boolean = False
    ''' <summary>
    ''' The order matters here. Grid geometry is captured first, then the year pickers are filled,
    ''' because GetAnoMasReciente picks which pickers to fill from FlagM. Next the saved options are
    ''' restored, and last the layout for report FlagM is built. Reports 5 and 6 are also processed
    ''' at once; reports 1 to 4 only get their empty column layout here.
    ''' </summary>
    Private Sub Informes_Load(sender As Object, e As EventArgs) Handles Me.Load
        FlagStart = True
        GridTopOriginal = UltraGrid1.Top
        GridHeightOriginal = UltraGrid1.Height

        ClearValcal()
        ClearValcalT()
        GetAnoMasReciente()
        ' For the loans report, both range pickers were just set to index 0, the most recent year.
        ' Those starting values are kept as the previous selection, so later changes can be
        ' compared against them.
        If FlagM = 6 Then
            AnoDesdeAnterior = ComboBox2.Text
            AnoHastaAnterior = ComboBox3.Text
        End If

        ' Establece por defecto en activos
        If Compdata.MosActInac = 0 Then Compdata.MosActInac = 2
        ' The default is written back into Compdata, so it persists beyond this form. A value
        ' outside 1 to 3 leaves all three radio buttons unchecked. For example, 0 becomes 2, and
        ' only rbP2 is checked.
        If Compdata.MosActInac = 1 Then rbP1.Checked = True
        If Compdata.MosActInac = 2 Then rbP2.Checked = True
        If Compdata.MosActInac = 3 Then rbP3.Checked = True

        'select por defecto en totales por cta
        If Compdata.EscRegAgr = 0 Then Compdata.EscRegAgr = 1
        If Compdata.EscRegAgr = 1 Then rbE1.Checked = True
        If Compdata.EscRegAgr = 2 Then rbE2.Checked = True
        If Compdata.EscRegAgr = 3 Then rbE3.Checked = True

        ' These lines only ever check the boxes. A False value leaves whatever state the designer
        ' gave them.
        If Compdata.GranTot = True Then ck1.Checked = True
        If Compdata.TotalMes = True Then ck2.Checked = True


        ' FlagM selects the report. A value outside 1 to 6 leaves dataTable unbound and the grid
        ' without columns.
        If FlagM = 1 Then ShowChequesGrid()
        If FlagM = 2 Then ShowRetNominasRetGrid()
        If FlagM = 3 Then ShowRetNominasDedGrid()
        If FlagM = 4 Then ShowRetNominasAnualGrid()
        If FlagM = 5 Then
            ShowClasFondoGrid()
            ProcesarClasificacionFondo()
        End If

        ' For loans, the layout must exist before ProcesarInformePrestamos fills it.
        ' ResetButtonsDefault then shows ub2, ub3, ub5 and ub6 and hides ub4.
        If FlagM = 6 Then
            ShowPrestamosGrid()
            ProcesarInformePrestamos()
            ResetButtonsDefault()
        End If

        wk = False
        ' This runs last, after any report has been laid out and processed, so it works on the
        ' final grid.
        AjustarGridBuscador()

    End Sub

    ''' <summary>
    ''' These keep the from/to year text that was selected when the loans report opened. They are
    ''' filled only when FlagM is 6.
    ''' </summary>
    Dim AnoDesdeAnterior As String = ""
    Dim AnoHastaAnterior As String = ""

    ''' <summary>
    ''' One query returns the oldest and newest FechaNM in Nominas. The year is taken as the first
    ''' four characters of each value's string form, so those values must start with a four-digit
    ''' year. The newest year becomes AnoInUse, and the pickers list every year from it down to the
    ''' oldest.
    ''' </summary>
    Private Sub GetAnoMasReciente()
        Dim connection As MySqlConnection = New MySqlConnection(ConnString)
        Dim cmd As MySqlCommand = connection.CreateCommand()
        cmd.CommandText = "SELECT Min(FechaNM) AS FechaMenor, Max(FechaNM) AS FechaMayor FROM Nominas"
        connection.Open()
        rd = cmd.ExecuteReader
        Try
            rd.Read()
            FechaMasReciente = rd("FechaMayor")
            AnoInUse = Mid(FechaMasReciente, 1, 4)
            FechaMasVieja = rd("FechaMenor")
            rd.Close()
            connection.Close()
        Catch ex As Exception
            ' On failure the method leaves early, with answer set to 255. The pickers keep their
            ' previous items and FontDef is not rebuilt.
            rd.Close()
            connection.Close()
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
        ' valor1 is the newest year and valor2 the oldest. Only valor2 is used below, as the lower
        ' bound of the picker loops.
        valor1 = Mid(FechaMasReciente, 1, 4)
        valor2 = Mid(FechaMasVieja, 1, 4)

        ' Reports 4 and 6 take a from/to year range in ComboBox2 and ComboBox3. Every other report
        ' takes a single year in ComboBox1.
        If FlagM <> 4 AndAlso FlagM <> 6 Then

            ComboBox1.Items.Clear()
            an = AnoInUse
            Dim wn As Double = 0
            ' This counts down from the newest year, relying on implicit conversion between String
            ' and Double. For example, with AnoInUse "2024" and valor2 "2021", the loop runs while
            ' an > 2020 and adds 2024, 2023, 2022, 2021. Newest comes first, so index 0 selects
            ' the latest year.
            Do While an > (valor2 - 1)
                ComboBox1.Items.Add(an)
                wn = an - 1
                an = wn
            Loop
            ComboBox1.SelectedIndex = 0
        Else
            ComboBox2.Items.Clear()
            an = AnoInUse
            Dim wn As Double = 0
            ' The same descending fill as above, done for the "from" picker. Its index 0 is also
            ' the newest year.
            Do While an > (valor2 - 1)
                ComboBox2.Items.Add(an)
                wn = an - 1
                an = wn
            Loop
            ComboBox2.SelectedIndex = 0
            ComboBox3.Items.Clear()
            an = AnoInUse
            ' The "to" picker gets an identical list. Both range pickers therefore start on the
            ' same most recent year.
            Do While an > (valor2 - 1)
                ComboBox3.Items.Add(an)
                wn = an - 1
                an = wn
            Loop
            ComboBox3.SelectedIndex = 0
        End If

        ' The report font is rebuilt from the saved font name and size in Compdata. This is
        ' reached only when the query succeeded.
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
    End Sub

    ''' <summary>
    ''' Every row is selected and then deleted, with the confirmation prompt turned off. Because the
    ''' grid is bound, this also removes the rows from dataTable.
    ''' </summary>
    Private Sub ClearGrid()
        UltraGrid1.Selected.Rows.AddRange(CType(UltraGrid1.Rows.All, UltraGridRow()))
        UltraGrid1.DeleteSelectedRows(False)
    End Sub

    ''' <summary>
    ''' This clears the grid, hides ub2, ub3, ub5, ub6 and Label1, and leaves only ub4 visible.
    ''' ResetButtonsDefault is its mirror image, apart from Label1.
    ''' </summary>
    Private Sub ResetButtonsAndExtras()
        ClearGrid()
        ub2.Visible = False
        ub3.Visible = False
        ub4.Visible = True
        ub5.Visible = False
        ub6.Visible = False
        Label1.Visible = False
    End Sub

    ''' <summary>
    ''' This restores the state after a report is shown: ub2, ub3, ub5 and ub6 are visible, ub4 is
    ''' hidden, and wk is False.
    ''' </summary>
    Private Sub ResetButtonsDefault()
        ub2.Visible = True
        ub3.Visible = True
        ub6.Visible = True
        ub4.Visible = False
        ub5.Visible = True
        wk = False
    End Sub
    ''' <summary>
    ''' This builds the empty, read-only layout for the issued checks report. The band caption and
    ''' grid overrides are set first. Then dataTable is emptied and bound again, and its nine string
    ''' columns are added, so values must be formatted as text before they are inserted. Column
    ''' widths and alignment are set by position, so the indexes below must follow the order in
    ''' which the columns are added.
    ''' </summary>
    Private Sub ShowChequesGrid()
        Dim dataBase = UltraGrid1.DisplayLayout
        Dim dataBaseBand As UltraGridBand
        dataBaseBand = dataBase.Bands(0)
        dataBaseBand.HeaderVisible = True
        dataBaseBand.Header.Caption = "INFORMES DE CHEQUES EMITIDOS"
        dataBaseBand.Header.Appearance.BackColor = Color.CornflowerBlue
        dataBaseBand.Header.Appearance.ForeColor = Color.White

        dataBaseBand = Nothing
        With dataBase
            ' Cells cannot be edited, and a click selects the whole row. Every report layout in
            ' this form is therefore view only.
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            ' Starting with EWSP1.1, you can control which elements may be selected.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' vea Laboratorio #4 (seleccion al hacer click en una fila del grid).
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black

            .Override.AllowRowSummaries = AllowRowSummaries.False
        End With


        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        ' The emptied table is bound before its columns are added. The binding then picks up each
        ' new column, and Layouts.Clear drops any saved layouts left over from a previous report.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        Dim Column As DataColumn = New DataColumn()

        Column = New DataColumn("Nombre Empleado", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Fecha Ck", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Número Ck", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Cantidad", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Departamento", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Proyecto", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Categoría", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Entidad", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Tipo Nómina", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = Nothing

        ' Auto-size runs on visible rows while the table is still empty. The explicit widths set
        ' below then override it for every column.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        Dim Banda As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

        Banda.Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(0).Width = 150

        Banda.Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Banda.Columns(1).Width = 70

        Banda.Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Banda.Columns(2).Width = 60

        ' Index 3 is the Cantidad column, which is centred. The date and check number columns
        ' before it are right aligned.
        Banda.Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(3).Width = 70

        Banda.Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(4).Width = 110

        Banda.Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(5).Width = 110

        Banda.Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(6).Width = 110

        Banda.Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(7).Width = 110

        Banda.Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Banda.Columns(8).Width = 80

        Banda = Nothing
    End Sub

    ''' <summary>
    ''' This builds the layout for the payroll withholdings report, using the same steps as
    ''' ShowChequesGrid. The caption shows AnoInUse, which is the newest payroll year found by
    ''' GetAnoMasReciente, not the year chosen in ComboBox1.
    ''' </summary>
    Private Sub ShowRetNominasRetGrid()

        Dim dataBase = UltraGrid1.DisplayLayout
        Dim dataBaseBand As UltraGridBand
        dataBaseBand = dataBase.Bands(0)
        dataBaseBand.HeaderVisible = True
        dataBaseBand.Header.Caption = "RETENCIONES DE NOMINAS DEL AÑO: " & AnoInUse
        dataBaseBand.Header.Appearance.BackColor = Color.CornflowerBlue
        dataBaseBand.Header.Appearance.ForeColor = Color.White

        dataBaseBand = Nothing
        With dataBase
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            ' Starting with EWSP1.1, you can control which elements may be selected.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' vea Laboratorio #4 (seleccion al hacer click en una fila del grid).
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black

            .Override.AllowRowSummaries = AllowRowSummaries.False
        End With


        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        Dim Column As DataColumn = New DataColumn()

        ' This layout has twelve string columns. Column indexes 0 to 11 below follow this order.
        Column = New DataColumn("Nombre Empleado", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Mes", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Total Pagos", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Med/SS", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Total Reg", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Total Agr", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Medicare", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("SSoc Reg", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("SSoc Agr", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Inc Tax", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Sinot", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("SChof", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = Nothing

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        Dim Banda As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

        ' Only the first two columns get a fixed width, and the rest keep their auto-sized width.
        ' Columns 9 to 11 get no explicit alignment, so they keep the centred alignment from the
        ' layout-wide cell override.
        Banda.Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(0).Width = 150

        Banda.Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Banda.Columns(1).Width = 70

        Banda.Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        Banda = Nothing
    End Sub

    ''' <summary>
    ''' This builds the layout for the additional deductions report. It repeats the withholdings
    ''' layout, but with eleven columns: five additional deductions and three fixed deductions after
    ''' the name, month and total pay columns.
    ''' </summary>
    Private Sub ShowRetNominasDedGrid()

        Dim dataBase = UltraGrid1.DisplayLayout
        Dim dataBaseBand As UltraGridBand
        dataBaseBand = dataBase.Bands(0)
        dataBaseBand.HeaderVisible = True
        dataBaseBand.Header.Caption = "DEDUCCIONES ADICIONALES DE NOMINAS DEL AÑO: " & AnoInUse
        dataBaseBand.Header.Appearance.BackColor = Color.CornflowerBlue
        dataBaseBand.Header.Appearance.ForeColor = Color.White

        dataBaseBand = Nothing
        With dataBase
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            ' Starting with EWSP1.1, you can control which elements may be selected.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' vea Laboratorio #4 (seleccion al hacer click en una fila del grid).
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black

            .Override.AllowRowSummaries = AllowRowSummaries.False
        End With


        dataTable.Columns.Clear()
        dataTable.Rows.Clear()

        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        Dim Column As DataColumn = New DataColumn()

        Column = New DataColumn("Nombre Empleado", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Mes", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Total Pagos", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Adic 1", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Adic 2", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Adic 3", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Adic 4", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Adic 5", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Fija 1", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Fija 2", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = New DataColumn("Ded Fija 3", GetType(System.String))
        dataTable.Columns.Add(Column)

        Column = Nothing

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        Dim Banda As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

        ' The name column is given 180 pixels here, wider than in the other reports. All eleven
        ' columns, indexes 0 to 10, get an explicit alignment.
        Banda.Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Banda.Columns(0).Width = 180

        Banda.Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Banda.Columns(1).Width = 70

        Banda.Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Banda.Columns(10).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        Banda = Nothing
    End Sub


End Class
