Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports ZenvaNor.NomProcess


Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the six column keys must exist in band 0, or the lookup fails. Description columns
    ''' are left-aligned and data columns right-aligned; InitializeRow later overrides single Datos
    ''' cells that hold text instead of numbers.
    ''' </summary>
    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        e.Layout.Bands(0).Columns("Descripción A").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Datos A").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Descripción B").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datos B").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Descripción C").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datos C").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    End Sub

    ''' <summary>
    ''' Runs once per row as UltraGrid2 binds it. It styles the row by matching label text in the
    ''' description columns, so renaming a label in the data silently drops its styling.
    ''' </summary>
    Private Sub UltraGrid2_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid2.InitializeRow
        ' Any exception from a comparison is swallowed. Once one is thrown, the remaining checks
        ' for that row are skipped, and the row keeps only the styling applied before it.
        Try

            ' Rows whose Descripción B holds one of five total labels get a gold background. The
            ' checks are independent, and exact text equality is required.
            If e.Row.Cells("Descripción B").Value = "Total Salarios" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Pagos" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Retenciones" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If

            If e.Row.Cells("Descripción B").Value = "Total Neto Nómina" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If
            If e.Row.Cells("Descripción B").Value = "Total Neto" Then
                e.Row.Appearance.BackColor = System.Drawing.Color.Gold
            End If
            ' A comment row carries text in Datos C, so that cell is left-aligned, overriding the
            ' column's right alignment from InitializeLayout.
            If e.Row.Cells("Descripción C").Value = "Comentario" Then
                e.Row.Cells("Datos C").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If

            ' The department, project, category and entity rows carry names in Datos A, so only
            ' those cells become left-aligned.
            If e.Row.Cells("Descripción A").Value = "Departamento" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If
            If e.Row.Cells("Descripción A").Value = "Proyecto" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If
            If e.Row.Cells("Descripción A").Value = "Categoría" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If
            If e.Row.Cells("Descripción A").Value = "Entidad" Then
                e.Row.Cells("Datos A").Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            End If

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Resets the T-prefixed running totals, the valCal1–valCal8 values, b1 and SumBy to empty or
    ''' zero, so the next accumulation starts from nothing.
    ''' </summary>
    Private Sub CleanTotVar()
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        valCal4 = 0
        valCal5 = 0
        valCal6 = 0
        valCal7 = 0
        valCal8 = 0
        b1 = ""
        SumBy = ""

        TPagos = 0
        TSegSocR = 0
        TIncTax = 0
        TIncapR = 0
        TSChofR = 0
        TAdici1 = 0
        TDedFi1 = 0
        TDes = 0
        TNetoNom = 0

        TPagNoTri = 0
        TPagNoT1 = 0
        TNeto = 0
        TDedFi1 = 0
        TDedFi2 = 0
        TDedFi3 = 0
        TFonReT = 0


        TAdici1 = 0
        TAdici2 = 0
        TAdici3 = 0
        TAdici4 = 0
        TAdici5 = 0

        TDPlaC1 = 0


    End Sub
    ''' <summary>
    ''' Zeroes the TT-prefixed totals, a separate tier from the ones CleanTotVar clears, so each
    ''' tier can be reset on its own.
    ''' </summary>
    Private Sub CleanTTotVar()

        TTPagos = 0
        TTSegSocR = 0
        TTIncTax = 0
        TTIncapR = 0
        TTSChofR = 0
        TTAdici1 = 0
        TTDedFi1 = 0
        TTDes = 0
        TTNetoNom = 0

        TTPagNoTri = 0
        TTPagNoT1 = 0
        TTNeto = 0
        TTDedFi1 = 0
        TTDedFi2 = 0
        TTDedFi3 = 0
        TTFonReT = 0

        TTAdici1 = 0
        TTAdici2 = 0
        TTAdici3 = 0
        TTAdici4 = 0
        TTAdici5 = 0

        TTDPlaC1 = 0

        TTPagos = 0
    End Sub

    ''' <summary>
    ''' Hides both result panels and the code label and text box, leaving the grid as the only
    ''' visible area.
    ''' </summary>
    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        answer = 156

        Panel2.Visible = False
        Panel3.Visible = False


        answer = Nothing


        Label6.Visible = False
        Label7.Visible = False
        tbCodigo.Visible = False

    End Sub

    ''' <summary>
    ''' Sets valor and FontDef before the report routine runs, because those routines and the print
    ''' handlers read these shared values.
    ''' </summary>
    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click

        valor = SysDatos.sNombrePat

        FontDef = New System.Drawing.Font(Compdata.CkFuentes, Compdata.CkPitchs)

        NomProcess.CerrarSumatraYBorrarPDF()

        ' Only values 0 to 4 of MosTipoRep map to a report; any other value prints nothing.
        If Compdata.MosTipoRep = 0 Then PrintAlReaderFirstRep()
        If Compdata.MosTipoRep = 1 Then PrintAlReaderSecondRep()
        If Compdata.MosTipoRep = 2 Then PrintAlReaderThirdRep()
        If Compdata.MosTipoRep = 3 Then PrintAlReaderfourthRep()
        If Compdata.MosTipoRep = 4 Then PrintAlReaderFifthRep()

        ' Clearing answer afterwards means a later print uses the plain styling branch in the
        ' InitializePrint handlers.
        answer = Nothing

        UltraGrid1.Focus()
    End Sub
    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click
        resetGrid()

    End Sub
    ''' <summary>
    ''' Returns the screen to browsing: Panel3 is hidden and disabled, the other panels and
    ''' UltraGrid1 are re-enabled, any selection is cleared and Flaga is reset.
    ''' </summary>
    Private Sub resetGrid()
        Panel3.Visible = False
        Panel3.Enabled = False

        Panel2.Enabled = True
        Panel1.Enabled = True
        UltraGrid1.Enabled = True

        UltraGrid1.Selected.Rows.Clear()
        UltraGrid1.Focus()
        Flaga = False
    End Sub

    ''' <summary>
    ''' Prints or previews UltraGrid2. The header text is the name plus ten trailing spaces.
    ''' </summary>
    Private Sub ub4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub4.Click
        valor = SysDatos.sNombrePat + Space(10)
        FormToPrint = ""
        FontDef = New System.Drawing.Font(Compdata.CkFuentes, Compdata.CkPitchs)
        answer = 221
        ImpAbrirPanel = 2
        ' The dialog is modal. When it closes, answer holds the choice: 121 opens a preview, 131
        ' prints, and anything else does neither.
        Imprimir.ShowDialog()
        If answer = 121 Then UltraGrid2.PrintPreview(UltraGrid2.DisplayLayout)
        If answer = 131 Then

            ' When x1 is True, answer becomes 112 before Print is called.
            ' UltraGrid2_InitializePrint reads it during that call to apply the colored header and
            ' alternating rows, so this step must come before Print.
            If x1 = True Then
                answer = 112
            Else
                answer = Nothing
            End If
            UltraGrid2.Print(UltraGrid2.DisplayLayout)
        End If
        ' Cleared only after printing finishes, so the styling flag does not carry over into the
        ' next print.
        answer = Nothing
        UltraGrid2.Focus()

    End Sub

    ''' <summary>
    ''' Deletes the payroll only after confirmation, reporting a failure through the same message
    ''' dialog.
    ''' </summary>
    Private Sub ub5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub5.Click
        MsgId = "SeguroDeBorrar"
        ErrMsgDialog.ShowDialog()

        ' A value of 1 after the confirmation dialog means the user agreed; any other value leaves
        ' the payroll untouched.
        If answer = 1 Then


            NomProcess.ProcessBorrarNomina()

            ' A value of 97 after the delete call triggers the problem message. ShowFechas and
            ' hiding Panel2 run whether or not that happened.
            If answer = 97 Then
                MsgId = "HuboProbBorrar"
                ErrMsgDialog.ShowDialog()
            End If

            ShowFechas()
            Panel2.Visible = False


        End If


    End Sub

    ''' <summary>
    ''' The parent is read before Dispose, so it is still at hand to show the main screen once this
    ''' form is gone.
    ''' </summary>
    Private Sub ub6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub6.Click
        Dim f As MdiMain = Me.MdiParent
        Me.Dispose()
        f.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub7.Click

        ' With no ExcelExt value the export stops at a message. Otherwise MosTipoRep 0 to 4
        ' selects one of five export routines, and other values export nothing.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog() : Exit Sub
        End If
        If Compdata.MosTipoRep = 0 Then ProcesarMosNomExcelTipo1()
        If Compdata.MosTipoRep = 1 Then ProcesarMosNomExcelTipo2()
        If Compdata.MosTipoRep = 2 Then ProcesarMosNomExcelTipo3()
        If Compdata.MosTipoRep = 3 Then ProcesarMosNomExcelTipo4()
        If Compdata.MosTipoRep = 4 Then ProcesarMosNomExcelTipo5()
    End Sub

    ''' <summary>
    ''' Preview setup for UltraGrid1: landscape, page header from valor, and a page-number footer.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid1.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92

        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            ' PrintDocument margins are in hundredths of an inch, so 40 is 0.4 inch. The preview
            ' top margin is 40, while printing uses 25.
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.PrintPreviewSettings
            ' The preview dialog is sized to the whole working area of the screen, excluding the
            ' taskbar.
            .DialogLeft = SystemInformation.WorkingArea.X
            .DialogTop = SystemInformation.WorkingArea.Y
            .DialogWidth = SystemInformation.WorkingArea.Width
            .DialogHeight = SystemInformation.WorkingArea.Height
        End With

        With e.DefaultLogicalPageLayoutInfo
            ' FitWidthToPages = 1 scales all columns to fit one page across; rows still break onto
            ' as many pages as needed.
            .FitWidthToPages = 1
            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' The grid replaces <#> with the current page number, so page three shows "Página 3.".
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With

        e.PrintDocument.DocumentName = valor


    End Sub
    ''' <summary>
    ''' Real print setup for UltraGrid1. Unlike the preview, it adds a border under the header and
    ''' uses an italic footer.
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
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid


            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With

        ' Only answer = 112 selects the colored output. Any other value prints a transparent
        ' header with black text on white cells.
        If answer <> 112 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(&HFE, &HE4, &HD1)
        End If
    End Sub

    ''' <summary>
    ''' Same preview settings as UltraGrid1 applied to UltraGrid2, so both grids preview alike.
    ''' </summary>
    Private Sub UltraGrid2_InitializePrintPreview(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintPreviewEventArgs) Handles UltraGrid2.InitializePrintPreview
        e.PrintPreviewSettings.Zoom = 0.92

        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 40
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With

        With e.PrintPreviewSettings
            .DialogLeft = SystemInformation.WorkingArea.X
            .DialogTop = SystemInformation.WorkingArea.Y
            .DialogWidth = SystemInformation.WorkingArea.Width
            .DialogHeight = SystemInformation.WorkingArea.Height
        End With

        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = valor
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

        e.PrintDocument.DocumentName = valor


    End Sub

    ''' <summary>
    ''' Same print settings as UltraGrid1, including the answer = 112 switch that ub4 sets when x1
    ''' is True.
    ''' </summary>
    Private Sub UltraGrid2_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid2.InitializePrint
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
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid


            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
        End With

        If answer <> 112 Then
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.Transparent
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.Black
            e.PrintLayout.Bands(0).Override.CellAppearance.BackColor = Color.White
        Else
            e.PrintLayout.Bands(0).Header.Appearance.BackColor = Color.CornflowerBlue
            e.PrintLayout.Bands(0).Header.Appearance.ForeColor = Color.White
            e.PrintLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            e.PrintLayout.Override.RowAlternateAppearance.BackColor = Color.FromArgb(&HFE, &HE4, &HD1)
        End If
    End Sub
#Region "Drag the window editor form  with the mouse"
    ''' <summary>
    ''' Starts a drag of Panel3 by recording the grab point and showing the move cursor on the form.
    ''' </summary>
    Private Sub Panel3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseDown
        ac = True
        mp = New System.Drawing.Point(e.X, e.Y)
        Cursor = Cursors.SizeAll
    End Sub

    Private Sub Panel3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseMove
        If (ac) Then
            ' Each move shifts the panel by the distance from the grab point. Pressing at (10,5)
            ' and moving to (14,8) moves the panel 4 right and 3 down, so the same spot stays
            ' under the pointer.
            Panel3.Location = New Point((Panel3.Location.X + e.X) - mp.X, (Panel3.Location.Y + e.Y) - mp.Y)
        End If
    End Sub

    Private Sub Panel3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel3.MouseUp
        ac = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Pressing on Label5 drags Panel3 too, using the same grab-offset arithmetic with Label5's
    ''' coordinates.
    ''' </summary>
    Private Sub Label5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseDown
        ac = True
        mp = New System.Drawing.Point(e.X, e.Y)
        Cursor = Cursors.SizeAll
    End Sub

    Private Sub Label5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
        If (ac) Then
            Panel3.Location = New Point((Panel3.Location.X + e.X) - mp.X, (Panel3.Location.Y + e.Y) - mp.Y)
        End If
    End Sub

    Private Sub Label5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseUp
        ac = False
        Cursor = Cursors.Default
    End Sub
#End Region

End Class
