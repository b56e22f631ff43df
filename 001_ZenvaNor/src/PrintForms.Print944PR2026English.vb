Partial Module PrintForms
    Public Sub Print944PR2026_EN(ByVal frm As Contribuciones944)
        Dim fechaFirma As String
        Variables.FileToOpen = "Forma 944 EN Page 1 and 2.pdf"
        ' The template PDF is extracted first. Variables.answer is checked right after this call,
        ' so the check must stay directly below it.
        FilesDef.UnzipFile(Variables.AppDir + "AimPFiles\Imp94x26.dll", Variables.FileToOpen)
        Variables.FileToSave = Variables.AppDir + "AimPr\" + Variables.FileToOpen

        ' When answer is 255, the template was not obtained. The error dialog is then shown with
        ' the message key stored in MsgId, and nothing is printed.
        If Variables.answer = 255 Then
            Variables.MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Dim frmpdf = Imprimir
        ' The page type and zero margins are set before InitializePDFControl runs, so the control
        ' starts with these values.
        Variables.PTy = 1
        Variables.MargL = 0
        Variables.MargR = 0
        Variables.MargT = 0
        Variables.MargB = 0
        frmpdf.InitializePDFControl()
        frmpdf.ProgressBar1.Value = 10
        ' Every print call writes to the current page, so all positions up to the page switch
        ' refer to page 1. Each field is printed by staging its text in Variables.b and its
        ' position in cux/cuy, then calling a print method.
        CType(frmpdf.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo = 1
        ' The dashes are stripped so that each of the nine characters lands in its own box. For
        ' example, "12-3456789" becomes "123456789", and Mid(c, 1, 1) gives "1" for the first box.
        ' If the number is shorter than nine characters, Mid returns an empty string and the
        ' remaining boxes print blank.
        Variables.c = Replace(AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS), "-", "")
        ' These are nine x positions, one per character box, all on row y 77.
        Dim PosListaSS() As Integer = New Integer(8) {191, 216, 254, 279, 304, 329, 354, 379, 404}
        Variables.cuy = 77
        For i As Integer = 0 To 8
            Variables.cux = PosListaSS(i)
            Variables.b = Mid(Variables.c, i + 1, 1)
            frmpdf.PrintText2()
        Next
        Variables.b = FilesDef.SysDatos.sNombrePat
        Variables.cuy = 101
        Variables.cux = 145
        frmpdf.PrintText2()
        Variables.b = Trim(FilesDef.SysDatos.sDir1P) + " " + Trim(FilesDef.SysDatos.sDir2P)
        Variables.cuy = 149
        Variables.cux = 85
        frmpdf.PrintText2()
        Variables.cuy = 179
        Variables.b = Trim(FilesDef.SysDatos.sCiudadP)
        Variables.cux = 85
        frmpdf.PrintText2()
        ' cuy keeps the value 179 from the city line, so country and zip share that row.
        Variables.b = Trim(FilesDef.SysDatos.sPaisP)
        Variables.cux = 310
        frmpdf.PrintText2()
        Variables.b = FilesDef.SysDatos.sZipP
        AimFunctions.ZipChange(Variables.b)
        Variables.cux = 350
        frmpdf.PrintText2()
        frmpdf.ProgressBar1.Value = 20

        ' The mark is printed only when un28, un31 and un55 are all zero.
        If frm.un28.Value = 0 AndAlso frm.un31.Value = 0 AndAlso frm.un55.Value = 0 Then
            Variables.b = "x"
            Variables.cuy = 342
            Variables.cux = 410
            frmpdf.PrintText()
        End If

        ' The x positions of the three right-aligned amount columns are reused by every line
        ' below. FormatNumber(..., 2) always shows two decimals, for example 1234.5 becomes
        ' "1,234.50" under a culture that uses comma grouping.
        Variables.cu0 = 221
        Variables.cu1 = 368
        Variables.cu2 = 486
        Variables.cuy = 387
        Variables.cux = Variables.cu0
        Variables.b = FormatNumber(frm.un28.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 387
        Variables.cux = Variables.cu1
        Variables.b = FormatNumber(frm.un30.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 435
        Variables.cux = Variables.cu0
        Variables.b = FormatNumber(frm.un31.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 435
        Variables.cux = Variables.cu1
        Variables.b = FormatNumber(frm.un33.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 471
        Variables.cux = Variables.cu0
        Variables.b = FormatNumber(frm.un55.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 471
        Variables.cux = Variables.cu1
        Variables.b = FormatNumber(frm.un57.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 495
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un34.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 519
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un34.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 543
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un35.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 567
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un36.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 615
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un36.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 645
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un37.Value, 2)
        frmpdf.PrintAlignRight2()
        Variables.cuy = 669
        Variables.cux = Variables.cu2
        Variables.b = FormatNumber(frm.un38.Value, 2)
        frmpdf.PrintAlignRight2()
        ' The un39 amount and its two option marks are printed only when un39 is positive. A zero
        ' or negative value leaves that whole line blank, even if rbA1 or rbA2 is checked.
        If frm.un39.Value > 0 Then
            Variables.cuy = 693
            Variables.cux = 337
            Variables.b = FormatNumber(frm.un39.Value, 2)
            frmpdf.PrintAlignRight2()
            If frm.rbA1.Checked Then
                Variables.b = "x"
                Variables.cuy = 693
                Variables.cux = 491
                frmpdf.PrintText()
            End If
            If frm.rbA2.Checked Then
                Variables.b = "x"
                Variables.cuy = 693
                Variables.cux = 540
                frmpdf.PrintText()
            End If
        End If

        ' Val reads the leading digits of the first five characters. For example, "12345-X" gives
        ' 12345 and prints the stamp, while an empty or non-numeric label gives 0 and skips it.
        ' The same test is repeated after the page switch, so both pages carry the watermark and
        ' the two small lines at size 6.
        If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
            frmpdf.PrintWater()
            Variables.cux = 20
            Variables.cuy = 19
            Variables.b = "Fecha Radicación: " + frm.lbNumSomN.Text
            frmpdf.PrintReduceText(6)
            Variables.cuy = 26
            Variables.b = "Número Sumisión EFile: " + frm.lbNumSom.Text
            frmpdf.PrintReduceText(6)
        End If

        frmpdf.ProgressBar1.Value = 40
        ' From here on, all positions refer to page 2.
        CType(frmpdf.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo = 2
        Variables.b = FilesDef.SysDatos.sNombrePat
        Variables.cuy = 47
        Variables.cux = 40
        frmpdf.PrintText2()
        ' Unlike on page 1, the number is printed here as formatted, including its dashes.
        Variables.b = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS)
        Variables.cuy = 47
        Variables.cux = 410
        frmpdf.PrintText2()

        ' un36 picks which box gets marked. For example, 2499.99 marks the box at y 79, while 2500
        ' marks the box at y 97 and may also fill the monthly table.
        If CDec(frm.un36.Value) < 2500 Then
            Variables.b = "x"
            Variables.cuy = 79
            Variables.cux = 114
            frmpdf.PrintText()

        Else
            Variables.b = "x"
            Variables.cuy = 97
            Variables.cux = 114
            frmpdf.PrintText()

            ' The table is filled only when DeterminarDepositante944 returns False for the year in
            ' use. cu0 to cu3 are four column x positions and cu4 to cu6 are three row y
            ' positions. un41 to un52 fill the columns one at a time, three values per column.
            If Not frm.DeterminarDepositante944(Variables.AnoInUse) Then
                Variables.cu0 = 121
                Variables.cu1 = 230
                Variables.cu2 = 363
                Variables.cu3 = 484
                Variables.cu4 = 142
                Variables.cu5 = 172
                Variables.cu6 = 202
                Variables.b = FormatNumber(frm.un41.Value, 2)
                Variables.cuy = Variables.cu4
                Variables.cux = Variables.cu0
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un42.Value, 2)
                Variables.cuy = Variables.cu5
                Variables.cux = Variables.cu0
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un43.Value, 2)
                Variables.cuy = Variables.cu6
                Variables.cux = Variables.cu0
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un44.Value, 2)
                Variables.cuy = Variables.cu4
                Variables.cux = Variables.cu1
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un45.Value, 2)
                Variables.cuy = Variables.cu5
                Variables.cux = Variables.cu1
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un46.Value, 2)
                Variables.cuy = Variables.cu6
                Variables.cux = Variables.cu1
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un47.Value, 2)
                Variables.cuy = Variables.cu4
                Variables.cux = Variables.cu2
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un48.Value, 2)
                Variables.cuy = Variables.cu5
                Variables.cux = Variables.cu2
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un49.Value, 2)
                Variables.cuy = Variables.cu6
                Variables.cux = Variables.cu2
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un50.Value, 2)
                Variables.cuy = Variables.cu4
                Variables.cux = Variables.cu3
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un51.Value, 2)
                Variables.cuy = Variables.cu5
                Variables.cux = Variables.cu3
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un52.Value, 2)
                Variables.cuy = Variables.cu6
                Variables.cux = Variables.cu3
                frmpdf.PrintAlignRight2()
                Variables.b = FormatNumber(frm.un53.Value, 2)
                ' un53 goes below the last column, at that column's x position.
                Variables.cuy = 226
                Variables.cux = 484
                frmpdf.PrintAlignRight2()
            End If

        End If

        frmpdf.ProgressBar1.Value = 60
        ' When ck0 is checked, a mark and the date from mFechaOpe are printed.
        If frm.ck0.Checked Then
            Variables.b = "x"
            Variables.cuy = 264
            Variables.cux = 493
            frmpdf.PrintText()
            Variables.b = frm.mFechaOpe.Text
            Variables.b = AimFunctions.FormatFecha(Variables.b)
            Variables.cuy = 285
            Variables.cux = 223
            frmpdf.PrintText()
        End If

        ' When ck3 is checked, the contact name, phone and PIN are printed. Otherwise, only the
        ' mark at y 375 is printed.
        If frm.ck3.Checked Then
            Variables.b = "x"
            Variables.cuy = 342
            Variables.cux = 54
            frmpdf.PrintText()
            Variables.b = frm.tbPerCont.Text
            Variables.cuy = 340
            Variables.cux = 241
            frmpdf.PrintText()
            Variables.b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0)
            Variables.cux = 435
            frmpdf.PrintText()

            Variables.c = frm.mPerPin.Text
            Variables.cuy = 362
            ' There are five boxes, so only the first five characters of the PIN are printed, and
            ' a shorter PIN leaves the trailing boxes blank.
            Dim PosPIN() As Integer = New Integer(4) {415, 437, 458, 480, 502}
            For i As Integer = 0 To 4
                Variables.cux = PosPIN(i)
                Variables.b = Mid(Variables.c, i + 1, 1)
                frmpdf.PrintText()
            Next
        Else
            Variables.b = "x"
            Variables.cuy = 375
            Variables.cux = 54
            frmpdf.PrintText()
        End If
        ' The date defaults to today. When ck4 is checked, it is replaced by the formatted
        ' mFechaImp. fechaFirma is printed here and again as the preparer date, so it must be set
        ' before the preparer section.
        fechaFirma = Format(Today, "MM/dd/yyyy")
        If frm.ck4.Checked Then
            Variables.c = frm.mFechaImp.Text
            fechaFirma = AimFunctions.FormatFecha(Variables.c)
        End If
        Variables.b = fechaFirma
        Variables.cuy = 477
        Variables.cux = 151
        frmpdf.PrintText()
        ' rbF1 takes the name, title and phone from the contact fields, and rbF2 takes them from
        ' the owner fields. If neither is checked, this area stays empty.
        If frm.rbF1.Checked Then
            Variables.b = frm.tbPerCont.Text
            Variables.cuy = 429
            Variables.cux = 430
            frmpdf.PrintText()
            Variables.b = frm.tbPerPos.Text
            Variables.cuy = 453
            Variables.cux = 430
            frmpdf.PrintText()
            Variables.b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0)
            Variables.cuy = 477
            Variables.cux = 466
            frmpdf.PrintText()
        ElseIf frm.rbF2.Checked Then
            Variables.b = frm.tbDuenoRep.Text
            Variables.cuy = 429
            Variables.cux = 430
            frmpdf.PrintText()
            Variables.b = frm.tbDuenoTit.Text
            Variables.cuy = 453
            Variables.cux = 430
            frmpdf.PrintText()
            Variables.b = AimFunctions.FormatTel(frm.mDuenoTel.Text, 0)
            Variables.cuy = 477
            Variables.cux = 466
            frmpdf.PrintText()
        End If

        frmpdf.ProgressBar1.Value = 80
        ' When neither rbE1 nor rbE2 is checked, the preparer block is skipped. The jump goes to
        ' Final, so the e-file stamp and the print still run.
        If Not frm.rbE1.Checked AndAlso Not frm.rbE2.Checked Then
            GoTo Final
        End If
        Variables.b = FilesDef.DatosPrep.EspNom
        Variables.cuy = 525
        Variables.cux = 130
        frmpdf.PrintText()

        Variables.b = fechaFirma
        Variables.cuy = 549
        Variables.cux = 451
        frmpdf.PrintText()

        ' When EspCProp is false, the firm name and its formatted number are printed. When it is
        ' true, a mark is printed and the preparer's own name is repeated on the firm line.
        If Not FilesDef.DatosPrep.EspCProp Then
            Variables.b = FilesDef.DatosPrep.EspNomPatr
            Variables.cuy = 573
            Variables.cux = 130
            frmpdf.PrintText()
            Variables.b = AimFunctions.SSFormatP(FilesDef.DatosPrep.EspSSPatr)
            Variables.cuy = 573
            Variables.cux = 451
            frmpdf.PrintText()
        Else
            Variables.b = "x"
            Variables.cuy = 501
            Variables.cux = 557
            frmpdf.PrintText2()
            Variables.b = FilesDef.DatosPrep.EspNom
            Variables.cuy = 573
            Variables.cux = 130
            frmpdf.PrintText()
        End If

        Variables.b = Trim(FilesDef.DatosPrep.EspDir1 + " " + FilesDef.DatosPrep.EspDir2)
        Variables.cuy = 597
        Variables.cux = 130
        frmpdf.PrintText()

        Variables.b = FilesDef.DatosPrep.EspTel
        Variables.cuy = 597
        Variables.cux = 451
        frmpdf.PrintText()

        Variables.b = FilesDef.DatosPrep.EspMun
        Variables.cuy = 621
        Variables.cux = 130
        frmpdf.PrintText()

        ' cuy stays at 621 from the line above, so country and zip print on the same row.
        Variables.b = FilesDef.DatosPrep.EspPais
        Variables.cux = 351
        frmpdf.PrintText()

        Variables.b = FilesDef.DatosPrep.EspZip
        Variables.b = AimFunctions.ZipChange(Variables.b)
        Variables.cux = 451
        frmpdf.PrintText()

        ' tbNumPtin is printed only for rbE2, on the same row as the preparer name at y 525.
        If frm.rbE2.Checked Then
            Variables.b = frm.tbNumPtin.Text
            Variables.cuy = 525
            Variables.cux = 451
            frmpdf.PrintText()
        End If

Final:
        ' CurrentPageNo is still 2, so this stamp goes on page 2.
        If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
            frmpdf.PrintWater()
            Variables.cux = 20
            Variables.cuy = 19
            Variables.b = "Fecha Radicación: " + frm.lbNumSomN.Text
            frmpdf.PrintReduceText(6)
            Variables.cuy = 26
            Variables.b = "Número Sumisión EFile: " + frm.lbNumSom.Text
            frmpdf.PrintReduceText(6)
        End If

        frmpdf.ProgressBar1.Value = 100
        ' PrintNow runs only after every field on both pages has been written.
        frmpdf.PrintNow()

    End Sub


End Module
