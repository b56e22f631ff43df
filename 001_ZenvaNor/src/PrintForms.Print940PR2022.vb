Imports Gnostice.PDFOne

Partial Module PrintForms

    ''' <summary>
    ''' Draws the form onto two PDF template pages in order, taking values from the given form's
    ''' controls and the shared SysDatos, DatosPrep and Compdata records. It works by setting the
    ''' shared b, cux and cuy before each Imprimir print call. Page one must be finished before page
    ''' two is appended, because every later coordinate applies to whichever page is current.
    ''' </summary>
    Public Sub Print940PR2022(frm As Contribuciones940)
        FileToOpen = "F940PR-2022-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm22.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' An answer of 255 after UnzipFile shows the FaltaArchivoPDF dialog and leaves before the
        ' print control is initialized, so nothing is drawn or printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' PTy and the four margins are set before InitializePDFControl, so the control starts with
        ' no margins on the first template page.
        With Imprimir
            PTy = 1 'Inch
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            .InitializePDFControl()

            '******ID al 0
            b1 = SysDatos.sNumPatSS
            ' Each character of the employer number goes in its own box at a fixed column on row
            ' 76. Mid returns an empty string past the end, so a seven-character number leaves the
            ' last two boxes blank.
            cuy = 76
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

            '******Nombre
            b = SysDatos.sNombrePat
            cuy = 99
            cux = 224
            ' Names longer than 27 characters move down 2 and are drawn with PrintReduceText(5).
            ' For example, a 30-character name prints at row 101 instead of 99.
            If Len(b) > 27 Then
                cuy = cuy + 2
                .PrintReduceText(5)
            Else
                .PrintText()
            End If

            '******Dir patrón
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 136
            cux = 84
            .PrintText()
            cuy = 171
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
            ' Column 422 is shared by the four checkbox marks that follow, and only the row
            ' changes. If none is checked, b stays empty.
            b = ""
            cux = 422
            If frm.ck5.Checked = True Then
                b = "X"
                cuy = 96
                .PrintText()
            End If
            If frm.ck2.Checked = True Then
                b = "X"
                cuy = 112
                .PrintText()
            End If
            If frm.ck3.Checked = True Then
                b = "X"
                cuy = 130
                .PrintText()
            End If
            If frm.ck4.Checked = True Then
                b = "X"
                cuy = 150
                .PrintText()
            End If

            ' When ck1 is checked, P and R are printed in two boxes on row 266.
            If frm.ck1.Checked = True Then
                cuy = 266
                b = "P"
                cux = 452
                .PrintText()
                b = "R"
                cux = 482
                .PrintText()
            End If

            .ProgressBar1.Value = 20

            '**Sec 3
            b = FormatNumber(frm.un12.Value, 2)
            ' All Sec 3 amounts use FormatNumber with two decimals and are right-aligned. Column
            ' 490 stays in effect for every later amount on this page except the first un13 copy.
            cuy = 344
            cux = 490
            .PrintAlignRight()

            ' un13 is printed twice, once at column 394 on row 410 and again at column 490 on row
            ' 428.
            b = FormatNumber(frm.un13.Value, 2)
            cuy = 410
            cux = 394
            .PrintAlignRight()
            cux = 490
            b = FormatNumber(frm.un13.Value, 2)
            cuy = 428
            .PrintAlignRight()

            b = FormatNumber(frm.un14.Value, 2)
            cuy = 446
            .PrintAlignRight()
            b = FormatNumber(frm.un15.Value, 2)
            cuy = 464
            .PrintAlignRight()

            ' un15 appears both on row 464 and on row 602.
            b = FormatNumber(frm.un15.Value, 2)
            cuy = 602
            .PrintAlignRight()
            b = FormatNumber(frm.un09.Value, 2)
            cuy = 626
            .PrintAlignRight()
            ' Only one of the two results is printed. For example, un10 = 0 prints un11 on row
            ' 686, and the ck6 and ck7 marks are considered only in that branch.
            If frm.un10.Value > 0 Then
                b = FormatNumber(frm.un10.Value, 2) 'renta operativa
                cuy = 662
                .PrintAlignRight()
            Else
                b = FormatNumber(frm.un11.Value, 2) 'o la perdida
                cuy = 686
                .PrintAlignRight()
                If frm.ck6.Checked = True Then
                    b = "X"
                    cuy = 702
                    cux = 427
                    .PrintText()
                End If
                If frm.ck7.Checked = True Then
                    b = "X"
                    cuy = 714
                    cux = 427
                    .PrintText()
                End If
            End If

            'FECHAS ENTRE PARENTESIS
            If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then
                ' PrintWater is called on Imprimir before the two small filing lines are drawn at
                ' column 410.
                Imprimir.PrintWater()
                cuy = 200
                cux = 410
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 210
                cux = 410
                b = "Número Sumisión EFile: " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If

            .ProgressBar1.Value = 40

            FileToOpen = "F940PR-2022-P2.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm22.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            ' Exiting here skips PrintNow, so the page one content already drawn is never printed.
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            PTy = 1 'Inch
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' The second template page is appended to the open document, then CurrentPageNo is
            ' advanced so that every later coordinate lands on page two instead of page one.
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1

            b = SysDatos.sDuenoNom
            cuy = 46
            cux = 84
            .PrintText()
            ' The same employer number shown digit by digit on page one is printed here as one
            ' string passed through SSFormatP.
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 420
            .PrintText()
            .ProgressBar1.Value = 60

            ' Column 365 is shared by the five amounts below, which print only when un21 exceeds
            ' 500. For example, 500.00 prints none of them and 500.01 prints all five.
            cux = 365
            If frm.un21.Value > 500.0F Then
                b = FormatNumber(frm.un17.Value, 2)
                cuy = 122
                .PrintAlignRight()
                b = FormatNumber(frm.un18.Value, 2)
                cuy = 146
                .PrintAlignRight()
                b = FormatNumber(frm.un19.Value, 2)
                cuy = 170
                .PrintAlignRight()
                b = FormatNumber(frm.un20.Value, 2)
                cuy = 195
                .PrintAlignRight()
                b = FormatNumber(frm.un21.Value, 2)
                cuy = 224
                .PrintAlignRight()
            End If

            ' When ck8 is checked, the yes mark, contact name, phone and five separate characters
            ' of EspPPrac are printed on rows 296 and 320. Otherwise only the mark at row 342 is
            ' printed.
            If frm.ck8.Checked = True Then
                cuy = 296
                cux = 60
                b = "X"
                .PrintText()
                cuy = 296
                cux = 270
                b = frm.tbPerCont.Text
                .PrintText()
                cux = 450
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
                cuy = 320
                cux = 472
                b = Mid(DatosPrep.EspPPrac, 1, 1)
                .PrintText()
                cux = 494
                b = Mid(DatosPrep.EspPPrac, 2, 1)
                .PrintText()
                cux = 515
                b = Mid(DatosPrep.EspPPrac, 3, 1)
                .PrintText()
                cux = 537
                b = Mid(DatosPrep.EspPPrac, 4, 1)
                .PrintText()
                cux = 558
                b = Mid(DatosPrep.EspPPrac, 5, 1)
                .PrintText()
            Else
                cuy = 342
                cux = 60
                b = "X"
                .PrintText()
            End If

            ' The signer block uses the same three positions either way. It takes the contact
            ' fields when rbF1 is checked and the owner fields otherwise.
            If frm.rbF1.Checked Then
                cux = 416
                cuy = 440
                b = frm.tbPerCont.Text
                .PrintText()
                cuy = 464
                b = frm.tbPerPos.Text
                .PrintText()
                cuy = 488
                cux = 444
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                cux = 416
                cuy = 440
                b = frm.tbDuenoRep.Text
                .PrintText()
                cuy = 464
                b = frm.tbDuenoTit.Text
                .PrintText()
                cuy = 488
                cux = 444
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If
            .ProgressBar1.Value = 75

            ' Today's date prints only when ImpFecHoy equals 1. It shares row 488 with the signer
            ' phone, at column 126.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today(), "MM/dd/yyyy")
                cuy = 488
                cux = 126
                .PrintText()
            End If

            ' The preparer section runs only when rbE3 is not checked.
            If frm.rbE3.Checked = True Then
            Else
                If frm.rbE3.Checked = False Then
                    cux = 140
                    cuy = 536
                    b = DatosPrep.EspNom
                    .PrintText()

                    ' When EspCProp is False, the firm name, its SSFormatP number and EspTel are
                    ' printed. When it is True, EspNom is repeated on the firm line and an X is
                    ' placed at row 516, column 561.
                    If DatosPrep.EspCProp = False Then
                        cuy = 583
                        b = DatosPrep.EspNomPatr
                        cux = 140
                        .PrintText()
                        b = SSFormatP(DatosPrep.EspSSPatr)
                        cux = 460
                        .PrintText()
                        b = DatosPrep.EspTel
                        cuy = 620
                        cux = 460
                        .PrintText()
                    End If


                    If DatosPrep.EspCProp = True Then
                        b = DatosPrep.EspNom
                        cux = 140
                        cuy = 583
                        .PrintText()
                        b = "X"
                        cuy = 516
                        cux = 561
                        .PrintText()
                        b = DatosPrep.EspTel
                        cuy = 620
                        cux = 460
                        .PrintText()
                    End If
                    ' The preparer address shares row 620 with EspTel but starts at column 140.
                    ' Municipality, country and zip then go on row 643 at columns 140, 365 and
                    ' 460.
                    cux = 140

                    cuy = 620
                    b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                    .PrintText()
                    cuy = 643
                    b = DatosPrep.EspMun
                    .PrintText()
                    cux = 365
                    b = DatosPrep.EspPais
                    .PrintText()
                    cux = 460
                    b = DatosPrep.EspZip
                    b = ZipChange(b)
                    .PrintText()
                End If

                ' The PTIN shares row 536 with the preparer name at column 460. It is reached only
                ' when rbE3 is unchecked.
                If frm.rbE2.Checked = True Then
                    b = DatosPrep.EspPTIN
                    cux = 460
                    cuy = 536
                    .PrintText()
                End If
            End If

            'FECHAS ENTRE PARENTESIS
            If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 450
                cux = 120
                b = " FIRMADO ELECTRONICAMENTE"
                .PrintText2()
                cuy = 670
                cux = 80
                b = " EFile: Número Sumisión y Fecha: " & frm.lbFechaSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If
            .ProgressBar1.Value = 100
            ' PrintNow runs once, after both pages are fully drawn and the progress bar reaches
            ' 100.
            .PrintNow()
        End With
    End Sub

End Module
