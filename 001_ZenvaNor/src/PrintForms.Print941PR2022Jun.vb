Partial Module PrintForms

#Region "Forma 941PR 2022-Jun - Employer's Quarterly Federal Tax Return"

    ''' <summary>
    ''' Fills the three pages of the quarterly return. Each blank page is extracted from the packed
    ''' archive and appended to the PDF document held by Imprimir, then text is drawn onto the
    ''' current page. Every draw call follows assignments to the module-level b (text), cux
    ''' (horizontal) and cuy (vertical), so those three values are shared state that must be set
    ''' before each Print call. Values come from the Contribuciones941 form passed in, from SysDatos
    ''' for the employer and from DatosPrep for the paid preparer. If a page file cannot be
    ''' extracted, the routine shows an error and returns without printing; otherwise it ends with
    ''' PrintNow, except in the single case tested just before it.
    ''' </summary>
    Public Sub Print941PR2022Jun(ByVal frm As Contribuciones941)
        'open blank form , and get output file.
        FileToOpen = "Form941PR-22-Jun-Pag1.pdf"
        ' UnzipFile extracts the named page from the archive. The shared answer value is then
        ' checked, and 255 is treated as a failed extraction, so the routine stops before
        ' InitializePDFControl and nothing is drawn.
        UnzipFile((AppDir & "AimPFiles\" & "Imp94x22.dll"), FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Return
        End If
        With Imprimir
            ' InitializePDFControl runs once, before any Print call; pages 2 and 3 are later
            ' appended to this same document rather than initialised again.
            .InitializePDFControl()
            ' The employer number is printed one character at a time into nine separate boxes,
            ' from x 164 to x 378. Mid returns an empty string past the end of the text, so a
            ' shorter number leaves the later boxes blank, and characters after the ninth are
            ' never printed.
            b1 = SysDatos.sNumPatSS
            cuy = 76
            b = Mid(b1, 1, 1)
            cux = 164
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 189
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 225
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 251
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 276
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 302
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 328
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 352
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 378
            .PrintText()
            b = SysDatos.sNombrePat
            cuy = 100
            cux = 184
            .PrintText()
            ' Both address lines are trimmed and joined with a single space on one row.
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 147
            cux = 84
            .PrintText()
            cuy = 177
            b = Trim(SysDatos.sCiudadP)
            cux = 84
            .PrintText()
            b = Trim(SysDatos.sPaisP)
            cux = 284
            .PrintText()
            b = SysDatos.sZipP
            ZipChange(b)
            cux = 324
            .PrintText()
            ' The checked quarter button only chooses the row of the X; its column stays at 413.
            If frm.rbT1.Checked = True Then cuy = 100
            If frm.rbT2.Checked = True Then cuy = 118
            If frm.rbT3.Checked = True Then cuy = 136
            If frm.rbT4.Checked = True Then cuy = 154
            b = "X"
            cux = 413
            .PrintText()
            b = DTemp
            cuy = 274
            cux = 490
            .PrintText()
            ' Amounts are printed right-aligned in three columns at x 216, 358 and 488. cux is set
            ' once per column and only cuy changes between fields, so a field added here inherits
            ' the column set last above it.
            cux = 216
            b = frm.un18.Text
            cuy = 371
            .PrintAlignRight()
            b = frm.un43.Text
            cuy = 392
            .PrintAlignRight()
            b = frm.un44.Text
            cuy = 419
            .PrintAlignRight()
            b = frm.un19.Text
            cuy = 443
            .PrintAlignRight()
            b = frm.un20.Text
            cuy = 467
            .PrintAlignRight()
            b = frm.un37.Text
            cuy = 491
            .PrintAlignRight()
            cux = 358
            b = frm.un24.Text
            cuy = 371
            .PrintAlignRight()
            b = frm.un25.Text
            cuy = 443
            .PrintAlignRight()
            b = frm.un26.Text
            cuy = 467
            .PrintAlignRight()
            b = frm.un39.Text
            cuy = 491
            .PrintAlignRight()
            cux = 488
            b = frm.un73.Text
            cuy = 521
            .PrintAlignRight()
            b = frm.un74.Text
            cuy = 548
            .PrintAlignRight()
            b = frm.un27.Text
            cuy = 566
            .PrintAlignRight()
            b = frm.un28.Text
            cuy = 584
            .PrintAlignRight()
            b = frm.un29.Text
            cuy = 602
            .PrintAlignRight()
            b = frm.un30.Text
            cuy = 626
            .PrintAlignRight()
            b = frm.un31.Text
            cuy = 644
            .PrintAlignRight()
            b = frm.un49.Text
            cuy = 668
            .PrintAlignRight()
            b = frm.un50.Text
            cuy = 691
            .PrintAlignRight()

            ' An e-file submission is detected from the numeric value of the first five characters
            ' of lbNumSom. For example, "12345-0001" gives 12345 and marks the page, while a blank
            ' or non-numeric start gives 0 and skips the marks. The same test is repeated on every
            ' page and for the dates.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 210
                cux = 410
                b = "Fecha Radicación: " & frm.lbNumSomN.Text
                .PrintReduceText(6)
                cuy = 220
                cux = 410
                b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                .PrintReduceText(6)
            End If

            'page 2
            FileToOpen = "Form941PR-22-Jun-Pag2.pdf"
            UnzipFile((AppDir & "AimPFiles\" & "Imp94x22.dll"), FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Return
            End If
            ' PTy and the four margins are reset before each appended page, and AppendPagesFrom
            ' adds page 1 of the extracted file. Incrementing CurrentPageNo afterwards sends the
            ' following Print calls to the new page instead of drawing over the previous one.
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo += 1

            ' Every page after the first repeats the owner's name and the formatted employer
            ' number in a header row at y 47.
            cuy = 47
            b = SysDatos.sDuenoNom
            cux = 40
            .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 450
            .PrintText()

            cux = 488
            b = frm.un51.Text
            cuy = 99
            .PrintAlignRight()
            b = frm.un52.Text
            cuy = 165
            .PrintAlignRight()
            b = frm.un53.Text
            cuy = 192
            .PrintAlignRight()
            b = frm.un17.Text
            cuy = 231
            .PrintAlignRight()
            b = frm.un60.Text
            cuy = 279
            .PrintAlignRight()
            b = frm.un62.Text
            cuy = 383
            .PrintAlignRight()
            ' These two tests only load b, cux and cuy. The single PrintAlignRight after them
            ' draws whichever was set last, so when both amounts are positive only un36 appears,
            ' at x 354 and y 491.
            If Val(frm.un35.Text) > 0 Then
                b = frm.un35.Text
                cuy = 464
                cux = 488
            End If
            If Val(frm.un36.Text) > 0 Then
                b = frm.un36.Text
                cuy = 491
                cux = 354
            End If
            .PrintAlignRight()
            ' When un36 is positive, rbA1 checked puts the X at y 492; any other choice puts it at
            ' y 507. Both are at x 498.
            If Val(frm.un36.Text) > 0 Then
                cux = 498
                If frm.rbA1.Checked = True Then
                    b = "X"
                    cuy = 492
                    .PrintText()
                Else
                    b = "X"
                    cuy = 507
                    .PrintText()
                End If
            End If

            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 756
                cux = 80

                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If
            ' The X marks below share x 125. The un31 amount and rbD2 choose one box: under 2500
            ' goes to y 558; 2500 or more goes to y 612 together with the breakdown; rbD2 checked
            ' goes to y 707 alone.
            cux = 125
            If frm.un31.Value < 2500 And frm.rbD2.Checked = False Then
                b = "X"
                cuy = 558
                .PrintText()
            End If
            If frm.un31.Value >= 2500 And frm.rbD2.Checked = False Then
                b = "X"
                cuy = 612
                .PrintText()
                cux = 323
                ' valCal9 adds up the three raw Value amounts before each one is turned into text,
                ' so the total is not parsed back from formatted strings. For 1000.5, 800 and
                ' 700.25, the total is 2500.75, and every figure is printed with two decimals by
                ' FormatNumber.
                valCal9 = 0
                b = frm.un32.Value
                valCal9 += b
                b = FormatNumber(b, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                cuy = 638
                .PrintAlignRight()
                b = frm.un33.Value
                valCal9 += b
                b = FormatNumber(b, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                cuy = 655
                .PrintAlignRight()
                b = frm.un34.Value
                valCal9 += b
                b = FormatNumber(b, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                cuy = 673
                .PrintAlignRight()
                b = valCal9
                cuy = 691
                b = FormatNumber(b, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                .PrintAlignRight()
            End If
            If frm.rbD2.Checked = True Then
                cuy = 707
                b = "X"
                .PrintText()
            End If
            'page 3
            FileToOpen = "Form941PR-22-Jun-Pag3.pdf"
            UnzipFile((AppDir & "AimPFiles\" & "Imp94x22.dll"), FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Return
            End If
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo += 1

            cuy = 47
            b = SysDatos.sDuenoNom
            cux = 40
            .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 450
            .PrintText()
            ' The X and the date are printed only when mFecImp holds text; an empty field leaves
            ' both blank.
            If frm.mFecImp.Text <> "" Then
                cuy = 78
                cux = 477
                b = "X"
                .PrintText()
                cuy = 98
                cux = 260
                b = FormatFecha(frm.mFecImp.Text)
                .PrintText()
            End If
            cux = 488
            b = frm.un65.Text
            cuy = 142
            .PrintAlignRight()
            b = frm.un66.Text
            cuy = 166
            .PrintAlignRight()
            b = frm.un69.Text
            cuy = 228
            .PrintAlignRight()
            b = frm.un70.Text
            cuy = 254
            .PrintAlignRight()
            b = frm.un71.Text
            cuy = 279
            .PrintAlignRight()
            ' When ck3 is checked, rbPd1 takes the name and phone from the contact-person fields
            ' and rbPd2 takes them from the owner-representative fields. The five characters of
            ' DatosPrep.EspReg then go into boxes from x 476 to x 562. When ck3 is unchecked, only
            ' the X at y 474 is printed.
            If frm.ck3.Checked = True Then
                cuy = 421
                cux = 68
                b = "X"
                .PrintText()
                cuy = 434
                cux = 185
                If frm.rbPd1.Checked = True Then
                    b = frm.tbPerCont.Text
                End If
                If frm.rbPd2.Checked = True Then
                    b = frm.tbDuenoRep.Text
                End If
                .PrintText()
                cux = 450
                If frm.rbPd1.Checked = True Then
                    b = FormatTel(frm.mTelPCont.Text, 0)
                    .PrintText()
                End If
                If frm.rbPd2.Checked = True Then
                    b = FormatTel(frm.mDuenoTel.Text, 0)
                    .PrintText()
                End If
                cuy = 458
                c = DatosPrep.EspReg
                cux = 476
                b = Mid(c, 1, 1)
                .PrintText()
                cux = 498
                b = Mid(c, 2, 1)
                .PrintText()
                cux = 518
                b = Mid(c, 3, 1)
                .PrintText()
                cux = 540
                b = Mid(c, 4, 1)
                .PrintText()
                cux = 562
                b = Mid(c, 5, 1)
                .PrintText()
            Else
                cuy = 474
                cux = 68
                b = "X"
                .PrintText()
            End If

            ' With rbF1 checked, the contact person's name, tbPerPos and phone are used; otherwise
            ' the owner representative's name, title and phone are printed in the same positions.
            If frm.rbF1.Checked = True Then
                cux = 408
                cuy = 536
                b = frm.tbPerCont.Text
                .PrintText()
                cuy = 560
                b = frm.tbPerPos.Text
                .PrintText()
                cuy = 583
                cux = 444
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                cux = 408
                cuy = 536
                b = frm.tbDuenoRep.Text
                .PrintText()
                cuy = 560
                b = frm.tbDuenoTit.Text
                .PrintText()
                cuy = 583
                cux = 444
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If

            ' The date is today's when Compdata.ImpFecHoy is 1, and otherwise the formatted
            ' mImpPla. For an e-filed return, either one is replaced by lbNumSomN, the value
            ' printed as the filing date on page 1.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                b = frm.lbNumSomN.Text
            End If
            cuy = 584
            cux = 132
            .PrintText()
            ' The preparer block is printed only when rbE1 or rbE2 is checked. When EspCProp is
            ' False, the row at y 676 holds EspNomPatr and the formatted EspSSPatr. When it is
            ' True, that row repeats EspNom and an X is marked at x 563, y 607. The phone at x
            ' 460, y 700 is printed in both cases.
            If frm.rbE1.Checked Or frm.rbE2.Checked Then
                cux = 126
                cuy = 629
                b = DatosPrep.EspNom
                .PrintText()
                If DatosPrep.EspCProp = False Then
                    cuy = 676
                    b = DatosPrep.EspNomPatr
                    cux = 126
                    .PrintText()
                    b = SSFormatP(DatosPrep.EspSSPatr)
                    cux = 460
                    .PrintText()
                    b = DatosPrep.EspTel
                    cuy = 700
                    cux = 460
                    .PrintText()
                End If

                If DatosPrep.EspCProp = True Then
                    cuy = 676
                    b = DatosPrep.EspNom
                    cux = 126
                    .PrintText()
                    b = "X"
                    cuy = 607
                    cux = 563
                    .PrintText()
                    b = DatosPrep.EspTel
                    cuy = 700
                    cux = 460
                    .PrintText()
                End If

                ' The joined address lines go at x 126 on y 700, sharing that row with the phone
                ' printed at x 460 above.
                cux = 126
                cuy = 700
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                .PrintText()
                cuy = 724
                b = DatosPrep.EspMun
                .PrintText()
                cux = 350
                b = DatosPrep.EspPais
                .PrintText()
                cux = 460
                b = DatosPrep.EspZip
                b = ZipChange(b)
                .PrintText()
                ' This follows the same date rule as above: today or mImpPla, replaced by
                ' lbNumSomN for an e-filed return.
                If Compdata.ImpFecHoy = 1 Then
                    b = Format(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If
                If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                    b = frm.lbNumSomN.Text
                End If
                cuy = 652
                cux = 460
                .PrintText()
                ' Only rbE2 adds tbNumPtin, at x 460 and y 628.
                If frm.rbE2.Checked Then
                    b = frm.tbNumPtin.Text
                    cux = 460
                    cuy = 628
                    .PrintText()
                End If
            End If
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then

                ' For an e-filed return, PrintText2 draws the electronic-signature note at y 544,
                ' and the submission number and date are repeated at y 744.
                Imprimir.PrintWater()
                cuy = 544
                cux = 120
                b = " FIRMADO ELECTRONICAMENTE"
                .PrintText2()
                cuy = 744
                cux = 80
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If

            ' When ck2 is unchecked and rbD2 is checked, the routine returns before PrintNow, so
            ' the filled pages are never sent to the printer.
            If frm.ck2.Checked = False And frm.rbD2.Checked = True Then Return

            ' PrintNow sends the document, with all three filled pages appended, to the printer.
            .PrintNow()

        End With

    End Sub

#End Region

End Module
