Imports Infragistics.Win.UltraWinGrid

Partial Public Class EmpleadosMostrarDatos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the code list three at a time and prints each group as a separate UltraGrid2 print
    ''' job. For example, seven codes make groups at indexes 0, 3 and 6, so the progress maximum is
    ''' Ceiling(7 / 3) = 3. In the last group, Codigo1, Codigo2 and Codigo3 are all item 6.
    ''' </summary>
    Public Sub PrintTodos()
        If lbCodigos.Items.Count = 0 Then Exit Sub
        Dim ii As Integer = lbCodigos.Items.Count - 1
        Dim ij As Integer = 0
        Pag = 1
        ' The flag stays True through every print job and is cleared only after the loop ends.
        PNow = True
        ' Placing the grid far off screen keeps it out of sight while it is made visible so it can
        ' be filled and printed.
        Me.UltraGrid2.Left = -5000
        Me.UltraGrid2.Top = -5000
        Me.UltraGrid2.Visible = True
        Me.UltraGrid2.BringToFront()
        Imprimir.ProgressBar1.Value = 0
        Imprimir.ProgressBar1.Maximum = Math.Ceiling(lbCodigos.Items.Count / 3)
        Do While ij <= ii
            Codigo1 = lbCodigos.Items(ij)
            If ij + 1 <= ii Then
                Codigo2 = lbCodigos.Items(ij + 1)
            Else
                ' Past the end of the list, the slot reuses the previous code, so the group never
                ' holds an empty code.
                Codigo2 = Codigo1
            End If
            If ij + 2 <= ii Then
                Codigo3 = lbCodigos.Items(ij + 2)
            Else
                Codigo3 = Codigo2
            End If
            ' i6 records the index of the third slot in this group.
            i6 = Math.Min(ij + 2, ii)
            ShowDatosEmpleados3()
            UltraGrid2.Refresh()
            ' Lets the grid finish refreshing before its rows are sent to the printer, and keeps
            ' the progress bar painting.
            Application.DoEvents()
            Dim thisPrintDocument As New UltraGridPrintDocument
            thisPrintDocument.Grid = Me.UltraGrid2
            ' Each group is printed with a StandardPrintController through a new print document,
            ' so every group becomes its own print job.
            thisPrintDocument.PrintController = New System.Drawing.Printing.StandardPrintController()
            thisPrintDocument.Print()
            ' The guard keeps Value from going past Maximum, since assigning a value above Maximum
            ' throws.
            If Imprimir.ProgressBar1.Value < Imprimir.ProgressBar1.Maximum Then
                Imprimir.ProgressBar1.Value += 1
            End If
            Pag += 1
            ij = ij + 3
            Application.DoEvents()
        Loop

        PNow = False
        ' The progress form is disposed once every group has been printed.
        Imprimir.Dispose()
    End Sub


    ''' <summary>
    ''' Steps i6 back by one group of three, then closes this form and returns to the main screen.
    ''' </summary>
    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        i6 = i6 - 3
        ' The MDI parent is read before Dispose, so the main screen can still be shown after this
        ' form is released.
        Dim frm As MdiMain = DirectCast(Me.MdiParent, MdiMain)
        Me.Dispose()
        frm.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub2.Click
        ' The print font is built from the font name and pitch stored in the company settings
        ' before each print. This handler prints only the records on screen; ub8 prints all
        ' employees.
        PrintForms.FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        PrintForms.PrintDatosEmpleadosMostrados()
        ' answer is reset after printing, so a value such as 112 left from an earlier step does
        ' not affect later row painting.
        answer = 0
        Me.UltraGrid1.Focus()
    End Sub

    Private Sub ub8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub8.Click
        PrintForms.FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))
        PrintForms.PrintDatosEmpleadosTodos()
        answer = 0
        Me.UltraGrid1.Focus()
    End Sub

    Private Sub ub3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub3.Click
        ' Opens the field-selection panel on top of the grid. ub20 and ub21 act on its check
        ' boxes.
        Me.Panel5.Visible = True
        Me.Panel5.BringToFront()
    End Sub

    Private Sub ub10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MainScreen.Activate()
    End Sub

    ''' <summary>
    ''' Clears all twenty optional-field flags and then sets them again from the check boxes, so an
    ''' unchecked box always ends up False. The pairing is positional: ck01 sets aTipoHora3 and so
    ''' on, through ck20, which sets aRetSCho.
    ''' </summary>
    Private Sub ub20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub20.Click
        Compdata.aTipoHora3 = False
        Compdata.aDedFija2 = False
        Compdata.aDedFija3 = False
        Compdata.aPagTrib2 = False
        Compdata.aPagTrib3 = False
        Compdata.aPagNoTrib2 = False
        Compdata.aPagNoTrib3 = False
        Compdata.aPlanCua2 = False
        Compdata.aPlanCua3 = False
        Compdata.aPlanNoCua = False
        Compdata.aExenConc = False
        Compdata.aHorasVac = False
        Compdata.aHorasEnf = False
        Compdata.aPorcRet = False
        Compdata.aCantRet = False
        Compdata.aEmpAgric = False
        Compdata.aEmpParci = False
        Compdata.aCustCom = False
        Compdata.aVeteran = False
        Compdata.aRetSCho = False
        If ck01.Checked = True Then
            Compdata.aTipoHora3 = True
        End If
        If ck02.Checked = True Then
            Compdata.aDedFija2 = True
        End If
        If ck03.Checked = True Then
            Compdata.aDedFija3 = True
        End If
        If ck04.Checked = True Then
            Compdata.aPagTrib2 = True
        End If
        If ck05.Checked = True Then
            Compdata.aPagTrib3 = True
        End If
        If ck06.Checked = True Then
            Compdata.aPagNoTrib2 = True
        End If
        If ck07.Checked = True Then
            Compdata.aPagNoTrib3 = True
        End If
        If ck08.Checked = True Then
            Compdata.aPlanCua2 = True
        End If
        If ck09.Checked = True Then
            Compdata.aPlanCua3 = True
        End If
        If ck10.Checked = True Then
            Compdata.aPlanNoCua = True
        End If
        If ck11.Checked = True Then
            Compdata.aExenConc = True
        End If
        If ck12.Checked = True Then
            Compdata.aHorasVac = True
        End If
        If ck13.Checked = True Then
            Compdata.aHorasEnf = True
        End If
        If ck14.Checked = True Then
            Compdata.aPorcRet = True
        End If
        If ck15.Checked = True Then
            Compdata.aCantRet = True
        End If
        If ck16.Checked = True Then
            Compdata.aEmpAgric = True
        End If
        If ck17.Checked = True Then
            Compdata.aEmpParci = True
        End If
        If ck18.Checked = True Then
            Compdata.aCustCom = True
        End If
        If ck19.Checked = True Then
            Compdata.aVeteran = True
        End If
        If ck20.Checked = True Then
            Compdata.aRetSCho = True
        End If
        ' The flags are saved to the settings file and only then is the display rebuilt, so
        ' ShowDatosEmpleados reads the new choices.
        CompdataXmlSaveNormal()
        Me.Panel5.Visible = False
        ShowDatosEmpleados()
        Me.UltraGrid1.Focus()
    End Sub

    ''' <summary>
    ''' Unchecks every box but leaves the Compdata flags alone. Nothing is saved or shown until ub20
    ''' applies the choice.
    ''' </summary>
    Private Sub ub21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub21.Click
        ck01.Checked = False
        ck02.Checked = False
        ck03.Checked = False
        ck04.Checked = False
        ck05.Checked = False
        ck06.Checked = False
        ck07.Checked = False
        ck08.Checked = False
        ck09.Checked = False
        ck10.Checked = False
        ck11.Checked = False
        ck12.Checked = False
        ck13.Checked = False
        ck14.Checked = False
        ck15.Checked = False
        ck16.Checked = False
        ck17.Checked = False
        ck18.Checked = False
        ck19.Checked = False
        ck20.Checked = False

    End Sub

    ''' <summary>
    ''' Toggles the code list open or closed each time the code box is clicked.
    ''' </summary>
    Private Sub tbCodigo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbCodigos.Click

        If Me.lbCodigos.Visible = True Then
            lbCodigos.Visible = False
        Else
            lbCodigos.Visible = True
        End If
    End Sub

    Private Sub lbCodigos_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lbCodigos.MouseEnter
        ' Giving the list focus on hover lets it take keyboard and mouse-wheel input without a
        ' click first.
        lbCodigos.Focus()
    End Sub

    ''' <summary>
    ''' Shows the selected code and the next two. For example, selecting index 5 of 7 items gives
    ''' Codigo1 = item 5 and Codigo2 = Codigo3 = item 6, with i6 = Min(7, 6) = 6. If nothing is
    ''' selected, the click is ignored.
    ''' </summary>
    Private Sub lbCodigos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lbCodigos.Click
        If lbCodigos.Items.Count = 0 OrElse lbCodigos.SelectedIndex < 0 Then Exit Sub
        i = lbCodigos.SelectedIndex
        Codigo1 = lbCodigos.Items.Item(i)
        If i + 1 < lbCodigos.Items.Count Then
            Codigo2 = lbCodigos.Items.Item(i + 1)
        Else
            Codigo2 = Codigo1
        End If
        If i + 2 < lbCodigos.Items.Count Then
            Codigo3 = lbCodigos.Items.Item(i + 2)
        Else
            Codigo3 = Codigo2
        End If
        i6 = Math.Min(i + 2, lbCodigos.Items.Count - 1)
        ShowDatosEmpleados()
        UltraGrid1.Focus()
        lbCodigos.Visible = False

    End Sub

    Private Sub UltraGrid1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid1.MouseEnter
        ' Moving the pointer onto the grid closes any open code list.
        lbCodigos.Visible = False
    End Sub


    ''' <summary>
    ''' Sets up printing of the on-screen grid: landscape pages, the employer name as a centered
    ''' header, and a right-aligned italic page-number footer.
    ''' </summary>
    Private Sub UltraGrid1_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid1.InitializePrint
        valor = SysDatos.sNombrePat
        e.PrintDocument.DocumentName = "Mostrar Datos Empleados"
        With e.PrintDocument
            .DefaultPageSettings.Landscape = True
            ' PrintDocument margins are in hundredths of an inch, so the right and bottom margins
            ' here are 0.4 inch.
            .DefaultPageSettings.Margins.Top = 25 '25/100
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With
        With e.DefaultLogicalPageLayoutInfo
            ' Scales the grid so all its columns fit across one page width; only the rows flow
            ' onto extra pages.
            .FitWidthToPages = 1
            .PageHeader = valor
            .PageHeaderHeight = 25
            .PageHeaderAppearance.FontData.SizeInPoints = 14
            .PageHeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .PageHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            ' The grid replaces <#> with the current page number on each printed page.
            .PageFooter = "Página <#>."
            .PageFooterHeight = 40
            .PageFooterAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .PageFooterAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            .PageFooterBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            .ClippingOverride = Infragistics.Win.UltraWinGrid.ClippingOverride.Yes
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
        End With
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Row colors change only during PrintTodos. When answer is anything other than 112, each
        ' row's cell background is cleared to transparent. Any error while setting the color is
        ' ignored, so painting goes on.
        If PNow = False Then Exit Sub
        Try
            If answer <> 112 Then
                e.Row.CellAppearance.BackColor = Color.Transparent
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Gives the off-screen print grid the same page layout as UltraGrid1, reading the employer
    ''' name from SysDatos directly. Each group printed by PrintTodos therefore gets its own header
    ''' and footer, and its page numbers restart with every job.
    ''' </summary>
    Private Sub UltraGrid2_InitializePrint(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelablePrintEventArgs) Handles UltraGrid2.InitializePrint
        With e.PrintDocument
            .DocumentName = "Mostrar Datos Empleados"
            .DefaultPageSettings.Landscape = True
            .DefaultPageSettings.Margins.Top = 25 '25/100
            .DefaultPageSettings.Margins.Left = 25
            .DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Bottom = 40
        End With
        With e.DefaultLogicalPageLayoutInfo
            .FitWidthToPages = 1
            .PageHeader = SysDatos.sNombrePat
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
            .PageHeaderAppearance.BackColor = Color.Transparent
            .PageHeaderAppearance.BackColor2 = Color.Transparent
        End With
    End Sub

End Class
