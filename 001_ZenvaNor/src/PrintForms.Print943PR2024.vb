Imports System.Drawing.Printing
Imports System.Security.Policy
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports System.Drawing

Partial Module PrintForms

#Region "Forms"

    ''' <summary>
    ''' Draws the return onto PDF templates in a fixed order and ends with PrintNow. The main page
    ''' is always drawn. Two deposit schedule pages are added only when ck5 is checked and ck2 is
    ''' not. Every value is placed through shared module state: the code sets cux and cuy, assigns
    ''' b, then calls an Imprimir print routine, so each position must be set before the call that
    ''' uses it. Values come from frm's controls, from sysdatos, DatosPrep and Compdata, and from Fi
    ''' for the daily schedule.
    ''' </summary>
    Public Sub Print943PR2024(frm As Contribuciones943)
        ' FileToOpen names the template entry passed to UnzipFile, and FileToSave is built from
        ' the same name under AimPr. If the template name changes, both must still match.
        FileToOpen = "F943PR-sp-2024-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpForm24.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' answer is read right after UnzipFile. When it is 255, the FaltaArchivoPDF message is
        ' shown and the sub returns before InitializePDFControl, so nothing is drawn or printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' Every dotted call below goes to the Imprimir form. The explicit Imprimir.ck1 and
        ' Imprimir.PrintWater further down refer to that same default instance.
        With Imprimir

            ' PTy and MargL, MargR, MargT and MargB are set before InitializePDFControl. They are
            ' set again to the same values before each schedule template is appended.
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' Every draw call, and every PdfPrinter document call, in this sub comes after this
            ' call.
            .InitializePDFControl()
            ' ProgressBar1 moves through fixed steps (10, 20, 30, 60, 70, 80, 90, 100) as sections
            ' finish. These steps only show progress and place nothing on the page.
            .ProgressBar1.Value = 10
            ' cu0 is the left x shared by the employer name, street address and city, so moving
            ' that column means changing this one value. cu0 is reassigned several times further
            ' down, so the value set here does not carry into later sections.
            cu0 = 130
            b = sysdatos.sNombrePat
            cuy = 96
            cux = cu0
            .PrintText2()
            ' The employer number is formatted by SSFormatP and placed at x 370 on y 98, two
            ' points below the name's y 96 on the same visual row.
            b = SSFormatP(sysdatos.sNumPatSS)
            cuy = 98
            cux = 370
            .PrintText2()
            ' Both address lines are trimmed and joined with one space. A blank sDir2P leaves a
            ' trailing space, e.g. "Calle 1" and "" give "Calle 1 ".
            b = Trim(sysdatos.sDir1P) & " " & Trim(sysdatos.sDir2P)
            cuy = 142
            cux = cu0
            .PrintText2()
            ' City, country and ZIP share row y 168 at x 130, 234 and 284. cuy is set once, and
            ' only cux changes between the three fields.
            cuy = 168
            cux = cu0
            b = Trim(sysdatos.sCiudadP)
            .PrintText2()
            b = Trim(sysdatos.sPaisP)
            cux = 234
            .PrintText2()
            b = sysdatos.sZipP
            ZipChange(b)
            cux = 284
            .PrintText2()

            ' A checked box becomes a single "x" at x 568: y 145 for ck4 and y 181 for ck0. An
            ' unchecked box leaves the template blank at that spot.
            If frm.ck4.Checked = True Then
                b = "x"
                cuy = 145
                cux = 568
                .PrintText2()
            End If
            If frm.ck0.Checked Then
                b = "x"
                cuy = 181
                cux = 568
                .PrintText2()
            End If
            ' un54 is the only amount on this page that skips FormatNumber. It therefore gets no
            ' forced two decimals or digit grouping, unlike the amounts below.
            b = frm.un54.Value
            cuy = 194
            cux = 540
            .PrintText2()

            .ProgressBar1.Value = 20

            ' Two x positions serve the line amounts: cu0 (376) for the inner column and cu2 (486)
            ' for the outer one. Amounts alternate between them row by row: inner at y 206, 230,
            ' 254 and outer at y 218, 242, 265.
            cu0 = 376
            cu1 = 484
            cu2 = 486

            cux = cu0
            cuy = 206
            ' FormatNumber(value, 2) always gives two decimals with the current culture's
            ' grouping. For example, 1234.5 becomes "1,234.50" under a culture that groups with
            ' commas and uses a period for decimals.
            b = FormatNumber(frm.un28.Value, 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(frm.un31.Value, 2)
            .PrintAlignRight2()

            cuy = 254
            b = FormatNumber(frm.un55.Value, 2)
            .PrintAlignRight2()

            cux = cu2
            cuy = 218
            b = FormatNumber(frm.un30.Value, 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(frm.un33.Value, 2)
            .PrintAlignRight2()
            cuy = 265
            b = FormatNumber(frm.un57.Value, 2)
            .PrintAlignRight2()
            ' From y 290 down, every amount uses cu1 (484) rather than cu2 (486), two points to
            ' the left of the rows above.
            cuy = 290
            cux = cu1
            b = FormatNumber(frm.un34.Value, 2)
            .PrintAlignRight2()
            cuy = 301
            cux = cu1
            b = FormatNumber(frm.un35.Value, 2)
            .PrintAlignRight2()
            cuy = 314
            cux = cu1
            b = FormatNumber(frm.un36.Value, 2)
            .PrintAlignRight2()

            ' un36 is placed again here at y 361, in addition to y 314, so the same amount appears
            ' on both lines of the page.
            cuy = 361
            cux = cu1
            b = FormatNumber(frm.un36.Value, 2)
            .PrintAlignRight2()
            cuy = 385
            cux = cu1
            b = FormatNumber(frm.un37.Value, 2)
            .PrintAlignRight2()
            cuy = 398
            cux = cu1
            b = FormatNumber(frm.un38.Value, 2)
            .PrintAlignRight2()
            cuy = 409
            cux = cu1
            b = FormatNumber(frm.un39.Value, 2)
            .PrintAlignRight2()
            ' The test reads b after formatting, and Val stops at the first character it cannot
            ' parse. So "1,234.50" yields 1 and "0.00" yields 0. Any un39 that formats to
            ' something other than "0.00" takes the Else branch and gets a mark; zero, or anything
            ' that rounds to "0.00", gets none.
            If Val(b) = 0 Then
            Else
                ' The mark goes at x 125 for rbA1 or x 318 for rbA2. If neither is checked, cux
                ' still holds cu1 (484) from the amount just printed, so the "x" lands at (484,
                ' 420).
                If frm.rbA1.Checked Then cux = 125
                If frm.rbA2.Checked Then cux = 318
                cuy = 420
                b = "x"
                .PrintText()
            End If

            .ProgressBar1.Value = 30

            ' cux is set once to 569 for both outcomes of ck5. An unchecked ck5 puts the "x" at y
            ' 456 and fills the amount grid below it. A checked ck5 puts the "x" at y 443 and
            ' leaves this page's grid empty.
            cux = 569
            If frm.ck5.Checked = False Then
                b = "x"
                cuy = 456
                .PrintText()

                ' The grid has five rows 12 points apart (y 517 to 565), held in cu5 to cu9, and
                ' three columns at x 111, 284 and 485, loaded into cu0 in turn. un41 to un45 fill
                ' the first column and un46 to un50 the second. In the third column, un51, un52
                ' and un53 go to rows one, two and five, leaving rows three and four blank.
                cu5 = 517
                cu6 = 529
                cu7 = 541
                cu8 = 553
                cu9 = 565
                cu0 = 111
                cux = cu0

                b = FormatNumber(frm.un41.Value, 2)
                cuy = cu5
                .PrintAlignRight2()
                b = FormatNumber(frm.un42.Value, 2)
                cuy = cu6
                .PrintAlignRight2()
                b = FormatNumber(frm.un43.Value, 2)
                cuy = cu7
                .PrintAlignRight2()
                b = FormatNumber(frm.un44.Value, 2)
                cuy = cu8
                .PrintAlignRight2()
                b = FormatNumber(frm.un45.Value, 2)
                cuy = cu9
                .PrintAlignRight2()

                cu0 = 284
                cux = cu0

                b = FormatNumber(frm.un46.Value, 2)
                cuy = cu5
                .PrintAlignRight2()
                b = FormatNumber(frm.un47.Value, 2)
                cuy = cu6
                .PrintAlignRight2()
                b = FormatNumber(frm.un48.Value, 2)
                cuy = cu7
                .PrintAlignRight2()
                b = FormatNumber(frm.un49.Value, 2)
                cuy = cu8
                .PrintAlignRight2()
                b = FormatNumber(frm.un50.Value, 2)
                cuy = cu9
                .PrintAlignRight2()

                cu0 = 485
                b = FormatNumber(frm.un51.Value, 2)
                cuy = cu5
                cux = cu0
                .PrintAlignRight2()
                b = FormatNumber(frm.un52.Value, 2)
                cuy = cu6
                cux = cu0
                .PrintAlignRight2()
                ' cux is not set again before un53, so it keeps cu0 (485) from the un52 line, and
                ' only cuy moves down to cu9.
                b = FormatNumber(frm.un53.Value, 2)
                cuy = cu9
                .PrintAlignRight2()

            Else
                ' With ck5 checked, un41 to un53 are not placed on this page. They go on the
                ' schedule pages instead, but only if ck2 is unchecked, so with both ck5 and ck2
                ' checked none of these amounts appear anywhere.
                b = "x"
                cuy = 443
                .PrintText()
            End If

            .ProgressBar1.Value = 60

            ' Today's date is printed only when Compdata.ImpFecHoy is exactly 1; any other value
            ' leaves (455, 648) blank. The preparer block below places its own date independently
            ' of this setting.
            If Compdata.ImpFecHoy = 1 Then
                b = Format(Today, "MM/dd/yyyy")
                cuy = 648
                cux = 455
                .PrintText()
            End If

            ' rbF1 and rbF2 each put an "x" on row y 587, at x 548 for rbF1 and x 433 for rbF2.
            ' Each also writes a "name - title" pair at (210, 672): rbF1 uses tbPerCont with
            ' tbPerPos, and rbF2 uses tbDuenoRep with tbDuenoTit. If neither is checked, both
            ' spots stay blank.
            If frm.rbF1.Checked Then
                cuy = 672
                cux = 210
                b = frm.tbPerCont.Text & " - " & frm.tbPerPos.Text
                .PrintText()
                b = "x"
                cuy = 587
                cux = 548
                .PrintText()
            End If

            If frm.rbF2.Checked Then
                b = "x"
                cuy = 587
                cux = 433
                .PrintText()
                ' The contact name, its phone and the PIN boxes share row y 612. The phone text is
                ' passed through FormatTel with 0 as the second argument before it is placed.
                cuy = 612
                cux = 156
                b = frm.tbPerCont.Text
                .PrintText()
                cux = 325
                b = frm.mTelPCont.Text
                b = FormatTel(b, 0)
                .PrintText()
                ' The PIN is split one character per box at x 508, 522, 536, 550 and 564, 14
                ' points apart. Mid returns an empty string when the start is past the end, so
                ' "123" fills three boxes and leaves two blank. A sixth character or more is never
                ' printed.
                c = frm.mPerPin.Text
                cux = 508
                b = Mid(c, 1, 1)
                .PrintText()
                cux = 522
                b = Mid(c, 2, 1)
                .PrintText()
                cux = 536
                b = Mid(c, 3, 1)
                .PrintText()
                cux = 550
                b = Mid(c, 4, 1)
                .PrintText()
                cux = 564
                b = Mid(c, 5, 1)
                .PrintText()

                cuy = 672
                cux = 210
                b = frm.tbDuenoRep.Text & " - " & frm.tbDuenoTit.Text
                .PrintText()
            End If

            ' The preparer section is switched by ck1 on the Imprimir form rather than by a
            ' control on frm. Its result depends on that form's state when this sub is called, not
            ' on the return being printed.
            If Imprimir.ck1.Checked Then
                cuy = 695
                cux = 92
                b = DatosPrep.EspNom
                .PrintText()
                ' EspCProp picks one of two layouts, and since the two If tests are complements,
                ' exactly one runs. When False, the firm name and formatted number go on y 707,
                ' the phone on y 719, and today's date in reduced size 7 at (414, 693). When True,
                ' only an "x" at (501, 682) and the phone are placed, with no firm line and no
                ' date.
                If DatosPrep.EspCProp = False Then
                    cuy = 707
                    b = DatosPrep.EspNomPatr
                    cux = 190
                    .PrintText()
                    b = SSFormatP(DatosPrep.EspSSPatr)
                    cux = 480
                    .PrintText()

                    b = DatosPrep.EspTel
                    cuy = 719
                    cux = 470
                    .PrintText()

                    b = Format(Today, "MM/dd/yyyy")
                    cuy = 693
                    cux = 414
                    .PrintReduceText(7)
                End If

                If DatosPrep.EspCProp Then
                    b = "x"
                    cuy = 682
                    cux = 501
                    .PrintText2()
                    b = DatosPrep.EspTel
                    cuy = 719
                    cux = 470
                    .PrintText2()
                End If

                ' The preparer's ZIP is passed through ZipChange first and then appended last,
                ' after Dir1, Dir2, Mun and Pais. The parts are joined by single spaces with no
                ' trimming, so a blank Dir2 leaves two spaces in a row. For example, "Calle 1",
                ' "", "Ponce" and "PR" give "Calle 1  Ponce PR " followed by the ZIP. The address
                ' shares row y 719 with the phone at x 470.
                b = DatosPrep.EspZip
                b = ZipChange(b)
                b = DatosPrep.EspDir1 & " " & DatosPrep.EspDir2 & " " & DatosPrep.EspMun & " " & DatosPrep.EspPais & " " & b
                cuy = 719
                cux = 190
                .PrintText()
            End If

            ' The PTIN from tbNumPtin is printed only when rbE2 is checked. With any other choice,
            ' the spot at (530, 696) stays empty.
            If frm.rbE2.Checked Then
                b = frm.tbNumPtin.Text
                cuy = 696
                cux = 530
                .PrintText()
            End If

            ' The e-file stamp depends on the first five characters of lbNumConf. Val reads only
            ' leading digits, so "12345678" gives 12345 and stamps. An empty label, leading zeros
            ' only, or text starting with a letter gives 0 and stamps nothing. When it applies,
            ' PrintWater runs first, then the filing date and submission number go in reduced size
            ' 6 at (20, 19) and (20, 26).
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 20
                cuy = 19
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 26
                b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If

            .ProgressBar1.Value = 70
            ' The schedule pages are built only when ck5 is checked and ck2 is not; every other
            ' combination jumps straight to A_Fin and prints the main page alone. SetFieldArray is
            ' called only on this path, immediately before the first Fi value is read below.
            If frm.ck5.Checked = True And frm.ck2.Checked = False Then
                SetFieldArray()
            Else
                GoTo A_Fin
            End If

            ' The first schedule template comes from a different archive than the main page and
            ' gets the same answer = 255 check. Returning there leaves the main page already drawn
            ' without reaching PrintNow.
            FileToOpen = "F943PR-2021-Aa.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            ' The same PTy and zero values are assigned again before this template's pages are
            ' appended.
            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0

            ' AppendPagesFrom adds the template's page after the pages already in the document.
            ' Raising CurrentPageNo by one makes the following draw calls target that new page
            ' rather than the main page before it.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo += 1

            ' The year in AnoInUse is spread one character per box at x 508, 522, 537 and 551 on y
            ' 62. Only the first four characters are read, and a shorter value leaves the trailing
            ' boxes empty.
            ib = AnoInUse
            cuy = 62
            b = Mid(ib, 1, 1)
            cux = 508
            .PrintText2()
            b = Mid(ib, 2, 1)
            cux = 522
            .PrintText2()
            b = Mid(ib, 3, 1)
            cux = 537
            .PrintText2()
            b = Mid(ib, 4, 1)
            cux = 551
            .PrintText2()

            ' The employer name and formatted number are repeated on this page at (50, 98) and
            ' (410, 98), read from sysdatos just as on the main page.
            cuy = 98
            b = sysdatos.sNombrePat
            cux = 50
            .PrintText2()
            b = SSFormatP(sysdatos.sNumPatSS)
            cux = 410
            .PrintText2()

            ' cu0 to cu5 are reused here as the six column x positions (47, 133, 218, 304, 392,
            ' 489), replacing their earlier values. cu5 in particular was a row y on the main page
            ' and is a column x here.
            cu0 = 47
            cu1 = 133
            cu2 = 218
            cu3 = 304
            cu4 = 392
            cu5 = 489

            ' Fi is read in strict index order, one value per row, with rows stepping about 12
            ' points: the upper block starts at y 170 and the lower at y 397. The pairs of
            ' adjacent columns hold 31, 29 and 31 values above and 30, 31 and 30 below. That
            ' matches the first six month lengths of a 366-day year, so this page covers Fi(1) to
            ' Fi(182). This first column takes Fi(1) to Fi(15).
            cux = cu0
            cuy = 170
            b = FormatNumber(Fi(1), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(2), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(3), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(4), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(5), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(6), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(7), 2)
            .PrintAlignRight2()
            cuy = 254
            b = FormatNumber(Fi(8), 2)
            .PrintAlignRight2()
            cuy = 266
            b = FormatNumber(Fi(9), 2)
            .PrintAlignRight2()
            cuy = 277
            b = FormatNumber(Fi(10), 2)
            .PrintAlignRight2()
            cuy = 289
            b = FormatNumber(Fi(11), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(12), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(13), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(14), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(15), 2)
            .PrintAlignRight2()

            ' The second column takes Fi(16) to Fi(31) in 16 rows. Its last value sits at y 348,
            ' one row below the first column's end, which gives this pair 31 values.
            cux = cu1
            cuy = 170
            b = FormatNumber(Fi(16), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(17), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(18), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(19), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(20), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(21), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(22), 2)
            .PrintAlignRight2()
            cuy = 254
            b = FormatNumber(Fi(23), 2)
            .PrintAlignRight2()
            cuy = 266
            b = FormatNumber(Fi(24), 2)
            .PrintAlignRight2()
            cuy = 277
            b = FormatNumber(Fi(25), 2)
            .PrintAlignRight2()
            cuy = 289
            b = FormatNumber(Fi(26), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(27), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(28), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(29), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(30), 2)
            .PrintAlignRight2()
            cuy = 348
            b = FormatNumber(Fi(31), 2)
            .PrintAlignRight2()

            ' The third column takes Fi(32) to Fi(46) in 15 rows, ending at y 337 like the first
            ' column.
            cux = cu2
            cuy = 170
            b = FormatNumber(Fi(32), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(33), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(34), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(35), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(36), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(37), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(38), 2)
            .PrintAlignRight2()
            cuy = 254
            b = FormatNumber(Fi(39), 2)
            .PrintAlignRight2()
            cuy = 266
            b = FormatNumber(Fi(40), 2)
            .PrintAlignRight2()
            cuy = 277
            b = FormatNumber(Fi(41), 2)
            .PrintAlignRight2()
            cuy = 289
            b = FormatNumber(Fi(42), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(43), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(44), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(45), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(46), 2)
            .PrintAlignRight2()

            ' The fourth column takes Fi(47) to Fi(60) and stops after 14 rows at y 325, so this
            ' pair holds 29 values. The progress step to 80 sits between this column and the next.
            cux = cu3
            cuy = 170
            b = FormatNumber(Fi(47), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(48), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(49), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(50), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(51), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(52), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(53), 2)
            .PrintAlignRight2()
            cuy = 254
            b = FormatNumber(Fi(54), 2)
            .PrintAlignRight2()
            cuy = 266
            b = FormatNumber(Fi(55), 2)
            .PrintAlignRight2()
            cuy = 277
            b = FormatNumber(Fi(56), 2)
            .PrintAlignRight2()
            cuy = 289
            b = FormatNumber(Fi(57), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(58), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(59), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(60), 2)
            .PrintAlignRight2()
            .ProgressBar1.Value = 80

            ' The fifth column takes Fi(61) to Fi(75) in 15 rows, the same span as the first and
            ' third.
            cux = cu4
            cuy = 170
            b = FormatNumber(Fi(61), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(62), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(63), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(64), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(65), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(66), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(67), 2)
            .PrintAlignRight2()
            cuy = 254
            b = FormatNumber(Fi(68), 2)
            .PrintAlignRight2()
            cuy = 266
            b = FormatNumber(Fi(69), 2)
            .PrintAlignRight2()
            cuy = 277
            b = FormatNumber(Fi(70), 2)
            .PrintAlignRight2()
            cuy = 289
            b = FormatNumber(Fi(71), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(72), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(73), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(74), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(75), 2)
            .PrintAlignRight2()

            ' The sixth column takes Fi(76) to Fi(91) in 16 rows down to y 348. This makes a
            ' 31-value pair and closes the upper block at Fi(91).
            cux = cu5
            cuy = 170
            b = FormatNumber(Fi(76), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(77), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(78), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(79), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(80), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(81), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(82), 2)
            .PrintAlignRight2()
            cuy = 254
            b = FormatNumber(Fi(83), 2)
            .PrintAlignRight2()
            cuy = 266
            b = FormatNumber(Fi(84), 2)
            .PrintAlignRight2()
            cuy = 277
            b = FormatNumber(Fi(85), 2)
            .PrintAlignRight2()
            cuy = 289
            b = FormatNumber(Fi(86), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(87), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(88), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(89), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(90), 2)
            .PrintAlignRight2()
            cuy = 348
            b = FormatNumber(Fi(91), 2)
            .PrintAlignRight2()

            ' The lower block starts at y 397 with cux back at cu0. Fi(92) to Fi(106) fill 15 rows
            ' ending at y 563, and later rows step 11 or 12 points rather than a fixed 12.
            cux = cu0
            cuy = 397
            b = FormatNumber(Fi(92), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(93), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(94), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(95), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(96), 2)
            .PrintAlignRight2()
            cuy = 456
            b = FormatNumber(Fi(97), 2)
            .PrintAlignRight2()
            cuy = 468
            b = FormatNumber(Fi(98), 2)
            .PrintAlignRight2()
            cuy = 480
            b = FormatNumber(Fi(99), 2)
            .PrintAlignRight2()
            cuy = 492
            b = FormatNumber(Fi(100), 2)
            .PrintAlignRight2()
            cuy = 504
            b = FormatNumber(Fi(101), 2)
            .PrintAlignRight2()
            cuy = 516
            b = FormatNumber(Fi(102), 2)
            .PrintAlignRight2()
            cuy = 529
            b = FormatNumber(Fi(103), 2)
            .PrintAlignRight2()
            cuy = 540
            b = FormatNumber(Fi(104), 2)
            .PrintAlignRight2()
            cuy = 552
            b = FormatNumber(Fi(105), 2)
            .PrintAlignRight2()
            cuy = 563
            b = FormatNumber(Fi(106), 2)
            .PrintAlignRight2()

            ' The second lower column takes Fi(107) to Fi(121) in 15 rows, so the first lower pair
            ' holds 30 values.
            cux = cu1
            cuy = 397
            b = FormatNumber(Fi(107), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(108), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(109), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(110), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(111), 2)
            .PrintAlignRight2()
            cuy = 456
            b = FormatNumber(Fi(112), 2)
            .PrintAlignRight2()
            cuy = 468
            b = FormatNumber(Fi(113), 2)
            .PrintAlignRight2()
            cuy = 480
            b = FormatNumber(Fi(114), 2)
            .PrintAlignRight2()
            cuy = 492
            b = FormatNumber(Fi(115), 2)
            .PrintAlignRight2()
            cuy = 504
            b = FormatNumber(Fi(116), 2)
            .PrintAlignRight2()
            cuy = 516
            b = FormatNumber(Fi(117), 2)
            .PrintAlignRight2()
            cuy = 529
            b = FormatNumber(Fi(118), 2)
            .PrintAlignRight2()
            cuy = 540
            b = FormatNumber(Fi(119), 2)
            .PrintAlignRight2()
            cuy = 552
            b = FormatNumber(Fi(120), 2)
            .PrintAlignRight2()
            cuy = 563
            b = FormatNumber(Fi(121), 2)
            .PrintAlignRight2()

            ' The third lower column takes Fi(122) to Fi(136) in 15 rows. Its last row is at y
            ' 564, one point below the 563 used in the two columns before it.
            cux = cu2
            cuy = 397
            b = FormatNumber(Fi(122), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(123), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(124), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(125), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(126), 2)
            .PrintAlignRight2()
            cuy = 456
            b = FormatNumber(Fi(127), 2)
            .PrintAlignRight2()
            cuy = 468
            b = FormatNumber(Fi(128), 2)
            .PrintAlignRight2()
            cuy = 480
            b = FormatNumber(Fi(129), 2)
            .PrintAlignRight2()
            cuy = 492
            b = FormatNumber(Fi(130), 2)
            .PrintAlignRight2()
            cuy = 504
            b = FormatNumber(Fi(131), 2)
            .PrintAlignRight2()
            cuy = 516
            b = FormatNumber(Fi(132), 2)
            .PrintAlignRight2()
            cuy = 529
            b = FormatNumber(Fi(133), 2)
            .PrintAlignRight2()
            cuy = 540
            b = FormatNumber(Fi(134), 2)
            .PrintAlignRight2()
            cuy = 552
            b = FormatNumber(Fi(135), 2)
            .PrintAlignRight2()
            cuy = 564
            b = FormatNumber(Fi(136), 2)
            .PrintAlignRight2()

            ' The fourth lower column takes Fi(137) to Fi(152) in 16 rows down to y 576, the
            ' lowest row on the page, which gives this pair 31 values. The next column starts
            ' immediately after it.
            cux = cu3
            cuy = 397
            b = FormatNumber(Fi(137), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(138), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(139), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(140), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(141), 2)
            .PrintAlignRight2()
            cuy = 456
            b = FormatNumber(Fi(142), 2)
            .PrintAlignRight2()
            cuy = 468
            b = FormatNumber(Fi(143), 2)
            .PrintAlignRight2()
            cuy = 480
            b = FormatNumber(Fi(144), 2)
            .PrintAlignRight2()
            cuy = 492
            b = FormatNumber(Fi(145), 2)
            .PrintAlignRight2()
            cuy = 504
            b = FormatNumber(Fi(146), 2)
            .PrintAlignRight2()
            cuy = 516
            b = FormatNumber(Fi(147), 2)
            .PrintAlignRight2()
            cuy = 529
            b = FormatNumber(Fi(148), 2)
            .PrintAlignRight2()
            cuy = 540
            b = FormatNumber(Fi(149), 2)
            .PrintAlignRight2()
            cuy = 552
            b = FormatNumber(Fi(150), 2)
            .PrintAlignRight2()
            cuy = 564
            b = FormatNumber(Fi(151), 2)
            .PrintAlignRight2()
            cuy = 576
            b = FormatNumber(Fi(152), 2)
            .PrintAlignRight2()
            ' The fifth lower column takes Fi(153) to Fi(167) in 15 rows, ending at y 564.
            cux = cu4
            cuy = 397
            b = FormatNumber(Fi(153), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(154), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(155), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(156), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(157), 2)
            .PrintAlignRight2()
            cuy = 456
            b = FormatNumber(Fi(158), 2)
            .PrintAlignRight2()
            cuy = 468
            b = FormatNumber(Fi(159), 2)
            .PrintAlignRight2()
            cuy = 480
            b = FormatNumber(Fi(160), 2)
            .PrintAlignRight2()
            cuy = 492
            b = FormatNumber(Fi(161), 2)
            .PrintAlignRight2()
            cuy = 504
            b = FormatNumber(Fi(162), 2)
            .PrintAlignRight2()
            cuy = 516
            b = FormatNumber(Fi(163), 2)
            .PrintAlignRight2()
            cuy = 529
            b = FormatNumber(Fi(164), 2)
            .PrintAlignRight2()
            cuy = 540
            b = FormatNumber(Fi(165), 2)
            .PrintAlignRight2()
            cuy = 552
            b = FormatNumber(Fi(166), 2)
            .PrintAlignRight2()
            cuy = 564
            b = FormatNumber(Fi(167), 2)
            .PrintAlignRight2()

            ' The sixth lower column takes Fi(168) to Fi(182) in 15 rows, making a 30-value pair.
            ' Fi(182) is the last value placed on this page.
            cux = cu5
            cuy = 397
            b = FormatNumber(Fi(168), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(169), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(170), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(171), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(172), 2)
            .PrintAlignRight2()
            cuy = 456
            b = FormatNumber(Fi(173), 2)
            .PrintAlignRight2()
            cuy = 468
            b = FormatNumber(Fi(174), 2)
            .PrintAlignRight2()
            cuy = 480
            b = FormatNumber(Fi(175), 2)
            .PrintAlignRight2()
            cuy = 492
            b = FormatNumber(Fi(176), 2)
            .PrintAlignRight2()
            cuy = 504
            b = FormatNumber(Fi(177), 2)
            .PrintAlignRight2()
            cuy = 516
            b = FormatNumber(Fi(178), 2)
            .PrintAlignRight2()
            cuy = 529
            b = FormatNumber(Fi(179), 2)
            .PrintAlignRight2()
            cuy = 540
            b = FormatNumber(Fi(180), 2)
            .PrintAlignRight2()
            cuy = 552
            b = FormatNumber(Fi(181), 2)
            .PrintAlignRight2()
            cuy = 564
            b = FormatNumber(Fi(182), 2)
            .PrintAlignRight2()

            ' un41 to un43 go on y 372 under the second, fourth and sixth columns, just below the
            ' upper block. un44 to un46 go on y 598 under the lower block, so each amount sits
            ' below the right-hand column of one pair. These are the same controls the main page's
            ' grid uses when ck5 is unchecked.
            cuy = 372
            cux = cu1
            b = FormatNumber(frm.un41.Value, 2)
            .PrintAlignRight2()
            cux = cu3
            b = FormatNumber(frm.un42.Value, 2)
            .PrintAlignRight2()
            cux = cu5
            b = FormatNumber(frm.un43.Value, 2)
            .PrintAlignRight2()
            cuy = 598
            cux = cu1
            b = FormatNumber(frm.un44.Value, 2)
            .PrintAlignRight2()
            cux = cu3
            b = FormatNumber(frm.un45.Value, 2)
            .PrintAlignRight2()
            cux = cu5
            b = FormatNumber(frm.un46.Value, 2)
            .PrintAlignRight2()

            ' The stamp test matches the main page's. Here, after PrintWater, the filing date and
            ' submission number go near the foot of the page at x 400, y 630 and 638.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400
                cuy = 630
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 638
                b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If

            .ProgressBar1.Value = 90

            ' The second schedule template comes from the same archive as the first and gets the
            ' same answer = 255 check. Returning there leaves the two pages already drawn without
            ' reaching PrintNow.
            FileToOpen = "F943PR-2021-Ab.pdf"
            UnzipFile(AppDir & "AimPFiles\ImpForm21.dll", FileToOpen)
            FileToSave = AppDir & "AimPr\" & FileToOpen
            If answer = 255 Then
                MsgId = "FaltaArchivoPDF"
                ErrMsgDialog.ShowDialog()
                Exit Sub
            End If

            PTy = 1
            MargL = 0
            MargR = 0
            MargT = 0
            MargB = 0
            ' This template is appended, and the current page advanced, exactly as for the
            ' previous one, so drawing now targets the third page.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo += 1

            ' b first holds the formatted employer number and is then prefixed with the name,
            ' giving "name number" on one line in reduced size 5 at (180, 44).
            cuy = 44
            b = SSFormatP(sysdatos.sNumPatSS)
            b = sysdatos.sNombrePat & " " & b
            cux = 180
            .PrintReduceText(5)

            ' The columns are reset for this page. cu0 and cu1 move to 40 and 131, a few points
            ' left of the previous page, while cu2 to cu5 keep the same x positions.
            cu0 = 40
            cu1 = 131
            cu2 = 218
            cu3 = 304
            cu4 = 392
            cu5 = 489

            ' The upper block starts at y 63 and steps about 12 points per row. Fi(183) to Fi(197)
            ' fill the first column's 15 rows, continuing straight on from the previous page's
            ' last value.
            cux = cu0
            cuy = 63
            b = FormatNumber(Fi(183), 2)
            .PrintAlignRight2()
            cuy = 74
            b = FormatNumber(Fi(184), 2)
            .PrintAlignRight2()
            cuy = 86
            b = FormatNumber(Fi(185), 2)
            .PrintAlignRight2()
            cuy = 98
            b = FormatNumber(Fi(186), 2)
            .PrintAlignRight2()
            cuy = 110
            b = FormatNumber(Fi(187), 2)
            .PrintAlignRight2()
            cuy = 122
            b = FormatNumber(Fi(188), 2)
            .PrintAlignRight2()
            cuy = 134
            b = FormatNumber(Fi(189), 2)
            .PrintAlignRight2()
            cuy = 146
            b = FormatNumber(Fi(190), 2)
            .PrintAlignRight2()
            cuy = 158
            b = FormatNumber(Fi(191), 2)
            .PrintAlignRight2()
            cuy = 170
            b = FormatNumber(Fi(192), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(193), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(194), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(195), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(196), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(197), 2)
            .PrintAlignRight2()

            ' The second column takes Fi(198) to Fi(213) in 16 rows down to y 242, so the first
            ' pair on this page holds 31 values.
            cux = cu1
            cuy = 63
            b = FormatNumber(Fi(198), 2)
            .PrintAlignRight2()
            cuy = 74
            b = FormatNumber(Fi(199), 2)
            .PrintAlignRight2()
            cuy = 86
            b = FormatNumber(Fi(200), 2)
            .PrintAlignRight2()
            cuy = 98
            b = FormatNumber(Fi(201), 2)
            .PrintAlignRight2()
            cuy = 110
            b = FormatNumber(Fi(202), 2)
            .PrintAlignRight2()
            cuy = 122
            b = FormatNumber(Fi(203), 2)
            .PrintAlignRight2()
            cuy = 134
            b = FormatNumber(Fi(204), 2)
            .PrintAlignRight2()
            cuy = 146
            b = FormatNumber(Fi(205), 2)
            .PrintAlignRight2()
            cuy = 158
            b = FormatNumber(Fi(206), 2)
            .PrintAlignRight2()
            cuy = 170
            b = FormatNumber(Fi(207), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(208), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(209), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(210), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(211), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(212), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(213), 2)
            .PrintAlignRight2()

            ' The third column takes Fi(214) to Fi(228) in 15 rows, ending at y 230.
            cux = cu2
            cuy = 63
            b = FormatNumber(Fi(214), 2)
            .PrintAlignRight2()
            cuy = 74
            b = FormatNumber(Fi(215), 2)
            .PrintAlignRight2()
            cuy = 86
            b = FormatNumber(Fi(216), 2)
            .PrintAlignRight2()
            cuy = 98
            b = FormatNumber(Fi(217), 2)
            .PrintAlignRight2()
            cuy = 110
            b = FormatNumber(Fi(218), 2)
            .PrintAlignRight2()
            cuy = 122
            b = FormatNumber(Fi(219), 2)
            .PrintAlignRight2()
            cuy = 134
            b = FormatNumber(Fi(220), 2)
            .PrintAlignRight2()
            cuy = 146
            b = FormatNumber(Fi(221), 2)
            .PrintAlignRight2()
            cuy = 158
            b = FormatNumber(Fi(222), 2)
            .PrintAlignRight2()
            cuy = 170
            b = FormatNumber(Fi(223), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(224), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(225), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(226), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(227), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(228), 2)
            .PrintAlignRight2()

            ' The fourth column takes Fi(229) to Fi(244) in 16 rows down to y 242, another
            ' 31-value pair.
            cux = cu3
            cuy = 63
            b = FormatNumber(Fi(229), 2)
            .PrintAlignRight2()
            cuy = 74
            b = FormatNumber(Fi(230), 2)
            .PrintAlignRight2()
            cuy = 86
            b = FormatNumber(Fi(231), 2)
            .PrintAlignRight2()
            cuy = 98
            b = FormatNumber(Fi(232), 2)
            .PrintAlignRight2()
            cuy = 110
            b = FormatNumber(Fi(233), 2)
            .PrintAlignRight2()
            cuy = 122
            b = FormatNumber(Fi(234), 2)
            .PrintAlignRight2()
            cuy = 134
            b = FormatNumber(Fi(235), 2)
            .PrintAlignRight2()
            cuy = 146
            b = FormatNumber(Fi(236), 2)
            .PrintAlignRight2()
            cuy = 158
            b = FormatNumber(Fi(237), 2)
            .PrintAlignRight2()
            cuy = 170
            b = FormatNumber(Fi(238), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(239), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(240), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(241), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(242), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(243), 2)
            .PrintAlignRight2()
            cuy = 242
            b = FormatNumber(Fi(244), 2)
            .PrintAlignRight2()

            ' The fifth column takes Fi(245) to Fi(259) in 15 rows, ending at y 230.
            cux = cu4
            cuy = 63
            b = FormatNumber(Fi(245), 2)
            .PrintAlignRight2()
            cuy = 74
            b = FormatNumber(Fi(246), 2)
            .PrintAlignRight2()
            cuy = 86
            b = FormatNumber(Fi(247), 2)
            .PrintAlignRight2()
            cuy = 98
            b = FormatNumber(Fi(248), 2)
            .PrintAlignRight2()
            cuy = 110
            b = FormatNumber(Fi(249), 2)
            .PrintAlignRight2()
            cuy = 122
            b = FormatNumber(Fi(250), 2)
            .PrintAlignRight2()
            cuy = 134
            b = FormatNumber(Fi(251), 2)
            .PrintAlignRight2()
            cuy = 146
            b = FormatNumber(Fi(252), 2)
            .PrintAlignRight2()
            cuy = 158
            b = FormatNumber(Fi(253), 2)
            .PrintAlignRight2()
            cuy = 170
            b = FormatNumber(Fi(254), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(255), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(256), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(257), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(258), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(259), 2)
            .PrintAlignRight2()

            ' The sixth column takes Fi(260) to Fi(274) in 15 rows, making a 30-value pair. The
            ' upper block here therefore holds 31, 31 and 30 values.
            cux = cu5
            cuy = 63
            b = FormatNumber(Fi(260), 2)
            .PrintAlignRight2()
            cuy = 74
            b = FormatNumber(Fi(261), 2)
            .PrintAlignRight2()
            cuy = 86
            b = FormatNumber(Fi(262), 2)
            .PrintAlignRight2()
            cuy = 98
            b = FormatNumber(Fi(263), 2)
            .PrintAlignRight2()
            cuy = 110
            b = FormatNumber(Fi(264), 2)
            .PrintAlignRight2()
            cuy = 122
            b = FormatNumber(Fi(265), 2)
            .PrintAlignRight2()
            cuy = 134
            b = FormatNumber(Fi(266), 2)
            .PrintAlignRight2()
            cuy = 146
            b = FormatNumber(Fi(267), 2)
            .PrintAlignRight2()
            cuy = 158
            b = FormatNumber(Fi(268), 2)
            .PrintAlignRight2()
            cuy = 170
            b = FormatNumber(Fi(269), 2)
            .PrintAlignRight2()
            cuy = 182
            b = FormatNumber(Fi(270), 2)
            .PrintAlignRight2()
            cuy = 194
            b = FormatNumber(Fi(271), 2)
            .PrintAlignRight2()
            cuy = 206
            b = FormatNumber(Fi(272), 2)
            .PrintAlignRight2()
            cuy = 218
            b = FormatNumber(Fi(273), 2)
            .PrintAlignRight2()
            cuy = 230
            b = FormatNumber(Fi(274), 2)
            .PrintAlignRight2()
            ' The lower block begins at y 289 with cux back at cu0, and Fi(275) to Fi(289) fill 15
            ' rows down to y 457. The lower pairs on this page hold 31, 30 and 31 values, so the
            ' two schedule pages together account for 366.
            cux = cu0
            cuy = 289
            b = FormatNumber(Fi(275), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(276), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(277), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(278), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(279), 2)
            .PrintAlignRight2()

            cuy = 349
            b = FormatNumber(Fi(280), 2)
            .PrintAlignRight2()
            cuy = 361
            b = FormatNumber(Fi(281), 2)
            .PrintAlignRight2()
            cuy = 373
            b = FormatNumber(Fi(282), 2)
            .PrintAlignRight2()
            cuy = 385
            b = FormatNumber(Fi(283), 2)
            .PrintAlignRight2()
            cuy = 397
            b = FormatNumber(Fi(284), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(285), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(286), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(287), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(288), 2)
            .PrintAlignRight2()
            cuy = 457
            b = FormatNumber(Fi(289), 2)
            .PrintAlignRight2()

            ' The second lower column takes Fi(290) to Fi(305) in 16 rows down to y 469,
            ' completing a 31-value pair.
            cux = cu1
            cuy = 289
            b = FormatNumber(Fi(290), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(291), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(292), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(293), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(294), 2)
            .PrintAlignRight2()
            cuy = 349
            b = FormatNumber(Fi(295), 2)
            .PrintAlignRight2()
            cuy = 361
            b = FormatNumber(Fi(296), 2)
            .PrintAlignRight2()
            cuy = 373
            b = FormatNumber(Fi(297), 2)
            .PrintAlignRight2()
            cuy = 385
            b = FormatNumber(Fi(298), 2)
            .PrintAlignRight2()
            cuy = 397
            b = FormatNumber(Fi(299), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(300), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(301), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(302), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(303), 2)
            .PrintAlignRight2()
            cuy = 457
            b = FormatNumber(Fi(304), 2)
            .PrintAlignRight2()
            cuy = 469
            b = FormatNumber(Fi(305), 2)
            .PrintAlignRight2()

            ' The third lower column takes Fi(306) to Fi(320) in 15 rows, ending at y 457.
            cux = cu2
            cuy = 289
            b = FormatNumber(Fi(306), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(307), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(308), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(309), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(310), 2)
            .PrintAlignRight2()
            cuy = 349
            b = FormatNumber(Fi(311), 2)
            .PrintAlignRight2()
            cuy = 361
            b = FormatNumber(Fi(312), 2)
            .PrintAlignRight2()
            cuy = 373
            b = FormatNumber(Fi(313), 2)
            .PrintAlignRight2()
            cuy = 385
            b = FormatNumber(Fi(314), 2)
            .PrintAlignRight2()
            cuy = 397
            b = FormatNumber(Fi(315), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(316), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(317), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(318), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(319), 2)
            .PrintAlignRight2()
            cuy = 457
            b = FormatNumber(Fi(320), 2)
            .PrintAlignRight2()

            ' The fourth lower column takes Fi(321) to Fi(335) in 15 rows, so this pair holds 30
            ' values.
            cux = cu3
            cuy = 289
            b = FormatNumber(Fi(321), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(322), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(323), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(324), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(325), 2)
            .PrintAlignRight2()
            cuy = 349
            b = FormatNumber(Fi(326), 2)
            .PrintAlignRight2()
            cuy = 361
            b = FormatNumber(Fi(327), 2)
            .PrintAlignRight2()
            cuy = 373
            b = FormatNumber(Fi(328), 2)
            .PrintAlignRight2()
            cuy = 385
            b = FormatNumber(Fi(329), 2)
            .PrintAlignRight2()
            cuy = 397
            b = FormatNumber(Fi(330), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(331), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(332), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(333), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(334), 2)
            .PrintAlignRight2()
            cuy = 457
            b = FormatNumber(Fi(335), 2)
            .PrintAlignRight2()

            ' The fifth lower column takes Fi(336) to Fi(350) in 15 rows, ending at y 457.
            cux = cu4
            cuy = 289
            b = FormatNumber(Fi(336), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(337), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(338), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(339), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(340), 2)
            .PrintAlignRight2()
            cuy = 349
            b = FormatNumber(Fi(341), 2)
            .PrintAlignRight2()
            cuy = 361
            b = FormatNumber(Fi(342), 2)
            .PrintAlignRight2()
            cuy = 373
            b = FormatNumber(Fi(343), 2)
            .PrintAlignRight2()
            cuy = 385
            b = FormatNumber(Fi(344), 2)
            .PrintAlignRight2()
            cuy = 397
            b = FormatNumber(Fi(345), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(346), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(347), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(348), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(349), 2)
            .PrintAlignRight2()
            cuy = 457
            b = FormatNumber(Fi(350), 2)
            .PrintAlignRight2()

            ' The sixth lower column takes Fi(351) to Fi(366) in 16 rows down to y 469. Fi(366) is
            ' the last index read, so across both schedule pages each of Fi(1) to Fi(366) is
            ' placed exactly once.
            cux = cu5
            cuy = 289
            b = FormatNumber(Fi(351), 2)
            .PrintAlignRight2()
            cuy = 301
            b = FormatNumber(Fi(352), 2)
            .PrintAlignRight2()
            cuy = 313
            b = FormatNumber(Fi(353), 2)
            .PrintAlignRight2()
            cuy = 325
            b = FormatNumber(Fi(354), 2)
            .PrintAlignRight2()
            cuy = 337
            b = FormatNumber(Fi(355), 2)
            .PrintAlignRight2()
            cuy = 349
            b = FormatNumber(Fi(356), 2)
            .PrintAlignRight2()
            cuy = 361
            b = FormatNumber(Fi(357), 2)
            .PrintAlignRight2()
            cuy = 373
            b = FormatNumber(Fi(358), 2)
            .PrintAlignRight2()
            cuy = 385
            b = FormatNumber(Fi(359), 2)
            .PrintAlignRight2()
            cuy = 397
            b = FormatNumber(Fi(360), 2)
            .PrintAlignRight2()
            cuy = 409
            b = FormatNumber(Fi(361), 2)
            .PrintAlignRight2()
            cuy = 421
            b = FormatNumber(Fi(362), 2)
            .PrintAlignRight2()
            cuy = 433
            b = FormatNumber(Fi(363), 2)
            .PrintAlignRight2()
            cuy = 445
            b = FormatNumber(Fi(364), 2)
            .PrintAlignRight2()
            cuy = 457
            b = FormatNumber(Fi(365), 2)
            .PrintAlignRight2()
            cuy = 469
            b = FormatNumber(Fi(366), 2)
            .PrintAlignRight2()

            ' The amounts follow the previous page's pattern. un47 to un49 go on y 264 under the
            ' upper block's right-hand columns, and un50 to un52 on y 492 under the lower block.
            ' un53 stands alone at (cu5, 514), one row further down.
            cuy = 264
            cux = cu1
            b = FormatNumber(frm.un47.Value, 2)
            .PrintAlignRight2()
            cux = cu3
            b = FormatNumber(frm.un48.Value, 2)
            .PrintAlignRight2()
            cux = cu5
            b = FormatNumber(frm.un49.Value, 2)
            .PrintAlignRight2()
            cuy = 492
            cux = cu1
            b = FormatNumber(frm.un50.Value, 2)
            .PrintAlignRight2()
            cux = cu3
            b = FormatNumber(frm.un51.Value, 2)
            .PrintAlignRight2()
            cux = cu5
            b = FormatNumber(frm.un52.Value, 2)
            .PrintAlignRight2()
            cuy = 514
            cux = cu5
            b = FormatNumber(frm.un53.Value, 2)
            .PrintAlignRight2()

            ' The stamp test is repeated once more, with the date and submission number at x 400,
            ' y 560 and 568.
            If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cux = 400
                cuy = 560
                b = "Fecha Radicación: " & frm.lbFechaSom.Text
                .PrintReduceText(6)
                cuy = 568
                b = "Número Sumisión EFile: " & frm.lbNumConf.Text
                .PrintReduceText(6)
            End If
' A_Fin is reached two ways: by the GoTo when no schedule pages are wanted, or by falling through
' after the third page. The answer = 255 returns are the only paths that skip it.
A_Fin:
            .ProgressBar1.Value = 100
            ' PrintNow comes last, so every page drawn above is in the document when it is sent.
            ' Any new section must be drawn before this call.
            .PrintNow()
        End With

    End Sub

#End Region


End Module
