Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter

Partial Module PrintForms

    ''' <summary>
    ''' Fills page one of the 944 template, appends page two and fills it, then prints both. Every
    ''' field is drawn the same way: the shared b holds the text and cux, cuy hold the position,
    ''' then a parameterless PrintText or PrintAlignRight call draws it. Each group must therefore
    ''' set all three before its call.
    ''' </summary>
    Public Sub Print944PR2024(frm As Contribuciones944)
        FileToOpen = "Forma944sp-2024-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x24.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' answer is tested right after the unzip. A value of 255 shows the FaltaArchivoPDF message
        ' and leaves before anything is drawn or printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        PTy = 1   '0 for printing over form, 1 for blank paper
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0

        ' frmImp points at the default Imprimir form instance, so the progress bar and printer
        ' document used here belong to that shared form.
        Dim frmImp As Imprimir = Imprimir
        frmImp.InitializePDFControl()
        frmImp.ProgressBar1.Value = 30

        '**************  Set Address   *******************

        b1 = SysDatos.sNumPatSS
        ' The employer number goes one character per box on a single row at y 75, with a hand-set
        ' x for each box. Mid returns an empty string past the end, so a seven-character number
        ' leaves boxes eight and nine blank.
        cuy = 75
        b = Mid(b1, 1, 1)
        cux = 200
        frmImp.PrintText()
        b = Mid(b1, 2, 1)
        cux = 221
        frmImp.PrintText()
        b = Mid(b1, 3, 1)
        cux = 255
        frmImp.PrintText()
        b = Mid(b1, 4, 1)
        cux = 278
        frmImp.PrintText()
        b = Mid(b1, 5, 1)
        cux = 300
        frmImp.PrintText()
        b = Mid(b1, 6, 1)
        cux = 322
        frmImp.PrintText()
        b = Mid(b1, 7, 1)
        cux = 344
        frmImp.PrintText()
        b = Mid(b1, 8, 1)
        cux = 365
        frmImp.PrintText()
        b = Mid(b1, 9, 1)
        cux = 386
        frmImp.PrintText()
        ' The same owner text later fills the signer lines when rbF2 is chosen.
        b = frm.tbDuenoRep.Text    'Dueño name on Forma 944
        cux = 220
        cuy = 93
        frmImp.PrintText()

        b = SysDatos.sNombrePat
        cux = 141
        cuy = 111
        frmImp.PrintText()
        ' Both address lines are trimmed and joined with one space, so "Calle 1 " and " Apt 2"
        ' print as "Calle 1 Apt 2".
        b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
        cux = 93
        cuy = 129
        frmImp.PrintText()
        cuy = 159
        b = Trim(SysDatos.sCiudadP)
        cux = 94
        frmImp.PrintText()
        b = Trim(SysDatos.sPaisP)
        cux = 286
        frmImp.PrintText()
        b = SysDatos.sZipP
        ZipChange(b)
        cux = 329
        frmImp.PrintText()

        ' Amounts are formatted to two decimals, so 1234.5 prints as 1,234.50 with regional
        ' grouping. They are right-aligned at the column given by cux.
        cux = 490
        b = FormatNumber(frm.TotalPagos944, 2)
        cuy = 272
        frmImp.PrintAlignRight()
        cux = 225
        b = FormatNumber(frm.un28.Value, 2)
        cuy = 362
        frmImp.PrintAlignRight()

        cux = 368
        b = FormatNumber(frm.un30.Value, 2)
        cuy = 362
        frmImp.PrintAlignRight()

        cux = 225
        b = FormatNumber(frm.un31.Value, 2)
        cuy = 413
        frmImp.PrintAlignRight()
        cux = 368
        b = FormatNumber(frm.un33.Value, 2)
        cuy = 413
        frmImp.PrintAlignRight()

        cux = 225
        b = FormatNumber(frm.un55.Value, 2)
        cuy = 442
        frmImp.PrintAlignRight()
        cux = 368
        b = FormatNumber(frm.un57.Value, 2)
        cuy = 442
        frmImp.PrintAlignRight()

        ' This column at x 490 holds the running totals. un34 fills both y 475 and y 502, and un36
        ' fills both y 550 and y 607.
        cux = 490
        b = FormatNumber(frm.un34.Value, 2)
        cuy = 475
        frmImp.PrintAlignRight()
        b = FormatNumber(frm.un34.Value, 2)
        cuy = 502
        frmImp.PrintAlignRight()
        b = FormatNumber(frm.un35.Value, 2)
        cuy = 525
        frmImp.PrintAlignRight()
        b = FormatNumber(frm.un36.Value, 2)
        cuy = 550
        frmImp.PrintAlignRight()
        b = FormatNumber(frm.un36.Value, 2)
        cuy = 607
        frmImp.PrintAlignRight()
        b = FormatNumber(frm.un27.Value, 2)
        cuy = 635
        frmImp.PrintAlignRight()
        b = FormatNumber(frm.un38.Value, 2)
        cuy = 661
        frmImp.PrintAlignRight()

        cux = 360
        b = FormatNumber(frm.un39.Value, 2)
        cuy = 689
        frmImp.PrintAlignRight()

        ' A choice mark is drawn only when un39 is above zero. With zero, or with neither rbA1 nor
        ' rbA2 checked, nothing appears beside it.
        If frm.un39.Value > 0 Then
            If frm.rbA1.Checked Then
                b = "x"
                cux = 499
                cuy = 695
                frmImp.PrintText()
            End If
            If frm.rbA2.Checked Then
                b = "x"
                cux = 499
                cuy = 709
                frmImp.PrintText()
            End If
        End If

        frmImp.ProgressBar1.Value = 50

        ' Page two comes from a second template in the same archive. If it is missing, the method
        ' exits after page one was drawn but before PrintNow, so nothing prints.
        FileToOpen = "Forma944sp-2024-P2.pdf"
        UnzipFile(AppDir + "AimPFiles\Imp94x24.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        PTy = 1   '0 for printing over form, 1 for blank paper
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0

        ' The second template's pages are appended to the document that already holds page one.
        ' Raising CurrentPageNo is what sends every later PrintText onto the new page instead of
        ' page one.
        frmImp.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
        frmImp.PdfPrinter.Document.CurrentPageNo += 1

        b = SysDatos.sNombrePat
        cux = 54
        cuy = 50
        frmImp.PrintText()
        b = SSFormatP(SysDatos.sNumPatSS)
        cux = 430
        cuy = 50
        frmImp.PrintText()

        ' The un36 total picks the schedule box. For example, 2499.99 marks the upper box at y 74
        ' only, while 2500 marks y 87 and fills the monthly grid below.
        If CDec(frm.un36.Value) < 2500 Then
            b = "x"
            cux = 125
            cuy = 74
            frmImp.PrintText()
        Else
            b = "x"
            cux = 125
            cuy = 87
            frmImp.PrintText()

            ' The grid has columns at x 125, 240, 369 and 491 and rows at y 141, 171 and 201. The
            ' values un41 through un52 run down each column in turn, and un53 goes alone at y 231.
            cux = 125
            b = FormatNumber(frm.un41.Value, 2)
            cuy = 141
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un42.Value, 2)
            cuy = 171
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un43.Value, 2)
            cuy = 201
            frmImp.PrintAlignRight()

            cux = 240
            b = FormatNumber(frm.un44.Value, 2)
            cuy = 141
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un45.Value, 2)
            cuy = 171
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un46.Value, 2)
            cuy = 201
            frmImp.PrintAlignRight()

            cux = 369
            b = FormatNumber(frm.un47.Value, 2)
            cuy = 141
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un48.Value, 2)
            cuy = 171
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un49.Value, 2)
            cuy = 201
            frmImp.PrintAlignRight()

            cux = 491
            b = FormatNumber(frm.un50.Value, 2)
            cuy = 141
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un51.Value, 2)
            cuy = 171
            frmImp.PrintAlignRight()
            b = FormatNumber(frm.un52.Value, 2)
            cuy = 201
            frmImp.PrintAlignRight()
            cux = 490
            b = FormatNumber(frm.un53.Value, 2)
            cuy = 231
            frmImp.PrintAlignRight()

        End If

        ' When ck0 is checked, a mark is drawn and the mFechaOpe date is printed beside it.
        If frm.ck0.Checked Then
            b = "x"
            cux = 490
            cuy = 272
            frmImp.PrintText()
            b = frm.mFechaOpe.Text
            b = FormatFecha(b)
            cux = 241
            cuy = 284
            frmImp.PrintText()
        End If

        '*  Format the address information
        ReDim vlr(2)
        ' vlr(0..2) holds the signer's name, phone and title, taken from the contact fields under
        ' rbF1 or the owner fields under rbF2. ReDim clears the array first, so with neither
        ' option checked those lines print empty.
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

        ' When ck3 is checked, the contact's name and phone are printed, then the five-character
        ' PIN one character per box at y 386. When it is not checked, only the alternate box at y
        ' 401 is marked.
        If frm.ck3.Checked Then
            b = "x"
            cux = 69
            cuy = 357
            frmImp.PrintText()
            b = frm.tbPerCont.Text   'Contact Name
            cux = 180
            cuy = 363
            frmImp.PrintText()
            b = frm.mTelPCont.Text 'Contact Phone
            b = FormatTel(b, 0)
            cux = 438
            cuy = 363
            frmImp.PrintText()

            b1 = frm.mPerPin.Text
            cuy = 386
            b = Mid(b1, 1, 1)
            cux = 475
            frmImp.PrintText()
            b = Mid(b1, 2, 1)
            cux = 496
            frmImp.PrintText()
            b = Mid(b1, 3, 1)
            cux = 518
            frmImp.PrintText()
            b = Mid(b1, 4, 1)
            cux = 539
            frmImp.PrintText()
            b = Mid(b1, 5, 1)
            cux = 561
            frmImp.PrintText()
        Else
            b = "x"
            cux = 68
            cuy = 401
            frmImp.PrintText()
        End If

        '          ***   Now print Employer information   ***
        b = vlr(0) 'Owner OR manager name
        cux = 123
        cuy = 478
        frmImp.PrintText()
        b = vlr(0) 'Owner OR manager name
        cux = 410
        cuy = 471
        frmImp.PrintText()
        b = vlr(2) 'Owner title OR manager title
        cux = 410
        cuy = 495
        frmImp.PrintText()
        b = vlr(1) 'Owner phone OR manager phone
        cux = 438
        cuy = 519
        frmImp.PrintText()

        ' Both date branches print at x 122, y 519. ck4 uses today's date and otherwise the date
        ' comes from mFechaImp through FormatFecha.
        cux = 122
        cuy = 519
        If frm.ck4.Checked Then 'Current date    ***   Now print employer info lower left side of page 2 of the PDF  ***
            b = Format(Today, "MM/dd/yyyy")
        Else
            c = frm.mFechaImp.Text
            b = FormatFecha(c)
        End If
        frmImp.PrintText()

        ' With rbE3 checked, the whole paid-preparer block is skipped. Otherwise ReDim replaces
        ' vlr with 19 empty slots, and the signer values are lost, which is fine because they were
        ' already printed.
        If frm.rbE3.Checked Then
        Else
            ReDim vlr(18)
            vlr(8) = DatosPrep.EspNom  'Preparer's or Deputy's name
            vlr(11) = DatosPrep.EspTel  'Preparer's or Deputy's phone
            ' When EspCProp is False, the firm name and the SSFormatP form of EspSSPatr fill the
            ' firm lines. When it is True, the preparer's own name fills the firm line, the box at
            ' 564, 542 is marked, and the SSN line stays empty.
            If DatosPrep.EspCProp = False Then
                vlr(9) = DatosPrep.EspNomPatr  'Firm's name
                vlr(10) = SSFormatP(DatosPrep.EspSSPatr) 'Preparer SSN
            End If
            If DatosPrep.EspCProp = True Then
                vlr(9) = DatosPrep.EspNom  'Firm's name
                vlr(12) = FormatTel(DatosPrep.EspTel, 0) 'Preparer tel different from Patr tel
                b = "x"
                cux = 564
                cuy = 542
                frmImp.PrintText()
            End If
            vlr(13) = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2  'Firm's address
            vlr(14) = DatosPrep.EspMun   'Firm's municipio
            vlr(15) = DatosPrep.EspPais   'Firm's country
            b = DatosPrep.EspZip  'Firm's ZIP code
            b = ZipChange(b)
            vlr(16) = b
            vlr(17) = ""
            ' The PTIN is printed only under rbE2 and is blank otherwise.
            If frm.rbE2.Checked Then vlr(17) = DatosPrep.EspPTIN

            b = vlr(8)   'Preparer's name
            cux = 158
            cuy = 560
            frmImp.PrintText()
            b = vlr(17)    'Preparer Identification Number PTIN
            cux = 459
            cuy = 560
            frmImp.PrintText()
            cux = 459
            cuy = 584
            ' This is the same date rule as the signer date, drawn at the preparer position.
            If frm.ck4.Checked Then 'Current date
                b = Format(Today, "MM/dd/yyyy")
            Else
                c = frm.mFechaImp.Text
                b = FormatFecha(c)
            End If
            frmImp.PrintText()
            b = vlr(9)    'Firm's name
            cux = 158
            cuy = 608
            frmImp.PrintText()
            b = vlr(10)   'SSN
            cux = 459
            cuy = 608
            frmImp.PrintText()
            b = vlr(13)   'Firm's address
            cux = 158
            cuy = 632
            frmImp.PrintText()
            b = vlr(11)
            cux = 459
            cuy = 632
            frmImp.PrintText()
            b = vlr(14)    'Firm's municipio
            cux = 158
            cuy = 656
            frmImp.PrintText()
            b = vlr(15)   'Firm's country
            cux = 364
            cuy = 656
            frmImp.PrintText()
            b = vlr(16)   'Firm's ZIP code
            cux = 459
            cuy = 656
            frmImp.PrintText()
        End If

        frmImp.ProgressBar1.Value = 100
        ' PrintNow sends both pages out. Clearing frmImp only drops this local reference to the
        ' shared form.
        frmImp.PrintNow()

        frmImp = Nothing

    End Sub

    ''' <summary>
    ''' Fills the single-page contribution form from the ContribucionesDesInc form and prints it. It
    ''' uses the PrintText2 variants and the same shared b, cux and cuy handoff.
    ''' </summary>
    Public Sub PrintMultiNat()

        FileToOpen = "Multinacional Sinot Form 2019.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' The same missing-template check is used: answer 255 shows the message and stops.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Dim frmImp As Imprimir = Imprimir
        frmImp.InitializePDFControl()

        Imprimir.ProgressBar1.Value = 50

        ' The quarter-end date follows the checked rbT option and AnoInUse. If no option is
        ' checked, b keeps whatever text it last held and that is printed.
        If ContribucionesDesInc.rbT1.Checked Then b = "03/31/" & AnoInUse
        If ContribucionesDesInc.rbT2.Checked Then b = "06/30/" & AnoInUse
        If ContribucionesDesInc.rbT3.Checked Then b = "09/30/" & AnoInUse
        If ContribucionesDesInc.rbT4.Checked Then b = "12/31/" & AnoInUse
        cux = 110
        cuy = 185
        frmImp.PrintText2()

        cux = 390
        b = ContribucionesDesInc.tbNumPol.Text
        frmImp.PrintText2()

        cuy = 273
        cux = 140
        b = Format(Today, "MM/dd/yyyy")
        frmImp.PrintText2()

        cux = 110
        cuy = 306
        b = SysDatos.sNombrePat
        frmImp.PrintText2()

        ' The address block steps down 10 units per line from y 306. Line two appears only when
        ' sDir2P is not blank, so the city line lands at 326 without it or 336 with it.
        cuy = cuy + 10
        b = SysDatos.sDir1P
        frmImp.PrintText2()

        If Trim(SysDatos.sDir2P) <> "" Then
            cuy = cuy + 10
            b = SysDatos.sDir2P
            frmImp.PrintText2()
        End If

        b = SysDatos.sZipP
        ZipChange(b)
        c = b
        ' ZipChange's result is read back from b into c, then city, country and ZIP are joined
        ' with single spaces.
        b = SysDatos.sCiudadP & " " & SysDatos.sPaisP & " " & c
        cuy = cuy + 10
        frmImp.PrintText2()
        b = ContribucionesDesInc.mNum4.Text       'Numero laboratorio
        cuy = 210
        cux = 560
        frmImp.PrintAlignRight2()


        ' These amounts are right-aligned at x 580 going down the column. valCal2 is a shared
        ' value, not a field of the form.
        cux = 580
        b = FormatNumber(ContribucionesDesInc.un05.Value, 2)
        cuy = 232
        frmImp.PrintAlignRight2()
        b = FormatNumber(ContribucionesDesInc.unb2.Value, 2)
        cuy = 250
        frmImp.PrintAlignRight2()
        b = FormatNumber(ContribucionesDesInc.unb1.Value, 2)
        cuy = 270
        frmImp.PrintAlignRight2()
        b = FormatNumber(valCal2, 2)
        cuy = 288
        frmImp.PrintAlignRight2()
        b = FormatNumber(ContribucionesDesInc.unb3.Value, 2)
        cuy = 303
        frmImp.PrintAlignRight2()

        frmImp.ProgressBar1.Value = 100

        frmImp.PrintNow()

        ' The progress bar is reset to zero after printing, so the shared form shows no leftover
        ' progress.
        frmImp.ProgressBar1.Value = 0
        frmImp = Nothing

    End Sub


End Module
