Imports MySqlConnector
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter

Partial Module PrintForms

    Public Sub Print941PRAnejoB2026(ByVal frm As Contribuciones941)
        If frm.ck9.Checked = True Then
            FileToOpen = "Form941-24-Anejo B-ING.pdf"
            Call UnzipFile(AppDir + "AimPFiles\" + "Imp94x26.dll", FileToOpen)
        Else
            FileToOpen = "Form941-24-Anejo B-ESP.pdf"
            Call UnzipFile(AppDir + "AimPFiles\" + "Imp94x26.dll", FileToOpen)
        End If
        FileToSave = AppDir + "AimPr\" + FileToOpen
        ' An answer of 255 here means the template was not extracted, so only the missing-file
        ' message is shown and nothing prints.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            ' When ck1 is checked a fresh document is started; otherwise page 1 of the template is
            ' appended and CurrentPageNo advances so the marks below land on the new page.
            If frm.ck1.Checked = True Then
                .InitializePDFControl()
            Else
                CType(.PdfPrinter.Document, CstPDFDoc).AppendPagesFrom(FileToSave, 1)
                With CType(.PdfPrinter.Document, CstPDFDoc)
                    .CurrentPageNo = .CurrentPageNo + 1
                End With
            End If

            ' INICIO DE LAS MARCAS PARA NUMERO PATRONO
            b1 = SysDatos.sNumPatSS
            ' Each employer number digit has its own box, about 25 points apart, with a wider gap
            ' between the second and third digits (179 to 217).
            cuy = 95
            b = Mid(b1, 1, 1)
            cux = 154
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 179
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 217
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 242
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 268
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 294
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 318
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 344
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 369
            .PrintText()
            b = SysDatos.sNombrePat
            cuy = 118
            cux = 138
            .PrintText()
            ' FIN DE LAS MARCAS PARA NUMERO PATRONO
            cuy = 142
            ' Hacer 4 marcas por caracter
            b = Mid(AnoInUse, 1, 1)
            cux = 153
            .PrintText()
            b = Mid(AnoInUse, 2, 1)
            cux = 179
            .PrintText()
            b = Mid(AnoInUse, 3, 1)
            cux = 204
            .PrintText()
            b = Mid(AnoInUse, 4, 1)
            cux = 229
            .PrintText()
            ' Only cuy depends on the chosen quarter, and the X is always at x 423; if no quarter
            ' is checked, cuy keeps 142 from the year row.
            If frm.rbT1.Checked = True Then cuy = 109
            If frm.rbT2.Checked = True Then cuy = 128
            If frm.rbT3.Checked = True Then cuy = 145
            If frm.rbT4.Checked = True Then cuy = 163
            b = "X"
            cux = 423
            .PrintText()
            ' The totals are right-aligned at x 470, in order un32, un33, un34 and un31 from top
            ' to bottom.
            cux = 470
            b = FormatNumber(frm.un32.Value, 2)
            cuy = 282
            .PrintAlignRight()
            b = FormatNumber(frm.un33.Value, 2)
            cuy = 438
            .PrintAlignRight()
            b = FormatNumber(frm.un34.Value, 2)
            cuy = 594
            .PrintAlignRight()
            b = FormatNumber(frm.un31.Value, 2)
            cuy = 720
            .PrintAlignRight()
            Dim regs As New List(Of String)
            'Aqui determino las fechas de inicio y terminación para incluirlos en la consulta SQL
            If frm.rbT1.Checked = True Then
                ' The bounds are the year followed by mmdd, e.g. "20260401" to "20260630" for the
                ' second quarter; the queries compare FechaNm against them inclusively.
                valor1 = AnoInUse + "0101"
                valor2 = AnoInUse + "0331"
            End If
            If frm.rbT2.Checked = True Then
                valor1 = AnoInUse + "0401"
                valor2 = AnoInUse + "0630"
            End If
            If frm.rbT3.Checked = True Then
                valor1 = AnoInUse + "0701"
                valor2 = AnoInUse + "0930"
            End If
            If frm.rbT4.Checked = True Then
                valor1 = AnoInUse + "1001"
                valor2 = AnoInUse + "1231"
            End If

            cu2 = 50
            cu3 = 150
            cu4 = 250
            cu5 = 350
            ' SELECCIONO LAS FECHAS DEL PERIODO TRIMESTRAL PARA PONERLOS EN UN DATAREADER
            sql = "SELECT DISTINCT FechaNM FROM Nominas WHERE FechaNm>=@valor1 AND FechaNm<=@valor2 AND (TotSujSS + TotSujMR)>0 ORDER BY FechaNm"
            Dim conn As New MySqlConnection(ConnString)
            Dim comm As MySqlCommand = conn.CreateCommand
            comm.CommandText = sql
            comm.Parameters.AddWithValue("@valor1", valor1)
            comm.Parameters.AddWithValue("@valor2", valor2)
            conn.Open()

            Try
                ' En todos casos este datareader tiene que estar dimensionado
                ' y leyendo en MySql no mas
                rd = comm.ExecuteReader()
                Do While rd.Read
                    regs.Add(rd.Item("FechaNM"))
                    b += 1
                Loop
                .ProgressBar1.Maximum = regs.Count
                .ProgressBar1.Step = 1
                ' limpiamos
                rd.Close()
                conn.Close()
            Catch ex As Exception
                If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
                conn.Close()
                RenvoDor.Show(ex.Message, , "Atención")
                answer = 255
                Exit Sub
            End Try
            ' El numero de FechaNM dentro del periodo del form 941-x
            ' ahora se lo mandamos.
            Dim cuantos As Long = regs.Count - 1
            For i = 0 To cuantos
                .ProgressBar1.PerformStep()
                c = regs(i)

                ' Sums are reset for each date so each printed line covers only that date's rows.
                TDedFi1 = 0
                TDedFi2 = 0
                TDedFi3 = 0
                ' Colocar Tds y Tds Paginas en Tbl de Print e imprimir las lineas
                sql = "SELECT * FROM Nominas WHERE FechaNm=@fecha"
                comm.CommandText = sql
                ' The command is reused from the date query, so its old parameters are cleared and
                ' the closed connection is reopened.
                comm.Parameters.Clear()
                comm.Parameters.AddWithValue("@fecha", c)
                conn.Open()
                Try
                    rd = comm.ExecuteReader()
                    Do While rd.Read
                        ' Rows are filtered again with the same positive-wage test as the date
                        ' query.
                        If Val(rd.Item("TotSujSS")) + Val(rd.Item("TotSujMr")) > 0 Then
                            TDedFi1 = TDedFi1 + Val(rd.Item("TotSujSS"))
                            TDedFi2 = TDedFi2 + Val(rd.Item("TotSujMr"))
                            TDedFi3 = TDedFi3 + Val(rd.Item("TotSujMr2"))
                        End If
                    Loop
                    ' limpiamos
                    rd.Close()
                    conn.Close()
                    ' Each tax is rounded to cents before summing; e.g. TotSujMr2 of 1,000.00
                    ' times 0.009 gives 9.00 toward TTNeto.
                    TTsSS = TDedFi1 * pSSoPat
                    TTsSS = Math.Round(TTsSS, 2)
                    TTDmr = TDedFi2 * pMedPat
                    TTDmr = Math.Round(TTDmr, 2)
                    TTDma = TDedFi3 * 0.009
                    TTDma = Math.Round(TTDma, 2)
                    TTNeto = TTsSS + TTDmr + TTDma
                    ' c is read as yyyymmdd, so "20260415" gives Mes 4 and Dia 15; a shorter value
                    ' makes CInt throw, which the Catch turns into answer 255 and an early exit.
                    Mes = CInt(Mid(c, 5, 2))
                    Dia = CInt(Mid(c, 7, 2))
                    PrintOneLine()
                Catch ex As Exception
                    If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
                    conn.Close()
                    RenvoDor.Show(ex.Message, , "Atención")
                    answer = 255
                    Exit Sub
                End Try

            Next

            ' The e-file footer prints only when the first five characters of lbNumSom read as a
            ' positive number.
            If Val(Left(frm.lbNumSom.Text, 5)) > 0 Then
                Imprimir.PrintWater()
                cuy = 768
                cux = 20
                b = " EFile: " + "Número Sumisión y Fecha: " + frm.lbNumSom.Text + " " + frm.lbNumSomN.Text
                .PrintReduceText(6)
            End If
            ' The bar is filled before printing and reset to zero after PrintNow.
            .ProgressBar1.Value = .ProgressBar1.Maximum
            .PrintNow()
            .ProgressBar1.Value = 0
        End With
    End Sub

End Module
