Imports System.Data.SqlClient
Imports gCurVB.Cursor
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        Panel2.Visible = False
        Label10.Visible = False
        tbCodigoS.Focus()
        ' The year combos are re-enabled only when ck10 is unchecked, because ck10 keeps them
        ' locked while it is checked.
        If Not ck10.Checked Then
            cb1.Enabled = True
            cb2.Enabled = True
        End If
    End Sub

    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click
        ' valor is shared state that becomes the document name and page header when UltraGrid2 is
        ' printed, so it must be set before any print call that depends on it.
        valor = "Mostrar Pagos Contratados"
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        PrintAlReader()
        ' Resetting answer to 0 keeps a print-styling code from a previous run out of later print
        ' and check-box handlers, which test answer for 112 and 156.
        answer = 0

        UltraGrid1.Focus()
    End Sub

    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click
        ' Toggles between the two employee lists. When the active list is showing,
        ' SetListadoInactivo takes over; otherwise the active list is rebuilt here from
        ' ConActiveList.
        If Not flagp Then
            SetListadoInactivo()
        Else
            i2 = 0
            ListBox1.Items.Clear()
            ' Copies the first TotEmpActive entries of ConActiveList in order, reading them
            ' through the separate counter i2, which starts at 0.
            For i = 0 To TotEmpActive - 1
                ListBox1.Items.Add(ConActiveList(i2))
                i2 += 1
            Next
            ' The button caption names the list the next click will show, while Label1 names the
            ' list now showing.
            ub3.Text = "Listado de Empleados Inactivos"
            Label1.Text = "Listado de Empleados Activos"
            flagp = False
            tbCodigoS.Focus()
        End If
    End Sub

    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click
        ' Loads the saved column choices into the check boxes before Panel5 opens, so the panel
        ' reflects what the grid currently uses.
        ck01.Checked = False
        If FilesDef.Compdata.AnaCom Then ck01.Checked = True
        ck02.Checked = False
        If FilesDef.Compdata.AnaCon Then ck02.Checked = True
        ck03.Checked = False
        If FilesDef.Compdata.AnaPro Then ck03.Checked = True
        ck04.Checked = False
        ' ck04 is always shown unchecked and disabled, and ub9 never copies it back, so that
        ' column choice cannot be changed from this panel.
        ck04.Enabled = False
        ck05.Checked = False
        If FilesDef.Compdata.AnaDFi Then ck05.Checked = True
        ck06.Checked = False
        If FilesDef.Compdata.AnaDAd Then ck06.Checked = True
        ck07.Checked = False
        If FilesDef.Compdata.AnaPTr Then ck07.Checked = True
        ck08.Checked = False
        If FilesDef.Compdata.AnaPNr Then ck08.Checked = True
        ck09.Checked = False
        If FilesDef.Compdata.AnaODe Then ck09.Checked = True
        Panel5.Visible = True
        ' Panel5 is raised above the other panels so that it covers the grids while it is open.
        Panel5.BringToFront()
    End Sub

    Private Sub ub5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub5.Click
        ' FlagStart suppresses this handler, like the other year and date handlers, while it is
        ' set.
        If FlagStart Then Return

        ' Stores the last index of cb1 as the start year index and index 0 as the end year index.
        ' The settings are saved first, so MakeReport sees the new range.
        FilesDef.Compdata.AnoComienza = cb1.Items.Count - 1
        FilesDef.Compdata.AnoTermina = 0
        CompdataXmlSaveNormal()
        MakeReport()
        UltraGrid1.Focus()
    End Sub

    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        Panel3.Visible = False
        Panel3.Enabled = False
        ' This assumes UltraGrid1 has an active row when the detail panel is closed, because it is
        ' deselected directly.
        UltraGrid1.ActiveRow.Selected = False
        UltraGrid1.Focus()
    End Sub

    Private Sub ub7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub7.Click
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        PrintMostrarDetalle(UltraGrid2)
        answer = 0
        UltraGrid2.Focus()
    End Sub

    Private Sub ub8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub8.Click
        Panel5.Visible = False
    End Sub

    Private Sub ub9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub9.Click
        ' The wait cursor stays on until the grid has been rebuilt below.
        Cursor = Cursors.WaitCursor
        ' Each saved flag is first cleared and then set only when its box is checked, so the saved
        ' settings always match the panel. AnaUDe is always cleared, since no box sets it.
        FilesDef.Compdata.AnaCom = False
        If ck01.Checked Then FilesDef.Compdata.AnaCom = True
        FilesDef.Compdata.AnaCon = False
        If ck02.Checked Then FilesDef.Compdata.AnaCon = True
        FilesDef.Compdata.AnaPro = False
        If ck03.Checked Then FilesDef.Compdata.AnaPro = True
        FilesDef.Compdata.AnaUDe = False
        FilesDef.Compdata.AnaDFi = False
        If ck05.Checked Then FilesDef.Compdata.AnaDFi = True
        FilesDef.Compdata.AnaDAd = False
        If ck06.Checked Then FilesDef.Compdata.AnaDAd = True
        FilesDef.Compdata.AnaPTr = False
        If ck07.Checked Then FilesDef.Compdata.AnaPTr = True
        FilesDef.Compdata.AnaPNr = False
        If ck08.Checked Then FilesDef.Compdata.AnaPNr = True
        FilesDef.Compdata.AnaODe = False
        If ck09.Checked Then FilesDef.Compdata.AnaODe = True
        ' The choices are persisted before the grid is rebuilt, because SetNominasGridReg reads
        ' the column layout from the saved settings.
        CompdataXmlSaveNormal()
        ' Selects every row and deletes them with the prompt turned off (False), which empties
        ' UltraGrid1 without asking the user before it is refilled.
        UltraGrid1.Selected.Rows.AddRange(UltraGrid1.Rows.All)
        UltraGrid1.DeleteSelectedRows(False)
        SetNominasGridReg()
        ' Closes the column picker and any open detail view, so the user returns to the rebuilt
        ' list.
        Panel2.Visible = False
        Label10.Visible = False
        Panel5.Visible = False
        Cursor = Cursors.Default
    End Sub

    Private Sub ub10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub10.Click
        ' Focus is returned to the main screen before this form is disposed, so the user is not
        ' left without an active window.
        MainScreen.Activate()
        Dispose()
    End Sub

    Private Sub ub11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub11.Click
        ' An empty ExcelExt means no spreadsheet application is available, so the error dialog is
        ' shown under the message key set in MsgId instead of exporting.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
        Else
            ProcesarMosNomExcel()
        End If
    End Sub

    Private Sub ub12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub12.Click
        ' Clears the selection held by the form and the grid's own row selection before
        ' ShowBlankLine draws the empty entry line.
        ClearGridSelectActivo()
        UltraGrid1.Selected.Rows.Clear()
        ShowBlankLine()
    End Sub

    Private Sub ub13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub13.Click
        ck01.Checked = False
        ck02.Checked = False
        ck03.Checked = False
        ck04.Checked = False
        ck05.Checked = False
        ck06.Checked = False
        ck07.Checked = False
        ck08.Checked = False
        ck09.Checked = False
    End Sub

    Private Sub cb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.SelectedIndexChanged
        If FlagStart Then Return
        ' Keeps the end year from being earlier than the start year. The items are compared by
        ' numeric value, but the index is then copied across, which assumes both lists hold the
        ' same years in the same order. Setting cb2.SelectedIndex raises cb2's handler, which
        ' saves and runs MakeReport before this handler does the same.
        If Val(cb2.SelectedItem) < Val(cb1.SelectedItem) Then cb2.SelectedIndex = cb1.SelectedIndex
        ' Both indexes are stored here, because the clamp above may have moved cb2 as well.
        FilesDef.Compdata.AnoComienza = cb1.SelectedIndex
        FilesDef.Compdata.AnoTermina = cb2.SelectedIndex
        CompdataXmlSaveNormal()
        MakeReport()
    End Sub

    Private Sub cb2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.SelectedIndexChanged
        If FlagStart Then Return
        ' The same clamp as in cb1: if the chosen end year is smaller than the start year, cb2
        ' jumps back to cb1's index, and that raises this handler again with the corrected value.
        If Val(cb2.SelectedItem) < Val(cb1.SelectedItem) Then cb2.SelectedIndex = cb1.SelectedIndex
        FilesDef.Compdata.AnoTermina = cb2.SelectedIndex
        CompdataXmlSaveNormal()
        MakeReport()
    End Sub

    Private Sub rb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb3.CheckedChanged, rb4.CheckedChanged
        ' While the shared answer value is 156, the radio-button handlers do nothing, so changes
        ' made during that state do not reload the paychecks.
        If answer = 156 Then Return
        ShowNominas()
    End Sub

    Private Sub ck1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck1.CheckedChanged
        If answer = 156 Then Return
        ' Refresh repaints the form before ShowNominas runs, so the new check state is shown while
        ' the reload is in progress.
        Refresh()
        ShowNominas()
    End Sub

    Private Sub ck2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck2.CheckedChanged
        If answer = 156 Then Return
        ' Checking ck2 hides ck1, so ck1 is only offered when ck2 is off.
        If ck2.Checked Then
            ck1.Visible = False
        Else
            ck1.Visible = True
        End If
        Refresh()
        ShowNominas()
    End Sub

    ''' <summary>
    ''' Runs when either date box is about to lose focus. Only the box that still has focus is
    ''' checked. A valid entry is written back without its slashes, and an invalid one is replaced
    ''' by CurValue and focus is kept in the box.
    ''' </summary>
    Private Sub CheckFecha(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mFechaI.Validating, mFechaT.Validating
        If FlagStart Or answer = 156 Then Return
        ' TTr records that the user changed the text from the value it held when editing began,
        ' CurValue.
        If sender.text <> CurValue Then TTr = True
        c = FormatDateTime(Today, DateFormat.ShortDate)
        c = FechaCorrec(c, 0)
        ' Characters 7 to 10 of the corrected short date are taken as the year. This relies on
        ' FechaCorrec returning a fixed MM/dd/yyyy-shaped string.
        AnoInUse = c.Substring(6, 4)
        c = ""
        If mFechaI.Focused Then
            f = ParseChar(mFechaI.Text, "/")
            ' An empty box after removing the slashes is accepted as-is, so the user can clear a
            ' date.
            If f = "" Then Return
            ' Only 6-digit or 8-digit dates without separators are accepted; any other length
            ' restores the previous value.
            If Len(f) <> 6 And Len(f) <> 8 Then
                mFechaI.Text = CurValue
                mFechaI.Focus()
                Return
            End If
            ' VerificarFecha reports a bad date through the shared flag tr and leaves its
            ' normalised result in f, which is written back only when tr is False.
            VerificarFecha(f)
            If tr Then
                mFechaI.Text = CurValue
                mFechaI.Focus()
                Return
            Else
                mFechaI.Text = f
            End If
        End If
        If mFechaT.Focused Then
            f = ParseChar(mFechaT.Text, "/")
            If f = "" Then Return
            If Len(f) <> 6 And Len(f) <> 8 Then
                mFechaT.Text = CurValue
                mFechaT.Focus()
                Return
            End If
            VerificarFecha(f)
            If tr Then
                mFechaT.Text = CurValue
                mFechaT.Focus()
                Return
            Else
                mFechaT.Text = f
            End If
        End If
    End Sub

    Private Sub mFechaI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFechaI.TextChanged
        If FlagStart Then Return
        ' The report is rebuilt only once both ends of the range have text; MakeReportByDate then
        ' also requires full-length dates.
        If mFechaT.Text = "" Then Return
        MakeReportByDate()
    End Sub

    Private Sub mFechat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFechaT.TextChanged
        If FlagStart Then Return
        If mFechaI.Text = "" Then Return
        MakeReportByDate()
    End Sub

    Private Sub MakeReportByDate()
        ' Both boxes must hold a complete 10-character masked date. While the user is still
        ' typing, the TextChanged calls end here without doing anything.
        If mFechaI.Text = "" Or Len(mFechaI.Text) <> 10 Then Return
        If mFechaT.Text = "" Or Len(mFechaT.Text) <> 10 Then Return
        Dim fecha1 As String = mFechaI.Text
        f = FechaInvertE(fecha1)
        fecha1 = f
        Dim fecha2 As String = mFechaT.Text
        f = FechaInvertE(fecha2)
        fecha2 = f
        ' The converted start and end values are compared as strings. When the start is later than
        ' the end, both boxes are cleared, and their TextChanged handlers then return early
        ' because the boxes are empty.
        If fecha1 > fecha2 Then
            mFechaI.Text = ""
            mFechaT.Text = ""
            mFechaI.Focus()
        Else
            ac = fecha1
            at = fecha2
            ' The currently selected employee is captured together with the range, so ShowNominas
            ' works on the same employee and dates.
            Cod = ListBox1.SelectedItem
            ShowNominas()
        End If
    End Sub

    Private Sub Panel3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseDown, Panel4.MouseDown
        am = True
        ' The press point is kept so that each move can shift Panel3 by how far the pointer has
        ' travelled since the mouse was pressed.
        mp = New Point(e.X, e.Y)
        Cursor = Cursors.SizeAll
    End Sub

    Private Sub Panel3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseMove, Panel4.MouseMove
        ' Panel4's events are wired here too, so dragging either panel moves Panel3. For example,
        ' a press at (10,10) followed by a move to (25,14) shifts Panel3 by 15 right and 4 down.
        If am Then Panel3.Location = New Point(Panel3.Location.X + e.X - mp.X, Panel3.Location.Y + e.Y - mp.Y)
    End Sub

    Private Sub Panel3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseUp, Panel4.MouseUp
        am = False
        Cursor = Cursors.Default
    End Sub

    Private Sub Label9_MouseDown(sender As Object, e As MouseEventArgs) Handles Label11.MouseDown, Label9.MouseDown
        ' Label9 and Label11 act as extra drag handles, and they share the am and mp state with
        ' the panel handlers.
        am = True
        mp = New Point(e.X, e.Y)
        Cursor = Cursors.SizeAll
    End Sub


    Private Sub Label9_MouseMove(sender As Object, e As MouseEventArgs) Handles Label11.MouseMove, Label9.MouseMove
        ' Whichever label is dragged, it is always Panel3 that moves.
        If am Then Panel3.Location = New Point(Panel3.Location.X + e.X - mp.X, Panel3.Location.Y + e.Y - mp.Y)
    End Sub

    Private Sub Label9_MouseUp(sender As Object, e As MouseEventArgs) Handles Label11.MouseUp, Label9.MouseUp
        am = False
        Cursor = Cursors.Default
    End Sub

    Private Sub ck10_CheckedChanged(sender As Object, e As EventArgs) Handles ck10.CheckedChanged
        ' Checking ck10 locks both year combos and remembers their current items in afijoC and
        ' afijoT.
        If ck10.Checked Then
            cb1.Enabled = False
            cb2.Enabled = False
            afijoC = cb1.SelectedItem
            afijoT = cb2.SelectedItem
        Else
            cb1.Enabled = True
            cb2.Enabled = True
            ' On unchecking, the report is rebuilt by date when both date boxes hold a positive
            ' numeric value, and otherwise by the year combos.
            If Val(mFechaI.Text) > 0 And Val(mFechaT.Text) > 0 Then
                MakeReportByDate()
            Else
                MakeReport()
            End If
        End If
    End Sub

    Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
        ' Preview margins are in hundredths of an inch, and the top margin here is larger than in
        ' UltraGrid1_InitializePrint.
        e.PrintPreviewSettings.Zoom = 0.92
        e.PrintDocument.DefaultPageSettings.Landscape = True 'Sets landscape to true   
        e.PrintDocument.DefaultPageSettings.Margins.Top = 40
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        'Set the dialog box to the size of the screen.
        e.PrintPreviewSettings.DialogLeft = SystemInformation.WorkingArea.X
        e.PrintPreviewSettings.DialogTop = SystemInformation.WorkingArea.Y
        e.PrintPreviewSettings.DialogWidth = SystemInformation.WorkingArea.Width
        e.PrintPreviewSettings.DialogHeight = SystemInformation.WorkingArea.Height
        'e.DefaultLogicalPageLayoutInfo Property: Gets information that is used to 
        'transform the grid into a multipage rectangle report.
        'Stipulates how many columns of the grid will be displayed on a page.
        'By default, FitWidthToPages is set to 0 which indicates that all columns 
        'should be printed to one page.  
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Mostrar Nóminas por Empleado" 'Add a page header to your report
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ' The <#> token in the footer is replaced with the page number on each printed page.
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>." 'Add a page footer to your report
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor = Color.Transparent
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.BackColor2 = Color.Transparent
        ' ClippingOverride.Yes lets cell text be clipped to its cell on the page, so text does not
        ' spill into the next column.
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes
        e.PrintDocument.DocumentName = "Mostrar Nóminas por Empleado"  'Set the document's name. 
    End Sub

    Private Sub UltraGrid1_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint
        'Set the document's name. 
        e.PrintDocument.DocumentName = "Mostrar Nóminas por Empleado"
        e.PrintDocument.DefaultPageSettings.Landscape = True 'Sets landscape to true   
        e.PrintDocument.DefaultPageSettings.Margins.Top = 25
        e.PrintDocument.DefaultPageSettings.Margins.Left = 25
        e.PrintDocument.DefaultPageSettings.Margins.Right = 40
        e.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
        'Stipulates how many columns of the grid will be displayed on a page.
        'By default, FitWidthToPages is set to 0 which indicates that all columns 
        'should be printed to one page.  
        e.DefaultLogicalPageLayoutInfo.FitWidthToPages = 1
        e.DefaultLogicalPageLayoutInfo.PageHeader = "Mostrar Nóminas por Empleado" 'Add a page header to your report
        e.DefaultLogicalPageLayoutInfo.PageHeaderHeight = 25
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.FontData.SizeInPoints = 14
        e.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.DefaultLogicalPageLayoutInfo.PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.PageFooter = "Página <#>." 'Add a page footer to your report
        e.DefaultLogicalPageLayoutInfo.PageFooterHeight = 40
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.DefaultLogicalPageLayoutInfo.PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        e.DefaultLogicalPageLayoutInfo.PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        e.DefaultLogicalPageLayoutInfo.ClippingOverride = ClippingOverride.Yes
        ' An answer value of 112 selects the coloured print style, with a blue header and
        ' alternating row colours; any other value prints a plain black-on-white layout.
        If answer <> 112 Then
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

    ''' <summary>
    ''' Mirrors the UltraGrid1 preview settings, but the title comes from valor. valor holds
    ''' whatever was last assigned to it, ub2 being one place that sets it.
    ''' </summary>
    Private Sub UltraGrid2_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid2.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True 'Sets landscape to true   
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With
        'Set the dialog box to the size of the screen.
        With e.PrintPreviewSettings
            .DialogLeft = SystemInformation.WorkingArea.X
            .DialogTop = SystemInformation.WorkingArea.Y
            .DialogWidth = SystemInformation.WorkingArea.Width
            .DialogHeight = SystemInformation.WorkingArea.Height
        End With
        'e.DefaultLogicalPageLayoutInfo Property: Gets information that is used to 
        'transform the grid into a multipage rectangle report.
        'Stipulates how many columns of the grid will be displayed on a page.
        'By default, FitWidthToPages is set to 0 which indicates that all columns 
        'should be printed to one page.  
        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = valor 'Add a page header to your report
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageFooter = "Página <#>." 'Add a page footer to your report
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
            .ClippingOverride = ClippingOverride.Yes
        End With
        e.PrintDocument.DocumentName = valor  'Set the document's name. 
    End Sub

    ''' <summary>
    ''' The same page setup as UltraGrid1_InitializePrint, with valor used as the title and the same
    ''' 112 colour switch.
    ''' </summary>
    Private Sub UltraGrid2_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid2.InitializePrint
        'Set the document's name. 
        e.PrintDocument.DocumentName = valor
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True 'Sets landscape to true   
            .DefaultPageSettings.Margins.Top = 25
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With
        'Stipulates how many columns of the grid will be displayed on a page.
        'By default, FitWidthToPages is set to 0 which indicates that all columns 
        'should be printed to one page.  
        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = valor 'Add a page header to your report
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageFooter = "Página <#>." 'Add a page footer to your report
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .ClippingOverride = ClippingOverride.Yes
        End With
        ' answer is read at print time, so the caller must set it before printing and reset it
        ' afterwards, as ub2 and ub7 do.
        If answer <> 112 Then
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

    ''' <summary>
    ''' Draws the report heading through Imprimir, which reads its position from the shared cux and
    ''' cuy and its text from b, so each of these must be set before every print call.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmp()
        ' cux 350 is the horizontal centre used by PrintAlignCenter2. The company name, the date
        ' and the title then go on rows 30, 42 and 54.
        cux = 350 : b = FilesDef.SysDatos.sNombrePat : cuy = 30 : Imprimir.PrintAlignCenter2() ' titulo
        b = Format(CDate(Today()), "MM/dd/yyyy") : cuy = 42 : Imprimir.PrintAlignCenter2() ' fecha
        b = "Listado de Nóminas de " + Cod : cuy = 54 : Imprimir.PrintAlignCenter2()
        ' A rule of 154 underscores is drawn from x 10 under the title block.
        b = New String("_", 154) : cux = 10 : cuy = 58 : Imprimir.PrintText2() ' linea
        ' The department column caption is taken from the grid layout and padded to 25 characters,
        ' so the fixed-width column names that follow stay aligned.
        Dim h1 As String = UltraGrid1.DisplayLayout.Bands(0).Columns("ColDep").Header.Caption
        ' The column headings are printed in reduced size 7 at y 72, and the next line underlines
        ' them at the same y.
        b = "   Fecha          " + h1.PadRight(25) + "Cheque      Salario/Sueldo       Vacaciones        Enfermedad       Maternidad       Bono Navidad       Total Pagos     SegSoc/Medicare      Income Tax      Incapacidad      Seg Chof       =       Total Neto" : cuy = 72 : Imprimir.PrintReduceText(7)
        b = New String("_", 154) : cux = 10 : cuy = 72 : Imprimir.PrintText2() ' linea
    End Sub

End Class
