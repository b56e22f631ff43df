Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    'Muestra el grid para el estado de cuenta individual de préstamos.
    ''' <summary>
    ''' Muestra el DataGrid para el estado de cuenta individual de préstamos.
    ''' Configura la apariencia del grid y define las columnas principales.
    ''' Oculta los controles no necesarios para esta vista.
    ''' </summary>
    Private Sub ShowPrestamoIndividualGrid()
        ' Sets the single-loan statement look on band 0: a blue titled header, read-only cells
        ' where a click selects the whole row, alternating row colors and no row summaries.
        With UltraGrid1.DisplayLayout
            With .Bands(0)
                .HeaderVisible = True
                .Header.Caption = "ESTADO DE CUENTA INDIVIDUAL DE PRÉSTAMOS"
                .Header.Appearance.BackColor = Color.CornflowerBlue
                .Header.Appearance.ForeColor = Color.White
            End With
            .Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.RowAppearance.BackColor = Color.WhiteSmoke
            .Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
            .Override.SelectedRowAppearance.BackColor = Color.Beige
            .Override.SelectedRowAppearance.ForeColor = Color.Black
            .Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
        End With

        ' The previous report's columns and rows are dropped and the grid is rebound to the
        ' emptied table, so no column from another report carries into this one.
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        ' All six columns are String, so dates and amounts go into the table as text that is
        ' already formatted. The order here fixes the indexes 0 to 5 used for widths and alignment
        ' below.
        dataTable.Columns.Add("Fecha", GetType(String))
        dataTable.Columns.Add("Concepto", GetType(String))
        dataTable.Columns.Add("Número Cheque", GetType(String))
        dataTable.Columns.Add("Préstamo Original", GetType(String))
        dataTable.Columns.Add("Descuento", GetType(String))
        dataTable.Columns.Add("Balance", GetType(String))

        ' Columns are addressed by position, so this block must run after the six Add calls. The
        ' amount columns (3 to 5) are right-aligned, and the date and check number are centred.
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(0).Width = 110
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).Width = 350
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(2).Width = 120
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(3).Width = 140
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(4).Width = 120
            .Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(5).Width = 140
        End With

        ' Hides the year and month selectors, the option boxes and ub7, since the statement covers
        ' one employee. Label1 stays visible, and SetFechaCobertura is one place that writes its
        ' text.
        UltraGroupBox1.Visible = False
        UltraGroupBox2.Visible = False
        ComboBox1.Visible = False
        ComboBox2.Visible = False
        ComboBox3.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        ck1.Visible = False
        ck2.Visible = False
        ub7.Visible = False
        Label1.Visible = True
    End Sub

    ''' <summary>
    ''' Establece Flags para que los codigos correspondientes a la fecha de cobertura sean corregidos
    ''' de ser necesario.
    ''' </summary>
    Private Sub SetFechaCobertura()
        ' Clearing answer here means a later InitializePrint sees no F1 choice and prints in plain
        ' colors unless answer is set again.
        Variables.answer = 0
        ' Each checked start-month button sets Mco to that month's first day as MMDD and records
        ' the month number. The buttons are tested in order, so if several were checked the last
        ' one wins. If none is checked, the number stays 0 and Mco keeps its previous value.
        Dim AnoDesdePrestamos As Byte    'Se usa una 1 si es Enrero y 12 si es Diciembre, para facilitar las correciones a las fechas
        If rbc01.Checked = True Then
            Mco = "0101" : AnoDesdePrestamos = 1
        End If
        If rbc02.Checked = True Then
            Mco = "0201" : AnoDesdePrestamos = 2
        End If
        If rbc03.Checked = True Then
            Mco = "0301" : AnoDesdePrestamos = 3
        End If
        If rbc04.Checked = True Then
            Mco = "0401" : AnoDesdePrestamos = 4
        End If
        If rbc05.Checked = True Then
            Mco = "0501" : AnoDesdePrestamos = 5
        End If
        If rbc06.Checked = True Then
            Mco = "0601" : AnoDesdePrestamos = 6
        End If
        If rbc07.Checked = True Then
            Mco = "0701" : AnoDesdePrestamos = 7
        End If
        If rbc08.Checked = True Then
            Mco = "0801" : AnoDesdePrestamos = 8
        End If
        If rbc09.Checked = True Then
            Mco = "0901" : AnoDesdePrestamos = 9
        End If
        If rbc10.Checked = True Then
            Mco = "1001" : AnoDesdePrestamos = 10
        End If
        If rbc11.Checked = True Then
            Mco = "1101" : AnoDesdePrestamos = 11
        End If
        If rbc12.Checked = True Then
            Mco = "1201" : AnoDesdePrestamos = 12
        End If
        ' The end months mirror the start loop, with Mte holding the last day of the month as MMDD
        ' and the month number kept for the correction below.
        Dim AnoHastaPrestamos As Byte
        If rbt01.Checked = True Then
            Mte = "0131" : AnoHastaPrestamos = 1
        End If
        If rbt02.Checked = True Then
            Mte = "0229" : AnoHastaPrestamos = 2
        End If
        If rbt03.Checked = True Then
            Mte = "0331" : AnoHastaPrestamos = 3
        End If
        If rbt04.Checked = True Then
            Mte = "0430" : AnoHastaPrestamos = 4
        End If
        If rbt05.Checked = True Then
            Mte = "0531" : AnoHastaPrestamos = 5
        End If
        If rbt06.Checked = True Then
            Mte = "0630" : AnoHastaPrestamos = 6
        End If
        If rbt07.Checked = True Then
            Mte = "0731" : AnoHastaPrestamos = 7
        End If
        If rbt08.Checked = True Then
            Mte = "0831" : AnoHastaPrestamos = 8
        End If
        If rbt09.Checked = True Then
            Mte = "0930" : AnoHastaPrestamos = 9
        End If
        If rbt10.Checked = True Then
            Mte = "1031" : AnoHastaPrestamos = 10
        End If
        If rbt11.Checked = True Then
            Mte = "1130" : AnoHastaPrestamos = 11
        End If
        If rbt12.Checked = True Then
            Mte = "1231" : AnoHastaPrestamos = 12
        End If
        'Solo corregir si hay un error en Año hasta Mes inferior a Año desde Mes, raro porque tienen que
        'cambiarse tres datos antes de llegar aqui
        If AnoHastaPrestamos < AnoDesdePrestamos Then
            ' When the end month falls before the start month, it is pulled up to the start month.
            ' For example, start 5 and end 3 give end 5, so the range becomes May alone and rbt05
            ' is checked below. An unchecked end group leaves 0, which is also raised to the start
            ' month.
            AnoHastaPrestamos = AnoDesdePrestamos
        End If
        ' Re-checks the radio buttons and rewrites Mco and Mte from the corrected numbers, keeping
        ' the screen in step with the range actually used. A month number of 0 matches no case and
        ' leaves both untouched.
        Select Case AnoDesdePrestamos
            Case 1 : rbc01.Checked = True : Mco = "0101"
            Case 2 : rbc02.Checked = True : Mco = "0201"
            Case 3 : rbc03.Checked = True : Mco = "0301"
            Case 4 : rbc04.Checked = True : Mco = "0401"
            Case 5 : rbc05.Checked = True : Mco = "0501"
            Case 6 : rbc06.Checked = True : Mco = "0601"
            Case 7 : rbc07.Checked = True : Mco = "0701"
            Case 8 : rbc08.Checked = True : Mco = "0801"
            Case 9 : rbc09.Checked = True : Mco = "0901"
            Case 10 : rbc10.Checked = True : Mco = "1001"
            Case 11 : rbc11.Checked = True : Mco = "1101"
            Case 12 : rbc12.Checked = True : Mco = "1201"
        End Select
        Select Case AnoHastaPrestamos
            Case 1 : rbt01.Checked = True : Mte = "0131"
            Case 2 : rbt02.Checked = True : Mte = "0229"
            Case 3 : rbt03.Checked = True : Mte = "0331"
            Case 4 : rbt04.Checked = True : Mte = "0430"
            Case 5 : rbt05.Checked = True : Mte = "0531"
            Case 6 : rbt06.Checked = True : Mte = "0630"
            Case 7 : rbt07.Checked = True : Mte = "0731"
            Case 8 : rbt08.Checked = True : Mte = "0831"
            Case 9 : rbt09.Checked = True : Mte = "0930"
            Case 10 : rbt10.Checked = True : Mte = "1031"
            Case 11 : rbt11.Checked = True : Mte = "1130"
            Case 12 : rbt12.Checked = True : Mte = "1231"
        End Select
        ' Month names for the coverage text; a month number of 0 leaves its name empty.
        Dim AnoDesdePrestamos_ As String = "" : Dim AnoHastaPrestamos_ As String = ""
        Select Case AnoDesdePrestamos
            Case 1 : AnoDesdePrestamos_ = "Enero"
            Case 2 : AnoDesdePrestamos_ = "Febrero"
            Case 3 : AnoDesdePrestamos_ = "Marzo"
            Case 4 : AnoDesdePrestamos_ = "Abril"
            Case 5 : AnoDesdePrestamos_ = "Mayo"
            Case 6 : AnoDesdePrestamos_ = "Junio"
            Case 7 : AnoDesdePrestamos_ = "Julio"
            Case 8 : AnoDesdePrestamos_ = "Agosto"
            Case 9 : AnoDesdePrestamos_ = "Septiembre"
            Case 10 : AnoDesdePrestamos_ = "Octubre"
            Case 11 : AnoDesdePrestamos_ = "Noviembre"
            Case 12 : AnoDesdePrestamos_ = "Diciembre"
        End Select
        Select Case AnoHastaPrestamos
            Case 1 : AnoHastaPrestamos_ = "Enero"
            Case 2 : AnoHastaPrestamos_ = "Febrero"
            Case 3 : AnoHastaPrestamos_ = "Marzo"
            Case 4 : AnoHastaPrestamos_ = "Abril"
            Case 5 : AnoHastaPrestamos_ = "Mayo"
            Case 6 : AnoHastaPrestamos_ = "Junio"
            Case 7 : AnoHastaPrestamos_ = "Julio"
            Case 8 : AnoHastaPrestamos_ = "Agosto"
            Case 9 : AnoHastaPrestamos_ = "Septiembre"
            Case 10 : AnoHastaPrestamos_ = "Octubre"
            Case 11 : AnoHastaPrestamos_ = "Noviembre"
            Case 12 : AnoHastaPrestamos_ = "Diciembre"
        End Select
        ' The coverage text uses AnoInUse for both ends, so the range always lies within one year.
        ' It is stored in Variables.ib as well as shown in Label1.
        Variables.ib = "Cubre de " & AnoDesdePrestamos_ & " del " & Variables.AnoInUse & " Hasta " & AnoHastaPrestamos_ & " del " & Variables.AnoInUse
        Me.Label1.Text = Variables.ib
        ' Fech1 and Fech2 join the year text in ComboBox1 with the MMDD codes, so a March-only
        ' range gives the year followed by 0301 and by 0331. These use ComboBox1.Text rather than
        ' AnoInUse, so the two can differ if the combo changed while FlagStart was set.
        Variables.Fech1 = ComboBox1.Text & Mco
        Variables.Fech2 = ComboBox1.Text & Mte
    End Sub

#Region "Reporte Muestra"
    '**********************************************
    '************* Reporte Muestra ****************
    '**********************************************
    Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
        ' Preview setup: zoom at 92 percent, a landscape page, margins in hundredths of an inch,
        ' and a preview dialog sized to cover the whole desktop working area.
        e.PrintPreviewSettings.Zoom = 0.92
        Dim doc As System.Drawing.Printing.PrintDocument
        doc = e.PrintDocument
        doc.DefaultPageSettings.Landscape = True
        doc.DefaultPageSettings.Margins.Top = 40
        doc.DefaultPageSettings.Margins.Left = 25
        doc.DefaultPageSettings.Margins.Right = 40
        doc.DefaultPageSettings.Margins.Bottom = 40
        With e.PrintPreviewSettings
            .DialogLeft = SystemInformation.WorkingArea.X
            .DialogTop = SystemInformation.WorkingArea.Y
            .DialogWidth = SystemInformation.WorkingArea.Width
            .DialogHeight = SystemInformation.WorkingArea.Height
        End With

        ' FitWidthToPages = 1 scales the grid so every column fits across one page. The page
        ' header and the document name both come from Variables.valor, which must be set before
        ' printing, and the footer's <#> is the grid's page number token.
        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = Variables.valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With
        e.PrintDocument.DocumentName = Variables.valor
    End Sub

    ''' <summary>
    ''' Direct printing repeats the preview setup, but with a 25 top margin, a bordered page header
    ''' and an italic footer.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint
        e.PrintDocument.DocumentName = Variables.valor
        Dim doc As System.Drawing.Printing.PrintDocument
        doc = e.PrintDocument
        doc.DefaultPageSettings.Landscape = True
        doc.DefaultPageSettings.Margins.Top = 25
        doc.DefaultPageSettings.Margins.Left = 25
        doc.DefaultPageSettings.Margins.Right = 40
        doc.DefaultPageSettings.Margins.Bottom = 40
        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = Variables.valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With
        ' The printout keeps the on-screen blue header and alternating row colors only when
        ' Variables.answer holds Keys.F1. Any other value prints a black-on-transparent header
        ' over white cells. ub3_Click resets answer to 0 after each print, so the choice lasts one
        ' job.
        If Variables.answer <> Keys.F1 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(254, 228, 209)
        End If
    End Sub

    ' ==================================================================================================
    ' * Methods for Form Control Clicks
    ' ==================================================================================================

    Private Sub AnoAnual_SelectionChangeCommitted(ByVal sender As Object, e As EventArgs) Handles ComboBox3.SelectionChangeCommitted, ComboBox2.SelectionChangeCommitted
        ' Year changes rerun only the annual summary (FlagM 4). BeginInvoke queues the report to
        ' run after this event returns, once the combo has finished its selection change. wk is
        ' set first, the same way ub2 does before this report.
        If Variables.FlagM <> 4 Then Exit Sub 'Annual Yearly
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             wk = True
                                             ProcesarInformeAnualNomina()
                                         End Sub))
    End Sub

    ''' <summary>
    ''' Goes back to MdiMain displaying required default screen.
    ''' </summary>
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        'Botón cancel
        Dim Own As MdiMain = Me.MdiParent
        ' The parent is read into Own before Dispose, because a disposed form no longer belongs to
        ' its MDI parent. The parent then shows the main screen.
        Me.Dispose()
        Own.MostrarPantallaPrincipal()
    End Sub

    ''' <summary>
    ''' Processes informe.
    ''' </summary>
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        'Botón process
        If Variables.FlagM = 4 Then 'Resumen para el AÑO ANUAL
            ' The annual summary (4) and the loan statements (6) need no month range, so they run
            ' at once and bypass the wk toggle below.
            wk = True
            ProcesarInformeAnualNomina()
            ResetButtonsDefault()
            Exit Sub
        End If
        If Variables.FlagM = 6 Then 'Estado de las cuentas de Préstamos
            wk = True
            ProcesarInformePrestamos()
            ResetButtonsDefault()
            Exit Sub
        End If

        ' wk works as a toggle: when it is already True, a click only clears it and does nothing
        ' else. Callers that must force a reload (ck1, ck2, OpcionesEmpleados_Click) therefore set
        ' wk to False before PerformClick.
        If wk = True Then
            wk = False
            Exit Sub
        End If
        wk = True
        ' b counts the chosen ends of the range. Any checked start month sets it to 1 (it does not
        ' add), and each checked end month adds 1. With rbc03 and rbt06 checked, b is 1 + 1 = 2.
        ' With no start month, b is at most 1 and the range message is shown.
        Variables.b = 0
        If rbc01.Checked = True Then Variables.b = 1
        If rbc02.Checked = True Then Variables.b = 1
        If rbc03.Checked = True Then Variables.b = 1
        If rbc04.Checked = True Then Variables.b = 1
        If rbc05.Checked = True Then Variables.b = 1
        If rbc06.Checked = True Then Variables.b = 1
        If rbc07.Checked = True Then Variables.b = 1
        If rbc08.Checked = True Then Variables.b = 1
        If rbc09.Checked = True Then Variables.b = 1
        If rbc10.Checked = True Then Variables.b = 1
        If rbc11.Checked = True Then Variables.b = 1
        If rbc12.Checked = True Then Variables.b = 1
        If rbt01.Checked = True Then Variables.b = Variables.b + 1
        If rbt02.Checked = True Then Variables.b = Variables.b + 1
        If rbt03.Checked = True Then Variables.b = Variables.b + 1
        If rbt04.Checked = True Then Variables.b = Variables.b + 1
        If rbt05.Checked = True Then Variables.b = Variables.b + 1
        If rbt06.Checked = True Then Variables.b = Variables.b + 1
        If rbt07.Checked = True Then Variables.b = Variables.b + 1
        If rbt08.Checked = True Then Variables.b = Variables.b + 1
        If rbt09.Checked = True Then Variables.b = Variables.b + 1
        If rbt10.Checked = True Then Variables.b = Variables.b + 1
        If rbt11.Checked = True Then Variables.b = Variables.b + 1
        If rbt12.Checked = True Then Variables.b = Variables.b + 1
        ' Only FlagM 1, 2 and 3 run from here. Any other value falls through to the range message,
        ' even with a full range.
        If Variables.b = 2 Then
            If Variables.FlagM = 1 Then
                ProcesarInformeCks()
                ResetButtonsDefault()
                Exit Sub
            End If
            If Variables.FlagM = 2 Then
                ProcesarInformeRetNomina()
                ResetButtonsDefault()
                Exit Sub
            End If
            If Variables.FlagM = 3 Then
                ProcesarInformeDedNomina()
                ResetButtonsDefault()
                Exit Sub
            End If
        End If
        ' wk goes back to False so the next click runs the checks again.
        Variables.MsgId = "EscojaMesComienzoFinal"
        ErrMsgDialog.ShowDialog()
        wk = False
    End Sub

    ''' <summary>
    ''' Prints informe shown on screen.
    ''' </summary>
    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        'Botón print
        If UltraGrid1.Rows.Count = 0 Then
            ' An empty grid stops here with a message, before any print helper runs.
            Variables.MsgId = "NoExisteDataGrid"
            ShowErrorDialog(Me)
            Exit Sub
        End If
        ' Each report has its own print helper. For loans, the helper used depends on whether the
        ' single-employee statement is on screen.
        If Variables.FlagM = 1 Then PrintAlReaderCksImpresos() 'Cheques Impresos
        If Variables.FlagM = 2 Then PrintAlReaderRetencionNom() 'Retención Nomina
        If Variables.FlagM = 3 Then PrintAlReaderDeducciones() 'Deducciones Nomina
        If Variables.FlagM = 4 Then PrintAlReaderAnual() 'Informe Annual
        If Variables.FlagM = 5 Then PrintAlReaderClasFondo()
        If Variables.FlagM = 6 Then 'Prestamos
            If MostrandoPrestamoIndividual = True Then
                PrintAlReaderPrestamoIndividual()
            Else
                PrintAlReaderPrestamos()
            End If
        End If
        ' A print helper that leaves answer at 131 asks for a preview of the current layout.
        ' answer is then reset, so InitializePrint starts the next job from no choice.
        If Variables.answer = 131 Then
            UltraGrid1.PrintPreview(UltraGrid1.DisplayLayout, Infragistics.Win.UltraWinGrid.RowPropertyCategories.All)
        End If
        Variables.answer = 0
        UltraGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Only clears wk, so the next ub2 click runs the report instead of being swallowed by the
    ''' toggle.
    ''' </summary>
    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        'Botón go-previous
        wk = False
    End Sub

    ''' <summary>
    ''' Clears grid and displays default buttons.
    ''' </summary>
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        'Botón Cancel Search
        If Variables.FlagM = 6 Then
            ' In loan mode this clears the employee search: the text box and the table's RowFilter
            ' are emptied, and the full loan list is rebuilt before focus returns to the search.
            ' Other modes clear the grid and return to the start state with only ub1 and ub2
            ' visible.
            UltraTextEditor1.Text = ""
            dataTable.DefaultView.RowFilter = ""
            MostrarTodosPrestamos = True
            ProcesarInformePrestamos()
            FocoBuscarEmpleado()
            Exit Sub
        End If
        ClearGrid()
        ub1.Visible = True
        ub2.Visible = True
        ub3.Visible = False
        ub4.Visible = False
        ub5.Visible = False
        ub6.Visible = False
        Label1.Visible = False
    End Sub

    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click, ub8.Click
        'Botón Run in EXCEL
        If sender Is ub8 Then Exit Sub
        If Variables.ExcelExt = "" Then
            ' Excel export needs ExcelExt to be set. A click on ub8 lands in this handler as well
            ' but leaves it above. FlagM 5 and 6 have no export branch here, so after the check
            ' nothing more happens for them.
            Variables.MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If Variables.FlagM = 1 Then ProcesarMosChequesExcel()
        If Variables.FlagM = 2 Then ProcesarMosRetNominaExcel()
        If Variables.FlagM = 3 Then ProcesarMosDescNominaExcel()
        If Variables.FlagM = 4 Then ProcesarMosAnualNominaExcel()
    End Sub

    Private Sub ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        'Seleccionar todos los préstamos, claro en la selección de beneficios tiene que estar ST seleccionado.
        If Variables.FlagM <> 6 Then Exit Sub
        ' FlagStart stays True while the year combos are moved, so their SelectedIndexChanged
        ' handlers skip their checks and do not run the report. ComboBox2 goes to its last item
        ' and ComboBox3 to its first. Both are then recorded as the fallback years for those
        ' handlers, and a single report with every loan runs.
        Variables.FlagStart = True
        ' *** For Loan only ***
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = ComboBox2.Items.Count - 1 'De abajo hacia arriba
        If ComboBox3.Items.Count > 0 Then ComboBox3.SelectedIndex = 0 'De arriba hacia abajo
        AnoDesdeAnterior = ComboBox2.Text
        AnoHastaAnterior = ComboBox3.Text
        Variables.FlagStart = False
        MostrarTodosPrestamos = True
        ProcesarInformePrestamos()
    End Sub

    Private Sub ub8_Click(sender As Object, e As EventArgs) Handles ub8.Click
        'Botón Todos los Préstamos Totales o Reporte completo
        'Esta sección se usa para volver del estado individual a la pantalla de Préstamos Totales
        If Variables.FlagM <> 6 Then Exit Sub
        ' Going back from one employee's statement: the totals grid is rebuilt and
        ' MostrandoPrestamoIndividual is cleared before the report runs. ub3 uses that same flag
        ' to pick which loan print helper to call.
        ub8.Visible = False
        ShowPrestamosGrid()
        MostrandoPrestamoIndividual = False
        ProcesarInformePrestamos()
        ResetButtonsDefault()
        FocoBuscarEmpleado()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Ignored while FlagStart is set. Otherwise the chosen year becomes AnoInUse, which feeds
        ' the coverage label, and reports 1 to 3 are rerun.
        If Variables.FlagStart = True Then Exit Sub
        Variables.AnoInUse = ComboBox1.Text
        If Variables.FlagM = 1 Then ProcesarInformeCks()
        If Variables.FlagM = 2 Then ProcesarInformeRetNomina()
        If Variables.FlagM = 3 Then ProcesarInformeDedNomina()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Variables.FlagStart = True Then Exit Sub
        ' Mco is overwritten with the year text whatever the report. For loans (FlagM 6), both
        ' combos then need a selection and numeric text for the CInt comparison.
        Mco = ComboBox2.Text
        ' *** Following for Loan only ***
        If Variables.FlagM <> 6 Then Exit Sub
        If ComboBox2.SelectedIndex < 0 OrElse ComboBox3.SelectedIndex < 0 Then Exit Sub
        ' A start year later than the end year is refused and the previous one is put back through
        ' Text. Otherwise the new year is stored as the fallback and the loan report is rerun for
        ' the chosen years only.
        If CInt(ComboBox2.Text) > CInt(ComboBox3.Text) Then
            Variables.MsgId = "ComienzoMenorAno"
            ShowErrorDialog(Me)
            ComboBox2.Text = AnoDesdeAnterior
        Else
            AnoDesdeAnterior = ComboBox2.Text
            MostrarTodosPrestamos = False
            ProcesarInformePrestamos()
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If Variables.FlagStart = True Then Exit Sub
        ' Same check for the end year: an end year earlier than the start year is refused.
        Mte = ComboBox3.Text
        ' *** Following for Loan only ***
        If Variables.FlagM <> 6 Then Exit Sub
        If ComboBox2.SelectedIndex < 0 OrElse ComboBox3.SelectedIndex < 0 Then Exit Sub
        If CInt(ComboBox3.Text) < CInt(ComboBox2.Text) Then
            Variables.MsgId = "ComienzoMenorAno"
            ShowErrorDialog(Me)
            ' FlagStart is raised around the revert so that restoring AnoHastaAnterior does not
            ' re-enter this handler. Mte is then taken from the restored text, and focus moves to
            ' rbP2.
            Variables.FlagStart = True
            ComboBox3.SelectedIndex = ComboBox3.FindStringExact(AnoHastaAnterior)
            Variables.FlagStart = False
            Mte = ComboBox3.Text
            rbP2.Focus()
        Else
            AnoHastaAnterior = ComboBox3.Text
            MostrarTodosPrestamos = False
            ProcesarInformePrestamos()
        End If
    End Sub

    ''' <summary>
    ''' Opening any year dropdown clears the grid, so results from the old choice are not left
    ''' beside a new one.
    ''' </summary>
    Private Sub ClearGridCombo(sender As Object, e As EventArgs) Handles ComboBox1.DropDown, ComboBox3.DropDown, ComboBox2.DropDown
        ClearGrid()
    End Sub

    'Todos los Activos || Activos || Inactivos
    Private Sub rbP1_Click(sender As Object, e As EventArgs) Handles rbP1.Click
        ' Employee status filter: rbP1, rbP2 and rbP3 store 1, 2 and 3 in Compdata.MosActInac,
        ' saved at once so the choice persists. The same click also runs OpcionesEmpleados_Click,
        ' which forces a reload through ub2.
        If Variables.FlagStart = True Then Exit Sub
        ClearGrid()
        Compdata.MosActInac = 1
        CompdataXmlSaveNormal()
        If Variables.FlagM = 1 Then ProcesarInformeCks()
        If Variables.FlagM = 2 Then ProcesarInformeRetNomina()
        If Variables.FlagM = 3 Then ProcesarInformeDedNomina()
        If Variables.FlagM = 5 Then ProcesarClasificacionFondo()
    End Sub

    Private Sub rbP2_Click(sender As Object, e As EventArgs) Handles rbP2.Click
        If Variables.FlagStart = True Then Exit Sub
        ClearGrid()
        Compdata.MosActInac = 2
        CompdataXmlSaveNormal()
        wk = True ' Not waiting for something
        If Variables.FlagM = 1 Then ProcesarInformeCks()
        If Variables.FlagM = 2 Then ProcesarInformeRetNomina()
        If Variables.FlagM = 3 Then ProcesarInformeDedNomina()
        If Variables.FlagM = 5 Then ProcesarClasificacionFondo()
    End Sub

    Private Sub rbP3_Click(sender As Object, e As EventArgs) Handles rbP3.Click    'Todos los Activos || Activos || Inactivos
        If Variables.FlagStart = True Then Exit Sub
        ClearGrid()
        Compdata.MosActInac = 3
        CompdataXmlSaveNormal()
        wk = True ' Not waiting for something
        If Variables.FlagM = 1 Then ProcesarInformeCks()
        If Variables.FlagM = 2 Then ProcesarInformeRetNomina()
        If Variables.FlagM = 3 Then ProcesarInformeDedNomina()
        If Variables.FlagM = 5 Then ProcesarClasificacionFondo()
    End Sub

    Private Sub rbE1_Click(sender As Object, e As EventArgs) Handles rbE1.Click 'Mostrar igual || Regular agrupado || Crítico agrupado || Mostrar todos los empleados
        ' The grouping choice is stored in Compdata.EscRegAgr (1 to 3) and saved. These handlers
        ' have no FlagStart check, and the reload is left to OpcionesEmpleados_Click, which is
        ' wired to the same buttons.
        ClearGrid()
        Compdata.EscRegAgr = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE2_Click(sender As Object, e As EventArgs) Handles rbE2.Click
        ClearGrid()
        Compdata.EscRegAgr = 2
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbE3_Click(sender As Object, e As EventArgs) Handles rbE3.Click
        ClearGrid()
        Compdata.EscRegAgr = 3
        CompdataXmlSaveNormal()
    End Sub

    Private Sub ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click
        ' The checkbox state is saved to Compdata.GranTot. wk is then cleared so the forced ub2
        ' click processes the report instead of only resetting the toggle.
        If Variables.FlagStart = True Then Exit Sub
        If ck1.Checked = True Then
            Compdata.GranTot = True
        Else
            Compdata.GranTot = False
        End If
        CompdataXmlSaveNormal()
        wk = False
        ub2.PerformClick()
    End Sub

    Private Sub ck2_Click(sender As Object, e As EventArgs) Handles ck2.Click
        ' Same pattern for Compdata.TotalMes: save the flag, clear wk, then force ub2 to rebuild.
        If Variables.FlagStart = True Then Exit Sub
        If ck2.Checked = True Then
            Compdata.TotalMes = True
        Else
            Compdata.TotalMes = False
        End If
        CompdataXmlSaveNormal()
        wk = False
        ub2.PerformClick()
    End Sub

    Private Sub rbc_Click(sender As Object, e As EventArgs) Handles rbc01.Click, rbc02.Click, rbc03.Click, rbc04.Click,
        rbc05.Click, rbc06.Click, rbc07.Click, rbc08.Click,
        rbc09.Click, rbc10.Click, rbc11.Click, rbc12.Click,
        rbt01.Click, rbt02.Click, rbt03.Click, rbt04.Click,
        rbt05.Click, rbt06.Click, rbt07.Click, rbt08.Click,
        rbt09.Click, rbt10.Click, rbt11.Click, rbt12.Click
        ' Any month button reruns reports 1 to 3 outside start-up. wk is set first, so a following
        ' ub2 click only resets it.
        If Variables.FlagStart = True Then Exit Sub
        wk = True ' Not waiting for something
        If Variables.FlagM = 1 Then ProcesarInformeCks()
        If Variables.FlagM = 2 Then ProcesarInformeRetNomina()
        If Variables.FlagM = 3 Then ProcesarInformeDedNomina()
    End Sub

    Private Sub OpcionesEmpleados_Click(sender As Object, e As EventArgs) Handles rbP1.Click, rbP2.Click, rbP3.Click, rbE1.Click, rbE2.Click, rbE3.Click
        ' Runs together with each status or grouping button's own handler. Outside fund
        ' classification (FlagM 5) it forces ub2 to rebuild the grid, clearing wk first so the
        ' click is not swallowed.
        If Variables.FlagStart = True Then Exit Sub
        If Variables.FlagM = 5 Then Exit Sub
        wk = False
        ub2.PerformClick() ' Reload the grid!
    End Sub

#End Region

End Class
