Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Gnostice.PDFOne

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the hours-report heading with shared state: b, cux and cuy are set before each
    ''' Imprimir call, and those calls take no text or position arguments. The three centred title
    ''' lines use x = 350 and y = 30, 42 and 54. Every call leaves cuy at 72, and the printing loop
    ''' depends on that after a page break.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep3()
        cux = 350
        b = FilesDef.SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()

        b = "Nóminas de " & Fech1
        cuy = 42
        Imprimir.PrintAlignCenter2()

        b = "Informe por Horas"
        cuy = 54
        Imprimir.PrintAlignCenter2()

        ' A run of 154 underscores at x = 10 draws a rule across the page above the column titles.
        b = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()

        ' The column titles are one string at reduced size 7. Its spacing lines the words up with
        ' the fixed x positions used for the row values.
        b = "     Código Empleado                       Sorteo                Num Cheque      Hrs Sencillas 0      Hrs Sencillas 1      Total Sencillo      Hrs Dobles 0      Hrs Dobles 1      Total Dobles      Hrs T. Medio 0      Hrs T. Medio 1     Total Medio     Total Salario"
        cuy = 72
        Imprimir.PrintReduceText(7)

        ' This rule is drawn at the same y as the titles (72), so it underlines them.
        b = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()

    End Sub

    ''' <summary>
    ''' Builds the hours report. It extracts the PDF page template, draws the heading, then prints
    ''' one line per grid row until it reaches the "Gran Total" row. That row is printed last as the
    ''' totals line, between rules.
    ''' </summary>
    Private Sub PrintAlReaderThirdRep()
        FileToOpen = "NoBorrarLS.pdf"
        FilesDef.UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' When answer is 255 after extraction, the missing-file message is shown and nothing is
        ' printed.
        If answer = 255 Then 'No existe archivo del Acrobat Reader en el CD
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingRepNomEmpRep3() 'Aqui va el heading
        ' Rows are 10 units apart. cuy = 80 plus the first step puts the first row at y = 90. i3
        ' counts the rows on the current page.
        cy1 = 10
        cuy = 80
        i3 = 0

        With UltraGrid1
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows

                i2 = r.Index
                ' The first row whose first cell is "Gran Total" ends the loop. i2 keeps that
                ' row's index, so the totals block below prints that row.
                If .Rows(i2).Cells.Item(0).Value = "Gran Total" Then Exit For

                ' There is room for 49 rows per page. i3 reaches 49 after the 49th row, so the
                ' 50th row triggers the break.
                If i3 > 48 Then
                    ' Adds a fresh page from the template at FileToSave and makes it current, so
                    ' that later drawing lands on the new page.
                    With Imprimir.PdfPrinter.Document
                        .AppendPagesFrom(FileToSave, 1)
                        .CurrentPageNo = .CurrentPageNo + 1
                    End With
                    PrintHeadingRepNomEmpRep3() 'Aqui va el heading
                    ' The heading has just reset cuy to 72, so rows on later pages start at 72 + 6
                    ' + 10 = 88 instead of 90.
                    cuy = cuy + 6
                    i3 = 0
                End If
                cuy = cuy + cy1 'Linea de salida
                i3 = i3 + 1

                b = .Rows(i2).Cells.Item(0).Text 'Código de Empleado
                ' The employee code is cut to 26 characters so it stays clear of the next column.
                b = Mid(b, 1, 26)
                cux = 10
                Imprimir.PrintReduceText(6)

                b = .Rows(i2).Cells.Item(1).Text 'Sorteo de Empleado
                ' A non-empty draw value is cut to 12 characters. An empty one prints "Sin
                ' Sortear".
                If b <> "" Then b = Mid(b, 1, 12)
                If b = "" Then b = "Sin Sortear"
                cux = 120
                Imprimir.PrintReduceText(6)

                b = .Rows(i2).Cells.Item(2).Text 'Número de Cheque de Empleado
                cux = 204
                Imprimir.PrintReduceText(6)

                ' Columns 3 to 12 are printed right-aligned, so each cux is the right edge of its
                ' column.
                b = .Rows(i2).Cells.Item(3).Text 'Ingreso por horas
                cux = 182
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(4).Text 'Ingreso por horas
                cux = 248
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(5).Text 'Ingreso por horas
                cux = 316
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(6).Text 'Ingreso por horas
                cux = 364
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(7).Text 'Ingreso por horas
                cux = 420
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(8).Text 'Ingreso por horas
                cux = 470
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(9).Text 'Ingreso por horas
                cux = 528
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(10).Text 'Ingreso por horas
                cux = 588
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(11).Text 'Ingreso por horas
                cux = 644
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(12).Text 'Ingreso por horas
                cux = 694
                Imprimir.PrintAlignRightReduceNum(6)


            Next

            ' The rule under the last employee row is drawn at the current cuy. The totals line is
            ' then printed 12 units lower (cy1 + 2).
            b = New String("_", 154)
            cux = 10
            Imprimir.PrintText2()
            cuy = cuy + cy1 + 2

            ' This reads the row at i2, which is the "Gran Total" row when the loop exited on it.
            ' Only the code cell and the numeric columns 3 to 12 are printed; the draw and check
            ' columns are left out.
            b = .Rows(i2).Cells.Item(0).Text 'Código de Empleado
            cux = 10
            Imprimir.PrintReduceText(6)

            b = .Rows(i2).Cells.Item(3).Text 'Ingreso por horas
            cux = 182
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(4).Text 'Ingreso por horas
            cux = 248
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(5).Text 'Ingreso por horas
            cux = 316
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(6).Text 'Ingreso por horas
            cux = 364
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(7).Text 'Ingreso por horas
            cux = 420
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(8).Text 'Ingreso por horas
            cux = 470
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(9).Text 'Ingreso por horas
            cux = 528
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(10).Text 'Ingreso por horas
            cux = 588
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(11).Text 'Ingreso por horas
            cux = 644
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(12).Text 'Ingreso por horas
            cux = 694
            Imprimir.PrintAlignRightReduceNum(6)

            ' Two rules 2 units apart, at cuy + 1 and cuy + 3, form a double line under the
            ' totals. The second call reuses the same b.
            b = New String("_", 154)
            cuy = cuy + 1
            cux = 10
            Imprimir.PrintText2()
            cuy = cuy + 2

            cux = 10
            Imprimir.PrintText2()
        End With

        'Se manda a imprimir
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        ' The progress bar is filled before output is sent.
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' Same layout as the hours heading, with the signature-report title and column titles. It also
    ''' leaves cuy at 72.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep4()
        cux = 350
        b = FilesDef.SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()

        b = "Nóminas de " & Fech1
        cuy = 42
        Imprimir.PrintAlignCenter2()

        b = "Informe para Firma del Empleado"
        cuy = 54
        Imprimir.PrintAlignCenter2()

        b = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()

        b = "           Código Empleado                       Sorteo                  Num Cheque        Total Pagos      Total Retenido      Total Deducciones      Total Neto Nómina      Pago No Trib       Total Neto            -----------------Firma Empleado-----------------"
        cuy = 72
        Imprimir.PrintReduceText(7)
        b = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()

    End Sub

    ''' <summary>
    ''' Builds the signature report with the same flow as the hours report. It uses wider row
    ''' spacing to leave room for a signature, prints fewer numeric columns, and draws a signature
    ''' line on each row.
    ''' </summary>
    Private Sub PrintAlReaderfourthRep()
        FileToOpen = "NoBorrarLS.pdf"
        FilesDef.UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then 'No existe archivo del Acrobat Reader en el CD
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingRepNomEmpRep4() 'Aqui va el heading
        ' Rows are 24 units apart, so the first row lands at y = 104. After a page break, rows
        ' start at 72 + 6 + 24 = 102.
        cy1 = 24
        cuy = 80
        i3 = 0

        With UltraGrid1
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows

                i2 = r.Index
                If .Rows(i2).Cells.Item(0).Value = "Gran Total" Then Exit For

                ' There is room for 21 rows per page. The 22nd row starts a new template page.
                If i3 > 20 Then
                    With Imprimir.PdfPrinter.Document
                        .AppendPagesFrom(FileToSave, 1)
                        .CurrentPageNo = .CurrentPageNo + 1
                    End With
                    PrintHeadingRepNomEmpRep4() 'Aqui va el heading
                    cuy = cuy + 6
                    i3 = 0
                End If
                cuy = cuy + cy1 'Linea de salida
                i3 = i3 + 1

                b = .Rows(i2).Cells.Item(0).Text 'Código de Empleado
                cux = 20
                Imprimir.PrintReduceText(6)

                b = .Rows(i2).Cells.Item(1).Text 'Sorteo de Empleado
                cux = 130
                ' The draw value is cut to 14 characters here, and an empty value prints "Sin
                ' Sortear".
                If b <> "" Then b = Mid(b, 1, 14)
                If b = "" Then b = "Sin Sortear"
                Imprimir.PrintReduceText(6)

                b = .Rows(i2).Cells.Item(2).Text 'Número de Cheque de Empleado
                cux = 214
                Imprimir.PrintReduceText(6)

                ' Columns 3 to 8 are right-aligned at these x positions. The totals line below
                ' repeats the same positions.
                b = .Rows(i2).Cells.Item(3).Text
                cux = 210
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(4).Text
                cux = 264
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(5).Text
                cux = 325
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(6).Text
                cux = 410
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(7).Text
                cux = 465
                Imprimir.PrintAlignRightReduceNum(6)

                b = .Rows(i2).Cells.Item(8).Text
                cux = 520
                Imprimir.PrintAlignRightReduceNum(6)

                ' A fixed underscore run at x = 620 gives each employee a line to sign on, under
                ' the signature column title.
                b = "________________________________________________"
                cux = 620
                Imprimir.PrintReduceText(6)
            Next

            b = New String("_", 154)
            cux = 10
            Imprimir.PrintText2()

            ' The totals line sits 18 units below the rule (24 − 8 + 2), closer than a full row
            ' step.
            cuy = cuy + (cy1 - 8) + 2
            b = .Rows(i2).Cells.Item(0).Text 'Código de Empleado
            cux = 20
            Imprimir.PrintReduceText(6)

            b = .Rows(i2).Cells.Item(3).Text
            cux = 210
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(4).Text
            cux = 264
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(5).Text
            cux = 325
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(6).Text
            cux = 410
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(7).Text
            cux = 465
            Imprimir.PrintAlignRightReduceNum(6)

            b = .Rows(i2).Cells.Item(8).Text
            cux = 520
            Imprimir.PrintAlignRightReduceNum(6)

            ' The same double rule as in the hours report closes the totals.
            b = New String("_", 154)
            cuy = cuy + 1
            cux = 10
            Imprimir.PrintText2()
            cuy = cuy + 2

            cux = 10
            Imprimir.PrintText2()
        End With

        'Se manda a imprimir
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' The heading for the general payments and deductions report. It uses the same title positions
    ''' and rules, and its denser column titles name payments, deductions and net. It also leaves
    ''' cuy at 72.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep5()
        cux = 350
        b = FilesDef.SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()

        b = "Nóminas de " & Fech1
        cuy = 42
        Imprimir.PrintAlignCenter2()

        b = "Pagos y Deducciones Generales"
        cuy = 54
        Imprimir.PrintAlignCenter2()

        b = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()

        b = "     Código Empleado               Sorteo              Núm Ck       Pago Trib      Sueldos     Regular     Extras       Vac          Enf           Mat        Bono       Propinas    Otros     Tot Pagos   SegSoc     Inc Tax     Incapac    S.Chof   Otras Ded        Neto"
        cuy = 72
        Imprimir.PrintReduceText(7)


        b = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()

    End Sub

End Class
