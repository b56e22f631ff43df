Imports Gnostice.PDFOne
Imports MySqlConnector

Partial Module PrintForms

    ''' <summary>
    ''' Fills page 1 of the withholding annex PDF and prints it through the shared Imprimir form.
    ''' Almost all state is shared and not passed in: PrintText, PrintAlignRight and PrintOneLineIT
    ''' take no arguments, so the text b, the position cux/cuy and the day data Mes, Dia and TIncTax
    ''' must be set before each call. The quarter radio buttons on frm choose both the mark on the
    ''' form and the date range. When ck5 is checked, the amounts come from the form's fields.
    ''' Otherwise they come from the Nominas table.
    ''' </summary>
    Public Sub PrintIncTaxAnejoB2017(ByVal frm As ContribucionesInTx)

        ' FileToOpen names the form page, both inside the archive and once extracted. FileToSave
        ' is the full path under AimPr that AppendPagesFrom later reads.
        FileToOpen = "F499R-1B-P2-Esp.pdf"
        ' The blank PDF page is extracted from the ImpSS17.dll archive in the AimPFiles folder
        ' before anything is drawn. Drawing needs the extracted file to exist at FileToSave.
        UnzipFile(AppDir & "AimPFiles\ImpSS17.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' answer is a shared status flag. A value of 255 means the PDF could not be made ready, so
        ' the user sees the FaltaArchivoPDF message and nothing is appended or printed. This
        ' procedure also sets 255 itself when a query fails.
        If answer = 255 Then
            ' MsgId tells ErrMsgDialog which message to show, so it must be set before ShowDialog
            ' is called.
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            ' Page 1 of the extracted form is appended to the document Imprimir already holds. The
            ' text printed below is laid over that page.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            ' The current page number is moved forward by one so that the PrintText calls that
            ' follow land on the page just appended. This holds when the current page was the
            ' document's last page before the append.
            .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1

            ' The employer number is written one character per printed box on the row at y=87. The
            ' gaps between boxes are uneven (28 to 36 points), which is why each x is a fixed
            ' constant and not a computed step.
            b1 = SysDatos.sNumPatSS
            cuy = 87

            ' Mid is 1-based. For a number shorter than nine characters, Mid returns an empty
            ' string for the missing positions, so those boxes stay blank and no error is raised.
            b = Mid(b1, 1, 1)
            cux = 134
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 164
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 200
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 228
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 258
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 286
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 314
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 344
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 372
            .PrintText()

            ' The employer name is one string at y=112. PrintText does not cut it to fit, so a
            ' long name can run past the field.
            b = SysDatos.sNombrePat
            cuy = 112
            cux = 132
            .PrintText()

            ' The year goes into four digit boxes at y=136. AnoInUse is read as text, one
            ' character at a time, so a four-character year fills boxes 134 to 223.
            cuy = 136
            b = Mid(AnoInUse, 1, 1)
            cux = 134
            .PrintText()
            b = Mid(AnoInUse, 2, 1)
            cux = 164
            .PrintText()
            b = Mid(AnoInUse, 3, 1)
            cux = 193
            .PrintText()
            b = Mid(AnoInUse, 4, 1)
            cux = 223
            .PrintText()

            ' Each checked quarter button overwrites cuy. The X printed below goes at x=420 in the
            ' row for Q1 (110), Q2 (128), Q3 (145) or Q4 (163).
            If frm.rbT1.Checked = True Then cuy = 110
            If frm.rbT2.Checked = True Then cuy = 128
            If frm.rbT3.Checked = True Then cuy = 145
            If frm.rbT4.Checked = True Then cuy = 163

            b = "X"
            cux = 420
            .PrintText()

            ' valor1 and valor2 are built as yyyyMMdd text. For example, with AnoInUse "2017" and
            ' Q2 checked they become "20170401" and "20170630". The payroll query uses them as
            ' inclusive bounds.
            If frm.rbT1.Checked = True Then
                valor1 = AnoInUse & "0101"
                valor2 = AnoInUse & "0331"
            End If

            If frm.rbT2.Checked = True Then
                valor1 = AnoInUse & "0401"
                valor2 = AnoInUse & "0630"
            End If

            If frm.rbT3.Checked = True Then
                valor1 = AnoInUse & "0701"
                valor2 = AnoInUse & "0930"
            End If

            If frm.rbT4.Checked = True Then
                valor1 = AnoInUse & "1001"
                valor2 = AnoInUse & "1231"
            End If

            ' cu2 to cu5 are shared column positions set once before any PrintOneLineIT call. This
            ' procedure does not read them itself.
            cu2 = 50
            cu3 = 150
            cu4 = 250
            cu5 = 350

            ' With ck5 checked, the amounts are read from per-day fields on the form, not from
            ' payroll. This branch covers only months 1 to 3, the first quarter, whichever quarter
            ' button is checked.
            If frm.ck5.Checked Then
                ' Mes stays fixed while the day fields below are walked. Each PrintOneLineIT call
                ' therefore gets month 1 together with the Dia and TIncTax set just before it.
                Mes = 1 'Enero
                ' Only days with a positive amount are printed, so a zero or negative field leaves
                ' that day's line blank on the form.
                If frm.un1M01.Value > 0 Then
                    Dia = 1
                    ' FormatNumber with -1 uses the regional default number of decimals, so
                    ' TIncTax holds formatted text here. In the payroll branch it holds a number.
                    TIncTax = FormatNumber(frm.un1M01.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M02.Value > 0 Then
                    Dia = 2
                    TIncTax = FormatNumber(frm.un1M02.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M03.Value > 0 Then
                    Dia = 3
                    TIncTax = FormatNumber(frm.un1M03.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M04.Value > 0 Then
                    Dia = 4
                    TIncTax = FormatNumber(frm.un1M04.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M05.Value > 0 Then
                    Dia = 5
                    TIncTax = FormatNumber(frm.un1M05.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M06.Value > 0 Then
                    Dia = 6
                    TIncTax = FormatNumber(frm.un1M06.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M07.Value > 0 Then
                    Dia = 7
                    TIncTax = FormatNumber(frm.un1M07.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M08.Value > 0 Then
                    Dia = 8
                    TIncTax = FormatNumber(frm.un1M08.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M09.Value > 0 Then
                    Dia = 9
                    TIncTax = FormatNumber(frm.un1M09.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M10.Value > 0 Then
                    Dia = 10
                    TIncTax = FormatNumber(frm.un1M10.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M11.Value > 0 Then
                    Dia = 11
                    TIncTax = FormatNumber(frm.un1M11.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M12.Value > 0 Then
                    Dia = 12
                    TIncTax = FormatNumber(frm.un1M12.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M13.Value > 0 Then
                    Dia = 13
                    TIncTax = FormatNumber(frm.un1M13.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M14.Value > 0 Then
                    Dia = 14
                    TIncTax = FormatNumber(frm.un1M14.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M15.Value > 0 Then
                    Dia = 15
                    TIncTax = FormatNumber(frm.un1M15.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M16.Value > 0 Then
                    Dia = 16
                    TIncTax = FormatNumber(frm.un1M16.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M17.Value > 0 Then
                    Dia = 17
                    TIncTax = FormatNumber(frm.un1M17.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M18.Value > 0 Then
                    Dia = 18
                    TIncTax = FormatNumber(frm.un1M18.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M19.Value > 0 Then
                    Dia = 19
                    TIncTax = FormatNumber(frm.un1M19.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M20.Value > 0 Then
                    Dia = 20
                    TIncTax = FormatNumber(frm.un1M20.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M21.Value > 0 Then
                    Dia = 21
                    TIncTax = FormatNumber(frm.un1M21.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M22.Value > 0 Then
                    Dia = 22
                    TIncTax = FormatNumber(frm.un1M22.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M23.Value > 0 Then
                    Dia = 23
                    TIncTax = FormatNumber(frm.un1M23.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M24.Value > 0 Then
                    Dia = 24
                    TIncTax = FormatNumber(frm.un1M24.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M25.Value > 0 Then
                    Dia = 25
                    TIncTax = FormatNumber(frm.un1M25.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M26.Value > 0 Then
                    Dia = 26
                    TIncTax = FormatNumber(frm.un1M26.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M27.Value > 0 Then
                    Dia = 27
                    TIncTax = FormatNumber(frm.un1M27.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M28.Value > 0 Then
                    Dia = 28
                    TIncTax = FormatNumber(frm.un1M28.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M29.Value > 0 Then
                    Dia = 29
                    TIncTax = FormatNumber(frm.un1M29.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M30.Value > 0 Then
                    Dia = 30
                    TIncTax = FormatNumber(frm.un1M30.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un1M31.Value > 0 Then
                    Dia = 31
                    TIncTax = FormatNumber(frm.un1M31.Value, -1)
                    PrintOneLineIT()
                End If
                ' The month total is entered on the form, not computed from the day fields. It is
                ' right-aligned with its right edge at x=470, on the January total row at y=280.
                If frm.un1MTot.Value > 0 Then
                    b = FormatNumber(frm.un1MTot.Value, -1)
                    cuy = 280
                    cux = 470
                    .PrintAlignRight()
                End If

                ' February and March repeat the January pattern with fields un2M and un3M. Days 29
                ' to 31 are printed whenever their fields are positive; nothing checks them
                ' against the real month length.
                Mes = 2 'Febrero

                If frm.un2M01.Value > 0 Then
                    Dia = 1
                    TIncTax = FormatNumber(frm.un2M01.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M02.Value > 0 Then
                    Dia = 2
                    TIncTax = FormatNumber(frm.un2M02.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M03.Value > 0 Then
                    Dia = 3
                    TIncTax = FormatNumber(frm.un2M03.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M04.Value > 0 Then
                    Dia = 4
                    TIncTax = FormatNumber(frm.un2M04.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M05.Value > 0 Then
                    Dia = 5
                    TIncTax = FormatNumber(frm.un2M05.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M06.Value > 0 Then
                    Dia = 6
                    TIncTax = FormatNumber(frm.un2M06.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M07.Value > 0 Then
                    Dia = 7
                    TIncTax = FormatNumber(frm.un2M07.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M08.Value > 0 Then
                    Dia = 8
                    TIncTax = FormatNumber(frm.un2M08.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M09.Value > 0 Then
                    Dia = 9
                    TIncTax = FormatNumber(frm.un2M09.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M10.Value > 0 Then
                    Dia = 10
                    TIncTax = FormatNumber(frm.un2M10.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M11.Value > 0 Then
                    Dia = 11
                    TIncTax = FormatNumber(frm.un2M11.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M12.Value > 0 Then
                    Dia = 12
                    TIncTax = FormatNumber(frm.un2M12.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M13.Value > 0 Then
                    Dia = 13
                    TIncTax = FormatNumber(frm.un2M13.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M14.Value > 0 Then
                    Dia = 14
                    TIncTax = FormatNumber(frm.un2M14.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M15.Value > 0 Then
                    Dia = 15
                    TIncTax = FormatNumber(frm.un2M15.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M16.Value > 0 Then
                    Dia = 16
                    TIncTax = FormatNumber(frm.un2M16.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M17.Value > 0 Then
                    Dia = 17
                    TIncTax = FormatNumber(frm.un2M17.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M18.Value > 0 Then
                    Dia = 18
                    TIncTax = FormatNumber(frm.un2M18.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M19.Value > 0 Then
                    Dia = 19
                    TIncTax = FormatNumber(frm.un2M19.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M20.Value > 0 Then
                    Dia = 20
                    TIncTax = FormatNumber(frm.un2M20.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M21.Value > 0 Then
                    Dia = 21
                    TIncTax = FormatNumber(frm.un2M21.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M22.Value > 0 Then
                    Dia = 22
                    TIncTax = FormatNumber(frm.un2M22.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M23.Value > 0 Then
                    Dia = 23
                    TIncTax = FormatNumber(frm.un2M23.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M24.Value > 0 Then
                    Dia = 24
                    TIncTax = FormatNumber(frm.un2M24.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M25.Value > 0 Then
                    Dia = 25
                    TIncTax = FormatNumber(frm.un2M25.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M26.Value > 0 Then
                    Dia = 26
                    TIncTax = FormatNumber(frm.un2M26.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M27.Value > 0 Then
                    Dia = 27
                    TIncTax = FormatNumber(frm.un2M27.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M28.Value > 0 Then
                    Dia = 28
                    TIncTax = FormatNumber(frm.un2M28.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M29.Value > 0 Then
                    Dia = 29
                    TIncTax = FormatNumber(frm.un2M29.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M30.Value > 0 Then
                    Dia = 30
                    TIncTax = FormatNumber(frm.un2M30.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2M31.Value > 0 Then
                    Dia = 31
                    TIncTax = FormatNumber(frm.un2M31.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un2MTot.Value > 0 Then
                    b = FormatNumber(frm.un2MTot.Value, -1)
                    cuy = 436
                    cux = 470
                    ' The February total goes at y=436, 156 points below January's 280. March's
                    ' total, at 592, keeps the same spacing.
                    .PrintAlignRight()
                End If

                Mes = 3 'Marzo

                If frm.un3M01.Value > 0 Then
                    Dia = 1
                    TIncTax = FormatNumber(frm.un3M01.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M02.Value > 0 Then
                    Dia = 2
                    TIncTax = FormatNumber(frm.un3M02.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M03.Value > 0 Then
                    Dia = 3
                    TIncTax = FormatNumber(frm.un3M03.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M04.Value > 0 Then
                    Dia = 4
                    TIncTax = FormatNumber(frm.un3M04.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M05.Value > 0 Then
                    Dia = 5
                    TIncTax = FormatNumber(frm.un3M05.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M06.Value > 0 Then
                    Dia = 6
                    TIncTax = FormatNumber(frm.un3M06.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M07.Value > 0 Then
                    Dia = 7
                    TIncTax = FormatNumber(frm.un3M07.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M08.Value > 0 Then
                    Dia = 8
                    TIncTax = FormatNumber(frm.un3M08.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M09.Value > 0 Then
                    Dia = 9
                    TIncTax = FormatNumber(frm.un3M09.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M10.Value > 0 Then
                    Dia = 10
                    TIncTax = FormatNumber(frm.un3M10.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M11.Value > 0 Then
                    Dia = 11
                    TIncTax = FormatNumber(frm.un3M11.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M12.Value > 0 Then
                    Dia = 12
                    TIncTax = FormatNumber(frm.un3M12.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M13.Value > 0 Then
                    Dia = 13
                    TIncTax = FormatNumber(frm.un3M13.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M14.Value > 0 Then
                    Dia = 14
                    TIncTax = FormatNumber(frm.un3M14.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M15.Value > 0 Then
                    Dia = 15
                    TIncTax = FormatNumber(frm.un3M15.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M16.Value > 0 Then
                    Dia = 16
                    TIncTax = FormatNumber(frm.un3M16.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M17.Value > 0 Then
                    Dia = 17
                    TIncTax = FormatNumber(frm.un3M17.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M18.Value > 0 Then
                    Dia = 18
                    TIncTax = FormatNumber(frm.un3M18.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M19.Value > 0 Then
                    Dia = 19
                    TIncTax = FormatNumber(frm.un3M19.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M20.Value > 0 Then
                    Dia = 20
                    TIncTax = FormatNumber(frm.un3M20.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M21.Value > 0 Then
                    Dia = 21
                    TIncTax = FormatNumber(frm.un3M21.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M22.Value > 0 Then
                    Dia = 22
                    TIncTax = FormatNumber(frm.un3M22.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M23.Value > 0 Then
                    Dia = 23
                    TIncTax = FormatNumber(frm.un3M23.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M24.Value > 0 Then
                    Dia = 24
                    TIncTax = FormatNumber(frm.un3M24.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M25.Value > 0 Then
                    Dia = 25
                    TIncTax = FormatNumber(frm.un3M25.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M26.Value > 0 Then
                    Dia = 26
                    TIncTax = FormatNumber(frm.un3M26.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M27.Value > 0 Then
                    Dia = 27
                    TIncTax = FormatNumber(frm.un3M27.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M28.Value > 0 Then
                    Dia = 28
                    TIncTax = FormatNumber(frm.un3M28.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M29.Value > 0 Then
                    Dia = 29
                    TIncTax = FormatNumber(frm.un3M29.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M30.Value > 0 Then
                    Dia = 30
                    TIncTax = FormatNumber(frm.un3M30.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3M31.Value > 0 Then
                    Dia = 31
                    TIncTax = FormatNumber(frm.un3M31.Value, -1)
                    PrintOneLineIT()
                End If
                If frm.un3MTot.Value > 0 Then
                    b = FormatNumber(frm.un3MTot.Value, -1)
                    cuy = 592
                    cux = 470
                    .PrintAlignRight()
                End If
                ' The quarter total prints at y=722, below the three month totals. Like them, it
                ' is printed only when positive.
                If frm.unTrimTot.Value > 0 Then
                    b = FormatNumber(frm.unTrimTot.Value, -1)
                    cuy = 722
                    cux = 470
                    .PrintAlignRight()
                End If
                'End 1T

            Else
                ' When ck5 is not checked, the three month totals and the quarter total come from
                ' un20, un23, un26 and un42. They are always printed, zero included, with two
                ' decimals, and each sits two points off the positions used in the ck5 branch.
                cux = 470
                b = FormatNumber(frm.un20.Value, 2)
                cuy = 282
                .PrintAlignRight()
                b = FormatNumber(frm.un23.Value, 2)
                cuy = 438
                .PrintAlignRight()
                b = FormatNumber(frm.un26.Value, 2)
                cuy = 594
                .PrintAlignRight()
                b = FormatNumber(frm.un42.Value, 2)
                cuy = 720
                .PrintAlignRight()

                'Precargar fechas de Nominas

                Dim FechasList As New List(Of String)

                ' The first query lists each distinct pay date in the quarter. The per-date loop
                ' and the progress bar size both depend on it. The string comparison in the WHERE
                ' clause works as a date range only if FechaNm holds yyyyMMdd text.
                sql = "SELECT DISTINCT FechaNM FROM Nominas " &
                      "WHERE FechaNm>=@Desde AND FechaNm<=@Hasta " &
                      "ORDER BY FechaNm"

                ' One connection and one command are reused for every query in this branch. The
                ' connection is opened and closed around each reader.
                Dim cn As New MySqlConnection(ConnString)
                Dim cmd As MySqlCommand = cn.CreateCommand
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@Desde", valor1)
                cmd.Parameters.AddWithValue("@Hasta", valor2)
                cn.Open()
                Try
                    ' b is reused as a counter. It starts as the text "0", and with late binding,
                    ' b + 1 adds numerically, so after three dates b holds 3. Note that b is also
                    ' the shared text that PrintText draws.
                    b = "0"
                    rd = cmd.ExecuteReader
                    Do While rd.Read
                        ' Dates are collected into a list before any per-date query runs, because
                        ' the connection is closed and reopened for each of those queries.
                        FechasList.Add(rd("FechaNM"))
                        b = (b + 1)
                    Loop
                    ' The progress bar maximum equals the number of pay dates, and it advances one
                    ' step per date in the loop below.
                    .ProgressBar1.Maximum = b
                    .ProgressBar1.Step = 1

                    rd.Close()
                    cn.Close()
                Catch ex As Exception
                    ' If either stage fails, answer is set to 255 and the procedure exits before
                    ' PrintNow. Nothing is printed, and the progress bar is left where it was.
                    If rd IsNot Nothing Then rd.Close()
                    cn.Dispose()
                    RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                    answer = 255
                    Exit Sub
                End Try

                'End Precargar fechas de Nominas

                For i = 0 To FechasList.Count - 1
                    ' The bar steps before the date is processed, so it reaches its maximum as the
                    ' last date starts.
                    .ProgressBar1.PerformStep()

                    c = FechasList(i)
                    ' The sum is reset for each date. Without the reset, each printed daily amount
                    ' would include the dates before it.
                    TIncTax = 0

                    sql = "SELECT * FROM Nominas WHERE FechaNm=@Fecha"

                    ' The connection was closed after the previous reader, so it is reopened for
                    ' this date's query.
                    cn.Open()

                    cmd.CommandText = sql
                    ' Clearing the parameters removes @Desde and @Hasta, left over from the first
                    ' query, before @Fecha is added. The reused command then carries only the
                    ' parameter the new SQL uses.
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Fecha", c)
                    Try
                        rd = cmd.ExecuteReader

                        Do While rd.Read
                            ' The DedIncTax values of every payroll record on this date are added
                            ' together. For example, records of 12.50 and 7.25 give TIncTax =
                            ' 19.75. Val reads only the leading numeric part of the field's text.
                            TIncTax = System.Convert.ToDouble(TIncTax) + Val(rd("DedIncTax"))
                        Loop
                        rd.Close()
                        cn.Close()

                        ' Month and day are cut from the yyyyMMdd date. For example, "20170215"
                        ' gives Mes = "02" and Dia = "15", which PrintOneLineIT uses to place the
                        ' line.
                        Mes = Mid(c, 5, 2)
                        Dia = Mid(c, 7, 2)

                        ' One line is printed per pay date, with the date's summed withholding,
                        ' including dates whose sum is zero.
                        PrintOneLineIT()

                    Catch ex As Exception
                        RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                        answer = 255
                        If rd IsNot Nothing Then rd.Close()
                        cn.Dispose()
                        Exit Sub
                    End Try

                Next

            End If

220:
            ' This point is reached after either branch finishes. The bar is shown full while the
            ' document is sent to print, then reset to zero for the next job.
            .ProgressBar1.Value = .ProgressBar1.Maximum
            ' PrintNow sends out the whole document held by Imprimir, including the page appended
            ' above.
            .PrintNow()
            .ProgressBar1.Value = 0

        End With

    End Sub

End Module
