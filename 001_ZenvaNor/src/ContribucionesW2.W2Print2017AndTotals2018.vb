Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Partial Public Class ContribucionesW2

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one employee's page. Each field is placed by setting the text in b and the position in
    ''' cux/cuy, then calling PrintText, or PrintAlignRight for money amounts. Every position is an
    ''' absolute page coordinate, because all four margins are zeroed first.
    ''' </summary>
    Private Sub PrintW22017()
        PTy = 1
        MargL = 0
        MargR = 0
        MargT = 0
        MargB = 0
        With Imprimir
            ' A valy of -1 means no document is open yet, so the PDF control is initialized. Any
            ' other value means this page is appended to the open document: page 1 of FileToSave
            ' is added and CurrentPageNo moves onto it, so the following draws land on the new
            ' page.
            If Variables.valy = -1 Then
                .InitializePDFControl()
            Else
                .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            End If

            cux = 42
            b = Nn
            If Ni <> "" Then b = Nn & " " & Ni
            cuy = 70
            .PrintText()

            b = Np
            If Nm <> "" Then b = b & " " & Nm
            cuy = 110
            .PrintText()

            ' cy1 is the line step for the address block. The city line always sits one step below
            ' the last line printed. With valor2 empty it lands at 152; with valor2 present it
            ' lands at 164.
            cy1 = 12
            b = valor1
            cuy = 140
            .PrintText()


            If valor2 <> "" Then
                cuy = cuy + cy1
                b = valor2
                .PrintText()
            End If
            b = valor5
            ' Only zip codes longer than five characters are passed to ZipChange.
            If Len(b) > 5 Then c = AimFunctions.ZipChange(b)
            b = valor3 & " " & valor4 & " " & b
            cuy = cuy + cy1
            .PrintText()

            ' valCal6 > 0 enables three linked outputs. It prints the date slices here and valCal6
            ' with an "E" marker further down, and it suppresses the TPagos amount. Characters 4–5
            ' of valor7 print first at x 140, then characters 1–2 at 182, then characters 7–10 at
            ' 216.
            If valCal6 > 0 Then
                cuy = 185
                b = Mid(valor7, 4, 2)
                cux = 140
                .PrintText()
                b = Mid(valor7, 1, 2)
                cux = 182
                .PrintText()
                b = Mid(valor7, 7, 4)
                cux = 216
                .PrintText()

            End If

            cy1 = 10
            cux = 42
            b = FilesDef.SysDatos.sNombrePat
            ' Employer names longer than 39 characters use PrintReduceText(7) and start at y 222
            ' instead of 218. The address lines below follow from whichever start was used: the
            ' first address line goes to 232 for a long name and 228 for a short one.
            If Len(b) > 39 Then
                cuy = 222
                .PrintReduceText(7)
            Else
                cuy = 218
                .PrintText()
            End If
            b = FilesDef.SysDatos.sDir1P
            cuy = cuy + cy1
            .PrintText()

            If Trim(FilesDef.SysDatos.sDir2P) <> "" Then
                cuy = cuy + cy1
                b = FilesDef.SysDatos.sDir2P
                .PrintText()
            End If

            b = FilesDef.SysDatos.sZipP
            If Len(b) > 5 Then c = AimFunctions.ZipChange(b)
            b = FilesDef.SysDatos.sCiudadP & " " & b
            cuy = cuy + cy1
            .PrintText()

            ' The employer phone prints only when the cb5 checkbox is ticked.
            If cb5.Checked Then
                cuy = 266
                cux = 140
                b = AimFunctions.FormatTel(FilesDef.SysDatos.sTelVoz, 0)
                .PrintText()
            End If

            ' valor8 is split the same way as valor7. Characters 4–5 go to MesT, 1–2 to DiaT and
            ' 7–10 to AñoT, and they print left to right in that order.
            If valor8 <> "" Then
                Dim AñoT, DiaT, MesT As String

                AñoT = Mid(valor8, 7, 4)
                DiaT = Mid(valor8, 1, 2)
                MesT = Mid(valor8, 4, 2)

                cuy = 286
                cux = 139
                b = MesT
                .PrintText()
                cux = 182
                b = DiaT
                .PrintText()
                cux = 219
                b = AñoT
                .PrintText()
            End If

            b = SNumCE
            cuy = 320
            cux = 100
            .PrintText()

            b = v1
            cuy = 346
            cux = 95
            .PrintText()

            cux = 276
            ' cy1 is reused here as a horizontal offset of 30. After the two identification
            ' numbers print at x 276, the amounts below right-align at x 246.
            cy1 = 30
            cuy = 75
            b = AimFunctions.SSFormatE(valor6)
            .PrintText()
            cuy = 108
            b = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS)
            .PrintText()

            cux = cux - cy1

            cuy = 147
            b = FormatNumber(TCubSalT, 2)
            .PrintAlignRight()

            cuy = 180
            b = FormatNumber(TDonatiT, 2)
            .PrintAlignRight()

            cux = 360
            ' TPagos prints only when valCal6 is zero. When valCal6 is positive, that amount
            ' prints lower, at y 304, instead.
            If valCal6 = 0 Then
                cuy = 65
                b = FormatNumber(TPagos, 2)
                .PrintAlignRight()
            End If

            cuy = 88
            b = FormatNumber(TComisiones, 2)
            .PrintAlignRight()

            cuy = 109
            b = FormatNumber(TConcesiones, 2)
            .PrintAlignRight()

            cuy = 130
            b = FormatNumber(TPropinas, 2)
            .PrintAlignRight()
            ' dTotal is the sum of the four amounts printed above it. It is drawn twice: at y 153
            ' in the x 360 column and at y 178 in the x 480 column.
            Dim dTotal As Decimal
            dTotal = TPagos + TComisiones + TConcesiones + TPropinas

            cuy = 153
            b = FormatNumber(dTotal, 2)
            .PrintAlignRight()

            cuy = 183

            b = FormatNumber(TGastoRem, 2)
            .PrintAlignRight()

            cuy = 207
            b = FormatNumber(TIncTax, 2)
            .PrintAlignRight()

            cuy = 238
            b = FormatNumber(TFondoRetiro, 2)
            .PrintAlignRight()

            cuy = 267
            b = FormatNumber(TPlanCua, 2)
            .PrintAlignRight()

            If valCal6 > 0 Then
                cuy = 304
                b = FormatNumber(valCal6, 2)
                .PrintAlignRight()
                b = "E"
                cux = 376
                .PrintText()
            End If

            cux = 360
            cuy = 364
            b = FormatNumber(TAhoDupT, 2)
            .PrintAlignRight()

            cux = 480
            cuy = 86
            b = FormatNumber(valCal3, 2)
            .PrintAlignRight()

            cuy = 132
            b = FormatNumber(valCal5, 2)
            .PrintAlignRight()

            cuy = 178
            b = FormatNumber(dTotal, 2)
            .PrintAlignRight()

            cuy = 226
            b = FormatNumber(TMedicaR, 2)
            .PrintAlignRight()

            cuy = 269
            b = FormatNumber(TotSujMR, 2)
            .PrintAlignRight()

            ' Runs once per employee page, after every field has been drawn and before the page
            ' counter moves.
            SumarTotalesW2()


            ' In accumulate mode, valy counts the pages appended so far, so the next call appends
            ' instead of initializing.
            valy = valy + 1

            ' When rbImp is checked, each page is sent out immediately and valy returns to -1, so
            ' the next page starts a fresh document. Otherwise the progress bar advances and pages
            ' keep collecting in the same document.
            If Imprimir.rbImp.Checked = True Then
                .PrintNowEach()
                valy = -1
            Else
                .UpdateProgressbar()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Chooses the totals layout by AnoInUse. Any year other than 2018 or 2017 prints no totals
    ''' page.
    ''' </summary>
    Private Sub PrintW2TotalFinalCMD()
        If AnoInUse = 2018 Then PrintW2Total2018()
        If AnoInUse = 2017 Then PrintW2Total2017()
    End Sub

    ''' <summary>
    ''' Prints the employer totals page. It uses the same open-or-append start as the employee page
    ''' and the TT-prefixed totals. Unlike PrintW22017, it never increments valy.
    ''' </summary>
    Private Sub PrintW2Total2018()
        PTy = 1
        MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
        With Imprimir
            If Variables.valy = -1 Then
                .InitializePDFControl()
            Else
                .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
            End If

            cux = 42
            ' "TOTAL FINAL" takes the place of the employee name line.
            b = "TOTAL FINAL"
            cuy = 76
            .PrintText()

            ' Here the employer name always starts at y 222 with normal text, whatever its length,
            ' and the address lines step by 12.
            cy1 = 12
            b = FilesDef.SysDatos.sNombrePat
            cuy = 222
            .PrintText()

            b = FilesDef.SysDatos.sDir1P
            cuy = cuy + cy1
            .PrintText()

            If Trim(FilesDef.SysDatos.sDir2P) <> "" Then
                cuy = cuy + cy1
                b = FilesDef.SysDatos.sDir2P
                .PrintText()
            End If

            b = FilesDef.SysDatos.sZipP
            If Len(b) > 5 Then c = AimFunctions.ZipChange(b)
            b = FilesDef.SysDatos.sCiudadP & " " & b
            cuy = cuy + cy1
            .PrintText()

            If cb5.Checked Then
                cuy = 267
                cux = 140
                b = AimFunctions.FormatTel(FilesDef.SysDatos.sTelVoz, 0)
                .PrintText()
            End If

            b = SNumCE
            cuy = 305
            cux = 100
            .PrintText()

            cux = 276
            ' The same 30-unit shift applies as on the employee page, so the amounts right-align
            ' at x 246.
            cy1 = 30
            cuy = 108
            b = AimFunctions.SSFormatP(FilesDef.SysDatos.sNumPatSS)
            .PrintText()

            cux = cux - cy1
            cuy = 147
            b = FormatNumber(TTCubSalT, 2)
            .PrintAlignRight()

            cuy = 180
            b = FormatNumber(TTDonatiT, 2)
            .PrintAlignRight()

            ' This column uses different y positions from the employee page. TTPagos always prints
            ' at y 56, whatever ValCalT6 holds.
            cux = 360
            cuy = 56
            b = FormatNumber(TTPagos, 2)
            .PrintAlignRight()

            cuy = 78
            b = FormatNumber(TTComisiones, 2)
            .PrintAlignRight()

            cuy = 90
            b = FormatNumber(TTConcesiones, 2)
            .PrintAlignRight()

            cuy = 118
            b = FormatNumber(TTPropinas, 2)
            .PrintAlignRight()
            Dim dTotal As Decimal
            ' Unlike the employee page, this dTotal is printed only once, at y 139.
            dTotal = TTPagos + TTComisiones + TTConcesiones + TTPropinas

            cuy = 139
            b = FormatNumber(dTotal, 2)
            .PrintAlignRight()

            cuy = 168

            b = FormatNumber(TTGastoRem, 2)
            .PrintAlignRight()

            cuy = 193
            b = FormatNumber(TTIncTax, 2)
            .PrintAlignRight()

            cuy = 223
            b = FormatNumber(TTFondoRetiro, 2)
            .PrintAlignRight()

            cuy = 252
            b = FormatNumber(TTPlanCua, 2)
            .PrintAlignRight()

            ' ValCalT6 prints only when positive, and no marker letter follows it.
            If ValCalT6 > 0 Then
                cuy = 286
                b = FormatNumber(ValCalT6, 2)
                .PrintAlignRight()
            End If

            cux = 360
            cuy = 367
            b = FormatNumber(TTAhoDupT, 2)
            .PrintAlignRight()

            cux = 480
            cuy = 76
            b = FormatNumber(ValCalT3, 2)
            .PrintAlignRight()

            cuy = 122
            b = FormatNumber(ValCalT5, 2)
            .PrintAlignRight()

            cuy = 168
            b = FormatNumber(TTDmr, 2)
            .PrintAlignRight()

            cuy = 216
            b = FormatNumber(TTMedicaR, 2)
            .PrintAlignRight()

            cuy = 261
            b = FormatNumber(TTDmr, 2)
            .PrintAlignRight()


            ' This works the same as on the employee page: print immediately and reset valy to -1,
            ' or just advance the progress bar.
            If Imprimir.rbImp.Checked = True Then
                .PrintNowEach()
                valy = -1
            Else
                .UpdateProgressbar()
            End If
        End With
    End Sub

End Class
