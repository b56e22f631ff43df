Partial Module PrintForms
    Private Sub Print943A_EN(frm As Contribuciones943)
        SetFieldArray()
        FileToOpen = "Forma 943A EN.pdf"
        ' The template is extracted from the archive before anything else; answer is checked right
        ' after, and 255 shows the error dialog and prints nothing.
        UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
        With Imprimir
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' Pages 1 and 2 of the template are appended; page 3 then receives the January to June
            ' entries and page 4 the July to December entries.
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 1)
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, 2)
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo = 3
            Dim cAnoIn As String = AnoInUse.ToString
            ' The year is printed one digit per box, so 2024 puts "2" at x 508, "0" at 522, "2" at
            ' 537 and "4" at 551.
            Dim cxag() As Integer = {508, 522, 537, 551}
            cuy = 62
            For i = 0 To 3
                cux = cxag(i)
                b = Mid(cAnoIn, i + 1, 1)
                .PrintText2()
            Next
            cuy = 98
            b = SysDatos.sNombrePat
            cux = 50
            .PrintText2()
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 410
            .PrintText2()
            Dim cCol1() As Integer = {39, 133, 218, 304, 392, 489}
            Dim cRow1() As Integer = {158, 170, 182, 194, 206, 218, 230, 242, 254, 266, 278, 290, 302, 314, 326, 338}
            Dim cRow2() As Integer = {385, 397, 409, 421, 433, 445, 457, 469, 481, 493, 505, 517, 529, 541, 553, 565}
            ' February is given 29 slots so every year uses the same slot layout. Fi is read in
            ' slot order: January 1 is Fi(1) and June 30 is Fi(182).
            Dim fLim() As Integer = {31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
            Dim dIndex As Integer = 1
            For Mes = 0 To 5
                Dim fiLim As Integer = fLim(Mes)
                For Dia = 1 To fiLim
                    If Dia <= DateTime.DaysInMonth(AnoInUse, Mes + 1) Then
                        ' Each month of a quarter owns two adjacent columns, one for days 1 to 15
                        ' and one for days 16 to 31. For example, March 20 gives ColIdx 2*2+1 = 5
                        ' and RowIdx 4, so the value goes at x 489, y 206.
                        Dim ColIdx = (Mes Mod 3) * 2
                        Dim RowIdx = Dia - 1
                        If Dia > 15 Then
                            ColIdx += 1
                            RowIdx = Dia - 16
                        End If
                        cux = cCol1(ColIdx)
                        ' January to March use the upper grid and April to June the lower grid.
                        If Mes < 3 Then
                            cuy = cRow1(RowIdx)
                        Else
                            cuy = cRow2(RowIdx)
                        End If
                        b = FormatNumber(Fi(dIndex), 2)
                        .PrintAlignRight2()
                    End If
                    dIndex += 1
                Next
            Next
            .ProgressBar1.Value = 85
            ' Each month total is printed under that month's second column: un41 to un43 at y 348
            ' and un44 to un46 at y 576.
            cuy = 348
            cux = cCol1(1)
            b = FormatNumber(frm.un41.Value, 2)
            .PrintAlignRight2()

            cux = cCol1(3)
            b = FormatNumber(frm.un42.Value, 2)
            .PrintAlignRight2()

            cux = cCol1(5)
            b = FormatNumber(frm.un43.Value, 2)
            .PrintAlignRight2()

            cuy = 576

            cux = cCol1(1)
            b = FormatNumber(frm.un44.Value, 2)
            .PrintAlignRight2()

            cux = cCol1(3)
            b = FormatNumber(frm.un45.Value, 2)
            .PrintAlignRight2()

            cux = cCol1(5)
            b = FormatNumber(frm.un46.Value, 2)
            .PrintAlignRight2()
            ' A return counts as filed only when the first five characters of lbNumConf parse to a
            ' positive number. An empty or non-numeric label gives 0 and prints no watermark or
            ' filing lines.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                .PrintWater()
                cux = 400 : cuy = 630
                b = "Filing Date: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 638
                b = "EFile Submission ID: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If
            .ProgressBar1.Value = 90
            CType(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo = 4
            b = SysDatos.sNombrePat & " " & SSFormatP(SysDatos.sNumPatSS)
            cuy = 44 : cux = 180
            .PrintReduceText(5)
            Dim cCol() As Integer = {40, 131, 218, 304, 392, 489}
            Dim cRow() As Integer = {63, 74, 86, 98, 110, 122, 134, 146, 158, 170, 182, 194, 206, 218, 230, 242}
            Dim cRow3() As Integer = {289, 301, 313, 325, 337, 349, 361, 373, 385, 397, 409, 421, 433, 445, 457, 469}

            ' dIndex enters this loop at 183, so July 1 reads Fi(183). July to December lengths
            ' never vary, so every slot is printed.
            For M1 = 6 To 11
                Dim fiLim = fLim(M1)
                For Dia = 1 To fiLim
                    Dim ColIdx = (M1 Mod 3) * 2
                    Dim RowIdx = Dia - 1
                    If Dia > 15 Then
                        ColIdx += 1
                        RowIdx = Dia - 16
                    End If
                    cux = cCol(ColIdx)
                    ' July to September use the upper grid and October to December the lower grid,
                    ' with y positions specific to page 4.
                    If M1 < 9 Then
                        cuy = cRow(RowIdx)
                    Else
                        cuy = cRow3(RowIdx)
                    End If
                    b = FormatNumber(Fi(dIndex), 2)
                    .PrintAlignRight2()
                    dIndex += 1
                Next
            Next
            .ProgressBar1.Value = 95
            cuy = 253
            cux = cCol(1)
            b = FormatNumber(frm.un47.Value, 2)
            .PrintAlignRight2()
            cux = cCol(3)
            b = FormatNumber(frm.un48.Value, 2)
            .PrintAlignRight2()
            cux = cCol(5)
            b = FormatNumber(frm.un49.Value, 2)
            .PrintAlignRight2()
            cuy = 480
            cux = cCol(1)
            b = FormatNumber(frm.un50.Value, 2)
            .PrintAlignRight2()
            cux = cCol(3)
            b = FormatNumber(frm.un51.Value, 2)
            .PrintAlignRight2()
            cux = cCol(5)
            b = FormatNumber(frm.un52.Value, 2)
            .PrintAlignRight2()
            Dim fTotal As Decimal = 0
            ' The year total is summed from the twelve month editors un41 to un52, found by name
            ' anywhere in the form. Each name must match a control of type UltraNumericEditor,
            ' otherwise the index or the cast fails.
            For n As Integer = 41 To 52
                fTotal = fTotal + CType(CType(frm.Controls.Find("un" & CStr(n), True)(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value, Decimal)
            Next
            ' The year total goes one row below the October to December totals, in the last
            ' column.
            cuy = 492
            cux = cCol(5)
            b = FormatNumber(fTotal, 2)
            .PrintAlignRight2()
            ' The filed stamp is repeated on page 4, placed higher than on page 3.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                .PrintWater()
                cux = 400 : cuy = 560
                b = "Filing Date: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 568
                b = "EFile Submission ID: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If
        End With
        End If
    End Sub


End Module
