Imports ConvertUtility
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports Ionic.Zip
Imports nsoftware.InQB
Imports RestSharp
Imports Newtonsoft.Json


Partial Public Class Contribuciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and prints the one-page contributions summary. It unpacks the PDF template, prints
    ''' the company heading, then writes rows 0 through 41 of ug1 as label/amount lines at a fixed
    ''' 12-unit pitch. It adds a rule before the last row and a double rule after it, then sends the
    ''' page to the printer. Text and coordinates reach the Imprimir routines only through shared
    ''' fields of Variables, so each field must be assigned before the call that reads it.
    ''' </summary>
    Private Sub PrintAlReaderFirstRep()
        ' The template name is kept in a shared field so that UnzipFile and the output path below
        ' use the same file name.
        Variables.FileToOpen = "NoBorrarLS.pdf"
        ' Extracts the template named in FileToOpen from the archive under the application
        ' directory. The outcome is checked through Variables.answer right after this call.
        FilesDef.UnzipFile(Variables.AppDir & "AimPFiles\ImpEsp.dll", Variables.FileToOpen)
        ' The output path reuses the template's file name, placed in the AimPr folder of the
        ' application directory.
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        ' A value of 255 in answer takes the error branch, where only the dialog is shown and
        ' nothing is printed. Any other value goes on to printing.
        If Variables.answer = 255 Then
            ' MsgId is assigned before ShowDialog, so the message key is already set when the
            ' dialog opens.
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            ' The PDF control is initialized before anything is drawn, so the heading and the body
            ' go onto the same prepared page.
            Imprimir.InitializePDFControl()
            ' The heading is printed first. The body lines below use absolute positions starting
            ' at y 92, so they do not depend on where the heading ends.
            Call PrintHeadingRepNomEmpRep1() ' Encabezado Empresa
            Dim uRow As UltraGridRow
            ' cy1 is the line pitch: each label/amount line sits 12 units below the previous one.
            Variables.cy1 = 12
            ' This starting height is replaced by 92 inside the loop before any body line is
            ' printed.
            Variables.cuy = 80
            Variables.i3 = 0
            ' Inside the With block, .Rows refers to the root rows collection of ug1, which every
            ' indexed read below uses.
            With Me.ug1
                ' Exit For at the end of the body stops the loop after one pass, so the body runs
                ' once, anchored on the first row of the grid. With an empty grid the body never
                ' runs, and PrintNow sends a page that has only the heading.
                For Each uRow In .Rows
                    ' i2 is the base index, and each line below reads row i2 + k for k from 0 to
                    ' 41. The grid must therefore hold rows i2 through i2 + 41 for every indexed
                    ' read to find a row.
                    Variables.i2 = uRow.Index
                    ' cu0 is the left x for labels and cu1 the x for amounts. Amounts are printed
                    ' right aligned at 150, so their last digits line up in one column whatever
                    ' their width.
                    Variables.cu0 = 10
                    Variables.cu1 = 150
                    ' The first body line sits at y 92, and line k (k = 0 to 40) lands at 92 +
                    ' 12k. For example, row 10 is at 212 and row 40 at 572.
                    Variables.cuy = 92
                    Variables.cux = Variables.cu0
                    ' The label from column 0 is printed left aligned at cux by PrintText2. That
                    ' call takes no arguments, so the text is passed in b.
                    Variables.b = .Rows(Variables.i2).Cells(0).Text
                    Imprimir.PrintText2()
                    ' The literal 150 equals cu1, so this first amount lines up with every later
                    ' amount printed at cu1.
                    Variables.cux = 150
                    Variables.b = .Rows(Variables.i2).Cells(1).Text
                    ' PrintAlignRight2 reads the same b, cux and cuy fields. Every row repeats
                    ' this pattern: set cux and b, print the label, move cux, set b, print the
                    ' amount.
                    Imprimir.PrintAlignRight2()
                    'Imprimir de Columna 1
                    Variables.cuy = Variables.cuy + Variables.cy1
                    ' Each later row first advances cuy by cy1, then resets cux to cu0. The reset
                    ' is needed because the previous amount call left cux at the amount column,
                    ' and without it the label would print over the amounts.
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 1).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 1).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 2).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 2).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 3).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 3).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 4).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 4).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 5).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 5).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 6).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 6).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 7).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 7).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 8).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 8).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 9).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 9).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    ' Row 10: cuy here is 92 + 12 * 10 = 212.
                    Variables.b = .Rows(Variables.i2 + 10).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 10).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 11).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 11).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 12).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 12).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 13).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 13).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 14).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 14).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 15).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 15).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 16).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 16).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 17).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 17).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 18).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 18).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 19).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 19).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    ' Row 20: cuy here is 92 + 12 * 20 = 332.
                    Variables.b = .Rows(Variables.i2 + 20).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 20).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 21).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 21).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 22).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 22).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 23).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 23).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 24).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 24).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 25).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 25).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 26).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 26).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 27).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 27).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 28).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 28).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 29).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 29).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    ' Row 30: cuy here is 92 + 12 * 30 = 452.
                    Variables.b = .Rows(Variables.i2 + 30).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 30).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 31).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 31).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 32).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 32).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 33).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 33).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 34).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 34).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 35).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 35).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 36).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 36).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 37).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 37).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 38).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 38).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    Variables.b = .Rows(Variables.i2 + 39).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 39).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    ' Row 40 is the last ordinary line, printed at y 572, before the rules that
                    ' set off the total.
                    Variables.b = .Rows(Variables.i2 + 40).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 40).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    ' The rule sits only 2 units below row 40 instead of a full pitch, at y 574,
                    ' so it reads as an underline of that row rather than as a line of its own.
                    Variables.cuy = Variables.cuy + 2
                    ' A string of 154 underscores printed as text from x 10 forms a horizontal
                    ' rule spanning both the label and the amount columns.
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Imprimir.PrintText2()
                    ' A full pitch after the rule places the total row 41 at 574 + 12 = 586.
                    Variables.cuy = Variables.cuy + Variables.cy1
                    Variables.cux = Variables.cu0
                    ' Row 41 is the 42nd and final pair, the one set apart by the rules above and
                    ' below it.
                    Variables.b = .Rows(Variables.i2 + 41).Cells(0).Text
                    Imprimir.PrintText2()
                    Variables.cux = Variables.cu1
                    Variables.b = .Rows(Variables.i2 + 41).Cells(1).Text
                    Imprimir.PrintAlignRight2()
                    ' The first rule under the total goes 2 units below it, at y 588.
                    Variables.cuy = Variables.cuy + 2
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Imprimir.PrintText2()
                    ' A third rule only 1 unit lower, at 589, prints almost on top of the one at
                    ' 588, giving a double underline under the total.
                    Variables.cuy = Variables.cuy + 1
                    Variables.b = New String("_", 154)
                    Variables.cux = 10
                    Imprimir.PrintText2()
                    ' Ends the loop after the first pass, so later grid rows never become base
                    ' rows and the page content is not written again for them.
                    Exit For
                Next
            End With
            ' Nothing in the body advances the progress bar, so it is set to its maximum here just
            ' before the page is sent.
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            ' Sends the composed page to the printer. This also runs when the loop body was
            ' skipped because the grid was empty.
            Imprimir.PrintNow()
        End If
    End Sub

End Class
