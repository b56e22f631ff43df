Option Strict Off
Option Explicit On

Imports MySqlConnector
Imports Infragistics.Win
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Public Class Auditoria

#Region "Variables"

    Private ConnString As String = Database.GetMariaDBConnString()
    Private dataTable As New DataTable("Auditoria")

#End Region

#Region "Main Procedures"

    ''' <summary>
    ''' Points ReSize1 at this form as its host container; designer code alone leaves it without
    ''' one.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.ReSize1.HostContainer = Me
    End Sub

    ''' <summary>
    ''' ReSize1 is on only from handle creation until the Shown handler turns it off, so the
    ''' maximize in Shown happens while it is active.
    ''' </summary>
    Private Sub Auditoria_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        Me.ReSize1.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets FlagStart first so that picking the default report and year here does not fire the
    ''' ValueChanged and SelectedIndexChanged handlers, which all exit while the flag is set. The
    ''' first audit runs later, from Shown.
    ''' </summary>
    Private Sub Auditoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        Variables.FlagStart = True
        ' The item order matters: ProcesarAuditoria branches on SelectedIndex, so index 0 is the
        ' wage report and index 1 is the incomplete-data report.
        With UltraComboEditor1
            .Items.Clear()
            .Items.Add(1, "Salarios Regulares y Agrícolas")
            .Items.Add(2, "Empleados con Datos Incompletos")
            .SelectedIndex = 0
        End With
        CargarAnos()
        ConfigurarGridSalarios()
    End Sub

    Private Sub Auditoria_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Variables.UseForm = "Auditoria"
        Me.WindowState = FormWindowState.Maximized
        Me.Text = SysDatos.sNombrePat

        ' From here on, the combo, year and search handlers react to user changes. The flag is
        ' shared through Variables, so another form that sets it would also silence these
        ' handlers.
        Variables.FlagStart = False
        Me.ReSize1.Enabled = False
        Me.Cursor = Cursors.Default

        UltraGrid1.Focus()
        ' Runs the report chosen in Load (index 0, wages) for the year chosen in CargarAnos.
        ProcesarAuditoria()
    End Sub

#End Region

#Region "Auditoria y Configuracion"

    ''' <summary>
    ''' Both reports share one DataTable, so each branch rebuilds its column set before filling
    ''' rows. Reversing the order would add rows to the previous report's columns. Any other index
    ''' does nothing.
    ''' </summary>
    Private Sub ProcesarAuditoria()
        Select Case UltraComboEditor1.SelectedIndex
            Case 0 : ConfigurarGridSalarios() : AuditarSalarios()
            Case 1 : ConfigurarGridDatosIncompletos() : AuditarDatosIncompletos()
        End Select
        UltraGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Clears rows before columns, because DataTable does not allow removing columns while rows
    ''' still use them. AuditarSalarios adds its values by position, so the column order here must
    ''' match the argument order there.
    ''' </summary>
    Private Sub ConfigurarGridSalarios()
        UltraGrid1.DataSource = Nothing
        dataTable.DefaultView.RowFilter = ""
        dataTable.Rows.Clear()
        dataTable.Columns.Clear()
        With dataTable.Columns
            .Add("Empleado", GetType(String))
            .Add("PostingsRegulares", GetType(Integer))
            .Add("PostingsAgricolas", GetType(Integer))
            .Add("Regulares", GetType(Decimal))
            .Add("Agricolas", GetType(Decimal))
            .Add("Clasificacion", GetType(String))
            .Add("Observacion", GetType(String))
            .Add("Estado", GetType(String))
        End With

        ' The table is rebound after its columns are rebuilt, so Bands(0) below has a column for
        ' each name added above. A lookup by a missing key would throw.
        UltraGrid1.DataSource = dataTable

        With UltraGrid1.DisplayLayout
            .AutoFitStyle = AutoFitStyle.ResizeAllColumns

            With .Override
                .AllowUpdate = DefaultableBoolean.False
                .AllowAddNew = AllowAddNew.No
                .AllowDelete = DefaultableBoolean.False
                .RowSelectors = DefaultableBoolean.False
                .CellClickAction = CellClickAction.RowSelect
                .DefaultRowHeight = 28
                .CellPadding = 3
                .RowAppearance.BackColor = Color.FromArgb(242, 242, 242)
                .RowAlternateAppearance.BackColor = Color.FromArgb(220, 242, 220)
                .CellAppearance.ForeColor = Color.Black
                .CellAppearance.TextVAlign = VAlign.Middle
                .HeaderAppearance.TextHAlign = HAlign.Center
                .HeaderAppearance.FontData.Bold = DefaultableBoolean.True
                .ActiveAppearancesEnabled = DefaultableBoolean.False
                .SelectedAppearancesEnabled = DefaultableBoolean.False
            End With

            With .Bands(0)
                With .Columns("Empleado")
                    .Width = 280
                    .CellAppearance.TextHAlign = HAlign.Left
                End With
                With .Columns("PostingsRegulares")
                    .Header.Caption = "Postings Reg."
                    .Width = 110
                    .Format = "N0"
                    .CellAppearance.TextHAlign = HAlign.Right
                End With
                With .Columns("PostingsAgricolas")
                    .Header.Caption = "Postings Agr."
                    .Width = 110
                    .Format = "N0"
                    .CellAppearance.TextHAlign = HAlign.Right
                End With
                With .Columns("Regulares")
                    .Header.Caption = "Salarios Regulares"
                    .Width = 150
                    .Format = "N2"
                    .CellAppearance.TextHAlign = HAlign.Right
                End With
                With .Columns("Agricolas")
                    .Header.Caption = "Salarios Agrícolas"
                    .Width = 150
                    .Format = "N2"
                    .CellAppearance.TextHAlign = HAlign.Right
                End With
                With .Columns("Clasificacion")
                    .Header.Caption = "Clasificación"
                    .Width = 130
                    .CellAppearance.TextHAlign = HAlign.Center
                End With
                With .Columns("Observacion")
                    .Header.Caption = "Observación"
                    .Width = 350
                    .CellAppearance.TextHAlign = HAlign.Left
                End With
                With .Columns("Estado")
                    .Header.Caption = "Estado"
                    .Width = 100
                    .CellAppearance.TextHAlign = HAlign.Center
                End With
            End With
        End With
    End Sub

    ''' <summary>
    ''' Unbinds the grid and drops the search filter before the columns are rebuilt. The filter
    ''' names Empleado, and the grid should not track the table while its schema changes.
    ''' </summary>
    Private Sub ConfigurarGridDatosIncompletos()
        UltraGrid1.DataSource = Nothing
        dataTable.DefaultView.RowFilter = ""
        dataTable.Rows.Clear()
        dataTable.Columns.Clear()
        With dataTable.Columns
            .Add("Empleado", GetType(String))
            .Add("Campo", GetType(String))
            .Add("Observacion", GetType(String))
            .Add("Estado", GetType(String))
        End With
        UltraGrid1.DataSource = dataTable
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns("Empleado").Width = 280
            .Columns("Campo").Width = 200
            .Columns("Observacion").Width = 600
            .Columns("Observacion").Header.Caption = "Observación"
            .Columns("Estado").Width = 100
            .Columns("Estado").CellAppearance.TextHAlign = HAlign.Center
        End With
    End Sub

    ''' <summary>
    ''' Both layouts have an Estado column, so this runs for either report. The Else branch resets
    ''' the colors because the grid can initialize the same row again after its value changes.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        With e.Row.Cells("Estado")
            If .Value.ToString = "Inactivo" Then
                .Appearance.ForeColor = Color.Red
                .Appearance.FontData.Bold = DefaultableBoolean.True
            Else
                .Appearance.ForeColor = Color.Black
                .Appearance.FontData.Bold = DefaultableBoolean.False
            End If
        End With
    End Sub

#End Region

#Region "Modo Salarios"

    ''' <summary>
    ''' Lists years from most recent down to oldest. For example, a most recent date starting "2024"
    ''' and an oldest starting "2021" give 2024, 2023, 2022, 2021. Only the first four characters of
    ''' each stored date are read.
    ''' </summary>
    Private Sub CargarAnos()
        ComboBox1.Items.Clear()
        NomProcess.GetAnoMasRecienteYAntiguo()
        ' The list stays empty when GetAnoMasRecienteYAntiguo leaves answer at 255 or gives no
        ' most recent date. AuditarSalarios then exits at its SelectedIndex check.
        If Variables.answer = 255 OrElse Variables.FechaMasReciente = "" Then Exit Sub
        Dim anoReciente As Integer = CInt(Variables.FechaMasReciente.Substring(0, 4))
        Dim anoAntiguo As Integer = CInt(Variables.FechaMasVieja.Substring(0, 4))
        For ano As Integer = anoReciente To anoAntiguo Step -1
            ComboBox1.Items.Add(ano.ToString())
        Next

        ' Runs during Load while FlagStart is set, so selecting the first year does not start an
        ' audit yet.
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Groups payroll rows by trimmed employee code. HAVING keeps only employees with at least one
    ''' regular (EmpAgrNs=0) and one agricultural (EmpAgrNs=1) row across all years. Posting counts
    ''' and wage sums cover only rows whose FechaNm starts with the chosen year. Null TotSujMR or
    ''' TotSujMA count as zero. EstadoEmp is null when no Empleados row matches the code.
    ''' </summary>
    Private Sub AuditarSalarios()
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        dataTable.Rows.Clear()
        ' The year is passed as a parameter string and compared to LEFT(FechaNm,4), so it must
        ' stay a four-character text value.
        Dim ano As String = ComboBox1.SelectedItem.ToString()
        Dim sql As String = _
            "SELECT TRIM(n.CodigoNM) AS Empleado, " & _
                   "(SELECT MAX(e.Activo) FROM Empleados e WHERE TRIM(e.Codigo)=TRIM(n.CodigoNM)) AS EstadoEmp, " & _
                   "SUM(CASE WHEN EmpAgrNs=0 THEN 1 ELSE 0 END) AS HistReg, " & _
                   "SUM(CASE WHEN EmpAgrNs=1 THEN 1 ELSE 0 END) AS HistAgr, " & _
                   "SUM(CASE WHEN LEFT(FechaNm,4)=@Ano AND EmpAgrNs=0 THEN 1 ELSE 0 END) AS PostingsRegulares, " & _
                   "SUM(CASE WHEN LEFT(FechaNm,4)=@Ano AND EmpAgrNs=1 THEN 1 ELSE 0 END) AS PostingsAgricolas, " & _
                   "ROUND(SUM(CASE WHEN LEFT(FechaNm,4)=@Ano THEN COALESCE(TotSujMR,0) ELSE 0 END),2) AS Regulares, " & _
                   "ROUND(SUM(CASE WHEN LEFT(FechaNm,4)=@Ano THEN COALESCE(TotSujMA,0) ELSE 0 END),2) AS Agricolas " & _
            "FROM Nominas n GROUP BY TRIM(n.CodigoNM) " & _
            "HAVING HistReg>0 AND HistAgr>0 " & _
            "ORDER BY Empleado"
        Try
            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlCommand(sql, conn)
                    cmd.Parameters.AddWithValue("@Ano", ano)
                    Using reader As MySqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim postRegulares As Integer = CInt(reader("PostingsRegulares"))
                            Dim postAgricolas As Integer = CInt(reader("PostingsAgricolas"))
                            Dim histReg As Integer = CInt(reader("HistReg"))
                            Dim histAgr As Integer = CInt(reader("HistAgr"))
                            Dim clasificacion As String = "Mixta"
                            Dim observacion As String = "Revisar clasificación de salarios"
                            ' These defaults stand when the whole-history counts are equal. For
                            ' example, 4 regular and 4 agricultural rows leave "Mixta" with the
                            ' general review note.
                            Dim estado As String = "No localizado"


                            ' Activo 0 maps to "Activo" and any other number to "Inactivo".
                            ' InitializeRow paints "Inactivo" red.
                            If Not IsDBNull(reader("EstadoEmp")) Then
                                estado = If(CInt(reader("EstadoEmp")) = 0, "Activo", "Inactivo")
                            End If
                            ' Classification comes from the whole history, and the note from this
                            ' year only. For example, HistReg 10, HistAgr 3 and one agricultural
                            ' posting this year give "Regular" with "Revisar postings agrícolas".
                            ' With no agricultural posting this year the note would be "Sin
                            ' discrepancias este año".
                            If histReg > histAgr Then
                                clasificacion = "Regular"
                                observacion = If(postAgricolas > 0, "Revisar postings agrícolas", "Sin discrepancias este año")
                            ElseIf histAgr > histReg Then
                                clasificacion = "Agrícola"
                                observacion = If(postRegulares > 0, "Revisar postings regulares", "Sin discrepancias este año")
                            End If
                            dataTable.Rows.Add(
                                reader("Empleado").ToString(),
                                postRegulares, postAgricolas,
                                CDec(reader("Regulares")), CDec(reader("Agricolas")),
                                clasificacion, observacion, estado
                            )
                        End While
                    End Using
                End Using
                ' The message is shown only after a successful read that returned no rows. A
                ' failed query goes to the Catch below instead.
                If dataTable.Rows.Count = 0 Then RenvoDor.Show("No se encontraron discrepancias en los salarios.", MsgBoxStyle.Information, "Atención")
            End Using
        Catch ex As Exception
            RenvoDor.Show("Error en auditoría: " & ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

#End Region

#Region "Modo Datos Incompletos"

    ''' <summary>
    ''' Reads every employee and runs a fixed set of field checks. Each failed check becomes its own
    ''' grid row, so an employee missing both city and country gets two rows. Employees that pass
    ''' every check add nothing.
    ''' </summary>
    Private Sub AuditarDatosIncompletos()
        dataTable.Rows.Clear()
        Dim sql As String = "SELECT * FROM Empleados ORDER BY Codigo"
        Try
            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlCommand(sql, conn)
                    Using reader As MySqlDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim codigo As String = reader("Codigo").ToString().Trim()
                            Dim estado As String = "No localizado"
                            If Not IsDBNull(reader("Activo")) Then
                                estado = If(CInt(reader("Activo")) = 0, "Activo", "Inactivo")
                            End If
                            ' Each check uses its own key, so no key is added twice for one
                            ' employee.
                            Dim errores As New Dictionary(Of String, String)
                            '' SEGURO SOCIAL
                            If reader("SegSoc").ToString().Trim().Length < 9 Then
                                errores.Add("Seguro Social", "Número de Seguro Social incompleto")
                            End If
                            '' ESTADO CIVIL
                            If reader("EstCivil").ToString() <> "C" AndAlso reader("EstCivil").ToString() <> "S" Then
                                errores.Add("Estado Civil", "Estado civil incorrecto")
                            End If
                            '' DEPARTAMENTO
                            If reader("Departamento").ToString().Trim() = "" Then
                                errores.Add("Departamento", "Departamento no especificado")
                            End If
                            '' FECHA DE NACIMIENTO
                            If reader("FechaNac").ToString().Trim() = "" Then
                                errores.Add("Fecha de Nacimiento", "Fecha de nacimiento no especificada")
                            End If
                            '' TIPO POR HORA
                            If Val(reader("TipoHora1").ToString()) = 0 Then
                                errores.Add("Tipo por Hora", "Tipo por hora en cero")
                            End If
                            '' CLASIFICACION DEL FONDO
                            If reader("ClaFondo").ToString().Trim() = "" Then
                                errores.Add("Clasificación Fondo", "Clasificación del Fondo incompleta")
                            End If
                            '' PRIMERA LINEA DE DIRECCION
                            If reader("Dire1").ToString().Trim() = "" Then
                                errores.Add("Dirección", "Primera línea de dirección incompleta")
                            End If
                            '' CIUDAD
                            If reader("Ciudad").ToString().Trim() = "" Then
                                errores.Add("Ciudad", "Ciudad no especificada")
                            End If
                            '' PAIS
                            If reader("Pais").ToString().Trim() = "" Then
                                errores.Add("País", "País no especificado")
                            End If
                            '' ZIPCODE
                            Dim zip As String = reader("ZipCode").ToString().Trim()
                            ' A seven-character code gets two leading zeros so it is checked as
                            ' nine digits. For example, "1234567" becomes "001234567", which
                            ' passes. "00012" fails because it starts with "000", and "1234" fails
                            ' on length.
                            If zip.Length = 7 Then zip = "00" & zip
                            If Not (zip.Length = 5 OrElse zip.Length = 9) OrElse zip.StartsWith("000") Then
                                errores.Add("Zip Code", "Zip Code incompleto o incorrecto")
                            End If
                            For Each error_info In errores
                                dataTable.Rows.Add(codigo, error_info.Key, error_info.Value, estado)
                            Next
                        End While
                    End Using
                End Using
                If dataTable.Rows.Count = 0 Then RenvoDor.Show("No se encontraron empleados con datos incompletos.", MsgBoxStyle.Information, "Atención")
            End Using
        Catch ex As Exception
            RenvoDor.Show("Error en auditoría: " & ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

#End Region

#Region "Controles"

    ''' <summary>
    ''' Reruns the audit when the report changes after startup. Rows are cleared first so the old
    ''' report's rows are gone before its columns are rebuilt.
    ''' </summary>
    Private Sub UltraComboEditor1_ValueChanged(sender As Object, e As EventArgs) Handles UltraComboEditor1.ValueChanged
        If Variables.FlagStart OrElse UltraComboEditor1.SelectedIndex = -1 Then Exit Sub
        dataTable.Rows.Clear()
        ProcesarAuditoria()
    End Sub

    ''' <summary>
    ''' The chosen year is saved to user settings before the wage audit reruns, when the wage
    ''' report is the one selected.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Variables.FlagStart OrElse ComboBox1.SelectedIndex = -1 Then Exit Sub
        My.Settings.AutAno = ComboBox1.SelectedItem.ToString()
        My.Settings.Save()
        If UltraComboEditor1.SelectedIndex = 0 Then AuditarSalarios()
    End Sub

    ''' <summary>
    ''' Builds a DataView RowFilter that matches the search text anywhere in Empleado. Quotes are
    ''' doubled and the LIKE wildcards and "[" are bracketed so they match literally. For example,
    ''' "O'Ne%" becomes "Empleado LIKE '%O''Ne[%]%'". Empty text removes the filter.
    ''' </summary>
    Private Sub UltraTextEditor1_ValueChanged(sender As Object, e As EventArgs) Handles UltraTextEditor1.ValueChanged
        If Variables.FlagStart OrElse Not dataTable.Columns.Contains("Empleado") Then Exit Sub
        Dim filtro As String = UltraTextEditor1.Text.Trim()
        filtro = filtro.Replace("'", "''").Replace("[", "[[]")
        filtro = filtro.Replace("%", "[%]").Replace("*", "[*]")
        dataTable.DefaultView.RowFilter = If(filtro = "", "", "Empleado LIKE '%" & filtro & "%'")
    End Sub

    ''' <summary>
    ''' Closing the dropdown also reruns the current report, even when the selection did not change.
    ''' </summary>
    Private Sub UltraComboEditor1_AfterCloseUp(sender As Object, e As EventArgs) Handles UltraComboEditor1.AfterCloseUp
        If Variables.FlagStart OrElse UltraComboEditor1.SelectedIndex = -1 Then Exit Sub
        ProcesarAuditoria()
    End Sub

#End Region

#Region "Excel"

    ''' <summary>
    ''' Exports the rows currently visible through DefaultView, so an active search filter limits
    ''' the export.
    ''' </summary>
    Private Sub ExportarExcel()
        Dim dataView = dataTable.DefaultView
        If dataView.Count = 0 Then
            RenvoDor.Show("No hay datos para exportar.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        Try
            Dim excelApp As New Excel.Application()
            Dim workbook As Excel.Workbook = excelApp.Workbooks.Add()
            Dim worksheet As Excel.Worksheet = workbook.Worksheets(1)
            worksheet.Name = "Auditoría"
            ' Rows 1–3 hold the header text, row 4 is left blank, captions go in row 5 and data
            ' starts at row 6.
            worksheet.Cells(1, 1) = SysDatos.sNombrePat
            worksheet.Cells(2, 1) = UltraComboEditor1.Text
            worksheet.Cells(3, 1) = "Año: " & ComboBox1.Text
            worksheet.Range("A1:A3").Font.Bold = True
            Dim totalColumnas As Integer = dataTable.Columns.Count
            For i As Integer = 0 To totalColumnas - 1
                ' Captions come from the grid columns, so the sheet headings match what the user
                ' sees rather than the table's column names.
                worksheet.Cells(5, i + 1) = UltraGrid1.DisplayLayout.Bands(0).Columns(dataTable.Columns(i).ColumnName).Header.Caption
            Next
            ' The data is copied into a 2-D array and written in a single Value2 assignment,
            ' instead of one interop call per cell. For example, 12 rows and 8 columns fill A6
            ' through H17, since 12 + 5 = 17.
            Dim data(dataView.Count - 1, totalColumnas - 1) As Object
            For fila As Integer = 0 To dataView.Count - 1
                For columna As Integer = 0 To totalColumnas - 1
                    data(fila, columna) = dataView(fila)(columna)
                Next
            Next
            worksheet.Range(worksheet.Cells(6, 1), worksheet.Cells(dataView.Count + 5, totalColumnas)).Value2 = data
            With worksheet.Range(worksheet.Cells(5, 1), worksheet.Cells(5, totalColumnas))
                .Font.Bold = True
                .Interior.Color = ColorTranslator.ToOle(Color.FromArgb(220, 242, 220))
            End With
            ' Column formats follow the DataTable types: Decimal wage columns get two decimals and
            ' Integer posting counts get none.
            For i As Integer = 0 To totalColumnas - 1
                If dataTable.Columns(i).DataType = GetType(Decimal) Then
                    worksheet.Columns(i + 1).NumberFormat = "#,##0.00"
                End If
                If dataTable.Columns(i).DataType = GetType(Integer) Then
                    worksheet.Columns(i + 1).NumberFormat = "#,##0"
                End If
            Next
            worksheet.Columns.AutoFit()
            ' The workbook is handed to the user open and unsaved; this method never saves or
            ' closes it.
            excelApp.Visible = True
        Catch ex As Exception
            RenvoDor.Show("Error exportando a Excel: " & ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
    End Sub

#End Region

#Region "Botones"

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' The parent is read before Dispose, because the form is disposed before the main screen
        ' is shown again.
        Dim parent As MdiMain = CType(Me.MdiParent, MdiMain)
        Me.Dispose()
        parent.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' Passes the whole form, so the report is built from this form's state by
        ' PrintAuditoriaPDF.
        PrintForms.PrintAuditoriaPDF(Me)
    End Sub

    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        ExportarExcel()
    End Sub

#End Region

End Class
