Partial Module PrintForms

    ''' <summary>
    ''' Fills both pages of the Spanish 941 return from the controls on frm, the employer record
    ''' SysDatos and the preparer record DatosPrep. Each print call takes its text from the shared b
    ''' and its position from cux and cuy, so those are always set before the call.
    ''' </summary>
    Public Sub Print941PR2025Esp(ByVal frm As ZenvaNor.Contribuciones941)
        FileToOpen = "Form941-25-Pag1-ESP.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' UnzipFile extracts the page-1 template named in FileToOpen. An answer of 255 is treated
        ' as a missing PDF, and ErrMsgDialog shows the message chosen by MsgId.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
        ' The same Imprimir form holds the document for both pages, so page 2 is appended to it
        ' rather than opened separately.
        Dim frmImp As ZenvaNor.Imprimir = My.Forms.Imprimir
        frmImp.InitializePDFControl()
        ' The employer number is printed one character per box, using characters 1 to 9. The
        ' uneven x offsets follow the box spacing on the template.
        b1 = SysDatos.sNumPatSS
        cuy = 76
        b = Mid(b1, 1, 1)
        cux = 164
        frmImp.PrintText()
        b = Mid(b1, 2, 1)
        cux = 189
        frmImp.PrintText()
        b = Mid(b1, 3, 1)
        cux = 225
        frmImp.PrintText()
        b = Mid(b1, 4, 1)
        cux = 251
        frmImp.PrintText()
        b = Mid(b1, 5, 1)
        cux = 276
        frmImp.PrintText()
        b = Mid(b1, 6, 1)
        cux = 302
        frmImp.PrintText()
        b = Mid(b1, 7, 1)
        cux = 328
        frmImp.PrintText()
        b = Mid(b1, 8, 1)
        cux = 352
        frmImp.PrintText()
        b = Mid(b1, 9, 1)
        cux = 378
        frmImp.PrintText()
        ' Nombre Patrono
        b = SysDatos.sNombrePat
        cuy = 100
        cux = 184
        frmImp.PrintText()
        'Poner direccion y zip del SysDatos
        b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
        cuy = 147
        cux = 84
        frmImp.PrintText()
        cuy = 177
        b = Trim(SysDatos.sCiudadP)
        cux = 84
        frmImp.PrintText()
        b = Trim(SysDatos.sPaisP)
        cux = 284
        frmImp.PrintText()
        b = SysDatos.sZipP : ZipChange(b)
        cux = 324
        frmImp.PrintText()

        ' The four quarter buttons each set the row for the single X at x 413. The rows are 18
        ' points apart.
        If frm.rbT1.Checked = True Then cuy = 100
        If frm.rbT2.Checked = True Then cuy = 118
        If frm.rbT3.Checked = True Then cuy = 136
        If frm.rbT4.Checked = True Then cuy = 154
        b = "X"
        cux = 413
        frmImp.PrintText()
        ' cu0 is the right edge for the main amount column. cu10 to cu13 are the rows of the small
        ' table, which is printed twice, at x 216 and x 358.
        cu0 = 482 : cu10 = 390 : cu11 = 411 : cu12 = 431 : cu13 = 461
        b = DTemp
        cuy = 301
        cux = 512
        frmImp.PrintText()
        ' PrintAlignRight is used for amounts so they line up against cux.
        cux = cu0
        b = frm.un77.Text : cuy = 318 : frmImp.PrintAlignRight()
        b = frm.un78.Text : cuy = 336 : frmImp.PrintAlignRight()
        cux = 216
        b = frm.un18.Text : cuy = cu10 : frmImp.PrintAlignRight()
        b = frm.un19.Text : cuy = cu11 : frmImp.PrintAlignRight()
        b = frm.un20.Text : cuy = cu12 : frmImp.PrintAlignRight()
        b = frm.un37.Text : cuy = cu13 : frmImp.PrintAlignRight()
        cux = 358
        b = frm.un24.Text : cuy = cu10 : frmImp.PrintAlignRight()
        b = frm.un25.Text : cuy = cu11 : frmImp.PrintAlignRight()
        b = frm.un26.Text : cuy = cu12 : frmImp.PrintAlignRight()
        b = frm.un39.Text : cuy = cu13 : frmImp.PrintAlignRight()
        cux = cu0
        b = frm.un73.Text : cuy = 485 : frmImp.PrintAlignRight()
        b = frm.un74.Text : cuy = 509 : frmImp.PrintAlignRight()
        b = frm.un27.Text : cuy = 526 : frmImp.PrintAlignRight()
        b = frm.un28.Text : cuy = 545 : frmImp.PrintAlignRight()
        b = frm.un29.Text : cuy = 562 : frmImp.PrintAlignRight()
        b = frm.un30.Text : cuy = 586 : frmImp.PrintAlignRight()
        b = frm.un31.Text : cuy = 604 : frmImp.PrintAlignRight()
        b = frm.un49.Text : cuy = 628 : frmImp.PrintAlignRight()
        b = frm.un79.Text : cuy = 652 : frmImp.PrintAlignRight()
        b = frm.un72.Text : cuy = 685 : frmImp.PrintAlignRight()
        b = frm.un35.Text : cuy = 703 : frmImp.PrintAlignRight()
        ' This is the only amount on this stretch placed at x 251. The two marks that follow set
        ' their own cux.
        b = frm.un36.Text : cux = 251 : cuy = 727 : frmImp.PrintAlignRight()
        cuy = 724
        ' Both options share row 724. b and cux are assigned every time, but the mark prints only
        ' for the checked button.
        b = "x" : cux = 406 : If frm.rbA1.Checked = True Then frmImp.PrintText()
        b = "x" : cux = 499 : If frm.rbA2.Checked = True Then frmImp.PrintText()

        ' A submission number starting with digits marks an e-filed return. For example,
        ' "12345..." gives Val 12345 > 0, while text with no leading digits gives 0. The watermark
        ' and the filing date and number are added at the top in reduced size 6.
        If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
            Imprimir.PrintWater()
            cux = 390 : cuy = 20
            b = "         Fecha Radicación: " & frm.lbNumSomN.Text : frmImp.PrintReduceText(6)
            cuy = 28
            b = "Número Sumisión EFile: " & frm.lbNumSom.Text : frmImp.PrintReduceText(6)
        End If

        ' Page 2 comes from the same archive. If this extraction fails, the Else below is skipped,
        ' so PrintNow is never reached and page 1 is not printed either.
        FileToOpen = "Form941-25-Pag2-ESP.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            PTy = 1 : MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0

            ' The extracted page-2 template is appended to the document frmImp already holds. Raising
            ' CurrentPageNo moves all later drawing onto that new page; without it the page-2
            ' fields would land on page 1.
            CType(frmImp.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(frmImp.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo += 1

            cuy = 47
            b = SysDatos.sNombrePat : cux = 40 : frmImp.PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 450 : frmImp.PrintText()
            ' The rbD buttons choose which deposit box gets the x. Only rbD1 also prints the four
            ' amount lines.
            If frm.rbD1.Checked = True Then
                cux = 325
                b = frm.un32.Text : cuy = 171 : frmImp.PrintAlignRight()
                b = frm.un33.Text : cuy = 189 : frmImp.PrintAlignRight()
                b = frm.un34.Text : cuy = 207 : frmImp.PrintAlignRight()
                b = frm.un75.Text : cuy = 225 : frmImp.PrintAlignRight()
                cuy = 144 : cux = 126 : b = "x" : frmImp.PrintText()
            End If
            If frm.rbD2.Checked = True Then cuy = 240 : cux = 126 : b = "x" : frmImp.PrintText()
            If frm.rbD3.Checked = True Then cuy = 90 : cux = 126 : b = "x" : frmImp.PrintText()
            ' When ck0 is checked, the box is marked and the date from mFecImp is printed through
            ' FormatFecha.
            If frm.ck0.Checked = True Then
                cuy = 283 : cux = 478 : b = "x" : frmImp.PrintText()
                cuy = 302 : cux = 257 : c = frm.mFecImp.Text : b = FormatFecha(c) : frmImp.PrintText()
            End If
            ' When ck3 is checked, the designee name and phone come from the contact person
            ' (rbPd1) or the owner (rbPd2). Otherwise only the X at row 432 is printed.
            If frm.ck3.Checked = True Then
                cuy = 378 : cux = 68 : b = "X" : frmImp.PrintText()
                cuy = 392 : cux = 185
                If frm.rbPd1.Checked = True Then b = frm.tbPerCont.Text
                If frm.rbPd2.Checked = True Then b = frm.tbDuenoRep.Text
                frmImp.PrintText()
                cux = 450
                If frm.rbPd1.Checked = True Then b = FormatTel(frm.mTelPCont.Text, 0) : frmImp.PrintText()
                If frm.rbPd2.Checked = True Then b = FormatTel(frm.mDuenoTel.Text, 0) : frmImp.PrintText()
                cuy = 416
                ' EspReg is printed one character per box across five boxes.
                c = DatosPrep.EspReg
                cux = 476 : b = Mid(c, 1, 1) : frmImp.PrintText()
                cux = 498 : b = Mid(c, 2, 1) : frmImp.PrintText()
                cux = 518 : b = Mid(c, 3, 1) : frmImp.PrintText()
                cux = 540 : b = Mid(c, 4, 1) : frmImp.PrintText()
                cux = 562 : b = Mid(c, 5, 1) : frmImp.PrintText()
            Else
                cuy = 432 : cux = 68 : b = "X" : frmImp.PrintText()
            End If

            ' rbF1 picks the contact person for the signer name, title and phone; otherwise the
            ' owner's data is used.
            If frm.rbF1.Checked = True Then
                cux = 418
                cuy = 493 : b = frm.tbPerCont.Text : frmImp.PrintText()
                cuy = 517 : b = frm.tbPerPos.Text : frmImp.PrintText()
                cuy = 541 : cux = 444 : b = FormatTel(frm.mTelPCont.Text, 0) : frmImp.PrintText()
            Else
                cux = 418
                cuy = 493 : b = frm.tbDuenoRep.Text : frmImp.PrintText()
                cuy = 517 : b = frm.tbDuenoTit.Text : frmImp.PrintText()
                cuy = 541 : cux = 444 : b = FormatTel(frm.mDuenoTel.Text, 0) : frmImp.PrintText()
            End If

            ' The signing date is today when ImpFecHoy is 1, otherwise mImpPla. An e-filed return
            ' overrides both with lbNumSomN.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then b = frm.lbNumSomN.Text
            cuy = 541 : cux = 112 : frmImp.PrintText()
            ' The preparer block prints only for rbE1 or rbE2. When EspCProp is True, the
            ' preparer's own name fills the firm line and the box at x 563 is marked, instead of
            ' the firm name and number.
            If frm.rbE1.Checked = True Or frm.rbE2.Checked = True Then

                cux = 126
                cuy = 587 : b = DatosPrep.EspNom : frmImp.PrintText()
                If DatosPrep.EspCProp = False Then
                    cuy = 634 : b = DatosPrep.EspNomPatr : cux = 126 : frmImp.PrintText()
                    b = SSFormatP(DatosPrep.EspSSPatr) : cux = 469 : frmImp.PrintText()
                    b = DatosPrep.EspTel : cuy = 659 : cux = 460 : frmImp.PrintText()
                End If
                If DatosPrep.EspCProp = True Then
                    cuy = 634 : b = DatosPrep.EspNom : cux = 126 : frmImp.PrintText()
                    b = "X" : cuy = 565 : cux = 563 : frmImp.PrintText()
                    b = DatosPrep.EspTel : cuy = 659 : cux = 460 : frmImp.PrintText()
                End If
                cux = 126
                ' The ZipChange result is assigned to b here before the zip prints.
                cuy = 658 : b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 : frmImp.PrintText()
                cuy = 682 : b = DatosPrep.EspMun : frmImp.PrintText() : cux = 350 : b = DatosPrep.EspPais : frmImp.PrintText() _
                    : cux = 459 : b = DatosPrep.EspZip : b = ZipChange(b) : frmImp.PrintText()
                ' The same date rule as the signer date is applied to the preparer date at row
                ' 610.
                If Compdata.ImpFecHoy = 1 Then
                    b = Format(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If
                If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then b = frm.lbNumSomN.Text
                cuy = 610 : cux = 460 : frmImp.PrintText()
                ' Only rbE2 adds the PTIN number at row 586.
                If frm.rbE2.Checked = True Then b = frm.tbNumPtin.Text : cux = 460 : cuy = 586 : frmImp.PrintText()
            End If

            ' For e-filed returns, page 2 gets the watermark, the electronic-signature text near
            ' the signature line and the submission number with its date at the bottom.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 507 : cux = 100 : b = " FIRMADO ELECTRONICAMENTE" : frmImp.PrintText2()
                cuy = 719 : cux = 40 : b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text : frmImp.PrintReduceText(6)
            End If

            ' This combination returns before PrintNow, so nothing is printed from here in that
            ' case.
            If frm.ck2.Checked = False And frm.rbD2.Checked = True Then Exit Sub
            frmImp.PrintNow()
            frmImp = Nothing
        End If
        End If
    End Sub

End Module
