Imports ZenvaNor.FilesDef
Imports ZenvaNor.Variables
Imports ZenvaNor.AimFunctions

Partial Module PrintForms

    ''' <summary>
    ''' Fills a two-page Spanish 940-PR return from the employer record in SysDatos, the preparer
    ''' record in DatosPrep and the amounts and choices on the Contribuciones940 form, then prints
    ''' it. Each page template is taken out of the ImpForm24.dll archive, and the code checks answer
    ''' after each extraction. Every value is placed by setting the shared globals b (text), cux and
    ''' cuy (position) and then calling a print routine on Imprimir, so each coordinate must be set
    ''' before its call. Page 1 is drawn after InitializePDFControl; page 2 is appended from the
    ''' second template and made the current page. The progress bar steps from 10 to 100 along the
    ''' way.
    ''' </summary>
    Public Sub Print940PR2024(frm As Contribuciones940)

        FileToOpen = "F940PR-2024-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' A value of 255 right after UnzipFile shows the missing-PDF message and prints nothing.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            With Imprimir

                ' These globals are set before InitializePDFControl is called, and page 2 sets the
                ' same values again before its pages are appended.
                PTy = 1
                MargL = 0
                MargR = 0
                MargT = 0
                MargB = 0
                .InitializePDFControl()
                ' The patronal number is printed one character per box on the row at y 70. The gap
                ' from x 186 to 224 is wider than the others, which are about 25 apart. Mid
                ' returns an empty string past the end of the text, so a shorter number leaves the
                ' last boxes blank.
                b1 = SysDatos.sNumPatSS


                cuy = 70

                b = Mid(b1, 1, 1)
                cux = 160
                .PrintText()

                b = Mid(b1, 2, 1)
                cux = 186
                .PrintText()

                b = Mid(b1, 3, 1)
                cux = 224
                .PrintText()

                b = Mid(b1, 4, 1)
                cux = 250
                .PrintText()

                b = Mid(b1, 5, 1)
                cux = 275
                .PrintText()

                b = Mid(b1, 6, 1)
                cux = 300
                .PrintText()

                b = Mid(b1, 7, 1)
                cux = 326
                .PrintText()

                b = Mid(b1, 8, 1)
                cux = 350
                .PrintText()

                b = Mid(b1, 9, 1)
                cux = 376
                .PrintText()
                .ProgressBar1.Value = 10

                b = SysDatos.sNombrePat
                cuy = 94
                cux = 142
                ' A name of 28 or more characters, for example 30, goes through PrintReduceText(5)
                ' and drops 2 points so it fits the field. Shorter names print normally.
                If Len(b) > 27 Then
                    cuy = cuy + 2
                    .PrintReduceText(5)
                Else
                    .PrintText()
                End If


                ' Both address lines share one field with a single space between them.
                b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                cuy = 142
                cux = 84
                .PrintText()

                cuy = 178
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

                b = ""

                ' All four check marks share x 428 and are 18 points apart, from y 99 to 153. Each
                ' box that is ticked prints its own X.
                cux = 428
                If frm.ck5.Checked = True Then
                    b = "X"
                    cuy = 99
                    .PrintText()

                End If
                If frm.ck2.Checked = True Then
                    b = "X"
                    cuy = 117
                    .PrintText()

                End If
                If frm.ck3.Checked = True Then
                    b = "X"
                    cuy = 135
                    .PrintText()

                End If
                If frm.ck4.Checked = True Then
                    b = "X"
                    cuy = 153
                    .PrintText()

                End If


                ' When ck1 is ticked, P and R go into two separate boxes on the row at y 274.
                If frm.ck1.Checked = True Then
                    cuy = 274
                    b = "P"
                    cux = 460
                    .PrintText()

                    b = "R"
                    cux = 496
                    .PrintText()

                End If

                .ProgressBar1.Value = 20
                ' FormatNumber gives two decimals with grouping, so 1234.5 prints as 1,234.50.
                ' PrintAlignRight lines the text up against cux.
                b = FormatNumber(frm.un12.Value, 2)
                cuy = 358
                cux = 490
                .PrintAlignRight()

                b = FormatNumber(frm.un13.Value, 2)
                cuy = 430
                cux = 348
                .PrintAlignRight()

                ' From here on, cux stays at 490 for the right-hand amount column. un13 also
                ' prints at x 348 above, and un15 prints on two rows.
                cux = 490
                b = FormatNumber(frm.un13.Value, 2)
                cuy = 448
                .PrintAlignRight()

                b = FormatNumber(frm.un14.Value, 2)
                cuy = 472
                .PrintAlignRight()

                b = FormatNumber(frm.un15.Value, 2)
                cuy = 494
                .PrintAlignRight()

                b = FormatNumber(frm.un15.Value, 2)
                cuy = 624
                .PrintAlignRight()

                b = FormatNumber(frm.un09.Value, 2)
                cuy = 649
                .PrintAlignRight()

                ' Only one branch prints. A positive un10 goes on the row at y 687. Otherwise un11
                ' goes at y 711, even when it is 0, along with the ck6 and ck7 option marks at y
                ' 730.
                If frm.un10.Value > 0 Then


                    b = FormatNumber(frm.un10.Value, 2)
                    cuy = 687
                    .PrintAlignRight()

                Else
                    b = FormatNumber(frm.un11.Value, 2)
                    cuy = 711
                    .PrintAlignRight()

                    If frm.ck6.Checked = True Then
                        b = "X"
                        cuy = 730
                        cux = 400
                        .PrintText()

                    End If
                    If frm.ck7.Checked = True Then
                        b = "X"
                        cuy = 730
                        cux = 493
                        .PrintText()

                    End If
                End If

                ' Val reads the leading digits of the first five characters of the submission
                ' label and stops at the first non-digit. A label that starts with a nonzero
                ' number therefore counts as filed, while a blank or text label gives 0 and skips
                ' the e-file stamps.
                If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then

                    Imprimir.PrintWater()
                    cuy = 200
                    cux = 402
                    b = "Fecha Radicación: " & frm.lbFechaSom.Text
                    .PrintReduceText(7)

                    cuy = 210
                    cux = 402
                    b = "Número Sumisión EFile: " & frm.lbNumSomN.Text
                    .PrintReduceText(7)

                End If

                .ProgressBar1.Value = 40

                ' The second template comes from the same archive. If it is missing, only the
                ' error shows, and page 1 is never printed because PrintNow sits inside this Else.
                FileToOpen = "F940PR-2024-P2.pdf"
                UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
                FileToSave = AppDir & "AimPr\" & FileToOpen

                If answer = 255 Then
                    MsgId = "FaltaArchivoPDF"
                    ErrMsgDialog.ShowDialog()
                Else
                    PTy = 1
                    MargL = 0
                    MargR = 0
                    MargT = 0
                    MargB = 0
                    ' This appends page 1 of the second PDF and moves CurrentPageNo forward, so
                    ' every print after it lands on the new page and not on page 1.
                    .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
                    b = SysDatos.sDuenoNom
                    cuy = 60
                    cux = 84
                    .PrintText()

                    b = SSFormatP(SysDatos.sNumPatSS)
                    cux = 420
                    .PrintText()

                    .ProgressBar1.Value = 60

                    ' All five amounts share x 365. They print only when un21 is above 500, so
                    ' with un21 exactly 500 none of them print.
                    cux = 365
                    If frm.un21.Value > 500 Then
                        b = FormatNumber(frm.un17.Value, 2)
                        cuy = 124
                        .PrintAlignRight()

                        b = FormatNumber(frm.un18.Value, 2)
                        cuy = 148
                        .PrintAlignRight()

                        b = FormatNumber(frm.un19.Value, 2)
                        cuy = 172
                        .PrintAlignRight()

                        b = FormatNumber(frm.un20.Value, 2)
                        cuy = 197
                        .PrintAlignRight()

                        b = FormatNumber(frm.un21.Value, 2)
                        cuy = 220
                        .PrintAlignRight()

                    End If

                    ' When ck8 is ticked, the code marks the box at y 289, prints the contact name
                    ' and phone, and spreads the five characters of EspPPrac over boxes about 29
                    ' points apart. When it is not ticked, only the other box at y 330 gets an X.
                    If frm.ck8.Checked = True Then
                        cuy = 289
                        cux = 61
                        b = "X"
                        .PrintText()

                        cuy = 286
                        cux = 262
                        b = frm.tbPerCont.Text
                        .PrintText()

                        cux = 442
                        b = FormatTel(frm.mTelPCont.Text, 0)
                        .PrintText()

                        cuy = 310
                        cux = 433
                        b = Mid(DatosPrep.EspPPrac, 1, 1)
                        .PrintText()

                        cux = 462
                        b = Mid(DatosPrep.EspPPrac, 2, 1)
                        .PrintText()


                        cux = 490
                        b = Mid(DatosPrep.EspPPrac, 3, 1)
                        .PrintText()

                        cux = 519
                        b = Mid(DatosPrep.EspPPrac, 4, 1)
                        .PrintText()


                        cux = 548
                        b = Mid(DatosPrep.EspPPrac, 5, 1)
                        .PrintText()


                    Else
                        cuy = 330
                        cux = 61
                        b = "X"
                        .PrintText()

                    End If

                    ' rbF1 selects whose name, title and phone fill the signer block: the contact
                    ' person from the form fields or the owner's representative.
                    If frm.rbF1.Checked Then


                        cux = 396
                        cuy = 418
                        b = frm.tbPerCont.Text
                        .PrintText()

                        cuy = 441
                        b = frm.tbPerPos.Text
                        .PrintText()

                        cuy = 465
                        cux = 436
                        b = FormatTel(frm.mTelPCont.Text, 0)
                        .PrintText()

                    Else

                        cux = 396
                        cuy = 418
                        b = frm.tbDuenoRep.Text
                        .PrintText()

                        cuy = 441
                        b = frm.tbDuenoTit.Text
                        .PrintText()

                        cuy = 465
                        cux = 436
                        b = FormatTel(frm.mDuenoTel.Text, 0)
                        .PrintText()

                    End If

                    .ProgressBar1.Value = 75


                    ' ImpFecHoy = 1 prints today's date as MM/dd/yyyy. Any other value uses the
                    ' submission label text.
                    If Compdata.ImpFecHoy = 1 Then
                        b = Format(Today, "MM/dd/yyyy")
                    Else
                        b = frm.lbFechaSom.Text
                    End If
                    cuy = 471
                    cux = 126
                    .PrintText()

                    ' The date is kept in valor16 because b is overwritten below, and the e-file
                    ' stamp prints the date again next to the signature.
                    valor16 = b

                    'Firma Electronica


                    If frm.rbE3.Checked Then
                    Else
                        If frm.rbE3.Checked = False Then
                            cux = 150
                            cuy = 548
                            b = DatosPrep.EspNom
                            .PrintText()

                            ' When EspCProp is False, the firm name, its SSFormatP number and the
                            ' phone are printed. When it is True, the preparer's own name goes on
                            ' the firm line and an X is printed at y 512. Both cases put EspTel at
                            ' (460, 633).
                            If DatosPrep.EspCProp = False Then
                                cuy = 609
                                b = DatosPrep.EspNomPatr
                                cux = 150
                                .PrintText()

                                b = SSFormatP(DatosPrep.EspSSPatr)
                                cux = 460
                                .PrintText()

                                b = DatosPrep.EspTel
                                cuy = 633
                                cux = 460
                                .PrintText()

                            End If
                            If DatosPrep.EspCProp Then
                                b = DatosPrep.EspNom
                                cux = 150
                                cuy = 609
                                .PrintText()

                                b = "X"
                                cuy = 512
                                cux = 560
                                .PrintText()

                                b = DatosPrep.EspTel
                                cuy = 633
                                cux = 460
                                .PrintText()

                            End If
                            ' The preparer address shares row 633 with the phone at x 460. Town,
                            ' country and ZIP follow on row 657.
                            cux = 150
                            cuy = 633
                            b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                            .PrintText()

                            cuy = 657
                            b = DatosPrep.EspMun
                            .PrintText()

                            cux = 315
                            b = DatosPrep.EspPais
                            .PrintText()

                            cux = 460
                            b = DatosPrep.EspZip
                            b = ZipChange(b)
                            .PrintText()
                        End If


                        ' With rbE2, the PTIN also prints at y 536. The print at y 549 below runs
                        ' in every non-rbE3 case.
                        If frm.rbE2.Checked Then
                            b = DatosPrep.EspPTIN
                            cux = 460
                            cuy = 536
                            .PrintText()
                        End If

                        b = DatosPrep.EspPTIN
                        cux = 460
                        cuy = 549
                        .PrintText()

                    End If

                    If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then

                        ' This is the page 2 stamp block. The preparer signature mark and valor16
                        ' are skipped for rbE3, but the signer mark and the e-file line at the
                        ' bottom always print when the date check passes.
                        Imprimir.PrintWater()
                        If Not frm.rbE3.Checked Then
                            cuy = 579
                            cux = 150
                            b = " FIRMADO ELECTRONICAMENTE"
                            .PrintText2()
                            b = valor16
                            cux = 460
                            .PrintText()

                        End If

                        cuy = 426
                        cux = 120
                        b = " FIRMADO ELECTRONICAMENTE"
                        .PrintText2()


                        cuy = 710
                        cux = 40
                        b = " EFile: Número Sumisión y Fecha: " & frm.lbFechaSom.Text & " " & frm.lbNumSomN.Text
                        .PrintReduceText(7)


                    End If


                    .ProgressBar1.Value = 100

                    ' This is reached only when both templates were extracted, so the whole
                    ' two-page document prints at once.
                    .PrintNow()

                End If

            End With
        End If

    End Sub


End Module
