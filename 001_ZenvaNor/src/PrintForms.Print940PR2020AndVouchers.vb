Partial Module PrintForms

    ''' <summary>
    ''' Fills the two-page 2020 return: page 1 comes from one template, page 2 is appended from a
    ''' second template, and both are sent to print only at the end. PrintText, PrintAlignRight and
    ''' PrintReduceText take no arguments, so each one draws the shared text b at the shared
    ''' position cux, cuy set just before the call.
    ''' </summary>
    Public Sub Print940PR2020(ByVal frm As Contribuciones940)

        ' FileToSave is the path that the template is opened from later, both by
        ' InitializePDFControl and by AppendPagesFrom on page 2.
        FileToOpen = "F940PR-2020-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm20.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' If answer is 255 after the unzip, the missing-PDF message is shown and the routine stops
        ' before anything is drawn.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog
            Return
        End If

        ' cls is the default Imprimir instance, the same object that PrintWater is called on
        ' further down, so all drawing goes into one document.
        Dim cls = Imprimir
        ' Page type and zero margins are set before InitializePDFControl runs, so they are already
        ' in place when the control is set up.
        PTy = 1
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0
        cls.InitializePDFControl()

	' **********   Page 1 Print Routine
        b1 = SysDatos.sNumPatSS
        ' Each of the nine characters of the employer number goes into its own box on row 74. The
        ' x steps are uneven (160, 186, then 224), which matches the box layout. Mid$ returns an
        ' empty string past the end, so a shorter number leaves the trailing boxes blank.
        cuy = 74

        b = Mid$(b1, 1, 1)
        cux = 160
        cls.PrintText()

        b = Mid$(b1, 2, 1)
        cux = 186
        cls.PrintText()

        b = Mid$(b1, 3, 1)
        cux = 224
        cls.PrintText()

        b = Mid$(b1, 4, 1)
        cux = 250
        cls.PrintText()
        b = Mid$(b1, 5, 1)
        cux = 275
        cls.PrintText()

        b = Mid$(b1, 6, 1)
        cux = 300
        cls.PrintText()
        b = Mid$(b1, 7, 1)
        cux = 326
        cls.PrintText()
        b = Mid$(b1, 8, 1)
        cux = 350
        cls.PrintText()
        b = Mid$(b1, 9, 1)
        cux = 376
        cls.PrintText()

        cls.ProgressBar1.Value = 10

        b = SysDatos.sDuenoNom
        cuy = 97
        cux = 184
        cls.PrintText()

        b = SysDatos.sNombrePat
        cuy = 116
        cux = 150
        cls.PrintText()

        b = Trim$(SysDatos.sDir1P) & " " & Trim$(SysDatos.sDir2P)
        cuy = 136
        cux = 84
        cls.PrintText()

        cuy = 169
        b = Trim$(SysDatos.sCiudadP)
        cux = 84
        cls.PrintText()
        b = Trim$(SysDatos.sPaisP)
        cux = 284
        cls.PrintText()
        b = SysDatos.sZipP
        ZipChange(b)
        cux = 324
        cls.PrintText()

        ' *****  Check Marks
        b = ""
        ' The four check boxes share column 422 and differ only by row. Any combination can be
        ' marked.
        cux = 422
        If frm.ck5.Checked Then
            b = "X"
            cuy = 96
            cls.PrintText()
        End If

        If frm.ck2.Checked Then
            b = "X"
            cuy = 112
            cls.PrintText()
        End If

        If frm.ck3.Checked Then
            b = "X"
            cuy = 130
            cls.PrintText()
        End If

        If frm.ck4.Checked Then
            b = "X"
            cuy = 150
            cls.PrintText()
        End If

        ' ck1 marks two separate boxes on row 266, one with "P" and one with "R".
        If frm.ck1.Checked Then
            cuy = 266
            b = "P"
            cux = 452
            cls.PrintText()
            b = "R"
            cux = 482
            cls.PrintText()
        End If

        cls.ProgressBar1.Value = 20
        ' FormatNumber gives two decimals with group separators, for example 1234.5 becomes
        ' "1,234.50" under a US culture. PrintAlignRight then ends the text at cux, so the digits
        ' line up in the column.
        b = FormatNumber(frm.un12.Value, 2)
        cuy = 344
        cux = 490
        cls.PrintAlignRight()

        b = FormatNumber(frm.un13.Value, 2)
        cuy = 410
        cux = 394
        cls.PrintAlignRight()

        ' un13 is printed twice: once at x 394 on row 410 and again in the 490 column on row 428.
        ' un15 is likewise repeated on rows 464 and 602.
        cux = 490
        b = FormatNumber(frm.un13.Value, 2)
        cuy = 428
        cls.PrintAlignRight()

        b = FormatNumber(frm.un14.Value, 2)
        cuy = 446
        cls.PrintAlignRight()

        b = FormatNumber(frm.un15.Value, 2)
        cuy = 464
        cls.PrintAlignRight()

        b = FormatNumber(frm.un15.Value, 2)
        cuy = 602
        cls.PrintAlignRight()
        b = FormatNumber(frm.un09.Value, 2)
        cuy = 626
        cls.PrintAlignRight()

        ' Only one of the two results is printed. A positive un10 goes on row 662; otherwise un11
        ' goes on row 686, and only in that case can the ck6/ck7 choices be marked.
        If frm.un10.Value > 0 Then
            b = FormatNumber(frm.un10.Value, 2)
            cuy = 662
            cls.PrintAlignRight()
        Else
            b = FormatNumber(frm.un11.Value, 2)
            cuy = 686
            cls.PrintAlignRight()
            If frm.ck6.Checked Then
                b = "X"
                cuy = 702
                cux = 427
                cls.PrintText()
            End If
            If frm.ck7.Checked Then
                b = "X"
                cuy = 714
                cux = 427
                cls.PrintText()
            End If
        End If

        ' Val reads the first five characters of lbFechaSom up to the first non-numeric character.
        ' For example, "12/31/2024" gives "12/31", which reads as 12, so the stamp prints; an
        ' empty label reads as 0 and no stamp prints.
        If Val(Left$(frm.lbFechaSom.Text, 5)) > 0 Then
            Imprimir.PrintWater()
            cuy = 200
            cux = 410
            b = "Fecha Radicación: " & frm.lbFechaSom.Text
            cls.PrintReduceText(6)
            cuy = 210
            cux = 410
            b = "Número Sumisión EFile: " & frm.lbNumSomN.Text
            cls.PrintReduceText(6)
        End If

        cls.ProgressBar1.Value = 40
        ' *************  Second Side  ******************** 
        FileToOpen = "F940PR-2020-P2.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm20.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' Returning here skips PrintNow, so the page 1 content already drawn is not sent to the
        ' printer.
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
        ' Page 1 of the second template is appended, and the current page is then advanced so that
        ' every later call draws on the new page instead of page 1.
        cls.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
        cls.PdfPrinter.Document.CurrentPageNo = cls.PdfPrinter.Document.CurrentPageNo + 1
        b = SysDatos.sDuenoNom
        cuy = 46
        cux = 84
        cls.PrintText()
        ' On this page the employer number is printed as one string formatted by SSFormatP, not
        ' digit by digit as on page 1.
        b = SSFormatP(SysDatos.sNumPatSS)
        cux = 420
        cls.PrintText()
        cls.ProgressBar1.Value = 60

        cux = 365
        If frm.un21.Value > 500 Then
            b = FormatNumber(frm.un17.Value, 2)
            cuy = 122
            cls.PrintAlignRight()
            b = FormatNumber(frm.un18.Value, 2)
            cuy = 146
            cls.PrintAlignRight()
            b = FormatNumber(frm.un19.Value, 2)
            cuy = 170
            cls.PrintAlignRight()
            b = FormatNumber(frm.un20.Value, 2)
            cuy = 195
            cls.PrintAlignRight()
            b = FormatNumber(frm.un21.Value, 2)
            cuy = 224
            cls.PrintAlignRight()
        End If

        ' ck8 selects which of two rows gets the X (296 or 342). Only the 296 case also prints the
        ' contact name, phone and the first five characters of EspPTIN, one per box, about 21
        ' units apart.
        If frm.ck8.Checked Then
            cuy = 296
            cux = 60
            b = "X"
            cls.PrintText()
            cuy = 296
            cux = 270
            b = frm.tbPerCont.Text
            cls.PrintText()
            cux = 450
            b = FormatTel(frm.mTelPCont.Text, 0)
            cls.PrintText()
            cuy = 320
            cux = 472
            b = Mid$(DatosPrep.EspPTIN, 1, 1)
            cls.PrintText()
            cux = 494
            b = Mid$(DatosPrep.EspPTIN, 2, 1)
            cls.PrintText()
            cux = 515
            b = Mid$(DatosPrep.EspPTIN, 3, 1)
            cls.PrintText()
            cux = 537
            b = Mid$(DatosPrep.EspPTIN, 4, 1)
            cls.PrintText()
            cux = 558
            b = Mid$(DatosPrep.EspPTIN, 5, 1)
            cls.PrintText()
        Else
            cuy = 342
            cux = 60
            b = "X"
            cls.PrintText()
        End If

        ' Both branches print into the same three slots at x 416/444. rbF1 decides whether the
        ' contact person and position or the owner, title and owner phone are used.
        If frm.rbF1.Checked Then
            cux = 416
            cuy = 440
            b = frm.tbPerCont.Text
            cls.PrintText()
            cuy = 464
            b = frm.tbPerPos.Text
            cls.PrintText()
            cuy = 488
            cux = 444
            b = FormatTel(frm.mTelPCont.Text, 0)
            cls.PrintText()
        Else
            cux = 416
            cuy = 440
            b = frm.tbDuenoRep.Text
            cls.PrintText()
            cuy = 464
            b = frm.tbDuenoTit.Text
            cls.PrintText()
            cuy = 488
            cux = 444
            b = FormatTel(frm.mDuenoTel.Text, 0)
            cls.PrintText()
        End If

        cls.ProgressBar1.Value = 75

        ' Today's date is stamped only when ImpFecHoy is exactly 1. It shares row 488 with the
        ' signer phone but sits further left.
        If Compdata.ImpFecHoy = 1 Then
            b = Format(Today(), "MM/dd/yyyy")
            cuy = 488
            cux = 126
            cls.PrintText()
        End If

        ' The whole preparer block is skipped when rbE3 is checked.
        If frm.rbE3.Checked = False Then
            cux = 140
            cuy = 536
            b = DatosPrep.EspNom
            cls.PrintText()
            ' EspCProp picks between two layouts. When it is false, the firm name and SSFormatP
            ' number go on row 583. When it is true, the preparer's own name is repeated on that
            ' row and the box at 561, 516 gets an X. The phone lands at 460, 620 in both cases.
            If DatosPrep.EspCProp = False Then
                cuy = 583
                b = DatosPrep.EspNomPatr
                cux = 140
                cls.PrintText()
                b = SSFormatP(DatosPrep.EspSSPatr)
                cux = 460
                cls.PrintText()
                b = DatosPrep.EspTel
                cuy = 620
                cux = 460
                cls.PrintText()
            End If

            If DatosPrep.EspCProp Then
                b = DatosPrep.EspNom
                cux = 140
                cuy = 583
                cls.PrintText()
                b = "X"
                cuy = 516
                cux = 561
                cls.PrintText()
                b = DatosPrep.EspTel
                cuy = 620
                cux = 460
                cls.PrintText()
            End If

            ' The address shares row 620 with the phone printed above but starts further left at x
            ' 140.
            cux = 140
            cuy = 620
            b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
            cls.PrintText()

            cuy = 643
            b = DatosPrep.EspMun
            cls.PrintText()

            cux = 365
            b = DatosPrep.EspPais
            cls.PrintText()

            cux = 460
            b = DatosPrep.EspZip
            ' The result of ZipChange is stored back into b here, so the printed zip is the
            ' converted value.
            b = ZipChange(b)
            cls.PrintText()

        End If

        ' This check is independent of rbE3. When rbE2 is checked, the full EspPTIN goes at 460,
        ' 536, on the same row as the preparer name.
        If frm.rbE2.Checked Then
                b = DatosPrep.EspPTIN
                cux = 460  : cuy = 536
                cls.PrintText()
        End If

        ' The same five-character test as on page 1 decides the page 2 stamp. The signature text
        ' uses PrintText2, while the filing line uses the reduced size 6.
        If Val(Left$(frm.lbFechaSom.Text, 5)) > 0 Then
            Imprimir.PrintWater()
            cuy = 450
            cux = 120
            b = " FIRMADO ELECTRONICAMENTE"
            cls.PrintText2()
            cuy = 670
            cux = 80
            b = " EFile: Número Sumisión y Fecha: " & frm.lbFechaSom.Text & " " & frm.lbNumSomN.Text
            cls.PrintReduceText(6)
        End If
        cls.ProgressBar1.Value = 100

        ' PrintNow sends both pages built above as one job.
        cls.PrintNow()

    End Sub

        ''' <summary>
        ''' Fills the single-page payment voucher: employer number, amount due from un16, name and
        ''' address. It follows the same extract, check, initialize, draw and print order as the
        ''' return.
        ''' </summary>
        Sub Print940PR2025V(ByVal frm As Contribuciones940)

        FileToOpen = "F940-2025-V.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            .InitializePDFControl()
            Imprimir.ProgressBar1.Value = 10

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 80 : cuy = 629
            .PrintText()

            b = FormatNumber(frm.un16.Value, 2)
            ' ParseNumTwoParts splits the formatted amount into valor and valor1, which are
            ' printed right-aligned in two neighbouring boxes ending at x 455 and 476.
            ParseNumTwoParts(b, valor, valor1)
            cuy = 622 : b = valor : cux = 455
            .PrintAlignRight()
            b = valor1 : cux = 476
            .PrintAlignRight()

            cux = 270 : cuy = 653 : b = SysDatos.sNombrePat
            .PrintText()

            b = Trim$(SysDatos.sDir1P) & " " & Trim$(SysDatos.sDir2P) : cuy = 677
            .PrintText()

            ' The zip is kept in c so that b can be reused to build the single city, country and
            ' zip line on row 715.
            b = SysDatos.sZipP : ZipChange(b) : c = b
            b = Trim$(SysDatos.sCiudadP) & " " & Trim$(SysDatos.sPaisP) & " " & c : cuy = 715
            .PrintText()

            .ProgressBar1.Value = 100
            .PrintNow()
            ' The progress bar is reset after printing so the next job starts from zero.
            .ProgressBar1.Value = 0
        End With

    End Sub

    ''' <summary>
    ''' Same voucher layout and coordinates as the other voucher routines; only the template name
    ''' and the archive it is extracted from differ.
    ''' </summary>
    Sub Print940PR2024V(ByVal frm As Contribuciones940)

        FileToOpen = "F940PR-2024-V.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            .InitializePDFControl()
            Imprimir.ProgressBar1.Value = 10

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 80 : cuy = 629
            .PrintText()

            b = FormatNumber(frm.un16.Value, 2)
            ParseNumTwoParts(b, valor, valor1)
            cuy = 622 : b = valor : cux = 455
            .PrintAlignRight()
            b = valor1 : cux = 476
            .PrintAlignRight()

            cux = 270 : cuy = 653 : b = SysDatos.sNombrePat
            .PrintText()

            b = Trim$(SysDatos.sDir1P) & " " & Trim$(SysDatos.sDir2P) : cuy = 677
            .PrintText()

            b = SysDatos.sZipP : ZipChange(b) : c = b
            b = Trim$(SysDatos.sCiudadP) & " " & Trim$(SysDatos.sPaisP) & " " & c : cuy = 715
            .PrintText()

            .ProgressBar1.Value = 100
            .PrintNow()
            .ProgressBar1.Value = 0
        End With

    End Sub

    ''' <summary>
    ''' Same voucher layout, drawn on the template taken from the ImpForm23 archive.
    ''' </summary>
    Sub Print940PR2023V(ByVal frm As Contribuciones940)

        FileToOpen = "F940PR-2023-V.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm23.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            .InitializePDFControl()
            Imprimir.ProgressBar1.Value = 10

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 80 : cuy = 629
            .PrintText()

            b = FormatNumber(frm.un16.Value, 2)
            ParseNumTwoParts(b, valor, valor1)
            cuy = 622 : b = valor : cux = 455
            .PrintAlignRight()
            b = valor1 : cux = 476
            .PrintAlignRight()

            cux = 270 : cuy = 653 : b = SysDatos.sNombrePat
            .PrintText()

            b = Trim$(SysDatos.sDir1P) & " " & Trim$(SysDatos.sDir2P) : cuy = 677
            .PrintText()

            b = SysDatos.sZipP : ZipChange(b) : c = b
            b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & c : cuy = 715
            .PrintText()

            .ProgressBar1.Value = 100
            .PrintNow()
            .ProgressBar1.Value = 0
        End With

    End Sub


''' <summary>
''' Serves both 2021 and 2022, choosing the template and archive from AnoInUse. For any other year
''' neither branch runs, so FileToOpen keeps whatever it held before and nothing is unzipped.
''' </summary>
Sub Print940PR2021V(ByVal frm As Contribuciones940)

    If AnoInUse = 2022 Then
        FileToOpen = "F940PR-2022-V.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm22.dll", FileToOpen)
    End If
    If AnoInUse = 2021 Then
        FileToOpen = "F940PR-2021-V.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
    End If

    ' The path is built after the year choice so that it matches whichever template name was set.
    FileToSave = AppDir  & "AimPr\" & FileToOpen

    If answer = 255 Then
        MsgId = "FaltaArchivoPDF"
        ErrMsgDialog.ShowDialog()
        Exit Sub
    End If

    With Imprimir
        .InitializePDFControl()
        Imprimir.ProgressBar1.Value = 10

        b = SSFormatP(SysDatos.sNumPatSS) : cux = 80 : cuy = 629
        .PrintText()

        b = FormatNumber(frm.un16.Value, 2)
        ParseNumTwoParts(b, valor, valor1)
        cuy = 622 : b = valor : cux = 455
        .PrintAlignRight()
        b = valor1 : cux = 476
        .PrintAlignRight()

        cux = 270 : cuy = 653 : b = SysDatos.sNombrePat
        .PrintText()

        b = Trim$(SysDatos.sDir1P) & " " & Trim$(SysDatos.sDir2P) : cuy = 677
        .PrintText()

        b = SysDatos.sZipP : ZipChange(b) : c = b
        b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & c : cuy = 715
        .PrintText()

        .ProgressBar1.Value = 100
        .PrintNow()
        .ProgressBar1.Value = 0
    End With

End Sub


End Module
