Imports ZenvaNor.FilesDef
Imports ZenvaNor.Variables
Imports ZenvaNor.AimFunctions
Partial Module PrintForms
    ''' <summary>
    ''' Builds a three-page 941-PR printout by extracting each page's PDF template, writing values
    ''' at fixed coordinates, and then sending the combined document to print. Every print call
    ''' reads its text from Variables.b and its position from Variables.cux and Variables.cuy, so
    ''' each value and coordinate must be set before the call, and each carries over to later calls
    ''' until it is changed. Page one is written after InitializePDFControl. Pages two and three are
    ''' appended to the same document, and the current page number is advanced so that later writes
    ''' land on the new page. When the submission number is positive, each page gets a watermark and
    ''' an e-file stamp, and the run ends either with PrintNow or with an early exit that skips
    ''' printing.
    ''' </summary>
    Public Sub Print941PR2022(ByVal frm As Contribuciones941)
        '------------------------000----------------------------------------------
        Variables.FileToOpen = "Form941PR-22-Mar-Pag1.pdf"
        ' UnzipFile extracts the template named in FileToOpen from Imp94x22.dll, and the next line
        ' points FileToSave at the AimPr copy used by the PDF calls.
        FilesDef.UnzipFile(Variables.AppDir & "AimPFiles\Imp94x22.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
        ' A value of 255 left in answer after extraction makes the routine show the
        ' FaltaArchivoPDF message and stop with nothing printed; the same check repeats for pages
        ' two and three, where an exit abandons the pages already filled.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF" : ErrMsgDialog.ShowDialog() : Exit Sub
        End If
        With Imprimir
            .InitializePDFControl()
            ' The employer number prints one character per box: Mid takes characters 1 through 9
            ' and sends each to its own x, so the third character lands at x=225 on row y=76;
            ' characters past the ninth are dropped, and a shorter value leaves the remaining
            ' boxes empty.
            Variables.b1 = FilesDef.SysDatos.sNumPatSS
            Variables.cuy = 76 : Variables.b = Mid(Variables.b1, 1, 1) : Variables.cux = 164 : .PrintText()
            Variables.b = Mid(Variables.b1, 2, 1) : Variables.cux = 189 : .PrintText()
            Variables.b = Mid(Variables.b1, 3, 1) : Variables.cux = 225 : .PrintText()
            Variables.b = Mid(Variables.b1, 4, 1) : Variables.cux = 251 : .PrintText()
            Variables.b = Mid(Variables.b1, 5, 1) : Variables.cux = 276 : .PrintText()
            Variables.b = Mid(Variables.b1, 6, 1) : Variables.cux = 302 : .PrintText()
            Variables.b = Mid(Variables.b1, 7, 1) : Variables.cux = 328 : .PrintText()
            Variables.b = Mid(Variables.b1, 8, 1) : Variables.cux = 352 : .PrintText()
            Variables.b = Mid(Variables.b1, 9, 1) : Variables.cux = 378 : .PrintText()
            Variables.b = FilesDef.SysDatos.sNombrePat : Variables.cuy = 100 : Variables.cux = 184 : .PrintText()
            Variables.b = Trim(FilesDef.SysDatos.sDir1P) & " " & Trim(FilesDef.SysDatos.sDir2P) : Variables.cuy = 147 : Variables.cux = 84 : .PrintText()
            Variables.cuy = 177 : Variables.b = Trim(FilesDef.SysDatos.sCiudadP) : Variables.cux = 84 : .PrintText()
            Variables.b = Trim(FilesDef.SysDatos.sPaisP) : Variables.cux = 284 : .PrintText()
            ' The zip code prints at x=324 on the same row as the city at x=84 and the country at
            ' x=284.
            Variables.b = FilesDef.SysDatos.sZipP : AimFunctions.ZipChange(Variables.b) : Variables.cux = 324 : .PrintText()
            ' The checked quarter button picks the row of the quarter box (100, 118, 136 or 154),
            ' and the X printed next at x=413 marks it.
            If frm.rbT1.Checked Then Variables.cuy = 100
            If frm.rbT2.Checked Then Variables.cuy = 118
            If frm.rbT3.Checked Then Variables.cuy = 136
            If frm.rbT4.Checked Then Variables.cuy = 154
            Variables.b = "X" : Variables.cux = 413 : .PrintText()
            ' DTemp, a shared value set outside this routine, is printed at (490,274).
            Variables.b = Variables.DTemp : Variables.cuy = 274 : Variables.cux = 490 : .PrintText()
            ' Amounts print right-aligned in columns: cux is set once per column (216, then 358,
            ' then 488) and only cuy changes between rows, so each field's text is printed exactly
            ' as it appears on the screen.
            Variables.cux = 216
            Variables.b = frm.un18.Text : Variables.cuy = 371 : .PrintAlignRight()
            Variables.b = frm.un43.Text : Variables.cuy = 392 : .PrintAlignRight()
            Variables.b = frm.un44.Text : Variables.cuy = 419 : .PrintAlignRight()
            Variables.b = frm.un19.Text : Variables.cuy = 443 : .PrintAlignRight()
            Variables.b = frm.un20.Text : Variables.cuy = 467 : .PrintAlignRight()
            Variables.b = frm.un37.Text : Variables.cuy = 491 : .PrintAlignRight()
            Variables.cux = 358
            Variables.b = frm.un24.Text : Variables.cuy = 371 : .PrintAlignRight()
            Variables.b = frm.un25.Text : Variables.cuy = 443 : .PrintAlignRight()
            Variables.b = frm.un26.Text : Variables.cuy = 467 : .PrintAlignRight()
            Variables.b = frm.un39.Text : Variables.cuy = 491 : .PrintAlignRight()
            Variables.cux = 488
            Variables.b = frm.un73.Text : Variables.cuy = 521 : .PrintAlignRight()
            Variables.b = frm.un74.Text : Variables.cuy = 548 : .PrintAlignRight()
            Variables.b = frm.un27.Text : Variables.cuy = 566 : .PrintAlignRight()
            Variables.b = frm.un28.Text : Variables.cuy = 584 : .PrintAlignRight()
            Variables.b = frm.un29.Text : Variables.cuy = 602 : .PrintAlignRight()
            Variables.b = frm.un30.Text : Variables.cuy = 626 : .PrintAlignRight()
            Variables.b = frm.un31.Text : Variables.cuy = 644 : .PrintAlignRight()
            Variables.b = frm.un49.Text : Variables.cuy = 668 : .PrintAlignRight()
            Variables.b = frm.un50.Text : Variables.cuy = 691 : .PrintAlignRight()
            ' E-file stamping depends on the first five characters of the submission number: Val
            ' of "12345..." gives 12345 and stamps, while an empty or non-numeric start gives 0
            ' and skips it; the same test is repeated on each page.
            If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                Variables.cuy = 210 : Variables.cux = 410
                Variables.b = "Fecha Radicación: " & frm.lbNumSomN.Text : .PrintReduceText(6)
                Variables.cuy = 220 : Variables.cux = 410 : Variables.b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                .PrintReduceText(6)
            End If
            '------------------------/000----------------------------------------------
            Variables.FileToOpen = "Form941PR-22-Mar-Pag2.pdf"
            FilesDef.UnzipFile(Variables.AppDir & "AimPFiles\Imp94x22.dll", Variables.FileToOpen)
            Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
            If Variables.answer = 255 Then
                Variables.MsgId = "FaltaArchivoPDF" : ErrMsgDialog.ShowDialog() : Exit Sub
            End If
            ' Before appending, PTy is set to 1 and all margins to zero, the same settings used
            ' again for page three.
            Variables.PTy = 1
            Variables.MargL = 0 : Variables.MargR = 0 : Variables.MargT = 0 : Variables.MargB = 0
            ' Page one of the extracted template is appended to the open document and the current
            ' page number moved forward by one, so every following print call writes on this new
            ' page rather than on the previous one.
            .PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            ' Each continuation page repeats the owner name at the top left and the employer
            ' number, here formatted by SSFormatP, at x=450 on row y=47.
            Variables.cuy = 47 : Variables.b = FilesDef.SysDatos.sDuenoNom : Variables.cux = 40 : .PrintText()
            Variables.b = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS) : Variables.cux = 450 : .PrintText()
            Variables.cux = 488
            Variables.b = frm.un51.Text : Variables.cuy = 99 : .PrintAlignRight()
            Variables.b = frm.un52.Text : Variables.cuy = 165 : .PrintAlignRight()
            Variables.b = frm.un53.Text : Variables.cuy = 192 : .PrintAlignRight()
            Variables.b = frm.un17.Text : Variables.cuy = 231 : .PrintAlignRight()
            Variables.b = frm.un60.Text : Variables.cuy = 279 : .PrintAlignRight()
            Variables.b = frm.un62.Text : Variables.cuy = 383 : .PrintAlignRight()
            ' The single PrintAlignRight below takes its value and position from these two lines:
            ' un35 sets (488,464), and a positive un36 overrides it with (354,491) because its
            ' assignment runs second.
            If Val(frm.un35.Text) > 0 Then Variables.b = frm.un35.Text : Variables.cuy = 464 : Variables.cux = 488
            If Val(frm.un36.Text) > 0 Then Variables.b = frm.un36.Text : Variables.cuy = 491 : Variables.cux = 354
            .PrintAlignRight()
            ' When un36 is positive, rbA1 puts the X at y=492, otherwise the X goes to y=507, both
            ' at x=498.
            If Val(frm.un36.Text) > 0 Then
                Variables.cux = 498
                If frm.rbA1.Checked Then Variables.b = "X" : Variables.cuy = 492 : .PrintText() Else Variables.b = "X" : Variables.cuy = 507 : .PrintText()
            End If
            If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                ' Page two's e-file line joins the submission number and date into one string at
                ' (80,756).
                Imprimir.PrintWater()
                Variables.cuy = 756 : Variables.cux = 80
                Variables.b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text : .PrintReduceText(6)
            End If
            Variables.cux = 125
            ' Unless rbD2 is checked, the un31 amount picks the deposit box: for example 2400
            ' marks the box at y=558, while 2500 or more marks y=612 and prints un32, un33, un34
            ' and their total in column x=323.
            If frm.un31.Value < 2500 And Not frm.rbD2.Checked Then
                Variables.b = "X" : Variables.cuy = 558 : .PrintText()
            End If
            If frm.un31.Value >= 2500 And Not frm.rbD2.Checked Then
                Variables.b = "X" : Variables.cuy = 612 : .PrintText()
                Variables.cux = 323
                ' valCal9 accumulates the three values as they are printed; with 1000, 800 and 700
                ' it reaches 2500 and is printed at y=691 with two decimals by FormatNumber.
                Variables.valCal9 = 0
                Variables.b = frm.un32.Value : Variables.valCal9 = Variables.valCal9 + Variables.b
                Variables.b = FormatNumber(Variables.b, 2) : Variables.cuy = 638 : .PrintAlignRight()
                Variables.b = frm.un33.Value : Variables.valCal9 = Variables.valCal9 + Variables.b
                Variables.b = FormatNumber(Variables.b, 2) : Variables.cuy = 655 : .PrintAlignRight()
                Variables.b = frm.un34.Value : Variables.valCal9 = Variables.valCal9 + Variables.b
                Variables.b = FormatNumber(Variables.b, 2) : Variables.cuy = 673 : .PrintAlignRight()
                Variables.b = Variables.valCal9 : Variables.cuy = 691
                Variables.b = FormatNumber(Variables.b, 2) : .PrintAlignRight()
            End If
            ' rbD2 marks its own box at y=707 using the x=125 set above, and it also suppresses
            ' both amount boxes.
            If frm.rbD2.Checked Then Variables.cuy = 707 : Variables.b = "X" : .PrintText()
            '----------------------/001-/Form941PR-22-Mar-Pag3--------------------
            Variables.FileToOpen = "Form941PR-22-Mar-Pag3.pdf"
            FilesDef.UnzipFile(Variables.AppDir & "AimPFiles\Imp94x22.dll", Variables.FileToOpen)
            Variables.FileToSave = Variables.AppDir & "AimPr\" & Variables.FileToOpen
            If Variables.answer = 255 Then
                Variables.MsgId = "FaltaArchivoPDF" : ErrMsgDialog.ShowDialog() : Exit Sub
            End If
            Variables.PTy = 1
            Variables.MargL = 0 : Variables.MargR = 0 : Variables.MargT = 0 : Variables.MargB = 0
            .PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            Variables.cuy = 47 : Variables.b = FilesDef.SysDatos.sDuenoNom : Variables.cux = 40 : .PrintText()
            Variables.b = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS) : Variables.cux = 450 : .PrintText()
            ' A non-empty mFecImp marks the box at (477,78) and prints that date, formatted by
            ' FormatFecha, at (260,98).
            If frm.mFecImp.Text <> "" Then
                Variables.cuy = 78 : Variables.cux = 477 : Variables.b = "X" : .PrintText()
                Variables.cuy = 98 : Variables.cux = 260
                Variables.b = AimFunctions.FormatFecha(frm.mFecImp.Text) : .PrintText()
            End If
            Variables.cux = 488
            Variables.b = frm.un65.Text : Variables.cuy = 142 : .PrintAlignRight()
            Variables.b = frm.un66.Text : Variables.cuy = 166 : .PrintAlignRight()
            Variables.b = frm.un69.Text : Variables.cuy = 228 : .PrintAlignRight()
            Variables.b = frm.un70.Text : Variables.cuy = 254 : .PrintAlignRight()
            Variables.b = frm.un71.Text : Variables.cuy = 279 : .PrintAlignRight()
            ' With ck3 checked, the designee section gets an X at y=421 plus the contact name and
            ' phone from the rbPd1 or rbPd2 source; otherwise only the X at y=474 is printed.
            If frm.ck3.Checked Then
                Variables.cuy = 421 : Variables.cux = 68 : Variables.b = "X" : .PrintText()
                Variables.cuy = 434 : Variables.cux = 185
                If frm.rbPd1.Checked Then Variables.b = frm.tbPerCont.Text
                If frm.rbPd2.Checked Then Variables.b = frm.tbDuenoRep.Text
                .PrintText()
                Variables.cux = 450
                If frm.rbPd1.Checked Then Variables.b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0) : .PrintText()
                If frm.rbPd2.Checked Then Variables.b = AimFunctions.FormatTel(frm.mDuenoTel.Text, 0) : .PrintText()
                ' EspReg is split into five single characters placed at x=476 through 562 on row
                ' y=458.
                Variables.cuy = 458 : Variables.c = FilesDef.DatosPrep.EspReg
                Variables.cux = 476 : Variables.b = Mid(Variables.c, 1, 1) : .PrintText()
                Variables.cux = 498 : Variables.b = Mid(Variables.c, 2, 1) : .PrintText()
                Variables.cux = 518 : Variables.b = Mid(Variables.c, 3, 1) : .PrintText()
                Variables.cux = 540 : Variables.b = Mid(Variables.c, 4, 1) : .PrintText()
                Variables.cux = 562 : Variables.b = Mid(Variables.c, 5, 1) : .PrintText()
            Else
                Variables.cuy = 474 : Variables.cux = 68 : Variables.b = "X" : .PrintText()
            End If
            ' The signer block takes the contact person's name, position and phone when rbF1 is
            ' checked, and the owner representative's name, title and phone otherwise.
            If frm.rbF1.Checked Then
                Variables.cux = 408 : Variables.cuy = 536 : Variables.b = frm.tbPerCont.Text : .PrintText()
                Variables.cuy = 560 : Variables.b = frm.tbPerPos.Text : .PrintText()
                Variables.cuy = 583 : Variables.cux = 444
                Variables.b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0) : .PrintText()
            Else
                Variables.cux = 408 : Variables.cuy = 536 : Variables.b = frm.tbDuenoRep.Text : .PrintText()
                Variables.cuy = 560 : Variables.b = frm.tbDuenoTit.Text : .PrintText()
                Variables.cuy = 583 : Variables.cux = 444
                Variables.b = AimFunctions.FormatTel(frm.mDuenoTel.Text, 0) : .PrintText()
            End If
            ' The signer date has three sources: today's date in MM/dd/yyyy when ImpFecHoy is 1,
            ' otherwise the mImpPla date. Either one is replaced by lbNumSomN when the submission
            ' number is positive.
            If FilesDef.Compdata.ImpFecHoy = 1 Then
                Variables.b = Format(Today, "MM/dd/yyyy")
            Else
                Variables.b = AimFunctions.FormatFecha(frm.mImpPla.Text)
            End If
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then Variables.b = frm.lbNumSomN.Text
            Variables.cuy = 584 : Variables.cux = 132 : .PrintText()
            ' The preparer block prints only when rbE1 or rbE2 is checked. EspCProp decides
            ' whether the firm line shows a separate employer's name, number and phone, or repeats
            ' the preparer's name and marks the box at (563,607).
            If frm.rbE1.Checked Or frm.rbE2.Checked Then
                Variables.cux = 126 : Variables.cuy = 629
                Variables.b = FilesDef.DatosPrep.EspNom : .PrintText()
                If FilesDef.DatosPrep.EspCProp = False Then
                    Variables.cuy = 676
                    Variables.b = FilesDef.DatosPrep.EspNomPatr : Variables.cux = 126 : .PrintText()
                    Variables.b = AimFunctions.SSFormatP(FilesDef.DatosPrep.EspSSPatr) : Variables.cux = 460 : .PrintText()
                    Variables.b = FilesDef.DatosPrep.EspTel : Variables.cuy = 700 : Variables.cux = 460 : .PrintText()
                End If
                If FilesDef.DatosPrep.EspCProp Then
                    Variables.cuy = 676 : Variables.b = FilesDef.DatosPrep.EspNom : Variables.cux = 126 : .PrintText()
                    Variables.b = "X" : Variables.cuy = 607 : Variables.cux = 563 : .PrintText()
                    Variables.b = FilesDef.DatosPrep.EspTel : Variables.cuy = 700 : Variables.cux = 460 : .PrintText()
                End If
                ' The preparer address shares row y=700 with the phone printed above, with the
                ' address starting at x=126 and the phone at x=460.
                Variables.cux = 126 : Variables.cuy = 700
                Variables.b = FilesDef.DatosPrep.EspDir1 & " " & FilesDef.DatosPrep.EspDir2 : .PrintText()
                Variables.cuy = 724 : Variables.b = FilesDef.DatosPrep.EspMun : .PrintText()
                Variables.cux = 350 : Variables.b = FilesDef.DatosPrep.EspPais : .PrintText()
                Variables.cux = 460
                Variables.b = FilesDef.DatosPrep.EspZip : Variables.b = AimFunctions.ZipChange(Variables.b) : .PrintText()
                If FilesDef.Compdata.ImpFecHoy = 1 Then
                    Variables.b = Format(Today, "MM/dd/yyyy")
                Else
                    Variables.b = AimFunctions.FormatFecha(frm.mImpPla.Text)
                End If
                ' The preparer date follows the same precedence as the signer date and prints at
                ' (460,652).
                If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then Variables.b = frm.lbNumSomN.Text
                Variables.cuy = 652 : Variables.cux = 460 : .PrintText()
                ' Under rbE2, tbNumPtin prints at (460,628), one row above the date.
                If frm.rbE2.Checked Then Variables.b = frm.tbNumPtin.Text : Variables.cux = 460 : Variables.cuy = 628 : .PrintText()
            End If
            If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                ' Page three adds the electronic-signature text at (120,544) and the e-file line
                ' at (80,744), which is 12 units higher than on page two.
                Imprimir.PrintWater()
                Variables.cuy = 544 : Variables.cux = 120
                Variables.b = " FIRMADO ELECTRONICAMENTE" : .PrintText2()
                Variables.cuy = 744 : Variables.cux = 80
                Variables.b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text : .PrintReduceText(6)
            End If
            ' When ck2 is unchecked and rbD2 is checked, the routine returns after filling all
            ' three pages without calling PrintNow, so nothing is sent to print.
            If Not frm.ck2.Checked And frm.rbD2.Checked Then Exit Sub
            .PrintNow()
        End With
    End Sub
End Module
