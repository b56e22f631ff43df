Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFOneException
Imports Gnostice.PDFOne.TextAlign
Imports Gnostice.PDFOne.PDFPageSize
Imports Gnostice.PDFOne.PDFPageOrientation

Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the annual earnings PDF from the grid. The Imprimir print calls take no text or
    ''' position arguments, so each one is preceded by setting b (the text), cux (the x position)
    ''' and cuy (the y position). Rows go to the page one after another until the "Gran Total" row,
    ''' which is printed separately below the last rule.
    ''' </summary>
    Private Sub PrintAlReaderAnual()

        ' FileToOpen names the one-page template, and FileToSave is the path that AppendPagesFrom
        ' later reads page 1 from each time a report needs another page.
        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" + FileToOpen
        ' When the shared answer equals 255, the FaltaArchivoPDF message is shown and the method
        ' returns before InitializePDFControl, so no document is started.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Imprimir.InitializePDFControl()
        ' The heading leaves the column titles and rule near y 80, so cuy starts there and each
        ' row adds cy1 (10) before printing. The first data row therefore lands at y 90.
        PrintHeadingAnual()
        cy1 = 10
        cuy = 80
        i3 = 0
        With UltraGrid1
            For Each dr2 As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                i2 = dr2.Index
                ' The loop ends at the grand total row instead of printing it as a normal row.
                ' Exit For leaves i2 set to that row's index, and the block after the loop relies
                ' on that index.
                If .Rows(i2).Cells(0).Value = "Gran Total" Then
                    Exit For
                Else
                    ' i3 counts the rows on the current page. A new template page and a new
                    ' heading are added once 49 rows have been printed.
                    If i3 > 48 Then
                        Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                        PrintHeadingAnual()
                        cuy = cuy + 6
                        i3 = 0
                    End If
                    cuy = cuy + cy1
                    i3 = i3 + 1
                    b = .Rows(i2).Cells(0).Value
                    ' Cell 0 goes at x 14 and cell 1 at x 140. The remaining twelve cells are
                    ' right-aligned numbers at fixed x positions spaced about 50 apart, from 116
                    ' up to 690.
                    cux = 14
                    Imprimir.PrintReduceText(7)
                    b = .Rows(i2).Cells(1).Text
                    cux = 140
                    Imprimir.PrintReduceText(7)
                    b = .Rows(i2).Cells(2).Text
                    cux = 116
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(3).Text
                    cux = 162
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(4).Text
                    cux = 214
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(5).Text
                    cux = 270
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(6).Text
                    cux = 330
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(7).Text
                    cux = 380
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(8).Text
                    cux = 430
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(9).Text
                    cux = 478
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(10).Text
                    cux = 528
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(11).Text
                    cux = 580
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(12).Text
                    cux = 630
                    Imprimir.PrintAlignRightReduceNum(7)
                    b = .Rows(i2).Cells(13).Text
                    cux = 690
                    Imprimir.PrintAlignRightReduceNum(7)
                End If
            Next
            ' A line of 154 underscores at x 10 serves as the separator above the grand total.
            b = New String("_"c, 154)
            cux = 10
            Imprimir.PrintText2()

            cuy = cuy + cy1 + 2
            ' Prints the row i2 points to, which is the grand total when the loop stopped on it.
            ' Cell 1 is not printed on this line.
            b = .Rows(i2).Cells(0).Value
            cux = 14
            Imprimir.PrintReduceText(7)
            b = .Rows(i2).Cells(2).Text
            cux = 116
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(3).Text
            cux = 162
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(4).Text
            cux = 214
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(5).Text
            cux = 270
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(6).Text
            cux = 330
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(7).Text
            cux = 380
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(8).Text
            cux = 430
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(9).Text
            cux = 478
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(10).Text
            cux = 528
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(11).Text
            cux = 580
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(12).Text
            cux = 630
            Imprimir.PrintAlignRightReduceNum(7)
            b = .Rows(i2).Cells(13).Text
            cux = 690
            Imprimir.PrintAlignRightReduceNum(7)

            b = New String("_"c, 154)
            cuy = cuy + 1
            cux = 10
            Imprimir.PrintText2()

            cuy = cuy + 2
            cux = 10
            Imprimir.PrintText2()
        End With
        ' The progress bar is filled to its maximum before the document is sent out with PrintNow.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()
    End Sub
    ''' <summary>
    ''' Prints the heading for the employee-loans listing. The Label1 text is placed at y 61, and
    ''' the column titles sit between two 154-underscore rules at y 65 and y 80.
    ''' </summary>
    Private Sub PrintHeadingPrestamos()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()

        b = "Listado de Préstamos de Empleados"
        cuy = 50
        Imprimir.PrintAlignCenter2()

        b = Label1.Text
        cuy = 61
        Imprimir.PrintAlignCenter2()

        b = New String("_"c, 154)
        cux = 10
        cuy = 65
        Imprimir.PrintText2()

        b = "Empleado"
        cux = 10
        cuy = 78
        Imprimir.PrintReduceText(7)

        b = "Establecido en"
        cux = 170
        Imprimir.PrintReduceText(7)

        b = "Descripción"
        cux = 260
        Imprimir.PrintReduceText(7)

        b = "Total Original"
        cux = 445
        Imprimir.PrintReduceText(7)

        b = "Desc Automático"
        cux = 530
        Imprimir.PrintReduceText(7)

        b = "Desc hasta hoy"
        cux = 625
        Imprimir.PrintReduceText(7)

        b = "Balance Actual"
        cux = 710
        Imprimir.PrintReduceText(7)

        b = New String("_"c, 154)
        cux = 10
        cuy = 80
        Imprimir.PrintText2()
    End Sub
    ''' <summary>
    ''' Prints the loan listing. The report has normal loan rows, "Total de este Empleado" subtotal
    ''' rows and a final "Gran Total" row. Subtotals and the grand total get rules and extra
    ''' spacing, and they leave out the date and description columns.
    ''' </summary>
    Private Sub PrintAlReaderPrestamos()

        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" + FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingPrestamos()
        cy1 = 10
        cuy = 88
        i3 = 0
        ' cu0 through cu6 hold the x positions of the seven body columns. The individual statement
        ' reuses these same shared variables with its own values.
        cu0 = 10
        cu1 = 170
        cu2 = 260
        cu3 = 405
        cu4 = 495
        cu5 = 590
        cu6 = 670
        With UltraGrid1
            ' isFullrow remembers whether the row printed just before was an employee subtotal, so
            ' the next row can be pushed 4 units lower.
            Dim isFullrow As Boolean = False
            For Each dr2 As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                ' The page holds 48 rows. On a new page cuy goes back to 88 and isFullrow is
                ' cleared, so the first row under the heading gets no extra gap.
                If i3 > 47 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingPrestamos()
                    cuy = 88
                    i3 = 0
                    isFullrow = False
                End If

                Dim rowLabel As String = dr2.Cells(0).Text.Trim
                Dim isFullRow2 As Boolean = rowLabel = "Total de este Empleado" OrElse rowLabel = "Gran Total"
                ' The rule is drawn at the current cuy, before cuy moves down, so it sits between
                ' the previous row and the total.
                If isFullRow2 = True Then
                    b = New String("_"c, 154)
                    cux = cu0
                    Imprimir.PrintText2()
                End If
                ' Worked example of spacing. A normal row following a subtotal lands at cuy + 4 +
                ' 10. A Gran Total row that follows a subtotal lands at cuy + 4 + 4 + 10.
                If isFullrow = True Then cuy += 4
                If rowLabel = "Gran Total" Then cuy += 4
                cuy = cuy + cy1
                i3 = i3 + 1
                b = dr2.Cells(0).Text
                cux = cu0
                Imprimir.PrintReduceText(7)
                ' Subtotal and grand total rows print their label in column 0 and then only the
                ' four amount columns.
                If isFullRow2 = False Then
                    b = dr2.Cells(1).Text
                    cux = cu1
                    Imprimir.PrintReduceText(7)
                    b = dr2.Cells(2).Text
                    ' The description is cut to its first 38 characters so that it stays clear of
                    ' the amount column at cu3.
                    b = Mid(b, 1, 38)
                    cux = cu2
                    Imprimir.PrintReduceText(7)
                End If
                b = dr2.Cells(3).Text
                cux = cu3
                Imprimir.PrintAlignRightReduceNum(7)
                b = dr2.Cells(4).Text
                cux = cu4
                Imprimir.PrintAlignRightReduceNum(7)
                b = dr2.Cells(5).Text
                cux = cu5
                Imprimir.PrintAlignRightReduceNum(7)
                b = dr2.Cells(6).Text
                cux = cu6
                Imprimir.PrintAlignRightReduceNum(7)

                ' After the grand total, the same underscore line is printed at +2 and again at
                ' +4, giving a double rule.
                If rowLabel = "Gran Total" Then
                    b = New String("_"c, 154)
                    cuy += 2
                    cux = cu0
                    Imprimir.PrintText2()
                    cuy += 2
                    Imprimir.PrintText2()
                End If
                ' Only an employee subtotal sets the flag. After the grand total the flag is
                ' cleared.
                isFullrow = (rowLabel = "Total de este Empleado")
            Next
        End With
        Imprimir.PrintNow()
    End Sub

    ''' <summary>
    ''' Prints the heading for one employee's loan statement. It shows the band 0 caption at y 61,
    ''' the Label1 text at y 72, and the column titles between rules at y 78 and y 92.
    ''' </summary>
    Private Sub PrintHeadingPrestamoIndividual()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()

        b = "Estado de Cuenta Individual de Préstamos"
        cuy = 50
        Imprimir.PrintAlignCenter2()

        b = UltraGrid1.DisplayLayout.Bands(0).Header.Caption 'nombre empleado - tambien incluye # empleado
        cuy = 61
        Imprimir.PrintAlignCenter2()

        b = Label1.Text
        cuy = 72
        Imprimir.PrintAlignCenter2()

        b = New String("_"c, 154)
        cux = 10
        cuy = 78
        Imprimir.PrintText2()

        b = "Fecha"
        cux = 15
        cuy = 90
        Imprimir.PrintReduceText(7)

        b = "Concepto"
        cux = 110
        Imprimir.PrintReduceText(7)

        b = "Número Cheque"
        cux = 390
        Imprimir.PrintReduceText(7)

        b = "Préstamo Original"
        cux = 490
        Imprimir.PrintReduceText(7)

        b = "Descuento"
        cux = 615
        Imprimir.PrintReduceText(7)

        b = "Balance"
        cux = 715
        Imprimir.PrintReduceText(7)

        b = New String("_"c, 154)
        cux = 10
        cuy = 92
        Imprimir.PrintText2()
    End Sub
    ''' <summary>
    ''' Prints the individual loan statement. Unlike the other two reports, it decides page breaks
    ''' by vertical position instead of a row count.
    ''' </summary>
    Private Sub PrintAlReaderPrestamoIndividual()

        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" + FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingPrestamoIndividual()
        cy1 = 10
        cuy = 100
        i3 = 0
        cu0 = 15
        cu1 = 110
        cu2 = 410
        cu3 = 468
        cu4 = 567
        cu5 = 662
        With UltraGrid1
            For Each dr2 As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                ' A new page starts when the next row would pass y 565. Starting from cuy 100, the
                ' 46th row lands at 560. The next check gives 560 + 10 = 570, which is greater
                ' than 565, so plain rows fit 46 to a page.
                If cuy + cy1 > 565 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingPrestamoIndividual()
                    cuy = 100
                    i3 = 0
                End If

                ' The row whose cell 1 reads "TOTAL DESCONTADO / BALANCE" gets a rule above it and
                ' 4 extra units of space. After it is printed, a double rule follows.
                Dim isfullrow As Boolean = If(dr2.Cells(1).Text = "TOTAL DESCONTADO / BALANCE", True, False)
                If isfullrow = True Then
                    b = New String("_"c, 154)
                    cux = 10
                    Imprimir.PrintText2()
                    cuy += 4
                End If

                cuy = cuy + cy1
                i3 = i3 + 1
                b = dr2.Cells(0).Text
                cux = cu0
                Imprimir.PrintReduceText(7)
                b = dr2.Cells(1).Text
                ' The concept text is cut to 55 characters so that it stays clear of the
                ' check-number column at x 410.
                b = Mid(b, 1, 55)
                cux = cu1
                Imprimir.PrintReduceText(7)
                b = dr2.Cells(2).Text
                cux = cu2
                Imprimir.PrintReduceText(7)
                b = dr2.Cells(3).Text
                cux = cu3
                Imprimir.PrintAlignRightReduceNum(7)
                b = dr2.Cells(4).Text
                cux = cu4
                Imprimir.PrintAlignRightReduceNum(7)
                b = dr2.Cells(5).Text
                cux = cu5
                Imprimir.PrintAlignRightReduceNum(7)

                If isfullrow = True Then
                    b = New String("_"c, 154)
                    cux = 10
                    cuy += 2
                    Imprimir.PrintText2()
                    cuy += 2
                    Imprimir.PrintText2()
                End If
            Next
        End With
        Imprimir.PrintNow()
    End Sub

#Region "Procedimientos comunes ---------------------------------------------------------------------------------------------------------- Empleado - Prestamo Individual / Búsqueda"

    Private Sub AjustarGridBuscador()
        ' Mode 6 frees a 35-pixel strip above the grid for the search box and its label. Any other
        ' mode gives that strip back to the grid.
        If FlagM = 6 Then
            UltraTextEditor1.Left = UltraGrid1.Left + 100
            ' The editor is centered vertically in the 35-pixel strip using integer division. For
            ' example, an editor of height 21 gets (35 − 21) \ 2 = 7, so it sits 7 pixels below
            ' GridTopOriginal.
            UltraTextEditor1.Top = GridTopOriginal + (35 - UltraTextEditor1.Height) \ 2
            UltraTextEditor1.Width = 220
            lbBuscar.AutoSize = True
            lbBuscar.Left = UltraTextEditor1.Right + 3
            lbBuscar.Top = GridTopOriginal + (35 - lbBuscar.Height) \ 2

            UltraTextEditor1.Visible = True
            lbBuscar.Visible = True
            UltraGrid1.Top = GridTopOriginal + 35
            UltraGrid1.Height = GridHeightOriginal - 35
        Else
            UltraTextEditor1.Visible = False
            lbBuscar.Visible = False
            UltraGrid1.Top = GridTopOriginal
            UltraGrid1.Height = GridHeightOriginal
        End If
        ' FocoBuscarEmpleado returns immediately outside mode 6, so calling it from both branches
        ' only has an effect in search mode.
        FocoBuscarEmpleado()
    End Sub
    ''' <summary>
    ''' Filters the loan rows by employee as the user types, through the RowFilter of dataTable's
    ''' DefaultView.
    ''' </summary>
    Private Sub UltraTextEditor1_TextChanged(sender As Object, e As EventArgs) Handles UltraTextEditor1.TextChanged
        If FlagM <> 6 Then Exit Sub
        ' The handler does nothing when the table has no Empleado column, so the filter expression
        ' below always names a column that exists.
        If Not dataTable.Columns.Contains("Empleado") Then
            Return
        End If
        ' The single quote is doubled so the term cannot end the quoted string literal early. The
        ' characters [, % and * are wrapped in brackets so LIKE matches them literally. For
        ' example, O'Neil becomes O''Neil and 50% becomes 50[%].
        Dim term As String = UltraTextEditor1.Text.Trim().Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        ' An empty term clears the filter and shows all rows. Otherwise the term is wrapped in %
        ' so it matches anywhere in the Empleado text.
        dataTable.DefaultView.RowFilter = If(term = "", "", "[Empleado] LIKE '%" & term & "%'")
    End Sub
    Private Sub FocoBuscarEmpleado()
        If FlagM <> 6 Then Exit Sub
        ' Clearing the text raises TextChanged, which also resets the row filter in this mode.
        UltraTextEditor1.Text = ""
        ub1.Visible = True
        ub2.Visible = True
        ub3.Visible = True
        ub4.Visible = False
        ub5.Visible = True
        ub6.Visible = True
        ub7.Visible = True
        Label1.Visible = True

        ' BeginInvoke posts the Focus call to the message queue. It therefore runs after the
        ' current event processing finishes, instead of being overridden by whatever takes focus
        ' during that processing.
        BeginInvoke(New MethodInvoker(Sub()
                                          UltraTextEditor1.Focus()
                                      End Sub))
    End Sub
    ''' <summary>
    ''' In search mode, clicking any cell of a loan row opens that loan's individual statement.
    ''' </summary>
    Private Sub UltraGrid1_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles UltraGrid1.ClickCell
        If FlagM <> 6 Then Exit Sub
        If e.Cell Is Nothing Then Exit Sub

        Dim selectedRow = e.Cell.Row
        ' Rows without a PrestamoId are ignored. The empty-string check below also catches DBNull,
        ' because Convert.ToString turns DBNull into "".
        If selectedRow.Cells("PrestamoId").Value Is Nothing Then Exit Sub

        Dim sPrestamoId As String = Convert.ToString(selectedRow.Cells("PrestamoId").Value)
        If sPrestamoId = "" Then Exit Sub

        Dim sCodEmp As String = Convert.ToString(selectedRow.Cells("CodigoEmpleado").Value)
        Dim iNumPrestamo As Integer = Convert.ToInt32(selectedRow.Cells("NumPrestamo").Value)

        ' The loan is opened with the employee code, the loan id text and the loan number read
        ' from that same row.
        ProcesarPrestamoIndividual(sCodEmp, sPrestamoId, iNumPrestamo)
    End Sub
#End Region

End Class
