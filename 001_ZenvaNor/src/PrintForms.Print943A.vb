Option Explicit On

Imports ZenvaNor.FilesDef
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFOneConstants


Partial Module PrintForms

#Region "943-A"
    ''' <summary>
    ''' Prints the annual return across two template pages: it extracts each PDF template, appends
    ''' it to the Imprimir print document, then draws text onto it. Every drawing call takes its
    ''' position and text from the shared Variables.cux, Variables.cuy and Variables.b, so all three
    ''' must be set before each PrintText2, PrintAlignRight2 or PrintReduceText call. Daily amounts
    ''' come from Variables.Fi through one running index, ii, which carries over from the first page
    ''' into the second. Totals come from the un41 to un52 editors on frm. A missing template stops
    ''' the print at that point.
    ''' </summary>
    Private Sub Print943A(ByVal frm As ZenvaNor.Contribuciones943)
        SetFieldArray()

        Variables.FileToOpen = "F943PR-2021-Aa.pdf"
        UnzipFile(Variables.AppDir & "AimPFiles\ImpForm21.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen


        ' After UnzipFile, an answer of 255 means the template could not be extracted; the dialog
        ' takes its text from MsgId, and the sub stops before anything is drawn.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            Variables.PTy = 1

            'Para remplazar el espacio que se reserva para la impresora
            Variables.MargL = 0
            Variables.MargR = 0
            Variables.MargT = 0
            Variables.MargB = 0

            'Para reemplazar Print Dialog.  Siempre se asume 1 copia
            '===================================================================================================
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(Variables.FileToSave, 1)
            ' Moves to the page just appended so the text below is drawn on it.
            .PdfPrinter.Document.CurrentPageNo += 1


            Dim sAnoComprobacion As String

            ' Año Comprobacion
            sAnoComprobacion = Variables.AnoInUse.ToString

            ' One x position per year digit; Mid is 1-based, so s + 1 picks digit s, and 2021
            ' prints 2, 0, 2, 1 into the boxes at 508, 522, 537 and 551.
            Dim cuxAno() As Integer = {508, 522, 537, 551}

            Variables.cuy = 62

            For s = 0 To 3
                Variables.cux = cuxAno(s)
                Variables.b = Mid(sAnoComprobacion, s + 1, 1)
                .PrintText2()
            Next

            'Nombre
            Variables.cuy = 98
            Variables.b = SysDatos.sNombrePat
            Variables.cux = 50
            .PrintText2()

            'SS
            Variables.b = SSFormatP(SysDatos.sNumPatSS)
            ' Shares row 98 with the name because cuy is left unchanged.
            Variables.cux = 410
            .PrintText2()

            ' Each month takes two adjacent columns: days 1 to 15 go in column (month Mod 3) * 2
            ' and days 16 to 31 in the next one, so three months fill the six x positions.
            Dim cuxA() As Integer = {47, 133, 218, 304, 392, 489}

            ' Sixteen rows cover row indexes 0 to 15, enough for day 31 (31 - 16 = 15); CuyA
            ' serves January to March and cuy2 serves April to June.
            Dim CuyA() As Integer = {170, 182, 194, 206, 218, 230, 242, 254, 266,
                                     277, 289, 301, 313, 325, 337, 348}

            Dim cuy2() As Integer = {397, 409, 421, 433, 445, 456, 468, 480, 492,
                                     504, 516, 529, 540, 552, 564, 576}


            ' February always has 29 days here, so Fi is read as a fixed 366-day year, and the
            ' February 29 slot prints in every year.
            Dim sDiasMes() As Integer = {31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
            Dim ii As Integer

            ii = 1

            For i = 0 To 5
                Dim iMes As Integer = sDiasMes(i)

                For n = 1 To iMes

                    ' For May 20 (i = 4, n = 20), iDia is 2 and then 3, and iN is 4, which gives x
                    ' 304 and y cuy2(4) = 445; ii is then 31 + 29 + 31 + 30 + 20 = 141.
                    Dim iDia As Integer = (i Mod 3) * 2
                    Dim [iN] As Integer = n - 1

                    If n > 15 Then
                        iDia = iDia + 1
                        [iN] = n - 16
                    End If

                    Variables.cux = cuxA(iDia)

                    If i < 3 Then
                        Variables.cuy = CuyA([iN])
                    Else
                        Variables.cuy = cuy2([iN])
                        ' April 30 (i = 3, n = 30, iN = 14) is drawn at 563 instead of cuy2(14) =
                        ' 564.
                        If i = 3 And [iN] = 14 Then
                            Variables.cuy = 563
                        End If
                    End If

                    ' Two decimals, with regional defaults for the leading zero, negatives and
                    ' digit grouping.
                    Variables.b = FormatNumber(Variables.Fi(ii), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    .PrintAlignRight2()

                    'Increase MGR:
                    ii = ii + 1
                Next

            Next

            .ProgressBar1.Value = 85

            ' un41 to un43 print on row 372, each under the second column of a month pair,
            ' right-aligned like the days.
            Variables.cuy = 372
            Variables.cux = cuxA(1)
            Variables.b = FormatNumber(frm.un41.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxA(3)
            Variables.b = FormatNumber(frm.un42.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxA(5)
            Variables.b = FormatNumber(frm.un43.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()


            'Totales
            Variables.cuy = 598

            ' Row 598 takes un44 to un46 under the same three columns.
            Variables.cux = cuxA(1)
            Variables.b = FormatNumber(frm.un44.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxA(3)
            Variables.b = FormatNumber(frm.un45.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxA(5)
            Variables.b = FormatNumber(frm.un46.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            ' Val of the first five characters is 0 for an empty or non-numeric label, so the
            ' watermark and submission lines appear only when the confirmation label starts with a
            ' nonzero number.
            If Val(Strings.Left(frm.lbNumConf.Text, 5)) > 0 Then

                .PrintWater() 'Colocar LETRAS marcas de agua

                ''Para numero de confirmacion
                Variables.cux = 400
                Variables.cuy = 630
                Variables.b = "Fecha Radicación: " & frm.lbFechaSom.Text
                ' Prints at reduced size 6; the date line and the number line sit 8 apart at x
                ' 400.
                .PrintReduceText(6)

                Variables.cuy = 638
                Variables.b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)

            End If

            .ProgressBar1.Value = 90


            'Imprimir solo una pagina adicional sin codigos de banco

            Variables.FileToOpen = "F943PR-2021-Ab.pdf"
            ' The second template is extracted the same way; if it fails, the check below stops
            ' the print after only the first page has been built.
            UnzipFile(Variables.AppDir & "AimPFiles\ImpForm21.dll", Variables.FileToOpen)
            Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen


            If Variables.answer = 255 Then
                Variables.MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            '- - to paginate
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(Variables.FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo += 1

            ' The employer's name and formatted number are printed as one small header line.
            Variables.b = SysDatos.sNombrePat & " " & SSFormatP(SysDatos.sNumPatSS)
            Variables.cuy = 44
            Variables.cux = 180
            .PrintReduceText(5)


            ' Same two-columns-per-month layout as the first page; only the first x and the rows
            ' differ, with CuyB for July to September and cuyB2 for October to December.
            Dim cuxB() As Integer = {40, 131, 218, 304, 392, 489}

            Dim CuyB() As Integer = {63, 74, 86, 98, 110, 122, 134, 146, 158, 170,
                                     182, 194, 206, 218, 230, 242}


            Dim cuyB2() As Integer = {289, 301, 313, 325, 337, 349, 361, 373, 385, 397,
                                      409, 421, 433, 445, 457, 469}


            ' ii is not reset, so July 1 reads Fi(183), that is 1 plus the 182 days of January to
            ' June.
            For i = 6 To 11
                Dim iMes As Integer = sDiasMes(i)

                For n = 1 To iMes
                    Dim iDia As Integer = (i Mod 3) * 2
                    Dim [iN] As Integer = n - 1

                    If n > 15 Then
                        iDia = iDia + 1
                        [iN] = n - 16
                    End If

                    Variables.cux = cuxB(iDia)

                    If i < 9 Then
                        Variables.cuy = CuyB([iN])
                    Else
                        Variables.cuy = cuyB2([iN])
                    End If

                    Variables.b = FormatNumber(Variables.Fi(ii), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    .PrintAlignRight2()

                    'Increase MGR:
                    ii = ii + 1
                Next
            Next


            .ProgressBar1.Value = 95

            ' un47 to un49 print on row 264 and un50 to un52 on row 492, under columns 1, 3 and 5.
            Variables.cuy = 264
            Variables.cux = cuxB(1)
            Variables.b = FormatNumber(frm.un47.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxB(3)
            Variables.b = FormatNumber(frm.un48.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxB(5)
            Variables.b = FormatNumber(frm.un49.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()


            'Subtotales
            Variables.cuy = 492

            Variables.cux = cuxB(1)
            Variables.b = FormatNumber(frm.un50.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxB(3)
            Variables.b = FormatNumber(frm.un51.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Variables.cux = cuxB(5)
            Variables.b = FormatNumber(frm.un52.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()

            Dim grand As Decimal
            For i = 41 To 52
                ' Finds un41 to un52 by name anywhere inside frm, because Find searches nested
                ' containers; each control must exist, since indexing an empty result with (0)
                ' throws.
                grand += CDec(CType(frm.Controls.Find("un" & CStr(i), True)(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value)
            Next

            'Siempre se suman pues todo es recuperable

            Variables.cuy = 514
            ' The sum prints once, on row 514 in the last column.
            Variables.cux = cuxB(5)
            Variables.b = FormatNumber(grand, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            .PrintAlignRight2()


            ' The same watermark test runs here, so the second page carries its own date and
            ' submission lines, placed higher at rows 560 and 568.
            If Val(Strings.Left(frm.lbNumConf.Text, 5)) > 0 Then

                .PrintWater() 'Colocar LETRAS marcas de agua

                ''Para numero de confirmacion
                Variables.cux = 400
                Variables.cuy = 560
                Variables.b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)

                Variables.cuy = 568
                Variables.b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)

            End If


        End With

    End Sub

#End Region

End Module
