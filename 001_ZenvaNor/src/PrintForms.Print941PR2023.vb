Imports System.Drawing.Printing
Imports ConvertUtility
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter


Partial Module PrintForms

    ''' <summary>
    ''' Builds a three-page print job from PDF templates packed in one archive and fills it from the
    ''' employer record, the form's controls and the preparer record. Each template is extracted
    ''' first, and a failed extraction shows an error dialog and ends the routine, so nothing
    ''' prints. Page 1 opens the PDF control on the first template. Pages 2 and 3 are then appended
    ''' to that same document and made current before anything is drawn on them. Every field is
    ''' placed by setting the text and the cux and cuy positions and then calling a print method on
    ''' Imprimir, so a position that is not reset carries over from the previous field. When an
    ''' e-file submission number exists, each page gets a watermark and submission stamps, and the
    ''' job prints at the end unless one combination of options holds.
    ''' </summary>
    Sub Print941PR2023(frm As Contribuciones941)

        'Pagina 1
        FileToOpen = "Form941PR-23-Pag1.pdf"
        ' The template is extracted from the packed archive and answer is checked right after. A
        ' value of 255 aborts with the missing-PDF message before any drawing starts.
        Call UnzipFile(AppDir & "AimPFiles\Imp94x23.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        With Imprimir
            ' Page 1 must be loaded here before anything is drawn, because the later pages are
            ' appended to this same document.
            .InitializePDFControl()
            'Formatear SS
            b1 = SysDatos.sNumPatSS
            ' Each of the nine characters of the employer number goes into its own box at a fixed
            ' x. For a value like 123456789, 1 lands at x 164 and 9 at x 378, and the gap widens
            ' from 25 to 36 between the second and third box. A shorter value leaves the trailing
            ' boxes blank, because Mid$ past the end returns an empty string.
            cuy = 76
            b = Mid$(b1, 1, 1)
            cux = 164
            .PrintText()
            b = Mid$(b1, 2, 1)
            cux = 189
            .PrintText()
            b = Mid$(b1, 3, 1)
            cux = 225
            .PrintText()
            b = Mid$(b1, 4, 1)
            cux = 251
            .PrintText()
            b = Mid$(b1, 5, 1)
            cux = 276
            .PrintText()
            b = Mid$(b1, 6, 1)
            cux = 302
            .PrintText()
            b = Mid$(b1, 7, 1)
            cux = 328
            .PrintText()
            b = Mid$(b1, 8, 1)
            cux = 352
            .PrintText()
            b = Mid$(b1, 9, 1)
            cux = 378
            .PrintText()

            'Nombre del Patrono
            b = SysDatos.sNombrePat
            cuy = 100
            cux = 184
            .PrintText()


            'Dir Postal Patrono
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            ' Both address lines are trimmed and joined with one space. City, sPaisP and zip then
            ' share row 177.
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

            'Select Trimestre
            If frm.rbT1.Checked Then cuy = 100
            ' The quarter buttons only pick the row, and x stays 413. If no quarter is checked,
            ' cuy keeps the 177 from the address line above.
            If frm.rbT2.Checked Then cuy = 118
            If frm.rbT3.Checked Then cuy = 136
            If frm.rbT4.Checked Then cuy = 154
            b = "X"
            cux = 413
            .PrintText()

            'Ultimo dia del trimestre
            b = DTemp
            ' DTemp is printed as it stands, with no date formatting applied here.
            cuy = 274
            cux = 490
            .PrintText()

            'Lineas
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

            ' In the second column, four amounts are right-aligned at x 358, sharing rows 371,
            ' 443, 467 and 491 with the first column.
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

            ' All remaining page 1 amounts share the right edge at x 488.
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

            'Decargas al Receso
            b = frm.un30.Text
            cuy = 626
            .PrintAlignRight()

            b = frm.un31.Text
            cuy = 644
            .PrintAlignRight()

            'Impuestos Federales y Puerto Rico
            cux = 488
            b = frm.un49.Text
            cuy = 668
            .PrintAlignRight()
            b = frm.un50.Text
            cuy = 691
            .PrintAlignRight()

            ' Val reads the leading digits of the first five characters of the submission number.
            ' For example, 12345 gives 12345, which triggers the watermark and the two stamps 10
            ' points apart, while text starting with no digits gives 0 and skips them.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0.0# Then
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

            ' Pagina 2
            FileToOpen = "Form941PR-23-Pag2.pdf"
            Call UnzipFile(AppDir & "AimPFiles\Imp94x23.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' The second template's first page is added to the open document, and CurrentPageNo is
            ' advanced by one. Later print calls then draw on the new page instead of page 1.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1

            cuy = 47
            b = SysDatos.sNombrePat
            cux = 40
            .PrintText()

            'SS Payroll
            b = SSFormatP(SysDatos.sNumPatSS)
            ' The page header repeats the employer name at x 40 and the formatted employer number
            ' at x 450 on the same row 47.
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

            'Destino pago Patrono
            If Val(frm.un35.Text) > 0 Then
                b = frm.un35.Text
                cuy = 464
                cux = 488
            End If
            If Val(frm.un36.Text) > 0 Then
                b = frm.un36.Text
                cuy = 491
                cux = 354  'Total Final para Pagar
            End If
            .PrintAlignRight()

            ' The single mark for un36 goes at row 492 when rbA1 is checked, otherwise at row 507.
            If Val(frm.un36.Text) > 0 Then
                cux = 498
                If frm.rbA1.Checked Then
                    b = "X"
                    cuy = 492
                    .PrintText()
                Else
                    b = "X"
                    cuy = 507
                    .PrintText()
                End If
            End If

            If Val(Left(frm.lbNumSom.Text, 5)) > 0.0# Then
                Imprimir.PrintWater()
                cuy = 756
                cux = 80
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If

            'No responsabilidad de penalidad
            cux = 125
            ' The three marks are exclusive: rbD2 checked gives only the row 707 box. Otherwise,
            ' un31 below 2500 marks row 558, while 2500 or more marks row 612 and prints the three
            ' amounts and their sum. Example: un31 3000, un32 1000, un33 500 and un34 250 mark row
            ' 612 and print 1000, 500, 250 and their total 1750, each with two decimals, at rows
            ' 638 to 691.
            If frm.un31.Value < 2500 And Not frm.rbD2.Checked Then
                b = "X"
                cuy = 558
                .PrintText()
            End If

            If frm.un31.Value >= 2500 And Not frm.rbD2.Checked Then
                b = "X"
                cuy = 612
                .PrintText()
                cux = 323
                ' valCal9 is reset before summing, and each value is added before it is turned
                ' into formatted text.
                valCal9 = 0
                b = frm.un32.Value
                valCal9 = valCal9 + b
                b = FormatNumber(b, 2)
                cuy = 638
                .PrintAlignRight()

                b = frm.un33.Value
                valCal9 = valCal9 + b
                b = FormatNumber(b, 2)
                cuy = 655
                .PrintAlignRight()
                b = frm.un34.Value
                valCal9 = valCal9 + b
                b = FormatNumber(b, 2)
                cuy = 673
                .PrintAlignRight()
                b = valCal9
                cuy = 691
                b = FormatNumber(b, 2)
                .PrintAlignRight()
            End If
            If frm.rbD2.Checked Then
                cuy = 707
                b = "X"
                .PrintText()
            End If

            ' Pagina 3
            FileToOpen = "Form941PR-23-Pag3.pdf"
            Call UnzipFile(AppDir & "AimPFiles\Imp94x23.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' This repeats the append-and-advance step from page 2, so page 3 follows page 2 in
            ' the document.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
            cuy = 47
            b = SysDatos.sNombrePat
            cux = 40
            .PrintText()

            'SS Payroll
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 450
            .PrintText()
            ' A non-empty mFecImp marks the deferral box at x 477 and prints that date, formatted,
            ' at row 98.
            If frm.mFecImp.Text <> "" Then
                'Diferimiento COVID 19
                'Se acoge al diferimiento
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

            ' With ck3 checked, the designee box is marked, and the name and phone come from the
            ' contact when rbPd1 is checked or from the owner when rbPd2 is. With ck3 unchecked,
            ' only the box at row 474 is marked.
            If frm.ck3.Checked Then

                'Autorizo
                cuy = 421
                cux = 68
                b = "X"
                .PrintText()

                cuy = 434
                cux = 185
                If frm.rbPd1.Checked Then
                    b = frm.tbPerCont.Text
                End If
                If frm.rbPd2.Checked Then
                    b = frm.tbDuenoRep.Text
                End If
                .PrintText()

                cux = 450
                If frm.rbPd1.Checked Then
                    b = FormatTel(frm.mTelPCont.Text, 0)
                    .PrintText()
                End If
                If frm.rbPd2.Checked Then
                    b = FormatTel(frm.mDuenoTel.Text, 0)
                    .PrintText()
                End If
                'Espacio Reservado
                cuy = 458
                ' The first five characters of DatosPrep.EspReg go one per box, 20 to 22 points
                ' apart, from x 476 to x 562.
                c = DatosPrep.EspReg
                cux = 476
                b = Mid$(c, 1, 1)
                .PrintText()
                cux = 498
                b = Mid$(c, 2, 1)
                .PrintText()
                cux = 518
                b = Mid$(c, 3, 1)
                .PrintText()
                cux = 540
                b = Mid$(c, 4, 1)
                .PrintText()
                cux = 562
                b = Mid$(c, 5, 1)
                .PrintText()
            Else
                'Autorizo a otra persona 
                cuy = 474
                cux = 68
                b = "X"
                .PrintText()
            End If
            'Firma del Representante del Negocio, el Dueño, la compañia o la corporacion
            If frm.rbF1.Checked Then
                'Fila #1
                'Nombre
                cux = 418
                ' rbF1 picks the contact person's name, title and phone. Otherwise the owner's
                ' values fill the same three positions, with the phone at x 444 in both cases.
                cuy = 536
                b = frm.tbPerCont.Text
                .PrintText()
                'Titulo
                cuy = 560
                b = frm.tbPerPos.Text
                .PrintText()
                'Telefono
                cuy = 583
                cux = 444
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                'Fila #2
                'Nombre
                cux = 418
                cuy = 536
                b = frm.tbDuenoRep.Text
                .PrintText()
                'Titulo
                cuy = 560
                b = frm.tbDuenoTit.Text
                .PrintText()
                'Telefono
                cuy = 583
                cux = 444
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If

            'Fecha Impresion
            If Compdata.ImpFecHoy = 1 Then
                ' Today's date is used when ImpFecHoy is 1, otherwise the date typed in mImpPla. A
                ' filed return overrides both with lbNumSomN.
                b = Format$(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If
            If Val(Left(frm.lbNumSom.Text, 5)) > 0.0# Then
                b = frm.lbNumSomN.Text
            End If

            cuy = 584
            cux = 112

            .PrintText()

            'Información Preparador del Récord
            If frm.rbE1.Checked Or frm.rbE2.Checked Then
                ' Preparer data prints only when rbE1 or rbE2 is checked.
                cux = 126
                cuy = 629
                b = DatosPrep.EspNom
                .PrintText()

                ' EspCProp chooses between two layouts of row 676. False prints the employer name
                ' and formatted number, while true prints the preparer's own name again and marks
                ' the box at x 563, row 607. The phone goes to x 460, row 700 either way.
                If Not DatosPrep.EspCProp Then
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

                If DatosPrep.EspCProp Then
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

                ' The address shares row 700 with the phone but starts at x 126, to its left.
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

                'Fecha Impresion Preparador
                If Compdata.ImpFecHoy = 1 Then
                    ' The same date rule as the signer's date applies here, placed at x 460, row
                    ' 652.
                    b = Format$(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If
                If Val(Left(frm.lbNumSom.Text, 5)) > 0.0# Then
                    b = frm.lbNumSomN.Text
                End If
                cuy = 652
                cux = 460
                .PrintText()
                If frm.rbE2.Checked Then
                    ' Only rbE2 adds tbNumPtin, at row 628 next to the preparer's name.
                    b = frm.tbNumPtin.Text
                    cux = 460
                    cuy = 628
                    .PrintText()

                End If

            End If

            If Val(Left(frm.lbNumSom.Text, 5)) > 0.0# Then
                Imprimir.PrintWater()
                cuy = 544
                cux = 120
                ' Filed returns get a signature stamp at row 544 and a submission footer at row
                ' 744.
                b = " FIRMADO ELECTRONICAMENTE"
                .PrintText2()
                cuy = 744
                cux = 80
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If

            ' Printing is skipped only when ck2 is unchecked and rbD2 is checked; every other
            ' combination calls PrintNow.
            If frm.ck2.Checked = False And frm.rbD2.Checked Then
            Else
                .PrintNow()
            End If
        End With
    End Sub


End Module
