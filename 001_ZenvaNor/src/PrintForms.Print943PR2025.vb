Partial Module PrintForms

    ''' <summary>
    ''' Builds a printable PDF of the annual return. It extracts the first-page template and draws
    ''' the employer details, checkboxes and amounts from frm, then the contact or owner, the paid
    ''' preparer and an optional e-file stamp. Only when ck5 is checked and ck2 is not does it call
    ''' SetFieldArray and append two schedule pages filled from Fi and from un41 to un53. Shared
    ''' module state links every step: FileToOpen, FileToSave, answer, the cux/cuy pair, the scratch
    ''' values cu0 to cu9 and b are all set before each Imprimir drawing call. Every path that is
    ''' not aborted ends at Terminar and PrintNow.
    ''' </summary>
    Public Sub Print943PR2025(ByVal frm As Contribuciones943)
        ' The template name goes into the shared FileToOpen because UnzipFile receives it with the
        ' archive path. FileToSave is then built from the same name under the AimPr folder, so
        ' these assignments must stay in this order.
        FileToOpen = "F943PR-sp-2025-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' answer is shared state checked right after the extraction. A value of 255 shows the
        ' FaltaArchivoPDF message and leaves before InitializePDFControl, so no drawing begins for
        ' this call.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Everything below runs inside With Imprimir, so dotted calls such as .PrintText2 and
        ' .ProgressBar1 reach the same object. A few lines name Imprimir explicitly instead of
        ' using the dot.
        With Imprimir
            ' PTy and the four margins are set here, before InitializePDFControl, and set again
            ' before each appended page. Any change to page type or margins therefore has to be
            ' made in all three places.
            PTy = 1
            MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
            .InitializePDFControl()
            ' The progress bar climbs 10, 20, 30, 60 and 70 on the first page and 80 and 90 on the
            ' schedule pages. When the schedule pages are skipped it jumps from 70 straight to 100
            ' at Terminar.
            .ProgressBar1.Value = 10

            'Client Information
            cu0 = 130
            ' cu0 holds the shared left edge (130) for the employer name, the street line and the
            ' city. The employer number, sPaisP and the zip each sit at their own x. Each field's
            ' place is a fixed cuy/cux pair, so a field moves only by editing that pair.
            b = SysDatos.sNombrePat : cuy = 96 : cux = cu0
            .PrintText2()
            ' The employer number passes through SSFormatP rather than being drawn as stored in
            ' SysDatos.
            b = SSFormatP(SysDatos.sNumPatSS) : cuy = 98 : cux = 370 : .PrintText2()
            ' Trim on each address part keeps padding stored in SysDatos out of the line. An empty
            ' sDir2P leaves one trailing space after sDir1P.
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P) : cuy = 142 : cux = cu0 : .PrintText2()
            ' cuy is set once for the city row and reused by the next two calls, which only move
            ' cux, so sPaisP and the zip land on the same row 168.
            cuy = 168 : cux = cu0 : b = Trim(SysDatos.sCiudadP) : .PrintText2()
            b = Trim(SysDatos.sPaisP) : cux = 234 : .PrintText2()
            b = SysDatos.sZipP : ZipChange(b) : cux = 284 : .PrintText2()
            ' Each checked box becomes an x at column 568. ck4 and ck0 are tested independently,
            ' so both, one or neither mark can appear.
            If frm.ck4.Checked = True Then
                b = "x" : cuy = 145 : cux = 568 : .PrintText2()
            End If
            If frm.ck0.Checked = True Then
                b = "x" : cuy = 181 : cux = 568 : .PrintText2()
            End If
            ' un54.Value is placed without FormatNumber, unlike the amounts below, so it appears
            ' as the control value converts to text.
            b = frm.un54.Value : cuy = 194 : cux = 540 : .PrintText2()
            .ProgressBar1.Value = 20

            'Parte 1 A
            cu0 = 376 : cu1 = 484 : cu2 = 486
            ' Part 1 uses two staggered columns. cu0 (376) takes un28, un31 and un55 on rows 206,
            ' 230 and 254, and cu2 (486) takes un30, un33 and un57 on rows 218, 242 and 265, so
            ' the two series interleave. FormatNumber with 2 decimals turns 1234.5 into 1,234.50,
            ' with the grouping and decimal marks of the current culture.
            cux = cu0 : cuy = 206 : b = FormatNumber(frm.un28.Value, 2) : .PrintAlignRight2()
            cuy = 230 : b = FormatNumber(frm.un31.Value, 2) : .PrintAlignRight2()
            cuy = 254 : b = FormatNumber(frm.un55.Value, 2) : .PrintAlignRight2()
            cux = cu2 : cuy = 218 : b = FormatNumber(frm.un30.Value, 2) : .PrintAlignRight2()
            cuy = 242 : b = FormatNumber(frm.un33.Value, 2) : .PrintAlignRight2()
            cuy = 265 : b = FormatNumber(frm.un57.Value, 2) : .PrintAlignRight2()

            ' From row 290 every amount uses the cu1 column (484). cux is repeated on each line,
            ' so any row can be moved or removed without disturbing the ones after it.
            cuy = 290 : cux = cu1 : b = FormatNumber(frm.un34.Value, 2) : .PrintAlignRight2()
            cuy = 301 : cux = cu1 : b = FormatNumber(frm.un35.Value, 2) : .PrintAlignRight2()
            cuy = 314 : cux = cu1 : b = FormatNumber(frm.un36.Value, 2) : .PrintAlignRight2()
            cuy = 361 : cux = cu1 : b = FormatNumber(frm.un36.Value, 2) : .PrintAlignRight2()
            cuy = 385 : cux = cu1 : b = FormatNumber(frm.un37.Value, 2) : .PrintAlignRight2()
            cuy = 398 : cux = cu1 : b = FormatNumber(frm.un38.Value, 2) : .PrintAlignRight2()
            cuy = 409 : cux = cu1 : b = FormatNumber(frm.un39.Value, 2) : .PrintAlignRight2()
            ' The box on row 420 depends on b still holding the formatted un39 text from the line
            ' above, so no statement may be placed between the two. Val reads leading digits, so
            ' 0.00 gives 0 and no box is drawn.
            If Val(b) <> 0 Then
                ' rbA1 and rbA2 pick column 125 or 318. If neither is checked, cux still holds cu1
                ' (484) from the line above and the x is drawn there.
                If frm.rbA1.Checked = True Then cux = 125
                If frm.rbA2.Checked = True Then cux = 318
                cuy = 420 : b = "x" : .PrintText()
            End If
            .ProgressBar1.Value = 30

            ' ck5 decides where the per-period amounts un41 to un53 appear. Unchecked, an x goes
            ' on row 456 and all thirteen values are drawn here on page 1. Checked, the x goes on
            ' row 443 and the same values are drawn later on the schedule pages, unless ck2 is
            ' also checked, in which case they are not drawn at all.
            If frm.ck5.Checked = False Then
                b = "x" : cuy = 456 : cux = 569 : .PrintText()
                ' In this block cu5 to cu9 are reused as five row positions 12 apart (517 to 565),
                ' and cu0 as the column, which is reset to 284 and then 485 for the next groups.
                ' The same variables mean columns elsewhere, so they must be reassigned before
                ' every block that reads them.
                cu5 = 517 : cu6 = 529 : cu7 = 541 : cu8 = 553 : cu9 = 565 : cu0 = 111
                b = FormatNumber(frm.un41.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un42.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un43.Value, 2) : cuy = cu7 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un44.Value, 2) : cuy = cu8 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un45.Value, 2) : cuy = cu9 : cux = cu0 : .PrintAlignRight2()

                cu0 = 284
                b = FormatNumber(frm.un46.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un47.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un48.Value, 2) : cuy = cu7 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un49.Value, 2) : cuy = cu8 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un50.Value, 2) : cuy = cu9 : cux = cu0 : .PrintAlignRight2()

                ' The third group holds only three amounts: un51 and un52 fill rows cu5 and cu6,
                ' while un53 skips to cu9 (565), leaving rows cu7 and cu8 empty in that column.
                cu0 = 485
                b = FormatNumber(frm.un51.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un52.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
                b = FormatNumber(frm.un53.Value, 2) : cuy = cu9 : cux = cu0 : .PrintAlignRight2()
            Else
                b = "x" : cuy = 443 : cux = 569 : .PrintText()
            End If
            .ProgressBar1.Value = 60

            ' The signing date is drawn only when Compdata.ImpFecHoy equals 1. The MM/dd/yyyy
            ' pattern always gives a two-digit month and day and a four-digit year.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today(), "MM/dd/yyyy") : cuy = 648 : cux = 455 : .PrintText()
            End If

            ' rbF1 and rbF2 are tested separately. rbF1 puts an x at 548 and joins tbPerCont and
            ' tbPerPos with a dash on row 672. rbF2 puts an x at 433 and fills the contact, phone,
            ' PIN and owner lines. With neither checked this area stays empty.
            If frm.rbF1.Checked = True Then
                cuy = 672 : cux = 210 : b = frm.tbPerCont.Text & " - " & frm.tbPerPos.Text : .PrintText()
                b = "x" : cuy = 587 : cux = 548 : .PrintText()
            End If
            If frm.rbF2.Checked = True Then
                b = "x" : cuy = 587 : cux = 433 : .PrintText()
                ' cuy 612 is set once and shared by the contact name, the phone at 325 and the
                ' five PIN boxes that follow.
                cuy = 612 : cux = 156 : b = frm.tbPerCont.Text : .PrintText()
                cux = 325 : b = frm.mTelPCont.Text : b = FormatTel(b, 0) : .PrintText()
                ' c keeps the PIN text so each box takes one character through Mid. A shorter PIN
                ' yields empty strings for the missing boxes; for example, 1234 leaves the box at
                ' 564 blank. Characters past the fifth are never drawn.
                c = frm.mPerPin.Text
                cux = 508 : b = Mid(c, 1, 1) : .PrintText()
                cux = 522 : b = Mid(c, 2, 1) : .PrintText()
                cux = 536 : b = Mid(c, 3, 1) : .PrintText()
                cux = 550 : b = Mid(c, 4, 1) : .PrintText()
                cux = 564 : b = Mid(c, 5, 1) : .PrintText()
                ' The owner line reuses row 672 and column 210, the same spot rbF1 uses for the
                ' contact and position, so the two choices share one printed position.
                cuy = 672 : cux = 210 : b = frm.tbDuenoRep.Text & " - " & frm.tbDuenoTit.Text : .PrintText()
            End If

            ' The preparer section is switched by ck1 on the Imprimir form itself rather than on
            ' frm, and all its values come from DatosPrep, not from the return form.
            If Imprimir.ck1.Checked = True Then
                cuy = 695 : cux = 92 : b = DatosPrep.EspNom : .PrintText()
                ' PROPIO
                If DatosPrep.EspCProp = False Then
                    ' With EspCProp False, the firm name, its formatted number, the phone and
                    ' today's date (reduced to size 7 at 414, 693) are drawn. With EspCProp True,
                    ' only an x at 501 and the phone are drawn, so the preparer date appears only
                    ' in this branch.
                    cuy = 707 : b = DatosPrep.EspNomPatr : cux = 190 : .PrintText()
                    b = AimFunctions.SSFormatP(DatosPrep.EspSSPatr) : cux = 480 : .PrintText()
                    b = DatosPrep.EspTel : cuy = 719 : cux = 470 : .PrintText()
                    b = Format(Today(), "MM/dd/yyyy") : cuy = 693 : cux = 414 : .PrintReduceText(7)
                End If
                ' AGENTE
                If DatosPrep.EspCProp = True Then
                    b = "x" : cuy = 682 : cux = 501 : .PrintText2()
                    b = DatosPrep.EspTel : cuy = 719 : cux = 470 : .PrintText2()
                End If
                ' The zip passes through ZipChange and is appended last. The parts are joined with
                ' single spaces, so an empty EspDir2 leaves a double space in the line.
                b = DatosPrep.EspZip : b = ZipChange(b)
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 & " " & DatosPrep.EspMun & " " _
                & DatosPrep.EspPais & " " & b
                ' This address line is drawn whenever ck1 is checked, after either EspCProp
                ' branch, on row 719 with the phone already placed at x 470.
                cuy = 719 : cux = 190 : .PrintText()
            End If
            ' The PTIN is tested apart from ck1, so checking rbE2 draws tbNumPtin at 530, 696 even
            ' when the preparer section is off.
            If frm.rbE2.Checked Then
                b = frm.tbNumPtin.Text : cuy = 696 : cux = 530 : .PrintText()
            End If

            ' The e-file stamp is drawn when the first five characters of lbNumConf.Text read as a
            ' positive number. For 12345678, Left gives 12345 and Val gives 12345, so it is drawn.
            ' An empty label, or one starting with letters, gives Val 0 and no stamp. PrintWater
            ' is called first, then two size-6 lines go near the top left.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 20 : cuy = 19
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 26 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If

            .ProgressBar1.Value = 70
            ' Schedule pages are added only when ck5 is checked and ck2 is not. Otherwise the GoTo
            ' jumps straight to Terminar, which prints the single page already built.
            If frm.ck5.Checked = False Or frm.ck2.Checked = True Then
                GoTo Terminar
            Else
                ' SetFieldArray is called only on the path that goes on to read Fi, and before any
                ' Fi read below.
                Call SetFieldArray()
            End If
            ' The second template comes from a different archive than page 1. FileToOpen and
            ' FileToSave are overwritten, so the page 1 names are no longer held after this point.
            FileToOpen = "F943PR-2021-Aa.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            ' A 255 here exits after page 1 has been drawn but before PrintNow, so that page is
            ' not printed either. The same holds at the check for the third template.
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            PTy = 1
            MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
            ' The extracted page is appended to the PdfPrinter document, and CurrentPageNo is then
            ' raised by one, so the drawing calls that follow target the appended page instead of
            ' page 1.
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo + 1

            ' The year in AnoInUse is split into four single-character boxes on row 62. If it
            ' holds 1234, Mid gives 1, 2, 3 and 4 at x 508, 522, 537 and 551.
            ib = AnoInUse
            cuy = 62 : b = Mid(ib, 1, 1) : cux = 508 : .PrintText2()
            b = Mid(ib, 2, 1) : cux = 522 : .PrintText2()
            b = Mid(ib, 3, 1) : cux = 537 : .PrintText2()
            b = Mid(ib, 4, 1) : cux = 551 : .PrintText2()

            ' The page 2 header repeats the employer name and formatted number, at x 50 and 410 on
            ' row 98.
            cuy = 98 : b = SysDatos.sNombrePat : cux = 50 : .PrintText2()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 410 : .PrintText2()

            'Parte 1 A
            cu0 = 47 : cu1 = 133 : cu2 = 218 : cu3 = 304 : cu4 = 392 : cu5 = 489
            ' Page 2 places Fi(1) to Fi(182) column by column. The upper block (rows from 170,
            ' about 12 apart) holds 1 to 15 at cu0, 16 to 31 at cu1, 32 to 46 at cu2, 47 to 60 at
            ' cu3, 61 to 75 at cu4 and 76 to 91 at cu5. So Fi(16) is the top of cu1, and any index
            ' shift moves every later value.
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
            .ProgressBar1.Value = 80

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

            ' The lower block starts at row 397: Fi(92) to 106 at cu0, 107 to 121 at cu1, 122 to
            ' 136 at cu2, 137 to 152 at cu3 (16 rows, down to 576), 153 to 167 at cu4 and 168 to
            ' 182 at cu5.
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

            ' Row 372, between the two blocks, carries un41, un42 and un43 in columns cu1, cu3 and
            ' cu5. Row 598, below the lower block, carries un44 to un46 the same way. These are
            ' the values page 1 draws when ck5 is unchecked.
            cuy = 372 : cux = cu1 : b = FormatNumber(frm.un41.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un42.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un43.Value, 2) : .PrintAlignRight2()

            cuy = 598 : cux = cu1 : b = FormatNumber(frm.un44.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un45.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un46.Value, 2) : .PrintAlignRight2()

            ' This is the same e-file stamp test as on page 1, but the stamp is placed at 400, 630
            ' near the foot of this page.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400 : cuy = 630
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 638 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If
            .ProgressBar1.Value = 90

            ' The third template comes from the same archive as the second, and the shared file
            ' names are overwritten again.
            FileToOpen = "F943PR-2021-Ab.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            PTy = 1
            MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
            ' As with page 2, the page is appended and CurrentPageNo is advanced, so drawing moves
            ' on to the third page.
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo + 1
            ' b first receives the formatted employer number and is then reused to build the
            ' header line, name followed by number, drawn at reduced size 5 on row 44.
            b = SSFormatP(SysDatos.sNumPatSS)
            cuy = 44 : b = SysDatos.sNombrePat & " " & b : cux = 180 : .PrintReduceText(5)

            'Totales Planillas 9 a 15 B
            cu0 = 40 : cu1 = 131 : cu2 = 218 : cu3 = 304 : cu4 = 392 : cu5 = 489

            ' Page 3 uses a new column set whose first two x values (40, 131) differ from page 2
            ' (47, 133). Fi(183) to 274 fill the upper block from row 63: 183 to 197 at cu0, 198
            ' to 213 at cu1, 214 to 228 at cu2, 229 to 244 at cu3, 245 to 259 at cu4 and 260 to
            ' 274 at cu5.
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

            'Totales Planillas 16 a 22 B
            cux = cu0 : cuy = 289 : b = FormatNumber(Fi(275), 2) : .PrintAlignRight2()
            ' The lower block, begun by Fi(275) on row 289, runs 275 to 289 at cu0, 290 to 305 at
            ' cu1, 306 to 320 at cu2, 321 to 335 at cu3, 336 to 350 at cu4 and 351 to 366 at cu5.
            ' That makes 366 the highest Fi index read.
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

            ' cuy is set once per row and each call only moves cux. Row 264 gets un47 to un49, row
            ' 492 gets un50 to un52, and un53 sits alone at cu5 on row 514, completing the
            ' thirteen values.
            cuy = 264
            cux = cu1 : b = FormatNumber(frm.un47.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un48.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un49.Value, 2) : .PrintAlignRight2()

            cuy = 492
            cux = cu1 : b = FormatNumber(frm.un50.Value, 2) : .PrintAlignRight2()
            cux = cu3 : b = FormatNumber(frm.un51.Value, 2) : .PrintAlignRight2()
            cux = cu5 : b = FormatNumber(frm.un52.Value, 2) : .PrintAlignRight2()

            cuy = 514 : cux = cu5 : b = FormatNumber(frm.un53.Value, 2) : .PrintAlignRight2()

            ' This is the same e-file stamp as on the other pages, placed at 400, 560 on this
            ' page.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400 : cuy = 560
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 568 : b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If
' Terminar is reached either by falling through after page 3 or by the GoTo from the ck5/ck2 test,
' so the progress bar ends at 100 in both cases.
Terminar:
            .ProgressBar1.Value = 100

            ' PrintNow runs once, on the whole document built so far: only the first template when
            ' the schedule is skipped, and that page plus the two appended pages otherwise.
            .PrintNow()
        End With
    End Sub


End Module
