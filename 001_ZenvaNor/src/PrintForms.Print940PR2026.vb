Imports System.Data.SqlClient
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ZenvaNor.FilesDef
Imports ZenvaNor.Variables
Imports rg = System.Text.RegularExpressions.Regex
Imports System.Text.RegularExpressions
Imports nsoftware.InQB
Imports System.Data.OleDb
Imports System.Text
Partial Module PrintForms
  
  Sub Print940PR2026(ByVal frm As Contribuciones940)

    ' Page one comes from the first template, which is extracted from the resource archive. Every
    ' later print call reads the shared b (text), cux (x) and cuy (y) values, so each field is set
    ' before its call.
    FileToOpen = "F940PR-2025-P1.pdf"

    FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)

    FileToSave = AppDir & "AimPr\" & FileToOpen


    ' A value of 255 in the shared answer variable stops printing with the missing-PDF message
    ' before anything is drawn.
    If answer = 255 Then
      MsgId = "FaltaArchivoPDF"
      ErrMsgDialog.ShowDialog()
      Exit Sub
    End If

    Dim MyForm As Imprimir = Imprimir
    PTy = 1

    ' The margins are set to zero before the PDF control is initialized, so the cux/cuy
    ' coordinates below are placed directly on the template.
    MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0 : MyForm.InitializePDFControl()



    ' Each of the nine characters of the employer number goes in its own box. For "123456789", "1"
    ' prints at x 160, "2" at 186 and "3" at 224; the wider jump before the third box is in the
    ' coordinates.
    b1 = SysDatos.sNumPatSS
    cuy = 70
    b = Mid(b1, 1, 1)

    cux = 160
    MyForm.PrintText()

    b = Mid(b1, 2, 1)

    cux = 186
    MyForm.PrintText()

    b = Mid(b1, 3, 1)

    cux = 224
    MyForm.PrintText()

    b = Mid(b1, 4, 1)

    cux = 250
    MyForm.PrintText()

    b = Mid(b1, 5, 1)

    cux = 275
    MyForm.PrintText()

    b = Mid(b1, 6, 1)

    cux = 300
    MyForm.PrintText()

    b = Mid(b1, 7, 1)

    cux = 326
    MyForm.PrintText()

    b = Mid(b1, 8, 1)

    cux = 350
    MyForm.PrintText()

    b = Mid(b1, 9, 1)

    cux = 376
    MyForm.PrintText()

    MyForm.ProgressBar1.Value = 10

    b = SysDatos.sNombrePat
    cuy = 94 : cux = 142


    ' Names longer than 27 characters print in smaller text, 2 units lower, so they fit the field.
    If Len(b) > 27 Then
      cuy += 2
      MyForm.PrintReduceText(5)
    Else
      MyForm.PrintText()
    End If

    b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
    cuy = 142 : cux = 84
    MyForm.PrintText()

    cuy = 178
    b = Trim(SysDatos.sCiudadP)
    cux = 84

    MyForm.PrintText()

    b = Trim(SysDatos.sPaisP)
    cux = 284
    MyForm.PrintText()

    b = SysDatos.sZipP

    ZipChange(b)
    cux = 324
    MyForm.PrintText()

    b = ""

    ' The four checkbox marks share x 427 and differ only in y.
    cux = 427
    If frm.ck5.Checked = True Then
      b = "X"

      cuy = 95
      MyForm.PrintText()
    End If

    If frm.ck2.Checked = True Then
      b = "X"

      cuy = 110
      MyForm.PrintText()
    End If

    If frm.ck3.Checked = True Then
      b = "X"

      cuy = 125
      MyForm.PrintText()
    End If

    If frm.ck4.Checked = True Then
      b = "X"

      cuy = 146
      MyForm.PrintText()
    End If

    If frm.ck1.Checked = True Then
      cuy = 272 : b = "P" : cux = 460

      MyForm.PrintText()

      b = "R" : cux = 496
      MyForm.PrintText()

    End If

    MyForm.ProgressBar1.Value = 20

    ' Amounts go through PrintAlignRight. Each line keeps the current cux until it is reassigned,
    ' so the values from y 442 to 629 all use the 490 column set above.
    b = FormatNumber(frm.un12.Value, 2)

    cuy = 352 : cux = 490

    MyForm.PrintAlignRight()

    b = FormatNumber(frm.un13.Value, 2)

    cuy = 423 : cux = 348
    MyForm.PrintAlignRight()
    cux = 490

    b = FormatNumber(frm.un13.Value, 2)

    cuy = 442

    MyForm.PrintAlignRight()
    b = FormatNumber(frm.un14.Value, 2)

    cuy = 465
    MyForm.PrintAlignRight()

    b = FormatNumber(frm.un15.Value, 2)
    cuy = 484
    MyForm.PrintAlignRight()

    b = FormatNumber(frm.un15.Value, 2)
    cuy = 609
    MyForm.PrintAlignRight()

    b = FormatNumber(frm.un09.Value, 2)
    cuy = 629
    MyForm.PrintAlignRight()

    ' A positive un10 prints only on the 669 line. Otherwise un11 prints on the 693 line, together
    ' with whichever of the ck6/ck7 marks are checked.
    If frm.un10.Value > 0 Then
      b = FormatNumber(frm.un10.Value, 2)
      cux = 490
      cuy = 669
      MyForm.PrintAlignRight()
    Else
      b = FormatNumber(frm.un11.Value, 2)
      cux = 318
      cuy = 693
      MyForm.PrintAlignRight()

      If frm.ck6.Checked = True Then
        b = "X"
        cuy = 694
        cux = 477
        MyForm.PrintText()

      End If

      If frm.ck7.Checked = True Then
        b = "X"
        cuy = 694
        cux = 534
        MyForm.PrintText()

      End If

    End If

    ' Val reads only the leading number of the first five characters. "03/15/2026" gives 3 and
    ' turns on the e-file stamp, while an empty label gives 0 and skips it.
    If Val(Strings.Left(frm.lbFechaSom.Text, 5)) > 0 Then
      Imprimir.PrintWater()


      cuy = 15 : cux = 40
      b = "Fecha Radicación: " & frm.lbFechaSom.Text
      MyForm.PrintReduceText(7)
      cuy = 25 : cux = 40
      b = "Número Sumisión EFile: " & frm.lbNumSomN.Text
      MyForm.PrintReduceText(7)

    End If


    MyForm.ProgressBar1.Value = 40
    ' Page two follows the same extract-and-check steps as page one, using the second template.
    FileToOpen = "F940PR-2025-P2.pdf"

    FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)

    FileToSave = AppDir & "AimPr\" & FileToOpen

    If answer = 255 Then
      MsgId = "FaltaArchivoPDF"
      ErrMsgDialog.ShowDialog()
      Exit Sub
    End If
    PTy = 1

    MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0


    ' Page 1 of the second template is appended, and the current page is moved forward so the
    ' following prints land on it rather than on page one.
    MyForm.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
    MyForm.PdfPrinter.Document.CurrentPageNo += 1

    b = SysDatos.sDuenoNom : cuy = 60 : cux = 84
    MyForm.PrintText()

    b = SSFormatP(SysDatos.sNumPatSS) : cux = 420
    MyForm.PrintText()

    MyForm.ProgressBar1.Value = 60


    cux = 365
    ' The five amounts print only when un21 is above 500, and they share the x 365 column.
    If frm.un21.Value > 500.0F Then
      b = FormatNumber(frm.un17.Value, 2) : cuy = 124
      MyForm.PrintAlignRight()

      b = FormatNumber(frm.un18.Value, 2) : cuy = 148
      MyForm.PrintAlignRight()


      b = FormatNumber(frm.un19.Value, 2) : cuy = 172
      MyForm.PrintAlignRight()
      b = FormatNumber(frm.un20.Value, 2) : cuy = 197
      MyForm.PrintAlignRight()

      b = FormatNumber(frm.un21.Value, 2) : cuy = 220
      MyForm.PrintAlignRight()
    End If

    ' When ck8 is checked, the contact name, phone and five separate characters of EspPPrac are
    ' printed. Otherwise only the mark at y 330 is printed.
    If frm.ck8.Checked = True Then
      cuy = 289 : cux = 61 : b = "X"
      MyForm.PrintText()

      cuy = 286 : cux = 262 : b = frm.tbPerCont.Text
      MyForm.PrintText()


      cux = 442
      b = FormatTel(frm.mTelPCont.Text, 0)
      MyForm.PrintText()

      cuy = 310 : cux = 433 : b = Mid(FilesDef.DatosPrep.EspPPrac, 1, 1)
      MyForm.PrintText()

      cux = 462 : b = Mid(FilesDef.DatosPrep.EspPPrac, 2, 1)
      MyForm.PrintText()

      cux = 490 : b = Mid(FilesDef.DatosPrep.EspPPrac, 3, 1)
      MyForm.PrintText()

      cux = 519 : b = Mid(FilesDef.DatosPrep.EspPPrac, 4, 1)
      MyForm.PrintText()

      cux = 548 : b = Mid(FilesDef.DatosPrep.EspPPrac, 5, 1)
      MyForm.PrintText()


    Else
      cuy = 330 : cux = 61 : b = "X"
      MyForm.PrintText()

    End If

    ' rbF1 picks the signer block: the contact person's name, position and phone, or the owner's
    ' name, title and phone.
    If frm.rbF1.Checked = True Then
      cux = 396

      cuy = 418 : b = frm.tbPerCont.Text
      MyForm.PrintText()

      cuy = 441 : b = frm.tbPerPos.Text
      MyForm.PrintText()

      cuy = 465 : cux = 436

      b = FormatTel(frm.mTelPCont.Text, 0)
      MyForm.PrintText()

    Else
      cux = 396
      cuy = 418 : b = frm.tbDuenoRep.Text
      MyForm.PrintText()

      cuy = 441 : b = frm.tbDuenoTit.Text
      MyForm.PrintText()

      cuy = 465 : cux = 436

      b = FormatTel(frm.mDuenoTel.Text, 0)
      MyForm.PrintText()

    End If

    MyForm.ProgressBar1.Value = 75

    ' Depending on ImpFecHoy, the date is today's date or the submission date. It is kept in
    ' valor16 so the e-file stamp below can print it again.
    If Compdata.ImpFecHoy = 1 Then
      b = Format(Today, "MM/dd/yyyy")
    Else
      b = frm.lbFechaSom.Text
    End If

    cuy = 471 : cux = 126
    MyForm.PrintText()
    valor16 = b
    ' When rbE3 is checked, the whole preparer section is left blank.
    If frm.rbE3.Checked = True Then
    Else
      If frm.rbE3.Checked = False Then

        cux = 150 : cuy = 548 : b = DatosPrep.EspNom
        MyForm.PrintText()

        ' Without EspCProp, the firm's name, SS number and phone are printed. With EspCProp, the
        ' preparer's own name fills the firm line and an X is marked at (560, 512).
        If DatosPrep.EspCProp = False Then
          cuy = 609 : b = DatosPrep.EspNomPatr : cux = 150

          MyForm.PrintText()

          b = SSFormatP(DatosPrep.EspSSPatr) : cux = 460

          MyForm.PrintText()

          b = DatosPrep.EspTel : cuy = 633 : cux = 460
          MyForm.PrintText()

        End If

        If DatosPrep.EspCProp = True Then

          b = DatosPrep.EspNom : cux = 150

          cuy = 609 : MyForm.PrintText()

          b = "X" : cuy = 512 : cux = 560

          MyForm.PrintText()

          b = DatosPrep.EspTel : cuy = 633 : cux = 460

          MyForm.PrintText()

        End If


        cux = 150 : cuy = 633 : b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2

        MyForm.PrintText()

        cuy = 657 : b = DatosPrep.EspMun

        MyForm.PrintText()

        cux = 315 : b = DatosPrep.EspPais

        MyForm.PrintText()

        cux = 460 : b = DatosPrep.EspZip

        b = ZipChange(b)

        MyForm.PrintText()

      End If

      If frm.rbE2.Checked = True Then
        b = DatosPrep.EspPTIN
        cux = 460 : cuy = 536
        MyForm.PrintText()

      End If
      b = DatosPrep.EspPTIN
      cux = 460 : cuy = 549

      MyForm.PrintText()

    End If

    ' Page two carries its own e-file stamp. The preparer signature line is stamped only when a
    ' preparer section was printed.
    If Val(Strings.Left(frm.lbFechaSom.Text, 5)) > 0 Then
      Imprimir.PrintWater()


      If frm.rbE3.Checked = False Then
        cuy = 579 : cux = 150 : b = " FIRMADO ELECTRONICAMENTE"
        MyForm.PrintText2()

        b = valor16
        cux = 460
        MyForm.PrintText()

      End If


      cuy = 426 : cux = 120
      b = " FIRMADO ELECTRONICAMENTE"
      MyForm.PrintText2()

      cuy = 30 : cux = 40
      b = " EFile: Número Sumisión y Fecha: " & frm.lbFechaSom.Text & " " & frm.lbNumSomN.Text
      MyForm.PrintReduceText(7)

    End If

    MyForm.ProgressBar1.Value = 100


    ' Printing starts only after both pages are filled. Clearing MyForm releases only this local
    ' reference.
    MyForm.PrintNow()

    MyForm = Nothing

  End Sub
End Module
