Option Explicit On

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints ug1 as the adjustment report. Every Imprimir call draws the text held in b at the
    ''' position held in cux and cuy, so each value must be set before its call.
    ''' </summary>
    Private Sub PrintAjusteNomina()
        Dim I As Integer

        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' An answer of &HFF stops here with the FaltaArchivoPDF message, before the PDF control is
        ' set up.
        If answer = &HFFS Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()

        cux = 400
        b = SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()
        b = Format(Today, "MM/dd/yyyy")
        cuy = 42
        Imprimir.PrintAlignCenter2()
        b = "Ajuste de Nómina: " & valor5
        cuy = 54
        Imprimir.PrintAlignCenter2()

        b = New String(Chr(95), 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()

        cuy = 74
        cux = 10
        b = "DESCRIPCION"
        Imprimir.PrintReduceText(5)
        For I = 1 To ug1.DisplayLayout.Bands(0).Columns.Count - 1
            cux = 150 + ((I - 1) * 50)
            b = Mid(ug1.DisplayLayout.Bands(0).Columns(I).Header.Caption, 1, 10)
            Imprimir.PrintAlignRightReduceText(5)
        Next
        b = New String(Chr(95), 154)
        cux = 10
        cuy = 78
        Imprimir.PrintText2()
        ' Rows start at y 94 and step by cy1, so the third row prints at 118.
        cy1 = 12
        cuy = 94
        Dim row As Integer
        Dim Col As Integer
        For row = 0 To ug1.Rows.Count - 1
            cux = 10
            b = ug1.Rows(row).Cells(0).Text
            Imprimir.PrintReduceText(5)
            For Col = 1 To ug1.DisplayLayout.Bands(0).Columns.Count - 1
                cux = 150 + ((Col - 1) * 50)
                b = ug1.Rows(row).Cells(Col).Text
                Imprimir.PrintAlignRightReduceNum(5)
            Next
            cuy = cuy + cy1
        Next row
        ' After the loop cuy is one row past the last one, and moving it back 8 puts the closing
        ' rule just under the last row.
        cuy = cuy - 8
        cux = 10
        b = New String(Chr(95), 154)
        Imprimir.PrintText2()

        Imprimir.PrintNow()
    End Sub

    ''' <summary>
    ''' Runs the checks in order: months first, then a list selection for whichever filter button is
    ''' checked. Only when every check passes does it lock ComboBox1 and run the monthly calculation
    ''' in mode 0.
    ''' </summary>
    Private Sub SetParaCalcular()
        FlechaLeft.Visible = False
        lbFlechaLeft.Visible = False
        FlechaRight.Visible = False
        lbFlechaRight.Visible = False

        ' The first failed check shows its message and skips the rest, so the user sees one error
        ' at a time.
        If MC = 0 Or MT = 0 Then
            MsgId = "EscojaMeses"
            ErrMsgDialog.ShowDialog()
        ElseIf rbD2.Checked And ListBox2.SelectedItem = "" Then
            MsgId = "EscojaDep"
            ErrMsgDialog.ShowDialog()
        ElseIf rbD3.Checked And ListBox2.SelectedItem = "" Then
            MsgId = "EscojaPro"
            ErrMsgDialog.ShowDialog()
        ElseIf rbD4.Checked And ListBox2.SelectedItem = "" Then
            MsgId = "EscojaCat"
            ErrMsgDialog.ShowDialog()
        ElseIf rbD5.Checked And ListBox2.SelectedItem = "" Then
            MsgId = "EscojaEnt"
            ErrMsgDialog.ShowDialog()
        Else
            ComboBox1.Enabled = False
            FoUso = 0
            ProcesarContMensuales()
        End If
    End Sub


    Private Sub rbD1_Click(sender As Object, e As EventArgs) Handles rbD1.Click
        ' FlagStart makes the click do nothing while it is set, so clicks at that time neither
        ' fill lists nor save settings.
        If FlagStart Then Return

        ' Choosing the no-filter option hides the filter list and stores CMTot as 1 through
        ' CompdataXmlSaveNormal.
        ListBox2.Visible = False
        Compdata.CMTot = 1
        CompdataXmlSaveNormal()
    End Sub

    Private Sub rbD2_Click(sender As Object, e As EventArgs) Handles rbD2.Click
        If FlagStart Then Return

        FillDep()
    End Sub

    Private Sub rbD3_Click(sender As Object, e As EventArgs) Handles rbD3.Click
        If FlagStart Then Return

        FillProy()
    End Sub

    Private Sub rbD4_Click(sender As Object, e As EventArgs) Handles rbD4.Click
        If FlagStart Then Return

        FillCat()
    End Sub

    Private Sub rbD5_Click(sender As Object, e As EventArgs) Handles rbD5.Click
        If FlagStart Then Return

        FillEnt()
    End Sub

    Private Sub ub03_Click(sender As Object, e As EventArgs) Handles ub03.Click
        ' In demo mode without SiWpd the adjustment never runs; only the demo message appears.
        If Demo = "Si" And Not SiWpd Then
            DemoMensaje()
            Me.Focus()
            Exit Sub
        End If

        If MC = 0 Or MT = 0 Then
            MsgId = "EscojaMeses"
            ErrMsgDialog.ShowDialog()
        Else
            ComboBox1.Enabled = False
            ' Unlike SetParaCalcular, the adjustment only needs the month range, not a filter
            ' selection.
            FoUso = 2
            ProcesarAjusteNomina()
        End If
    End Sub

    Private Sub ub04_Click(sender As Object, e As EventArgs) Handles ub04.Click
        SetParaCalcular()
    End Sub

    Private Sub ub05_Click(sender As Object, e As EventArgs) Handles ub05.Click
        ResetContribucionesAfter()
    End Sub

    ''' <summary>
    ''' Prints whatever the last calculation produced, chosen by FoUso. It closes the viewer and
    ''' deletes the old PDF before writing a new one.
    ''' </summary>
    Private Sub ub06_Click(sender As Object, e As EventArgs) Handles ub06.Click
        valor = SysDatos.sNombrePat
        FontDef = New Font(Compdata.CkFuentes, CSng(Compdata.CkPitchs))

        CerrarSumatraYBorrarPDF()
        If FoUso = 1 Then
            PrintDetalleDedMensuales()
            ug2.Focus()
        ElseIf FoUso = 2 Then
            CerrarSumatraYBorrarPDF()
            PrintAjusteNomina()
            ug1.Focus()
        Else '0
            valor = "Mostrar Contribuciones Mensuales"
            CerrarSumatraYBorrarPDF()
            If rbD1.Checked Then
                PrintAlReaderFirstRep()
            Else
                PrintAlReaderSecondRep()
            End If
            ' answer is cleared after the contributions print, so a later check of it does not see
            ' this print's result.
            answer = 0
            ug1.Focus()
        End If
    End Sub

    Private Sub ub07_Click(sender As Object, e As EventArgs) Handles ub07.Click
        ShowNominasParaBiSemanal()
    End Sub

    ''' <summary>
    ''' Runs the deductions summary in mode 1, so the next ub06 print gives the deductions detail.
    ''' </summary>
    Private Sub ub08_Click(sender As Object, e As EventArgs) Handles ub08.Click
        If MC = 0 Or MT = 0 Then
            MsgId = "EscojaMeses"
            ErrMsgDialog.ShowDialog()
        Else
            ComboBox1.Enabled = False
            FoUso = 1
            ProcesarInformeDeducciones()
        End If

    End Sub

    ''' <summary>
    ''' Hides Panel3 and turns the adjustment, biweekly and exit buttons back on.
    ''' </summary>
    Private Sub ub09_Click(sender As Object, e As EventArgs) Handles ub09.Click
        ub03.Enabled = True
        ub07.Enabled = True
        ub12.Enabled = True

        Panel3.Visible = False
    End Sub

    Private Sub ub10_Click(sender As Object, e As EventArgs) Handles ub10.Click
        MostrarCalculoBiSemanal()
    End Sub

    Private Sub ub11_Click(sender As Object, e As EventArgs) Handles ub11.Click
        ' Selects every item in ListBox5, one at a time.
        For I As Integer = 0 To ListBox5.Items.Count - 1
            ListBox5.SetSelected(I, True)
        Next
        ListBox5.Focus()
    End Sub

    Private Sub ub12_Click(sender As Object, e As EventArgs) Handles ub12.Click
        ' The MDI parent is read before Dispose so the main screen can still be shown after this
        ' form is gone.
        Dim I As MdiMain
        I = Me.MdiParent
        Me.Dispose()
        I.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub13_Click(sender As Object, e As EventArgs) Handles ub13.Click
        ' Clears the biweekly boxes and the ListBox5 selection together, so the boxes and the list
        ' stay in step.
        ClearBiSemanalBoxes()
        ListBox5.SelectedItems.Clear()
        ListBox5.Focus()
    End Sub

    ''' <summary>
    ''' Shortcut for the whole year: it checks the first-month and twelfth-month buttons, sets MC to
    ''' 1 and MT to 12, and then runs the same checks as ub04.
    ''' </summary>
    Private Sub ub14_Click(sender As Object, e As EventArgs) Handles ub14.Click
        rbC1.Checked = True
        rbT12.Checked = True
        MC = 1
        MT = 12
        SetParaCalcular()
    End Sub
End Class
