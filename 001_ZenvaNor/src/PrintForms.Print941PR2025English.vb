Imports Gnostice.PDFOne
Imports ZenvaNor.Variables
Imports ZenvaNor.FilesDef
Imports System.IO.Path
Imports System.Windows
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO

Partial Module PrintForms

    Public Sub Print941PR2025Ing(frm As Contribuciones941)

        FileToOpen = "Form941-25-Pag1-ING.pdf"
        ' The page template is extracted from the bundled archive into the output folder named by
        ' FileToSave; if answer is 255 afterwards, the missing PDF message is shown and nothing is
        ' drawn or printed.
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        With Imprimir
            .InitializePDFControl()
            ' Each of the nine characters of sNumPatSS goes in its own box on row 75, about 25
            ' points apart with a wider gap after the second. Mid past the end returns an empty
            ' string, so a shorter number leaves the last boxes blank.
            b1 = SysDatos.sNumPatSS
            cuy = 75
            b = Mid(b1, 1, 1)
            cux = 165
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 191
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 226
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 252
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 277
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 303
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 329
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 353
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 379
            .PrintText()
            b = SysDatos.sNombrePat
            cuy = 98
            cux = 146
            .PrintText()
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 146
            cux = 90
            .PrintText()
            cuy = 176
            b = Trim(SysDatos.sCiudadP)
            cux = 90
            .PrintText()
            b = Trim(SysDatos.sPaisP)
            cux = 284
            .PrintText()
            b = SysDatos.sZipP
            ZipChange(b)
            cux = 330
            .PrintText()
            ' Only one quarter mark is drawn, at x 430. If no quarter option is checked, cuy keeps
            ' 176 from the address row, so the X lands on that row.
            If frm.rbT1.Checked Then cuy = 101
            If frm.rbT2.Checked Then cuy = 117
            If frm.rbT3.Checked Then cuy = 133
            If frm.rbT4.Checked Then cuy = 149
            b = "X"
            cux = 430
            .PrintText()
            ' cu0 is the x for the single right-hand amount column. cu10 to cu13 are four row
            ' positions reused by two columns at x 216 and 358, so each pair of amounts shares a
            ' row.
            cu0 = 482
            cu10 = 394
            cu11 = 414
            cu12 = 433
            cu13 = 459
            b = DTemp
            cuy = 300
            cux = 512
            .PrintText()
            ' Amounts from here on are printed with PrintAlignRight, using the cux set before each
            ' group.
            cux = cu0
            b = frm.un77.Text
            cuy = 322
            .PrintAlignRight()
            b = frm.un78.Text
            cuy = 342
            .PrintAlignRight()
            cux = 216
            b = frm.un18.Text
            cuy = cu10
            .PrintAlignRight()
            b = frm.un19.Text
            cuy = cu11
            .PrintAlignRight()
            b = frm.un20.Text
            cuy = cu12
            .PrintAlignRight()
            b = frm.un37.Text
            cuy = cu13
            .PrintAlignRight()
            cux = 358
            b = frm.un24.Text
            cuy = cu10
            .PrintAlignRight()
            b = frm.un25.Text
            cuy = cu11
            .PrintAlignRight()
            b = frm.un26.Text
            cuy = cu12
            .PrintAlignRight()
            b = frm.un39.Text
            cuy = cu13
            .PrintAlignRight()
            cux = cu0
            b = frm.un73.Text
            cuy = 481
            .PrintAlignRight()
            b = frm.un74.Text
            cuy = 501
            .PrintAlignRight()
            b = frm.un27.Text
            cuy = 521
            .PrintAlignRight()
            b = frm.un28.Text
            cuy = 541
            .PrintAlignRight()
            b = frm.un29.Text
            cuy = 561
            .PrintAlignRight()
            b = frm.un30.Text
            cuy = 581
            .PrintAlignRight()
            b = frm.un31.Text
            cuy = 600
            .PrintAlignRight()
            b = frm.un49.Text
            cuy = 620
            .PrintAlignRight()
            b = frm.un79.Text
            cuy = 640
            .PrintAlignRight()
            b = frm.un72.Text
            cuy = 665
            .PrintAlignRight()
            b = frm.un35.Text
            cuy = 688
            .PrintAlignRight()
            b = frm.un36.Text
            ' un36 shares row 708 with the two option marks that follow, at x 311 instead of the
            ' right column.
            cux = 311
            cuy = 708
            .PrintAlignRight()
            cuy = 708
            b = "x"
            cux = 453
            If frm.rbA1.Checked Then .PrintText()
            b = "x"
            cux = 524
            If frm.rbA2.Checked Then .PrintText()

            ' Electronic filing details are drawn only when the first five characters of lbNumSom
            ' have a positive value: "12345…" gives 12345, but an empty label or "00000" gives 0,
            ' so nothing is added.
            If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 390
                cuy = 20
                b = "         Fecha Radicación: " & frm.lbNumSomN.Text
                .PrintReduceText(6)
                cuy = 28
                b = "Número Sumisión EFile: " & frm.lbNumSom.Text
                .PrintReduceText(6)
            End If

            ' The page two template is extracted the same way, and the same 255 check exits before
            ' the page is appended.
            FileToOpen = "Form941-25-Pag2-ING.pdf"
            UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            ' PTy and the margins are reset to zero before the append, and the page number is
            ' advanced so later text goes onto the appended page rather than page one.
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, CStr(1))
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo += 1
            cuy = 48
            b = SysDatos.sNombrePat
            cux = 40
            .PrintText()
            ' The employer number appears again in the page header, this time as one string
            ' through SSFormatP.
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 450
            .PrintText()
            ' rbD1 fills four amounts at x 265 and marks row 145. rbD2 and rbD3 only mark rows 259
            ' and 97 in the same column. More than one may be drawn if more than one is checked.
            If frm.rbD1.Checked = True Then
                cux = 265
                b = frm.un32.Text
                cuy = 177
                .PrintAlignRight()
                b = frm.un33.Text
                cuy = 198
                .PrintAlignRight()
                b = frm.un34.Text
                cuy = 220
                .PrintAlignRight()
                b = frm.un75.Text
                cuy = 241
                .PrintAlignRight()
                cuy = 145
                cux = 113
                b = "x"
                .PrintText()
            End If

            If frm.rbD2.Checked = True Then
                cuy = 259
                cux = 113
                b = "x"
                .PrintText()
            End If

            If frm.rbD3.Checked = True Then
                cuy = 97
                cux = 113
                b = "x"
                .PrintText()
            End If

            ' When ck0 is checked, a mark is drawn and then the mFecImp date is formatted by
            ' FormatFecha on row 321.
            If frm.ck0.Checked = True Then
                cuy = 300
                cux = 484
                b = "x"
                .PrintText()
                cuy = 321
                cux = 225
                c = frm.mFecImp.Text
                b = FormatFecha(c)
                .PrintText()
            End If

            If frm.ck3.Checked = True Then
                cuy = 398
                cux = 68
                b = "X"
                .PrintText()
                cuy = 398
                cux = 290
                If frm.rbPd1.Checked = True Then b = frm.tbPerCont.Text
                If frm.rbPd2.Checked = True Then b = frm.tbDuenoRep.Text
                .PrintText()
                cux = 478
                If frm.rbPd1.Checked = True Then
                    b = FormatTel(frm.mTelPCont.Text, 0)
                    .PrintText()
                End If
                If frm.rbPd2.Checked = True Then
                    b = FormatTel(frm.mDuenoTel.Text, 0)
                    .PrintText()
                End If
                cuy = 421
                ' The first five characters of EspReg fill five boxes about 21 points apart;
                ' missing characters print as empty strings.
                c = DatosPrep.EspReg
                cux = 440
                b = Mid(c, 1, 1)
                .PrintText()
                cux = 461
                b = Mid(c, 2, 1)
                .PrintText()
                cux = 483
                b = Mid(c, 3, 1)
                .PrintText()
                cux = 504
                b = Mid(c, 4, 1)
                .PrintText()
                cux = 526
                b = Mid(c, 5, 1)
                .PrintText()
            Else
                ' Without ck3, only the mark on row 439 is drawn, so the designee name, phone and
                ' EspReg boxes stay empty.
                cuy = 439
                cux = 68
                b = "X"
                .PrintText()
            End If

            ' The signer block uses the contact's name, title and phone when rbF1 is checked, and
            ' the owner's in all other cases.
            If frm.rbF1.Checked Then
                cux = 418
                cuy = 500
                b = frm.tbPerCont.Text
                .PrintText()
                cuy = 524
                b = frm.tbPerPos.Text
                .PrintText()
                cuy = 553
                cux = 440
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                cux = 418
                cuy = 500
                b = frm.tbDuenoRep.Text
                .PrintText()
                cuy = 524
                b = frm.tbDuenoTit.Text
                .PrintText()
                cuy = 553
                cux = 440
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If

            ' The signature date is today's date in MM/dd/yyyy form when ImpFecHoy is 1, otherwise
            ' the formatted mImpPla. When a submission number is present (the same five-character
            ' test), lbNumSomN replaces both.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today(), "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If

            If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then b = frm.lbNumSomN.Text
            cuy = 553
            cux = 120
            .PrintText()

            ' The preparer block is filled only when rbE1 or rbE2 is checked. EspCProp chooses
            ' between two layouts: when False, the firm name, SSFormatP number and phone go on
            ' rows 649 and 672; when True, the preparer name is repeated on row 649, row 565 is
            ' marked and the phone moves up to 659.
            If frm.rbE1.Checked = True Or frm.rbE2.Checked = True Then
                cux = 132
                cuy = 602
                b = DatosPrep.EspNom
                .PrintText()
                If DatosPrep.EspCProp = False Then
                    cuy = 649
                    b = DatosPrep.EspNomPatr
                    cux = 132
                    .PrintText()
                    b = SSFormatP(DatosPrep.EspSSPatr)
                    cux = 469
                    .PrintText()
                    b = DatosPrep.EspTel
                    ' The phone lands on row 672 at x 460, the same row as the address printed at
                    ' x 132 below.
                    cuy = 672
                    cux = 460
                    .PrintText()
                End If
                If DatosPrep.EspCProp = True Then
                    cuy = 649
                    b = DatosPrep.EspNom
                    cux = 132
                    .PrintText()
                    b = "X"
                    cuy = 565
                    cux = 563
                    .PrintText()
                    b = DatosPrep.EspTel
                    cuy = 659
                    cux = 460
                    .PrintText()
                End If
                cux = 132
                cuy = 672
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                .PrintText()
                cuy = 697
                b = DatosPrep.EspMun
                .PrintText()
                cux = 352
                b = DatosPrep.EspPais
                .PrintText()
                cux = 455
                b = DatosPrep.EspZip
                b = ZipChange(b)
                .PrintText()
                ' The preparer date follows the same choice as the signer date: today, mImpPla or
                ' the filing date.
                If Compdata.ImpFecHoy = 1 Then
                    b = Format(Today(), "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If
                If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then b = frm.lbNumSomN.Text
                cuy = 624
                cux = 460
                .PrintText()

                ' The tbNumPtin value is printed only for rbE2, on the preparer name row.
                If frm.rbE2.Checked = True Then
                    b = frm.tbNumPtin.Text
                    cux = 460
                    cuy = 601
                    .PrintText()
                End If
            End If

            ' Page two gets its own PrintWater call and stamps, with the submission number and
            ' date joined into one line.
            If Val(Microsoft.VisualBasic.Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 512
                cux = 120
                b = " FIRMADO ELECTRONICAMENTE"
                .PrintText2()
                cuy = 719
                cux = 40
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If

            ' When rbD2 is checked and ck2 is not, the method returns before PrintNow, so neither
            ' page is sent to the printer.
            If frm.ck2.Checked = False And frm.rbD2.Checked = True Then
                Exit Sub
            End If
            .PrintNow()
        End With
    End Sub

End Module
