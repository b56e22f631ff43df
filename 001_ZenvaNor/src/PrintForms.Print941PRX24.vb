Partial Module PrintForms
    ''' <summary>
    ''' Fills in and prints the amended quarterly employer return by drawing text onto PDF template
    ''' pages that are extracted one at a time from a packed archive. Each page file is unzipped to
    ''' the AimPr folder and then checked through answer; if that check fails, the missing-PDF
    ''' message is shown and the routine exits before PrintNow, so nothing is printed. Page one is
    ''' filled after InitializePDFControl, and each later page is appended and made current before
    ''' its fields are drawn. Every field is drawn by setting b, cux and cuy and then calling a
    ''' print method on Imprimir, with values taken from the Contribuciones941X form, SysDatos,
    ''' DatosPrep and AnoInUse.
    ''' </summary>
    Sub Print941PRX24(ByVal frm As Contribuciones941X)
        FileToOpen = "Form941PR-X-24-Pag1.pdf"
        '
        UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
        ' The path of the extracted page is kept in FileToSave so the append calls for later pages
        ' can load the file that was just unzipped.
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' A value of 255 in answer after the unzip stops the whole routine, because the pages
        ' cannot be filled without this template.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        '
        With Imprimir
            .InitializePDFControl()  'se necesita esta linea para comenzar impresion
            ' The employer number is kept whole in b1 so that Mid can take one character for each
            ' of the nine boxes. For example, "123456789" prints "1" at x 144 through "9" at x
            ' 366. Positions past the end of a shorter number give an empty string, so those boxes
            ' are left blank.
            b1 = SysDatos.sNumPatSS
            cuy = 83
            b = Mid(b1, 1, 1)
            cux = 144
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 170
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 213
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 240
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 266
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 290
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 315
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 339
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 366
            .PrintText()
            '
            b = SysDatos.sDuenoNom
            ' The owner name, the employer name and the first address row each sit on their own
            ' row with their own left edge.
            cuy = 107
            cux = 158
            .PrintText()
            '
            b = SysDatos.sNombrePat
            cuy = 132
            cux = 114
            .PrintText()
            '
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            ' Both address lines are trimmed and joined with a single space, so a blank second
            ' line leaves only a trailing space.
            cuy = 155
            cux = 94
            .PrintText()
            ' The city, the country and the zip share row 185 and are told apart only by their x
            ' positions 94, 284 and 324.
            cuy = 185
            b = Trim(SysDatos.sCiudadP)
            cux = 94
            .PrintText()
            b = Trim(SysDatos.sPaisP)
            cux = 284
            .PrintText()
            b = SysDatos.sZipP
            ' The zip goes through ZipChange before it is printed.
            ZipChange(b)
            cux = 324
            .PrintText()
            '
            'Si no se han presentado todas las planillas
            cux = 430 'aqui va la "X" si es enmienda
            ' Both choices mark the same x 430. A checked rb91 selects row 110, and any other
            ' state selects row 127.
            If frm.rb91.Checked Then
                cuy = 110
            Else
                cuy = 127
            End If
            b = "X"
            .PrintText()

            'trimstre en curso

            cux = 430 'Cual trimestre?
            ' Each quarter button sets its own row. If several are checked, the last one wins. If
            ' none is checked, cuy keeps the row set for the mark above, and the X is drawn there.
            If frm.rbT1.Checked Then cuy = 170
            If frm.rbT2.Checked Then cuy = 187
            If frm.rbT3.Checked Then cuy = 206
            If frm.rbT4.Checked Then cuy = 223
            b = "X"
            .PrintText()

            ' The year in use goes into the column at x 430, below the quarter marks.
            b = AnoInUse
            cuy = 271
            cux = 430
            .PrintText()

            'Los patrones en arrendamiento deben indicar la fecha de comienzo
            cuy = 324
            ' The masked text is cut by position into two, two and four characters. For example,
            ' "12345678" prints "12" at x 427, "34" at x 452 and "5678" at x 476.
            c = frm.mFecError.Text
            cux = 427
            b = Mid(c, 1, 2)
            .PrintText()
            cux = 452
            b = Mid(c, 3, 2)
            .PrintText()
            cux = 476
            b = Mid(c, 5, 4)
            .PrintText()

            'Parte central de la pagina 1/////////////////////
            cux = 47
            ' The check marks in the middle of page one use PrintText2. The boxes for items 1 to 3
            ' share x 47.
            If frm.ck1.Checked Then
                b = "X"
                cuy = 314
                .PrintText2()
            End If
            If frm.ck2.Checked Then
                b = "X"
                cuy = 376
                .PrintText2()
            End If
            If frm.ck3.Checked Then
                b = "X"
                cuy = 428
                .PrintText2()
            End If
            ' The sub-boxes for items 4 and 5 are indented to x 69. Each box is drawn only when
            ' its checkbox is checked, so unchecked items leave the form blank.
            cux = 69
            If frm.ck4a.Checked Then
                b = "X"
                cuy = 503
                .PrintText2()
            End If
            If frm.ck4b.Checked Then
                b = "X"
                cuy = 546
                .PrintText2()
            End If
            If frm.ck4c.Checked Then
                b = "X"
                cuy = 575
                .PrintText2()
            End If
            If frm.ck5a.Checked Then
                b = "X"
                cuy = 622
                .PrintText2()
            End If
            If frm.ck5b.Checked Then
                b = "X"
                cuy = 657
                .PrintText2()
            End If
            If frm.ck5c.Checked Then
                b = "X"
                cuy = 702
                .PrintText2()
            End If
            If frm.ck5d.Checked Then
                b = "X"
                cuy = 738
                .PrintText2()
            End If


            '
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            FileToOpen = "Form941PR-X-24-Pag2.pdf"
            '
            UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
            ' The same extract-and-check sequence is repeated for the second template page.
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            '
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' Only page 1 of the extracted file is appended to the document already being filled.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            ' Moving CurrentPageNo forward by one makes the following text go onto the page just
            ' appended instead of the previous one.
            .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            ' The header on row 59 repeats the owner name, the employer number and the year at the
            ' top of each appended page.
            cuy = 59
            b = SysDatos.sDuenoNom
            cux = 40
            .PrintText()
            ' On the later pages the employer number goes through SSFormatP as one string, while
            ' page one spreads it over separate boxes.
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 350
            .PrintText()
            b = AnoInUse
            cux = 490
            .PrintText()
            '
            cu0 = 196
            ' The four x values cu0 to cu3 mark the four amount columns. Each column walks the
            ' same row values, so a given line lines up across columns.
            cu1 = 282
            cu2 = 367
            cu3 = 487
            '
            cux = cu0
            ' FormatNumber with 2 gives two decimals with digit grouping. For example, 1234.5
            ' becomes "1,234.50" under a culture that uses a comma for grouping. The amounts are
            ' drawn with PrintAlignRight2.
            b = FormatNumber(frm.un01.Value, 2)
            cuy = 143
            .PrintAlignRight2()
            b = FormatNumber(frm.un02.Value, 2)
            cuy = 173
            .PrintAlignRight2()
            b = FormatNumber(frm.un03.Value, 2)
            cuy = 204
            .PrintAlignRight2()
            b = FormatNumber(frm.un04.Value, 2)
            cuy = 303
            .PrintAlignRight2()
            b = FormatNumber(frm.un05.Value, 2)
            cuy = 335
            .PrintAlignRight2()
            b = FormatNumber(frm.un06.Value, 2)
            cuy = 363
            .PrintAlignRight2()
            b = FormatNumber(frm.un07.Value, 2)
            cuy = 406
            .PrintAlignRight2()
            b = FormatNumber(frm.un08.Value, 2)
            cuy = 453
            .PrintAlignRight2()
            b = FormatNumber(frm.un09.Value, 2)
            cuy = 477
            .PrintAlignRight2()
            '
            cux = cu1
            b = FormatNumber(frm.unC01.Value, 2)
            cuy = 143
            .PrintAlignRight2()
            b = FormatNumber(frm.unC02.Value, 2)
            cuy = 173
            .PrintAlignRight2()
            b = FormatNumber(frm.unC03.Value, 2)
            cuy = 204
            .PrintAlignRight2()
            b = FormatNumber(frm.unC04.Value, 2)
            cuy = 303
            .PrintAlignRight2()
            b = FormatNumber(frm.unC05.Value, 2)
            cuy = 335
            .PrintAlignRight2()
            b = FormatNumber(frm.unC06.Value, 2)
            cuy = 363
            .PrintAlignRight2()
            b = FormatNumber(frm.unC07.Value, 2)
            cuy = 406
            .PrintAlignRight2()
            b = FormatNumber(frm.unC08.Value, 2)
            cuy = 453
            .PrintAlignRight2()
            b = FormatNumber(frm.unC09.Value, 2)
            cuy = 477
            .PrintAlignRight2()
            '
            cux = cu2
            ' The third column covers the same nine rows as the first two, from 143 to 477.
            b = FormatNumber(frm.unD01.Value, 2)
            cuy = 143
            .PrintAlignRight2()
            b = FormatNumber(frm.unD02.Value, 2)
            cuy = 173
            .PrintAlignRight2()
            b = FormatNumber(frm.unD03.Value, 2)
            cuy = 204
            .PrintAlignRight2()
            b = FormatNumber(frm.unD04.Value, 2)
            cuy = 303
            .PrintAlignRight2()
            b = FormatNumber(frm.unD05.Value, 2)
            cuy = 335
            .PrintAlignRight2()
            b = FormatNumber(frm.unD06.Value, 2)
            cuy = 363
            .PrintAlignRight2()
            b = FormatNumber(frm.unD07.Value, 2)
            cuy = 406
            .PrintAlignRight2()
            b = FormatNumber(frm.unD08.Value, 2)
            cuy = 453
            .PrintAlignRight2()
            b = FormatNumber(frm.unD09.Value, 2)
            cuy = 477
            .PrintAlignRight2()
            '
            cux = cu3
            ' The fourth column has no entry on row 143 and starts at row 173.
            b = FormatNumber(frm.unE02.Value, 2)
            cuy = 173
            .PrintAlignRight2()
            b = FormatNumber(frm.unE03.Value, 2)
            cuy = 204
            .PrintAlignRight2()
            b = FormatNumber(frm.unE04.Value, 2)
            cuy = 303
            .PrintAlignRight2()
            b = FormatNumber(frm.unE05.Value, 2)
            cuy = 335
            .PrintAlignRight2()
            b = FormatNumber(frm.unE06.Value, 2)
            cuy = 363
            .PrintAlignRight2()
            b = FormatNumber(frm.unE07.Value, 2)
            cuy = 406
            .PrintAlignRight2()
            b = FormatNumber(frm.unE08.Value, 2)
            cuy = 453
            .PrintAlignRight2()
            b = FormatNumber(frm.unE09.Value, 2)
            cuy = 477
            .PrintAlignRight2()
            '
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            FileToOpen = "Form941PR-X-24-Pag3.pdf"
            '
            UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
            ' The third template page follows the same extract, check and append steps as the
            ' second page.
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            '
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            cuy = 59
            b = SysDatos.sDuenoNom
            cux = 40
            .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 350
            .PrintText()
            b = AnoInUse
            cux = 490
            .PrintText()
            '
            cu0 = 196
            cu1 = 282
            cu2 = 367
            cu3 = 487
            '
            cux = cu0
            b = FormatNumber(frm.un12.Value, 2)
            cuy = 167
            .PrintAlignRight2()
            b = FormatNumber(frm.un13.Value, 2)
            cuy = 192
            .PrintAlignRight2()
            b = FormatNumber(frm.un14.Value, 2)
            cuy = 215
            .PrintAlignRight2()
            cux = cu1
            b = FormatNumber(frm.unC12.Value, 2)
            cuy = 167
            .PrintAlignRight2()
            b = FormatNumber(frm.unC13.Value, 2)
            cuy = 192
            .PrintAlignRight2()
            b = FormatNumber(frm.unC14.Value, 2)
            cuy = 215
            .PrintAlignRight2()
            cux = cu2
            b = FormatNumber(frm.unD12.Value, 2)
            cuy = 167
            .PrintAlignRight2()
            b = FormatNumber(frm.unD13.Value, 2)
            cuy = 192
            .PrintAlignRight2()
            b = FormatNumber(frm.unD14.Value, 2)
            cuy = 215
            .PrintAlignRight2()
            cux = cu3
            b = FormatNumber(frm.unE12.Value, 2)
            cuy = 167
            .PrintAlignRight2()
            b = FormatNumber(frm.unE13.Value, 2)
            cuy = 192
            .PrintAlignRight2()
            b = FormatNumber(frm.unE14.Value, 2)
            cuy = 215
            .PrintAlignRight2()
            cux = cu3
            ' The values unE14a and unE18 are drawn only in the fourth column, on rows 238 and
            ' 477.
            b = FormatNumber(frm.unE14a.Value, 2)
            cuy = 238
            .PrintAlignRight2()
            cux = cu3
            b = FormatNumber(frm.unE18.Value, 2)
            cuy = 477
            .PrintAlignRight2()
            '
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            FileToOpen = "Form941PR-X-24-Pag5.pdf"
            '
            UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
            ' The last template page is Pag5. It carries the explanations, the signer and the paid
            ' preparer.
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If
            '
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' The page is appended and made current in the same way as the earlier pages, so the
            ' fields below are drawn on it.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            cuy = 59
            b = SysDatos.sDuenoNom
            cux = 40
            .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 350
            .PrintText()
            b = AnoInUse
            cux = 490
            .PrintText()
            '
            cux = 47
            ' The two checkboxes for items 6 and 7 mark x 47 on rows 88 and 122, drawn with
            ' PrintText2 like the page one boxes.
            If frm.ck6.Checked Then
                b = "X"
                cuy = 88
                .PrintText2()
            End If
            If frm.ck7.Checked Then
                b = "X"
                cuy = 122
                .PrintText2()
            End If
            '
            cux = 66
            ' The ten explanation lines are drawn at x 66, each exactly as typed in its textbox,
            ' on rows about 12 points apart from 171 to 277.
            b = frm.tbDet01.Text
            cuy = 171
            .PrintText()
            b = frm.tbDet02.Text
            cuy = 183
            .PrintText()
            b = frm.tbDet03.Text
            cuy = 195
            .PrintText()
            b = frm.tbDet04.Text
            cuy = 206
            .PrintText()
            b = frm.tbDet05.Text
            cuy = 218
            .PrintText()
            b = frm.tbDet06.Text
            cuy = 229
            .PrintText()
            b = frm.tbDet07.Text
            cuy = 241
            .PrintText()
            b = frm.tbDet08.Text
            cuy = 253
            .PrintText()
            b = frm.tbDet09.Text
            cuy = 265
            .PrintText()
            b = frm.tbDet10.Text
            cuy = 277
            .PrintText()
            '
            'Si se esta presentando en nombre del proveedor
            If frm.rbF1.Checked Then
                ' When rbF1 is checked, the contact person's name, position and phone are printed.
                ' Otherwise the owner's representative, title and phone go into the same three
                ' places.
                cux = 410
                cuy = 531
                b = frm.tbPerCont.Text
                .PrintText()
                cuy = 555
                b = frm.tbPerPos.Text
                .PrintText()
                cuy = 584
                cux = 470
                ' The phone text goes through FormatTel with a second argument of 0 before it is
                ' printed.
                b = FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else
                cux = 410
                cuy = 531
                b = frm.tbDuenoRep.Text
                .PrintText()
                cuy = 555
                b = frm.tbDuenoTit.Text
                .PrintText()
                cuy = 584
                cux = 470
                b = FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If
            'esta parte es comun
            c = frm.mFecImp.Text
            ' A blank date box falls back to today's date in MM/dd/yyyy form. Any other text goes
            ' through FormatFecha.
            If c = "" Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(c)
            End If
            ' The chosen date is kept in ib because b is overwritten by the preparer fields, and
            ' the preparer block prints the same date again.
            ib = b
            cuy = 585
            cux = 100
            .PrintText()
            '
            If frm.rbE3.Checked = False Then
                ' The paid preparer block is drawn only when rbE3 is not checked.
                cux = 140
                cuy = 632
                b = DatosPrep.EspNom
                cux = 142
                .PrintText()
                b = DatosPrep.EspTel
                cuy = 704
                cux = 460
                .PrintText()
                ' The employer name on row 681 is drawn only when EspCProp is false. When it is
                ' true, an X is drawn at x 560 on row 609 instead.
                If DatosPrep.EspCProp = False Then
                    cuy = 681
                    cux = 142
                    b = DatosPrep.EspNomPatr
                    .PrintText()
                End If
                ' The date kept in ib is printed a second time on row 658, in the preparer column
                ' at x 460.
                b = ib
                cuy = 658
                cux = 460
                .PrintText()
                ' The preparer's number goes through SSFormatP and shares row 681 with the
                ' employer name, at x 460.
                b = SSFormatP(DatosPrep.EspSSPatr)
                cuy = 681
                cux = 460
                .PrintText()
                cux = 140
                cuy = 705
                ' The two preparer address lines are joined with a single space. The municipality,
                ' the country and the zip then share row 728.
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                .PrintText()
                cuy = 728
                b = DatosPrep.EspMun
                .PrintText()
                cux = 348

                b = DatosPrep.EspPais
                .PrintText()
                cux = 460
                b = DatosPrep.EspZip
                ' Here the return value of ZipChange is assigned back to b before printing.
                b = ZipChange(b)
                .PrintText()
                ' The PTIN is added at x 460 on row 633 only when rbE2 is checked.
                If frm.rbE2.Checked Then
                    b = DatosPrep.EspPTIN
                    cux = 460
                    cuy = 633
                    .PrintText()
                End If
                If DatosPrep.EspCProp Then
                    b = "X"
                    cuy = 609
                    cux = 560
                    .PrintText()
                End If
            End If
            ' PrintNow is reached only if all four template pages were extracted, so the filled
            ' document is printed as a whole or not at all.
            .PrintNow()
        End With
    End Sub

End Module
