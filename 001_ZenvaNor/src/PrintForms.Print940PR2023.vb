Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFForms
Imports Gnostice.PDFOne.Toolkit
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic.FileIO

Partial Module PrintForms

#Region "PRINT MODEL 940PR-2023 FROM V2"

    ''' <summary>
    ''' Reads the return's values from the Contribuciones940 form and the shared SysDatos, DatosPrep
    ''' and Compdata records and places them on two PDF pages through the Imprimir form. Every field
    ''' follows the same pattern: set b, set the shared coordinates cux and cuy, then call a print
    ''' routine on Imprimir. Page one is loaded, margins are set and the control is initialized. The
    ''' second page is then appended and made current. Printing is sent only after both pages are
    ''' filled. Coordinates left from an earlier field carry over when a field sets only one axis,
    ''' so the order of the assignments matters.
    ''' </summary>
    Public Sub Print940PR2023(ByVal frm As ZenvaNor.Contribuciones940)

        'PART 1
        FileToOpen = "F940PR-2023-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm23.dll", FileToOpen)
        ' FileToSave points at the extracted copy under AimPr. For page two, this is the path that
        ' AppendPagesFrom reads later.
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' When answer is 255, the FaltaArchivoPDF message is shown and nothing is drawn or
        ' printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else

            With Imprimir
                'LA PARTE 1 NO SE COMPRIME.
                PTy = 1
                ' These settings are assigned before InitializePDFControl, so they are already in
                ' place when the control is set up for page one.
                MargL = 0
                MargR = 0
                MargT = 0
                MargB = 0
                .InitializePDFControl()

                'Section 1
                'Numero SeguroSocial
                b1 = SysDatos.sNumPatSS
                cuy = 76
                ' Each character of sNumPatSS goes into its own box, with x stepping by about 25
                ' units. The exception is a wider jump of 38 units after the second character. Mid
                ' returns an empty string past the end of the text, so a shorter number leaves the
                ' trailing boxes blank.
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

                'NOMBRE DELPATRONO 
                b = SysDatos.sNombrePat
                cuy = 99
                cux = 224
                ' Names longer than 27 characters print in reduced size and 2 units lower. For
                ' example, a 30-character name prints at cuy 101 through PrintReduceText(5)
                ' instead of at 99.
                If Len(b) > 27 Then
                    cuy = cuy + 2
                    .PrintReduceText(5)
                Else
                    .PrintText()
                End If
                'dir1patr + dir2patr
                b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                cuy = 136
                cux = 84
                ' The two address lines are trimmed and joined with one space onto a single line
                ' at x 84.
                .PrintText()

                'City + State
                cuy = 171
                b = Trim(SysDatos.sCiudadP)
                cux = 84
                .PrintText()
                b = Trim(SysDatos.sPaisP)
                cux = 284
                .PrintText()
                b = SysDatos.sZipP
                ZipChange(b)
                cux = 324
                .PrintText()

                b = ""
                ' Check boxes ck5, ck2, ck3 and ck4 share column 422 and differ only in height.
                ' Any combination of them can be marked.
                cux = 422
                If frm.ck5.Checked Then
                    b = "X"
                    cuy = 96
                    .PrintText()
                End If

                'ANUAL
                If frm.ck2.Checked Then
                    b = "X"
                    cuy = 112
                    .PrintText()
                End If
                If frm.ck3.Checked Then
                    b = "X"
                    cuy = 130
                    .PrintText()
                End If
                If frm.ck4.Checked Then
                    b = "X"
                    cuy = 150
                    .PrintText()
                End If

                If frm.ck1.Checked Then
                    ' When ck1 is checked, the letters P and R are printed in two separate boxes
                    ' on the same line.
                    cuy = 266
                    b = "P"
                    cux = 452
                    .PrintText()
                    b = "R"
                    cux = 482
                    .PrintText()
                End If

                '**********************
                'Section 2
                .ProgressBar1.Value = 20

                'Pagina 1 contiene a, b, c, d,  ,e, f, , h ó 7 casillas
                'PREGUNTA 1a
                b = FormatNumber(frm.un12.Value, 2)
                ' Amounts are formatted with two decimals and right-aligned against cux. For
                ' example, 1234.5 becomes "1,234.50" under common US regional settings.
                cuy = 344
                cux = 490
                .PrintAlignRight()

                'PREGUNTA 1b
                b = FormatNumber(frm.un13.Value, 2)
                cuy = 410
                cux = 394
                .PrintAlignRight()
                'pregunta1c
                cux = 490
                b = FormatNumber(frm.un13.Value, 2)
                cuy = 428
                .PrintAlignRight()
                'PREGUNTA 1D
                b = FormatNumber(frm.un14.Value, 2)
                cuy = 446
                .PrintAlignRight()
                'pregunta1e
                b = FormatNumber(frm.un15.Value, 2)
                cuy = 464
                .PrintAlignRight()
                'pregunta1f
                b = FormatNumber(frm.un15.Value, 2)
                cuy = 602
                .PrintAlignRight()

                'pregunta1g
                b = FormatNumber(frm.un09.Value, 2)
                cuy = 626
                .PrintAlignRight()

                'pregunta1h
                If frm.un10.Value > 0 Then
                    b = FormatNumber(frm.un10.Value, 2)
                    cuy = 662
                    .PrintAlignRight()
                Else
                    b = FormatNumber(frm.un11.Value, 2)
                    cuy = 686
                    .PrintAlignRight()

                    If frm.ck6.Checked Then
                        b = "X"
                        cuy = 702
                        cux = 427
                        .PrintText()
                    End If


                    If frm.ck7.Checked Then
                        b = "X"
                        cuy = 714
                        cux = 427
                        .PrintText()
                    End If

                End If

                ' Val reads the leading digits of the first five characters of lbFechaSom. An
                ' empty label gives 0, so the filing date, submission number and watermark appear
                ' only when that text starts with a nonzero number.
                If Val(Microsoft.VisualBasic.Left(frm.lbFechaSom.Text, 5)) > 0 Then
                    Imprimir.PrintWater()
                    cuy = 200
                    cux = 410
                    b = "Fecha Radicación: " & frm.lbFechaSom.Text
                    .PrintReduceText(7)
                    cuy = 210
                    cux = 410
                    b = "Número Sumisión EFile: " & frm.lbNumSomN.Text
                    .PrintReduceText(7)
                End If

                ' The progress bar rises in fixed steps (10, 20, 40, 60, 75, 100) as each block of
                ' fields is placed.
                .ProgressBar1.Value = 40
                'PART 2
                FileToOpen = "F940PR-2023-P2.pdf"
                ' Page two is extracted the same way as page one, and it fails with the same 255
                ' check and message.
                UnzipFile(AppDir & "AimPFiles\ImpForm23.dll", FileToOpen)
                FileToSave = AppDir & "AimPr\" & FileToOpen
                If answer = 255 Then
                    MsgId = "FaltaArchivoPDF"
                    ErrMsgDialog.ShowDialog()
                Else
                    'LA PARTE 2 NO SE COMPRIME.
                    PTy = 1
                    MargL = 0
                    MargR = 0
                    MargT = 0
                    MargB = 0


                    ' Only page 1 of the second file is appended. The page counter is then
                    ' advanced so that every later print call lands on the appended page instead
                    ' of page one.
                    .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    .PdfPrinter.Document.CurrentPageNo += 1


                    'SIGUE CON EL NOMBRE DEL APTO SOLICITANTE

                    b = SysDatos.sDuenoNom
                    cuy = 46
                    cux = 84
                    .PrintText()

                    ' The header of page two repeats the employer number through SSFormatP. On
                    ' page one, the same number is printed digit by digit.
                    b = SSFormatP(SysDatos.sNumPatSS)
                    cux = 420
                    .PrintText()

                    .ProgressBar1.Value = 60
                    ' Column 365 is set once and reused by all five right-aligned amounts in the
                    ' block below.
                    cux = 365
                    If frm.un21.Value > 500.0F Then 'DHCR-156

                        'pregunta 4a
                        b = FormatNumber(frm.un17.Value, 2)
                        cuy = 122
                        .PrintAlignRight()
                        'pregunta 4b
                        b = FormatNumber(frm.un18.Value, 2)
                        cuy = 146
                        .PrintAlignRight()
                        'pregunta 4c
                        b = FormatNumber(frm.un19.Value, 2)
                        cuy = 170
                        .PrintAlignRight()
                        'pregunta 4d
                        b = FormatNumber(frm.un20.Value, 2)
                        cuy = 195
                        .PrintAlignRight()
                        'pregunta 4e
                        b = FormatNumber(frm.un21.Value, 2)
                        cuy = 224
                        .PrintAlignRight()

                    End If
                    'END DHCR-156


                    'Apoderado
                    If frm.ck8.Checked Then
                        cuy = 296
                        cux = 60
                        b = "X"
                        .PrintText()

                        cuy = 296
                        cux = 270
                        b = frm.tbPerCont.Text
                        .PrintText()
                        cux = 450
                        ' The contact phone passes through FormatTel with mode 0 before printing.
                        ' The same call formats the signer phones below.
                        b = FormatTel(frm.mTelPCont.Text, 0)
                        .PrintText()

                        'PR002 Apto.
                        cuy = 320
                        cux = 472
                        ' The first five characters of EspPPrac each fill one box, about 21 units
                        ' apart. A shorter code leaves the remaining boxes empty.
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
                        'PR001 PATRONO
                        cuy = 342
                        cux = 60
                        b = "X"
                        .PrintText()
                    End If

                    'DATOS DEL PATRONO O DEL RESPONSABLE CORRESPONDIENTE
                    'firma del patrono PR001
                    If frm.rbF1.Checked Then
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
                        'firma del apoderado PR002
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
                    'FechaSometimiento

                    If Compdata.ImpFecHoy = 1 Then
                        b = Format(Today, "MM/dd/yyyy")
                    Else
                        b = frm.lbFechaSom.Text
                    End If

                    cuy = 488
                    cux = 126
                    .PrintText()


                    'Sección 4
                    'datos personales del preparador
                    'Seccion del preparador SECCION 4 *******************

                    'Si fue por contrata no se llenan
                    If frm.rbE3.Checked Then
                    Else
                        ' With rbE3 checked, the whole preparer section stays blank, including the
                        ' PTIN below.
                        If Not frm.rbE3.Checked Then
                            'NOMBRE O CORPORACION
                            cux = 140
                            cuy = 536
                            b = DatosPrep.EspNom
                            .PrintText()

                            ' Both EspCProp cases print the preparer phone at 620/460. With false,
                            ' the line at 583 shows EspNomPatr and the formatted EspSSPatr. With
                            ' true, it repeats EspNom and marks the box at 516/561.
                            If DatosPrep.EspCProp = False Then
                                'SSPATRONO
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
                            'SS PROPIO
                            If DatosPrep.EspCProp = True Then
                                b = DatosPrep.EspNom
                                cux = 140
                                cuy = 583
                                .PrintText()
                                b = "X"
                                cuy = 516
                                cux = 561
                                .PrintText()
                                'Telefono PR118
                                b = DatosPrep.EspTel
                                cuy = 620
                                cux = 460
                                .PrintText()
                            End If
                            'Direccion
                            cux = 140
                            cuy = 620
                            ' The address shares height 620 with the phone, but it starts at x
                            ' 140, so the two sit side by side.
                            b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2
                            .PrintText()
                            'Ciudad o Municipio
                            cuy = 643
                            b = DatosPrep.EspMun
                            .PrintText()
                            'Estado
                            cux = 365
                            b = DatosPrep.EspPais
                            .PrintText()
                            'Zip
                            cux = 460
                            b = DatosPrep.EspZip
                            ' The postal code is passed through ZipChange, and its returned value
                            ' replaces the text before printing.
                            b = ZipChange(b)
                            .PrintText()


                        End If
                        'Si el prepardaor es apto. ponemos el PTIN
                        If frm.rbE2.Checked Then
                            'PTIN
                            b = DatosPrep.EspPTIN
                            cux = 460
                            cuy = 536
                            .PrintText()
                        End If
                    End If
                    '_________________
                    'Firmas	

                    If Val(Microsoft.VisualBasic.Left(frm.lbFechaSom.Text, 5)) > 0 Then
                        Imprimir.PrintWater()
                        cuy = 450
                        cux = 120
                        b = " FIRMADO ELECTRONICAMENTE"
                        .PrintText2()
                        cuy = 690
                        cux = 40
                        b = " EFile: Número Sumisión y Fecha: " & frm.lbFechaSom.Text & " " & frm.lbNumSomN.Text
                        .PrintReduceText(7)
                    End If

                    .ProgressBar1.Value = 100

                    ' All output for both pages is placed before this call. It is reached only
                    ' after both PDF pages were found.
                    .PrintNow()


                End If

            End With
        End If
    End Sub

#End Region

End Module
