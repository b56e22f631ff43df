Imports System.Data.SqlClient
Imports Gnostice.PDFOne
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing
Imports System.IO.StringReader
Imports Gnostice
Imports Gnostice.Types

Partial Module PrintForms
#Region "IncTax2017"
    ''' <summary>
    ''' Fills the quarterly withholding form by extracting the blank PDF and then drawing each field
    ''' through Imprimir. For text, it loads the shared variables b (the text), cux and cuy (the
    ''' position) and calls PrintText or PrintAlignRight. To mark an option, it sets ovL and ovT and
    ''' calls PrintSOvals. Values come from the caller's form frm and the employer record SysDatos,
    ''' drawn from the period at the top down to the amount column. InitializePDFControl runs before
    ''' any drawing, and PrintNow ends the sequence only when rbD2 is unchecked.
    ''' </summary>
    Public Sub PrintIncTax2017(ByVal frm As ContribucionesInTx)
        FileToOpen = "F499R-1B-P1.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpSS17.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' UnzipFile reports failure through the shared answer; 255 shows the error dialog and
        ' leaves before the PDF control is touched.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        With Imprimir
            .InitializePDFControl()
            ' c gets the last day of the quarter's closing month and ib its name; for example,
            ' rbT2 gives 30 and Junio. If no quarter is checked, both keep whatever values they
            ' held before.
            If frm.rbT1.Checked Then
                c = 31
                ib = "Marzo"
            End If
            If frm.rbT2.Checked Then
                c = 30
                ib = "Junio"
            End If
            If frm.rbT3.Checked Then
                c = 30
                ib = "Septiembre"
            End If
            If frm.rbT4.Checked Then
                c = 31
                ib = "Diciembre"
            End If
            cuy = 103
            b = c
            cux = 274
            .PrintText()

            b = ib
            cux = 314
            .PrintText()

            b = AnoInUse
            cux = 384
            .PrintText()

            ' Each of the nine characters goes in its own box, about 15 points apart on row 149.
            ' Mid returns an empty string past the end, so a shorter number leaves the trailing
            ' boxes blank.
            b1 = SysDatos.sNumPatSS
            cuy = 149
            b = Mid(b1, 1, 1)
            cux = 73
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 88
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 103
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 118
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 133
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 149
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 164
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 180
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 195
            .PrintText()

            ' The phone shares row 149 with the employer number, with ten boxes starting at x 277.
            b1 = SysDatos.sTelVoz
            cuy = 149
            b = Mid(b1, 1, 1)
            cux = 277
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 292
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 307
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 322
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 337
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 353
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 368
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 384
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 398
            .PrintText()
            b = Mid(b1, 10, 1)
            cux = 414
            .PrintText()

            b1 = frm.ComboBox3.Text
            ' Only the first four characters of the combo text are kept, one per box.
            b1 = Mid(b1, 1, 4)
            cuy = 181
            b = Mid(b1, 1, 1)
            cux = 323
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 338
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 353
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 368
            .PrintText()

            ' If several options are checked, the last one tested wins. If none is checked, cuy
            ' keeps 181 from the field above, and the oval is drawn there.
            If frm.rbS1.Checked Then cuy = 238
            If frm.rbS2.Checked Then cuy = 219
            If frm.rbS3.Checked Then cuy = 255
            If frm.rbS4.Checked Then cuy = 265
            ovL = 401
            ovT = cuy
            .PrintSOvals()

            ' With no rbA option checked, cuy still holds the position chosen for the rbS oval.
            If frm.rbA1.Checked Then cuy = 300
            If frm.rbA2.Checked Then cuy = 290
            If frm.rbA3.Checked Then cuy = 308
            If frm.rbA4.Checked Then cuy = 318
            ovL = 401
            ovT = cuy
            .PrintSOvals()

            cu0 = 35

            b = SysDatos.sNombrePat
            cuy = 190
            cux = cu0
            .PrintText()
            ' Clearing b means the line at 228 prints nothing when neither rbF option applies or
            ' the chosen name is blank, instead of repeating the employer name.
            b = ""

            If frm.rbF1.Checked Then
                If Not Trim(SysDatos.sPerCont) = "" Then
                    b = SysDatos.sPerCont
                End If
            End If
            If frm.rbF2.Checked Then
                If Not Trim(SysDatos.sDuenoNom) = "" Then
                    b = SysDatos.sDuenoNom
                End If
            End If
            cuy = 228
            cux = cu0
            .PrintText()
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 260
            cux = cu0
            .PrintText()
            cuy = 278
            b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP)
            cux = cu0
            .PrintText()

            ' cuy is still 278, so the postal code lands on the city row, further right.
            b = SysDatos.sZipP
            ZipChange(b)
            cux = 214
            .PrintText()

            b = Trim(SysDatos.sDir1F) & " " & Trim(SysDatos.sDir2F)
            cuy = 303
            cux = cu0
            .PrintText()
            cuy = 315
            b = SysDatos.sZipF
            ZipChange(b)
            ' c is reused here to hold the code returned through b, so it can be appended to the
            ' city and country on the same row.
            c = b
            b = Trim(SysDatos.sCiudadF) & " " & Trim(SysDatos.sPaisF) & " " & c
            cux = cu0
            .PrintText()

            ' If no rbD option is checked, the oval falls at row 315, left over from the line
            ' above.
            If frm.rbD1.Checked Then cuy = 356
            If frm.rbD2.Checked Then cuy = 371
            If frm.rbD3.Checked Then cuy = 386
            ovL = 30
            ovT = cuy
            .PrintSOvals()

            ' The amounts share x 410 and are right-aligned on it, so their last digits line up
            ' down the column.
            cux = 410
            b = frm.Label71.Text
            cuy = 430
            .PrintAlignRight()
            b = frm.un40.Text
            cuy = 471
            .PrintAlignRight()
            b = frm.un41.Text
            cuy = 508
            .PrintAlignRight()
            b = frm.un42.Text
            cuy = 545
            .PrintAlignRight()
            b = frm.un43.Text
            cuy = 584
            .PrintAlignRight()
            b = frm.un44.Text
            cuy = 623
            .PrintAlignRight()
            b = frm.un45.Text
            cuy = 662
            .PrintAlignRight()
            b = frm.un46.Text
            cuy = 697
            .PrintAlignRight()
            b = frm.un47.Text
            cuy = 732
            .PrintAlignRight()

            ' With rbD2 checked, PrintNow is left to PrintIncTaxAnejoB2017, which appends the Annex B
            ' page to this document and prints both.
            If Not frm.rbD2.Checked Then
                .PrintNow()
            End If

        End With

    End Sub

#End Region
End Module
