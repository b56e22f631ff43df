Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports Gnostice.PDFOne
Imports Ionic.Zip
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ' The report lines here are written to LineaImp; Imprimir prints b, so LineaImp is b.
    Private Property LineaImp As Object
        Get
            Return b
        End Get
        Set(value As Object)
            b = value
        End Set
    End Property

    ''' <summary>
    ''' Finds the first row whose "Código Empleado" cell equals cog, ignoring case, and makes it the
    ''' active, selected and focused row. Convert.ToString turns a DBNull cell into an empty string,
    ''' so a blank code never matches a non-empty cog. When nothing matches, no row changes.
    ''' </summary>
    Private Sub SetCodigoToShow()
        UltraGrid1.DisplayLayout.ScrollBounds = ScrollBounds.ScrollToLastItem
        UltraGrid1.PerformAction(UltraGridAction.FirstRowInGrid)
        UltraGrid1.DisplayLayout.RowScrollRegions(0).Scroll(RowScrollAction.Bottom)
        cog = UCase(cog)
        For Each Row As UltraGridRow In UltraGrid1.Rows

            If UCase(Convert.ToString(Row.Cells("Código Empleado").Value)) = cog Then
                UltraGrid1.ActiveRow = Row
                UltraGrid1.ActiveColScrollRegion.Scroll(ColScrollAction.Left)
                UltraGrid1.Selected.Rows.Add(Row)
                UltraGrid1.Focus()
                Exit For
            End If
        Next
        ' This runs whether or not a row matched, so the box and the list are always reset after a
        ' lookup, including the code lbCodigos_Click has just put in tbCodigo.
        tbCodigo.Text = ""
        lbCodigos.Visible = False
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Clicking the text box toggles the code list. BringToFront keeps the list drawn over the grid
    ''' while it is shown.
    ''' </summary>
    Private Sub tbCodigo_Click(sender As Object, e As EventArgs) Handles tbCodigo.Click
        If lbCodigos.Visible = True Then
            lbCodigos.Text = ""
            lbCodigos.Visible = False
        Else
            lbCodigos.Visible = True
            lbCodigos.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Entering the grid, including through the Focus call in SetCodigoToShow, hides the list so it
    ''' does not stay open over the rows.
    ''' </summary>
    Private Sub UltraGrid1_Enter(sender As Object, e As EventArgs) Handles UltraGrid1.Enter
        lbCodigos.Visible = False
    End Sub

    ''' <summary>
    ''' Hovering gives the list focus, so it takes keyboard input without being clicked first.
    ''' </summary>
    Private Sub lbCodigos_MouseEnter(sender As Object, e As EventArgs) Handles lbCodigos.MouseEnter
        lbCodigos.Focus()
    End Sub

    ''' <summary>
    ''' Takes the clicked item as the code, publishes it in the shared CodigoEnUso, shows it in
    ''' tbCodigo and runs the lookup.
    ''' </summary>
    Private Sub lbCodigos_Click(sender As Object, e As EventArgs) Handles lbCodigos.Click
        i = lbCodigos.SelectedIndex
        cog = lbCodigos.Items(i).ToString
        lbCodigos.SetSelected(i, False)
        CodigoEnUso = cog
        tbCodigo.Text = cog
        SetCodigoToShow()
    End Sub

    ''' <summary>
    ''' Draws the first report's heading, on the first page and again on each appended page. It
    ''' centres the titles at x 350 and y 30, 42 and 54, then draws a rule of 154 underscores at y
    ''' 58, leaving cuy at 72 and cux at 10.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep1()
        cux = 350
        LineaImp = FilesDef.SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()

        LineaImp = "Nóminas de " & Fech1
        cuy = 42
        Imprimir.PrintAlignCenter2()

        LineaImp = "Regular Deds Fijas y Deds Adicionales"
        cuy = 54
        Imprimir.PrintAlignCenter2()

        LineaImp = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()

        ' The column titles are a single string printed at the cux of 10 left by the rule above.
        ' Spaces inside the string place each title, so moving a data column also means editing
        ' this spacing.
        LineaImp = "     Código Empleado               Sorteo         Núm Cheque      Total Pagos      SegSoc/Med      Income Tax      Incapacidad      Seg Chof     Ded Adic     Ded Fijas     Ded Otras     Total Ded    Total Neto    Pago no Trib    Total Neto Nomina"
        cuy = 72
        Imprimir.PrintReduceText(7)

        LineaImp = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub

    ''' <summary>
    ''' Prints the regular, fixed and additional deductions report. NoBorrarLS.pdf is unzipped from
    ''' ImpEsp.dll, and its first page is the blank sheet appended for each new page. An Answer of
    ''' 255 after the unzip shows the FaltaArchivoPDF dialog, and nothing is printed.
    ''' </summary>
    Private Sub PrintAlReaderFirstRep()
        FileToOpen = "NoBorrarLS.pdf"
        FilesDef.UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If Answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            Imprimir.InitializePDFControl()
            PrintHeadingRepNomEmpRep1()
            ' cy1 is the row pitch, cuy the current line and i3 the number of rows on the current
            ' page. Because cuy is raised before each row prints, the first row lands at y 90.
            cy1 = 10
            cuy = 80
            i3 = 0
            With UltraGrid1
                Dim row As UltraGridRow
                For Each row In .Rows

                    i2 = row.Index
                    ' The loop stops at the first "Gran Total" row, and i2 keeps that row's index
                    ' for the total block below. The total row must therefore come after all the
                    ' data rows.
                    If .Rows(i2).Cells(0).Value = "Gran Total" Then Exit For
                    ' A page holds 49 rows. Rows 1 to 49 land at y 90 to 570, and the 50th row
                    ' triggers the new page before it is printed.
                    If i3 > 48 Then
                        ' Appends page 1 of the template and moves to it before the heading is
                        ' redrawn. The heading leaves cuy at 72, the extra 6 makes 78, and the
                        ' first row on the new page prints at 88.
                        Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        Imprimir.PdfPrinter.Document.CurrentPageNo += 1            'Taking care of setting current page to the blank last page
                        PrintHeadingRepNomEmpRep1()
                        cuy += 6
                        i3 = 0
                    End If

                    cuy += cy1
                    i3 = i3 + 1
                    LineaImp = .Rows(i2).Cells(0).Value
                    LineaImp = Mid(LineaImp, 1, 22)
                    cux = 10
                    Imprimir.PrintReduceText(6)

                    LineaImp = .Rows(i2).Cells(1).Value
                    If LineaImp = "" Then LineaImp = "Sin Sortear"
                    cux = 105
                    Imprimir.PrintReduceText(6)

                    LineaImp = .Rows(i2).Cells(2).Text
                    cux = 165
                    Imprimir.PrintReduceText(6)

                    ' Cells 3 to 14 go through PrintAlignRightReduceNum. Cell 3 uses x 154, which
                    ' is less than the 165 of cell 2, so changing either position needs the
                    ' printed output checked.
                    LineaImp = .Rows(i2).Cells(3).Text
                    cux = 154
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(4).Text
                    cux = 204
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(5).Text
                    cux = 258
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(6).Text
                    cux = 309
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(7).Text
                    cux = 351
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(8).Text
                    cux = 396
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(9).Text
                    cux = 436
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(10).Text
                    cux = 480
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(11).Text
                    cux = 520
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(12).Text
                    cux = 565
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(13).Text
                    cux = 612
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(14).Text
                    cux = 680
                    Imprimir.PrintAlignRightReduceNum(6)

                Next
                '
                '       Print the grand Total row ...
                '
                LineaImp = New String("_", 154)
                ' cuy is not moved first, so this rule sits on the line of the last data row.
                cux = 10
                Imprimir.PrintText2()

                ' Leaves 12 units between that rule and the total line, 2 more than the row pitch.
                cuy += (cy1 + 2)

                ' The total prints only its label and cells 3 to 14, at the same x values as the
                ' data rows, so each sum sits under its column.
                LineaImp = .Rows(i2).Cells(0).Text
                cux = 10
                Imprimir.PrintReduceText(6)

                LineaImp = .Rows(i2).Cells(3).Text
                cux = 154
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(4).Text
                cux = 204
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(5).Text
                cux = 258
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(6).Text
                cux = 309
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(7).Text
                cux = 351
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(8).Text
                cux = 396
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(9).Text
                cux = 436
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(10).Text
                cux = 480
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(11).Text
                cux = 520
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(12).Text
                cux = 565
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(13).Text
                cux = 612
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(14).Text
                cux = 680
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = New String("_", 154)
                ' Two rules, 1 and 3 units below the total line, form a double underline. The
                ' second rule reuses LineaImp, which still holds the underscores.
                cuy = cuy + 1
                cux = 10
                Imprimir.PrintText2()

                cuy = cuy + 2
                cux = 10
                Imprimir.PrintText2()

            End With

            Imprimir.PrintNow()
        End If

    End Sub
    ''' <summary>
    ''' Heading for the second report, laid out like the first report's heading with its own title
    ''' and a title string for 18 columns. It also leaves cuy at 72 and cux at 10.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep2()
        cux = 350
        LineaImp = FilesDef.SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()

        LineaImp = "Nóminas de " & Fech1
        cuy = 42
        Imprimir.PrintAlignCenter2()

        LineaImp = "Deducciones Fijas y Adicionales"
        cuy = 54
        Imprimir.PrintAlignCenter2()

        LineaImp = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()

        LineaImp = "     Código Empleado              Sorteo         Núm Ck     Total Pagos     Tota Ret     Ded Fija 1  Ded Fija 2  Ded Fija 3  Ded Fija 4  Ded Adic 1  Ded Adic 2  Ded Adic 3  Prést 1     Prést 2     Ded Plan  Total Neto  Pag No Trb  Tot Neto Nom"
        cuy = 72
        Imprimir.PrintReduceText(7)

        LineaImp = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()

    End Sub

    ''' <summary>
    ''' Prints the fixed and additional deductions and loans report. It follows the same template,
    ''' paging and total-row rules as PrintAlReaderFirstRep, but covers cells 0 to 17 at closer x
    ''' positions, from 136 to 690.
    ''' </summary>
    Private Sub PrintAlReaderSecondRep()
        FileToOpen = "NoBorrarLS.pdf"
        FilesDef.UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If Answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            Imprimir.InitializePDFControl()
            PrintHeadingRepNomEmpRep2()
            cy1 = 10
            cuy = 80
            i3 = 0
            With UltraGrid1
                Dim row As UltraGridRow
                For Each row In .Rows

                    i2 = row.Index
                    If .Rows(i2).Cells(0).Value = "Gran Total" Then Exit For
                    If i3 > 48 Then
                        Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        Imprimir.PdfPrinter.Document.CurrentPageNo += 1            'Taking care of setting current page to the blank last page
                        PrintHeadingRepNomEmpRep2()
                        cuy += 6
                        i3 = 0
                    End If

                    cuy += cy1
                    i3 = i3 + 1
                    ' Unlike the first report, the code is read through the cell's displayed Text
                    ' rather than its Value.
                    LineaImp = .Rows(i2).Cells(0).Text
                    LineaImp = Mid(LineaImp, 1, 22)
                    cux = 10
                    Imprimir.PrintReduceText(6)
                    '
                    '  Sorteo - Cell 1 ...
                    '
                    LineaImp = .Rows(i2).Cells(1).Text
                    cux = 100
                    ' The text is cut to 10 characters before the empty check, so a non-empty
                    ' Sorteo is never replaced by "Sin Sortear".
                    If LineaImp <> "" Then LineaImp = Mid(LineaImp, 1, 10)
                    If LineaImp = "" Then LineaImp = "Sin Sortear"
                    Imprimir.PrintReduceText(6)

                    LineaImp = .Rows(i2).Cells(2).Text
                    cux = 160
                    Imprimir.PrintReduceText(6)

                    LineaImp = .Rows(i2).Cells(3).Text
                    cux = 136
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(4).Text
                    cux = 178
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(5).Text
                    cux = 215
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(6).Text
                    cux = 255
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(7).Text
                    cux = 290
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(8).Text
                    cux = 330
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(9).Text
                    cux = 370
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(10).Text
                    cux = 410
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(11).Text
                    cux = 450
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(12).Text
                    cux = 490
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(13).Text
                    cux = 530
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(14).Text
                    cux = 565
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(15).Text
                    cux = 605
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(16).Text
                    cux = 644
                    Imprimir.PrintAlignRightReduceNum(6)

                    LineaImp = .Rows(i2).Cells(17).Text
                    cux = 690
                    Imprimir.PrintAlignRightReduceNum(6)

                Next
                '
                '       Print the grand Total row ...
                '
                LineaImp = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()

                cuy += (cy1 + 2)

                ' As in the first report, only the label and cells 3 to 17 are printed, at the
                ' data rows' x values.
                LineaImp = .Rows(i2).Cells(0).Text
                cux = 10
                Imprimir.PrintReduceText(6)

                LineaImp = .Rows(i2).Cells(3).Text
                cux = 136
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(4).Text
                cux = 178
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(5).Text
                cux = 215
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(6).Text
                cux = 255
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(7).Text
                cux = 290
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(8).Text
                cux = 330
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(9).Text
                cux = 370
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(10).Text
                cux = 410
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(11).Text
                cux = 450
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(12).Text
                cux = 490
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(13).Text
                cux = 530
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(14).Text
                cux = 565
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(15).Text
                cux = 605
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(16).Text
                cux = 644
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = .Rows(i2).Cells(17).Text
                cux = 690
                Imprimir.PrintAlignRightReduceNum(6)

                LineaImp = New String("_", 154)
                cuy = cuy + 1
                cux = 10
                Imprimir.PrintText2()

                cuy = cuy + 2
                cux = 10
                Imprimir.PrintText2()

            End With

            'Change progress bar to 100%
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum

            ' Imprimir's own progress bar, not this form's ProgressBar1 field, was filled just
            ' above. The first report prints without touching that bar.
            Imprimir.PrintNow()
        End If

    End Sub

End Class
