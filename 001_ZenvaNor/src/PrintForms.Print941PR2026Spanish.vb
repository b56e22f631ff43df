Imports Gnostice.PDFOne


Partial Module PrintForms


    ''' <summary>
    ''' Unpacks each template page from the Imp94x26.dll archive into the AimPr folder, then draws
    ''' on it through Imprimir, whose print calls take their text from the shared b and their
    ''' position from cux and cuy. Every field is therefore placed by assigning those three values
    ''' just before the call. Page 1 takes the employer header from SysDatos and the amounts from
    ''' the form's un boxes; page 2 is appended to the same document and filled from form choices
    ''' and DatosPrep. Nothing reaches the printer until PrintNow at the end, so any early exit
    ''' discards everything drawn.
    ''' </summary>
    Public Sub Print941PR2026Esp(ByVal frm As Contribuciones941)

        FileToOpen = "Form941-26-Pag1-ESP.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' When UnzipFile leaves answer at 255, the FaltaArchivoPDF message is shown and the
        ' routine stops before drawing anything.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        With Imprimir
            .InitializePDFControl()


            ' The number is printed one character per box along y 76, each box at its own x. Mid
            ' returns an empty string past the end, so a number shorter than nine characters
            ' leaves the trailing boxes blank.
            b1 = SysDatos.sNumPatSS

            cuy = 76
            b = Mid(b1$, 1, 1)
            cux = 164
            .PrintText()
            b = Mid(b1$, 2, 1)
            cux = 189
            .PrintText()

            b = Mid(b1$, 3, 1)
            cux = 225
            .PrintText()
            b = Mid(b1$, 4, 1)
            cux = 251
            .PrintText()

            b = Mid(b1$, 5, 1)
            cux = 276
            .PrintText()

            b = Mid(b1$, 6, 1)
            cux = 302
            .PrintText()

            b = Mid(b1$, 7, 1)
            cux = 328
            .PrintText()

            b = Mid(b1$, 8, 1)
            cux = 352
            .PrintText()

            b = Mid(b1$, 9, 1)
            cux = 378
            .PrintText()

            b = SysDatos.sNombrePat
            cuy = 100
            cux = 184
            .PrintText()

            ' Both address lines are trimmed and joined with one space so they fit on a single
            ' row.
            b = Trim(SysDatos.sDir1P) + " " + Trim(SysDatos.sDir2P)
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

            ' Only one quarter button is expected to be checked, and it picks the row for the X at
            ' x 412. If none is checked, cuy keeps 177 from the city row.
            If frm.rbT1.Checked Then cuy = 95
            If frm.rbT2.Checked Then cuy = 112
            If frm.rbT3.Checked Then cuy = 127
            If frm.rbT4.Checked Then cuy = 141
            b = "X"
            cux = 412
            .PrintText()


            ' cu0 is the right edge for single-column amount lines. cu10 to cu13 are rows shared
            ' by two columns: un18 goes at (216, 402) and un24 at (358, 402).
            cu0 = 482
            cu10 = 402 : cu11 = 422 : cu12 = 443 : cu13 = 472

            ' DTemp goes through PrintText, so it is left-anchored at x 507, unlike the
            ' right-aligned amounts below.
            b = DTemp

            cuy = 311 : cux = 507

            .PrintText()

            ' PrintAlignRight is used for the amounts, so with cux fixed at cu0 the values of
            ' different lengths line up on their right edge.
            cux = cu0
            b = frm.un77.Text
            cuy = 329
            .PrintAlignRight()
            b = frm.un78.Text
            cuy = 347
            .PrintAlignRight()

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
            cuy = 496
            .PrintAlignRight()
            b = frm.un74.Text
            cuy = 520

            .PrintAlignRight()

            b = frm.un27.Text
            cuy = 538

            .PrintAlignRight()
            b = frm.un28.Text
            cuy = 556

            .PrintAlignRight()
            b = frm.un29.Text
            cuy = 574

            .PrintAlignRight()
            b = frm.un30.Text
            cuy = 598

            .PrintAlignRight()
            b = frm.un31.Text
            cuy = 616

            .PrintAlignRight()
            b = frm.un49.Text
            cuy = 639

            .PrintAlignRight()
            b = frm.un79.Text
            cuy = 664

            .PrintAlignRight()

            b = frm.un72.Text
            cuy = 697

            .PrintAlignRight()
            b = frm.un35.Text
            cuy = 715

            .PrintAlignRight()


            ' Val reads the leading digits of the first five characters, and an empty or
            ' non-numeric label gives 0. For example, "12345…" gives 12345 and turns on the
            ' watermark plus the filing date and submission lines at y 20 and 28.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 390
                cuy = 20
                b = "         Fecha Radicación: " & frm.lbNumSomN.Text
                .PrintReduceText(6)
                cuy = 28
                b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                .PrintReduceText(6)

            End If


            ' The same missing-file check applies to page 2. Exiting here also discards page 1,
            ' because PrintNow is never reached.
            FileToOpen = "Form941-26-Pag2-ESP.pdf"
            UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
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

            ' Page 1 of the page-2 template is appended to the open document. CurrentPageNo is
            ' then advanced so the drawing calls after this point land on the new page, not on
            ' page 1.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1

            cuy = 47
            b = SysDatos.sNombrePat
            cux = 40
            .PrintText()

            ' Page 2 repeats the employer name and number as a header, with the number passed
            ' through SSFormatP instead of split into boxes.
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 450
            .PrintText()

            b = frm.un36.Text
            cux = 266
            cuy = 84
            .PrintAlignRight()

            b = "x"
            cuy = 82
            cux = 427
            If frm.rbA1.Checked Then .PrintText()
            b = "x"
            cux = 520
            If frm.rbA2.Checked Then .PrintText()

            ' The routing number, bank and account-type X are drawn only when ck7 is checked. rb1
            ' and rb2 choose the x for the X on row 101.
            If frm.ck7.Checked Then

                b = frm.tbRuta.Text
                cux = 157
                cuy = 101
                .PrintText()
                b = frm.tbBanco.Text
                cux = 142
                cuy = 117
                .PrintText()

                cuy = 101
                b = "x"
                If frm.rb1.Checked Then
                    cux = 355
                    .PrintText()
                End If
                If frm.rb2.Checked Then
                    cux = 412
                    .PrintText()
                End If

            End If

            ' The rbD1, rbD3 and rbD2 options each have their own X row (214, 163, 306). Only rbD1
            ' also prints the four right-aligned amounts at x 325.
            If frm.rbD1.Checked Then
                cux = 325
                b = frm.un32.Text
                cuy = 236
                .PrintAlignRight()
                b = frm.un33.Text
                cuy = 255
                .PrintAlignRight()
                b = frm.un34.Text
                cuy = 273
                .PrintAlignRight()
                b = frm.un75.Text
                cuy = 290
                .PrintAlignRight()

                cuy = 214
                cux = 126
                b = "x"
                .PrintText()

            End If

            If frm.rbD3.Checked Then
                cuy = 163
                cux = 126
                b = "x"
                .PrintText()
            End If

            If frm.rbD2.Checked Then
                cuy = 306
                cux = 126
                b = "x"
                .PrintText()
            End If


            If frm.ck0.Checked Then

                cuy = 348
                cux = 477
                b = "x"
                .PrintText()
                cuy = 368
                cux = 252
                ' c is reused as scratch. FormatFecha converts the masked date text before it is
                ' printed beside the X.
                c = frm.mFecImp.Text
                b = FormatFecha(c)
                .PrintText()

            End If


            ' When ck3 is checked, the name and phone on row 452 come from the contact person
            ' (rbPd1) or the owner representative (rbPd2). Otherwise only the X at row 492 is
            ' drawn.
            If frm.ck3.Checked Then
                cuy = 438
                cux = 68
                b = "X"
                .PrintText()

                cuy = 452
                cux = 192

                If frm.rbPd1.Checked Then b = frm.tbPerCont.Text
                If frm.rbPd2.Checked Then b = frm.tbDuenoRep.Text
                .PrintText()

                cux = 444
                If frm.rbPd1.Checked Then
                    b = FormatTel(frm.mTelPCont.Text, 0)
                    .PrintText()
                End If


                If frm.rbPd2.Checked Then
                    b = FormatTel(frm.mDuenoTel.Text, 0)
                    .PrintText()
                End If


                ' Only the first five characters of EspReg are printed, one per box about 21
                ' points apart from x 472 to 558.
                c = DatosPrep.EspReg

                cuy = 476
                cux = 472
                b = Mid(c, 1, 1)
                .PrintText()
                cux = 493
                b = Mid(c, 2, 1)
                .PrintText()
                cux = 515
                b = Mid(c, 3, 1)
                .PrintText()
                cux = 537
                b = Mid(c, 4, 1)
                .PrintText()
                cux = 558
                b = Mid(c, 5, 1)
                .PrintText()


            Else
                cuy = 492
                cux = 68
                b = "X"
                .PrintText()

            End If

            ' rbF1 selects the contact person's name, title and phone for the signer block. Any
            ' other choice falls back to the owner representative's name, title and phone at the
            ' same positions.
            If frm.rbF1.Checked Then
                cux = 428
                cuy = 554
                b = frm.tbPerCont.Text
                .PrintText()

                cuy = 577
                b = frm.tbPerPos.Text
                .PrintText()

                cuy = 601
                cux = 460
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                cux = 428
                cuy = 554
                b = frm.tbDuenoRep.Text
                .PrintText()

                cuy = 577
                b = frm.tbDuenoTit.Text
                .PrintText()

                cuy = 601
                cux = 460
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If

            ' The date is today's if ImpFecHoy is 1, else the formatted mImpPla. An e-filed return
            ' overrides both with lbNumSomN before the date is drawn at (107, 601).
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If

            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                b = frm.lbNumSomN.Text
            End If

            cuy = 601
            cux = 107
            .PrintText()


            ' The preparer block prints only for rbE1 or rbE2. The PTIN at (481, 634) appears only
            ' for rbE2.
            If frm.rbE1.Checked Or frm.rbE2.Checked Then
                cux = 126
                cuy = 634
                b = DatosPrep.EspNom
                .PrintText()
                cuy = 684
                b = DatosPrep.EspNomPatr
                cux = 126
                .PrintText()
                cuy = 712
                b = DatosPrep.EspDir1 + " " + DatosPrep.EspDir2
                .PrintText()

                cuy = 735
                b = DatosPrep.EspMun
                .PrintText()
                cux = 346
                b = DatosPrep.EspPais

                .PrintText()
                cux = 481
                b = DatosPrep.EspZip
                ' Unlike the employer ZIP on page 1, the ZipChange result is assigned back to b
                ' here before printing.
                b = ZipChange(b)
                .PrintText()

                If DatosPrep.EspCProp Then
                    b = "X"
                    cuy = 618
                    cux = 566
                    .PrintText()
                End If

                cux = 481
                If frm.rbE2.Checked Then
                    b = frm.tbNumPtin.Text
                    cuy = 634
                    .PrintText()
                End If


                ' The preparer date follows the same today, typed or e-file priority as the signer
                ' date, placed at row 658.
                If Compdata.ImpFecHoy = 1 Then
                    b = Format(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If

                If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                    b = frm.lbNumSomN.Text
                End If

                cuy = 658

                .PrintText()
                b = SSFormatP(DatosPrep.EspSSPatr)
                cuy = 685
                .PrintText()
                b = DatosPrep.EspTel
                cuy = 712
                .PrintText()


                cux = 124

                ' For an e-filed return, the electronic-signature text goes in the preparer's
                ' signature area at (124, 658).
                If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                    cuy = 658
                    b = " FIRMADO ELECTRONICAMENTE"
                    .PrintText2()
                End If

            End If

            ' An e-filed return also gets the watermark on page 2, the signature text in the
            ' signer area at row 568, and a footer at row 760 that joins the submission number and
            ' date.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 568
                cux = 124
                b = " FIRMADO ELECTRONICAMENTE"
                .PrintText2()

                cuy = 760
                cux = 90
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)

            End If

            ' With ck2 unchecked and rbD2 checked, the routine returns before PrintNow, so neither
            ' page is printed.
            If frm.ck2.Checked = False And frm.rbD2.Checked Then Exit Sub

            .PrintNow()


        End With

    End Sub


End Module
