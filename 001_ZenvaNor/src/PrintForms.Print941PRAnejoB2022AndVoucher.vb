Imports MySqlConnector
Imports System.IO.Directory
Imports Ionic.Zip
Imports System.Security.AccessControl
Imports System.Data.SqlClient
Imports Gnostice.PDFOne
Imports Newtonsoft.Json
Imports System.Net.WebRequestMethods
Imports nsoftware.InQB

Partial Module PrintForms
    '=================================================================================================================
    Public Sub Print941PRAnejoB2022(frm As Contribuciones941)
        FileToOpen = "Form941PR-17-B.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpSS17.dll", FileToOpen)

        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' An answer of 255 after UnzipFile means the template could not be made available, so the
        ' user is told and nothing is printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            GoTo 999
        End If
        With Imprimir
            ' With ck1 checked the annex starts a new PDF document; otherwise its page is appended
            ' to the document already loaded in Imprimir.
            If frm.ck1.Checked Then
                .InitializePDFControl()  'Initialize the PDF form
            Else
                CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                ' Advancing CurrentPageNo sends the following PrintText calls onto the page just
                ' appended instead of the page that was already there.
                CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = CType(Imprimir.PdfPrinter.Document, CstPDFDoc).CurrentPageNo + 1
            End If
            ' Each of the nine characters of the number goes into its own box on row 87, at
            ' hand-tuned x positions; a shorter number leaves the remaining boxes blank because
            ' Mid returns an empty string past the end.
            b1 = SysDatos.sNumPatSS
            cuy = 87 ' SS NUMBER
            b = Mid(b1, 1, 1)
            cux = 134 : .PrintText()
            b = Mid(b1, 2, 1)
            cux = 164 : .PrintText()
            b = Mid(b1, 3, 1)
            cux = 200 : .PrintText()
            b = Mid(b1, 4, 1)
            cux = 228 : .PrintText()
            b = Mid(b1, 5, 1)
            cux = 258 : .PrintText()
            b = Mid(b1, 6, 1)
            cux = 286 : .PrintText()
            b = Mid(b1, 7, 1)
            cux = 314 : .PrintText()
            b = Mid(b1, 8, 1)
            cux = 344 : .PrintText()
            b = Mid(b1, 9, 1)
            cux = 372 : .PrintText()

            ' The contact name is used with rbF1 and the owner name with rbF2; if the chosen field
            ' is blank or neither option is set, an empty string is printed at 132,112.
            b = ""
            If frm.rbF1.Checked Then
                If Trim(SysDatos.sPerCont) <> "" Then b = SysDatos.sPerCont
            End If
            If frm.rbF2.Checked Then
                If Trim(SysDatos.sDuenoNom) <> "" Then b = SysDatos.sDuenoNom
            End If
            cuy = 112
            cux = 132
            .PrintText()
            ' The four year digits share row 136, one box each.
            cuy = 136
            'Ano 
            b = Mid(AnoInUse, 1, 1) : cux = 134 : .PrintText()
            b = Mid(AnoInUse, 2, 1) : cux = 164 : .PrintText()
            b = Mid(AnoInUse, 3, 1) : cux = 193 : .PrintText()
            b = Mid(AnoInUse, 4, 1) : cux = 223 : .PrintText()
            'Descripcion del trimestre
            If frm.rbT1.Checked Then cuy = 110
            If frm.rbT2.Checked Then cuy = 128
            If frm.rbT3.Checked Then cuy = 145
            If frm.rbT4.Checked Then cuy = 163
            b = "X"
            cux = 419 : .PrintText()
            ' The four totals print right-aligned against x 470, so that x marks their right edge,
            ' not their start.
            cux = 470
            b = FormatNumber(frm.un32.Value, 2) : cuy = 282
            .PrintAlignRight()
            b = FormatNumber(frm.un33.Value, 2) : cuy = 438
            .PrintAlignRight()
            b = FormatNumber(frm.un34.Value, 2) : cuy = 594
            .PrintAlignRight()
            'Nomina Total y Contribuciones sobre Nomina
            b = FormatNumber(frm.un31.Value, 2) : cuy = 720
            .PrintAlignRight()

            'GET: Nominas Totals
            '====================================================================================================
            If frm.rbT1.Checked Then
                valor1 = AnoInUse & "0101" : valor2 = AnoInUse & "0331"
            End If
            If frm.rbT2.Checked Then
                valor1 = AnoInUse & "0401" : valor2 = AnoInUse & "0630"
            End If
            If frm.rbT3.Checked Then
                valor1 = AnoInUse & "0701" : valor2 = AnoInUse & "0930"
            End If
            If frm.rbT4.Checked Then
                valor1 = AnoInUse & "1001" : valor2 = AnoInUse & "1231"
            End If
            ' Right-edge x positions of the four day columns that PrintOneLine picks from.
            cu2 = 50 : cu3 = 150 : cu4 = 250 : cu5 = 350
            Dim fechasNomina As New List(Of String)

            ' Only dates with a positive subject total are listed, and each distinct date later
            ' fills one cell on the grid, in date order.
            sql = "SELECT DISTINCT FechaNM FROM Nominas WHERE FechaNm>=@Desde AND FechaNm<=@Hasta AND (TotSujSS + TotSujMR)>0 ORDER BY FechaNm"
            Dim conn = New MySqlConnection(ConnString)
            Dim cmd As MySqlCommand
            cmd = conn.CreateCommand
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@Desde", valor1)
            cmd.Parameters.AddWithValue("@Hasta", valor2)
            conn.Open()
            Try
                b = 0
                rd = cmd.ExecuteReader
                While rd.Read
                    fechasNomina.Add(rd("FechaNM"))
                    b += 1
                End While
                .ProgressBar1.Maximum = b
                .ProgressBar1.Step = 1
                rd.Close() : conn.Close()
            Catch ex As Exception
                If rd IsNot Nothing Then rd.Close()
                conn.Dispose()
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                answer = 255
                GoTo 999
            End Try

            ' Each date gets its own query on the same command; the parameters are cleared first
            ' so that only @Fecha is bound, and the connection closed after the date list is
            ' reopened.
            For i = 0 To fechasNomina.Count - 1
                .ProgressBar1.PerformStep()
                c = fechasNomina(i)
                ' The three sums are reset per date, so every printed cell holds only that payroll
                ' date's amounts.
                TDedFi1 = 0 : TDedFi2 = 0 : TDedFi3 = 0

                sql = "SELECT * FROM Nominas WHERE FechaNm=@Fecha"
                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Fecha", c)
                conn.Open()
                Try
                    reader = cmd.ExecuteReader
                    While reader.Read
                        ' Rows with no subject amount are skipped, matching the filter used to
                        ' list the dates.
                        If Val(reader.Item("TotSujSS")) + Val(reader.Item("TotSujMr")) > 0 Then
                            TDedFi1 += Val(reader.Item("TotSujSS"))
                            TDedFi2 += Val(reader.Item("TotSujMr"))
                            TDedFi3 += Val(reader.Item("TotSujMr2"))
                        End If
                    End While
                    reader.Close() : conn.Close()

                    '=================
                    TTsSS = TDedFi1 * pSSoPat
                    TTsSS = Math.Round(TTsSS, 2)
                    TTDmr = TDedFi2 * pMedPat
                    TTDmr = Math.Round(TTDmr, 2)
                    TTDma = TDedFi3 * 0.009
                    TTDma = Math.Round(TTDma, 2)
                    TTNeto = TTsSS + TTDmr + TTDma

                    '==================================================================================================
                    ' Uno Por Linea
                    '==================================================================================================
                    Mes = Mid(c, 5, 2)
                    Dia = Mid(c, 7, 2)
                    Call PrintOneLine()
                    '=================================================================
                Catch ex As Exception
                    If reader IsNot Nothing Then reader.Close()
                    conn.Dispose()
                    RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                    answer = 255
                    GoTo 999
                End Try
            Next

            ' Val reads the leading digits of the submission text, so a label that starts with
            ' letters or is empty gives 0 and no watermark is printed.
            Dim cho As Double = Val(Left(frm.lbNumSom.Text, 5))
            If cho > 0 Then
                Imprimir.PrintWater()
                cuy = 760 : cux = 20
                ' The submission number and its companion label print in 6-point text near the
                ' bottom-left corner of the page.
                b = " EFile: Número Sumisión y Fecha: " & frm.lbNumSom.Text & " " & frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If
            ' The bar is filled before PrintNow and reset to 0 afterwards, ready for the next
            ' printout.
            .ProgressBar1.Value = .ProgressBar1.Maximum
            .PrintNow()
            .ProgressBar1.Value = 0
        End With
999:
    End Sub
    '=================================================================================================================
    Public Sub Print941PR2024V()
        ' The template follows the year in use: 2026 and later and 2025 each have English and
        ' Spanish versions chosen by ck9, and earlier years share one template.
        If AnoInUse >= 2026 Then
            If Contribuciones941.ck9.Checked Then
                FileToOpen = "Form941-26-V-ING.pdf"
                UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
            Else
                FileToOpen = "Form941-26-V-ESP.pdf"
                UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
            End If
        ElseIf AnoInUse >= 2025 Then
            If Contribuciones941.ck9.Checked Then
                FileToOpen = "Form941-25-V-ING.pdf"
                UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
            Else
                FileToOpen = "Form941-25-V-ESP.pdf"
                UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
            End If
        Else
            FileToOpen = "Form941-24-V.pdf"
            UnzipFile(AppDir & "AimPFiles\Imp94x24.dll", FileToOpen)
        End If

        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            GoTo 999
        End If
        ' Unlike the annex, the voucher always starts a new PDF document and takes its values from
        ' the Contribuciones941 form instance, not from a parameter.
        With Imprimir
            .InitializePDFControl()  'Initialize the PDF form
            Imprimir.ProgressBar1.Value = 10
            ' The employer number prints as one formatted string at 80,629, not digit by digit.
            b = AimFunctions.SSFormatP(SysDatos.sNumPatSS)
            cux = 80
            cuy = 629
            .PrintText()
            '$ Employment taxes----> Nomina Total y Contribuciones sobre Nomina
            b = FormatNumber(Contribuciones941.un41.Value, 2)
            ' The amount is split into two parts that ParseNumTwoParts writes into valor and
            ' valor1; they are right-aligned at x 455 and 476 on row 625.
            AimFunctions.ParseNumTwoParts(b, valor, valor1)
            cuy = 625
            b = valor : cux = 455 : .PrintAlignRight()
            b = valor1 : cux = 476 : .PrintAlignRight()
            ' The quarter boxes form a two-by-two grid: quarters 1 and 2 are in the left column at
            ' y 665 and 695, and quarters 3 and 4 are in the right column at x 141.
            If Contribuciones941.rbT1.Checked Then cuy = 665 : cux = 54
            If Contribuciones941.rbT2.Checked Then cuy = 695 : cux = 55
            If Contribuciones941.rbT3.Checked Then cuy = 665 : cux = 141
            If Contribuciones941.rbT4.Checked Then cuy = 695 : cux = 141
            b = "X"
            .PrintText()
            ' The employer name, address and city lines share x 270 and step down from y 652 to
            ' 674 to 699.
            cux = 270
            cuy = 652
            b = SysDatos.sNombrePat
            .PrintText()
            b = Trim(SysDatos.sDir1P) + " " + Trim(SysDatos.sDir2P)
            cuy = 674
            .PrintText()
            b = SysDatos.sZipP
            ' The formatted zip is read back from b, so ZipChange must change its argument in
            ' place; c keeps that value while b is rebuilt as the city line.
            AimFunctions.ZipChange(b)
            c = b
            b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & c
            cuy = 699
            .PrintText()
            Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
            .PrintNow()
            .ProgressBar1.Value = 0
            GoTo 999
        End With
999:
    End Sub
    '=================================================================================================================
    Public Sub Print941PR2022V()
        Stop
    End Sub
    '=================================================================================================================
    Public Sub Print941PR2021V()
        Stop
    End Sub
    '=================================================================================================================
    Sub PrintOneLine()
        ' The date cells form three blocks, one per month of the quarter, starting at y 254, 410
        ' and 566. Within a block, rows step by 18 points and day d sits in row (d-1) mod 8 and
        ' column (d-1) \ 8 of cu2 to cu5. For example, Mes 4 and Dia 15 fall in the first block's
        ' seventh row (y 362), column cu3 (x 150).
        Select Case Mes
            Case 1, 4, 7, 10
                cuy = 254
                Select Case Dia
                    Case 1 : cux = cu2 : GoTo 10
                    Case 9 : cux = cu3 : GoTo 10
                    Case 17 : cux = cu4 : GoTo 10
                    Case 25 : cux = cu5 : GoTo 10
                End Select
                ' When no case above matches, execution falls through to the next row, so cuy
                ' advances 18 points for each row checked until a case matches.
                cuy = 272
                Select Case Dia
                    Case 2 : cux = cu2 : GoTo 10
                    Case 10 : cux = cu3 : GoTo 10
                    Case 18 : cux = cu4 : GoTo 10
                    Case 26 : cux = cu5 : GoTo 10
                End Select
                cuy = 290
                Select Case Dia
                    Case 3 : cux = cu2 : GoTo 10
                    Case 11 : cux = cu3 : GoTo 10
                    Case 19 : cux = cu4 : GoTo 10
                    Case 27 : cux = cu5 : GoTo 10
                End Select
                cuy = 308
                Select Case Dia
                    Case 4 : cux = cu2 : GoTo 10
                    Case 12 : cux = cu3 : GoTo 10
                    Case 20 : cux = cu4 : GoTo 10
                    Case 28 : cux = cu5 : GoTo 10
                End Select
                cuy = 326
                Select Case Dia
                    Case 5 : cux = cu2 : GoTo 10
                    Case 13 : cux = cu3 : GoTo 10
                    Case 21 : cux = cu4 : GoTo 10
                    Case 29 : cux = cu5 : GoTo 10
                End Select
                cuy = 344
                Select Case Dia
                    Case 6 : cux = cu2 : GoTo 10
                    Case 14 : cux = cu3 : GoTo 10
                    Case 22 : cux = cu4 : GoTo 10
                    Case 30 : cux = cu5 : GoTo 10
                End Select
                cuy = 362
                Select Case Dia
                    Case 7 : cux = cu2 : GoTo 10
                    Case 15 : cux = cu3 : GoTo 10
                    Case 23 : cux = cu4 : GoTo 10
                    Case 31 : cux = cu5 : GoTo 10
                End Select
                cuy = 380
                Select Case Dia
                    Case 8 : cux = cu2 : GoTo 10
                    Case 16 : cux = cu3 : GoTo 10
                    Case 24 : cux = cu4 : GoTo 10
                End Select
            ' The middle month of each quarter uses the same day pattern as the first, shifted
            ' down to start at y 410.
            Case 2, 5, 8, 11
                cuy = 410
                Select Case Dia
                    Case 1 : cux = cu2 : GoTo 10
                    Case 9 : cux = cu3 : GoTo 10
                    Case 17 : cux = cu4 : GoTo 10
                    Case 25 : cux = cu5 : GoTo 10
                End Select
                cuy = 428
                Select Case Dia
                    Case 2 : cux = cu2 : GoTo 10
                    Case 10 : cux = cu3 : GoTo 10
                    Case 18 : cux = cu4 : GoTo 10
                    Case 26 : cux = cu5 : GoTo 10
                End Select
                cuy = 446
                Select Case Dia
                    Case 3 : cux = cu2 : GoTo 10
                    Case 11 : cux = cu3 : GoTo 10
                    Case 19 : cux = cu4 : GoTo 10
                    Case 27 : cux = cu5 : GoTo 10
                End Select
                cuy = 464
                Select Case Dia
                    Case 4 : cux = cu2 : GoTo 10
                    Case 12 : cux = cu3 : GoTo 10
                    Case 20 : cux = cu4 : GoTo 10
                    Case 28 : cux = cu5 : GoTo 10
                End Select
                cuy = 482
                Select Case Dia
                    Case 5 : cux = cu2 : GoTo 10
                    Case 13 : cux = cu3 : GoTo 10
                    Case 21 : cux = cu4 : GoTo 10
                    Case 29 : cux = cu5 : GoTo 10
                End Select
                cuy = 500
                Select Case Dia
                    Case 6 : cux = cu2 : GoTo 10
                    Case 14 : cux = cu3 : GoTo 10
                    Case 22 : cux = cu4 : GoTo 10
                    Case 30 : cux = cu5 : GoTo 10
                End Select
                cuy = 518
                Select Case Dia
                    Case 7 : cux = cu2 : GoTo 10
                    Case 15 : cux = cu3 : GoTo 10
                    Case 23 : cux = cu4 : GoTo 10
                    Case 31 : cux = cu5 : GoTo 10
                End Select
                cuy = 536
                Select Case Dia
                    Case 8 : cux = cu2 : GoTo 10
                    Case 16 : cux = cu3 : GoTo 10
                    Case 24 : cux = cu4 : GoTo 10
                End Select
            ' The last month of each quarter follows the same pattern again, starting at y 566.
            Case 3, 6, 9, 12
                cuy = 566
                Select Case Dia
                    Case 1 : cux = cu2 : GoTo 10
                    Case 9 : cux = cu3 : GoTo 10
                    Case 17 : cux = cu4 : GoTo 10
                    Case 25 : cux = cu5 : GoTo 10
                End Select
                cuy = 584
                Select Case Dia
                    Case 2 : cux = cu2 : GoTo 10
                    Case 10 : cux = cu3 : GoTo 10
                    Case 18 : cux = cu4 : GoTo 10
                    Case 26 : cux = cu5 : GoTo 10
                End Select
                cuy = 602
                Select Case Dia
                    Case 3 : cux = cu2 : GoTo 10
                    Case 11 : cux = cu3 : GoTo 10
                    Case 19 : cux = cu4 : GoTo 10
                    Case 27 : cux = cu5 : GoTo 10
                End Select
                cuy = 620
                Select Case Dia
                    Case 4 : cux = cu2 : GoTo 10
                    Case 12 : cux = cu3 : GoTo 10
                    Case 20 : cux = cu4 : GoTo 10
                    Case 28 : cux = cu5 : GoTo 10
                End Select
                cuy = 638
                Select Case Dia
                    Case 5 : cux = cu2 : GoTo 10
                    Case 13 : cux = cu3 : GoTo 10
                    Case 21 : cux = cu4 : GoTo 10
                    Case 29 : cux = cu5 : GoTo 10
                End Select
                cuy = 656
                Select Case Dia
                    Case 6 : cux = cu2 : GoTo 10
                    Case 14 : cux = cu3 : GoTo 10
                    Case 22 : cux = cu4 : GoTo 10
                    Case 30 : cux = cu5 : GoTo 10
                End Select
                cuy = 674
                Select Case Dia
                    Case 7 : cux = cu2 : GoTo 10
                    Case 15 : cux = cu3 : GoTo 10
                    Case 23 : cux = cu4 : GoTo 10
                    Case 31 : cux = cu5 : GoTo 10
                End Select
                cuy = 692
                Select Case Dia
                    Case 8 : cux = cu2 : GoTo 10
                    Case 16 : cux = cu3 : GoTo 10
                    Case 24 : cux = cu4 : GoTo 10
                End Select
        End Select
        ' A month outside 1 to 12 or a day outside 1 to 31 matches no case, so the method exits
        ' here and nothing is printed for that date.
        Exit Sub
10:
        ' Every matched cell prints the rounded total for the date, right-aligned at the chosen
        ' column edge.
        b = FormatNumber(TTNeto, 2)
        Imprimir.PrintAlignRight()
    End Sub

End Module
