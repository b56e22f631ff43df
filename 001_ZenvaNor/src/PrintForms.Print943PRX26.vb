Partial Module PrintForms
    ''' <summary>
    ''' Fills the three pages of the amended return and then prints them. Nothing is returned; every
    ''' value goes through shared module variables. b holds the text, cux and cuy hold the position,
    ''' and FileToOpen, FileToSave and answer carry the template file. None of the print calls take
    ''' arguments, so b, cux and cuy must all be set before each call.
    ''' </summary>
    Public Sub Print943PRX26(frm As Contribuciones943X)
        FileToOpen = "Forma943PR-X-2025.pdf"
        ' Takes the first page template out of the archive into the AimPr folder. answer is
        ' checked for 255 right after this call. On that value, the missing-PDF message is shown
        ' and nothing is printed.
        UnzipFile(AppDir & "AimPFiles\ImpForm25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            With Imprimir
                ' The PDF control must be initialized before any text is placed. Every later call
                ' in the With block works on this same document.
                .InitializePDFControl()

                ' Each of the nine characters of the employer number goes in its own box, at a
                ' fixed x on the same line. Mid returns an empty string past the end of b1, so a
                ' shorter number leaves the remaining boxes blank.
                b1 = SysDatos.sNumPatSS
                cuy = 84
                b = Mid(b1, 1, 1)
                cux = 166
                .PrintText()
                b = Mid(b1, 2, 1)
                cux = 193
                .PrintText()
                b = Mid(b1, 3, 1)
                cux = 228
                .PrintText()
                b = Mid(b1, 4, 1)
                cux = 254
                .PrintText()
                b = Mid(b1, 5, 1)
                cux = 279
                .PrintText()
                b = Mid(b1, 6, 1)
                cux = 304
                .PrintText()
                b = Mid(b1, 7, 1)
                cux = 331
                .PrintText()
                b = Mid(b1, 8, 1)
                cux = 357
                .PrintText()
                b = Mid(b1, 9, 1)
                cux = 381
                .PrintText()


                ' cu0 and cu1 are only left-margin holders here. Further down, cu0 is reused as a
                ' row position on page two.
                cu0 = 120
                b = SysDatos.sDuenoNom
                cuy = 108
                cux = cu0
                .PrintText()
                b = SysDatos.sNombrePat
                cuy = 132
                cux = cu0
                .PrintText()

                cu1 = 92
                b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                cuy = 155
                cux = cu1
                .PrintText()
                cuy = 185
                b = Trim(SysDatos.sCiudadP)
                cux = cu1
                .PrintText()
                b = Trim(SysDatos.sPaisP)
                cux = 290
                .PrintText()
                b = SysDatos.sZipP
                ZipChange(b)
                cux = 328
                .PrintText()

                ' The year is placed in the upper-right area of page one.
                b = AnoInUse
                cuy = 111
                cux = 430
                .PrintText()

                cuy = 174
                ' The error-date text is split into two, two and four characters, starting at
                ' positions 1, 3 and 5. For example, "03152025" gives 03, 15 and 2025 in three
                ' separate boxes.
                c = frm.mFecError.Text
                b = Left(c, 2)
                cux = 424
                .PrintText()
                b = Mid(c, 3, 2)
                cux = 453
                .PrintText()
                b = Mid(c, 5, 4)
                cux = 481
                .PrintText()

                ' All the checkbox marks below share one column, and each one sets only its own
                ' row. A box that is not checked leaves that row empty.
                cux = 48
                If frm.ck1.Checked Then
                    b = "X"
                    cuy = 312
                    .PrintText2()
                End If

                If frm.ck2.Checked Then
                    b = "X"
                    cuy = 361
                    .PrintText2()
                End If

                cux = 48
                If frm.ck3.Checked Then
                    b = "X"
                    cuy = 409
                    .PrintText2()
                End If

                ' Marks 4a through 5d sit in a column further right than marks 1 to 3.
                cux = 70
                If frm.ck4a.Checked Then
                    b = "X"
                    cuy = 508
                    .PrintText2()
                End If

                If frm.ck4b.Checked Then
                    b = "X"
                    cuy = 537
                    .PrintText2()
                End If

                If frm.ck4c.Checked Then
                    b = "X"
                    cuy = 566
                    .PrintText2()
                End If

                If frm.ck5a.Checked Then
                    b = "X"
                    cuy = 616
                    .PrintText2()
                End If


                If frm.ck5b.Checked Then
                    b = "X"
                    cuy = 646
                    .PrintText2()
                End If


                If frm.ck5c.Checked Then
                    b = "X"
                    cuy = 686
                    .PrintText2()
                End If

                If frm.ck5d.Checked Then
                    b = "X"
                    cuy = 732
                    .PrintText2()
                End If

                ' Page two is taken from a separate archive. If it is missing, the dialog is
                ' shown, and PrintNow is never reached for the whole form, including page one.
                FileToOpen = "Form-943-X-18-Pag2.pdf"
                UnzipFile(AppDir & "AimPFiles\Imp94x.dll", FileToOpen)
                FileToSave = AppDir & "AimPr\" & FileToOpen
                If answer = 255 Then
                    MsgId = "FaltaArchivoPDF"
                    ErrMsgDialog.ShowDialog()
                Else
                    ' PTy and the four margins are reset before the page is appended. The same
                    ' values are set again for page three.
                    PTy = 1
                    MargL = 0
                    MargR = 0
                    MargT = 0
                    MargB = 0
                    ' The template's first page is appended, and then the current page number is
                    ' moved forward. The order matters: without the increment, the text below
                    ' would land on the previous page.
                    CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                    CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo += 1
                    ' Pages two and three repeat a header of owner name, formatted employer number
                    ' and year. Only the row differs: 50 here and 52 on page three.
                    cuy = 50
                    b = SysDatos.sDuenoNom
                    cux = 40
                    .PrintText()
                    b = SSFormatP(SysDatos.sNumPatSS)
                    cux = 350
                    .PrintText()
                    b = AnoInUse
                    cux = 490
                    .PrintText()


                    ' These are row positions for the correction table. Only cu0 through cu4 are
                    ' used for the five lines below.
                    cu0 = 149
                    cu1 = 184
                    cu2 = 222
                    cu3 = 262
                    cu4 = 298
                    cu5 = 328
                    cu6 = 369
                    cu7 = 399


                    ' The table is filled one column at a time, at x = 190, 284, 378 and 490, with
                    ' rows cu0 to cu4. FormatNumber with 2 decimals turns 1234.5 into "1,234.50"
                    ' under en-US settings.
                    cux = 190

                    b = FormatNumber(frm.un01.Value, 2)
                    cuy = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un02.Value, 2)
                    cuy = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un03.Value, 2)
                    cuy = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un04.Value, 2)
                    cuy = cu3
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un05.Value, 2)
                    cuy = cu4
                    .PrintAlignRight2()

                    cux = 284

                    b = FormatNumber(frm.unC01.Value, 2)
                    cuy = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unC02.Value, 2)
                    cuy = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unC03.Value, 2)
                    cuy = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unC04.Value, 2)
                    cuy = cu3
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unC05.Value, 2)
                    cuy = cu4
                    .PrintAlignRight2()

                    cux = 378

                    b = FormatNumber(frm.unD01.Value, 2)
                    cuy = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unD02.Value, 2)
                    cuy = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unD03.Value, 2)
                    cuy = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unD04.Value, 2)
                    cuy = cu3
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unD05.Value, 2)
                    cuy = cu4
                    .PrintAlignRight2()


                    cux = 490

                    b = FormatNumber(frm.unE01.Value, 2)
                    cuy = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unE02.Value, 2)
                    cuy = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unE03.Value, 2)
                    cuy = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unE04.Value, 2)
                    cuy = cu3
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unE05.Value, 2)
                    cuy = cu4
                    .PrintAlignRight2()

                    ' The same unE12 value is written on two rows of page two, at y 442 and y 519.
                    b = FormatNumber(frm.unE12.Value, 2)
                    cuy = 442
                    .PrintAlignRight2()

                    b = FormatNumber(frm.unE12.Value, 2)
                    cuy = 519
                    .PrintAlignRight2()

                    ' Page three follows the same extract, check, append and advance steps as page
                    ' two. The whole sequence sits inside page two's Else, so printing needs all
                    ' three templates.
                    FileToOpen = "Form-943-X-18-Pag3.pdf"
                    UnzipFile(AppDir & "AimPFiles\Imp94x.dll", FileToOpen)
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
                        CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                        CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo += 1

                        cuy = 52
                        b = SysDatos.sDuenoNom
                        cux = 40
                        .PrintText()
                        b = SSFormatP(SysDatos.sNumPatSS)
                        cux = 350
                        .PrintText()
                        b = AnoInUse
                        cux = 490
                        .PrintText()

                        ' Ten explanation lines, about 12 points apart, are written in order at a
                        ' shared left margin. An empty textbox leaves its line blank.
                        cux = 62
                        b = frm.tbDet01.Text
                        cuy = 180
                        .PrintText()
                        b = frm.tbDet02.Text
                        cuy = 193
                        .PrintText()
                        b = frm.tbDet03.Text
                        cuy = 205
                        .PrintText()
                        b = frm.tbDet04.Text
                        cuy = 217
                        .PrintText()
                        b = frm.tbDet05.Text
                        cuy = 229
                        .PrintText()
                        b = frm.tbDet06.Text
                        cuy = 240
                        .PrintText()
                        b = frm.tbDet07.Text
                        cuy = 252
                        .PrintText()
                        b = frm.tbDet08.Text
                        cuy = 264
                        .PrintText()
                        b = frm.tbDet09.Text
                        cuy = 276
                        .PrintText()
                        b = frm.tbDet10.Text
                        cuy = 289
                        .PrintText()

                        cux = 46
                        If frm.ck6.Checked Then
                            b = "X"
                            cuy = 90
                            .PrintText2()
                        End If
                        If frm.ck7.Checked Then
                            b = "X"
                            cuy = 126
                            .PrintText2()
                        End If
                        ' rbF1 chooses whose name, title and phone go in the signer area: the
                        ' contact person, or the owner's representative. Both branches write to
                        ' the same positions.
                        If frm.rbF1.Checked Then
                            cux = 442
                            cuy = 520
                            b = frm.tbPerCont.Text
                            .PrintText()
                            cuy = 544
                            b = frm.tbPerPos.Text
                            .PrintText()
                            cuy = 580
                            cux = 440
                            b = FormatTel(frm.mTelPCont.Text, 0)
                            .PrintText()
                        Else
                            cux = 442
                            cuy = 520
                            b = frm.tbDuenoRep.Text
                            .PrintText()
                            cuy = 544
                            b = frm.tbDuenoTit.Text
                            .PrintText()
                            cuy = 580
                            cux = 440
                            b = FormatTel(frm.mDuenoTel.Text, 0)
                            .PrintText()
                        End If
                        ' If no print date was entered, today's date is used as MM/dd/yyyy.
                        ' Otherwise the entered text is passed through FormatFecha.
                        c = frm.mFecImp.Text
                        If c = "" Then
                            b = Format(Today, "MM/dd/yyyy")
                        Else
                            b = FormatFecha(c)
                        End If

                        cuy = 571
                        cux = 154
                        .PrintText()

                        ' b is not reassigned after the first date is written, so the same date
                        ' goes in a second place.
                        cuy = 656
                        cux = 460
                        .PrintText()

                        ' When rbE3 is checked, the whole paid-preparer block is skipped.
                        If Not frm.rbE3.Checked Then
                            ' This x only serves the EspCProp branch. The other branch sets its
                            ' own x of 140.
                            cux = 142
                            ' Without EspCProp, the firm name and the firm's formatted number go
                            ' on row 682. With it, the individual's name goes on row 633 instead.
                            ' In both cases the phone goes at x 460 on row 705.
                            If Not DatosPrep.EspCProp Then
                                cuy = 682
                                b = DatosPrep.EspNomPatr
                                cux = 140
                                .PrintText()
                                b = SSFormatP(DatosPrep.EspSSPatr)
                                cux = 460
                                .PrintText()
                                b = FormatTel(DatosPrep.EspTel, 0)
                                cuy = 705
                                cux = 460
                                .PrintText()
                            Else
                                cuy = 633
                                b = DatosPrep.EspNom
                                .PrintText()
                                b = FormatTel(DatosPrep.EspTel, 0)
                                cuy = 705
                                cux = 460
                                .PrintText()
                            End If
                            ' The preparer's address is written on row 705, to the left of the
                            ' phone. The city, country and zip code follow on row 729.
                            cux = 142
                            cuy = 705
                            b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                            .PrintText()
                            cuy = 729
                            b = DatosPrep.EspMun
                            .PrintText()
                            cux = 348
                            b = DatosPrep.EspPais
                            .PrintText()
                            cux = 460
                            b = DatosPrep.EspZip
                            b = ZipChange(b)
                            .PrintText()
                            ' The PTIN is printed only when rbE2 is checked. It goes on row 633,
                            ' beside the spot where the individual's name may appear.
                            If frm.rbE2.Checked Then
                                b = DatosPrep.EspPTIN
                                cux = 460
                                cuy = 633
                                .PrintText()
                            End If
                            ' The mark on row 607 appears only when EspCProp is set.
                            If DatosPrep.EspCProp Then
                                b = "X"
                                cuy = 607
                                cux = 565
                                .PrintText()
                            End If
                        End If

                        ' This is reached only after all three pages were appended and filled. It
                        ' is the single point where the finished document is printed.
                        .PrintNow()
                    End If
                End If
            End With
        End If
    End Sub

End Module
