Imports System.IO.Compression
Imports System.Xml.Schema
Imports ZenvaNor.FilesDef
Imports ZenvaNor.AimFunctions
Imports ZenvaNor.Variables
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports gcAviGen
Imports Gnostice.PDFOne
Imports Ionic.Zip

Partial Module PrintForms
    ''' <summary>
    ''' Fills the two-page Spanish annual return template from the form's editors and
    ''' checkboxes, the company data in SysDatos and the preparer data in DatosPrep, then prints
    ''' it. The template is unzipped from an archive in AimPFiles, and nothing is drawn if that
    ''' step sets answer to 255. Every field is drawn the same way: the text goes into the
    ''' shared variable b and the position into cux and cuy, then one of Imprimir's print
    ''' methods is called with no arguments. Page 1 is filled first and page 2 after it, and
    ''' each page gets its own filing stamp. When the amount in un65 reaches 2500 and ck5 is
    ''' checked, Print943A runs before PrintNow sends the document.
    ''' </summary>
    Sub Print943PR2026_SP(frm As Contribuciones943)
        FileToOpen = "Forma 943 SP Page 1 and 2.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' PTy and all four margins are set before InitializePDFControl, so every cux and cuy
        ' below is an absolute point on the template page.
        With Imprimir
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            .InitializePDFControl()
            .ProgressBar1.Value = 10
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 1
            ' c is a shared scratch string and is reused later for the PIN and the signing
            ' date. Here it holds the formatted employer number with its hyphens removed, so
            ' each digit can fill one box.
            c = Replace(SSFormatP(SysDatos.sNumPatSS), "-", "")

            ' These are the nine box positions, one for each character of c. If c is shorter
            ' than nine characters, Mid returns an empty string for the missing places and
            ' those boxes stay blank.
            Dim HorPer() As Integer = New Integer() {165, 190, 225, 250, 275, 300, 325, 350, 375}
            cuy = 100
            For i As Integer = 0 To 9 - 1
                cux = HorPer(i)
                b = Mid(c, i + 1, 1)
                .PrintText2()
            Next

            'NOMBRE
            b = SysDatos.sNombrePat
            cuy = 125
            cux = 170
            .PrintText2()

            'DIRECCIÓN
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 172
            cux = 85
            .PrintText2()


            'CIUDAD
            cuy = 202
            b = Trim(SysDatos.sCiudadP)
            cux = 85
            .PrintText2()

            'ESTADO
            b = Trim(SysDatos.sPaisP)
            cux = 285
            .PrintText2()

            'ZIP-PIN
            b = SysDatos.sZipP
            ZipChange(b)
            cux = 335
            .PrintText2()

            If frm.ck4.Checked Then  'ENMIENDA
                b = "x"
                cuy = 108
                cux = 563
                .PrintText2()
            End If

            If frm.ck0.Checked Then 'CORRECCION ERROR
                b = "x"
                cuy = 150
                cux = 563
                .PrintText2()
            End If

            '--- CALCULO
            b = CStr(frm.un54.Value)
            cuy = 274
            cux = 540
            .PrintText2()

            .ProgressBar1.Value = 20

            ' cu0 and cu1 are the x positions of the two amount columns, and every amount
            ' below is drawn with PrintAlignRight2 at one of them. For example, 1234.5 becomes
            ' "1,234.50" under FormatNumber(…, 2).
            cu0 = 336
            cu1 = 486
            '---- IMPUESTOS RETENIDOS
            cux = cu0
            cuy = 298
            b = FormatNumber(frm.un28.Value, 2)
            .PrintAlignRight2()

            cuy = 346
            b = FormatNumber(frm.un31.Value, 2)
            .PrintAlignRight2()

            cuy = 400
            b = FormatNumber(frm.un55.Value, 2)
            .PrintAlignRight2()
            '----- SUMA DE
            cux = cu1
            cuy = 322
            b = FormatNumber(frm.un30.Value, 2)
            .PrintAlignRight2()

            cuy = 370
            b = FormatNumber(frm.un33.Value, 2)
            .PrintAlignRight2()

            cuy = 424
            b = FormatNumber(frm.un57.Value, 2)
            .PrintAlignRight2()

            '---- AJUSTE CONSOLIDADO DE IMP RET  Y SUMA DE
            cuy = 472
            b = FormatNumber(frm.un34.Value, 2)
            .PrintAlignRight2()

            cuy = 496
            b = FormatNumber(frm.un35.Value, 2)
            .PrintAlignRight2()

            cuy = 520
            b = FormatNumber(frm.un36.Value, 2)
            .PrintAlignRight2()

            '---- TOTAL DE IMP RET AJUATADOS

            cuy = 572
            cux = cu1
            b = FormatNumber(frm.un36.Value, 2)
            .PrintAlignRight2()

            '---- TOTAL DE DEPOSITOS
            cuy = 596
            cux = cu1
            b = FormatNumber(frm.un37.Value, 2)
            .PrintAlignRight2()

            '---- BALANCE DUE 
            cuy = 620
            cux = cu1
            b = FormatNumber(frm.un38.Value, 2)
            .PrintAlignRight2()

            'OVERPAYMENT
            If frm.un39.Value > 0 Then
                cuy = 650
                cux = cu0
                b = FormatNumber(frm.un39.Value, 2)
                .PrintAlignRight2()

                If frm.rbA1.Checked Then
                    b = "x"
                    cuy = 670
                    cux = 126
                    .PrintText()
                End If

                If frm.rbA2.Checked Then
                    b = "x"
                    cuy = 670
                    cux = 291
                    .PrintText()
                End If
            End If

            ' Val reads the leading digits of the first five characters, so "12345…" gives
            ' 12345 and adds the watermark and stamp. An empty label, "00000" or text that
            ' starts with a letter gives 0, and the page stays unstamped.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                .PrintWater()
                cux = 20
                cuy = 19
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 26
                b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If

            '---- PAGINA 2
            .ProgressBar1.Value = 40
            ' From here on, every print call lands on page 2, because the target page is
            ' switched before the header is repeated.
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 2

            'NOMBRE
            b = SysDatos.sNombrePat
            cuy = 49
            cux = 40
            .PrintText2()

            'NUMERO PATRONAL
            b = SSFormatP(SysDatos.sNumPatSS)
            cuy = 49
            cux = 410
            .PrintText2()


            ' The monthly liability section depends on un65. Below 2500, neither box is marked
            ' and no month is printed. At 2500 or more, ck5 picks between the inline grid and
            ' the separate Print943A output.
            If frm.un65.Value >= 2500 Then
                If Not frm.ck5.Checked Then

                    b = "x"
                    cuy = 89
                    cux = 568
                    .PrintText()

                    ' The twelve months use four columns (cu0 to cu3) and three rows (cu4 to
                    ' cu6). They are filled down each column: un41 to un43 in the first
                    ' column, un44 to un46 in the second, and so on.
                    cu0 = 86
                    cu1 = 208
                    cu2 = 330
                    cu3 = 445

                    cu4 = 142
                    cu5 = 172
                    cu6 = 202

                    b = FormatNumber(frm.un41.Value, 2)
                    cuy = cu4
                    cux = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un42.Value, 2)
                    cuy = cu5
                    cux = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un43.Value, 2)
                    cuy = cu6
                    cux = cu0
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un44.Value, 2)
                    cuy = cu4
                    cux = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un45.Value, 2)
                    cuy = cu5
                    cux = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un46.Value, 2)
                    cuy = cu6
                    cux = cu1
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un47.Value, 2)
                    cuy = cu4
                    cux = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un48.Value, 2)
                    cuy = cu5
                    cux = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un49.Value, 2)
                    cuy = cu6
                    cux = cu2
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un50.Value, 2)
                    cuy = cu4
                    cux = cu3
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un51.Value, 2)
                    cuy = cu5
                    cux = cu3
                    .PrintAlignRight2()

                    b = FormatNumber(frm.un52.Value, 2)
                    cuy = cu6
                    cux = cu3
                    .PrintAlignRight2()

                    ' The total is added up again from the controls named un41 to un52, not
                    ' taken from a form field. Controls.Find with True also searches nested
                    ' containers, and (0) takes the first match, so all twelve names must
                    ' exist. For example, twelve values of 100 print "1,200.00" below the
                    ' fourth column.
                    Dim Total As Decimal = 0
                    For i As Integer = 41 To 52
                        Total += CDec(CType(frm.Controls.Find("un" & i, True)(0), UltraNumericEditor).Value)
                    Next

                    b = FormatNumber(Total, 2)
                    cuy = 232
                    cux = 445
                    .PrintAlignRight2()
                Else
                    b = "x"
                    cuy = 74
                    cux = 568
                    .PrintText()
                End If
            End If

            .ProgressBar1.Value = 60
            'RAZON DE EXCUSA PARA RADICAR FUERA DE TIEMPO
            If frm.ck3.Checked Then
                b = "x"
                cuy = 305
                cux = 47
                .PrintText()

                'PERSONA CONTACTO
                b = frm.tbPerCont.Text
                cuy = 322
                cux = 155
                .PrintText()

                'TELEFONO

                b = FormatTel(frm.mTelPCont.Text, 0)
                ' cuy is not reset, so the phone number stays at 322, on the same row as the
                ' contact name.
                cux = 425
                .PrintText()

                'NUMERO PIN
                c = frm.mPerPin.Text
                cuy = 344
                cux = 458
                b = Mid(c, 1, 1)
                .PrintText()

                cux = 480
                b = Mid(c, 2, 1)
                .PrintText()

                cux = 501
                b = Mid(c, 3, 1)
                .PrintText()

                cux = 523
                b = Mid(c, 4, 1)
                .PrintText()

                cux = 545
                b = Mid(c, 5, 1)
                .PrintText()

            Else
                b = "x"
                cuy = 359
                cux = 47
                .PrintText()
            End If

            'FECHA FIRMA PATRONO
            Dim d As String
            ' d defaults to today's date as MM/dd/yyyy, and ck6 replaces it with the formatted
            ' mFechaImp text. The same d is used again as the preparer's date, so both dates
            ' always match.
            d = Format(Today, "MM/dd/yyyy")
            If frm.ck6.Checked Then
                c = frm.mFechaImp.Text
                d = FormatFecha(c)
            End If


            b = d
            cuy = 472
            cux = 100
            .PrintText()
            ' rbF1 and rbF2 choose who signs: the contact person or the owner. Both write
            ' name, title and phone to the same three positions, so only the source of the
            ' data differs.
            If frm.rbF1.Checked Then
                'NOMBRE PERSONA CONTACTO
                b = frm.tbPerCont.Text
                cuy = 422
                cux = 420
                .PrintText()

                'CARGO PERSONA CONTACTO
                b = frm.tbPerPos.Text
                cuy = 446
                cux = 420
                .PrintText()

                'TELEFONO

                b = FormatTel(frm.mTelPCont.Text, 0)
                cuy = 470
                cux = 450
                .PrintText()

            End If

            If frm.rbF2.Checked Then
                'NOMBRE DUEÑO TITULO
                b = frm.tbDuenoRep.Text
                cuy = 422
                cux = 420
                .PrintText()

                'CARGO DUEÑO TITULO
                b = frm.tbDuenoTit.Text
                cuy = 446
                cux = 420
                .PrintText()

                'TELEFONO

                b = FormatTel(frm.mDuenoTel.Text, 0)
                cuy = 470
                cux = 450
                .PrintText()

            End If

            .ProgressBar1.Value = 80
            'DATOS DEL PERPARADOR
            If frm.rbE1.Checked OrElse frm.rbE2.Checked Then

                'NOMBRE
                b = DatosPrep.EspNom
                cuy = 518
                cux = 130
                .PrintText()

                'FECHA 
                b = d
                cuy = 544
                cux = 460
                .PrintText()
                ' When EspCProp is false, the firm line carries EspNomPatr and the formatted
                ' EspSSPatr. When it is true, the box at 563,494 is marked, the preparer's own
                ' name goes on the firm line, and the number field stays empty.
                If Not DatosPrep.EspCProp Then
                    'NOMBRE PATRONO
                    b = DatosPrep.EspNomPatr
                    cuy = 572
                    cux = 130
                    .PrintText()

                    'NUMERO PATRONAL
                    b = SSFormatP(DatosPrep.EspSSPatr)
                    cuy = 572
                    cux = 460
                    .PrintText()
                Else
                    b = "x"
                    cuy = 494
                    cux = 563
                    .PrintText2()
                    'NOMBRE
                    b = DatosPrep.EspNom
                    cuy = 572
                    cux = 130
                    .PrintText()

                End If

                'TELEFONO

                b = DatosPrep.EspTel
                cuy = 596
                cux = 460
                .PrintText()

                'Dirreción
                b = Trim(DatosPrep.EspDir1 & " " & DatosPrep.EspDir2)
                cuy = 596
                cux = 130
                .PrintText()

                'CIUDAD
                b = DatosPrep.EspMun
                cuy = 620
                cux = 130
                .PrintText()

                'ESTADO
                b = DatosPrep.EspPais
                cux = 355
                .PrintText()

                'ZIP_PIN
                b = DatosPrep.EspZip
                ' ZipChange's return value replaces b here before the ZIP code is printed.
                b = ZipChange(b)
                cux = 460
                .PrintText()

                ' Only rbE2 adds tbNumPtin, which goes on the preparer's name row at the
                ' right-hand x position.
                If frm.rbE2.Checked Then

                    'NUMERO PIN
                    b = frm.tbNumPtin.Text
                    cuy = 518
                    cux = 460
                    .PrintText()


                End If

            End If
            ' This repeats the page-1 stamp because each page draws its own watermark and
            ' filing text, and CurrentPageNo now points at page 2.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                .PrintWater()
                cux = 20
                cuy = 19
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 26
                b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If
            .ProgressBar1.Value = 100
            ' Print943A is called inside the With block, before PrintNow, and only when un65
            ' is at least 2500, ck5 is checked and ck2 is not. This is the same case in which
            ' the page-2 grid was skipped.
            If frm.un65.Value >= 2500 AndAlso frm.ck5.Checked AndAlso frm.ck2.Checked = False Then
                Print943A(frm)
            End If

            ' PrintNow runs last, after both pages and the progress bar at 100, so every field
            ' is already placed when the document is sent.
            .PrintNow()
        End With
    End Sub

End Module
