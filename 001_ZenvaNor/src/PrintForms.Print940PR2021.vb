Imports Gnostice.PDFOne
Partial Module PrintForms

  Public Sub Print940PR2021(frm As Contribuciones940)

    ' Extracts the first-page template from the ImpForm21.dll archive under AppDir, then points
    ' FileToSave at the extracted copy in the AimPr folder.
    FileToOpen = "F940PR-2021-P1.pdf"
    Call UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
    FileToSave = AppDir & "AimPr\" & FileToOpen
    ' After the extraction, a shared answer value of 255 shows the FaltaArchivoPDF message and
    ' ends the routine before anything is printed.
    If answer = 255 Then
      MsgId = "FaltaArchivoPDF"
      ErrMsgDialog.ShowDialog()
      Exit Sub
    End If

    With Imprimir
      PTy = 1
      MargL = 0
      MargR = 0
      MargT = 0
      MargB = 0

      .InitializePDFControl()

      ' The nine characters of sNumPatSS each go into their own box. If the value is shorter than
      ' nine, Mid returns an empty string for the missing positions, so the trailing boxes stay
      ' blank.
      b1 = SysDatos.sNumPatSS
      cuy = 74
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
      b = SysDatos.sDuenoNom
      cuy = 97
      cux = 184
      .PrintText()

      b = SysDatos.sNombrePat
      cuy = 116
      cux = 150
      .PrintText()

      b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
      cuy = 136
      cux = 84
      .PrintText()

      cuy = 169
      b = Trim(SysDatos.sCiudadP)
      cux = 84
      .PrintText()

      b = Trim(SysDatos.sPaisP)
      cux = 284
      .PrintText()

      b = SysDatos.sZipP
      Call ZipChange(b)
      cux = 324
      .PrintText()

      ' Every checkbox mark in this group shares column 422 and only changes its row. If none of
      ' the boxes is checked, nothing is printed here.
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
      ' When ck1 is checked, the letters P and R go into two boxes on row 266.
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
      ' FormatNumber uses two decimals and the current culture's grouping. For example, 1234.5
      ' prints as 1,234.50 under a US culture. Amounts are right-aligned at cux, so 490 is the
      ' right edge of the column.
      b = FormatNumber(frm.un12.Value, 2)
      cuy = 344
      cux = 490
      .PrintAlignRight()

      ' un13 and un15 are each printed at two positions on the page.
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
      b = FormatNumber(frm.un15.Value, 2)
      cuy = 602
      .PrintAlignRight()

      b = FormatNumber(frm.un09.Value, 2)
      cuy = 626
      .PrintAlignRight()
      ' Only one of the two amounts is printed. If un10 is 0, un11 is printed at row 686 and the
      ' ck6 and ck7 marks may be added; if un10 is positive, all three are skipped.
      If frm.un10.Value > 0 Then
        b = FormatNumber(frm.un10.Value, 2)
        cuy = 662
        .PrintAlignRight()
      Else
        b = FormatNumber(frm.un11.Value, 2)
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

      ' Val reads only the leading digits of the first five characters. Text starting with 12345
      ' gives 12345 and adds the watermark, while empty text or text starting with a letter gives
      ' 0 and skips it.
      If Val(Left(frm.lbFechaSom.Text, 5)) > 0 Then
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

      ' The second template is extracted the same way, and its page 1 is appended to the document
      ' the printer already holds.
      FileToOpen = "F940PR-2021-P2.pdf"
      Call FilesDef.UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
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
      ' Advancing CurrentPageNo after the append moves output to the new page. Without this step,
      ' the page-two fields would be written over page one.
      DirectCast(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
      DirectCast(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo =
      DirectCast(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1

      b = SysDatos.sDuenoNom
      cuy = 46
      cux = 84
      .PrintText()
      b = SSFormatP(SysDatos.sNumPatSS)
      cux = 420
      .PrintText()

      .ProgressBar1.Value = 60

      ' All five amounts below share column 365.
      cux = 365

      ' The whole block prints only when un21 is over 500. For example, 500.00 prints none of the
      ' five amounts, while 500.01 prints all five.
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

      ' When ck8 is checked, the mark, contact name and phone are printed, and the first five
      ' characters of EspPPrac go into five boxes. Otherwise only the mark on row 342 is printed.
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

      ' Both branches fill the same signer positions. rbF1 takes the contact-person fields, and
      ' otherwise the owner-representative fields are used.
      If frm.rbF1.Checked = True Then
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

      ' Today's date is printed as MM/dd/yyyy only when ImpFecHoy equals 1.
      If Compdata.ImpFecHoy = 1 Then
        b = Format(Today(), "MM/dd/yyyy")
        cuy = 488
        cux = 126
        .PrintText()
      End If

      If frm.rbE3.Checked = True Then
      Else
        If frm.rbE3.Checked = False Then
          cux = 140
          cuy = 536
          b = DatosPrep.EspNom
          .PrintText()
          ' EspCProp decides what goes on row 583. When it is False, that row gets the employer
          ' name and the formatted EspSSPatr; when it is True, it gets the preparer's own name and
          ' an extra X. In both cases EspTel is printed at column 460, row 620.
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
            'TelProp
            b = DatosPrep.EspTel
            cuy = 620
            cux = 460
            .PrintText()
          End If

          ' The address shares row 620 with the phone but starts at column 140.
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

        If frm.rbE2.Checked = True Then
          b = DatosPrep.EspPTIN
          cux = 460
          cuy = 536
          .PrintText()
        End If
      End If

      ' This repeats the watermark check for page two, adding the electronic-signature text and
      ' the submission line.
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
      ' Printing happens only here, after both pages are filled.
      .PrintNow()
    End With
  End Sub


End Module
