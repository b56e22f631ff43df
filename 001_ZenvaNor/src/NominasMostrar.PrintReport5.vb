Imports VB = Microsoft.VisualBasic

Imports System.Windows.Forms

Imports Gnostice.PDFOne

Imports System.Net.Mail
Imports System.Data.SqlClient
Imports ConvertUtility


Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the grid builds its layout, so the colours apply to every band through the
    ''' override without being set per row.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, _
     ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
         Handles UltraGrid1.InitializeLayout

        ' The layout-wide selected colours use the same pale yellow and black as the row and cell
        ' appearances set below, so every selection path shows one look.
        e.Layout.DefaultSelectedBackColor = Color.FromArgb(255, 244, 170)
        e.Layout.DefaultSelectedForeColor = Color.Black

        With e.Layout.Override

            ' Apply selection background color to rows
            .SelectedRowAppearance.BackColor = Color.FromArgb(255, 244, 170)
            ' BackColor2 matches BackColor and the gradient is turned off, so the selected row
            ' gets a flat fill instead of a blend into another colour.
            .SelectedRowAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
            .SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .SelectedRowAppearance.ForeColor = Color.Black

            ' Also set selection background color to cells
            .SelectedCellAppearance.BackColor = Color.FromArgb(255, 244, 170)
            ' Cells get the same flat yellow, so a selected cell looks the same as a cell inside a
            ' selected row.
            .SelectedCellAppearance.BackColor2 = Color.FromArgb(255, 244, 170)
            .SelectedCellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            .SelectedCellAppearance.ForeColor = Color.Black

        End With

    End Sub

    ''' <summary>
    ''' Prints the grid into a PDF built from a template page. The print calls take no text or
    ''' position arguments, so the text goes through Variables.b and the position through cux and
    ''' cuy, set just before each call. The row loop leaves i2 on the row where it stopped, and the
    ''' totals block after the loop reads that same row.
    ''' </summary>
    Private Sub PrintAlReaderFifthRep()

        'imprimir listado
        Variables.FileToOpen = "NoBorrarLS.pdf"
        ' The template file named in FileToOpen is taken out of the ImpEsp.dll archive. FileToSave
        ' is then the path that later page appends read from.
        FilesDef.UnzipFile(Variables.AppDir & "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen

        ' When the shared answer value is 255 after the unzip step, the FaltaArchivoPDF error
        ' dialog is shown and nothing is printed.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else

            ' The PDF control is set up before the heading and before any row, because every later
            ' print call writes into Imprimir.PdfPrinter.Document.
            Imprimir.InitializePDFControl()
            PrintHeadingRepNomEmpRep5()

            ' Each row moves down cy1 = 10 units from a starting cuy of 80. The first row lands at
            ' 90, and the 49th lands at 80 + 49 × 10 = 570.
            Variables.cy1 = 10

            Variables.cuy = 80

            ' i3 counts the rows printed on the current page.
            Variables.i3 = 0
            With UltraGrid1
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                    Variables.i2 = r.Index

                    ' The loop ends at the first row whose cell 0 equals Gran Total. That row is
                    ' printed only after the loop, under a rule, and i2 still points to it.
                    If .Rows(Variables.i2).Cells(0).Value = "Gran Total" Then Exit For

                    ' A page holds 49 rows. When the 50th row comes, i3 is 49, so page 1 of the
                    ' template is appended and becomes the current page, the heading is redrawn,
                    ' and the count restarts.
                    If Variables.i3 > 48 Then

                        Imprimir.PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, 1)
                        Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                        PrintHeadingRepNomEmpRep5()
                        ' On a follow-up page, the rows start 6 units lower than cuy stands after
                        ' the heading call.
                        Variables.cuy = Variables.cuy + 6
                        Variables.i3 = 0

                    End If

                    ' cuy moves down before the row is drawn, so the row lands one step below the
                    ' previous row or the heading.
                    Variables.cuy = Variables.cuy + Variables.cy1

                    Variables.i3 = Variables.i3 + 1
                    Variables.b = CStr(.Rows(Variables.i2).Cells(0).Value)
                    ' The name column is cut to its first 22 characters so it does not run into
                    ' the group column at x 105.
                    Variables.b = Mid$(Variables.b, 1, 22)
                    Variables.cux = 10

                    Imprimir.PrintReduceText(6)

                    Variables.b = CStr(.Rows(Variables.i2).Cells(1).Value)
                    ' The group text is cut to 10 characters, and an empty value prints as Sin
                    ' Sortear.
                    If Variables.b <> "" Then Variables.b = Mid$(Variables.b, 1, 10)
                    If Variables.b = "" Then Variables.b = "Sin Sortear"

                    Variables.cux = 105
                    Imprimir.PrintReduceText(6)

                    ' Cell 2 is placed at x 165, to the right of cell 3's position at 146. The
                    ' left-aligned text columns and the right-aligned number columns are therefore
                    ' not in cell order on the page.
                    Variables.b = .Rows(Variables.i2).Cells(2).Text
                    Variables.cux = 165
                    Imprimir.PrintReduceText(6)

                    ' Cells 3 to 19 are right-aligned numbers at rising x positions, from 146 up
                    ' to 698.
                    Variables.b = .Rows(Variables.i2).Cells(3).Text
                    Variables.cux = 146
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(4).Text
                    Variables.cux = 188
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(5).Text
                    Variables.cux = 222
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(6).Text
                    Variables.cux = 256
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(7).Text
                    Variables.cux = 288
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(8).Text
                    Variables.cux = 320
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(9).Text
                    Variables.cux = 352
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(10).Text
                    Variables.cux = 384
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(11).Text
                    Variables.cux = 420
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(12).Text
                    Variables.cux = 452
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(13).Text
                    Variables.cux = 492
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(14).Text
                    Variables.cux = 524
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(15).Text
                    Variables.cux = 558
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(16).Text
                    Variables.cux = 592
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(17).Text
                    Variables.cux = 622
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(18).Text
                    Variables.cux = 660
                    Imprimir.PrintAlignRightReduceNum(6)

                    Variables.b = .Rows(Variables.i2).Cells(19).Text
                    Variables.cux = 698
                    Imprimir.PrintAlignRightReduceNum(6)

                Next

                ' The 154-underscore rule is drawn at the last row's cuy, and cuy then moves down
                ' 12. For example, with the last row at 570, the total row lands at 582.
                Variables.b = New String("_"c, 154)
                Variables.cux = 10
                Imprimir.PrintText2()
                Variables.cuy = Variables.cuy + Variables.cy1 + 2


                ' The total row prints only the name column and the number columns (cells 3 to
                ' 19). Cells 1 and 2 are left out.
                Variables.b = .Rows(Variables.i2).Cells(0).Text
                Variables.cux = 10
                Imprimir.PrintReduceText(6)

                Variables.b = .Rows(Variables.i2).Cells(3).Text
                Variables.cux = 146
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(4).Text
                Variables.cux = 188
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(5).Text
                Variables.cux = 222
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(6).Text
                Variables.cux = 256
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(7).Text
                Variables.cux = 288
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(8).Text
                Variables.cux = 320
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(9).Text
                Variables.cux = 352
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(10).Text
                Variables.cux = 384
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(11).Text
                Variables.cux = 420
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(12).Text
                Variables.cux = 452
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(13).Text
                Variables.cux = 492
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(14).Text
                Variables.cux = 524
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(15).Text
                Variables.cux = 558
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(16).Text
                Variables.cux = 592
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(17).Text
                Variables.cux = 622
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(18).Text
                Variables.cux = 660
                Imprimir.PrintAlignRightReduceNum(6)

                Variables.b = .Rows(Variables.i2).Cells(19).Text
                Variables.cux = 698
                Imprimir.PrintAlignRightReduceNum(6)

                ' Two rules are drawn under the totals, 1 and then 2 more units down. With the
                ' totals at 582, they land at 583 and 585 and form a double line.
                Variables.b = New String("_"c, 154)

                Variables.cuy = Variables.cuy + 1
                Variables.cux = 10
                Imprimir.PrintText2()
                Variables.cuy = Variables.cuy + 2

                Variables.cux = 10
                Imprimir.PrintText2()

            End With


            ' The progress bar is filled just before the document is sent to print.
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            Imprimir.PrintNow()

        End If

    End Sub

End Class
