Partial Module PrintForms

    ''' <summary>
    ''' Fills a two-page return by extracting each blank page from a packed archive and stamping
    ''' text onto it at fixed page coordinates through the Imprimir helper. Every value travels
    ''' through shared module state: the text goes in b and the position in cux and cuy before each
    ''' Print call, and a coordinate not reset carries over to the next call. Page one is drawn
    ''' after InitializePDFControl; page two is appended to the same document and made current
    ''' before anything is drawn on it. Form controls choose which optional blocks appear, and a
    ''' nonzero submission number adds e-filing stamps to both pages. PrintNow is called once, at
    ''' the very end, so either early exit leaves nothing printed.
    ''' </summary>
    Public Sub Print941PR2026Ing(ByVal frm As Contribuciones941)
        'CASO PARA IMPRIMIR EL FORMULARIO 941 PR 2026
        '-------------------------------------------------------------
        'Antes que todo extrae el archivo pdf del formulario del archivo comprimido
        FileToOpen = "Form941-26-Pag1-ING.pdf"
        ' The check below reads answer after extraction; 255 means the page is missing, so the
        ' routine shows the FaltaArchivoPDF message and leaves before anything is drawn.
        FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        ' FileToSave is the extracted page's path under AimPr; on page two it is passed straight
        ' to AppendPagesFrom.
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        With Imprimir
            .InitializePDFControl()
            '-----------(DATOS DEL PRIMER FORMULARIO )-----------------------
            b1 = SysDatos.sNumPatSS
            ' The nine characters of sNumPatSS go into separate boxes on one row at uneven column
            ' steps, for example 161, 186, then 223. Mid returns an empty string past the end of
            ' the text, so a shorter number leaves its trailing boxes blank.
            cuy = 75
            b = Mid(b1, 1, 1)
            cux = 161
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 186
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 223
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 249
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 273
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 298
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 325
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 349
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 374
            .PrintText()
            b = SysDatos.sNombrePat
            cuy = 98
            cux = 146
            .PrintText()
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 146
            cux = 90
            .PrintText()
            cuy = 176
            b = Trim(SysDatos.sCiudadP)
            cux = 90
            .PrintText()
            b = Trim(SysDatos.sPaisP)
            cux = 284
            .PrintText()
            b = SysDatos.sZipP
            ZipChange(b)
            cux = 330
            .PrintText()
            ' Only a checked quarter button sets the row, from 101 for the first quarter to 149
            ' for the fourth, in steps of 16. If none is checked, cuy keeps 176 from the city row,
            ' and the X lands there.
            If frm.rbT1.Checked Then cuy = 101
            If frm.rbT2.Checked Then cuy = 117
            If frm.rbT3.Checked Then cuy = 133
            If frm.rbT4.Checked Then cuy = 149
            b = "X"
            cux = 426
            .PrintText()
            ' These anchors are reused below: cu0 = 482 is the column for the right-hand amounts,
            ' and cu10 to cu13 are the four rows of the two-column wage block.
            cu0 = 482
            cu10 = 394
            cu11 = 414
            cu12 = 433
            cu13 = 459
            b = DTemp
            cuy = 300
            cux = 512
            .PrintText()
            ' PrintAlignRight takes its column from cux, so every amount printed while cux = cu0
            ' lines up on the same right-hand column at 482.
            cux = cu0
            b = frm.un77.Text
            cuy = 322
            .PrintAlignRight()
            b = frm.un78.Text
            cuy = 342
            .PrintAlignRight()
            ' The two columns share rows: un18, un19, un20 and un37 print at x 216, and un24,
            ' un25, un26 and un39 at x 358. For example, un18 and un24 both land on row cu10 =
            ' 394.
            cux = 216
            b = frm.un18.Text
            cuy = cu10
            .PrintAlignRight()
            b = frm.un19.Text
            cuy = cu11
            .PrintAlignRight()
            b = frm.un20.Text
            cuy = cu12
            .PrintAlignRight()
            b = frm.un37.Text
            cuy = cu13
            .PrintAlignRight()
            cux = 358
            b = frm.un24.Text
            cuy = cu10
            .PrintAlignRight()
            b = frm.un25.Text
            cuy = cu11
            .PrintAlignRight()
            b = frm.un26.Text
            cuy = cu12
            .PrintAlignRight()
            b = frm.un39.Text
            cuy = cu13
            .PrintAlignRight()
            cux = cu0
            b = frm.un73.Text
            cuy = 481
            .PrintAlignRight()
            b = frm.un74.Text
            cuy = 501
            .PrintAlignRight()
            b = frm.un27.Text
            cuy = 519
            .PrintAlignRight()
            b = frm.un28.Text
            cuy = 539
            .PrintAlignRight()
            b = frm.un29.Text
            cuy = 557
            .PrintAlignRight()
            b = frm.un30.Text
            cuy = 575
            .PrintAlignRight()
            b = frm.un31.Text
            cuy = 595
            .PrintAlignRight()
            b = frm.un49.Text
            cuy = 614
            .PrintAlignRight()
            b = frm.un79.Text
            cuy = 632
            .PrintAlignRight()
            b = frm.un72.Text
            cuy = 657
            .PrintAlignRight()
            b = frm.un35.Text
            cuy = 678
            .PrintAlignRight()
            b = frm.un36.Text
            ' un36 breaks from the right-hand column and prints at x 299, one row below un35.
            cux = 299
            cuy = 697
            .PrintAlignRight()
            ' The two option marks share row 698 and differ only in column, 448 for rbA1 and 520
            ' for rbA2.
            cuy = 698
            b = "x"
            cux = 448
            If frm.rbA1.Checked Then .PrintText()
            b = "x"
            cux = 520
            If frm.rbA2.Checked Then .PrintText()
            ' Routing and bank text print only when ck7 is checked; with it unchecked the whole
            ' deposit block stays blank.
            If frm.ck7.Checked = True Then
                b = frm.tbRuta.Text
                cux = 134
                cuy = 716
                .PrintText()
                b = frm.tbBanco.Text
                cux = 134
                cuy = 732
                .PrintText()
                cuy = 715
                If frm.rb1.Checked = True Then
                    cux = 333
                    .PrintText()
                End If
                If frm.rb2.Checked = True Then
                    cux = 391
                    .PrintText()
                End If
            End If
            ' Val reads the first five characters of lbNumSom as a number, so "12345…" gives 12345
            ' and turns on the stamp, while empty or non-numeric text gives 0 and skips it. The
            ' same test gates every e-filing element on both pages.
            If Val(Strings.Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 390
                cuy = 20
                b = "         Fecha Radicación: " & frm.lbNumSomN.Text
                ' The stamp text goes near the top margin at size 6, so the two lines fit between
                ' rows 20 and 28.
                .PrintReduceText(6)
                cuy = 28
                b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                .PrintReduceText(6)
            End If
        End With
        '-----------------------------------------------------------------
        '----- (SEGUNDO FORMULARIO DE EMPLEADO ) --------------
        'Antes que todo extrae el archivo pdf del formulario del archivo comprimido
        FileToOpen = "Form941-26-Pag2-ING.pdf"
        FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The page type and zero margins are set before page two is appended to the document.
        PTy = 1
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0
        'Abre el formulario vacio
        With Imprimir
            ' Page one of the second PDF is appended to the document already holding the filled
            ' first page. CurrentPageNo is then advanced so that every later Print call draws on
            ' the new page and not over page one.
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo += 1
            cuy = 48
            b = SysDatos.sNombrePat
            cux = 40
            .PrintText()
            ' The employer name and formatted number are repeated as the header of page two, on
            ' row 48.
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 450
            .PrintText()
            ' rbD1 prints four amounts in a right-aligned column at x 265 on rows 178 to 241, and
            ' marks row 145. rbD2 marks only row 259, and rbD3 only row 96.
            If frm.rbD1.Checked Then
                cux = 265
                b = frm.un32.Text
                cuy = 178
                .PrintAlignRight()
                b = frm.un33.Text
                cuy = 199
                .PrintAlignRight()
                b = frm.un34.Text
                cuy = 220
                .PrintAlignRight()
                b = frm.un75.Text
                cuy = 241
                .PrintAlignRight()
                cuy = 145
                cux = 113
                b = "x"
                .PrintText()
            End If
            If frm.rbD2.Checked = True Then
                cuy = 259
                cux = 113
                b = "x"
                .PrintText()
            End If
            If frm.rbD3.Checked Then
                cuy = 96
                cux = 113
                b = "x"
                .PrintText()
            End If
            ' ck0 marks the box at 484,300 and prints the mFecImp date, formatted, on the row
            ' below.
            If frm.ck0.Checked Then
                cuy = 300
                cux = 484
                b = "x"
                .PrintText()
                cuy = 321
                cux = 225
                c = frm.mFecImp.Text
                b = FormatFecha(c)
                .PrintText()
            End If
            ' With ck3 checked, the X goes on row 400. The name and phone come from the contact
            ' person when rbPd1 is checked, or from the owner when rbPd2 is checked. With ck3
            ' unchecked, the X goes on row 439 instead.
            If frm.ck3.Checked = True Then
                cuy = 400
                cux = 68
                b = "X"
                .PrintText()
                cuy = 398
                cux = 290
                If frm.rbPd1.Checked Then b = frm.tbPerCont.Text
                If frm.rbPd2.Checked Then b = frm.tbDuenoRep.Text
                .PrintText()
                cux = 478
                If frm.rbPd1.Checked Then
                    b = FormatTel(frm.mTelPCont.Text, 0)
                    .PrintText()
                End If
                If frm.rbPd2.Checked Then
                    b = FormatTel(frm.mDuenoTel.Text, 0)
                    .PrintText()
                End If
                ' EspReg is split into five single-character boxes on row 421, spaced about 21
                ' points apart from x 440 to 526; characters past the fifth are not printed.
                cuy = 421
                c = FilesDef.DatosPrep.EspReg
                cux = 440
                b = Mid(c, 1, 1)
                .PrintText()
                cux = 461
                b = Mid(c, 2, 1)
                .PrintText()
                cux = 483
                b = Mid(c, 3, 1)
                .PrintText()
                cux = 504
                b = Mid(c, 4, 1)
                .PrintText()
                cux = 526
                b = Mid(c, 5, 1)
                .PrintText()
            Else
                cuy = 439
                cux = 68
                b = "X"
                .PrintText()
            End If
            ' The signer block on rows 500 to 553 uses the contact person's name, position and
            ' phone when rbF1 is checked, and the owner's name, title and phone otherwise.
            If frm.rbF1.Checked Then
                cux = 418
                cuy = 500
                b = frm.tbPerCont.Text
                .PrintText()
                cuy = 524
                b = frm.tbPerPos.Text
                .PrintText()
                cuy = 553
                cux = 440
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                cux = 418
                cuy = 500
                b = frm.tbDuenoRep.Text
                .PrintText()
                cuy = 524
                b = frm.tbDuenoTit.Text
                .PrintText()
                cuy = 553
                cux = 440
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If
            ' The signature date is today's date when ImpFecHoy is 1, or else the mImpPla date.
            ' The e-filing date from lbNumSomN replaces either one whenever a submission number is
            ' present.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If
            If Val(Strings.Left(frm.lbNumSom.Text, 5)) > 0 Then
                b = frm.lbNumSomN.Text
            End If
            cuy = 553
            cux = 120
            .PrintText()
            ' The paid preparer section prints only for rbE1 or rbE2; otherwise its rows stay
            ' empty.
            If frm.rbE1.Checked Or frm.rbE2.Checked Then
                cux = 132
                cuy = 602
                b = FilesDef.DatosPrep.EspNom
                .PrintText()
                ' When EspCProp is False, the preparer's firm name, formatted number and phone go
                ' on rows 649 and 672. When it is True, the preparer's own name is repeated on the
                ' firm row, the box at 563,565 is marked, and the phone moves up to row 659.
                If DatosPrep.EspCProp = False Then
                    cuy = 649
                    b = FilesDef.DatosPrep.EspNomPatr
                    cux = 132
                    .PrintText()
                    b = SSFormatP(FilesDef.DatosPrep.EspSSPatr)
                    cux = 469
                    .PrintText()
                    b = FilesDef.DatosPrep.EspTel
                    cuy = 672
                    cux = 460
                    .PrintText()
                End If
                If FilesDef.DatosPrep.EspCProp = True Then
                    cuy = 649
                    b = FilesDef.DatosPrep.EspNom
                    cux = 132
                    .PrintText()
                    b = "X"
                    cuy = 565
                    cux = 563
                    .PrintText()
                    b = FilesDef.DatosPrep.EspTel
                    cuy = 659
                    cux = 460
                    .PrintText()
                End If
                ' The address, municipality, country and ZIP print the same way in both EspCProp
                ' cases, on rows 672 and 697.
                cux = 132
                cuy = 672
                b = FilesDef.DatosPrep.EspDir1 & " " & FilesDef.DatosPrep.EspDir2
                .PrintText()
                cuy = 697
                b = FilesDef.DatosPrep.EspMun
                .PrintText()
                cux = 352
                b = FilesDef.DatosPrep.EspPais
                .PrintText()
                cux = 455
                b = FilesDef.DatosPrep.EspZip
                b = ZipChange(b)
                .PrintText()
                ' The preparer date follows the same rule as the signature date and goes on row
                ' 624.
                If Compdata.ImpFecHoy = 1 Then
                    b = Format(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If
                If Val(Strings.Left(frm.lbNumSom.Text, 5)) > 0 Then
                    b = frm.lbNumSomN.Text
                End If
                cuy = 624
                cux = 460
                .PrintText()
                ' The PTIN prints only for rbE2, beside the preparer name on row 601.
                If frm.rbE2.Checked Then
                    b = frm.tbNumPtin.Text
                    cux = 460
                    cuy = 601
                    .PrintText()
                End If
            End If
            ' The page-two stamp writes the electronic-signature text over the signature row at
            ' 512 with PrintText2. It also puts the submission number and date, at size 6, at the
            ' foot of the page on row 719.
            If Val(Strings.Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 512
                cux = 120
                b = " FIRMADO ELECTRONICAMENTE"
                .PrintText2()
                cuy = 719
                cux = 40
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If
            ' The filled document is printed in every case except one: ck2 unchecked together with
            ' rbD2 checked. In that case the routine ends with nothing sent to the printer.
            If frm.ck2.Checked = False And frm.rbD2.Checked Then
            Else
                .PrintNow()
            End If
        End With
    End Sub

End Module
