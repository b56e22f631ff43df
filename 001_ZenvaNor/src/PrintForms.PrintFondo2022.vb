Imports ZenvaNor.Variables
Imports ZenvaNor.Paycheck
Imports ZenvaNor.FilesDef
Imports ZenvaNor.FuncionesHuman
Imports ZenvaNor.AimFunctions
Imports ZenvaNor.AimPrintPDFMod
Imports System.Data.OleDb
Imports Gnostice.PDFOne

Partial Module PrintForms

#Region "Form Fondos"

    ''' <summary>
    ''' Fills and prints a two-page declaration by extracting each page's PDF template from an
    ''' archive, then writing employer data, values from frm and entries of the shared vlr array
    ''' onto it. Text is placed by setting b (and sometimes c), giving the shared values cux and
    ''' cuy, and calling one of the Imprimir print routines, so each assignment must come before its
    ''' call. Page 1 holds the identity header, ten rows of codes, groups, classes and two amount
    ''' columns, and their totals. Page 2 is appended to the same document and gets the fiscal
    ''' address, contact and signer data. The progress bar advances between sections, and the whole
    ''' document is sent to the printer in one final call.
    ''' </summary>
    Public Sub PrintFondo2022(ByVal frm As ContribucionesFondo)
        FileToOpen = "Declaración Nómina-2022-P1.pdf"
        ' FileToOpen names both the entry pulled from the archive and, through FileToSave, the
        ' local copy that the later steps read.
        UnzipFile(AppDir + "AimPFiles\ImpFSE22.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' An answer of 255 after extraction is treated as a missing template: the dialog keyed by
        ' MsgId is shown and nothing is filled or printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            With Imprimir
                ' PTy and the four zero margins are set before InitializePDFControl runs, and they
                ' are set again before page 2 is appended.
                PTy = 1
                MargL = 0
                MargR = 0
                MargT = 0
                MargB = 0
                .InitializePDFControl()
                b = frm.ComboBox1.Text
                cux = 604 : cuy = 42
                .PrintText()
                ' b first holds the year text from ComboBox1, which is printed above. It is then
                ' used as a number to build a 07/01 date one year earlier, so 2022 yields a 2021
                ' start.
                cuy = 53 : b = "07/01/" & Trim(Str(b - 1))
                cux = 530 : .PrintReduceText(5)
                b = "06/30/" & frm.ComboBox1.Text
                cux = 595 : .PrintReduceText(5)
                c = SysDatos.sTelVoz
                b = FormatTel(c, 0)
                cux = 247 : cuy = 80 : .PrintReduceText(6)
                cux = 30 : b = SysDatos.sNombrePat : cuy = 95 : .PrintText()
                b = SysDatos.sDir1P : cuy = 119 : .PrintReduceTextR(7)
                c = ""
                ' A blank or whitespace-only second address line is left out, so c stays empty and
                ' the joined line starts with a space.
                If Trim(SysDatos.sDir2P) <> "" Then
                    c = SysDatos.sDir2P
                End If
                b = SysDatos.sZipP
                b = ZipChange(b)
                ' Parts are joined with single spaces: second line, city, country, then the ZIP
                ' after ZipChange. Each part keeps whatever spacing it already has.
                b = c & " " & SysDatos.sCiudadP & " " & SysDatos.sPaisP & " " & b
                cuy = 128 : .PrintReduceTextR(7)
                b = frm.mNumCont.Text
                ' The control number, with its label, is printed only when the field has text.
                If b <> "" Then
                    cux = 290 : cuy = 109 : b = "Núm.Control :  " & b : .PrintText()
                End If
                ' Refreshing the Imprimir form repaints the bar while this long synchronous
                ' routine keeps the UI thread busy.
                .ProgressBar1.Value = 20 : Imprimir.Refresh()
                cuy = 152 : b = Temp
                cux = 120 : .PrintText()
                b = SysDatos.sEmail
                cux = 260 : .PrintText()
                cuy = 190 : b = SSFormatP(SysDatos.sNumPatSS)
                ' Only the last four characters of the formatted number survive; the rest are
                ' masked with a fixed prefix.
                b = "XXX-XX-" & Right(b, 4)
                cux = 28 : .PrintText()
                b = vlr(7)
                cux = 105 : .PrintText()
                b = Format(Now, "MM/dd/yyyy")
                cux = 188 : .PrintText()
                b = vlr(6)
                cux = 293 : .PrintText()
                ' Each of the ten code rows prints only when its value is above zero. The cuy
                ' values 292 to 457 step by about 18, and the group, class and amount columns
                ' reuse the same ten values so every row lines up.
                cux = 25 : b = frm.unClave01.Value
                If b > 0 Then
                    cuy = 292 : .PrintText()
                End If
                b = frm.unClave02.Value
                If b > 0 Then
                    cuy = 310 : .PrintText()
                End If
                b = frm.unClave03.Value
                If b > 0 Then
                    cuy = 329 : .PrintText()
                End If
                b = frm.unClave04.Value
                If b > 0 Then
                    cuy = 347 : .PrintText()
                End If
                b = frm.unClave05.Value
                If b > 0 Then
                    cuy = 365 : .PrintText()
                End If
                b = frm.unClave06.Value
                If b > 0 Then
                    cuy = 383 : .PrintText()
                End If
                b = frm.unClave07.Value
                If b > 0 Then
                    cuy = 402 : .PrintText()
                End If
                b = frm.unClave08.Value
                If b > 0 Then
                    cuy = 420 : .PrintText()
                End If
                b = frm.unClave09.Value
                If b > 0 Then
                    cuy = 439 : .PrintText()
                End If
                b = frm.unClave10.Value
                If b > 0 Then
                    cuy = 457 : .PrintText()
                End If
                .ProgressBar1.Value = 35 : Imprimir.Refresh()
                cux = 79 : b = frm.unGrupo01.Value
                If b > 0 Then
                    cuy = 292 : .PrintText()
                End If
                b = frm.unGrupo02.Value
                If b > 0 Then
                    cuy = 310 : .PrintText()
                End If
                b = frm.unGrupo03.Value
                If b > 0 Then
                    cuy = 329 : .PrintText()
                End If
                b = frm.unGrupo04.Value
                If b > 0 Then
                    cuy = 347 : .PrintText()
                End If
                b = frm.unGrupo05.Value
                If b > 0 Then
                    cuy = 365 : .PrintText()
                End If
                b = frm.unGrupo06.Value
                If b > 0 Then
                    cuy = 383 : .PrintText()
                End If
                b = frm.unGrupo07.Value
                If b > 0 Then
                    cuy = 402 : .PrintText()
                End If
                b = frm.unGrupo08.Value
                If b > 0 Then
                    cuy = 420 : .PrintText()
                End If
                b = frm.unGrupo09.Value
                If b > 0 Then
                    cuy = 439 : .PrintText()
                End If
                b = frm.unGrupo10.Value
                If b > 0 Then
                    cuy = 457 : .PrintText()
                End If
                ' Class texts are printed on all ten rows without a check, so empty boxes simply
                ' print nothing visible.
                cux = 119 : b = frm.Clasif01.Text
                cuy = 292 : .PrintText()
                b = frm.Clasif02.Text
                cuy = 310 : .PrintText()
                b = frm.Clasif03.Text
                cuy = 329 : .PrintText()
                b = frm.Clasif04.Text
                cuy = 347 : .PrintText()
                b = frm.Clasif05.Text
                cuy = 365 : .PrintText()
                b = frm.Clasif06.Text
                cuy = 383 : .PrintText()
                b = frm.Clasif07.Text
                cuy = 402 : .PrintText()
                b = frm.Clasif08.Text
                cuy = 420 : .PrintText()
                b = frm.Clasif09.Text
                cuy = 439 : .PrintText()
                b = frm.Clasif10.Text
                cuy = 457 : .PrintText()
                ' Amounts are formatted with two decimals and right-aligned at cux, so the column
                ' edge stays fixed whatever the width. For example, 1234.5 becomes 1,234.50 under
                ' a US culture.
                cux = 444 : b = FormatNumber(frm.un01.Value, 2, , , )
                cuy = 292 : .PrintAlignRight()
                b = FormatNumber(frm.un02.Value, 2, , , )
                cuy = 310 : .PrintAlignRight()
                b = FormatNumber(frm.un03.Value, 2, , , )
                cuy = 329 : .PrintAlignRight()
                b = FormatNumber(frm.un04.Value, 2, , , )
                cuy = 347 : .PrintAlignRight()
                b = FormatNumber(frm.un05.Value, 2, , , )
                cuy = 365 : .PrintAlignRight()
                b = FormatNumber(frm.un06.Value, 2, , , )
                cuy = 383 : .PrintAlignRight()
                b = FormatNumber(frm.un07.Value, 2, , , )
                cuy = 402 : .PrintAlignRight()
                b = FormatNumber(frm.un08.Value, 2, , , )
                cuy = 420 : .PrintAlignRight()
                b = FormatNumber(frm.un09.Value, 2, , , )
                cuy = 439 : .PrintAlignRight()
                b = FormatNumber(frm.un10.Value, 2, , , )
                cuy = 457 : .PrintAlignRight()
                .ProgressBar1.Value = 45 : Imprimir.Refresh()
                cux = 539 : b = FormatNumber(frm.un11.Value, 2, , , )
                cuy = 292 : .PrintAlignRight()
                b = FormatNumber(frm.un12.Value, 2, , , )
                cuy = 310 : .PrintAlignRight()
                b = FormatNumber(frm.un13.Value, 2, , , )
                cuy = 329 : .PrintAlignRight()
                b = FormatNumber(frm.un14.Value, 2, , , )
                cuy = 347 : .PrintAlignRight()
                b = FormatNumber(frm.un15.Value, 2, , , )
                cuy = 365 : .PrintAlignRight()
                b = FormatNumber(frm.un16.Value, 2, , , )
                cuy = 383 : .PrintAlignRight()
                b = FormatNumber(frm.un17.Value, 2, , , )
                cuy = 402 : .PrintAlignRight()
                b = FormatNumber(frm.un18.Value, 2, , , )
                cuy = 420 : .PrintAlignRight()
                b = FormatNumber(frm.un19.Value, 2, , , )
                cuy = 439 : .PrintAlignRight()
                b = FormatNumber(frm.un20.Value, 2, , , )
                cuy = 457 : .PrintAlignRight()
                ' Both totals share one row and the same two cux values as the amount columns
                ' above them.
                cuy = 659
                b = FormatNumber(frm.un34.Value, 2, , , )
                cux = 444 : .PrintAlignRight()
                b = FormatNumber(frm.un35.Value, 2, , , )
                cux = 539 : .PrintAlignRight()
                'Print Page 2
                FileToOpen = "Declaración Nómina-2022-P2.pdf"
                ' Page 2 comes from the same archive. If it is missing, the error dialog is shown
                ' and PrintNow is never reached, so page 1 is not printed either.
                UnzipFile(AppDir + "AimPFiles\ImpFSE22.dll", FileToOpen)
                FileToSave = AppDir & "AimPr\" & FileToOpen
                If answer = 255 Then
                    MsgId = "FaltaArchivoPDF"
                    ErrMsgDialog.ShowDialog()
                Else
                    PTy = 1 : MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
                    ' Page 1 of the second template is appended to the open document. The current
                    ' page number is then advanced, so every later print call writes on that new
                    ' page.
                    .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    .PdfPrinter.Document.CurrentPageNo += 1
                    .ProgressBar1.Value = 55 : Imprimir.Refresh()
                    ' The count starts at 1 and adds one for each non-empty tb10D02 to tb10D04
                    ' box, giving 1 to 4. With two of the three filled it prints 3.
                    b = 1
                    If frm.tb10D02.Text <> "" Then
                        b = b + 1
                    End If
                    If frm.tb10D03.Text <> "" Then
                        b = b + 1
                    End If
                    If frm.tb10D04.Text <> "" Then
                        b = b + 1
                    End If
                    cux = 154 : cuy = 134
                    .PrintReduceText(6)
                    b = SysDatos.sNombrePat
                    cux = 32 : cuy = 112
                    .PrintReduceText(6)
                    ' Page 2 uses the sDir1F, sDir2F, sZipF, sCiudadF and sPaisF fields instead of
                    ' the P fields used on page 1.
                    cux = 217 : b = SysDatos.sDir1F
                    cuy = 105 : .PrintReduceTextR(7)
                    c = ""
                    If Trim(SysDatos.sDir2F) <> "" Then
                        c = SysDatos.sDir2F
                    End If
                    b = SysDatos.sZipF
                    b = ZipChange(b)
                    b = c & " " & SysDatos.sCiudadF & " " & SysDatos.sPaisF & " " & b
                    cuy = 115 : .PrintText()
                    c = SysDatos.sTelVoz
                    b = FormatTel(c, 0)
                    cux = 502 : cuy = 104
                    .PrintReduceText(6)
                    .ProgressBar1.Value = 65 : Imprimir.Refresh()
                    b = vlr(18)
                    cux = 174 : cuy = 161
                    ' Text longer than 34 characters is moved to the left edge and one row lower,
                    ' presumably so it can use the full line width.
                    If Len(b) > 34 Then
                        cux = 32 : cuy = 168
                    End If
                    .PrintReduceText(6)
                    cux = 32 : b = vlr(11)
                    cuy = 192 : .PrintReduceText(5)
                    b = vlr(12)
                    cuy = 197 : .PrintReduceText(5)
                    b = vlr(13)
                    cuy = 202 : .PrintReduceText(5)
                    b = vlr(14)
                    cuy = 207 : .PrintReduceText(5)
                    ' The whole second address, phone and e-mail block is skipped when vlr(131) is
                    ' empty.
                    If vlr(131) <> "" Then
                        cux = 322 : b = vlr(131)
                        cuy = 194 : .PrintReduceText(7)
                        b = vlr(135)
                        b = ZipChange(b)
                        b = vlr(132) & " " & vlr(133) & " " & vlr(134) & " " & b
                        cuy = 204 : .PrintReduceText(7)
                        cuy = 236 : b = FormatTel(vlr(136), 0)
                        cux = 322 : .PrintReduceText(7)
                        b = FormatTel(vlr(137), 0)
                        cux = 382 : .PrintReduceText(7)
                        .ProgressBar1.Value = 70 : Imprimir.Refresh()
                        b = SysDatos.sEmail
                        cux = 322 : cuy = 244 : .PrintText()
                    End If
                    ' cuy is set again here because it keeps its earlier value of 207 when the
                    ' block above is skipped.
                    cuy = 244
                    b = vlr(15)
                    ' Val gives 0 for empty or non-numeric text, so those entries are left
                    ' unprinted.
                    If Val(b) > 0 Then
                        cux = 65 : .PrintText()
                    End If
                    b = vlr(16)
                    If Val(b) > 0 Then
                        cux = 162 : .PrintText()
                    End If
                    ' Unlike the two entries above, this amount is always printed, showing 0.00
                    ' when its value is zero.
                    b = FormatNumber(vlr(17), 2, , , )
                    cux = 210
                    .PrintAlignRight()
                    .ProgressBar1.Value = 85 : Imprimir.Refresh()
                    ' The signer row at cuy 316 uses vlr entries spaced five apart. Each entry
                    ' keeps its own cux and print routine.
                    cuy = 316 : b = vlr(91)
                    cux = 32 : .PrintReduceText(7)
                    b = vlr(96)
                    cux = 316 : .PrintReduceText(6)
                    b = vlr(101)
                    cux = 416 : .PrintText()
                    b = vlr(106)
                    cux = 472 : .PrintText()
                    b = FormatNumber(vlr(111), 2, , , )
                    cux = 520 : .PrintAlignRight()
                    b = Format(Now, "MM/dd/yyyy")
                    cux = 502 : cuy = 410 : .PrintText()
                    ' The bar is filled before the single PrintNow call, which sends both pages
                    ' together.
                    .ProgressBar1.Value = .ProgressBar1.Maximum : .PrintNow()
                End If
            End With
        End If
    End Sub

#End Region


End Module
