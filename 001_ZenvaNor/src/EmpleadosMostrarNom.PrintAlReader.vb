Imports System.Drawing.Printing
Imports nsoftware.InQB
Imports System.Object
Imports System.Security.AccessControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Gnostice.PDFOne

Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

#Region "Print"
    Private Sub PrintAlReader()
        FileToOpen = "NoBorrarLS.pdf"
        'Unzip formulary
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' If answer is 255 after unzipping, an error dialog is shown and nothing is printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Initialized before the first heading, because every later call prints through Imprimir.
        Imprimir.InitializePDFControl()
        PrintHeadingRepNomEmp()


        ' cy1 is the row height, cuy the starting vertical position, and i3 the count of lines on
        ' the current page.
        cy1 = 10
        cuy = 80
        i3 = 0
        With UltraGrid1
            For Each row In .Rows
                i2 = row.Index
                ' The loop stops at the totals row, so i2 keeps that row's index for the totals
                ' block. With no such row, i2 ends on the last row, and that row is printed a
                ' second time as the totals.
                If .Rows(i2).Cells("FecOMes").Value = "Gran Total" Then Exit For


                ' The break happens when i3 reaches 49. The first page starts at 0 and holds 49
                ' rows. Later pages restart at 1 and hold 48 rows, since i3 then goes from 2 to
                ' 49.
                If i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    ' Moves printing onto the page just appended, so the heading and the following
                    ' rows land there.
                    Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1

                    PrintHeadingRepNomEmp()
                    ' Adds 6 to whatever cuy the heading leaves, giving space below it.
                    cuy = cuy + 6
                    i3 = 1
                End If

                cuy = cuy + cy1
                i3 = i3 + 1
                'FecOMes
                b = .Rows(i2).Cells("FecOMes").Value
                cux = 10
                Imprimir.PrintReduceText(7)

                'Dep
                b = .Rows(i2).Cells("ColDep").Text
                ' Department names longer than 15 characters are printed at size 5 instead of 7 so
                ' they fit the column.
                If Len(b) > 15 Then
                    y = 5
                Else
                    y = 7
                End If

                cux = 56
                If y = 5 Then cuy = cuy + 2
                Imprimir.PrintReduceText(y)
                If y = 5 Then cuy = cuy - 2

                'Cheque
                b = .Rows(i2).Cells("Cheque").Text
                cux = 130
                Imprimir.PrintReduceText(7)

                'Salar/Sueld
                b = .Rows(i2).Cells("Salar/Sueld").Value
                cux = 120
                Imprimir.PrintAlignRightReduceNum(7)


                'Vacac 
                b = .Rows(i2).Cells("Vacac").Value
                cux = 180
                Imprimir.PrintAlignRightReduceNum(7)

                'Enf
                b = .Rows(i2).Cells("Enf").Value
                cux = 235
                Imprimir.PrintAlignRightReduceNum(7)

                'Mat
                b = .Rows(i2).Cells("Mat").Value
                cux = 285
                Imprimir.PrintAlignRightReduceNum(7)

                'Bono
                b = .Rows(i2).Cells("Bono").Value
                cux = 345
                Imprimir.PrintAlignRightReduceNum(7)

                'Tot Pagos
                b = .Rows(i2).Cells("Tot Pagos").Value
                cux = 400
                Imprimir.PrintAlignRightReduceNum(7)

                'Seg Soc
                b = .Rows(i2).Cells("Seg Soc").Value
                cux = 470
                Imprimir.PrintAlignRightReduceNum(7)

                'Inc Tax
                b = .Rows(i2).Cells("Inc Tax").Value
                cux = 520
                Imprimir.PrintAlignRightReduceNum(7)

                'Incap
                b = .Rows(i2).Cells("Incap").Value
                cux = 570
                Imprimir.PrintAlignRightReduceNum(7)

                'SChof
                b = .Rows(i2).Cells("SChof").Value
                cux = 620
                Imprimir.PrintAlignRightReduceNum(7)

                'Tot Neto
                b = .Rows(i2).Cells("Tot Neto").Value
                cux = 680
                Imprimir.PrintAlignRightReduceNum(7)

            Next
        End With


        ' A rule of 154 underscores separates the detail rows from the totals.
        b = StrDup(154, "_")
        cux = 10
        Imprimir.PrintText2()

        'Subtotales

        cuy = cuy + cy1 + 2

        'FecOMes
        b = UltraGrid1.Rows(i2).Cells("FecOMes").Value
        cux = 10
        Imprimir.PrintReduceText(7)

        b = UltraGrid1.Rows(i2).Cells("Salar/Sueld").Value
        cux = 120
        Imprimir.PrintAlignRightReduceNum(7)


        b = UltraGrid1.Rows(i2).Cells("Vacac").Value
        cux = 180
        Imprimir.PrintAlignRightReduceNum(7)

        b = UltraGrid1.Rows(i2).Cells("Enf").Value
        cux = 235
        Imprimir.PrintAlignRightReduceNum(7)

        b = UltraGrid1.Rows(i2).Cells("Mat").Value
        cux = 285
        Imprimir.PrintAlignRightReduceNum(7)

        'Bono
        b = UltraGrid1.Rows(i2).Cells("Bono").Value
        cux = 345
        Imprimir.PrintAlignRightReduceNum(7)

        'Tot Pagos
        b = UltraGrid1.Rows(i2).Cells("Tot Pagos").Value
        cux = 400
        Imprimir.PrintAlignRightReduceNum(7)

        'Seg Soc
        b = UltraGrid1.Rows(i2).Cells("Seg Soc").Value
        cux = 470
        Imprimir.PrintAlignRightReduceNum(7)

        'Inc Tax
        b = UltraGrid1.Rows(i2).Cells("Inc Tax").Value
        cux = 520
        Imprimir.PrintAlignRightReduceNum(7)

        'Incap
        b = UltraGrid1.Rows(i2).Cells("Incap").Value
        cux = 570
        Imprimir.PrintAlignRightReduceNum(7)

        'SChof
        b = UltraGrid1.Rows(i2).Cells("SChof").Value
        cux = 620
        Imprimir.PrintAlignRightReduceNum(7)

        'Tot Neto
        b = UltraGrid1.Rows(i2).Cells("Tot Neto").Value
        cux = 680
        Imprimir.PrintAlignRightReduceNum(7)

        'Final
        b = StrDup(154, "_")
        cuy = cuy + 1
        cux = 10
        Imprimir.PrintText2()
        'Espacio al final
        cuy = cuy + 2
        ' b still holds the rule, so the same line prints again 2 units lower.
        cux = 10
        Imprimir.PrintText2()

        'Necesario para terminar impresion
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        ' Called once, after every page has been appended and filled.
        Imprimir.PrintNow()

    End Sub


#End Region

End Class
