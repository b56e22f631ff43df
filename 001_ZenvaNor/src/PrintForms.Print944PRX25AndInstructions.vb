Imports System.Drawing.Printing
Imports System.Drawing.BufferedGraphicsContext
Imports System.Drawing.BufferedGraphics
Imports System.Drawing.Drawing2D
Imports Gnostice.PDFOne

Partial Module PrintForms

    Public Sub Print941PRX22()
        Stop
    End Sub
    Public Sub Print941PRX21()
        Stop
        'Inutilizada.
    End Sub
    Public Sub Print941PRX()
        Stop
        'Inutilizada
    End Sub
    ''' <summary>
    ''' Prints the Spanish 941-X instruction PDF as it is, with no text drawn over it. It takes the
    ''' file out of ImpForm26.dll, checks the shared answer value, prepares the shared Imprimir
    ''' control and sends the document to the printer.
    ''' </summary>
    Public Sub Print941PRXir26()

        ' FileToOpen names the entry taken out of the archive, and FileToSave is then built as the
        ' path of the same name under the AimPr folder.
        FileToOpen = "Instrucciones-i941x-sp.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpForm26.dll", FileToOpen)

        FileToSave = AppDir + "AimPr\" + FileToOpen

        ' The check comes after UnzipFile, so answer holds whatever the extraction left in it.
        ' When answer is 255, the dialog picks its message through MsgId and the routine returns
        ' before Imprimir is touched.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' InitializePDFControl has to run before PrintNow, because the template is loaded only
        ' once the control is prepared.
        With Imprimir
            .InitializePDFControl()
            .PrintNow()
        End With
    End Sub
    ''' <summary>
    ''' Follows the same extract, check and print steps as Print941PRXir26, using another entry from
    ''' ImpForm26.dll.
    ''' </summary>
    Public Sub Print941PRXitr26()

        FileToOpen = "Forma_941x-sp-OtroProc.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpForm26.dll", FileToOpen)

        FileToSave = AppDir + "AimPr\" + FileToOpen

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
    ''' Extracts the short 941PR-X instructions from ImpForm24.dll and prints them unchanged.
    ''' </summary>
    Public Sub Print941PRXitr24()

        FileToOpen = "Form941PR-X-24-Ins-Cortas.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)

        FileToSave = AppDir + "AimPr\" + FileToOpen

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
    ''' Extracts the regular 941PR-X instructions from ImpForm24.dll and prints them unchanged.
    ''' </summary>
    Public Sub Print941PRXir24()

        FileToOpen = "Form941PR-X-24-Ins-Regulares.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)

        FileToSave = AppDir + "AimPr\" + FileToOpen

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
    ''' Prints the 944PR-X instructions, taken from ImpForm25.dll, with nothing drawn over them.
    ''' </summary>
    Public Sub Print944PRXInst25()

        FileToOpen = "Forma944PR-X-2025-Inst.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpForm25.dll", FileToOpen)

        FileToSave = AppDir + "AimPr\" + FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        'Instrucciones.
        With Imprimir
            .InitializePDFControl()
            .PrintNow()
        End With
    End Sub
    ''' <summary>
    ''' Fills the six-page 944PR-X template from the entries on frm, SysDatos and DatosPrep, then
    ''' prints it. Each page is chosen through CurrentPageNo before anything is drawn on it. Every
    ''' draw sets b to the text and cux/cuy to the position just before the call, so a field that is
    ''' not set again keeps the value from the last draw.
    ''' </summary>
    Public Sub Print944PRX25(ByVal frm As Contribuciones944X)

        FileToOpen = "Forma944PR-X-2025.pdf"

        UnzipFile(AppDir & "AimPFiles\ImpForm25.dll", FileToOpen)

        FileToSave = AppDir + "AimPr\" + FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            ' This has to come first, because the CurrentPageNo assignments below work on the
            ' document this call loads.
            .InitializePDFControl()

            'Pagina 1
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 1

            ' The employer number goes one character per box across nine fixed x positions. Mid
            ' returns an empty string for positions past the end, so a shorter number leaves the
            ' last boxes blank.
            b1 = SysDatos.sNumPatSS

            cuy = 84
            b = Mid(b1, 1, 1) : cux = 144 : .PrintText()
            b = Mid(b1, 2, 1) : cux = 171 : .PrintText()
            b = Mid(b1, 3, 1) : cux = 209 : .PrintText()
            b = Mid(b1, 4, 1) : cux = 234 : .PrintText()
            b = Mid(b1, 5, 1) : cux = 259 : .PrintText()
            b = Mid(b1, 6, 1) : cux = 285 : .PrintText()
            b = Mid(b1, 7, 1) : cux = 310 : .PrintText()
            b = Mid(b1, 8, 1) : cux = 337 : .PrintText()
            b = Mid(b1, 9, 1) : cux = 361 : .PrintText()
            b = SysDatos.sDuenoNom : cuy = 108 : cux = 142 : .PrintText()
            b = SysDatos.sNombrePat : cuy = 132 : cux = 142 : .PrintText()

            ' Both address lines are trimmed and joined with a single space, so two empty lines
            ' still print one space.
            b = Trim(SysDatos.sDir1P) + " " + Trim(SysDatos.sDir2P)
            cuy = 155 : cux = 92
            .PrintText()
            cuy = 185
            b = Trim(SysDatos.sCiudadP) : cux = 94 : .PrintText()
            b = Trim(SysDatos.sPaisP) : cux = 288 : .PrintText()
            b = SysDatos.sZipP
            ' The value ZipChange returns is not assigned back to b here, so the ZIP text printed
            ' is whatever b holds after the call.
            ZipChange(b)
            cux = 328 : .PrintText()

            ' AnoInUse goes in the year box of the page header.
            b = AnoInUse : cuy = 129 : cux = 440 : .PrintText()

            ' The date text is split by position into month, day and year. For example, "03152025"
            ' gives "03" at x 427, "15" at x 450 and "2025" at x 473.
            cuy = 189 : c = frm.mFecError.Text
            b = Left(c, 2) : cux = 427 : .PrintText()
            b = Mid(c, 3, 2) : cux = 450 : .PrintText()
            b = Mid(c, 5, 4) : cux = 473 : .PrintText()

            ' The check marks in this column share x 48 and differ only in y. PrintText2 prints
            ' each "X", and only boxes that are checked get one.
            cux = 48

            If frm.ck1.Checked = True Then
                b = "X" : cuy = 319 : .PrintText2()
            End If
            If frm.ck2.Checked = True Then
                b = "X" : cuy = 368 : .PrintText2()
            End If

            cux = 48

            If frm.ck3.Checked = True Then
                b = "X" : cuy = 415 : .PrintText2()
            End If

            ' The sub-options of items 4 and 5 sit further right, at x 84.
            cux = 84

            If frm.ck4a.Checked = True Then
                b = "X" : cuy = 498 : .PrintText2()
            End If

            If frm.ck4b.Checked = True Then
                b = "X" : cuy = 528 : .PrintText2()
            End If

            If frm.ck4c.Checked = True Then
                b = "X" : cuy = 556 : .PrintText2()
            End If

            If frm.ck5a.Checked = True Then
                b = "X" : cuy = 612 : .PrintText2()
            End If

            If frm.ck5b.Checked = True Then
                b = "X" : cuy = 641 : .PrintText2()
            End If

            If frm.ck5c.Checked = True Then
                b = "X" : cuy = 682 : .PrintText2()
            End If

            If frm.ck5d.Checked = True Then
                b = "X" : cuy = 730 : .PrintText2()
            End If

            'Pagina 2
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 2

            ' Each later page repeats a header with the owner name, the formatted employer number
            ' and the year at the same x positions.
            cuy = 52 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()

            ' Row y values cu0 to cu7 are shared by all four amount columns on this page, so
            ' moving a row means changing only one variable.
            cu0 = 168
            cu1 = 197
            cu2 = 239
            cu3 = 352
            cu4 = 381
            cu5 = 423
            cu6 = 477
            cu7 = 501

            ' The first column is right-aligned at x 174. FormatNumber keeps two decimals and adds
            ' grouping, so 1234.5 prints as "1,234.50" under the current culture.
            cux = 174

            b = FormatNumber(frm.un01.Value, 2) : cuy = cu0 : .PrintAlignRight2()

            b = FormatNumber(frm.un02.Value, 2) : cuy = cu1 : .PrintAlignRight2()

            b = FormatNumber(frm.un03.Value, 2) : cuy = cu2 : .PrintAlignRight2()

            b = FormatNumber(frm.un04.Value, 2) : cuy = cu3 : .PrintAlignRight2()

            b = FormatNumber(frm.un05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            b = FormatNumber(frm.un06.Value, 2) : cuy = cu5 : .PrintAlignRight2()

            b = FormatNumber(frm.un07.Value, 2) : cuy = cu6 : .PrintAlignRight2()

            ' The second column (unC) uses x 263, and the third column (unD) uses x 345.
            cux = 263

            b = FormatNumber(frm.unC01.Value, 2) : cuy = cu0 : .PrintAlignRight2()

            b = FormatNumber(frm.unC02.Value, 2) : cuy = cu1 : .PrintAlignRight2()

            b = FormatNumber(frm.unC03.Value, 2) : cuy = cu2 : .PrintAlignRight2()

            b = FormatNumber(frm.unC04.Value, 2) : cuy = cu3 : .PrintAlignRight2()

            b = FormatNumber(frm.unC05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            b = FormatNumber(frm.unC06.Value, 2) : cuy = cu5 : .PrintAlignRight2()

            b = FormatNumber(frm.unC07.Value, 2) : cuy = cu6 : .PrintAlignRight2()

            cux = 345

            b = FormatNumber(frm.unD01.Value, 2) : cuy = cu0 : .PrintAlignRight2()

            b = FormatNumber(frm.unD02.Value, 2) : cuy = cu1 : .PrintAlignRight2()

            b = FormatNumber(frm.unD03.Value, 2) : cuy = cu2 : .PrintAlignRight2()

            b = FormatNumber(frm.unD04.Value, 2) : cuy = cu3 : .PrintAlignRight2()

            b = FormatNumber(frm.unD05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            b = FormatNumber(frm.unD06.Value, 2) : cuy = cu5 : .PrintAlignRight2()

            b = FormatNumber(frm.unD07.Value, 2) : cuy = cu6 : .PrintAlignRight2()

            ' The last column at x 490 has no entry on row cu0 but adds row cu7 for unE08, so it
            ' runs from cu1 to cu7.
            cux = 490

            b = FormatNumber(frm.unE02.Value, 2) : cuy = cu1 : .PrintAlignRight2()

            b = FormatNumber(frm.unE03.Value, 2) : cuy = cu2 : .PrintAlignRight2()

            b = FormatNumber(frm.unE04.Value, 2) : cuy = cu3 : .PrintAlignRight2()

            b = FormatNumber(frm.unE05.Value, 2) : cuy = cu4 : .PrintAlignRight2()

            b = FormatNumber(frm.unE06.Value, 2) : cuy = cu5 : .PrintAlignRight2()

            b = FormatNumber(frm.unE07.Value, 2) : cuy = cu6 : .PrintAlignRight2()

            b = FormatNumber(frm.unE08.Value, 2) : cuy = cu7 : .PrintAlignRight2()

            'Pagina 3
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 3

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()
            cux = 490
            ' unE12 is the only amount on this page, printed at y 364.
            b = FormatNumber(frm.unE12.Value, 2) : cuy = 364 : .PrintAlignRight2()

            'Pagina 4
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 4

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()
            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()
            b = AnoInUse : cux = 490 : .PrintText()
            cux = 490
            ' The same unE12 value is printed again on page 4, at y 167.
            b = FormatNumber(frm.unE12.Value, 2) : cuy = 167 : .PrintAlignRight2()

            'Pagina 5
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 5

            ' Page 5 gets only the header.
            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()

            b = AnoInUse : cux = 490 : .PrintText()

            'Pagina 6
            CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 6

            cuy = 54 : b = SysDatos.sDuenoNom : cux = 40 : .PrintText()

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 350 : .PrintText()

            b = AnoInUse : cux = 490 : .PrintText()

            ' ck6 and ck7 are two more check boxes in the x 48 column.
            cux = 48

            If frm.ck6.Checked = True Then
                b = "X" : cuy = 88 : .PrintText2()
            End If

            If frm.ck7.Checked = True Then
                b = "X" : cuy = 112 : .PrintText2()
            End If

            cux = 70

            ' The ten explanation lines print at roughly 12-point steps from y 159, one text box
            ' per line. Long text is not wrapped or cut here.
            b = frm.tbDet01.Text : cuy = 159 : .PrintText()
            b = frm.tbDet02.Text : cuy = 171 : .PrintText()
            b = frm.tbDet03.Text : cuy = 183 : .PrintText()
            b = frm.tbDet04.Text : cuy = 194 : .PrintText()
            b = frm.tbDet05.Text : cuy = 206 : .PrintText()
            b = frm.tbDet06.Text : cuy = 218 : .PrintText()
            b = frm.tbDet07.Text : cuy = 230 : .PrintText()
            b = frm.tbDet08.Text : cuy = 242 : .PrintText()
            b = frm.tbDet09.Text : cuy = 254 : .PrintText()
            b = frm.tbDet10.Text : cuy = 265 : .PrintText()

            ' When rbF1 is selected, the contact person's name, position and phone fill the signer
            ' block. Otherwise the owner representative's details go there. The phone is always at
            ' x 450, but the contact name and position start at x 420.
            If frm.rbF1.Checked = True Then

                cux = 420
                cuy = 525
                b = frm.tbPerCont.Text
                .PrintText()

                cuy = 548
                b = frm.tbPerPos.Text
                .PrintText()

                cuy = 584
                cux = 450
                b = AimFunctions.FormatTel(frm.mTelPCont.Text, 0)
                .PrintText()
            Else

                cux = 450
                cuy = 525
                b = frm.tbDuenoRep.Text
                .PrintText()

                cuy = 548
                b = frm.tbDuenoTit.Text
                .PrintText()

                cuy = 584
                cux = 450
                b = AimFunctions.FormatTel(frm.mDuenoTel.Text, 0)
                .PrintText()
            End If

            ' If the print date box is empty, today's date is used in MM/dd/yyyy form; otherwise
            ' the text goes through FormatFecha.
            c = frm.mFecImp.Text

            If c = "" Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(c)
            End If

            cuy = 560 : cux = 100
            .PrintText()

            ' cu9 is the right-hand x column of the preparer block and cu10 is the left-hand one.
            cu9 = 462 : cu10 = 150

            ' When rbE3 is selected, the whole preparer section is skipped but the page still
            ' prints, because SaltoFinal jumps straight to PrintNow.
            If frm.rbE3.Checked = True Then
                GoTo SaltoFinal
            End If

            ' The preparer name is printed only when EspCProp is set. The same flag later decides
            ' between the self-employed mark and the firm name with its employer number.
            If DatosPrep.EspCProp = True Then

                b = DatosPrep.EspNom
                cux = cu10
                cuy = 627
                .PrintText()
            End If

            ' The PTIN is printed only when rbE2 is selected.
            If frm.rbE2.Checked = True Then

                b = DatosPrep.EspPTIN
                cux = cu9
                cuy = 627
                .PrintText()
            End If

            ' The date is worked out again the same way so the preparer's date matches the
            ' signer's, printed at y 648 on the right.
            c = frm.mFecImp.Text

            If c = "" Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(c)
            End If

            cuy = 648 : cux = cu9
            .PrintText()

            ' When EspCProp is not set, the firm name and its formatted number share row 672,
            ' using the left and right columns.
            If DatosPrep.EspCProp = False Then

                b = DatosPrep.EspNomPatr
                cux = cu10
                cuy = 672
                .PrintText()

                b = SSFormatP(DatosPrep.EspSSPatr)
                cux = cu9
                .PrintText()

            End If

            ' The two address lines are joined with a space, and the phone goes on the same row at
            ' x cu9.
            b = DatosPrep.EspDir1 + " " + DatosPrep.EspDir2

            cux = cu10
            cuy = 696

            .PrintText()

            b = DatosPrep.EspTel
            cux = cu9
            .PrintText()

            b = DatosPrep.EspMun
            cux = cu10
            cuy = 720
            .PrintText()

            b = DatosPrep.EspPais
            cux = 340
            .PrintText()

            ' ZipChange's result replaces b here, unlike in the employer address on page 1.
            b = DatosPrep.EspZip
            b = ZipChange(b)
            cux = cu9
            .PrintText()

            ' The "X" at x 555, y 605 is drawn only when EspCProp is set.
            If DatosPrep.EspCProp = True Then
                b = "X"
                cux = 555
                cuy = 605
                .PrintText2()
            End If
' PrintNow runs on both paths, whether or not the preparer block was filled.
SaltoFinal:
            .PrintNow()
        End With
    End Sub

End Module
