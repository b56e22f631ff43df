Option Strict Off
Option Explicit On

Imports Gnostice.PDFOne
Partial Module PrintForms

    ''' <summary>
    ''' Builds one printed document from the frm object and shared setup records by drawing text
    ''' over PDF templates page by page, then printing it once at the end. The page 1 template is
    ''' opened through InitializePDFControl; pages 2 to 5 are extracted the same way and added with
    ''' AppendPagesFrom, and CurrentPageNo is advanced each time so later drawing lands on the new
    ''' page. Every value is placed by assigning the text to b and a position to cux and cuy, then
    ''' calling one of Imprimir's print methods, so each call depends on the assignments just before
    ''' it. Pages 4 and 5 are built only when ck5 is checked and ck2 is not, after a call to
    ''' SetFieldArray. If answer equals 255 after any extraction, the routine shows an error and
    ''' exits before PrintNow, so nothing at all is printed.
    ''' </summary>
    Public Sub Print943PR2023(ByVal frm As Contribuciones943)

        ' FileToOpen, FileToSave and answer are shared variables rather than locals. Each page
        ' repeats the same three steps in this order: name the template, extract it with
        ' UnzipFile, then build the full path under AimPr that later code reads.
        FileToOpen = "F943PR-2023-P1.pdf"
        ' UnzipFile is given the archive path and the template name. The test on answer right
        ' after it is the only check made on the result.
        UnzipFile(AppDir & "AimPFiles\ImpForm23.dll", FileToOpen)
        ' FileToSave is not passed to anything on page 1. InitializePDFControl takes no arguments,
        ' so whatever it opens can only come from shared values set before it runs.
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' When answer is 255, MsgId is set first because the dialog is shown with no arguments and
        ' reads the message id from that shared value. Exit Sub then leaves the progress bar at
        ' its last value and prints nothing.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Every member that starts with a dot below belongs to Imprimir. This includes
        ' ProgressBar1, PdfPrinter, the print methods and PrintNow.
        With Imprimir

            ' Progress moves in steps of ten as each section starts. It only reaches 100 at
            ' Salir21.
            .ProgressBar1.Value = 10

            ' PTy and the four margins are assigned before InitializePDFControl, which takes no
            ' arguments, so they can reach it only through these shared variables.
            PTy = 1 '0 Portrait,  1 - landscape
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' This call starts the document that pages 2 to 5 are later appended to. It must run
            ' before any print call on page 1.
            .InitializePDFControl()

            'Page 1

            cu0 = 130 'posicion x columna izquierda

            ' Fields follow one pattern: the text goes into b, the position into cuy and cux, then
            ' a print method is called. cu0 keeps the left column at 130 so the name and address
            ' lines start at the same x.
            b = SysDatos.sNombrePat
            cuy = 96 : cux = cu0 : .PrintText2() 'Nombre del patrono

            ' SSFormatP formats the employer number before it is printed. Because cuy is still 96,
            ' it lands on the same row as the name, at x 370.
            b = SSFormatP(SysDatos.sNumPatSS)
            cuy = 96 : cux = 370 : .PrintText2() 'Numero ID Patronal

            ' The two address lines are each trimmed and joined with one space. If the second line
            ' is empty, the result just ends in a space, which does not show on the page.
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            ' The street line prints at row 142 in the same left column as the name.
            cuy = 142 : cux = cu0 : .PrintText2() 'direccion Patrono
            ' cuy is set to 168 here and is not reset for the country and ZIP below. Those fields
            ' only change cux, so all three share this row.
            cuy = 168 : cux = cu0
            b = Trim(SysDatos.sCiudadP) : .PrintText2() 'Ciudad Patrono

            ' Country at x 234 and ZIP at x 284 sit to the right of the city on row 168.
            b = Trim(SysDatos.sPaisP)
            cux = 234 : .PrintText2()
            b = SysDatos.sZipP
            ZipChange(b)
            cux = 284 : .PrintText2()

            ' A checked box prints a lowercase x in column 569. An unchecked box prints nothing,
            ' so the template box stays blank.
            If frm.ck4.Checked = True Then
                b = "x"
                cuy = 144 : cux = 569 : .PrintText2()
            End If
            ' This mark goes 36 units below the ck4 mark, in the same column.
            If frm.ck0.Checked = True Then
                b = "x"
                cuy = 180 : cux = 569 : .PrintText2()
            End If

            ' un54's value goes into b without FormatNumber, so it prints as its plain string
            ' conversion. Option Strict Off allows this implicit conversion.
            b = frm.un54.Value
            cuy = 193 : cux = 540 : .PrintText2()

            .ProgressBar1.Value = 20

            ' From here cu0 (376) and cu1 (484) are two money columns, replacing the 130 used for
            ' the header. cu1 keeps the value 484 on page 2.
            cu0 = 376
            cu1 = 484
            cux = cu0
            ' FormatNumber with 2 decimals adds digit grouping; for example, 1234.5 becomes
            ' 1,234.50 under a comma-grouping locale. Every amount is printed with
            ' PrintAlignRight2, while plain text uses PrintText2.
            cuy = 216 : b = FormatNumber(frm.un28.Value, 2) : .PrintAlignRight2()

            ' This amount goes in the right column (cu1), not the left one used just above.
            cuy = 277 : cux = cu1 : b = FormatNumber(frm.un30.Value, 2) : .PrintAlignRight2()

            cuy = 337 : cux = cu0 : b = FormatNumber(frm.un31.Value, 2) : .PrintAlignRight2()

            ' The rows are not printed in page order: un55 at 361 comes before un33 at 348. Each
            ' call sets both coordinates itself, so the order of these lines has no effect on
            ' where values land.
            cuy = 361 : cux = cu0 : b = FormatNumber(frm.un55.Value, 2) : .PrintAlignRight2()
            cuy = 348 : cux = cu1 : b = FormatNumber(frm.un33.Value, 2) : .PrintAlignRight2()

            ' Three consecutive amounts go down the cu1 column at rows 396, 410 and 421.
            cuy = 396 : cux = cu1 : b = FormatNumber(frm.un34.Value, 2) : .PrintAlignRight2()
            cuy = 410 : cux = cu1 : b = FormatNumber(frm.un35.Value, 2) : .PrintAlignRight2()
            cuy = 421 : cux = cu1 : b = FormatNumber(frm.un36.Value, 2) : .PrintAlignRight2()

            ' valcal is the sum of valCal1 and valCal2, which are set elsewhere; for example, 100
            ' and 25.5 give 125.5. Unlike the other amounts, FormatNumber is called here without a
            ' digit count, so the number of decimals comes from the default regional setting.
            valcal = valCal1 + valCal2
            cuy = 550 : cux = cu1 : b = FormatNumber(valcal) : .PrintAlignRight2()

            ' un65 goes 22 units below valcal in the same right column.
            cuy = 572 : cux = cu1 : b = FormatNumber(frm.un65.Value, 2) : .PrintAlignRight2()
            ' The e-file stamp is drawn only when Val of the first five characters of lbNumConf is
            ' positive. Val reads leading digits, so "12345..." gives 12345 and stamps, while
            ' empty text, text starting with a letter, or "00000..." gives 0 and skips. The same
            ' test is repeated on every page.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                ' PrintWater is called on Imprimir by name instead of through the With shorthand,
                ' but it is the same object the With block uses.
                Imprimir.PrintWater()
                ' cux is set once to 400 and kept for the second line, which sits 8 units lower.
                ' Each page uses this x with its own starting row: 650, 500, 400, 630 and 560.
                cux = 400 : cuy = 650 : b = "Fecha Radicación: " & frm.lbFechaSom.Text : .PrintReduceText(6)
                cuy = 658 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text : .PrintReduceText(6)
            End If

            '*********************************
            'PRINT FORM PAGE 2
            '*********************************

            .ProgressBar1.Value = 30
            ' Page 2 comes from the same archive as page 1. From here on, each template is added
            ' to the existing document instead of starting a new one.
            FileToOpen = "F943PR-2023-P2.pdf"
            ' UnzipFile overwrites the shared answer, so the test that follows reflects only this
            ' extraction.
            UnzipFile(AppDir & "AimPFiles\ImpForm23.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            ' An exit here comes after page 1 is drawn but still skips PrintNow, so the partly
            ' built document is never printed.
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If


            PTy = 1 '0 Portrait,  1 - landscape
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' AppendPagesFrom adds page 1 of the extracted template to the document started by
            ' InitializePDFControl. PdfPrinter.Document is cast to CstPDFDoc to reach this member
            ' and CurrentPageNo.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            ' Advancing CurrentPageNo makes the following print calls draw on the page just added.
            ' Without this step, page 2's text would be drawn over the previous page.
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1


            ' The employer name is repeated at the top of each following page, using
            ' PrintReduceText(5) at x 120 and row 40.
            b = SysDatos.sNombrePat : cuy = 40 : cux = 120 : .PrintReduceText(5) 'nombre del patrono
            ' un37 is printed twice, at rows 62 and 169. Both use cu1, which is still 484 from
            ' page 1.
            cuy = 62 : cux = cu1 : b = FormatNumber(frm.un37.Value, 2) : .PrintAlignRight2()
            cuy = 169 : cux = cu1 : b = FormatNumber(frm.un37.Value, 2) : .PrintAlignRight2()
            ' un38 and un39 sit 11 units apart in the same column.
            cuy = 207 : cux = cu1 : b = FormatNumber(frm.un38.Value, 2) : .PrintAlignRight2()
            cuy = 218 : cux = cu1 : b = FormatNumber(frm.un39.Value, 2) : .PrintAlignRight2()
            ' The rbA1 or rbA2 mark is drawn only when un39 converts to a positive number. An
            ' empty value or "0.00" gives 0, and no mark is printed.
            If Val(frm.un39.Value) > 0 Then
                b = "x"
                ' Row 229 is just below the un39 amount printed at 218.
                cuy = 229
                ' cux is 124 for rbA1 and 319 for rbA2. If neither is checked, cux still holds 484
                ' from the line above when PrintText runs.
                If frm.rbA1.Checked = True Then cux = 124

                If frm.rbA2.Checked = True Then cux = 319
                .PrintText()
            End If

            .ProgressBar1.Value = 40

            '********************impuestos X Retener******************

            If frm.ck5.Checked = False Then
                ' ck5 picks one of two layouts. Unchecked marks the box at row 265 and fills the
                ' grid below; checked marks row 253 and leaves the grid empty. Only the checked
                ' case later builds pages 4 and 5.
                b = "x" : cuy = 265 : cux = 567 : .PrintText()

                ' Here cu5 to cu9 hold five row positions and cu0 holds the column. On pages 4 and
                ' 5 the same shared variables hold column positions, so each section must assign
                ' them before use.
                cu5 = 320
                cu6 = 332
                cu7 = 344
                cu8 = 355
                cu9 = 367
                cu0 = 112

                ' The first column, at x 112, takes un41 to un45 down the five rows.
                b = FormatNumber(frm.un41.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un42.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un43.Value, 2) : cuy = cu7 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un44.Value, 2) : cuy = cu8 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un45.Value, 2) : cuy = cu9 : cux = cu0 : .PrintAlignRight2()

                ' cu0 moves to 284 for the second column, un46 to un50. The rows in cu5 to cu9 are
                ' reused unchanged.
                cu0 = 284

                b = FormatNumber(frm.un46.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un47.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un48.Value, 2) : cuy = cu7 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un49.Value, 2) : cuy = cu8 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un50.Value, 2) : cuy = cu9 : cux = cu0 : .PrintAlignRight2()

                ' The third column at 485 fills only rows cu5, cu6 and cu9, so rows cu7 and cu8
                ' stay blank in that column.
                cu0 = 485

                b = FormatNumber(frm.un51.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un52.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un53.Value, 2) : cuy = cu9 : cux = cu0 : .PrintAlignRight2()
            Else
                ' Only the box 12 units above the unchecked position is marked. None of the un41
                ' to un53 amounts print on this page in that case.
                b = "x" : cuy = 253 : cux = 567 : .PrintText()
            End If

            ' The stamp test is repeated for page 2, with the stamp text placed at rows 500 and
            ' 508.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400 : cuy = 500 : b = "Fecha Radicación: " & frm.lbFechaSom.Text : .PrintReduceText(6)
                cuy = 508 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text : .PrintReduceText(6)
            End If
            '*********************************
            'PRINT FORM PAGE 3
            '*********************************

            .ProgressBar1.Value = 50

            ' Page 3 is taken from the 2023 archive again and appended after page 2.
            FileToOpen = "F943PR-2023-P3.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm23.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            ' An exit here abandons two drawn pages without printing.
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            PTy = 1 '0 Portrait,  1 - landscape
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' Page 3 is appended and made current in the same two steps as page 2.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1


            b = SysDatos.sNombrePat : cuy = 40 : cux = 120 : .PrintReduceText(5) 'nombre patrono
            ' ck3 picks between two paths. The first marks x 433 on row 217 and prints the contact
            ' details; the second marks x 548 on row 217 and prints nothing else.
            If frm.ck3.Checked = True Then
                b = "x" : cuy = 217 : cux = 433 : .PrintText2() 'SI
                ' Name and phone share row 242, at x 146 and 330.
                cuy = 242 : cux = 146

                ' tbPerCont is used again below as the signer name when rbF1 is chosen.
                b = frm.tbPerCont.Text : .PrintText2()

                cux = 330
                ' FormatTel is called with 0 as its second argument before the phone is printed.
                b = FormatTel(frm.mTelPCont.Text, 0) : .PrintText2()
                ' The PIN is split into single characters placed in five boxes about 14 units
                ' apart. Mid$ returns an empty string past the end of the text, so a 3-character
                ' PIN leaves the last two boxes blank, and characters after the fifth are never
                ' printed.
                ib = frm.mPerPin.Text
                b = Mid$(ib, 1, 1) : cux = 508 : .PrintText2() 'PIN
                b = Mid$(ib, 2, 1) : cux = 522 : .PrintText2()
                b = Mid$(ib, 3, 1) : cux = 537 : .PrintText2()
                b = Mid$(ib, 4, 1) : cux = 551 : .PrintText2()
                b = Mid$(ib, 5, 1) : cux = 565 : .PrintText2()
            Else
                ' In the NO case, no name, phone or PIN is printed.
                b = "x" : cuy = 217 : cux = 548 : .PrintText2() ' NO
            End If
            .ProgressBar1.Value = 60
            ' Today's date prints only when the shared Compdata.ImpFecHoy equals 1. It uses a
            ' two-digit month and day and a four-digit year.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy") : cuy = 280 : cux = 458 : .PrintReduceText(6)

            End If

            ' rbF1 and rbF2 write the signer line to the same spot (row 304, x 220), joining a
            ' name and a title with " - ". If neither option is checked, the line stays blank.
            If frm.rbF1.Checked = True Then
                cuy = 304 : cux = 220
                b = frm.tbPerCont.Text & " - " & frm.tbPerPos.Text : .PrintReduceText(6)
            End If
            If frm.rbF2.Checked = True Then
                cuy = 304 : cux = 220
                ' For rbF2 the owner's name and title come from tbDuenoRep and tbDuenoTit instead
                ' of the contact fields.
                b = frm.tbDuenoRep.Text & " - " & frm.tbDuenoTit.Text : .PrintReduceText(6)
            End If

            ' The preparer block depends on ck1 on Imprimir, not on frm. Its values come from the
            ' shared DatosPrep record.
            If Imprimir.ck1.Checked = True Then
                cuy = 322 : cux = 92 : b = DatosPrep.EspNom : .PrintText2() 'NomPrep
                ' When EspCProp is False, the preparer's employer name, formatted number and phone
                ' are printed. When it is True, only the box at row 312, x 501 is marked, plus the
                ' phone. The phone lands at row 348, x 470 in both cases.
                If DatosPrep.EspCProp = False Then
                    cuy = 337 : b = DatosPrep.EspNomPatr : cux = 190 : .PrintText2()
                    b = SSFormatP(DatosPrep.EspSSPatr) : cux = 480 : .PrintText2()
                    b = DatosPrep.EspTel : cuy = 348 : cux = 470 : .PrintText2()
                End If

                ' This test is a separate If, not an Else, so each of the two blocks runs on its
                ' own check of EspCProp.
                If DatosPrep.EspCProp = True Then
                    b = "x" : cuy = 312 : cux = 501 : .PrintText2()
                    b = DatosPrep.EspTel : cuy = 348 : cux = 470 : .PrintText2()

                End If
                ' b first holds the ZIP and then ZipChange's result. The next line reads that
                ' value while building the full address line and overwrites b with it, so these
                ' two statements must stay in this order.
                b = DatosPrep.EspZip : b = ZipChange(b)
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 & " " & DatosPrep.EspMun & " " & DatosPrep.EspPais & " " & b
                ' The address prints at row 350 starting at x 190, two units below and left of the
                ' phone at 348/470.
                cuy = 350 : cux = 190 : .PrintReduceText(7)
            End If

            ' The PTIN from tbNumPtin prints only when rbE2 is checked. It goes on row 322 to the
            ' right of the preparer name and uses PrintText.
            If frm.rbE2.Checked = True Then
                b = frm.tbNumPtin.Text
                cuy = 322 : cux = 530 : .PrintText()

            End If
            ' The stamp test is repeated for page 3, with the text at rows 400 and 408.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400 : cuy = 400 : b = "Fecha Radicación: " & frm.lbFechaSom.Text : .PrintReduceText(6)
                cuy = 408 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text : .PrintReduceText(6)
            End If

            .ProgressBar1.Value = 70

            '*********************************
            'PRINT FORM PAGE 4
            '*********************************
            ' Open form
            If frm.ck5.Checked = True And frm.ck2.Checked = False Then SetFieldArray() Else GoTo salir21

            ' Pages 4 and 5 are reached only when ck5 is checked and ck2 is not, right after
            ' SetFieldArray runs. Otherwise control jumps to Salir21, which matches the salir21
            ' label because VB labels ignore case, and only three pages are printed. These two
            ' pages use a different archive and template names from pages 1 to 3.
            FileToOpen = "F943PR-2021-Aa.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            ' An exit here comes after three drawn pages and still prints nothing.
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If


            PTy = 1 '0 Portrait,  1 - landscape
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' The template is appended as page 4 and made current before any drawing.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1


            ' AnoInUse is assigned to ib, which last held the PIN; Option Strict Off allows this
            ' whatever AnoInUse's type is. Its first four characters fill boxes at the same x
            ' positions the PIN boxes used, one character per box.
            ib = AnoInUse
            cuy = 62
            b = Mid$(ib, 1, 1) : cux = 508 : .PrintText2() 'Ano
            b = Mid$(ib, 2, 1) : cux = 522 : .PrintText2() 'Ano
            b = Mid$(ib, 3, 1) : cux = 537 : .PrintText2() 'Ano
            b = Mid$(ib, 4, 1) : cux = 551 : .PrintText2() 'Ano
            ' Row 98 holds both the name at x 50 and the formatted number at x 410, since cuy is
            ' not reset between them.
            cuy = 98 : b = SysDatos.sNombrePat : cux = 50 : .PrintText2() 'Nombre Patrono
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 410 : .PrintText2()

            ' From here cu0 to cu5 are six column x positions, no longer the rows and columns used
            ' on page 2. They step by roughly 85 to 97 units.
            cu0 = 47
            cu1 = 133
            cu2 = 218
            cu3 = 304
            cu4 = 392
            cu5 = 489

            ' Fi is read in strict index order, down each column and then across to the next. This
            ' top block uses Fi(1) to Fi(91) in columns of 15, 16, 15, 14, 15 and 16 entries. For
            ' example, Fi(16) starts cu1 at row 170 because cu0 ended with Fi(15) at row 337. Rows
            ' are 12 units apart, except for an 11-unit step from 266 to 277.
            cux = cu0 : cuy = 170 : b = FormatNumber(Fi(1), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(2), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(3), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(4), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(5), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(6), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(7), 2) : .PrintAlignRight2()

            cuy = 254 : b = FormatNumber(Fi(8), 2) : .PrintAlignRight2()

            cuy = 266 : b = FormatNumber(Fi(9), 2) : .PrintAlignRight2()

            cuy = 277 : b = FormatNumber(Fi(10), 2) : .PrintAlignRight2()

            cuy = 289 : b = FormatNumber(Fi(11), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(12), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(13), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(14), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(15), 2) : .PrintAlignRight2()


            ' The cu1 column has 16 entries, so it reaches row 348, one row lower than cu0.
            cux = cu1 : cuy = 170 : b = FormatNumber(Fi(16), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(17), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(18), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(19), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(20), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(21), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(22), 2) : .PrintAlignRight2()

            cuy = 254 : b = FormatNumber(Fi(23), 2) : .PrintAlignRight2()

            cuy = 266 : b = FormatNumber(Fi(24), 2) : .PrintAlignRight2()

            cuy = 277 : b = FormatNumber(Fi(25), 2) : .PrintAlignRight2()

            cuy = 289 : b = FormatNumber(Fi(26), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(27), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(28), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(29), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(30), 2) : .PrintAlignRight2()

            cuy = 348 : b = FormatNumber(Fi(31), 2) : .PrintAlignRight2()

            ' cu2 again has 15 entries, from Fi(32) to Fi(46), ending at row 337.
            cux = cu2 : cuy = 170 : b = FormatNumber(Fi(32), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(33), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(34), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(35), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(36), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(37), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(38), 2) : .PrintAlignRight2()

            cuy = 254 : b = FormatNumber(Fi(39), 2) : .PrintAlignRight2()

            cuy = 266 : b = FormatNumber(Fi(40), 2) : .PrintAlignRight2()

            cuy = 277 : b = FormatNumber(Fi(41), 2) : .PrintAlignRight2()

            cuy = 289 : b = FormatNumber(Fi(42), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(43), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(44), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(45), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(46), 2) : .PrintAlignRight2()

            ' cu3 has only 14 entries and stops at Fi(60) on row 325. The next index, Fi(61),
            ' starts cu4.
            cux = cu3 : cuy = 170 : b = FormatNumber(Fi(47), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(48), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(49), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(50), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(51), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(52), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(53), 2) : .PrintAlignRight2()

            cuy = 254 : b = FormatNumber(Fi(54), 2) : .PrintAlignRight2()

            cuy = 266 : b = FormatNumber(Fi(55), 2) : .PrintAlignRight2()

            cuy = 277 : b = FormatNumber(Fi(56), 2) : .PrintAlignRight2()

            cuy = 289 : b = FormatNumber(Fi(57), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(58), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(59), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(60), 2) : .PrintAlignRight2()


            ' Progress reaches 80 partway through page 4, between the cu3 and cu4 columns.
            .ProgressBar1.Value = 80


            ' cu4 takes Fi(61) to Fi(75), 15 rows ending at 337.
            cux = cu4 : cuy = 170 : b = FormatNumber(Fi(61), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(62), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(63), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(64), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(65), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(66), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(67), 2) : .PrintAlignRight2()

            cuy = 254 : b = FormatNumber(Fi(68), 2) : .PrintAlignRight2()

            cuy = 266 : b = FormatNumber(Fi(69), 2) : .PrintAlignRight2()

            cuy = 277 : b = FormatNumber(Fi(70), 2) : .PrintAlignRight2()

            cuy = 289 : b = FormatNumber(Fi(71), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(72), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(73), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(74), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(75), 2) : .PrintAlignRight2()

            ' cu5 takes 16 entries, ending with Fi(91) at row 348, the last value in the top
            ' block.
            cux = cu5 : cuy = 170 : b = FormatNumber(Fi(76), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(77), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(78), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(79), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(80), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(81), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(82), 2) : .PrintAlignRight2()

            cuy = 254 : b = FormatNumber(Fi(83), 2) : .PrintAlignRight2()

            cuy = 266 : b = FormatNumber(Fi(84), 2) : .PrintAlignRight2()

            cuy = 277 : b = FormatNumber(Fi(85), 2) : .PrintAlignRight2()

            cuy = 289 : b = FormatNumber(Fi(86), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(87), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(88), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(89), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(90), 2) : .PrintAlignRight2()

            cuy = 348 : b = FormatNumber(Fi(91), 2) : .PrintAlignRight2()

            ' The lower block restarts at cu0, row 397, and uses Fi(92) to Fi(182) in columns of
            ' 15, 15, 15, 16, 15 and 15. Rows are mostly 12 apart, but some steps are 11 or 13
            ' (445 to 456, 516 to 529).
            cux = cu0 : cuy = 397 : b = FormatNumber(Fi(92), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(93), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(94), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(95), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(96), 2) : .PrintAlignRight2()

            cuy = 456 : b = FormatNumber(Fi(97), 2) : .PrintAlignRight2()

            cuy = 468 : b = FormatNumber(Fi(98), 2) : .PrintAlignRight2()

            cuy = 480 : b = FormatNumber(Fi(99), 2) : .PrintAlignRight2()

            cuy = 492 : b = FormatNumber(Fi(100), 2) : .PrintAlignRight2()

            cuy = 504 : b = FormatNumber(Fi(101), 2) : .PrintAlignRight2()

            cuy = 516 : b = FormatNumber(Fi(102), 2) : .PrintAlignRight2()

            cuy = 529 : b = FormatNumber(Fi(103), 2) : .PrintAlignRight2()

            cuy = 540 : b = FormatNumber(Fi(104), 2) : .PrintAlignRight2()

            cuy = 552 : b = FormatNumber(Fi(105), 2) : .PrintAlignRight2()

            cuy = 563 : b = FormatNumber(Fi(106), 2) : .PrintAlignRight2()

            ' cu1 takes Fi(107) to Fi(121), ending at row 563 like cu0.
            cux = cu1 : cuy = 397 : b = FormatNumber(Fi(107), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(108), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(109), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(110), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(111), 2) : .PrintAlignRight2()

            cuy = 456 : b = FormatNumber(Fi(112), 2) : .PrintAlignRight2()

            cuy = 468 : b = FormatNumber(Fi(113), 2) : .PrintAlignRight2()

            cuy = 480 : b = FormatNumber(Fi(114), 2) : .PrintAlignRight2()

            cuy = 492 : b = FormatNumber(Fi(115), 2) : .PrintAlignRight2()

            cuy = 504 : b = FormatNumber(Fi(116), 2) : .PrintAlignRight2()

            cuy = 516 : b = FormatNumber(Fi(117), 2) : .PrintAlignRight2()

            cuy = 529 : b = FormatNumber(Fi(118), 2) : .PrintAlignRight2()

            cuy = 540 : b = FormatNumber(Fi(119), 2) : .PrintAlignRight2()

            cuy = 552 : b = FormatNumber(Fi(120), 2) : .PrintAlignRight2()

            cuy = 563 : b = FormatNumber(Fi(121), 2) : .PrintAlignRight2()

            ' cu2 takes Fi(122) to Fi(136); its last row is 564, one unit lower than the two
            ' columns to its left.
            cux = cu2 : cuy = 397 : b = FormatNumber(Fi(122), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(123), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(124), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(125), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(126), 2) : .PrintAlignRight2()

            cuy = 456 : b = FormatNumber(Fi(127), 2) : .PrintAlignRight2()

            cuy = 468 : b = FormatNumber(Fi(128), 2) : .PrintAlignRight2()

            cuy = 480 : b = FormatNumber(Fi(129), 2) : .PrintAlignRight2()

            cuy = 492 : b = FormatNumber(Fi(130), 2) : .PrintAlignRight2()

            cuy = 504 : b = FormatNumber(Fi(131), 2) : .PrintAlignRight2()

            cuy = 516 : b = FormatNumber(Fi(132), 2) : .PrintAlignRight2()

            cuy = 529 : b = FormatNumber(Fi(133), 2) : .PrintAlignRight2()

            cuy = 540 : b = FormatNumber(Fi(134), 2) : .PrintAlignRight2()

            cuy = 552 : b = FormatNumber(Fi(135), 2) : .PrintAlignRight2()

            cuy = 564 : b = FormatNumber(Fi(136), 2) : .PrintAlignRight2()

            ' cu3 is the only lower column with 16 entries, ending with Fi(152) at row 576.
            cux = cu3 : cuy = 397 : b = FormatNumber(Fi(137), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(138), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(139), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(140), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(141), 2) : .PrintAlignRight2()

            cuy = 456 : b = FormatNumber(Fi(142), 2) : .PrintAlignRight2()

            cuy = 468 : b = FormatNumber(Fi(143), 2) : .PrintAlignRight2()

            cuy = 480 : b = FormatNumber(Fi(144), 2) : .PrintAlignRight2()

            cuy = 492 : b = FormatNumber(Fi(145), 2) : .PrintAlignRight2()

            cuy = 504 : b = FormatNumber(Fi(146), 2) : .PrintAlignRight2()

            cuy = 516 : b = FormatNumber(Fi(147), 2) : .PrintAlignRight2()

            cuy = 529 : b = FormatNumber(Fi(148), 2) : .PrintAlignRight2()

            cuy = 540 : b = FormatNumber(Fi(149), 2) : .PrintAlignRight2()

            cuy = 552 : b = FormatNumber(Fi(150), 2) : .PrintAlignRight2()

            cuy = 564 : b = FormatNumber(Fi(151), 2) : .PrintAlignRight2()

            cuy = 576 : b = FormatNumber(Fi(152), 2) : .PrintAlignRight2()

            ' cu4 takes Fi(153) to Fi(167), 15 rows ending at 564.
            cux = cu4 : cuy = 397 : b = FormatNumber(Fi(153), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(154), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(155), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(156), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(157), 2) : .PrintAlignRight2()

            cuy = 456 : b = FormatNumber(Fi(158), 2) : .PrintAlignRight2()

            cuy = 468 : b = FormatNumber(Fi(159), 2) : .PrintAlignRight2()

            cuy = 480 : b = FormatNumber(Fi(160), 2) : .PrintAlignRight2()

            cuy = 492 : b = FormatNumber(Fi(161), 2) : .PrintAlignRight2()

            cuy = 504 : b = FormatNumber(Fi(162), 2) : .PrintAlignRight2()

            cuy = 516 : b = FormatNumber(Fi(163), 2) : .PrintAlignRight2()

            cuy = 529 : b = FormatNumber(Fi(164), 2) : .PrintAlignRight2()

            cuy = 540 : b = FormatNumber(Fi(165), 2) : .PrintAlignRight2()

            cuy = 552 : b = FormatNumber(Fi(166), 2) : .PrintAlignRight2()

            cuy = 564 : b = FormatNumber(Fi(167), 2) : .PrintAlignRight2()

            ' cu5 ends page 4's values with Fi(182) at row 564.
            cux = cu5 : cuy = 397 : b = FormatNumber(Fi(168), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(169), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(170), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(171), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(172), 2) : .PrintAlignRight2()

            cuy = 456 : b = FormatNumber(Fi(173), 2) : .PrintAlignRight2()

            cuy = 468 : b = FormatNumber(Fi(174), 2) : .PrintAlignRight2()

            cuy = 480 : b = FormatNumber(Fi(175), 2) : .PrintAlignRight2()

            cuy = 492 : b = FormatNumber(Fi(176), 2) : .PrintAlignRight2()

            cuy = 504 : b = FormatNumber(Fi(177), 2) : .PrintAlignRight2()

            cuy = 516 : b = FormatNumber(Fi(178), 2) : .PrintAlignRight2()

            cuy = 529 : b = FormatNumber(Fi(179), 2) : .PrintAlignRight2()

            cuy = 540 : b = FormatNumber(Fi(180), 2) : .PrintAlignRight2()

            cuy = 552 : b = FormatNumber(Fi(181), 2) : .PrintAlignRight2()

            cuy = 564 : b = FormatNumber(Fi(182), 2) : .PrintAlignRight2()

            ' The six totals un41 to un46 go only in the cu1, cu3 and cu5 columns, three per row.
            ' un41 to un43 sit at row 372 under the top block, and un44 to un46 at row 598 under
            ' the lower block. These are the same values shown in the page 2 grid.
            cuy = 372 : cux = cu1 : b = FormatNumber(frm.un41.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un42.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un43.Value, 2) : .PrintAlignRight2()

            cuy = 598 : cux = cu1 : b = FormatNumber(frm.un44.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un45.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un46.Value, 2) : .PrintAlignRight2()

            ' The stamp test is repeated for page 4, with the text at rows 630 and 638.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400 : cuy = 630 : b = "Fecha Radicación: " & frm.lbFechaSom.Text : .PrintReduceText(6)
                cuy = 638 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text : .PrintReduceText(6)
            End If

            .ProgressBar1.Value = 90

            '*********************************
            'PRINT FORM PAGE 5
            '*********************************
            ' Open form


            FileToOpen = "F943PR-2021-Ab.pdf"
            ' Page 5 comes from the same archive as page 4 and is appended after it.
            UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            ' An exit here comes after four drawn pages and still prints nothing.
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If


            PTy = 1 '0 Portrait,  1 - landscape
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' The template is appended as page 5 and made current in the same two steps as the
            ' earlier pages.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1


            ' The header is built in two steps: b first holds the formatted employer number, then
            ' the name is put in front of it with a space. The second assignment reads b, so it
            ' must come after the first.
            cuy = 44 : b = SSFormatP(SysDatos.sNumPatSS)
            b = SysDatos.sNombrePat & " " & b

            ' The combined name and number print as one text at x 180 on row 44.
            cux = 180 : .PrintReduceText(5)


            ' Page 5's columns differ slightly from page 4's: cu0 is 40 instead of 47 and cu1 is
            ' 131 instead of 133, while cu2 to cu5 are unchanged.
            cu0 = 40
            cu1 = 131
            cu2 = 218
            cu3 = 304
            cu4 = 392
            cu5 = 489

            ' The top block on page 5 uses Fi(183) to Fi(274) in columns of 15, 16, 15, 16, 15 and
            ' 15 entries, starting at row 63. The first step, 63 to 74, is 11 units; the rest are
            ' mostly 12.
            cux = cu0 : cuy = 63 : b = FormatNumber(Fi(183), 2) : .PrintAlignRight2()

            cuy = 74 : b = FormatNumber(Fi(184), 2) : .PrintAlignRight2()

            cuy = 86 : b = FormatNumber(Fi(185), 2) : .PrintAlignRight2()

            cuy = 98 : b = FormatNumber(Fi(186), 2) : .PrintAlignRight2()

            cuy = 110 : b = FormatNumber(Fi(187), 2) : .PrintAlignRight2()

            cuy = 122 : b = FormatNumber(Fi(188), 2) : .PrintAlignRight2()

            cuy = 134 : b = FormatNumber(Fi(189), 2) : .PrintAlignRight2()

            cuy = 146 : b = FormatNumber(Fi(190), 2) : .PrintAlignRight2()

            cuy = 158 : b = FormatNumber(Fi(191), 2) : .PrintAlignRight2()

            cuy = 170 : b = FormatNumber(Fi(192), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(193), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(194), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(195), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(196), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(197), 2) : .PrintAlignRight2()

            ' cu1 has 16 entries, Fi(198) to Fi(213), reaching row 242.
            cux = cu1 : cuy = 63 : b = FormatNumber(Fi(198), 2) : .PrintAlignRight2()

            cuy = 74 : b = FormatNumber(Fi(199), 2) : .PrintAlignRight2()

            cuy = 86 : b = FormatNumber(Fi(200), 2) : .PrintAlignRight2()

            cuy = 98 : b = FormatNumber(Fi(201), 2) : .PrintAlignRight2()

            cuy = 110 : b = FormatNumber(Fi(202), 2) : .PrintAlignRight2()

            cuy = 122 : b = FormatNumber(Fi(203), 2) : .PrintAlignRight2()

            cuy = 134 : b = FormatNumber(Fi(204), 2) : .PrintAlignRight2()

            cuy = 146 : b = FormatNumber(Fi(205), 2) : .PrintAlignRight2()

            cuy = 158 : b = FormatNumber(Fi(206), 2) : .PrintAlignRight2()

            cuy = 170 : b = FormatNumber(Fi(207), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(208), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(209), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(210), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(211), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(212), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(213), 2) : .PrintAlignRight2()

            ' cu2 takes Fi(214) to Fi(228), 15 rows ending at 230.
            cux = cu2 : cuy = 63 : b = FormatNumber(Fi(214), 2) : .PrintAlignRight2()

            cuy = 74 : b = FormatNumber(Fi(215), 2) : .PrintAlignRight2()

            cuy = 86 : b = FormatNumber(Fi(216), 2) : .PrintAlignRight2()

            cuy = 98 : b = FormatNumber(Fi(217), 2) : .PrintAlignRight2()

            cuy = 110 : b = FormatNumber(Fi(218), 2) : .PrintAlignRight2()

            cuy = 122 : b = FormatNumber(Fi(219), 2) : .PrintAlignRight2()

            cuy = 134 : b = FormatNumber(Fi(220), 2) : .PrintAlignRight2()

            cuy = 146 : b = FormatNumber(Fi(221), 2) : .PrintAlignRight2()

            cuy = 158 : b = FormatNumber(Fi(222), 2) : .PrintAlignRight2()

            cuy = 170 : b = FormatNumber(Fi(223), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(224), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(225), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(226), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(227), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(228), 2) : .PrintAlignRight2()

            ' cu3 also has 16 entries, Fi(229) to Fi(244), reaching row 242.
            cux = cu3 : cuy = 63 : b = FormatNumber(Fi(229), 2) : .PrintAlignRight2()

            cuy = 74 : b = FormatNumber(Fi(230), 2) : .PrintAlignRight2()

            cuy = 86 : b = FormatNumber(Fi(231), 2) : .PrintAlignRight2()

            cuy = 98 : b = FormatNumber(Fi(232), 2) : .PrintAlignRight2()

            cuy = 110 : b = FormatNumber(Fi(233), 2) : .PrintAlignRight2()

            cuy = 122 : b = FormatNumber(Fi(234), 2) : .PrintAlignRight2()

            cuy = 134 : b = FormatNumber(Fi(235), 2) : .PrintAlignRight2()

            cuy = 146 : b = FormatNumber(Fi(236), 2) : .PrintAlignRight2()

            cuy = 158 : b = FormatNumber(Fi(237), 2) : .PrintAlignRight2()

            cuy = 170 : b = FormatNumber(Fi(238), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(239), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(240), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(241), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(242), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(243), 2) : .PrintAlignRight2()

            cuy = 242 : b = FormatNumber(Fi(244), 2) : .PrintAlignRight2()

            ' cu4 takes Fi(245) to Fi(259), 15 rows.
            cux = cu4 : cuy = 63 : b = FormatNumber(Fi(245), 2) : .PrintAlignRight2()

            cuy = 74 : b = FormatNumber(Fi(246), 2) : .PrintAlignRight2()

            cuy = 86 : b = FormatNumber(Fi(247), 2) : .PrintAlignRight2()

            cuy = 98 : b = FormatNumber(Fi(248), 2) : .PrintAlignRight2()

            cuy = 110 : b = FormatNumber(Fi(249), 2) : .PrintAlignRight2()

            cuy = 122 : b = FormatNumber(Fi(250), 2) : .PrintAlignRight2()

            cuy = 134 : b = FormatNumber(Fi(251), 2) : .PrintAlignRight2()

            cuy = 146 : b = FormatNumber(Fi(252), 2) : .PrintAlignRight2()

            cuy = 158 : b = FormatNumber(Fi(253), 2) : .PrintAlignRight2()

            cuy = 170 : b = FormatNumber(Fi(254), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(255), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(256), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(257), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(258), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(259), 2) : .PrintAlignRight2()

            ' cu5 ends the top block with Fi(274) at row 230.
            cux = cu5 : cuy = 63 : b = FormatNumber(Fi(260), 2) : .PrintAlignRight2()

            cuy = 74 : b = FormatNumber(Fi(261), 2) : .PrintAlignRight2()

            cuy = 86 : b = FormatNumber(Fi(262), 2) : .PrintAlignRight2()

            cuy = 98 : b = FormatNumber(Fi(263), 2) : .PrintAlignRight2()

            cuy = 110 : b = FormatNumber(Fi(264), 2) : .PrintAlignRight2()

            cuy = 122 : b = FormatNumber(Fi(265), 2) : .PrintAlignRight2()

            cuy = 134 : b = FormatNumber(Fi(266), 2) : .PrintAlignRight2()

            cuy = 146 : b = FormatNumber(Fi(267), 2) : .PrintAlignRight2()

            cuy = 158 : b = FormatNumber(Fi(268), 2) : .PrintAlignRight2()

            cuy = 170 : b = FormatNumber(Fi(269), 2) : .PrintAlignRight2()

            cuy = 182 : b = FormatNumber(Fi(270), 2) : .PrintAlignRight2()

            cuy = 194 : b = FormatNumber(Fi(271), 2) : .PrintAlignRight2()

            cuy = 206 : b = FormatNumber(Fi(272), 2) : .PrintAlignRight2()

            cuy = 218 : b = FormatNumber(Fi(273), 2) : .PrintAlignRight2()

            cuy = 230 : b = FormatNumber(Fi(274), 2) : .PrintAlignRight2()

            ' The lower block uses Fi(275) to Fi(366) in columns of 15, 16, 15, 15, 15 and 16
            ' entries, rows starting at 289 and 12 apart. With page 4, this covers Fi(1) through
            ' Fi(366) with no index skipped or repeated. Any change to the layout must keep that
            ' sequence unbroken, or every later value shifts to the wrong box.
            cux = cu0 : cuy = 289 : b = FormatNumber(Fi(275), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(276), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(277), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(278), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(279), 2) : .PrintAlignRight2()

            cuy = 349 : b = FormatNumber(Fi(280), 2) : .PrintAlignRight2()

            cuy = 361 : b = FormatNumber(Fi(281), 2) : .PrintAlignRight2()

            cuy = 373 : b = FormatNumber(Fi(282), 2) : .PrintAlignRight2()

            cuy = 385 : b = FormatNumber(Fi(283), 2) : .PrintAlignRight2()

            cuy = 397 : b = FormatNumber(Fi(284), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(285), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(286), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(287), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(288), 2) : .PrintAlignRight2()

            cuy = 457 : b = FormatNumber(Fi(289), 2) : .PrintAlignRight2()

            ' cu1 has 16 entries, Fi(290) to Fi(305), ending at row 469.
            cux = cu1 : cuy = 289 : b = FormatNumber(Fi(290), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(291), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(292), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(293), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(294), 2) : .PrintAlignRight2()

            cuy = 349 : b = FormatNumber(Fi(295), 2) : .PrintAlignRight2()

            cuy = 361 : b = FormatNumber(Fi(296), 2) : .PrintAlignRight2()

            cuy = 373 : b = FormatNumber(Fi(297), 2) : .PrintAlignRight2()

            cuy = 385 : b = FormatNumber(Fi(298), 2) : .PrintAlignRight2()

            cuy = 397 : b = FormatNumber(Fi(299), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(300), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(301), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(302), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(303), 2) : .PrintAlignRight2()

            cuy = 457 : b = FormatNumber(Fi(304), 2) : .PrintAlignRight2()

            cuy = 469 : b = FormatNumber(Fi(305), 2) : .PrintAlignRight2()

            ' cu2 takes Fi(306) to Fi(320), 15 rows ending at 457.
            cux = cu2 : cuy = 289 : b = FormatNumber(Fi(306), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(307), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(308), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(309), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(310), 2) : .PrintAlignRight2()

            cuy = 349 : b = FormatNumber(Fi(311), 2) : .PrintAlignRight2()

            cuy = 361 : b = FormatNumber(Fi(312), 2) : .PrintAlignRight2()

            cuy = 373 : b = FormatNumber(Fi(313), 2) : .PrintAlignRight2()

            cuy = 385 : b = FormatNumber(Fi(314), 2) : .PrintAlignRight2()

            cuy = 397 : b = FormatNumber(Fi(315), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(316), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(317), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(318), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(319), 2) : .PrintAlignRight2()

            cuy = 457 : b = FormatNumber(Fi(320), 2) : .PrintAlignRight2()

            ' cu3 takes Fi(321) to Fi(335), 15 rows.
            cux = cu3 : cuy = 289 : b = FormatNumber(Fi(321), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(322), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(323), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(324), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(325), 2) : .PrintAlignRight2()

            cuy = 349 : b = FormatNumber(Fi(326), 2) : .PrintAlignRight2()

            cuy = 361 : b = FormatNumber(Fi(327), 2) : .PrintAlignRight2()

            cuy = 373 : b = FormatNumber(Fi(328), 2) : .PrintAlignRight2()

            cuy = 385 : b = FormatNumber(Fi(329), 2) : .PrintAlignRight2()

            cuy = 397 : b = FormatNumber(Fi(330), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(331), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(332), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(333), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(334), 2) : .PrintAlignRight2()

            cuy = 457 : b = FormatNumber(Fi(335), 2) : .PrintAlignRight2()

            ' cu4 takes Fi(336) to Fi(350), 15 rows.
            cux = cu4 : cuy = 289 : b = FormatNumber(Fi(336), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(337), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(338), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(339), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(340), 2) : .PrintAlignRight2()

            cuy = 349 : b = FormatNumber(Fi(341), 2) : .PrintAlignRight2()

            cuy = 361 : b = FormatNumber(Fi(342), 2) : .PrintAlignRight2()

            cuy = 373 : b = FormatNumber(Fi(343), 2) : .PrintAlignRight2()

            cuy = 385 : b = FormatNumber(Fi(344), 2) : .PrintAlignRight2()

            cuy = 397 : b = FormatNumber(Fi(345), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(346), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(347), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(348), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(349), 2) : .PrintAlignRight2()

            cuy = 457 : b = FormatNumber(Fi(350), 2) : .PrintAlignRight2()

            ' cu5 has 16 entries and ends with Fi(366) at row 469, the highest index read on
            ' either page.
            cux = cu5 : cuy = 289 : b = FormatNumber(Fi(351), 2) : .PrintAlignRight2()

            cuy = 301 : b = FormatNumber(Fi(352), 2) : .PrintAlignRight2()

            cuy = 313 : b = FormatNumber(Fi(353), 2) : .PrintAlignRight2()

            cuy = 325 : b = FormatNumber(Fi(354), 2) : .PrintAlignRight2()

            cuy = 337 : b = FormatNumber(Fi(355), 2) : .PrintAlignRight2()

            cuy = 349 : b = FormatNumber(Fi(356), 2) : .PrintAlignRight2()

            cuy = 361 : b = FormatNumber(Fi(357), 2) : .PrintAlignRight2()

            cuy = 373 : b = FormatNumber(Fi(358), 2) : .PrintAlignRight2()

            cuy = 385 : b = FormatNumber(Fi(359), 2) : .PrintAlignRight2()

            cuy = 397 : b = FormatNumber(Fi(360), 2) : .PrintAlignRight2()

            cuy = 409 : b = FormatNumber(Fi(361), 2) : .PrintAlignRight2()

            cuy = 421 : b = FormatNumber(Fi(362), 2) : .PrintAlignRight2()

            cuy = 433 : b = FormatNumber(Fi(363), 2) : .PrintAlignRight2()

            cuy = 445 : b = FormatNumber(Fi(364), 2) : .PrintAlignRight2()

            cuy = 457 : b = FormatNumber(Fi(365), 2) : .PrintAlignRight2()

            cuy = 469 : b = FormatNumber(Fi(366), 2) : .PrintAlignRight2()

            ' un47 to un49 go at row 264, between the two blocks, in the cu1, cu3 and cu5 columns.
            cuy = 264 : cux = cu1 : b = FormatNumber(frm.un47.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un48.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un49.Value, 2) : .PrintAlignRight2()

            ' un50 to un52 go at row 492, below the lower block, in the same three columns.
            cuy = 492 : cux = cu1 : b = FormatNumber(frm.un50.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un51.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un52.Value, 2) : .PrintAlignRight2()

            ' un53 stands alone in cu5 at row 514, just as it had a row to itself in the third
            ' column of the page 2 grid.
            cuy = 514 : cux = cu5 : b = FormatNumber(frm.un53.Value, 2) : .PrintAlignRight2()

            ' The stamp test is repeated for page 5, with the text at rows 560 and 568.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400 : cuy = 560 : b = "Fecha Radicación: " & frm.lbFechaSom.Text : .PrintReduceText(6)
                cuy = 568 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text : .PrintReduceText(6)
            End If

' Salir21 is reached either by falling through after page 5 or by the GoTo when pages 4 and 5 are
' skipped, so PrintNow runs in both cases. Only the Exit Sub paths avoid it.
Salir21:
            .ProgressBar1.Value = 100
            ' PrintNow runs once, for the whole document, after every page has been drawn.
            .PrintNow()

        End With
    End Sub

End Module
