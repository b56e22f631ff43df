Imports System.IO.Stream
Imports System.Math
Imports System.Data.SqlClient
Imports ZenvaNor.Variables
Imports ZenvaNor.FilesDef
Imports Gnostice.PDFOne

Partial Module PrintForms
    ''' <summary>
    ''' Fills two template pages from the values on frm and from SysDatos, DatosPrep and Compdata,
    ''' then prints them with PrintNow. Both pages are extracted from the same archive. If either
    ''' file fails to extract, the error dialog is shown and PrintNow is never reached, so nothing
    ''' prints, even when page one was already filled.
    ''' </summary>
    Sub Print940PR2025(ByVal frm As Contribuciones940)
        ' FileToOpen must be set before UnzipFile runs, and FileToSave is built from it. Both
        ' shared values are assigned again for page two.
        FileToOpen = "F940PR-2025-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' When answer is 255 after extraction, only the FaltaArchivoPDF error dialog is shown.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            ' Inside this block, every member that starts with a dot belongs to Imprimir. Each
            ' print step sets b, cux and cuy and then calls a print method. A step that does not
            ' assign cux or cuy keeps the last value assigned.
            With Imprimir
                ' PTy and the four margins are set before InitializePDFControl, and they are set
                ' again before page two is appended.
                PTy = 1
                MargL = 0
                MargR = 0
                MargT = 0
                MargB = 0
                .InitializePDFControl()
                ' Each of the first nine characters of b1 gets its own x position on the same row,
                ' y 70. Mid returns an empty string for positions past the end, so a
                ' seven-character value leaves the last two boxes blank.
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
                ' The progress bar moves through 10, 20, 40, 60, 75 and 100 as the sections
                ' finish.
                .ProgressBar1.Value = 10
                'nombre del patrono
                b = SysDatos.sNombrePat
                cuy = 94
                cux = 142
                ' Names longer than 27 characters go through PrintReduceText(5), two units lower
                ' at y 96. For example, a 30-character name takes this path, while a 27-character
                ' one uses PrintText at y 94.
                If Len(b) > 27 Then
                    cuy += 2
                    .PrintReduceText(5)
                Else
                    .PrintText()
                End If
                ' Both address lines are trimmed and joined with one space. When the second line
                ' is empty, the result ends with that space.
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
                ' All four check marks share x 427 and differ only in y: 95, 110, 125 and 146.
                ' Each one is printed only when its box on frm is checked.
                b = ""
                cux = 427
                If frm.ck5.Checked = True Then
                    b = "X"
                    cuy = 95
                    .PrintText()
                End If
                If frm.ck2.Checked = True Then
                    b = "X"
                    cuy = 110
                    .PrintText()
                End If
                If frm.ck3.Checked = True Then
                    b = "X"
                    cuy = 125
                    .PrintText()
                End If
                If frm.ck4.Checked = True Then
                    b = "X"
                    cuy = 146
                    .PrintText()
                End If
                ' When ck1 is checked, the two letters P and R go into separate boxes on row 272.
                If frm.ck1.Checked = True Then
                    cuy = 272
                    b = "P"
                    cux = 460
                    .PrintText()
                    b = "R"
                    cux = 496
                    .PrintText()
                End If
                .ProgressBar1.Value = 20
                ' Every amount is formatted by FormatNumber with two decimals and right-aligned at
                ' cux. Digit grouping follows the regional settings.
                b = FormatNumber(frm.un12.Value, 2)
                cuy = 352
                cux = 490
                .PrintAlignRight()
                ' un13 is printed twice: at x 348 on row 423, and at x 490 on row 442. The x of
                ' 490 set here stays in force through un09.
                b = FormatNumber(frm.un13.Value, 2)
                cuy = 423
                cux = 348
                .PrintAlignRight()
                cux = 490
                b = FormatNumber(frm.un13.Value, 2)
                cuy = 442
                .PrintAlignRight()
                b = FormatNumber(frm.un14.Value, 2)
                cuy = 465
                .PrintAlignRight()
                b = FormatNumber(frm.un15.Value, 2)
                cuy = 484
                .PrintAlignRight()
                ' un15 also appears twice, on rows 484 and 609.
                b = FormatNumber(frm.un15.Value, 2)
                cuy = 609
                .PrintAlignRight()
                b = FormatNumber(frm.un09.Value, 2)
                cuy = 629
                .PrintAlignRight()
                ' Only one of the two amounts is printed. A positive un10 goes on row 669. Zero or
                ' a negative value prints un11 at x 318 on row 693, along with the optional ck6
                ' and ck7 marks on row 694.
                If frm.un10.Value > 0 Then
                    b = FormatNumber(frm.un10.Value, 2)
                    cux = 490
                    cuy = 669
                    .PrintAlignRight()
                Else
                    b = FormatNumber(frm.un11.Value, 2)
                    cux = 318
                    cuy = 693
                    .PrintAlignRight()
                    If frm.ck6.Checked = True Then
                        b = "X"
                        cuy = 694
                        cux = 477
                        .PrintText()

                    End If
                    If frm.ck7.Checked = True Then
                        b = "X"
                        cuy = 694
                        cux = 534
                        .PrintText()

                    End If
                End If
                ' Val reads the first five characters of lbFechaSom and stops at the first
                ' character that is not numeric. Empty text, or text that starts with a letter,
                ' gives 0, so this block is skipped. Any text that starts with a non-zero number
                ' adds the watermark and the two small header lines.
                If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then
                    Imprimir.PrintWater()
                    cuy = 15
                    cux = 40
                    b = "Fecha Radicación: " & frm.lbFechaSom.Text
                    .PrintReduceText(7)
                    cuy = 25
                    cux = 40
                    b = ("Número Sumisión EFile: ") & frm.lbNumSomN.Text
                    .PrintReduceText(7)
                End If
                .ProgressBar1.Value = 40
                '---- Pagina 2
                FileToOpen = "F940PR-2025-P2.pdf"
                UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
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
                    ' DirectCast throws InvalidCastException if the printer's Document is not a
                    ' CstPDFDoc. The second file is appended to the document that page one has
                    ' already filled.
                    Dim objPdfDoc = DirectCast(.PdfPrinter.Document, CstPDFDoc)
                    objPdfDoc.AppendPagesFrom(FileToSave, 1)
                    ' CurrentPageNo moves one page forward before any page-two value is placed.
                    ' Without it, the following steps would run with page one current.
                    objPdfDoc.CurrentPageNo = objPdfDoc.CurrentPageNo + 1
                    'DATOS PAT RECURSIVO
                    b = SysDatos.sDuenoNom
                    cuy = 60
                    cux = 84
                    .PrintText()
                    ' The same sNumPatSS used in page one's digit boxes is printed here in a
                    ' single piece, after passing through SSFormatP.
                    b = SSFormatP(SysDatos.sNumPatSS)
                    cux = 420
                    .PrintText()
                    .ProgressBar1.Value = 60
                    ''---primera columna
                    cux = 365
                    ' The five values in this column print only when un21 is strictly greater than
                    ' 500. With un21 at exactly 500, the column stays blank; at 500.01, all five
                    ' values print at x 365.
                    If frm.un21.Value > 500.0F Then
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
                    ''----negocio / representante
                    If frm.ck8.Checked = True Then
                        ' When ck8 is checked, the mark goes on row 289, followed by the contact
                        ' name, the phone number, and the five characters of EspPPrac at x 433 to
                        ' 548, about 29 apart. When it is not checked, only a mark on row 330 is
                        ' printed.
                        cuy = 289
                        cux = 61
                        b = "X"
                        .PrintText()
                        cuy = 286
                        cux = 262
                        b = frm.tbPerCont.Text
                        .PrintText()
                        cux = 442
                        b = (FormatTel(frm.mTelPCont.Text, 0))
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
                    ' rbF1 selects the contact name, position and phone. Any other choice selects
                    ' the fields beginning with Dueno. Both sets go to the same positions.
                    If frm.rbF1.Checked = True Then
                        cux = 396
                        cuy = 418
                        b = frm.tbPerCont.Text
                        .PrintText()
                        cuy = 441
                        b = frm.tbPerPos.Text
                        .PrintText()

                        cuy = 465
                        cux = 436
                        b = (FormatTel(frm.mTelPCont.Text, 0))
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
                        b = (FormatTel(frm.mDuenoTel.Text, 0))
                        .PrintText()
                    End If
                    .ProgressBar1.Value = 75
                    ' When ImpFecHoy is 1, today's date is printed in MM/dd/yyyy form; otherwise
                    ' the text of lbFechaSom is used.
                    If Compdata.ImpFecHoy = 1 Then
                        b = Format(Today, "MM/dd/yyyy")
                    Else
                        b = frm.lbFechaSom.Text
                    End If

                    cuy = 471
                    cux = 126
                    .PrintText()
                    ' valor16 keeps this date because b is overwritten many times before the date
                    ' is printed again at x 460 in the e-file block.
                    valor16 = b
                    '-----END DATOS RECURSIVOS
                    If frm.rbE3.Checked = True Then
                        ' When rbE3 is checked, the whole preparer block is skipped.
                        GoTo saltab22
                    End If
                    '-----inicio Cert Prep 
                    If frm.rbE3.Checked = False Then
                        cux = 150
                        cuy = 548
                        b = DatosPrep.EspNom
                        .PrintText()
                        ' When EspCProp is False, the separate name, SSFormatP of EspSSPatr and
                        ' EspTel are printed. When it is True, EspNom is repeated on row 609, a
                        ' mark is placed at x 560 on row 512, and EspTel is printed.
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
                        If DatosPrep.EspCProp = True Then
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
                        ' Both EspCProp paths then print the preparer address on rows 633 and 657.
                        ' The zip code is passed through ZipChange, and its result is printed.
                        cux = 150
                        cuy = 633
                        b = DatosPrep.EspDir1 + " " + DatosPrep.EspDir2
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
                    ' When rbE2 is checked, EspPTIN appears on row 536 as well as on row 549. Row
                    ' 549 is printed for every choice other than rbE3.
                    If frm.rbE2.Checked = True Then
                        b = DatosPrep.EspPTIN
                        cux = 460
                        cuy = 536
                        .PrintText()
                    End If
                    b = DatosPrep.EspPTIN
                    cux = 460
                    cuy = 549
                    .PrintText()

' Both paths meet here, so the e-file marks print whether or not the preparer block ran.
saltab22:
                    If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then
                        Imprimir.PrintWater()
                        ' The preparer signature line and the saved date on row 579 are added only
                        ' when the preparer block was printed.
                        If frm.rbE3.Checked = False Then
                            cuy = 579
                            cux = 150
                            b = (" FIRMADO ELECTRONICAMENTE")
                            .PrintText2()
                            b = valor16
                            cux = 460
                            .PrintText()
                        End If
                        ' The signature text on row 426 and the combined filing line at the top
                        ' are printed for every choice, as long as lbFechaSom passes the same Val
                        ' test used on page one.
                        cuy = 426
                        cux = 120
                        b = (" FIRMADO ELECTRONICAMENTE")
                        .PrintText2()
                        cuy = 30
                        cux = 40
                        b = (" EFile: Número Sumisión y Fecha: ") & frm.lbFechaSom.Text & " " & frm.lbNumSomN.Text
                        .PrintReduceText(7)
                    End If

                    .ProgressBar1.Value = 100
                    ' PrintNow runs only after both pages are filled, so a failure on page two
                    ' also discards page one.
                    .PrintNow()
                End If

            End With
        End If
    End Sub
End Module
