Imports Gnostice.PDFOne


Partial Module PrintForms

    ''' <summary>
    ''' Fills in a three-page quarterly payroll tax return from the Contribuciones941 form, employer
    ''' data in FilesDef.SysDatos, preparer data in DatosPrep, and then prints it. Each page's PDF
    ''' template is extracted from the same archive into the AimPr folder; page 1 starts the
    ''' document and pages 2 and 3 are appended to it. Every value is written through Imprimir calls
    ''' that take no arguments, so before each call the code sets the shared text b and the position
    ''' cux, cuy. Page 2 is reached only if page 1's template was found, and page 3 only if page 2's
    ''' was. When the return carries a submission number, each page also gets the watermark and
    ''' e-file text.
    ''' </summary>
    Public Sub Print941PR2021Jun(ByVal frm As Contribuciones941)
        ' FileToSave names the extracted copy under AimPr, and the later pages are appended from
        ' that path as well. After each extraction, an answer of 255 is the signal that the
        ' template is missing.
        FileToOpen = "Form941PR-21-Jun-Pag1.pdf"
        Call FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x21.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            With Imprimir
                Call .InitializePDFControl()
                b1 = FilesDef.SysDatos.sNumPatSS

                ' Each of the first nine characters of the employer number goes in its own box on
                ' one row. The box gaps are uneven, so every x value is set by hand.
                cuy = 76
                b = Mid(b1, 1, 1) : cux = 164 : Call .PrintText()
                b = Mid(b1, 2, 1) : cux = 189 : Call .PrintText()
                b = Mid(b1, 3, 1) : cux = 225 : Call .PrintText()
                b = Mid(b1, 4, 1) : cux = 251 : Call .PrintText()
                b = Mid(b1, 5, 1) : cux = 276 : Call .PrintText()
                b = Mid(b1, 6, 1) : cux = 302 : Call .PrintText()
                b = Mid(b1, 7, 1) : cux = 328 : Call .PrintText()
                b = Mid(b1, 8, 1) : cux = 352 : Call .PrintText()
                b = Mid(b1, 9, 1) : cux = 378 : Call .PrintText()
                b = FilesDef.SysDatos.sDuenoNom : cuy = 100 : cux = 184 : Call .PrintText()
                b = FilesDef.SysDatos.sNombrePat : cuy = 124 : cux = 150 : Call .PrintText()
                b = Trim(FilesDef.SysDatos.sDir1P) & " " & Trim(FilesDef.SysDatos.sDir2P) : cuy = 147 : cux = 84 : Call .PrintText()
                cuy = 177 : b = Trim(FilesDef.SysDatos.sCiudadP) : cux = 84 : Call .PrintText()
                b = Trim(FilesDef.SysDatos.sPaisP) : cux = 284 : Call .PrintText()
                b = FilesDef.SysDatos.sZipP : Call ZipChange(b) : cux = 324 : Call .PrintText()

                ' The checked quarter button picks the row for the mark. All four rows share the
                ' same x of 413.
                If frm.rbT1.Checked = True Then cuy = 100
                If frm.rbT2.Checked = True Then cuy = 118
                If frm.rbT3.Checked = True Then cuy = 136
                If frm.rbT4.Checked = True Then cuy = 154
                b = ChrW(88) : cux = 413 : Call .PrintText()

                b = DTemp : cuy = 274 : cux = 490 : Call .PrintText()

                ' The amounts in each column share one x position, so only cuy changes between
                ' them until cux is set for the next column.
                cux = 216
                b = frm.un18.Text : cuy = 368 : Call .PrintAlignRight()
                b = frm.un43.Text : cuy = 392 : Call .PrintAlignRight()
                b = frm.un44.Text : cuy = 419 : Call .PrintAlignRight()
                b = frm.un19.Text : cuy = 443 : Call .PrintAlignRight()
                b = frm.un20.Text : cuy = 467 : Call .PrintAlignRight()
                b = frm.un37.Text : cuy = 491 : Call .PrintAlignRight()
                cux = 358
                b = frm.un24.Text : cuy = 368 : Call .PrintAlignRight()
                b = frm.un25.Text : cuy = 443 : Call .PrintAlignRight()
                b = frm.un26.Text : cuy = 467 : Call .PrintAlignRight()
                b = frm.un39.Text : cuy = 491 : Call .PrintAlignRight()

                cux = 488
                b = frm.un73.Text : cuy = 521 : Call .PrintAlignRight()
                b = frm.un74.Text : cuy = 548 : Call .PrintAlignRight()
                b = frm.un27.Text : cuy = 566 : Call .PrintAlignRight()
                b = frm.un28.Text : cuy = 584 : Call .PrintAlignRight()
                b = frm.un29.Text : cuy = 602 : Call .PrintAlignRight()
                b = frm.un30.Text : cuy = 626 : Call .PrintAlignRight()
                b = frm.un31.Text : cuy = 644 : Call .PrintAlignRight()
                b = frm.un49.Text : cuy = 668 : Call .PrintAlignRight()
                b = frm.un50.Text : cuy = 692 : Call .PrintAlignRight()
                b = frm.un51.Text : cuy = 710 : Call .PrintAlignRight()

                ' Val reads only the first five characters of the submission label. For example,
                ' "00012…" gives 12, so the e-file marks print, while text that starts with a
                ' letter gives 0 and skips them.
                If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                    Imprimir.PrintWater()
                    ' PrintReduceText(6) writes these labels in a smaller size, so they fit beside
                    ' the header boxes.
                    cuy = 210 : cux = 410 : b = "Fecha Radicación: " & frm.lbNumSomN.Text : Call .PrintReduceText(6)
                    cuy = 220 : cux = 410 : b = "Número Sumisión EFile: " & frm.lbNumSom.Text : Call .PrintReduceText(6)
                End If

                FileToOpen = "Form941PR-21-Jun-Pag2.pdf"
                Call FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x21.dll", FileToOpen)
                FileToSave = AppDir & "AimPr\" & FileToOpen

                If answer = 255 Then
                    MsgId = "FaltaArchivoPDF"
                    ErrMsgDialog.ShowDialog()
                Else
                    ' The print settings are reset before the template page is appended.
                    ' CurrentPageNo is then moved to the new page; without that step, the text
                    ' below would land on page 1.
                    PTy = 1
                    MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
                    .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
                    ' Pages 2 and 3 both repeat the owner's name and the formatted employer number
                    ' on the same header row.
                    cuy = 47
                    b = FilesDef.SysDatos.sDuenoNom : cux = 40 : Call .PrintText()
                    b = SSFormatP(FilesDef.SysDatos.sNumPatSS) : cux = 450 : Call .PrintText()

                    cux = 488
                    b = frm.un52.Text : cuy = 86 : Call .PrintAlignRight()
                    b = frm.un52.Text : cuy = 155 : Call .PrintAlignRight()
                    b = frm.un53.Text : cuy = 182 : Call .PrintAlignRight()
                    b = frm.un17.Text : cuy = 221 : Call .PrintAlignRight()
                    b = frm.un60.Text : cuy = 269 : Call .PrintAlignRight()
                    b = frm.un61.Text : cuy = 290 : Call .PrintAlignRight()
                    b = frm.un62.Text : cuy = 365 : Call .PrintAlignRight()
                    b = frm.un63.Text : cuy = 392 : Call .PrintAlignRight()
                    b = frm.un64.Text : cuy = 419 : Call .PrintAlignRight()
                    If Val(frm.un35.Text) > 0 Then
                        b = frm.un35.Text : cuy = 446 : cux = 488
                    End If
                    If Val(frm.un36.Text) > 0 Then
                        b = frm.un36.Text : cuy = 473 : cux = 358
                    End If
                    Call .PrintAlignRight()
                    ' When un36 is positive, rbA1 picks between the two option rows, 474 or 490,
                    ' for the mark next to that amount.
                    If Val(frm.un36.Text) > 0 Then
                        cux = 499
                        If frm.rbA1.Checked = True Then
                            b = ChrW(88) : cuy = 474 : Call .PrintText()
                        Else
                            b = ChrW(88) : cuy = 490 : Call .PrintText()
                        End If
                    End If

                    ' The un31 total and rbD2 decide which deposit box is marked. For example,
                    ' 2499.99 marks row 540, 2500 marks row 595 and prints the breakdown, and a
                    ' checked rbD2 marks row 690 instead of either.
                    cux = 124
                    If frm.un31.Value < 2500 And frm.rbD2.Checked = False Then
                        b = ChrW(88) : cuy = 540 : Call .PrintText()
                    End If
                    If frm.un31.Value >= 2500 And frm.rbD2.Checked = False Then
                        b = ChrW(88) : cuy = 595 : Call .PrintText()
                        ' valCal9 adds the three amounts as they are printed. For example, 1000 +
                        ' 1200 + 900 gives 3100.00 on the total row at y 674. Each b is a number
                        ' until FormatNumber turns it into text with two decimals.
                        cux = 333 : valCal9 = 0
                        b = frm.un32.Value : valCal9 = valCal9 + b : b = FormatNumber(b, 2)
                        cuy = 620 : Call .PrintAlignRight()
                        b = frm.un33.Value : valCal9 = valCal9 + b : b = FormatNumber(b, 2)
                        cuy = 638 : Call .PrintAlignRight()
                        b = frm.un34.Value : valCal9 = valCal9 + b : b = FormatNumber(b, 2)
                        cuy = 656 : Call .PrintAlignRight()
                        b = valCal9 : cuy = 674 : b = FormatNumber(b, 2) : Call .PrintAlignRight()
                    End If
                    If frm.rbD2.Checked = True Then
                        cuy = 690
                        b = ChrW(88) : Call .PrintText()
                    End If
                    ' Same e-file test as page 1. Here the submission number and date go on one
                    ' footer line near the bottom of the page.
                    If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                        Imprimir.PrintWater()
                        cuy = 740 : cux = 80 : b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text : Call .PrintReduceText(6)
                    End If

                    FileToOpen = "Form941PR-21-Jun-Pag3.pdf"
                    Call FilesDef.UnzipFile(AppDir & "AimPFiles\Imp94x21.dll", FileToOpen)
                    FileToSave = AppDir & "AimPr\" & FileToOpen
                    If answer = 255 Then
                        MsgId = "FaltaArchivoPDF"
                        ErrMsgDialog.ShowDialog()
                    Else
                        PTy = 1
                        MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
                        .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
                        cuy = 47
                        b = FilesDef.SysDatos.sDuenoNom : cux = 40 : Call .PrintText()
                        b = SSFormatP(FilesDef.SysDatos.sNumPatSS) : cux = 450 : Call .PrintText()

                        ' A filled mFecImp marks the box at the top of page 3 and prints that date
                        ' after FormatFecha.
                        If frm.mFecImp.Text <> "" Then
                            cuy = 78 : cux = 477 : b = ChrW(88) : Call .PrintText()
                            cuy = 97 : cux = 260 : b = FormatFecha(frm.mFecImp.Text) : Call .PrintText()
                        End If

                        cux = 488
                        b = frm.un65.Text : cuy = 165 : Call .PrintAlignRight()
                        b = frm.un66.Text : cuy = 190 : Call .PrintAlignRight()
                        b = frm.un67.Text : cuy = 209 : Call .PrintAlignRight()
                        b = frm.un68.Text : cuy = 228 : Call .PrintAlignRight()
                        b = frm.un69.Text : cuy = 254 : Call .PrintAlignRight()
                        b = frm.un70.Text : cuy = 322 : Call .PrintAlignRight()
                        b = frm.un71.Text : cuy = 347 : Call .PrintAlignRight()

                        ' With ck3 checked, the designee's name, phone and the first five
                        ' characters of DatosPrep.EspPTIN are printed, one character per box,
                        ' about 22 points apart. Otherwise only the other mark, at row 487, is
                        ' printed.
                        If frm.ck3.Checked = True Then
                            cuy = 432 : cux = 67 : b = ChrW(88) : Call .PrintText()
                            cuy = 446 : cux = 185 : b = frm.tbPerCont.Text : Call .PrintText()
                            cux = 450 : b = FormatTel(frm.mTelPCont.Text, 0) : Call .PrintText()

                            cuy = 470 : cux = 476 : b = Mid(DatosPrep.EspPTIN, 1, 1) : Call .PrintText()
                            cux = 498 : b = Mid(DatosPrep.EspPTIN, 2, 1) : Call .PrintText()
                            cux = 520 : b = Mid(DatosPrep.EspPTIN, 3, 1) : Call .PrintText()
                            cux = 542 : b = Mid(DatosPrep.EspPTIN, 4, 1) : Call .PrintText()
                            cux = 563 : b = Mid(DatosPrep.EspPTIN, 5, 1) : Call .PrintText()
                        Else
                            cuy = 487 : cux = 67 : b = ChrW(88) : Call .PrintText()
                        End If
                        ' rbF1 chooses whose name, title and phone fill the signer lines: the
                        ' contact person's from tbPerCont, tbPerPos and mTelPCont, or the owner
                        ' representative's from tbDuenoRep, tbDuenoTit and mDuenoTel.
                        If frm.rbF1.Checked = True Then
                            cux = 408 : cuy = 548 : b = frm.tbPerCont.Text : Call .PrintText()
                            cuy = 572 : b = frm.tbPerPos.Text : Call .PrintText()
                            cuy = 596 : cux = 446 : b = FormatTel(frm.mTelPCont.Text, 0) : Call .PrintText()
                        Else
                            cux = 408 : cuy = 548 : b = frm.tbDuenoRep.Text : Call .PrintText()
                            cuy = 572 : b = frm.tbDuenoTit.Text : Call .PrintText()
                            cuy = 596 : cux = 446 : b = FormatTel(frm.mDuenoTel.Text, 0) : Call .PrintText()
                        End If

                        ' With Compdata.ImpFecHoy equal to 1, the signing date is today in
                        ' MM/dd/yyyy. Otherwise it is the date typed in mImpPla, after
                        ' FormatFecha.
                        If Compdata.ImpFecHoy = 1 Then b = Format(Today, "MM/dd/yyyy") Else b = FormatFecha(frm.mImpPla.Text)

                        cuy = 596 : cux = 132 : Call .PrintText()

                        ' rbE2 turns on the paid preparer block. When EspCProp is False, the
                        ' employer line shows the firm's name and formatted number. When it is
                        ' True, the preparer's own name goes there and a mark is printed at x 563.
                        If frm.rbE2.Checked = True Then
                            cux = 146 : cuy = 641 : b = DatosPrep.EspNom : Call .PrintText()
                            If DatosPrep.EspCProp = False Then
                                cuy = 689 : b = DatosPrep.EspNomPatr : cux = 146 : Call .PrintText()
                                cux = 460 : b = SSFormatP(DatosPrep.EspSSPatr) : Call .PrintText()
                                b = DatosPrep.EspTel : cuy = 713 : cux = 460 : Call .PrintText()
                            End If
                            If DatosPrep.EspCProp = True Then
                                cuy = 689 : b = DatosPrep.EspNom : cux = 146 : Call .PrintText()
                                b = ChrW(88) : cuy = 620 : cux = 563 : Call .PrintText()
                                b = DatosPrep.EspTel : cuy = 713 : cux = 460 : Call .PrintText()
                            End If
                            ' The address shares row 713 with the phone at x 460. Because it
                            ' starts at x 146, the two do not overlap.
                            cux = 146 : cuy = 713 : b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 : Call .PrintText()
                            cuy = 737 : b = DatosPrep.EspMun : Call .PrintText()
                            cux = 345 : b = DatosPrep.EspPais : Call .PrintText()
                            cux = 460 : b = DatosPrep.EspZip : b = ZipChange(b) : Call .PrintText()

                            ' The preparer's date follows the same ImpFecHoy rule as the signer's
                            ' date on row 596.
                            If Compdata.ImpFecHoy = 1 Then b = Format(Today, "MM/dd/yyyy") Else b = FormatFecha(frm.mImpPla.Text)

                            cuy = 665 : cux = 460 : Call .PrintText()
                        End If

                        ' The number from tbNumPtin goes on row 641 beside the preparer's name,
                        ' under the same rbE2 condition.
                        If frm.rbE2.Checked = True Then
                            b = frm.tbNumPtin.Text : cux = 460 : cuy = 641 : Call .PrintText()
                        End If

                        ' An e-filed return also gets "FIRMADO ELECTRONICAMENTE" on the signature
                        ' row. It is printed with PrintText2 rather than the reduced-size call
                        ' used for the footer.
                        If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                            Imprimir.PrintWater()
                            cuy = 561 : cux = 120 : b = " FIRMADO ELECTRONICAMENTE" : Call .PrintText2()

                            cuy = 760 : cux = 80 : b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text : Call .PrintReduceText(6)
                        End If

                        ' PrintNow runs unless ck2 is unchecked while rbD2 is checked; in that
                        ' case the sub returns without sending the pages to the printer.
                        If frm.ck2.Checked = False And frm.rbD2.Checked = True Then
                            Exit Sub
                        Else
                            Call .PrintNow()
                        End If
                    End If
                End If
            End With
        End If
    End Sub


End Module
