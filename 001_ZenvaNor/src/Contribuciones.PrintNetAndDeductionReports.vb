Imports System.Resources
Imports System.Xml.XPath
Imports Infragistics.Win.UltraWinGrid
Imports System.Text.Json

Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

    'Procedimiento que imprime titulo en el Report
    Private Sub PrintHeadingRepNomEmpRep2()
        ' cux stays at 350 for all three centered lines and is only moved to 10 for the rule below
        ' them.
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()
        ' The custom format yyy pads the year to at least three digits, so a four-digit year
        ' prints in full.
        b = Format(Today, "MM/dd/yyy")
        cuy = 42
        Imprimir.PrintAlignCenter2()
        ' valor5 is concatenated as it stands, so it must already hold the formatted net total
        ' when the report is started.
        b = "Total General: " + valor5
        cuy = 54
        Imprimir.PrintAlignCenter2()
        ' A rule of 154 underscores from x 10, just under the title block, separates it from the
        ' column captions at y 74.
        b = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()
        cuy = 74
        b = "     DESCRIPCION"
        Imprimir.PrintReduceText(6)
        With ug1.DisplayLayout.Bands(0)
            cux = 170
            ' Mid from position 1 for 16 characters cuts long captions to 16 characters and leaves
            ' shorter ones whole. The header x positions (316, 370, 656) differ slightly from the
            ' body's (310, 380, 660), so moving a column means adjusting both places.
            b = Mid(.Columns("TOTALA").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 240
            b = Mid(.Columns("TOTALB").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 316
            b = Mid(.Columns("TOTALC").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 370
            b = Mid(.Columns("TOTALD").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 450
            b = Mid(.Columns("TOTALE").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 520
            b = Mid(.Columns("TOTALF").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 590
            b = Mid(.Columns("TOTALG").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
            cux = 656
            b = Mid(.Columns("TOTALH").Header.Caption, 1, 16)
            Imprimir.PrintAlignRightReduceText(5)
        End With

        ' The rule at y 76 closes the header; the body begins 16 units lower at y 92.
        b = New String("_", 154)
        cux = 10
        cuy = 76
        Imprimir.PrintText2()
    End Sub
    'Prints the Payroll Statistics
    Private Sub PrintAlReaderSecondRep()
        Dim ug As UltraGridRow
        ' The template is extracted from ImpEsp.dll under CalmeNex. Afterwards answer is tested,
        ' and 255 shows the missing-PDF message and prints nothing.
        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "CalmeNex\ImpEsp.dll", FileToOpen)
        ' FileToSave points into VelvaRa under the same file name and is assigned before
        ' InitializePDFControl runs.
        FileToSave = AppDir & "VelvaRa\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            Imprimir.InitializePDFControl()
            PrintHeadingRepNomEmpRep2()
            ' cy1 is the row step; the first row prints at y 92, the second at 104 and the third
            ' at 116.
            cy1 = 12
            cuy = 92
            With ug1
                Dim oEnumerator As RowEnumerator = .Rows.GetEnumerator
                While oEnumerator.MoveNext
                    ug = oEnumerator.Current
                    ' i2 outlives the loop: when the loop exits on the sentinel, it still holds
                    ' that row's index, which the totals block below prints.
                    i2 = ug.Index
                    cu0 = 10
                    cu1 = 150
                    ' Exact text match on the first cell; the Total Neto row and any rows after it
                    ' are never printed as body rows.
                    If .Rows(i2).Cells(0).Text = "Total Neto" Then Exit While

                    cux = cu0 : b = .Rows(i2).Cells(0).Text
                    Imprimir.PrintText2()
                    cux = 170 : b = .Rows(i2).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    cux = 240 : b = .Rows(i2).Cells(2).Text
                    Imprimir.PrintAlignRight2()
                    cux = 310 : b = .Rows(i2).Cells(3).Text
                    Imprimir.PrintAlignRight2()
                    cux = 380 : b = .Rows(i2).Cells(4).Text
                    Imprimir.PrintAlignRight2()
                    cux = 450 : b = .Rows(i2).Cells(5).Text
                    Imprimir.PrintAlignRight2()
                    cux = 520 : b = .Rows(i2).Cells(6).Text
                    Imprimir.PrintAlignRight2()
                    cux = 590 : b = .Rows(i2).Cells(7).Text
                    Imprimir.PrintAlignRight2()
                    cux = 660 : b = .Rows(i2).Cells(8).Text
                    Imprimir.PrintAlignRight2()
                    ' cuy now points at the next free line, 12 units below the row just printed.
                    cuy = cuy + cy1
                End While
                ' Backing up 8 places the rule 4 units under the last row. With rows at 92 and
                ' 104, cuy is 116, the rule lands at 108 and the total at 120.
                cuy = cuy - 8
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()
                cuy = cuy + cy1
                ' Prints the sentinel row found above, with the same x positions as the body.
                cux = cu0 : b = .Rows(i2).Cells(0).Text
                Imprimir.PrintText2()
                cux = 170 : b = .Rows(i2).Cells(1).Text
                Imprimir.PrintAlignRight2()
                cux = 240 : b = .Rows(i2).Cells(2).Text
                Imprimir.PrintAlignRight2()
                cux = 310 : b = .Rows(i2).Cells(3).Text
                Imprimir.PrintAlignRight2()
                cux = 380 : b = .Rows(i2).Cells(4).Text
                Imprimir.PrintAlignRight2()
                cux = 450 : b = .Rows(i2).Cells(5).Text
                Imprimir.PrintAlignRight2()
                cux = 520 : b = .Rows(i2).Cells(6).Text
                Imprimir.PrintAlignRight2()
                cux = 590 : b = .Rows(i2).Cells(7).Text
                Imprimir.PrintAlignRight2()
                cux = 660 : b = .Rows(i2).Cells(8).Text
                Imprimir.PrintAlignRight2()
                ' Two rules 2 units apart form the double underline under the net total.
                cuy = cuy + 2
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()
                cuy = cuy + 2
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()
            End With
            ' The bar is set to its maximum before PrintNow, since no per-row progress is
            ' reported.
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            Imprimir.PrintNow()
        End If
    End Sub
    ''' <summary>
    ''' Prints the deduction detail heading: three centered lines at x 350, a rule, then ug2
    ''' captions looked up by column key and printed in reduced text. They run as name and date,
    ''' then amount and comment pairs for three additional deductions, two loans and three fixed
    ''' deductions, and a closing rule at y 76.
    ''' </summary>
    Private Sub PrintHeadingRepNomEmpRep3()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 30
        Imprimir.PrintAlignCenter2()
        b = Format(Today, "MM/dd/yyy")
        cuy = 42
        Imprimir.PrintAlignCenter2()
        b = "Detalle de Deducciones"
        cuy = 54
        Imprimir.PrintAlignCenter2()
        b = New String("_", 154)
        cux = 10
        cuy = 58
        Imprimir.PrintText2()
        cuy = 74
        With ug2.DisplayLayout.Bands(0)
            cux = 20
            b = .Columns("Nombre").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 110
            b = .Columns("Fecha").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 146
            b = .Columns("D Adic 1").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 190
            b = .Columns("Comen DA1").Header.Caption
            Imprimir.PrintReduceText(5)

            cux = 234
            b = .Columns("D Adic 2").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 270
            b = .Columns("Comen DA2").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 320
            b = .Columns("D Adic 3").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 354
            b = .Columns("Comen DA3").Header.Caption
            Imprimir.PrintReduceText(5)

            cux = 400
            b = .Columns("Préstamo 1").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 440
            b = .Columns("Comen P1").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 480
            b = .Columns("Préstamo 2").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 520
            b = .Columns("Comen P2").Header.Caption
            Imprimir.PrintReduceText(5)

            cux = 560
            b = .Columns("D Fija 1").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 595
            b = .Columns("Comen DF1").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 630
            b = .Columns("D Fija 2").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 665
            b = .Columns("Comen DF2").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 700
            b = .Columns("D Fija 3").Header.Caption
            Imprimir.PrintReduceText(5)
            cux = 735
            b = .Columns("Comen DF3").Header.Caption
            Imprimir.PrintReduceText(5)

        End With

        b = New String("_", 154)
        cux = 10
        cuy = 76
        Imprimir.PrintText2()
    End Sub
    ''' <summary>
    ''' Prints the monthly deduction detail from ug2 in three parts: employee rows up to the TOTALES
    ''' row, that row as a totals line with amounts only, and every row after it as a code summary
    ''' line of label and amount.
    ''' </summary>
    Private Sub PrintDetalleDedMensuales()
        Dim ug As UltraGridRow
        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "CalmeNex\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "VelvaRa\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            Imprimir.InitializePDFControl()
            'Heading for first Table
            PrintHeadingRepNomEmpRep3()
            cy1 = 12
            cuy = 92
            With ug2
                Dim oEnumerator As RowEnumerator = .Rows.GetEnumerator
                While oEnumerator.MoveNext
                    ug = oEnumerator.Current
                    i2 = ug.Index
                    cu0 = 10
                    cu1 = 150
                    ' TOTALES splits the grid: rows before it are per employee and rows after it
                    ' are code summaries.
                    If .Rows(i2).Cells(0).Text = "TOTALES" Then Exit While

                    ' Name and date are printed as text; the name is not truncated, so a long name
                    ' can run into the columns to its right.
                    cux = 10 : b = .Rows(i2).Cells(0).Text
                    Imprimir.PrintReduceText(5)
                    cux = 106 : b = .Rows(i2).Cells(1).Text
                    Imprimir.PrintReduceText(5)

                    ' Even cells 2 to 16 are amounts, right-aligned through the numeric variant.
                    ' Odd cells 3 to 17 are their comments, cut to 15 characters with Mid.
                    cux = 90 : b = .Rows(i2).Cells(2).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 144 : b = Mid(.Rows(i2).Cells(3).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)
                    cux = 174 : b = .Rows(i2).Cells(4).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 230 : b = Mid(.Rows(i2).Cells(5).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)

                    cux = 260 : b = .Rows(i2).Cells(6).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 314 : b = Mid(.Rows(i2).Cells(7).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)
                    cux = 340 : b = .Rows(i2).Cells(8).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 396 : b = Mid(.Rows(i2).Cells(9).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)

                    cux = 426 : b = .Rows(i2).Cells(10).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 478 : b = Mid(.Rows(i2).Cells(11).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)
                    cux = 506 : b = .Rows(i2).Cells(12).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 560 : b = Mid(.Rows(i2).Cells(13).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)

                    cux = 592 : b = .Rows(i2).Cells(14).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 650 : b = Mid(.Rows(i2).Cells(15).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)
                    cux = 678 : b = .Rows(i2).Cells(16).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                    cux = 730 : b = Mid(.Rows(i2).Cells(17).Text, 1, 15)
                    Imprimir.PrintAlignRightReduceText(5)

                    cuy = cuy + cy1
                End While
                cuy = cuy - 8
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()

                ' The extra 2 units leave room under the rule. The totals line prints the label
                ' and the eight amount cells only, skipping the date and comment cells.
                cuy = cuy + cy1 + 2
                cux = 20 : b = .Rows(i2).Cells(0).Text
                Imprimir.PrintReduceText(5)
                cux = 90 : b = .Rows(i2).Cells(2).Text
                Imprimir.PrintAlignRightReduceNum(5)
                cux = 174 : b = .Rows(i2).Cells(4).Text
                Imprimir.PrintAlignRightReduceNum(5)
                cux = 260 : b = .Rows(i2).Cells(6).Text
                Imprimir.PrintAlignRightReduceNum(5)
                cux = 340 : b = .Rows(i2).Cells(8).Text
                Imprimir.PrintAlignRightReduceNum(5)

                cux = 426 : b = .Rows(i2).Cells(10).Text
                Imprimir.PrintAlignRightReduceNum(5)
                cux = 506 : b = .Rows(i2).Cells(12).Text
                Imprimir.PrintAlignRightReduceNum(5)
                cux = 592 : b = .Rows(i2).Cells(14).Text
                Imprimir.PrintAlignRightReduceNum(5)
                cux = 678 : b = .Rows(i2).Cells(16).Text
                Imprimir.PrintAlignRightReduceNum(5)

                cuy = cuy + 1
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()

                'Print the Codes Name
                For kl As Integer = i2 + 1 To .Rows.Count - 1
                    ' Rows after TOTALES are printed with cell 0 and cell 2 only. The first gets 2
                    ' extra units of spacing after the rule. If TOTALES is at index 5 in an 8-row
                    ' grid, kl runs 6 to 7; if TOTALES is the last row, the loop prints nothing.
                    If kl = i2 + 1 Then
                        cuy = cuy + cy1 + 2
                    Else
                        cuy = cuy + cy1
                    End If
                    cux = 10 : b = .Rows(kl).Cells(0).Text
                    Imprimir.PrintReduceText(5)
                    cux = 90 : b = .Rows(kl).Cells(2).Text
                    Imprimir.PrintAlignRightReduceNum(5)
                Next

                ' A double rule closes the code summary, as under the net total in the other
                ' report.
                cuy = cuy + 1
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()
                cuy = cuy + 2
                b = New String("_", 154)
                cux = 10
                Imprimir.PrintText2()
            End With
            ' Completes the progress bar and sends the finished page to PrintNow, exactly as the
            ' totals report does.
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            Imprimir.PrintNow()
        End If
    End Sub

End Class
