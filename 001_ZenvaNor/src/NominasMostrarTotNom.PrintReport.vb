Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Gnostice.PDFOne
Imports System.Math

Partial Public Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

    Private Sub PrintAlReaderFirstRep()

        ' Template file name. FileToSave then points at its copy under the AimPr folder, which
        ' later supplies the pages appended at each page break.
        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(Variables.AppDir & "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen

        ' A value of 255 in Variables.answer makes the method show ErrMsgDialog with the id
        ' FaltaArchivoPDF and return before any PDF work starts.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Imprimir.InitializePDFControl()
        PrintHeadingRepNomEmpRep1()

        ' cy1 is the step between rows, cuy is the y of the first row below the heading, and i3
        ' counts the rows on the current page.
        Variables.cy1 = 10
        Variables.cuy = 80
        Variables.i3 = 0
        With UltraGrid1
            Dim r As UltraGridRow
            For Each r In .Rows
                Variables.i2 = r.Index
                ' Stops at the totals row and leaves i2 on its index, so the block after the loop
                ' prints that row.
                If .Rows(Variables.i2).Cells(0).Value = "Totales" Then
                    Exit For
                End If
                ' The test runs before the row is counted, and i3 starts at 0. So a new page
                ' begins once 49 rows are on the page: when the 50th row arrives, i3 is 49.
                If Variables.i3 > 48 Then
                    ' Appends page 1 of the template and moves CurrentPageNo onto it, so the
                    ' heading and the rows that follow are drawn on the new page.
                    CType(Imprimir.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(Variables.FileToSave, 1)
                    CType(Imprimir.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(Imprimir.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
                    PrintHeadingRepNomEmpRep1()
                    ' Adds an extra gap of 6 units after the new page's heading, before the usual
                    ' row step is added below.
                    Variables.cuy = Variables.cuy + 6
                    Variables.i3 = 0
                End If

                Variables.cuy = Variables.cuy + Variables.cy1
                Variables.i3 = Variables.i3 + 1

                ' The row label is cut to its first 22 characters; a 30-character label, for
                ' example, keeps characters 1 to 22.
                Variables.b = .Rows(Variables.i2).Cells(0).Value
                Variables.b = Mid(Variables.b, 1, 22)
                Variables.cux = 26
                Imprimir.PrintReduceText(6)

                ' The other 13 columns use the cell's Text, the form the grid displays, and each
                ' column has its own fixed x in cux. The totals block repeats these x values, so
                ' the totals sit under their columns.
                Variables.b = .Rows(Variables.i2).Cells(1).Text
                Variables.cux = 44
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(2).Text
                Variables.cux = 94
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(3).Text
                Variables.cux = 144
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(4).Text
                Variables.cux = 194
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(5).Text
                Variables.cux = 236
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(6).Text
                Variables.cux = 294
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(7).Text
                Variables.cux = 338
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(8).Text
                Variables.cux = 380
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(9).Text
                Variables.cux = 440
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(10).Text
                Variables.cux = 520
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(11).Text
                Variables.cux = 572
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(12).Text
                Variables.cux = 640
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(13).Text
                Variables.cux = 694
                Imprimir.PrintAlignRightReduceNum(6)


            Next
            ' Draws a rule of 154 underscores at the y of the last row, without moving cuy.
            Variables.b = StrDup(154, "_")
            Variables.cux = 10
            Imprimir.PrintText2()

            '******************************************************************

            Variables.cuy = Variables.cuy + Variables.cy1 + 2

            ' The totals label starts at x 30 instead of 26 and is not cut to 22 characters.
            Variables.b = .Rows(Variables.i2).Cells(0).Text
            Variables.cux = 30
            Imprimir.PrintReduceText(6)

            Variables.b = .Rows(Variables.i2).Cells(1).Text
            Variables.cux = 44
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(2).Text
            Variables.cux = 94
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(3).Text
            Variables.cux = 144
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(4).Text
            Variables.cux = 194
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(5).Text
            Variables.cux = 236
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(6).Text
            Variables.cux = 294
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(7).Text
            Variables.cux = 338
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(8).Text
            Variables.cux = 380
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(9).Text
            Variables.cux = 440
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(10).Text
            Variables.cux = 520
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(11).Text
            Variables.cux = 572
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(12).Text
            Variables.cux = 640
            Imprimir.PrintAlignRightReduceNum(6)

            Variables.b = .Rows(Variables.i2).Cells(13).Text
            Variables.cux = 694
            Imprimir.PrintAlignRightReduceNum(6)

            ' Draws a second rule at the same y as the totals figures.
            Variables.b = StrDup(154, "_")
            Variables.cuy = Variables.cuy + 0
            Variables.cux = 10
            Imprimir.PrintText2()

            '*********************************************************
            Variables.cuy = Variables.cuy + 2
            ' b still holds the underscores, so this draws another rule 2 units lower, which gives
            ' a double line under the totals.
            Variables.cux = 10
            Imprimir.PrintText2()

        End With
        ' Fills Imprimir's progress bar before PrintNow outputs the document.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()

    End Sub

    ''' <summary>
    ''' Selected rows and cells use one fixed colour with black text. BackColor and BackColor2 are
    ''' equal, so the vertical gradient shows as a flat fill.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        e.Layout.DefaultSelectedBackColor = Color.FromArgb(255, 244, 170)
        e.Layout.DefaultSelectedForeColor = Color.Black
        With e.Layout.Override
            .SelectedRowAppearance.BackColor = Color.FromArgb(255, 244, 170)
            .SelectedRowAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
            .SelectedRowAppearance.BackGradientStyle = GradientStyle.Vertical
            .SelectedRowAppearance.ForeColor = Color.Black

            .SelectedCellAppearance.BackColor = Color.FromArgb(255, 244, 170)
            .SelectedCellAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
            .SelectedCellAppearance.BackGradientStyle = GradientStyle.Vertical
            .SelectedCellAppearance.ForeColor = Color.Black
        End With
    End Sub

    ''' <summary>
    ''' Gives UltraGrid2 the same selection colours as UltraGrid1.
    ''' </summary>
    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        e.Layout.DefaultSelectedBackColor = Color.FromArgb(255, 244, 170)
        e.Layout.DefaultSelectedForeColor = Color.Black
        With e.Layout.Override
            .SelectedRowAppearance.BackColor = Color.FromArgb(255, 244, 170)
            .SelectedRowAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
            .SelectedRowAppearance.BackGradientStyle = GradientStyle.Vertical
            .SelectedRowAppearance.ForeColor = Color.Black

            .SelectedCellAppearance.BackColor = Color.FromArgb(255, 244, 170)
            .SelectedCellAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
            .SelectedCellAppearance.BackGradientStyle = GradientStyle.Vertical
            .SelectedCellAppearance.ForeColor = Color.Black
        End With
    End Sub

End Class
