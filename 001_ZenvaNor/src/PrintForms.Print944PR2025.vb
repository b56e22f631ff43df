Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter
Imports Infragistics.Win

Partial Module PrintForms

    ''' <summary>
    ''' Fills both pages of the form on one shared Imprimir document, setting cux and cuy before
    ''' each PrintText or PrintAlignRight call. Nothing goes to the printer until PrintNow at the
    ''' end, so any early Exit Sub means nothing is printed.
    ''' </summary>
    Sub Print944PR2025(ByVal frm As Contribuciones944)
        FileToOpen = "Forma944sp-2025-P1.pdf"
        Call UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' UnzipFile reports failure by setting answer to 255. The user is then shown the
        ' FaltaArchivoPDF message and the routine stops before InitializePDFControl runs.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' These settings declare a pre-printed form with no margin correction. They are assigned
        ' before InitializePDFControl.
        PTy = 1 'Tipo de impresion: Forma pre-impresa
        MargL = 0 'Ajuste margen izquierdo (en pixels)
        MargR = 0 'Ajuste margen derecho (en pixels)
        MargT = 0 'Ajuste margen superior (en pixels)
        MargB = 0 'Ajuste margen inferior (en pixels)
        With Imprimir
            .InitializePDFControl()
            .ProgressBar1.Value = 30
            ' The employer number is printed one character per box, each at its own x. The step is
            ' about 21 to 22 units, but the gap from 235 to 270 is wider, so the first two
            ' characters sit apart from the other seven. Mid returns an empty string past the end
            ' of the text, so a seven-character number leaves the last two boxes blank, and
            ' characters after the ninth are never printed.
            b1 = SysDatos.sNumPatSS
            cuy = 75
            b = Mid(b1, 1, 1)
            cux = 214
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 235
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 270
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 292
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 314
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 335
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 357
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 378
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 400
            .PrintText()
            b = frm.tbDuenoRep.Text
            cux = 220 : cuy = 93 : .PrintText()
            b = SysDatos.sNombrePat
            cux = 141 : cuy = 111 : .PrintText()
            ' Both address lines are trimmed and joined by one space, so an empty second line
            ' leaves only a trailing blank.
            b = Trim(SysDatos.sDir1P) + " " + Trim(SysDatos.sDir2P)
            cux = 93 : cuy = 129 : .PrintText()
            cuy = 159
            b = Trim(SysDatos.sCiudadP)
            cux = 94 : .PrintText()
            b = Trim(SysDatos.sPaisP)
            cux = 286 : .PrintText()
            b = SysDatos.sZipP
            Call ZipChange(b)
            cux = 329 : .PrintText()
            ' Amounts are formatted with two decimals and right-aligned at cux, so their last
            ' digit ends at that x. For example, 1234.5 is formatted as 1,234.50 under the usual
            ' regional settings.
            cux = 490 : b = FormatNumber(frm.TotalPagos944, 2) : cuy = 272 : .PrintAlignRight()
            ' The quarterly pairs use two columns, x 225 and x 368, on rows 362, 413 and 442.
            cux = 225 : b = FormatNumber(frm.un28.Value, 2) : cuy = 362 : .PrintAlignRight()
            cux = 368 : b = FormatNumber(frm.un30.Value, 2) : cuy = 362 : .PrintAlignRight()
            cux = 225 : b = FormatNumber(frm.un31.Value, 2) : cuy = 413 : .PrintAlignRight()
            cux = 368 : b = FormatNumber(frm.un33.Value, 2) : cuy = 413 : .PrintAlignRight()
            cux = 225 : b = FormatNumber(frm.un55.Value, 2) : cuy = 442 : .PrintAlignRight()
            cux = 368 : b = FormatNumber(frm.un57.Value, 2) : cuy = 442 : .PrintAlignRight()
            ' The right-hand total column stays at x 490. un34 fills both rows 475 and 499, and
            ' un36 fills both rows 547 and 601.
            cux = 490 : b = FormatNumber(frm.un34.Value, 2) : cuy = 475 : .PrintAlignRight()
            b = FormatNumber(frm.un34.Value, 2) : cuy = 499 : .PrintAlignRight()
            b = FormatNumber(frm.un35.Value, 2) : cuy = 523 : .PrintAlignRight()
            b = FormatNumber(frm.un36.Value, 2) : cuy = 547 : .PrintAlignRight()
            b = FormatNumber(frm.un36.Value, 2) : cuy = 601 : .PrintAlignRight()
            b = FormatNumber(frm.un27.Value, 2) : cuy = 629 : .PrintAlignRight()
            b = FormatNumber(frm.un38.Value, 2) : cuy = 655 : .PrintAlignRight()
            cux = 280 : b = FormatNumber(frm.un39.Value, 2) : cuy = 678 : .PrintAlignRight()
            ' The two option marks are printed only when un39 is greater than zero. rbA1 and rbA2
            ' are tested separately, each at its own x.
            If frm.un39.Value > 0 Then
                If frm.rbA1.Checked Then b = "x" : cux = 434 : cuy = 678 : .PrintText()
                If frm.rbA2.Checked Then b = "x" : cux = 524 : cuy = 678 : .PrintText()
            End If
            .ProgressBar1.Value = 50
            '************ Impresion pagina 2
            FileToOpen = "Forma944sp-2025-P2.pdf"
            ' The second page comes from the same archive and has the same failure check. Exiting
            ' here discards page 1, which is already drawn but not printed.
            Call UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            PTy = 1 'Tipo de impresion: Forma pre-impresa
            MargL = 0 'Ajuste margen izquierdo (en pixels)
            MargR = 0 'Ajuste margen derecho (en pixels)
            MargT = 0 'Ajuste margen superior (en pixels)
            MargB = 0 'Ajuste margen inferior (en pixels)
            ' Page 1 of the second PDF is appended to the open document. CurrentPageNo must be
            ' advanced after the append so that the following text lands on the new page and not
            ' on page 1.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo += 1
            b = SysDatos.sNombrePat
            cux = 54 : cuy = 50 : .PrintText()
            ' This page prints the employer number as a single string formatted by SSFormatP, not
            ' as separate boxes.
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 430 : cuy = 50 : .PrintText()
            ' The value in un36 chooses the deposit section. For example, 2499.99 marks only the
            ' box at y 73. A value of 2500 or more marks the box at y 86 and fills the grid: four
            ' columns at x 125, 240, 369 and 491, three rows for un41 to un52, plus un53 below.
            If CDec(frm.un36.Value) < 2500 Then
                b = "x" : cux = 124 : cuy = 73 : .PrintText()
            Else
                b = "x" : cux = 124 : cuy = 86 : .PrintText()
                cux = 125 : b = FormatNumber(frm.un41.Value, 2) : cuy = 141 : .PrintAlignRight()
                b = FormatNumber(frm.un42.Value, 2) : cuy = 171 : .PrintAlignRight()
                b = FormatNumber(frm.un43.Value, 2) : cuy = 201 : .PrintAlignRight()
                cux = 240 : b = FormatNumber(frm.un44.Value, 2) : cuy = 141 : .PrintAlignRight()
                b = FormatNumber(frm.un45.Value, 2) : cuy = 171 : .PrintAlignRight()
                b = FormatNumber(frm.un46.Value, 2) : cuy = 201 : .PrintAlignRight()
                cux = 369 : b = FormatNumber(frm.un47.Value, 2) : cuy = 141 : .PrintAlignRight()
                b = FormatNumber(frm.un48.Value, 2) : cuy = 171 : .PrintAlignRight()
                b = FormatNumber(frm.un49.Value, 2) : cuy = 201 : .PrintAlignRight()
                cux = 491 : b = FormatNumber(frm.un50.Value, 2) : cuy = 141 : .PrintAlignRight()
                b = FormatNumber(frm.un51.Value, 2) : cuy = 171 : .PrintAlignRight()
                b = FormatNumber(frm.un52.Value, 2) : cuy = 201 : .PrintAlignRight()
                cux = 490 : b = FormatNumber(frm.un53.Value, 2) : cuy = 231 : .PrintAlignRight()
            End If
            ' When ck0 is checked, a mark is printed together with the date from mFechaOpe.
            If frm.ck0.Checked Then
                b = "x" : cux = 490 : cuy = 272 : .PrintText()
                b = frm.mFechaOpe.Text : b = FormatFecha(b) : cux = 241 : cuy = 284 : .PrintText()
            End If
            ' vlr collects the contact name, phone and title. If neither rbF1 nor rbF2 is checked,
            ' the three entries stay unassigned when they are printed below.
            ReDim vlr(2)
            If frm.rbF1.Checked Then
                vlr(0) = frm.tbPerCont.Text
                vlr(1) = FormatTel(frm.mTelPCont.Text, 0)
                vlr(2) = frm.tbPerPos.Text
            End If
            If frm.rbF2.Checked Then
                vlr(0) = frm.tbDuenoRep.Text
                vlr(1) = FormatTel(frm.mDuenoTel.Text, 0)
                vlr(2) = frm.tbDuenoTit.Text
            End If
            ' When ck3 is checked, the designee's name, phone and five PIN characters are printed,
            ' one per box about 21 units apart. Otherwise only the mark at y 401 is printed.
            If frm.ck3.Checked Then
                b = "x" : cux = 68 : cuy = 357 : .PrintText()
                b = frm.tbPerCont.Text : cux = 180 : cuy = 363 : .PrintText()
                b = frm.mTelPCont.Text : b = FormatTel(b, 0) : cux = 438 : cuy = 363 : .PrintText()
                b1 = frm.mPerPin.Text : cuy = 386 : b = Mid(b1, 1, 1) : cux = 475 : .PrintText()
                b = Mid(b1, 2, 1) : cux = 496 : .PrintText()
                b = Mid(b1, 3, 1) : cux = 518 : .PrintText()
                b = Mid(b1, 4, 1) : cux = 539 : .PrintText()
                b = Mid(b1, 5, 1) : cux = 561 : .PrintText()
            Else
                b = "x" : cux = 68 : cuy = 401 : .PrintText()
            End If
            ' The contact name is printed in two places, at x 123 and at x 410.
            b = vlr(0) : cux = 123 : cuy = 478 : .PrintText()
            b = vlr(0) : cux = 410 : cuy = 471 : .PrintText()
            b = vlr(2) : cux = 410 : cuy = 495 : .PrintText()
            b = vlr(1) : cux = 438 : cuy = 519 : .PrintText()
            ' The position is set once before the branch because both date choices print at the
            ' same spot.
            cux = 122 : cuy = 519
            If frm.ck4.Checked Then
                b = Format(Today, "MM/dd/yyyy") : .PrintText()
            Else
                c = frm.mFechaImp.Text : b = FormatFecha(c) : .PrintText()
            End If
            ' When rbE3 is checked, the whole paid preparer section is left blank.
            If frm.rbE3.Checked Then
            Else
                ' ReDim without Preserve clears vlr. Entries 0 to 2 have already been printed, so
                ' clearing them does not change the output. Only indices 8 to 11 and 13 to 17 are
                ' printed from here on.
                ReDim vlr(18)
                vlr(8) = DatosPrep.EspNom
                vlr(11) = DatosPrep.EspTel
                ' When EspCProp is false, the firm's name and formatted number are used. When it
                ' is true, the preparer's own name goes in the firm slot, index 10 stays empty,
                ' and a mark is printed at x 564.
                If Not DatosPrep.EspCProp Then
                    vlr(9) = DatosPrep.EspNomPatr
                    vlr(10) = SSFormatP(DatosPrep.EspSSPatr)
                End If
                If DatosPrep.EspCProp Then
                    vlr(9) = DatosPrep.EspNom
                    vlr(12) = FormatTel(DatosPrep.EspTel, 0)
                    b = "x" : cux = 564 : cuy = 542 : .PrintText()
                End If
                vlr(13) = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                vlr(14) = DatosPrep.EspMun
                vlr(15) = DatosPrep.EspPais
                b = DatosPrep.EspZip : b = ZipChange(b)
                vlr(16) = b
                vlr(17) = ""
                ' The PTIN is printed only when rbE2 is checked. Otherwise an empty string is
                ' printed in its place.
                If frm.rbE2.Checked Then vlr(17) = DatosPrep.EspPTIN
                b = vlr(8) : cux = 158 : cuy = 560 : .PrintText()
                b = vlr(17) : cux = 459 : cuy = 560 : .PrintText()
                ' The preparer date follows the same ck4 rule as the signer date above, either
                ' today's date or the date from mFechaImp.
                cux = 459 : cuy = 584
                If frm.ck4.Checked Then
                    b = Format(Today, "MM/dd/yyyy") : .PrintText()
                Else
                    c = frm.mFechaImp.Text : b = FormatFecha(c) : .PrintText()
                End If
                b = vlr(9) : cux = 158 : cuy = 608 : .PrintText()
                b = vlr(10) : cux = 459 : cuy = 608 : .PrintText()
                b = vlr(13) : cux = 158 : cuy = 632 : .PrintText()
                b = vlr(11) : cux = 459 : cuy = 632 : .PrintText()
                b = vlr(14) : cux = 158 : cuy = 656 : .PrintText()
                b = vlr(15) : cux = 364 : cuy = 656 : .PrintText()
                b = vlr(16) : cux = 459 : cuy = 656 : .PrintText()
            End If
            .ProgressBar1.Value = 100
            ' Everything drawn on both pages is sent to the printer in one call.
            .PrintNow()
        End With
    End Sub
End Module
