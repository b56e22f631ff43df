Imports System.Data.OleDb

Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Imports System.Drawing.Printing
Imports MySqlConnector
Imports System.Data.Common

Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a six-column per-payment layout keyed by "Fecha Pago", the column whose marker texts
    ''' ("Total Tomado", "Vacaciones/Enfermedad Disponibles", "RESUMEN") drive the row styling in
    ''' UltraGrid1_InitializeRow.
    ''' </summary>
    Private Sub SetGridVacUnoSolo()
        Const PerformAutoSync = True
        Dim band As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)
        Dim column As DataColumn
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "VACACIONES Y ENFERMEDAD"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                .Override.AllowUpdate = DefaultableBoolean.False
            End With
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(CType(254, Byte), CType(228, Byte), CType(209, Byte))
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.CellAppearance.TextVAlign = VAlign.Middle

            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With
        ' Clearing columns and rows, binding the empty table and clearing saved layouts drops the
        ' previous layout's schema before the new columns are added; the grid then picks up the
        ' added columns through the binding, which is why Bands(0).Columns can be indexed
        ' afterwards.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()
        column = New DataColumn
        column = New DataColumn("Fecha Pago", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Número Cheque", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Horas Vac", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Pago Vac", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Horas Enf", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Pago Enf", GetType(String))
        dataTable.Columns.Add(column)
        column = Nothing

        ' Auto-resize runs before any rows exist; the fixed widths set below replace its result
        ' for every column of this layout.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(PerformAutoSync, PerformAutoSizeType.VisibleRows)

        With UltraGrid1.DisplayLayout.Bands(0)
            ' Columns are addressed by index, which follows the order of the Add calls above, so
            ' reordering those calls also changes which column gets which width and alignment.
            .Columns(0).CellAppearance.TextHAlign = HAlign.Center
            .Columns(0).Width = 100
            .Columns(1).CellAppearance.TextHAlign = HAlign.Center
            .Columns(1).Width = 100
            .Columns(2).CellAppearance.TextHAlign = HAlign.Center
            .Columns(2).Width = 100
            .Columns(3).CellAppearance.TextHAlign = HAlign.Right
            .Columns(3).Width = 180
            .Columns(4).CellAppearance.TextHAlign = HAlign.Center
            .Columns(4).Width = 100
            .Columns(5).CellAppearance.TextHAlign = HAlign.Right
            .Columns(5).Width = 180
        End With
    End Sub

    ''' <summary>
    ''' Builds the nine-column employee layout for the vacation and sick-leave run; the column names
    ''' here must match the keys ShowVacEnf writes, or adding a row throws.
    ''' </summary>
    Private Sub SetGridVac()
        Const PerformAutoSync = True
        Dim band As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)
        Dim column As DataColumn
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "VACACIONES Y ENFERMEDAD"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
                .Override.AllowUpdate = DefaultableBoolean.False
            End With
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(CType(254, Byte), CType(228, Byte), CType(209, Byte))
            .Override.CellAppearance.TextHAlign = HAlign.Right
            .Override.CellAppearance.TextVAlign = VAlign.Middle

            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.DefaultRowHeight = 30
        End With
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()
        column = New DataColumn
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
        column = New DataColumn("Hrs Vac", GetType(String))
        dataTable.Columns.Add(column)
        column = New DataColumn("Hrs Enf", GetType(String))
        dataTable.Columns.Add(column)
        column = Nothing

        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(PerformAutoSync, PerformAutoSizeType.VisibleRows)

        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            ' Text columns only get a minimum width: an auto-sized width of 120 is raised to 180,
            ' while 250 is kept. The two hour columns keep their auto width and the right
            ' alignment set on the override.
            If .Columns(0).Width < 180 Then .Columns(0).Width = 180
            .Columns(1).CellAppearance.TextHAlign = HAlign.Left
            If .Columns(1).Width < 180 Then .Columns(1).Width = 180
            .Columns(2).CellAppearance.TextHAlign = HAlign.Center
            .Columns(2).Width = 100
            .Columns(3).CellAppearance.TextHAlign = HAlign.Left
            If .Columns(3).Width < 180 Then .Columns(3).Width = 180
            .Columns(4).CellAppearance.TextHAlign = HAlign.Left
            If .Columns(4).Width < 180 Then .Columns(4).Width = 180
            .Columns(5).CellAppearance.TextHAlign = HAlign.Left
            If .Columns(5).Width < 180 Then .Columns(5).Width = 170
            .Columns(6).CellAppearance.TextHAlign = HAlign.Left
            If .Columns(6).Width < 180 Then .Columns(6).Width = 150
        End With
    End Sub

    ''' <summary>
    ''' Turns one CalculoVacEnf result into a new row of dataTable; it depends on the SetGridVac
    ''' columns, since writing to a column name that does not exist throws.
    ''' </summary>
    Private Sub ShowVacEnf(ByVal Resultado As Vac_Enf_Bono_Mat.ResultadoVacEnf)
        Dim row As DataRow
        row = dataTable.NewRow
        row("Código Empleado") = Resultado.Codigo
        ' Name parts are joined with single spaces and only the outer spaces are trimmed.
        row("Nombre Empleado") = Trim(Resultado.Nombre & " " & Resultado.Inicial & " " & Resultado.ApellidoPat & " " & Resultado.ApellidoMat)
        row("Fecha Ingreso") = FechaInvertBackE(Resultado.FechaIngreso)
        row("Puesto") = Resultado.Puesto
        row("Departamento") = Resultado.Departamento
        ' Placeholder markers in Proyecto and Categoría become empty cells while other text passes
        ' through unchanged, e.g. "&SNP" gives "" and "Obra Norte" stays "Obra Norte".
        row("Proyecto") = CleanTextOrEmpty(Resultado.Proyecto, "&SNP", "&NSP", "&NBSP", "&NBSP;")
        row("Categoría") = CleanTextOrEmpty(Resultado.Categoria, "&SNC", "&NBSP", "&NBSP;")
        ' FormatNumber with 0 decimals rounds to whole hours and adds the culture's group
        ' separator, e.g. 1234.6 becomes "1,235" under an English culture; the column is text, so
        ' the grid sorts it as strings.
        row("Hrs Vac") = FormatNumber(Resultado.HorasVacDisponibles, 0)
        row("Hrs Enf") = FormatNumber(Resultado.HorasEnfDisponibles, 0)
        dataTable.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Returns True for Nothing, DBNull, or text equal to one of the tokens once case, surrounding
    ''' spaces and non-breaking spaces are ignored; partial matches do not count.
    ''' </summary>
    Private Function IsPlaceholderText(ByVal s As Object, ByVal ParamArray tokens() As String) As Boolean
        'placeholders equivalentes a vacío
        If s Is Nothing OrElse s Is DBNull.Value Then Return True

        ' Non-breaking spaces (U+00A0) are turned into ordinary spaces first so Trim can remove
        ' them, e.g. a value of NBSP + "&nbsp" + NBSP is tested as "&NBSP".
        Dim txt As String = CStr(s)

        ' Normaliza los posibles espacios “invisibles”
        txt = txt.Replace(ChrW(160), " "c)   ' NBSP unicode

        ' Quita espacios, pasa a mayúsculas
        Dim test As String = txt.Trim().ToUpperInvariant()

        ' Compara exacto contra cada token conocido
        For Each t In tokens
            ' Tokens get the same trim and upper-casing, so "&nbsp;" and "&NBSP;" are equivalent.
            If test = t.Trim().ToUpperInvariant() Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns "" for Nothing, DBNull or a placeholder and the value as text otherwise; the space
    ''' normalisation in IsPlaceholderText affects only the test, not the returned string.
    ''' </summary>
    Private Function CleanTextOrEmpty(ByVal s As Object, ByVal ParamArray tokens() As String) As String
        If IsPlaceholderText(s, tokens) Then
            Return ""
        End If

        ' Si es un String ya real, lo regresamos
        If Not (s Is Nothing) AndAlso Not (s Is DBNull.Value) Then
            Return CStr(s)
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Empties the grid by selecting every row and deleting the selection with the prompt turned
    ''' off, so no confirmation dialog interrupts the runs that call it.
    ''' </summary>
    Private Sub ClearGridMain()
        UltraGrid1.Selected.Rows.AddRange(UltraGrid1.Rows.All)
        UltraGrid1.DeleteSelectedRows(False)
    End Sub

    ''' <summary>
    ''' Styles each row as the grid initialises it, using marker text the processing routines write
    ''' into the first column instead of a separate row-type field.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Every layout lacks some of the columns named here, so reading a missing cell throws and
        ' the empty Catch ends that block; keeping the "Total del Bono" check in its own Try lets
        ' it still run in the employee layouts, which have no "Fecha Pago" column.
        Try
            If e.Row.Cells.Item("Fecha Pago").Value = "Total Tomado" Then
                e.Row.Appearance.BackColor = Color.Gold
                e.Row.Appearance.ForeColor = Color.Black
            End If

            If e.Row.Cells.Item("Fecha Pago").Value = "Vacaciones/Enfermedad Disponibles" Then
                e.Row.Appearance.BackColor = Color.FromArgb(248, 250, 210)
                e.Row.Appearance.BackColor2 = Color.FromArgb(248, 250, 210)
                e.Row.Appearance.ForeColor = Color.Black
                e.Row.Appearance.FontData.Bold = DefaultableBoolean.True
            End If

            If e.Row.Cells.Item("Fecha Pago").Value = "RESUMEN" Then
                For Each cell As UltraGridCell In e.Row.Cells
                    cell.Appearance.FontData.Bold = DefaultableBoolean.True
                Next
            End If

            ' Applies only while Tip is True and also needs "Departamento" and "Proyecto" columns,
            ' so in the per-payment layout it throws and is ignored.
            If Tip Then
                If e.Row.Cells.Item("Fecha Pago").Text = "" AndAlso e.Row.Cells.Item("Departamento").Text <> "" AndAlso e.Row.Cells.Item("Proyecto").Text <> "" Then
                    e.Row.Appearance.BackColor = Color.FromArgb(248, 250, 210)
                    e.Row.Appearance.BackColor2 = Color.FromArgb(248, 250, 210)
                    e.Row.Appearance.ForeColor = Color.Black
                End If
            End If

        Catch
            'Nothing
        End Try

        Try
            ' Marks the bonus total row added at the end of ProcesarBusquedaBonoTodos; the text
            ' must match the one written there exactly.
            If e.Row.Cells.Item("Código Empleado").Value = "Total del Bono" Then
                e.Row.Appearance.BackColor = Color.FromArgb(248, 250, 210)
                e.Row.Appearance.BackColor2 = Color.FromArgb(248, 250, 210)
                e.Row.Appearance.ForeColor = Color.Black
                For Each cell As UltraGridCell In e.Row.Cells
                    cell.Appearance.FontData.Bold = DefaultableBoolean.True
                Next
            End If
        Catch
            'Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the preview with landscape pages, a dialog covering the whole working area and the
    ''' grid scaled to fit one page wide.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            ' PrintDocument margins are in hundredths of an inch, so 40 is 0.4 inch.
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.PrintPreviewSettings
            'the location of the dialog
            .DialogLeft = System.Windows.Forms.SystemInformation.WorkingArea.X
            .DialogTop = System.Windows.Forms.SystemInformation.WorkingArea.Y
            .DialogWidth = System.Windows.Forms.SystemInformation.WorkingArea.Width
            .DialogHeight = System.Windows.Forms.SystemInformation.WorkingArea.Height
        End With

        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            ' valor supplies both the page header text and the document name.
            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = HAlign.Center
            ' "<#>" in the footer is replaced by the page number.
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = HAlign.Right
            .PageFooterAppearance.FontData.Italic = DefaultableBoolean.False
            .PageFooterBorderStyle = UIElementBorderStyle.Solid
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
            .ClippingOverride = ClippingOverride.Yes
        End With

        e.PrintDocument.DocumentName = valor
    End Sub

    ''' <summary>
    ''' Sets up direct printing; the page settings are repeated rather than shared with the preview
    ''' handler and differ slightly (top margin 25 instead of 40, italic footer, bordered header),
    ''' so a layout change has to be made in both places.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint
        e.PrintDocument.DocumentName = valor
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 25
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1

            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = HAlign.Center
            .PageHeaderBorderStyle = UIElementBorderStyle.Solid

            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = HAlign.Right
            .PageFooterAppearance.FontData.Italic = DefaultableBoolean.True
            .PageFooterBorderStyle = UIElementBorderStyle.Solid

            .ClippingOverride = ClippingOverride.Yes
        End With

        With e.PrintLayout.Bands(0).Header
            ' answer = 112 keeps the on-screen colours on paper; any other value prints a plain
            ' black-on-transparent header with white cells. Both processing runs set answer back
            ' to 0 when they finish.
            If Not answer = 112 Then
                .Appearance.BackColor = Color.Transparent
                .Appearance.ForeColor = Color.Black
                e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
            Else
                .Appearance.BackColor = Color.CornflowerBlue
                .Appearance.ForeColor = Color.White
                e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
                e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(CType(254, Byte), CType(228, Byte), CType(209, Byte))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid with every active employee's available vacation and sick-leave hours as of
    ''' today.
    ''' </summary>
    Private Sub ProcesarBusquedaVacEnfTodos()
        Dim results As List(Of Vac_Enf_Bono_Mat.ResultadoVacEnf)

        ' SetGridVac rebuilds dataTable with the employee columns, then ClearGridMain deletes any
        ' rows still shown in the grid.
        SetGridVac()
        ClearGridMain()
        lbCodigos.Visible = False
        tbCodigo.Text = ""
        Me.Cursor = Cursors.WaitCursor

        ' All results are calculated in this one call before any row is shown; only the display
        ' loop below can be interrupted.
        results = Vac_Enf_Bono_Mat.CalculoVacEnf(ConnString, Today, ConActiveList)

        For Each item In results
            ShowVacEnf(item)
            ' DoEvents lets the form handle clicks between rows; if that sets Wk to False, the
            ' jump to Salir skips the rebind and leaves ub5, ub7 and tbCodigo unchanged.
            Application.DoEvents()
            If Wk = False Then
                GoTo Salir
            End If
        Next

        ' Reached only when every result has been added.
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        tbCodigo.Enabled = True
        ub5.Visible = True
        ub7.Visible = True
' Common exit for full and interrupted runs: restores the controls, resets answer to 0 and
' restores the cursor.
Salir:
        ub1.Visible = True
        ub4.Visible = True
        ub6.Visible = True
        ub2.Visible = False
        ub3.Visible = True
        answer = 0
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Calculates the yearly bonus for each active employee, and for inactive ones when ck4 is
    ''' checked, over an October-to-September window ending in the year picked in ComboBox1, then
    ''' appends a total row.
    ''' </summary>
    Private Sub ProcesarBusquedaBonoTodos()
        Dim row As DataRow
        ' Tip False keeps the Tip highlighting in UltraGrid1_InitializeRow out of the bonus grid.
        Tip = False
        SetGridBono()
        Label2.Text = "Detalle de Bono a Pagar este año"
        Label2.Visible = True
        ' valy, valCal5 and valCal6 are zeroed before the loops; the total row reads valCal6 and
        ' valCal5 at the end.
        valy = 0
        valCal5 = 0
        valCal6 = 0

        ' Years outside 2000–2999 show the "BonoEntrarAno" message and nothing else runs.
        If ComboBox1.SelectedItem < 2000 Or ComboBox1.SelectedItem > 2999 Then
            MsgId = "BonoEntrarAno"
            ErrMsgDialog.ShowDialog()
        Else
            ' Window example: choosing 2024 gives Fech1 = "20231001" and Fech2 = "20240930";
            ' ComboBox1.Text minus 1 is numeric and is then joined as text, so both bounds are
            ' yyyyMMdd strings.
            Fech1 = CDbl(ComboBox1.Text - 1) & "1001"
            Fech2 = ComboBox1.Text & "0930"
            Temp = 0

            Dim cn As MySqlConnection = Nothing
            Dim cm As MySqlCommand
            Try
                ' Counts employees whose pay dates inside the window span more than 182 days from
                ' first to last FechaNM; FechaNM is parsed with '%Y%m%d' and compared as text
                ' against the bounds, so it must hold yyyyMMdd strings. The count is stored in
                ' Temp.
                sql = "SELECT COUNT(*) AS Cnt FROM (SELECT CodigoNM FROM Nominas "
                sql &= "WHERE FechaNM>=@Fech1 AND FechaNM<=@Fech2 GROUP BY CodigoNM "
                sql &= "HAVING DATEDIFF(STR_TO_DATE(MAX(FechaNM),'%Y%m%d'),STR_TO_DATE(MIN(FechaNM),'%Y%m%d'))>182) X"
                cn = New MySqlConnection(ConnString)
                cm = cn.CreateCommand
                cn.Open()
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@Fech1", Fech1)
                cm.Parameters.AddWithValue("@Fech2", Fech2)
                ' A COUNT query always returns exactly one row, so a single Read is enough.
                rd = cm.ExecuteReader()
                rd.Read()
                Temp = CInt(rd("Cnt"))
                rd.Close()
                cn.Close()
            Catch ex As Exception
                If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
                If cn IsNot Nothing Then cn.Close()
                ' When the count query fails, the message is shown, answer is set to 255 and the
                ' run jumps to Salir, so no employee is calculated.
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
                GoTo Salir
            End Try

            ClearGridMain()
            lbCodigos.Visible = False
            tbCodigo.Text = ""
            Me.Cursor = Cursors.WaitCursor
            Label4.Visible = True
            Label5.Visible = True

            ' Steps per employee run in a fixed order: CodigoEnUso is set before CalHorasParaBono,
            ' answer is checked right after it, and answer is reset to 0 before the bonus routine
            ' so each check sees only the value left by its own step.
            For I = 0 To ConActiveList.Count - 1
                CodigoEnUso = ConActiveList.Item(I)
                Label5.Text = CodigoEnUso
                CalHorasParaBono()
                ' answer = 255 after CalHorasParaBono skips this employee without a row; it is
                ' reset so the next employee starts from 0.
                If answer = 255 Then
                    answer = 0
                    GoTo ContinuarNextPaso1
                End If
                Application.DoEvents()
                If Wk = False Then
                    GoTo Salir
                Else
                    answer = 0
                    ' AnoInUse chooses the routine: years before 2017 use GetCalBono, 2017 and
                    ' later use GetCalBonoVigente.
                    If AnoInUse < 2017 Then
                        GetCalBono()
                    Else
                        GetCalBonoVigente()
                    End If
                    ' When the bonus routine leaves answer = 1 and ck1 or ck2 is checked, the
                    ' employee gets no row; in every other case ShowCantidades adds one.
                    If answer = 1 AndAlso (ck1.Checked = True Or ck2.Checked = True) Then
                        GoTo ContinuarNextPaso1
                    Else
                        ShowCantidades()
                    End If
                End If
ContinuarNextPaso1:
90:
            Next I

            ' Inactive employees from ConInactiveList are processed only when ck4 is checked, with
            ' the same skip and interrupt rules as the active loop.
            If ck4.Checked = True Then
                For I = 0 To ConInactiveList.Count - 1
                    CodigoEnUso = ConInactiveList.Item(I)
                    Label5.Text = CodigoEnUso
                    CalHorasParaBono()
                    If answer = 255 Then
                        answer = 0
                        GoTo ContinuarNextPaso
                    End If
                    Application.DoEvents()
                    If Wk = False Then
                        GoTo Salir
                    Else
                        answer = 0
                        If AnoInUse < 2017 Then
                            GetCalBono()
                        Else
                            GetCalBonoVigente()
                        End If
                        If answer = 1 AndAlso (ck1.Checked = True Or ck2.Checked = True) Then
                            GoTo ContinuarNextPaso
                        Else
                            ShowCantidades()
                        End If
                    End If
ContinuarNextPaso:
95:
                Next I
            End If

            ' "Total del Bono" in the first column triggers the bold total styling in
            ' UltraGrid1_InitializeRow; the other text columns are set to "" rather than left
            ' null.
            row = dataTable.NewRow
            row("Código Empleado") = "Total del Bono"
            row("Nombre Empleado") = ""
            row("Puesto") = ""
            row("Fecha Ingreso") = ""
            row("Departamento") = ""
            row("Proyecto") = ""
            row("Categoría") = ""
            ' Totals show two decimals, e.g. 15234.5 appears as "15,234.50" under an English
            ' culture.
            row("Salario/Sueldo") = FormatNumber(valCal6, 2)
            row("Bono") = FormatNumber(valCal5, 2)
            dataTable.Rows.Add(row)

            UltraGrid1.DataSource = dataTable
            UltraGrid1.DataBind()
            ' Unlike the vacation run, this run leaves tbCodigo disabled.
            tbCodigo.Enabled = False
            ub5.Visible = True
            ub7.Visible = True
            ' Clearing ActiveRow leaves no row highlighted after the rebind.
            UltraGrid1.ActiveRow = Nothing
' Reached after a full run, an interrupted run or a failed count query; an interrupted run keeps
' the rows added so far but gets no total row.
Salir:
100:
            Label4.Visible = False
            Label5.Visible = False
            ub1.Visible = True
            ub2.Visible = False
            ub3.Visible = True
            ub4.Visible = True
            ub6.Visible = True
            answer = 0
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
