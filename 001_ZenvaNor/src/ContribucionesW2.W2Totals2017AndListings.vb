Imports Gnostice.PDFOne
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the employer totals page; valy picks the page source, where -1 starts a fresh
    ''' document and any other value appends another template page to the open one.
    ''' </summary>
    Private Sub PrintW2Total2017()

        PTy = 1
        ' Zero margins make the cux/cuy coordinates land directly on the boxes of the template
        ' page.
        MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0

        With Imprimir

            If valy = -1 Then
                .InitializePDFControl()
            Else
                CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
            End If

            cux = 42 : b = "TOTAL FINAL" : cuy = 70 : .PrintText()

            cy1 = 12 : b = SysDatos.sNombrePat : cuy = 202 : .PrintText()
            b = SysDatos.sDir1P : cuy = cuy + cy1 : .PrintText()
            ' The second address line takes a row only when it is not blank, which moves the city
            ' line down by cy1.
            If Trim(SysDatos.sDir2P) <> "" Then cuy = cuy + cy1 : b = SysDatos.sDir2P : .PrintText()

            b = SysDatos.sZipP : If Len(b) > 5 Then c = ZipChange(b)
            b = SysDatos.sCiudadP & " " & b
            cuy = cuy + cy1 : .PrintText()

            If cb5.Checked Then cuy = 245 : cux = 140 : b = FormatTel(SysDatos.sTelVoz, 0) : .PrintText()

            b = SNumCE : cuy = 305 : cux = 100 : .PrintText()

            ' cy1 is reused here as a 30-point horizontal offset: the SS number prints at x 276,
            ' and boxes 5 and 6 at 246.
            cux = 276 : cy1 = 30
            cuy = 108 : b = SSFormatP(SysDatos.sNumPatSS) : .PrintText()
            cux = cux - cy1

            '5 TTCubSalT
            cuy = 147 : b = FormatNumber(TTCubSalT, 2) : .PrintAlignRight()

            '6 TDona
            cuy = 180 : b = FormatNumber(TTDonatiT, 2) : .PrintAlignRight()

            cux = 360

            '7 TTPagos
            cuy = 65 : b = FormatNumber(TTPagos, 2) : .PrintAlignRight()

            '8 TTComisiones
            cuy = 88 : b = FormatNumber(TTComisiones, 2) : .PrintAlignRight()

            '8 TTConcesiones
            cuy = 110 : b = FormatNumber(TTConcesiones, 2) : .PrintAlignRight()

            '8 TTPropinas
            cuy = 130 : b = FormatNumber(TTPropinas, 2) : .PrintAlignRight()

            '9 SEG SOC SUJ
            Dim valz As Decimal = TTPagos + TTComisiones + TTConcesiones + TTPropinas
            ' Box 9 is the sum of the four wage kinds above, e.g. 1000 + 200 + 0 + 50 prints
            ' 1,250.00; this local valz shadows the listing's row spacing of the same name.
            cuy = 153 : b = FormatNumber(valz, 2) : .PrintAlignRight()

            '10-GASTOS REM
            cuy = 183 : b = FormatNumber(TTGastoRem, 2) : .PrintAlignRight()

            '11- INCOME TAX RET
            cuy = 207 : b = FormatNumber(TTIncTax, 2) : .PrintAlignRight()

            '12 FONDO RET
            cuy = 238 : b = FormatNumber(TTFondoRetiro, 2) : .PrintAlignRight()

            '13 PLAN CUAL
            cuy = 267 : b = FormatNumber(TTPlanCua, 2) : .PrintAlignRight()

            '14 COSTO PLAN SALUD
            If ValCalT6 > 0 Then
                ' The box is left blank, not printed as 0.00, when the health-plan cost is zero or
                ' negative.
                cuy = 298 : b = FormatNumber(ValCalT6, 2) : .PrintAlignRight()
            End If

            '16 AHORRA Y DUPLICA TEMP

            cux = 360 : cuy = 367 : b = FormatNumber(TTAhoDupT, 2) : .PrintAlignRight()

            ' Third column of amounts, right-aligned on x 480.
            cux = 480

            '7 tx3
            cuy = 86 : b = FormatNumber(ValCalT3, 2) : .PrintAlignRight()

            '9 TX5
            cuy = 132 : b = FormatNumber(ValCalT5, 2) : .PrintAlignRight()

            '10 TX4
            cuy = 178 : b = FormatNumber(TTDmr, 2) : .PrintAlignRight()

            '11 TDMR
            cuy = 226 : b = FormatNumber(TTMedicaR, 2) : .PrintAlignRight()

            '12-SALARIOSW-2
            cuy = 269 : b = FormatNumber(TTDmr, 2) : .PrintAlignRight()

            ' In print mode each page is sent at once and valy is reset to -1 so the next call
            ' starts a new document; otherwise the page stays in the open document and only the
            ' progress bar moves.
            If .rbImp.Checked Then .PrintNowEach() : valy = -1 Else .UpdateProgressbar()

        End With

    End Sub

    ''' <summary>
    ''' Starts an error-listing page with its heading: while FPrt is False it initializes the PDF,
    ''' and once the heading has set FPrt it appends template page 1.
    ''' </summary>
    Private Sub W2ListadoErroresSetPagina()

        With Imprimir

            If FPrt Then
                CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
                PrintHeadingListado()
            Else
                .InitializePDFControl()
                PrintHeadingListado()
            End If

        End With

    End Sub
    Public Sub W2ImprimirListadoErrores()

        FileToOpen = "NoBorrar.pdf"
        ' UnzipFile is given the archive and the file name; FileToSave then names that file under
        ' AimPr, the source that later pages are appended from.
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' An answer of 255 leads to the missing-PDF dialog, and nothing is printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else

            ' fc must be set before the first page, because PrintHeadingListado prints it on every
            ' page.
            fc = "LISTADO DE ERRORES PARA EXPORTAR W2 DEL AÑO " & AnoInUse

            W2ListadoErroresSetPagina()

            With Imprimir

                cuy = 50 : cux = 20 : cy1 = 12 : i5 = 0 : FPrt = True
                For t As Integer = 0 To ListBox4.Items.Count - 1
                    b = ListBox4.Items(t).ToString
                    .PrintText()
                    cuy = cuy + cy1
                    i5 = i5 + 1
                    ' After 76 rows (the last at y 50 + 75 × 12 = 950), a new page and heading are
                    ' started and the row cursor is reset.
                    If i5 = 76 Then W2ListadoErroresSetPagina() : cuy = 50 : i5 = 0
                Next

                ' PrintNow outputs all pages at once, after the loop.
                .PrintNow()

                ' Clearing FPrt makes the next listing start a new document instead of appending
                ' to this one.
                FPrt = False

            End With

        End If

    End Sub

    ''' <summary>
    ''' Prints the header shared by both listings at the top of the current page and sets the flags
    ''' the listings rely on.
    ''' </summary>
    Private Sub PrintHeadingListado()

        PTy = 1
        MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0

        With Imprimir

            ' Name, title and SS number are centered on x 260 in rows 10 points apart, from y 10
            ' to 30.
            cux = 260 : cuy = 10 : b = Trim(SysDatos.sNombrePat) : .PrintAlignCenter()
            b = fc : cuy = cuy + 10 : .PrintAlignCenter2()
            cuy = cuy + 10 : b = SSFormatP(SysDatos.sNumPatSS) : .PrintAlignCenter()

            ' A 120-underscore rule at y 34 separates the heading; the confirmation number then
            ' prints left-aligned at y 30, on the SS-number row.
            cuy = cuy + 4 : cux = 5 : b = New String("_"c, 120) : .PrintText()
            cuy = 30 : cux = 20 : b = "Núm. Confirmación: " & tbNumConf.Text : .PrintText()

            FPrt = True

            ' valz is the row spacing that PrintW2Listado19 adds between lines of each employee
            ' block.
            valz = 12

        End With

    End Sub

    ''' <summary>
    ''' Prints one employee's block; a page is set up only when valy is 0 or less, and the increment
    ''' of valy at the end makes later calls print onto the same page at the top row held in cy1,
    ''' which this method reads but never changes.
    ''' </summary>
    Private Sub PrintW2Listado19()

        With Imprimir

            If valy > 0 Then
            ElseIf FPrt Then
                CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
                f = "LISTADO DE W2 DEL AÑO " & AnoInUse
                PrintHeadingListado()
            Else
                .InitializePDFControl()
                PrintHeadingListado()
            End If

            ' The name joins Nn, Ni, Np and Nm with single spaces, skipping empty parts.
            b = Nn
            If Ni <> "" Then b = Nn & " " & Ni
            If Np <> "" Then b = b & " " & Np
            If Nm <> "" Then b = b & " " & Nm

            ' Names over 24 characters are cut to their first 25; e.g. a 30-character name keeps
            ' 25.
            If Len(b) > 24 Then b = Mid(b, 1, 25)
            ' Rows begin one valz below cy1, so with valz 12 the eight amount rows fall at cy1 +
            ' 12 through cy1 + 96.
            cuy = cy1 : cux = 18 : cuy = cuy + valz : .PrintText()

            ' Address lines longer than 26 characters print in a reduced size of 7.
            cuy = cuy + valz : b = valor1 : If Len(b) > 26 Then .PrintReduceText(7) Else .PrintText()
            cuy = cuy + valz : b = valor2 : If Len(b) > 26 Then .PrintReduceText(7) Else .PrintText()
            b = valor3 : cuy = cuy + valz : .PrintText()
            ' ba and bb print as a hyphenated pair, and bb is dropped when blank.
            If Trim(bb) <> "" Then b = valor4 & " " & ba & "-" & bb Else b = valor4 & " " & ba
            cuy = cuy + valz : .PrintText()

            cuy = cuy + valz : b = Nserie : .PrintText()

            'col 2
            cuy = cy1 : cux = 168
            b = valor6 : cuy = cuy + valz : .PrintText()
            b = valor9 : cuy = cuy + valz : .PrintText()

            ' The termination date gets its own row at the left margin only when valor8 is not
            ' blank.
            If Trim(valor8) <> "" Then
                b = "Fecha Cese " & valor8
                cux = 18 : cuy = cy1 + 7 * valz : .PrintText()
            End If

            ' Labels at x 230 pair with amounts right-aligned on x 306, and labels at 400 with
            ' amounts on 510; each column restarts at cy1.
            cuy = cy1 : cux = 230

            b = "SUELDOS........................" : cuy = cuy + valz : .PrintText()
            b = "COMISIONES.................." : cuy = cuy + valz : .PrintText()
            b = "CONCESIONES.............." : cuy = cuy + valz : .PrintText()
            b = "PROPINAS......................" : cuy = cuy + valz : .PrintText()
            b = "SUELDOS SEG SOC......" : cuy = cuy + valz : .PrintText()
            b = "SEG SOC RETENIDO....." : cuy = cuy + valz : .PrintText()
            b = "SUELDOS MEDICARE..." : cuy = cuy + valz : .PrintText()
            b = "MEDICARE RETENIDO.." : cuy = cuy + valz : .PrintText()

            cuy = cy1 : cux = 306
            b = FormatNumber(valCal1, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TComisiones, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TConcesiones, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TPropinas, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(valCal3, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TSegSocR, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TotSujMR, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TMedicaR, 2) : cuy = cuy + valz : .PrintAlignRight()

            cuy = cy1 : cux = 400
            b = "INCOME TAX RETENIDO........." : cuy = cuy + valz : .PrintText()
            b = "GASTOS REEMBOLSADOS...." : cuy = cuy + valz : .PrintText()
            b = "SALARIOS EXENTOS..............." : cuy = cuy + valz : .PrintText()
            b = "FONDO DE RETIRO.................." : cuy = cuy + valz : .PrintText()
            b = "PLAN CUALIFICADO................" : cuy = cuy + valz : .PrintText()
            b = "COSTO CUB PLAN SALUD......" : cuy = cuy + valz : .PrintText()
            b = "DONATIVOS.............................." : cuy = cuy + valz : .PrintText()
            b = "AHORRA Y DUP DINERO........." : cuy = cuy + valz : .PrintText()

            cuy = cy1 : cux = 510
            b = FormatNumber(TIncTax, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TGastoRem, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(valCal6, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TFondoRetiro, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TPlanCua, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TCubSalT, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TDonatiT, 2) : cuy = cuy + valz : .PrintAlignRight()
            b = FormatNumber(TAhoDupT, 2) : cuy = cuy + valz : .PrintAlignRight()

            ' Refresh repaints Imprimir so the progress step shows during a long run.
            Imprimir.ProgressBar1.PerformStep()
            Imprimir.Refresh()

            valy = valy + 1

        End With

    End Sub

End Class
