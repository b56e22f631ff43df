Imports System.Drawing.Printing

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter

Partial Module PrintForms

    ''' <summary>
    ''' Fills the Spanish corrected quarterly employer tax return PDF from the employer data in
    ''' SysDatos, the preparer data in DatosPrep and the controls on the Contribuciones941X form,
    ''' then prints it. The template is first extracted into the AimPr folder, and the routine stops
    ''' if the file is missing. Every value goes through shared state: text goes in b, the position
    ''' in cux and cuy, and the Imprimir form's PrintText, PrintText2 or PrintAlignRight2 then
    ''' writes it at that spot. Pages 1, 2, 3 and 5 are filled in that order by switching
    ''' CurrentPageNo, and PrintNow sends the finished document once all pages are written.
    ''' </summary>
    Sub Print941PRX26(ByVal frm As Contribuciones941X)

        ' The template name and the save path are set before the PDF control is initialized.
        FileToOpen = "Forma_941x-sp.pdf"
        UnzipFile(AppDir + "AimPFiles\ImpForm26.dll", FileToOpen)
        FileToSave = AppDir + "AimPr\" + FileToOpen
        ' An answer of 255 after extraction shows the missing PDF message and leaves before any
        ' document is opened or printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' This uses the default instance of the Imprimir form, so the PDF control it loads is the
        ' same one that PrintNow prints at the end.
        Dim Frmm As Imprimir = Imprimir
        Dim oPDFp As CstPDFDoc

        Frmm.InitializePDFControl() 'TRAE EL ARCHIVO
        ' Setting CurrentPageNo on this document decides which page the following print calls
        ' write to.
        oPDFp = DirectCast(Frmm.PdfPrinter.Document, CstPDFDoc)
        oPDFp.CurrentPageNo = 1

        '=== PAGINA 1 ===
        b1 = SysDatos.sNumPatSS
        ' The employer number is printed one character per box on the same row, using 1-based Mid
        ' positions 1 to 9. If the number is shorter than nine characters, Mid returns an empty
        ' string for the missing positions, so those boxes stay blank.
        cuy = 87
        b = Mid(b1, 1, 1)
        cux = 146
        Frmm.PrintText()
        b = Mid(b1, 2, 1)
        cux = 172
        Frmm.PrintText()
        b = Mid(b1, 3, 1)
        cux = 215
        Frmm.PrintText()
        b = Mid(b1, 4, 1)
        cux = 242
        Frmm.PrintText()
        b = Mid(b1, 5, 1)
        cux = 268
        Frmm.PrintText()

        b = Mid(b1, 6, 1)
        cux = 292
        Frmm.PrintText()
        b = Mid(b1, 7, 1)
        cux = 317
        Frmm.PrintText()
        b = Mid(b1, 8, 1)
        cux = 341
        Frmm.PrintText()
        b = Mid(b1, 9, 1)
        cux = 368
        Frmm.PrintText()

        b = SysDatos.sDuenoNom
        cuy = 111
        cux = 159
        Frmm.PrintText()

        b = SysDatos.sNombrePat
        cuy = 134
        cux = 114
        Frmm.PrintText()

        b = Trim(SysDatos.sDir1P) + " " + Trim(SysDatos.sDir2P)
        cuy = 158
        cux = 94
        Frmm.PrintText()

        cuy = 187
        b = Trim(SysDatos.sCiudadP)
        cux = 94
        Frmm.PrintText()

        b = Trim(SysDatos.sPaisP)
        cux = 284
        Frmm.PrintText()

        b = SysDatos.sZipP
        ' The value returned by ZipChange is not assigned here, so b prints as it was read from
        ' SysDatos.sZipP.
        ZipChange(b)
        cux = 324
        Frmm.PrintText()

        ' Exactly one X is printed in this column: row 114 when rb91 is checked, otherwise row
        ' 126.
        cux = 428
        If frm.rb91.Checked = True Then
            cuy = 114
        Else
            cuy = 126
        End If
        b = "X"
        Frmm.PrintText()

        cux = 428
        ' Each quarter button only moves cuy. If none is checked, cuy keeps the 114 or 126 from
        ' the block above, and the X lands there.
        If frm.rbT1.Checked = True Then cuy = 167
        If frm.rbT2.Checked = True Then cuy = 179
        If frm.rbT3.Checked = True Then cuy = 191
        If frm.rbT4.Checked = True Then cuy = 202
        b = "X"
        Frmm.PrintText()

        b = AnoInUse
        cuy = 244
        cux = 430
        Frmm.PrintText()

        cuy = 293
        ' The date field text is split by position: characters 1-2, 3-4 and 5-8 go to three boxes.
        ' For example, "12345678" prints "12", "34" and "5678".
        c = frm.mFecError.Text
        cux = 425
        b = Mid(c, 1, 2)
        Frmm.PrintText()
        cux = 450
        b = Mid(c, 3, 2)
        Frmm.PrintText()
        cux = 473
        b = Mid(c, 5, 4)
        Frmm.PrintText()


        '4) y 5)
        cux = 50
        ' Each checked box prints an X with PrintText2 at its own row. Boxes ck1 to ck3 share x
        ' 50, and the ck4 and ck5 groups use x 71.
        If frm.ck1.Checked = True Then
            b = "X"
            cuy = 315
            Frmm.PrintText2()
        End If
        If frm.ck2.Checked = True Then
            b = "X"
            cuy = 376
            Frmm.PrintText2()
        End If
        If frm.ck3.Checked = True Then
            b = "X"
            cuy = 428
            Frmm.PrintText2()
        End If
        cux = 71
        If frm.ck4a.Checked = True Then
            b = "X"
            cuy = 503
            Frmm.PrintText2()
        End If
        If frm.ck4b.Checked = True Then
            b = "X"
            cuy = 545
            Frmm.PrintText2()
        End If
        If frm.ck4c.Checked = True Then
            b = "X"
            cuy = 573
            Frmm.PrintText2()
        End If
        If frm.ck5a.Checked = True Then
            b = "X"
            cuy = 620
            Frmm.PrintText2()
        End If
        If frm.ck5b.Checked = True Then
            b = "X"
            cuy = 655
            Frmm.PrintText2()
        End If
        If frm.ck5c.Checked = True Then
            b = "X"
            cuy = 699
            Frmm.PrintText2()
        End If
        If frm.ck5d.Checked = True Then
            b = "X"
            cuy = 735
            Frmm.PrintText2()
        End If

        '-----==============-----
        '=== PAGINA 2 ===
        '-----==============-----
        oPDFp.CurrentPageNo = 2
        ' Pages 2, 3 and 5 repeat the same header of owner name, formatted employer number and
        ' year. Only the row changes: 64, 62 and 59.
        cuy = 64
        b = SysDatos.sDuenoNom
        cux = 40
        Frmm.PrintText()
        b = SSFormatP(SysDatos.sNumPatSS)
        cux = 350
        Frmm.PrintText()
        b = AnoInUse
        cux = 490
        Frmm.PrintText()

        ' Four column x positions are shared by pages 2 and 3, and each amount is placed by
        ' picking its column here and its row from a fixed list.
        cu0 = 196
        cu1 = 282
        cu2 = 367
        cu3 = 487

        'Representantes del Patrono
        cux = cu0
        ' FormatNumber with 2 decimals adds thousand separators for the current culture, so 1234.5
        ' becomes "1,234.50". The amounts in one column all share the cux set above.
        b = FormatNumber(frm.un01.Value, 2)
        cuy = 145
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un02.Value, 2)
        cuy = 175
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un03.Value, 2)
        cuy = 204
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un04.Value, 2)
        cuy = 305
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un05.Value, 2)
        cuy = 335
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un06.Value, 2)
        cuy = 363
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un07.Value, 2)
        cuy = 406
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un08.Value, 2)
        cuy = 453
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un09.Value, 2)
        cuy = 477
        Frmm.PrintAlignRight2()

        'COBISAS
        cux = cu1
        b = FormatNumber(frm.unC01.Value, 2)
        cuy = 145
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC02.Value, 2)
        cuy = 175
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC03.Value, 2)
        cuy = 204
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC04.Value, 2)
        cuy = 305
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC05.Value, 2)
        cuy = 335
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC06.Value, 2)
        cuy = 363
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC07.Value, 2)
        cuy = 406
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC08.Value, 2)
        cuy = 453
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC09.Value, 2)
        cuy = 477
        Frmm.PrintAlignRight2()

        'DIxCORT
        cux = cu2
        b = FormatNumber(frm.unD01.Value, 2)
        cuy = 145
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD02.Value, 2)
        cuy = 175
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD03.Value, 2)
        cuy = 204
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD04.Value, 2)
        cuy = 305
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD05.Value, 2)
        cuy = 335
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD06.Value, 2)
        cuy = 363
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD07.Value, 2)
        cuy = 406
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD08.Value, 2)
        cuy = 453
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD09.Value, 2)
        cuy = 477
        Frmm.PrintAlignRight2()

        'Totales y Admin
        cux = cu3
        ' This column takes unE02 through unE09. Its row list therefore starts at 145 with the
        ' second value, while the other columns put their 01 value on that row.
        b = FormatNumber(frm.unE02.Value, 2)
        cuy = 145
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE03.Value, 2)
        cuy = 175
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE04.Value, 2)
        cuy = 204
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE05.Value, 2)
        cuy = 305
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE06.Value, 2)
        cuy = 335
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE07.Value, 2)
        cuy = 363
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE08.Value, 2)
        cuy = 406
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE09.Value, 2)
        cuy = 453
        Frmm.PrintAlignRight2()

        '-----==============-----
        '=== PAGINA 3 ===
        '-----==============-----
        oPDFp.CurrentPageNo = 3
        ' The page-3 header repeats page 2 two points higher, and the column positions are set
        ' again with the same values.
        cuy = 62
        b = SysDatos.sDuenoNom
        cux = 40
        Frmm.PrintText()
        b = SSFormatP(SysDatos.sNumPatSS)
        cux = 350
        Frmm.PrintText()
        b = AnoInUse
        cux = 490
        Frmm.PrintText()

        cu0 = 196
        cu1 = 282
        cu2 = 367
        cu3 = 487

        'Representantes del Patrono
        cux = cu0
        b = FormatNumber(frm.un12.Value, 2)
        cuy = 169
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un13.Value, 2)
        cuy = 191
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.un14.Value, 2)
        cuy = 216
        Frmm.PrintAlignRight2()

        'COBISAS
        cux = cu1
        b = FormatNumber(frm.unC12.Value, 2)
        cuy = 169
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC13.Value, 2)
        cuy = 191
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unC14.Value, 2)
        cuy = 216
        Frmm.PrintAlignRight2()

        'DIxCORT
        cux = cu2
        b = FormatNumber(frm.unD12.Value, 2)
        cuy = 169
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD13.Value, 2)
        cuy = 191
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unD14.Value, 2)
        cuy = 216
        Frmm.PrintAlignRight2()

        'Totales y Admin
        cux = cu3
        b = FormatNumber(frm.unE12.Value, 2)
        cuy = 169
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE13.Value, 2)
        cuy = 191
        Frmm.PrintAlignRight2()
        b = FormatNumber(frm.unE14.Value, 2)
        cuy = 216
        Frmm.PrintAlignRight2()
        ' Only the last column has the extra unE14a amount at row 240.
        b = FormatNumber(frm.unE14a.Value, 2)
        cuy = 240
        Frmm.PrintAlignRight2()

        '-----==============-----
        '=== PAGINA 5 ===
        '-----==============-----
        oPDFp.CurrentPageNo = 5
        ' Page 4 is never selected, so the template's page 4 is printed with nothing added.
        cuy = 59
        b = SysDatos.sDuenoNom
        cux = 40
        Frmm.PrintText()
        b = SSFormatP(SysDatos.sNumPatSS)
        cux = 350
        Frmm.PrintText()
        b = AnoInUse
        cux = 490
        Frmm.PrintText()

        cux = 50
        ' The two boxes at the top of page 5 share x 50 and print only when checked.
        If frm.ck6.Checked = True Then
            b = "X"
            cuy = 93
            Frmm.PrintText2()
        End If
        If frm.ck7.Checked = True Then
            b = "X"
            cuy = 126
            Frmm.PrintText2()
        End If

        cux = 66
        ' The ten explanation lines print as typed, each at its own row from 168 to 274. Long text
        ' is not wrapped or cut here.
        b = frm.tbDet01.Text
        cuy = 168
        Frmm.PrintText()
        b = frm.tbDet02.Text
        cuy = 180
        Frmm.PrintText()
        b = frm.tbDet03.Text
        cuy = 192
        Frmm.PrintText()
        b = frm.tbDet04.Text
        cuy = 203
        Frmm.PrintText()
        b = frm.tbDet05.Text
        cuy = 215
        Frmm.PrintText()
        b = frm.tbDet06.Text
        cuy = 227
        Frmm.PrintText()
        b = frm.tbDet07.Text
        cuy = 237
        Frmm.PrintText()
        b = frm.tbDet08.Text
        cuy = 251
        Frmm.PrintText()
        b = frm.tbDet09.Text
        cuy = 262
        Frmm.PrintText()
        b = frm.tbDet10.Text
        cuy = 274
        Frmm.PrintText()

        ' The signer block takes the contact person's name, title and phone when rbF1 is checked,
        ' otherwise the owner's. Both cases use the same three positions.
        If frm.rbF1.Checked = True Then
            cux = 410
            cuy = 531
            b = frm.tbPerCont.Text
            Frmm.PrintText()
            cuy = 555
            b = frm.tbPerPos.Text
            Frmm.PrintText()
            cuy = 584
            cux = 470
            b = FormatTel(frm.mTelPCont.Text)
            Frmm.PrintText()
        Else
            cux = 410
            cuy = 531
            b = frm.tbDuenoRep.Text
            Frmm.PrintText()
            cuy = 555
            b = frm.tbDuenoTit.Text
            Frmm.PrintText()
            cuy = 584
            cux = 470
            b = FormatTel(frm.mDuenoTel.Text)
            Frmm.PrintText()
        End If


        ' An empty print date falls back to today's date as MM/dd/yyyy. Any other text goes
        ' through FormatFecha.
        c = frm.mFecImp.Text
        If c = "" Then
            b = Format(Today, "MM/dd/yyyy")
        Else
            b = FormatFecha(c)
        End If
        ' ib keeps the formatted date because b is reused below, and the preparer block prints the
        ' same date again at row 658.
        ib = b
        cuy = 585
        cux = 100
        Frmm.PrintText()

        ' The whole paid preparer block is skipped when rbE3 is checked. Otherwise the name,
        ' phone, date, employer number, address and ZIP from DatosPrep are written.
        If frm.rbE3.Checked = False Then
            cux = 140
            cuy = 632
            b = DatosPrep.EspNom
            ' cux is set again here, so the name prints at 142 rather than 140.
            cux = 142
            Frmm.PrintText()
            b = DatosPrep.EspTel
            cuy = 704
            cux = 460
            Frmm.PrintText()

            ' The firm name at row 681 and the self-employed X at row 609 depend on EspCProp in
            ' opposite ways. Only one of them prints for a given preparer.
            If DatosPrep.EspCProp = False Then
                cuy = 681
                cux = 142
                b = DatosPrep.EspNomPatr
                Frmm.PrintText()
            End If

            b = ib
            cuy = 658
            cux = 460
            Frmm.PrintText()

            b = SSFormatP(DatosPrep.EspSSPatr)
            cuy = 681 '(Social Security/Numero de Seguro Social)
            cux = 460
            Frmm.PrintText()

            'Calle
            cux = 140
            cuy = 705
            b = DatosPrep.EspDir1 + " " + DatosPrep.EspDir2
            Frmm.PrintText()

            cuy = 728
            b = DatosPrep.EspMun 'Ciudad
            Frmm.PrintText()
            cux = 348
            b = DatosPrep.EspPais
            Frmm.PrintText()
            cux = 460
            b = DatosPrep.EspZip
            ' Here the ZipChange result replaces b before printing, unlike the employer ZIP on
            ' page 1.
            b = ZipChange(b)
            Frmm.PrintText()

            ' The PTIN is printed only when rbE2 is checked, even though the rest of the preparer
            ' block is printed for any option except rbE3.
            If frm.rbE2.Checked Then
                b = DatosPrep.EspPTIN
                cux = 460
                cuy = 633
                Frmm.PrintText()
            End If

            If DatosPrep.EspCProp Then
                b = "X"
                cuy = 609 'Self Employed (Check if Applicable)
                cux = 560
                Frmm.PrintText()
            End If
        End If 'Preparador
        ' Printing happens only after all pages are written. Setting Frmm to Nothing clears just
        ' this local variable, not the default Imprimir instance it pointed to.
        Frmm.PrintNow()
        Frmm = Nothing

    End Sub

End Module
