Imports ConvertUtility
Imports nsoftware.InQB


Partial Module PrintForms
#Region "SS Forms"
    ''' <summary>
    ''' Prints payment vouchers for two tax returns. Each routine picks a blank PDF for the working
    ''' year, extracts it from an archive in the AimPFiles folder and stamps employer data onto it.
    ''' Both routines share module-level state: FileToOpen and FileToSave name the PDFs, and b, cux
    ''' and cuy hold the text and page position that each PrintText or PrintAlignRight call reads.
    ''' Each field is therefore placed by setting b and the coordinates first and calling the print
    ''' method second. InitializePDFControl must run before any text is placed, and PrintNow sends
    ''' the finished page.
    ''' </summary>
    Public Sub Print940PR2017V(frm As Contribuciones940)
        ' At most one year branch matches. For a year outside 2016 to 2020 none runs, and
        ' FileToOpen keeps whatever value it already held.
        If AnoInUse = 2020 Then
            FileToOpen = "F940PR-2020-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\ImpForm20.dll", FileToOpen)
        End If
        If AnoInUse = 2019 Then
            FileToOpen = "F940PR-2019-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\ImpForm20.dll", FileToOpen)
        End If
        If AnoInUse = 2018 Then
            FileToOpen = "F940PR-2018-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\ImpForm19.dll", FileToOpen)
        End If
        If AnoInUse = 2017 Then
            FileToOpen = "F940PR-2017-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\ImpForm18.dll", FileToOpen)
        End If
        If AnoInUse = 2016 Then
            FileToOpen = "F940PR-2016-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\ImpSS17.dll", FileToOpen)
        End If
        ' The output path reuses the extracted file name under the AimPr folder.
        FileToSave = AppDir & "AimPr\" & FileToOpen

        Dim frmimp As Imprimir
        ' answer is read after the extraction, so a value of 255 stops the routine with the
        ' missing-PDF message before the print form is used.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        frmimp = Imprimir
        frmimp.InitializePDFControl()
        Imprimir.ProgressBar1.Value = 10
        ' SSFormatP formats the employer identification number from SysDatos before it goes near
        ' the top left of the voucher.
        b = SSFormatP(SysDatos.sNumPatSS)
        cux = 80
        cuy = 629
        frmimp.PrintText()
        ' The amount is formatted to two decimals, and ParseNumTwoParts splits it into valor and
        ' valor1. These are printed right-aligned against two separate x positions.
        b = FormatNumber(frm.un16.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        ParseNumTwoParts(b, valor, valor1)
        cuy = 622
        b = valor
        cux = 455
        frmimp.PrintAlignRight()
        b = valor1
        cux = 476
        frmimp.PrintAlignRight()
        cux = 270
        cuy = 653
        b = SysDatos.sNombrePat
        Call frmimp.PrintText()
        ' Trim removes padding from each address line, so only one space separates them.
        b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
        cuy = 677
        frmimp.PrintText()
        b = SysDatos.sZipP
        ' ZipChange works on b, so the result is copied into c before b is rebuilt as the city and
        ' country line.
        ZipChange(b)
        c = b
        b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & c
        cuy = 715
        frmimp.PrintText()

        ' The progress bar is shown full while PrintNow runs and is cleared afterward.
        frmimp.ProgressBar1.Value = 100
        frmimp.PrintNow()
        frmimp.ProgressBar1.Value = 0
        frmimp = Nothing

    End Sub

    Public Sub Print943CuponV(frm As Contribuciones943)
        ' EnIng is true only for 2026 with Compdata.ImpIng equal to 1. Earlier years have only a
        ' Spanish voucher, so the flag also chooses the coordinate set below.
        Dim EnIng As Boolean = AnoInUse = 2026 AndAlso Compdata.ImpIng = 1
        If AnoInUse = 2026 Then
            FileToOpen = If(EnIng, "Forma 943 EN V.pdf", "Forma 943 SP V.pdf")
            Call UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
        End If
        If AnoInUse = 2025 Then
            FileToOpen = "F943PR-sp-2025-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        End If
        If AnoInUse = 2024 Then
            FileToOpen = "F943PR-sp-2024-V.pdf"
            Call UnzipFile(AppDir & "AimPFiles\Imp94x24.dll", FileToOpen)
        End If
        FileToSave = AppDir & "AimPr\" & FileToOpen

        Dim frmimp As Imprimir
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        frmimp = Imprimir
        frmimp.InitializePDFControl()
        frmimp.ProgressBar1.Value = 50
        '@@Para Cupon 
        If EnIng Then
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 80
            cuy = 630
            frmimp.PrintText()
            b = FormatNumber(frm.un40.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            ParseNumTwoParts(b, valor, valor1)
            cuy = 630
            b = valor
            cux = 440
            frmimp.PrintAlignRight()
            b = valor1
            cux = 471
            frmimp.PrintAlignRight()
            cux = 230
            cuy = 657
            b = SysDatos.sNombrePat
            frmimp.PrintText()
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 681
            frmimp.PrintText()
            b = SysDatos.sZipP
            ZipChange(b)
            c = b
            b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & c
            cuy = 705
            frmimp.PrintText()
        Else
            b = SSFormatP(SysDatos.sNumPatSS)
            cux = 80
            cuy = 620
            frmimp.PrintText()
            ' un40 supplies the amount, which is split and right-aligned as in the English branch.
            b = FormatNumber(frm.un40.Value, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            ParseNumTwoParts(b, valor, valor1)
            cuy = 620
            b = valor
            cux = 440
            frmimp.PrintAlignRight()
            b = valor1
            cux = 471
            frmimp.PrintAlignRight()
            cux = 230
            cuy = 647
            b = SysDatos.sNombrePat
            frmimp.PrintText()
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 670
            frmimp.PrintText()
            b = SysDatos.sZipP
            ZipChange(b)
            c = b
            b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & c
            cuy = 694
            frmimp.PrintText()
        End If

        frmimp.ProgressBar1.Value = 100
        frmimp.PrintNow()
        frmimp.ProgressBar1.Value = 0
        frmimp = Nothing
    End Sub

#End Region

End Module
