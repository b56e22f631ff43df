Imports MySqlConnector

Partial Module PrintForms

    ''' <summary>
    ''' Fills the first page of the quarterly form from the employer settings, the form's choices
    ''' and each employee code in EmpLista, then prints the whole document. It calls
    ''' SegChoferilMasPaginas whenever the current page's rows are full, so later rows land on an
    ''' appended page.
    ''' </summary>
    Sub PrintSegChof2017P1(ByVal frm As ContribucionesSChof)
        FileToOpen = "SegChoferil-2012.pdf"

        ' Extracts the template named by FileToOpen from the archive under AimPFiles. An answer of
        ' 255 is treated as the template being unavailable, and nothing is printed.
        UnzipFile(AppDir & "AimPFiles\ImpSCho17.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            PTy = 1
            .InitializePDFControl()
            .ProgressBar1.Value = 10
            ' The mark at (46,85) is printed only when ck3 is ticked.
            If frm.ck3.Checked = True Then
                B = "X"
                cuy = 85
                cux = 46
                .PrintText2()
            End If

            ' Prints the employer number one character per box, moving 10 points per character
            ' from x=435 to x=525. The y position is fixed at 135, and only the first ten
            ' characters are used.
            b1 = SysDatos.sNumPatSch
            cuy = 135
            B = Mid(b1, 1, 1)
            cux = 435
            .PrintText2()
            B = Mid(b1, 2, 1)
            cux = 445
            .PrintText2()
            B = Mid(b1, 3, 1)
            cux = 455
            .PrintText2()
            B = Mid(b1, 4, 1)
            cux = 465
            .PrintText2()
            B = Mid(b1, 5, 1)
            cux = 475
            .PrintText2()
            B = Mid(b1, 6, 1)
            cux = 485
            .PrintText2()
            B = Mid(b1, 7, 1)
            cux = 495
            .PrintText2()
            B = Mid(b1, 8, 1)
            cux = 505
            .PrintText2()
            B = Mid(b1, 9, 1)
            cux = 515
            .PrintText2()
            B = Mid(b1, 10, 1)
            cux = 525
            .PrintText2()

            ' Each quarter button sets the printed period end and the yyyyMMdd bounds that the
            ' payroll query filters on. For example, rbT2 with AnoInUse 2023 gives "20230401" to
            ' "20230630". PerID is a module field so that continuation pages can print the same
            ' period.
            If frm.rbT1.Checked = True Then
                PerID = "Marzo 31, " & AnoInUse
                tr1 = AnoInUse & "0101"
                tr2 = AnoInUse & "0331"
            End If
            If frm.rbT2.Checked = True Then
                PerID = "Junio 30, " & AnoInUse
                tr1 = AnoInUse & "0401"
                tr2 = AnoInUse & "0630"
            End If
            If frm.rbT3.Checked = True Then
                PerID = "Septiembre 30, " & AnoInUse
                tr1 = AnoInUse & "0701"
                tr2 = AnoInUse & "0930"
            End If
            If frm.rbT4.Checked = True Then
                PerID = "Diciembre 31, " & AnoInUse
                tr1 = AnoInUse & "1001"
                tr2 = AnoInUse & "1231"
            End If

            B = PerID
            cuy = 181
            cux = 450
            .PrintText2()
            cux = 30
            B = SysDatos.sNombrePat
            cuy = 150
            .PrintText2()
            B = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            cuy = 165
            .PrintText2()
            B = SysDatos.sZipP
            ' B passes through ZipChange before it is appended to the city and country line.
            ZipChange(B)
            B = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & B
            cuy = 180
            .PrintText2()

            .ProgressBar1.Value = 25

            ' Today's date is printed only when the company setting ImpFecHoy equals 1.
            If Compdata.ImpFecHoy = 1 Then
                B = Format(Today, "MM/dd/yyyy")
                cuy = 342
                cux = 476
                .PrintText()
            End If

            B = frm.mSem.Text
            cuy = 247
            cux = 440
            .PrintText2()
            B = FormatNumber(frm.un02.Value, 2)
            cuy = 271
            cux = 430
            .PrintText2()

            .ProgressBar1.Value = 40

            ' The contact block is left blank when rbE3 is checked. Otherwise rbF1 selects the
            ' contact person's name, position and phone, and any other choice selects the owner's.
            If frm.rbE3.Checked = False Then

                If frm.rbF1.Checked = True Then
                    B = frm.tbPerCont.Text
                    b1 = frm.tbPerPos.Text
                    b2 = frm.mTelPCont.Text
                Else
                    B = frm.tbDuenoRep.Text
                    b1 = frm.tbDuenoTit.Text
                    b2 = frm.mDuenoTel.Text
                End If

                cuy = 319
                cux = 300
                .PrintText2()
                B = b1
                cuy = 343
                cux = 100
                .PrintText2()
                B = FormatTel(b2, 0)
                cuy = 343
                cux = 348
                .PrintText2()

            End If

            ' One connection is reused for every employee and opened and closed around each query.
            ' The first employee row starts at y=494 on page one, which holds 10 rows (i4).
            Dim CmdBusca As MySqlCommand
            Dim cnnBusca As New MySqlConnection(ConnString)
            CmdBusca = cnnBusca.CreateCommand
            cuy = 494
            x = 0
            i4 = 10
            For i3 As Integer = 0 To EmpLista.Count - 1
                CodigoActual = EmpLista(i3)

                CmdBusca.CommandText = "SELECT * FROM Empleados WHERE Codigo=@Codigo"
                CmdBusca.Parameters.Clear()
                CmdBusca.Parameters.AddWithValue("@Codigo", CodigoActual)
                ' The first query reads the name parts, the social security number formatted by
                ' SSFormatE, and the license of the current code.
                cnnBusca.Open()
                rd = CmdBusca.ExecuteReader
                rd.Read()
                Em1 = rd.Item("Nombre")
                Em2 = rd.Item("Inicial")
                Em3 = rd.Item("ApellidoPat")
                Em4 = rd.Item("ApellidoMat")
                ESs = SSFormatE(rd.Item("SegSoc"))
                ELi = rd.Item("Licencia")
                rd.Close()
                cnnBusca.Close()

                ' TSema is reset for each employee, so the week count never carries over from the
                ' previous row.
                cnnBusca.Open()
                TSema = 0
                Using CmdBusca2 = cnnBusca.CreateCommand
                    ' Counts and sums only the payroll rows in the quarter that have a positive
                    ' DedSegChof.
                    sql = "SELECT COUNT(*) AS Cnt, SUM(DedSegChof) AS TSChofP FROM Nominas " _
                        & "WHERE CodigoNM=@Codigo AND FechaNM BETWEEN @Desde AND @Hasta AND DedSegChof>0"
                    CmdBusca2.CommandText = sql
                    CmdBusca2.Parameters.AddWithValue("@Codigo", CodigoActual)
                    CmdBusca2.Parameters.AddWithValue("@Desde", tr1)
                    CmdBusca2.Parameters.AddWithValue("@Hasta", tr2)
                    rd = CmdBusca2.ExecuteReader
                    Try
                        rd.Read()
                        Temp = rd.Item("Cnt")
                        ' An employee with no such rows, or any read error, jumps to label 120. No
                        ' row is printed and the row counter x is not advanced, so the next
                        ' employee takes the same line.
                        If Temp = 0 Then
                            rd.Close()
                            GoTo 120
                        End If
                        ' Each 0.50 of deduction counts as one week. For example, a sum of 6.00
                        ' gives 12 weeks, and a sum of 8.00 gives 16, which is then capped at 14.
                        TSChofR = rd.Item("TSChofP") / 0.5
                        If TSChofR > TSema Then TSema = TSChofR
                        If TSema > 14 Then TSema = 14
                    Catch ex As Exception
                        rd.Close()
                        GoTo 120
                    End Try
                    rd.Close()
                End Using
                cnnBusca.Close()

                With Imprimir
                    B = ESs
                    cux = 80
                    .PrintText()
                    B = Em3 & " " & Em4 & " " & Em1 & " " & Em2
                    cux = 230
                    .PrintText()
                    B = ELi
                    cux = 420
                    .PrintText()
                    B = TSema
                    cux = 520
                    .PrintText()

                    .ProgressBar1.PerformStep()

                    x = x + 1
                    ' Once x reaches the page's row limit, a continuation page is appended. The
                    ' limit then becomes 21 and cuy is set to 220. The +25 below puts the new
                    ' page's first row at 245, and the following rows at 270, 295 and so on.
                    If x = i4 Then
                        x = 0
                        SegChoferilMasPaginas()
                        i4 = 21
                        cuy = 220
                    End If
                    cuy = cuy + 25
                End With

120:            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
                If cnnBusca.State = ConnectionState.Open Then cnnBusca.Close()
            Next

            .ProgressBar1.Value = .ProgressBar1.Maximum

            .PrintNow()

        End With

    End Sub

    ''' <summary>
    ''' Appends one continuation page and repeats the employer name, number and period header on it.
    ''' It relies on PerID having been set by PrintSegChof2017P1 first.
    ''' </summary>
    Sub SegChoferilMasPaginas()

        FileToOpen = "SegChoferil-2012-P2.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpSCho17.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        With Imprimir
            ' Moving CurrentPageNo onto the appended page makes the following print calls, and the
            ' caller's next employee rows, write to that page.
            .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            .PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1

            cu0 = 40
            B = SysDatos.sNombrePat
            cuy = 82
            cux = cu0
            .PrintText2()
            ' The same ten-character split as page one, here from x=40 to x=130 in steps of 10 at
            ' y=94.
            b1 = SysDatos.sNumPatSch
            cuy = 94
            B = Mid(b1, 1, 1)
            cux = 40
            .PrintText2()
            B = Mid(b1, 2, 1)
            cux = 50
            .PrintText2()
            B = Mid(b1, 3, 1)
            cux = 60
            .PrintText2()
            B = Mid(b1, 4, 1)
            cux = 70
            .PrintText2()
            B = Mid(b1, 5, 1)
            cux = 80
            .PrintText2()
            B = Mid(b1, 6, 1)
            cux = 90
            .PrintText2()
            B = Mid(b1, 7, 1)
            cux = 100
            .PrintText2()
            B = Mid(b1, 8, 1)
            cux = 110
            .PrintText2()
            B = Mid(b1, 9, 1)
            cux = 120
            .PrintText2()
            B = Mid(b1, 10, 1)
            cux = 130
            .PrintText2()
            B = PerID
            cuy = 106
            cux = cu0
            .PrintText2()
        End With

    End Sub

End Module
