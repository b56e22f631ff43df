Imports ZenvaNor.Variables
Imports ZenvaNor.FilesDef

Partial Module PrintForms

    ''' <summary>
    ''' Fills page 1 of the return from SysDatos and the form's fields, then appends page 2 and
    ''' fills it. Every Imprimir call takes no arguments and draws whatever is in b at the point set
    ''' in cux and cuy, so each value is assigned before its call. Both pages finish before
    ''' PrintNow, so an early exit prints nothing.
    ''' </summary>
    Public Sub Print941PR2024(frm As Contribuciones941)

        ' ---- ------------------------------------ ---- '  
        '   MODIFIED 11/19/2025 - PAG2 --> PAG1
        ' ---- ------------------------------------ ---- '  
        ' ---- ------------------------------------ ---- '  
        '   MODIFIED 11/11/2025 - PAG1 --> PAG2
        ' ---- ------------------------------------ ---- '  
        '---- ---------------------------------------------------------- ----'
        '---                 PAG1
        '---- ---------------------------------------------------------- ----'
        FileToOpen = "Form941-24-Pag1.pdf"
        ' The page 1 template is extracted under the name in FileToOpen. If answer is 255
        ' afterwards, the message dialog shows and the routine stops before any drawing starts.
        UnzipFile(AppDir & "AimPFiles\Imp94x24.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir

            ' The PDF control must be initialized before the first PrintText. Page 2 is later
            ' added to this same document rather than to a new one.
            .InitializePDFControl()
            ' The nine characters of the employer number each go in their own box on row 76,
            ' roughly 25 points apart. Mid returns an empty string past the end, so a shorter
            ' number leaves the trailing boxes blank.
            b1 = SysDatos.sNumPatSS
            cuy = 76
            b = Mid(b1, 1, 1) : cux = 164 : .PrintText()
            b = Mid(b1, 2, 1) : cux = 189 : .PrintText()
            b = Mid(b1, 3, 1) : cux = 225 : .PrintText()
            b = Mid(b1, 4, 1) : cux = 251 : .PrintText()
            b = Mid(b1, 5, 1) : cux = 276 : .PrintText()
            b = Mid(b1, 6, 1) : cux = 302 : .PrintText()
            b = Mid(b1, 7, 1) : cux = 328 : .PrintText()
            b = Mid(b1, 8, 1) : cux = 352 : .PrintText()
            b = Mid(b1, 9, 1) : cux = 378 : .PrintText()

            b = SysDatos.sNombrePat : cuy = 100 : cux = 184 : .PrintText()
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 147 : cux = 84 : .PrintText()
            cuy = 177
            b = Trim(SysDatos.sCiudadP) : cux = 84 : .PrintText()
            b = Trim(SysDatos.sPaisP) : cux = 284 : .PrintText()
            b = SysDatos.sZipP : ZipChange(b) : cux = 324 : .PrintText()

            ' Only the row changes between quarters (100, 118, 136, 154, 18 apart), and the X
            ' always sits at x 413. If several buttons are checked, the last one tested wins.
            If frm.rbT1.Checked Then cuy = 100
            If frm.rbT2.Checked Then cuy = 118
            If frm.rbT3.Checked Then cuy = 136
            If frm.rbT4.Checked Then cuy = 154
            b = "X" : cux = 413 : .PrintText()

            '---- ---------------------------------------------------------- ----'
            cu0 = 482
            ' The four rows in cu10 to cu13 are shared by two right-aligned columns, x 216 for
            ' un18, un19, un20 and un37, and x 358 for un24, un25, un26 and un39.
            cu10 = 390 : cu11 = 411 : cu12 = 431 : cu13 = 461
            b = CStr(DTemp) : cuy = 299 : cux = 502 : .PrintText()
            ' Every PrintAlignRight from here until cux changes ends its text at x 482, so the
            ' amounts line up on their right edge.
            cux = cu0
            b = frm.un77.Text : cuy = 318 : .PrintAlignRight()
            b = frm.un78.Text : cuy = 336 : .PrintAlignRight()
            cux = 216
            b = frm.un18.Text : cuy = cu10 : .PrintAlignRight()
            b = frm.un19.Text : cuy = cu11 : .PrintAlignRight()
            b = frm.un20.Text : cuy = cu12 : .PrintAlignRight()
            b = frm.un37.Text : cuy = cu13 : .PrintAlignRight()
            cux = 358
            b = frm.un24.Text : cuy = cu10 : .PrintAlignRight()
            b = frm.un25.Text : cuy = cu11 : .PrintAlignRight()
            b = frm.un26.Text : cuy = cu12 : .PrintAlignRight()
            b = frm.un39.Text : cuy = cu13 : .PrintAlignRight()
            '------------------------------------------------------------------------------'
            cux = cu0
            b = frm.un73.Text : cuy = 485 : .PrintAlignRight()
            b = frm.un74.Text : cuy = 509 : .PrintAlignRight()
            b = frm.un27.Text : cuy = 526 : .PrintAlignRight()
            b = frm.un28.Text : cuy = 545 : .PrintAlignRight()
            b = frm.un29.Text : cuy = 562 : .PrintAlignRight()
            b = frm.un30.Text : cuy = 586 : .PrintAlignRight()
            b = frm.un31.Text : cuy = 604 : .PrintAlignRight()
            b = frm.un49.Text : cuy = 628 : .PrintAlignRight()
            b = frm.un79.Text : cuy = 652 : .PrintAlignRight()

            b = frm.un72.Text : cuy = 685 : .PrintAlignRight()
            b = frm.un35.Text : cuy = 703 : .PrintAlignRight()
            ' un36 is aligned at x 251, three rows below un35 at the main column. The two "x"
            ' marks that follow sit on row 724, and each is drawn only when its button is checked.
            b = frm.un36.Text : cux = 251 : cuy = 727 : .PrintAlignRight()
            cuy = 724
            b = "x" : cux = 406 : If frm.rbA1.Checked Then .PrintText()
            b = "x" : cux = 499 : If frm.rbA2.Checked Then .PrintText()

            ' A submission number counts only when its first five characters give Val a positive
            ' number. For "12345-A", Val gives 12345 and the watermark is drawn. An empty or
            ' non-numeric label gives 0 and skips it.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater() '                                                  'MOD04 11/30/2011
                cux = 390
                cuy = 20 : b = "         Fecha Radicación: " & frm.lbNumSomN.Text : .PrintReduceText(6)
                cuy = 28 : b = "Número Sumisión EFile: " & frm.lbNumSom.Text : .PrintReduceText(6)
            End If

            '---- ---------------------------------------------------------- ----'
            '---                 PAG2
            '---- ---------------------------------------------------------- ----'
            FileToOpen = "Form941-24-Pag2.pdf"
            ' Reusing FileToSave matters here, because AppendPagesFrom reads page 2's template
            ' from that path. A 255 answer at this point stops after page 1 is drawn but before
            ' PrintNow, so nothing prints.
            UnzipFile(AppDir & "AimPFiles\Imp94x24.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen

            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            PTy = 1 : MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0

            ' Page 1 of the second template becomes page 2 of the open document. Raising
            ' CurrentPageNo afterwards sends every later PrintText to that appended page.
            DirectCast(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, CStr(1))

            DirectCast(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo += 1

            cuy = 47 : b = SysDatos.sNombrePat : cux = 40 : .PrintText() ' nombre

            b = SSFormatP(SysDatos.sNumPatSS) : cux = 450 : .PrintText() '  seg. soc.
            '------------------------------------------------------------------ '

            If frm.rbD1.Checked Then
                ' Only the rbD1 choice fills the four amounts at x 325, rows 171 to 225, along
                ' with its mark on row 144. rbD2 and rbD3 only place a mark, on row 240 or row 90.
                cux = 325
                b = frm.un32.Text : cuy = 171 : .PrintAlignRight()
                b = frm.un33.Text : cuy = 189 : .PrintAlignRight()
                b = frm.un34.Text : cuy = 207 : .PrintAlignRight()
                b = frm.un75.Text : cuy = 225 : .PrintAlignRight()
                '------------------------------
                cuy = 144 : cux = 126 : b = "x" : .PrintText()
            End If

            If frm.rbD2.Checked Then
                cuy = 240 : cux = 126 : b = "x" : .PrintText()
            End If


            If frm.rbD3.Checked Then
                cuy = 90 : cux = 126 : b = "x" : .PrintText()
            End If


            '-- CHECK D
            If frm.ck0.Checked Then
                cuy = 283 : cux = 478 : b = "x" : .PrintText()
                ' The date comes from mFecImp through FormatFecha and is drawn only when ck0 is
                ' checked, together with its mark at x 478.
                cuy = 302 : cux = 257 : c = frm.mFecImp.Text : b = FormatFecha(c) : .PrintText()
            End If

            If frm.ck3.Checked Then
                ' When ck3 is checked, the designee block is filled. The name and phone come from
                ' the contact when rbPd1 is checked, or from the owner when rbPd2 is checked.
                ' Otherwise the X goes on row 432 instead.
                cuy = 378 : cux = 68 : b = "X" : .PrintText()
                cuy = 392 : cux = 185

                If frm.rbPd1.Checked Then b = frm.tbPerCont.Text
                If frm.rbPd2.Checked Then b = frm.tbDuenoRep.Text
                .PrintText()
                cux = 450
                If frm.rbPd1.Checked Then b = FormatTel(frm.mTelPCont.Text, 0) : .PrintText()
                If frm.rbPd2.Checked Then b = FormatTel(frm.mDuenoTel.Text, 0) : .PrintText()
                ' The five characters of DatosPrep.EspReg go into separate boxes on row 416, about
                ' 21 points apart, and Mid leaves boxes blank when the value is shorter.
                cuy = 416 : c = DatosPrep.EspReg
                cux = 476 : b = Mid(c, 1, 1) : .PrintText()
                cux = 498 : b = Mid(c, 2, 1) : .PrintText()
                cux = 518 : b = Mid(c, 3, 1) : .PrintText()
                cux = 540 : b = Mid(c, 4, 1) : .PrintText()
                cux = 562 : b = Mid(c, 5, 1) : .PrintText()
            Else
                cuy = 432 : cux = 68 : b = "X" : .PrintText()
            End If

            ' The signer comes from the contact fields when rbF1 is checked and from the owner
            ' fields otherwise. In either case the name, title and phone are drawn on rows 493,
            ' 517 and 541.
            If frm.rbF1.Checked Then
                cux = 418 : cuy = 493 : b = frm.tbPerCont.Text : .PrintText()
                cuy = 517 : b = frm.tbPerPos.Text : .PrintText()
                cuy = 541 : cux = 444 : b = FormatTel(frm.mTelPCont.Text, 0) : .PrintText()

            Else
                cux = 418 : cuy = 493 : b = frm.tbDuenoRep.Text : .PrintText()
                cuy = 517 : b = frm.tbDuenoTit.Text : .PrintText()
                cuy = 541 : cux = 444 : b = FormatTel(frm.mDuenoTel.Text, 0) : .PrintText()
            End If

            ' The signing date is today's date when ImpFecHoy is 1, or the formatted mImpPla
            ' otherwise. For an e-filed return, lbNumSomN replaces both, and it is drawn at x 112
            ' on row 541.
            If CompData.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy")
            Else
                b = FormatFecha(frm.mImpPla.Text)
            End If


            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                b = frm.lbNumSomN.Text
            End If

            cuy = 541 : cux = 112 : .PrintText()


            ' MODIFIED 02/28/2024

            '---------------------------------------------  REPRESENTANTE PAGADOR -----------------------------------------------------
            If frm.rbE1.Checked Or frm.rbE2.Checked Then
                ' The preparer block prints only for rbE1 or rbE2. When EspCProp is False, the
                ' employer's name, SS number and phone from DatosPrep fill row 634. When it is
                ' True, the preparer's own name is repeated there and a mark goes at x 563, row
                ' 565.
                cux = 126 : cuy = 587 : b = DatosPrep.EspNom : .PrintText()
                '--------------------------------- RP PROPIETARIO --------------------------------
                If DatosPrep.EspCProp = False Then
                    cuy = 634 : b = DatosPrep.EspNomPatr : cux = 126 : .PrintText()
                    b = SSFormatP(DatosPrep.EspSSPatr) : cux = 469 : .PrintText()
                    b = DatosPrep.EspTel : cuy = 659 : cux = 460 : .PrintText()
                End If
                '----------------------------------------
                If DatosPrep.EspCProp = True Then
                    cuy = 634 : b = DatosPrep.EspNom : cux = 126 : .PrintText()
                    b = "X" : cuy = 565 : cux = 563 : .PrintText()
                    b = DatosPrep.EspTel : cuy = 659 : cux = 460 : .PrintText()
                End If
                cux = 126 : cuy = 658 : b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 : .PrintText()
                cuy = 682 : b = DatosPrep.EspMun : .PrintText()
                cux = 350 : b = DatosPrep.EspPais : .PrintText()
                cux = 459 : b = DatosPrep.EspZip : b = ZipChange(b) : .PrintText()
                ' The preparer's date follows the same rule as the signer's date: today's date or
                ' mImpPla, replaced by lbNumSomN when a submission number exists.
                If CompData.ImpFecHoy = 1 Then
                    b = Format(Today, "MM/dd/yyyy")
                Else
                    b = FormatFecha(frm.mImpPla.Text)
                End If
                If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                    b = frm.lbNumSomN.Text
                End If
                cuy = 610 : cux = 460 : .PrintText()
                If frm.rbE2.Checked Then
                    ' Only rbE2 adds the PTIN, placed on row 586 beside the preparer name.
                    b = frm.tbNumPtin.Text : cux = 460 : cuy = 586 : .PrintText()
                End If
            End If

            ' The same submission test as on page 1 adds the watermark to page 2. It also adds the
            ' electronically-signed text in the signature area and a small footer with the number
            ' and date. Even when rbD2 is checked and ck2 is not, the routine exits here without
            ' calling PrintNow.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater() '                                                  'MOD04 11/30/2011

                cuy = 507 : cux = 100 : b = " FIRMADO ELECTRONICAMENTE" : .PrintText2()

                cuy = 719
                cux = 40 : b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text : .PrintReduceText(6)
            End If
            ' -------------------------------------------------------------------------- '

            '-------------------------------------------------------------------'
            If frm.ck2.Checked = False And frm.rbD2.Checked = True Then Exit Sub
            '-------------------------------------------------------------------'

            .PrintNow()

        End With
    End Sub

    ''' <summary>
    ''' Imprime un listado PDF de todos los empleados agrícolas sospechosos de error.
    ''' Formato: FECHA | CÓDIGO | EMPLEADO | MOTIVO
    ''' </summary>
    Sub PrintEmpAgricolaSospechosos(NominasAgricolasSospechosas As System.Collections.Generic.List(Of String))
        ' Prints the suspicious payroll entries on blank template pages, with one row per
        ' distinct date and code pair.
        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The shared print state is reset so that leftovers from an earlier report do not shift
        ' this one. The header goes at y 50, and the first data row goes 20 points lower at y 70.
        valy = 0
        FPrt = False
        cy1 = 50
        MargL = 10

        ' Eliminar duplicados: misma fecha + mismo código
        Dim vistos As New System.Collections.Generic.HashSet(Of String)

        ' Each row advances 18 points from the previous one. The landscape template is 612 points
        ' high, so when a row would pass y 570 the template is appended as a new page and rows
        ' continue at y 70 there.
        With Imprimir
            .InitializePDFControl()

            ' --- Cabecera ---
            b = "FECHA" : cux = 30 : cuy = cy1 : .PrintText()
            b = "CÓDIGO" : cux = 115 : .PrintText()
            b = "EMPLEADO" : cux = 300 : .PrintText()
            b = "MOTIVO" : cux = 490 : .PrintText()
            cy1 += 20

            For Each nominas As String In NominasAgricolasSospechosas
                ' Each entry is expected as date|code|employee|reason. Entries with fewer than
                ' four parts are skipped silently, and any parts after the fourth are ignored.
                Dim partes() As String = nominas.Split("|"c)
                If partes.Length < 4 Then Continue For

                ' Dedup
                Dim clave As String = partes(0) & "|" & partes(1)
                ' The key is only the date and code, so the first entry seen for a pair is
                ' printed. Later entries for that pair are dropped even when the employee or
                ' reason differs.
                If vistos.Contains(clave) Then Continue For
                vistos.Add(clave)

                Dim Fecha As String = partes(0)
                ' An eight-character date is treated as year, month and day. For example,
                ' "20240315" becomes 03/15/2024. Dates of any other length print unchanged.
                If Fecha.Length = 8 Then
                    Fecha = Fecha.Substring(4, 2) & "/" & Fecha.Substring(6, 2) & "/" & Fecha.Substring(0, 4)
                End If

                If cy1 > 570 Then
                    DirectCast(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).AppendPagesFrom(FileToSave, CStr(1))
                    DirectCast(.PdfPrinter.Document, Gnostice.PDFOne.CstPDFDoc).CurrentPageNo += 1
                    cy1 = 70
                End If

                b = Fecha : cux = 30 : cuy = cy1 : .PrintText()
                b = partes(1) : cux = 115 : .PrintText()
                b = partes(2) : cux = 300 : .PrintText()
                b = partes(3) : cux = 490 : .PrintText()
                cy1 += 18
            Next

            ' The report is sent to print only once, after all rows are drawn. An empty or fully
            ' rejected list still prints the header line.
            .PrintNow()
        End With
    End Sub

End Module
