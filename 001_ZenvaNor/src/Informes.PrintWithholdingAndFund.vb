Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDF
Imports System.IO.Compression

Imports ConvertUtility

Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the withholdings report: extracts the page file, draws the heading, writes one line
    ''' per grid row until the "Gran Total" row, and optionally writes that row as totals. All
    ''' placement goes through shared Variables fields: b holds the text, cux the horizontal
    ''' position and cuy the vertical one, and each Imprimir call uses whatever they hold at that
    ''' moment.
    ''' </summary>
    Private Sub PrintAlReaderRetencionNom()

        Variables.FileToOpen = "NoBorrarLS.pdf"
        ' The archive is extracted first; FileToSave then names the extracted copy in AimPr, and
        ' page 1 of that file is appended for every new page later on.
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir + "AimPr\" + Variables.FileToOpen
        ' When Variables.answer is 255 after extraction, the report stops before any PDF work and
        ' shows the "FaltaArchivoPDF" message.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The PDF control is initialized before the heading, since the heading prints onto its
        ' current page.
        Imprimir.InitializePDFControl()
        PrintHeadingRetencionNom()

        ' cy1 is the line pitch and cuy starts at 80, so the first data row lands at 90; i3 counts
        ' rows on the current page.
        Variables.cy1 = 10
        Variables.cuy = 80

        Variables.i3 = 0

        With Me.UltraGrid1

            For Each tRow As UltraGridRow In .Rows

                Variables.i2 = tRow.Index
                ' The loop stops at the first row whose first cell is "Gran Total", leaving i2 on
                ' it so the totals block can read that row; rows after it are never printed.
                If .Rows(Variables.i2).Cells(0).Value = "Gran Total" Then
                    Exit For
                End If
                ' A page holds 49 rows: the check fires when i3 reaches 49, appends page 1 of the
                ' extracted file, moves to it and redraws the heading. The heading leaves cuy at
                ' 72, so the +6 here plus the +10 below puts the first row of a continuation page
                ' at 88, two units higher than on page one; rows then step by 10 to 568.
                If Variables.i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingRetencionNom()
                    Variables.cuy += 6
                    Variables.i3 = 0
                End If

                ' Advancing before printing keeps cuy on the baseline of the row just written,
                ' which the totals block starts from.
                Variables.cuy += Variables.cy1
                Variables.i3 += 1


                ' Cell 0 is read by Value and the rest by Text, so the name prints as stored while
                ' the other columns print as the grid formats them.
                Variables.b = .Rows(Variables.i2).Cells(0).Value
                Variables.cux = 10
                Imprimir.PrintReduceText(7)

                ' Columns are placed only by these literal x values, so changing one means
                ' checking its neighbours and the column titles in the heading.
                Variables.b = .Rows(Variables.i2).Cells(1).Text
                Variables.cux = 165
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(2).Text
                Variables.cux = 154
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(3).Text
                Variables.cux = 200
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(4).Text
                Variables.cux = 254
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(5).Text
                Variables.cux = 330
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(6).Text
                Variables.cux = 410
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(7).Text
                Variables.cux = 490
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(8).Text
                Variables.cux = 540
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(9).Text
                Variables.cux = 594
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(10).Text
                Variables.cux = 634
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(11).Text
                Variables.cux = 680
                Imprimir.PrintAlignRightReduceNum(7)


            Next

            ' Totals print only when ck1 is checked; they come from row i2, which is the "Gran
            ' Total" row when the loop stopped there, otherwise the last row visited.
            If ck1.Checked = True Then
                'Mostrar totales al final del listado
                Variables.b = New String("_", 154)
                Variables.cux = 10
                ' The rule is drawn at the current cuy, the baseline of the last printed row.
                Imprimir.PrintText2()

                ' Moves down one pitch plus 2, e.g. from 570 to 582, so the totals clear the rule.
                Variables.cuy += Variables.cy1 + 2

                ' Only the numeric cells 2 to 11 are repeated, at the same x positions as the
                ' detail lines, so each total sits under its column.
                Variables.b = .Rows(Variables.i2).Cells(2).Text
                Variables.cux = 154
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(3).Text
                Variables.cux = 200
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(4).Text
                Variables.cux = 254
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(5).Text
                Variables.cux = 330
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(6).Text
                Variables.cux = 410
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(7).Text
                Variables.cux = 490
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(8).Text
                Variables.cux = 540
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(9).Text
                Variables.cux = 594
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(10).Text
                Variables.cux = 634
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(11).Text
                Variables.cux = 680
                Imprimir.PrintAlignRightReduceNum(7)

                ' Two more rules, 1 and then 2 units further down, close the totals as a double
                ' line; the string set here serves both PrintText2 calls.
                Variables.b = New String("_", 154)
                Variables.cuy += 1
                Variables.cux = 10
                Imprimir.PrintText2()
                Variables.cuy += 2
                Variables.cux = 10
                Imprimir.PrintText2()
            End If

        End With

        ' The progress bar on Imprimir, not this form's own ProgressBar1, is set to full before
        ' PrintNow outputs the document.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()


    End Sub

    ''' <summary>
    ''' Draws the deductions heading: company name, today's date as MM/dd/yyyy and the title
    ''' centered on x 350, then a rule, the column titles and a second rule. It ends with cuy at 72,
    ''' which the page-break step in PrintAlReaderDeducciones builds on.
    ''' </summary>
    Private Sub PrintHeadingDeducciones()

        Variables.cux = 350
        Variables.b = SysDatos.sNombrePat
        Variables.cuy = 28
        Imprimir.PrintAlignCenter2()
        Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
        Variables.cuy = 40
        Imprimir.PrintAlignCenter2()
        Variables.b = "Listado de Deducciones de Nóminas"
        Variables.cuy = 50
        Imprimir.PrintAlignCenter2()
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 52
        Imprimir.PrintText2()
        ' cux is not set here, so the titles start at 10, left over from the rule above; the
        ' spacing inside this string is what puts each title over its column.
        Variables.b = "           Nombre Empleado                                    Mes        Total Pagos         Ded Adicional 1            Ded Adicional 2            Ded Adicional 3            Ded Adicional 4            Ded Adicional 5            Ded Fija 1            Ded Fija 2            Ded Fija 3"
        Variables.cuy = 72
        Imprimir.PrintReduceText(7)
        Variables.b = New String("_", 154)
        Variables.cux = 10
        ' The closing rule is drawn at the titles' own y of 72, so it underlines them without
        ' advancing.
        Variables.cuy = 72
        Imprimir.PrintText2()

    End Sub

    ''' <summary>
    ''' Prints the deductions report with the same extraction, page-break and shared-position scheme
    ''' as the withholdings report, over cells 0 to 10. Unlike that report, the totals block is
    ''' always printed.
    ''' </summary>
    Private Sub PrintAlReaderDeducciones()

        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir + "AimPr\" + Variables.FileToOpen
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingDeducciones()

        Variables.cy1 = 10
        Variables.cuy = 80

        Variables.i3 = 0

        With Me.UltraGrid1

            For Each tRow As UltraGridRow In .Rows

                Variables.i2 = tRow.Index
                ' Same stop rule: the "Gran Total" row ends the detail lines and stays in i2 for
                ' the totals.
                If .Rows(Variables.i2).Cells(0).Value = "Gran Total" Then
                    Exit For
                End If
                ' 49 rows per page, with continuation pages starting rows at 88 against 90 on page
                ' one.
                If Variables.i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingDeducciones()
                    Variables.cuy += 6
                    Variables.i3 = 0
                End If

                Variables.cuy += Variables.cy1
                Variables.i3 += 1

                Variables.b = .Rows(Variables.i2).Cells(0).Value
                Variables.cux = 10
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(1).Text
                Variables.cux = 165
                Imprimir.PrintReduceText(7)

                ' The numeric x positions here (150, 220, 290 and on) differ from the withholdings
                ' report and follow this report's own heading.
                Variables.b = .Rows(Variables.i2).Cells(2).Text
                Variables.cux = 150
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(3).Text
                Variables.cux = 220
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(4).Text
                Variables.cux = 290
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(5).Text
                Variables.cux = 370
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(6).Text
                Variables.cux = 446
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(7).Text
                Variables.cux = 520
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(8).Text
                Variables.cux = 580
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(9).Text
                Variables.cux = 636
                Imprimir.PrintAlignRightReduceNum(7)

                Variables.b = .Rows(Variables.i2).Cells(10).Text
                Variables.cux = 694
                Imprimir.PrintAlignRightReduceNum(7)

            Next

            'Mostrar totales al final del listado
            Variables.b = New String("_", 154)
            ' Totals follow unconditionally, starting with a rule at the last row's baseline.
            Variables.cux = 10
            Imprimir.PrintText2()

            ' e.g. a last row at 400 puts the totals at 412.
            Variables.cuy += Variables.cy1 + 2

            ' Cells 2 to 10 of row i2, at the same x positions as the detail lines.
            Variables.b = .Rows(Variables.i2).Cells(2).Text
            Variables.cux = 150
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(3).Text
            Variables.cux = 220
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(4).Text
            Variables.cux = 290
            Imprimir.PrintAlignRightReduceNum(7)


            Variables.b = .Rows(Variables.i2).Cells(5).Text
            Variables.cux = 370
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(6).Text
            Variables.cux = 446
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(7).Text
            Variables.cux = 520
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(8).Text
            Variables.cux = 580
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(9).Text
            Variables.cux = 636
            Imprimir.PrintAlignRightReduceNum(7)

            Variables.b = .Rows(Variables.i2).Cells(10).Text
            Variables.cux = 694
            Imprimir.PrintAlignRightReduceNum(7)

            ' Double closing rule, 1 and then 2 units below the totals, reusing one string.
            Variables.b = New String("_", 154)
            Variables.cuy += 1
            Variables.cux = 10
            Imprimir.PrintText2()
            Variables.cuy += 2
            Variables.cux = 10
            Imprimir.PrintText2()
        End With

        ' Fills Imprimir's progress bar before output.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()

    End Sub


    ''' <summary>
    ''' Heading for the fund classification listing, built like the other headings and likewise
    ''' leaving cuy at 72, with titles for eight columns.
    ''' </summary>
    Private Sub PrintHeadingClasFondo()

        Variables.cux = 350
        Variables.b = SysDatos.sNombrePat
        Variables.cuy = 28
        Imprimir.PrintAlignCenter2()
        Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
        Variables.cuy = 40
        Imprimir.PrintAlignCenter2()
        Variables.b = "Listado de Clasificaciones del Fondo"
        Variables.cuy = 50
        Imprimir.PrintAlignCenter2()
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 52
        Imprimir.PrintText2()
        ' The titles start at the cux of 10 left by the rule above, and their spacing places each
        ' over the x positions 14 to 740 used by PrintAlReaderClasFondo.
        Variables.b = "  Activo                       Código                                        Nombre Empleado                                    Seguro Social           Departamento                                        Clasificación: Nombre                                        Clave                             Grupo"
        Variables.cuy = 72
        Imprimir.PrintReduceText(7)
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 72
        Imprimir.PrintText2()

    End Sub

    ''' <summary>
    ''' Prints the fund classification listing with the same page scheme, but every grid row is
    ''' printed: there is no "Gran Total" check and no totals block.
    ''' </summary>
    Private Sub PrintAlReaderClasFondo()

        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(Variables.AppDir + "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir + "AimPr\" + Variables.FileToOpen
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingClasFondo()

        Variables.cy1 = 10
        Variables.cuy = 80

        Variables.i3 = 0

        With Me.UltraGrid1

            For Each tRow As UltraGridRow In .Rows

                Variables.i2 = tRow.Index

                ' Page break after 49 rows, as in the other reports.
                If Variables.i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingClasFondo()
                    Variables.cuy += 6
                    Variables.i3 = 0
                End If

                Variables.cuy += Variables.cy1
                Variables.i3 += 1

                ' Cells 0 and 1 are read by Value, the rest by Text.
                Variables.b = .Rows(Variables.i2).Cells(0).Value
                Variables.cux = 14
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(1).Value
                Variables.cux = 40
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(2).Text
                Variables.cux = 175
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(3).Text
                Variables.cux = 320
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(4).Text
                Variables.cux = 380
                Imprimir.PrintReduceText(7)

                Variables.b = .Rows(Variables.i2).Cells(5).Text
                ' The text of cell 5 is cut to its first 42 characters before printing at 485,
                ' ahead of the next column at 660; a 50-character value prints as its first 42. It
                ' is printed with argument 5 rather than 7.
                If Variables.b.Length > 42 Then
                    Variables.b = Variables.b.Substring(0, 42)
                End If
                Variables.cux = 485
                Imprimir.PrintReduceText(5)

                Variables.b = .Rows(Variables.i2).Cells(6).Text
                Variables.cux = 660
                Imprimir.PrintReduceText(7)

                ' The last column, at 740, is also printed with argument 5.
                Variables.b = .Rows(Variables.i2).Cells(7).Text
                Variables.cux = 740
                Imprimir.PrintReduceText(5)

            Next

        End With

        ' Fills Imprimir's progress bar, then outputs the document.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' Heading for the annual totals listing, built like the other headings and leaving cuy at 72;
    ''' its title string names fourteen columns, from the employee name through Tot Gas Reem.
    ''' </summary>
    Private Sub PrintHeadingAnual()

        Variables.cux = 350
        Variables.b = SysDatos.sNombrePat
        Variables.cuy = 28
        Imprimir.PrintAlignCenter2()
        Variables.b = "Fecha de este informe: " + Format(Today, "MM/dd/yyyy")
        Variables.cuy = 40
        Imprimir.PrintAlignCenter2()
        Variables.b = "Listado de Totales Anuales"
        Variables.cuy = 50
        Imprimir.PrintAlignCenter2()
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 52
        Imprimir.PrintText2()
        ' Like the other title lines, it starts at the cux of 10 left by the rule above.
        Variables.b = "          Nombre del Empleado                    Año       T.PagTri       T.Propinas       Total Pagos       Tot SSoc Ret       Tot Medicare       Tot SS/Med       Tot IncTax       Tot Incap       Tot SegChof       Tot Otros      Tot PagNoTri      Tot Gas Reem"
        Variables.cuy = 72
        Imprimir.PrintReduceText(7)
        Variables.b = New String("_", 154)
        Variables.cux = 10
        Variables.cuy = 72
        Imprimir.PrintText2()


    End Sub

End Class
