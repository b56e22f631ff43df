Imports Gnostice.PDFOne


Partial Module PrintForms

    ''' <summary>
    ''' Fills the amended 943-PR template page by page. Each field is staged in the shared variables
    ''' b, cux and cuy, then drawn by a parameterless Imprimir call. So every value must be set
    ''' before its PrintText, PrintText2 or PrintAlignRight2 call, and the page must be switched
    ''' before the fields that belong on it.
    ''' </summary>
    Public Sub Print943PRX25(ByVal frm As Contribuciones943X)

        fileToOpen = "Forma943PR-X-2025.pdf"

        ' answer is read right after extraction. When it holds 255, the routine shows the
        ' FaltaArchivoPDF message and leaves before the PDF control is initialised, so nothing is
        ' printed.
        Call UnzipFile(AppDir & "AimPFiles\ImpForm25.dll", fileToOpen)


        fileToSave = AppDir & "AimPr\" & fileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            .InitializePDFControl()
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' Drawing goes to the current page, so this must be set to 1 before the header fields.
            ' Later pages are selected the same way before their own fields.
            .PdfPrinter.Document.CurrentPageNo = 1

            ' The employer number is split into its first nine characters, one per box, each at
            ' its own x on the same row. Characters past the ninth are not printed. A shorter
            ' value leaves the trailing boxes blank, because Mid$ returns an empty string past the
            ' end.
            b1 = SysDatos.sNumPatSS
            cuy = 84
            b = Mid$(b1, 1, 1) : cux = 166 : .PrintText()
            b = Mid$(b1, 2, 1) : cux = 193 : .PrintText()
            b = Mid$(b1, 3, 1) : cux = 228 : .PrintText()
            b = Mid$(b1, 4, 1) : cux = 254 : .PrintText()
            b = Mid$(b1, 5, 1) : cux = 279 : .PrintText()
            b = Mid$(b1, 6, 1) : cux = 304 : .PrintText()
            b = Mid$(b1, 7, 1) : cux = 331 : .PrintText()
            b = Mid$(b1, 8, 1) : cux = 357 : .PrintText()
            b = Mid$(b1, 9, 1) : cux = 381 : .PrintText()

            cu0 = 120
            b = SysDatos.sDuenoNom : cuy = 108 : cux = cu0 : .PrintText()
            b = SysDatos.sNombrePat : cuy = 132 : cux = cu0 : .PrintText()


            cu1 = 92

            ' Both address lines are trimmed before being joined with one space, so leading or
            ' trailing blanks in either field do not widen the gap.
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P) : cuy = 155 : cux = cu1 : .PrintText()
            cuy = 185
            b = Trim(SysDatos.sCiudadP) : cux = cu1 : .PrintText()
            b = Trim(SysDatos.sPaisP) : cux = 290 : .PrintText()
            b = SysDatos.sZipP : Call ZipChange(b) : cux = 328 : .PrintText()

            b = AnoInUse : cuy = 111 : cux = 430 : .PrintText()

            ' The mFecError text is cut by position, not parsed. An eight-character value such as
            ' "03152025" prints 03, 15 and 2025 in three separate boxes.
            cuy = 152 : c = frm.mFecError.Text

            b = Left$(c, 2) : cux = 418 : .PrintText()
            b = Mid$(c, 3, 2) : cux = 440 : .PrintText()
            b = Mid$(c, 5, 4) : cux = 463 : .PrintText()

            ' Each checkbox line is a single-line If, so the "X", its y and the call all depend on
            ' the box. Unchecked boxes leave nothing, and cux stays shared by the boxes that
            ' follow.
            cux = 48
            If frm.ck1.Checked Then b = "X" : cuy = 312 : .PrintText2()
            If frm.ck2.Checked Then b = "X" : cuy = 361 : .PrintText2()

            cux = 48
            If frm.ck3.Checked Then b = "X" : cuy = 409 : .PrintText2()

            cux = 70

            If frm.ck4a.Checked Then b = "X" : cuy = 508 : .PrintText2()
            If frm.ck4b.Checked Then b = "X" : cuy = 537 : .PrintText2()
            If frm.ck4c.Checked Then b = "X" : cuy = 566 : .PrintText2()
            If frm.ck5a.Checked Then b = "X" : cuy = 616 : .PrintText2()
            If frm.ck5b.Checked Then b = "X" : cuy = 646 : .PrintText2()
            If frm.ck5c.Checked Then b = "X" : cuy = 686 : .PrintText2()
            If frm.ck5d.Checked Then b = "X" : cuy = 732 : .PrintText2()


            ' Pages 2 to 5 each repeat the owner name, the formatted employer number and the year
            ' on the same top row.
            .PdfPrinter.Document.CurrentPageNo = 2

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()

            ' cu0 to cu4 are the row positions reused by all four amount columns. Only cux changes
            ' between the column blocks below.
            cu0 = 138 : cu1 = 168 : cu2 = 202
            cu3 = 322 : cu4 = 346
            cu5 = 328 : cu6 = 369 : cu7 = 399

            cux = 190
            ' Values are rounded to two decimals, so 1234.567 becomes 1,234.57 with the usual
            ' grouping. Amounts go through PrintAlignRight2, while text fields use PrintText.
            b = FormatNumber(frm.un01.Value, 2) : cuy = cu0 : .PrintAlignRight2()
            b = FormatNumber(frm.un02.Value, 2) : cuy = cu1 : .PrintAlignRight2()
            b = FormatNumber(frm.un03.Value, 2) : cuy = cu2 : .PrintAlignRight2()
            b = FormatNumber(frm.un04.Value, 2) : cuy = cu3 : .PrintAlignRight2()
            b = FormatNumber(frm.un05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            cux = 284
            b = FormatNumber(frm.unC01.Value, 2) : cuy = cu0 : .PrintAlignRight2()
            b = FormatNumber(frm.unC02.Value, 2) : cuy = cu1 : .PrintAlignRight2()
            b = FormatNumber(frm.unC03.Value, 2) : cuy = cu2 : .PrintAlignRight2()
            b = FormatNumber(frm.unC04.Value, 2) : cuy = cu3 : .PrintAlignRight2()
            b = FormatNumber(frm.unC05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            cux = 378
            b = FormatNumber(frm.unD01.Value, 2) : cuy = cu0 : .PrintAlignRight2()
            b = FormatNumber(frm.unD02.Value, 2) : cuy = cu1 : .PrintAlignRight2()
            b = FormatNumber(frm.unD03.Value, 2) : cuy = cu2 : .PrintAlignRight2()
            b = FormatNumber(frm.unD04.Value, 2) : cuy = cu3 : .PrintAlignRight2()
            b = FormatNumber(frm.unD05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            cux = 490
            b = FormatNumber(frm.unE01.Value, 2) : cuy = cu0 : .PrintAlignRight2()
            b = FormatNumber(frm.unE02.Value, 2) : cuy = cu1 : .PrintAlignRight2()
            b = FormatNumber(frm.unE03.Value, 2) : cuy = cu2 : .PrintAlignRight2()
            b = FormatNumber(frm.unE04.Value, 2) : cuy = cu3 : .PrintAlignRight2()
            b = FormatNumber(frm.unE05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            .PdfPrinter.Document.CurrentPageNo = 3

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()

            cux = 490
            ' Page 3 carries a single amount from unE12, printed in the same column as the unE
            ' values on page 2.
            b = FormatNumber(frm.unE12.Value, 2) : cuy = 430 : .PrintAlignRight2()

            ' Page 4 gets only the repeated header. No form values are printed on it.
            .PdfPrinter.Document.CurrentPageNo = 4

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()

            .PdfPrinter.Document.CurrentPageNo = 5

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()

            cux = 48

            If frm.ck6.Checked Then b = "X" : cuy = 88 : .PrintText2()
            If frm.ck7.Checked Then b = "X" : cuy = 124 : .PrintText2()

            ' The ten detail text boxes fill consecutive lines about 12 units apart, printed as
            ' typed.
            cux = 62 : b = frm.tbDet01.Text : cuy = 165 : .PrintText()
            b = frm.tbDet02.Text : cuy = 176 : .PrintText()
            b = frm.tbDet03.Text : cuy = 188 : .PrintText()
            b = frm.tbDet04.Text : cuy = 200 : .PrintText()
            b = frm.tbDet05.Text : cuy = 212 : .PrintText()
            b = frm.tbDet06.Text : cuy = 224 : .PrintText()
            b = frm.tbDet07.Text : cuy = 236 : .PrintText()
            b = frm.tbDet08.Text : cuy = 248 : .PrintText()
            b = frm.tbDet09.Text : cuy = 260 : .PrintText()
            b = frm.tbDet10.Text : cuy = 271 : .PrintText()

            ' rbF1 chooses whose contact data appears. When it is checked, the contact person,
            ' position and phone are used. Otherwise the owner representative, title and phone are
            ' used. Both branches print at the same positions.
            If frm.rbF1.Checked Then
                cux = 405 : cuy = 502 : b = frm.tbPerCont.Text : .PrintText()
                cuy = 530 : b = frm.tbPerPos.Text : .PrintText()
                cuy = 560 : cux = 435 : b = FormatTel(frm.mTelPCont.Text, 0) : .PrintText()
            Else
                cux = 405 : cuy = 502 : b = frm.tbDuenoRep.Text : .PrintText()
                cuy = 530 : b = frm.tbDuenoTit.Text : .PrintText()
                cuy = 560 : cux = 435 : b = FormatTel(frm.mDuenoTel.Text, 0) : .PrintText()
            End If

            ' An empty mFecImp falls back to today's date in MM/dd/yyyy. Any other text goes
            ' through FormatFecha. The same choice is repeated below for the preparer date at the
            ' cu9 column.
            c = frm.mFecImp.Text

            If c = "" Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(c)
            End If

            cuy = 560 : cux = 100 : .PrintText()

            ' cu9 is the right-hand column shared by the PTIN, date, number, phone and zip of the
            ' preparer block.
            cu9 = 458

            ' When rbE3 is checked, the whole preparer section is skipped and that area stays
            ' blank.
            If Not frm.rbE3.Checked Then

                ' EspCProp decides the layout. When it is true, the preparer name and an X in the
                ' checkbox are printed. When it is false, the firm name and its formatted number
                ' go on the 672 row instead. The PTIN is printed only when rbE2 is checked.
                If DatosPrep.EspCProp Then b = DatosPrep.EspNom : cux = 142 : cuy = 627 : .PrintText()
                If frm.rbE2.Checked Then b = DatosPrep.EspPTIN : cux = cu9 : cuy = 627 : .PrintText()

                c = frm.mFecImp.Text
                If c = "" Then
                    b = Format(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(c)
                End If
                cuy = 648 : cux = cu9 : .PrintText()
                If Not DatosPrep.EspCProp Then
                    b = DatosPrep.EspNomPatr : cux = 142 : cuy = 672 : .PrintText()
                    b = SSFormatP(DatosPrep.EspSSPatr) : cux = cu9 : .PrintText()
                End If
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 : cux = 142 : cuy = 696 : .PrintText()
                b = DatosPrep.EspTel : cux = cu9 : .PrintText()
                b = DatosPrep.EspMun : cux = 142 : cuy = 720 : .PrintText()
                b = DatosPrep.EspPais : cux = 340 : .PrintText()
                b = DatosPrep.EspZip : b = ZipChange(b) : cux = cu9 : .PrintText()
                If DatosPrep.EspCProp Then b = "X" : cux = 554 : cuy = 598 : .PrintText2()
            End If

            ' PrintNow runs once, after all five pages are filled, so every field above is on the
            ' document before it is sent.
            .PrintNow()
        End With

    End Sub

    ''' <summary>
    ''' Prints the 2025 instruction template as stored, with no fields drawn on it. The same
    ''' missing-file check guards it.
    ''' </summary>
    Public Sub Print943PRXi26(ByVal frm As Contribuciones943X)

        fileToOpen = "Forma943PR-X-2025-Inst.pdf"


        Call UnzipFile(AppDir & "AimPFiles\ImpForm25.dll", fileToOpen)


        fileToSave = AppDir & "AimPr\" & fileToOpen


        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With


    End Sub

    ''' <summary>
    ''' Prints the 2020 amended 944-PR template blank, extracted from Imp94x21.dll.
    ''' </summary>
    Public Sub Print944PRX20()

        fileToOpen = "Forma944PR-X-2020.pdf"

        Call UnzipFile(AppDir & "AimPFiles\Imp94x21.dll", fileToOpen)

        fileToSave = AppDir & "AimPr\" & fileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With


    End Sub

    Public Sub Print944PRXi()

        ' The two year tests pick both the archive and the file. A year of 2021 selects the 2020
        ' instructions from Imp94x21.dll, and 2019 selects the older instructions from Imp94x.dll.
        If AnoInUse >= 2020 Then
            fileToOpen = "Forma944PR-X-2020-Inst.pdf"
            Call UnzipFile(AppDir & "AimPFiles\Imp94x21.dll", fileToOpen)
        End If

        If AnoInUse <= 2019 Then
            fileToOpen = "Form944SP-X-Inst.pdf"
            Call UnzipFile(AppDir & "AimPFiles\Imp94x.dll", fileToOpen)
        End If

        fileToSave = AppDir & "AimPr\" & fileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If


        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With

    End Sub

    ''' <summary>
    ''' Prints the stored law text from ImpEsp.dll with nothing added. It uses the same extract,
    ''' check and print steps as the other fixed documents.
    ''' </summary>
    Public Sub PrintLey180()

        fileToOpen = "Ley_180-1998.pdf"

        Call UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", fileToOpen)

        fileToSave = AppDir & "AimPr\" & fileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With

    End Sub

    ''' <summary>
    ''' Prints the stored sick-leave screen explanation from ImpEsp.dll unchanged.
    ''' </summary>
    Public Sub PrintExpPantallaVacEnf()

        fileToOpen = "Pantalla Vac Enf Explicacion.pdf"

        Call UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", fileToOpen)

        fileToSave = AppDir & "AimPr\" & fileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            .InitializePDFControl()

            .PrintNow()

        End With

    End Sub

    ''' <summary>
    ''' Builds the comparison sheet by writing text directly onto the NoBorrar.pdf template from
    ''' ImpEsp.dll. It reads every row currently held in the EmpleadosMostrarDatos grid.
    ''' </summary>
    Public Sub PrintDatosEmpleadosMostrados()

        fileToOpen = "NoBorrar.pdf"

        Call UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", fileToOpen)

        fileToSave = AppDir & "AimPr\" & fileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The page-type and margin globals are reset here, before InitializePDFControl runs.
        PTy = 1
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0

        Imprimir.InitializePDFControl()

        ' Use Imprimir's PDF document to write the data grid content
        Dim pdfDoc As Gnostice.PDFOne.PDFDocument = Imprimir.PdfPrinter.Document

        ' Create fonts for different text elements
        Dim titleFont As New Gnostice.PDFOne.PDFFont(CType(5, StdType1Font), 14)
        ' Column headers use 7-point text in 12-unit-high cells. Data uses 8-point text in cells
        ' of the same height.
        Dim headerFont As New Gnostice.PDFOne.PDFFont(CType(5, StdType1Font), 10)
        Dim columnHeaderFont As New Gnostice.PDFOne.PDFFont(CType(5, StdType1Font), 7)
        Dim dataFont As New Gnostice.PDFOne.PDFFont(CType(1, StdType1Font), 8)

        ' Write the title
        pdfDoc.WriteText(SysDatos.sNombrePat, titleFont,
            New Rectangle(25, 25, 562, 18), 1.0F)

        ' Write the header information
        pdfDoc.WriteText("DATOS DE EMPLEADOS", headerFont,
            New Rectangle(25, 48, 562, 15), 1.0F)

        ' Write the printing date
        pdfDoc.WriteText("Impreso: " & DateTime.Now.ToString("MM/dd/yyyy"),
            dataFont, 480.0F, 68.0F)

        ' Positions count in page units from the top. The title sits at 25, the header at 48 and
        ' the date at 68, so the table starts at 92.
        Dim yPosition As Integer = 92 ' Starting Y position for data

        ' Write column headers
        pdfDoc.WriteText("Descripción", columnHeaderFont,
            New Rectangle(25, yPosition, 125, 12), 0.0F)
        ' The columns touch without overlap: 25 + 125 = 150, 150 + 145 = 295 and 295 + 145 = 440.
        ' The last column ends at 585, inside the 562-wide title span that ends at 587.
        pdfDoc.WriteText("Empleado 1", columnHeaderFont,
            New Rectangle(150, yPosition, 145, 12), 0.0F)
        pdfDoc.WriteText("Empleado 2", columnHeaderFont,
            New Rectangle(295, yPosition, 145, 12), 0.0F)
        pdfDoc.WriteText("Empleado 3", columnHeaderFont,
            New Rectangle(440, yPosition, 145, 12), 0.0F)
        ' The header row advances 16 units, leaving a small gap before the first data row at 108.
        yPosition += 16

        ' Write each row of data from EmpleadosMostrarDatos
        Dim gridRows = EmpleadosMostrarDatos.UltraGrid1.Rows.GetEnumerator()
        ' Nothing in the loop starts a new page, so every grid row is written on the current page
        ' at increasing y.
        Do While gridRows.MoveNext()

            Dim row = gridRows.Current

            ' Get values from each column
            Dim descripcion As String = If(row.Cells("Descripción").Value Is Nothing, "",
                                          row.Cells("Descripción").Value.ToString())
            ' Empty grid cells print as blank instead of failing on ToString. The column keys must
            ' match the grid's keys exactly, including the accent in Descripción.
            Dim empleado1 As String = If(row.Cells("Empleado 1").Value Is Nothing, "",
                                        row.Cells("Empleado 1").Value.ToString())
            Dim empleado2 As String = If(row.Cells("Empleado 2").Value Is Nothing, "",
                                        row.Cells("Empleado 2").Value.ToString())
            Dim empleado3 As String = If(row.Cells("Empleado 3").Value Is Nothing, "",
                                        row.Cells("Empleado 3").Value.ToString())

            ' Write row data with columns in the specified order
            pdfDoc.WriteText(descripcion, dataFont,
                New Rectangle(25, yPosition, 125, 12), 0.0F)
            pdfDoc.WriteText(empleado1, dataFont,
                New Rectangle(150, yPosition, 145, 12), 0.0F)
            pdfDoc.WriteText(empleado2, dataFont,
                New Rectangle(295, yPosition, 145, 12), 0.0F)
            pdfDoc.WriteText(empleado3, dataFont,
                New Rectangle(440, yPosition, 145, 12), 0.0F)

            ' Each data row advances 13 units for a 12-unit-high cell, so the third row lands at
            ' 108 + 2 × 13 = 134.
            yPosition += 13
        Loop

        ' Print the document
        Imprimir.PrintNow()

    End Sub

End Module
