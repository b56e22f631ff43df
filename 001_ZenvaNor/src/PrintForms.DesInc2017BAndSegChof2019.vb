Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid

Partial Module PrintForms

    ''' <summary>
    ''' Lists every employee with a positive wage total for the chosen quarter. It loads all
    ''' Empleados rows, then for each distinct Codigo sums TotalPagos from Nominas within the
    ''' quarter and prints one line per employee.
    ''' </summary>
    Sub PrintDesInc2017B(ByVal frm As ContribucionesDesInc)
        ' Quarter bounds are the year in AnoInUse followed by month and day, so the third quarter
        ' gives the year plus 0701 and the year plus 0930. These are the inclusive bounds of the
        ' BETWEEN below. If no option is checked, valor1 and valor2 keep their earlier values.
        If (frm.rbT1.Checked) Then
            valor1 = AnoInUse & "0101"
            valor2 = AnoInUse & "0331"
        End If
        If (frm.rbT2.Checked) Then
            valor1 = AnoInUse & "0401"
            valor2 = AnoInUse & "0630"
        End If
        If (frm.rbT3.Checked) Then
            valor1 = AnoInUse & "0701"
            valor2 = AnoInUse & "0930"
        End If
        If (frm.rbT4.Checked) Then
            valor1 = AnoInUse & "1001"
            valor2 = AnoInUse & "1231"
        End If
        Dim dsEmpleados As DataSet = New DataSet("Empleados")
        Dim cnEmpleados As New MySqlConnection(ConnString)
        Dim cmdEmpleados As MySqlCommand = cnEmpleados.CreateCommand()
        cmdEmpleados.CommandText = "SELECT * FROM Empleados"
        cnEmpleados.Open()
        Using daEmpleados As New MySqlDataAdapter
            daEmpleados.SelectCommand = cmdEmpleados
            daEmpleados.Fill(dsEmpleados)
            b = dsEmpleados.Tables(0).Rows.Count
        End Using
        cnEmpleados.Close()
        flagi = False
        FileToOpen = "NoBorrar.pdf"
        UnzipFile(AppDir + "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir + "AimPr\" & FileToOpen
        ' An answer of 255 means the template could not be extracted, so nothing is printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        ' Flg(1) tells whether a document is already open. The first time, the control is
        ' initialized; otherwise another template page is appended and becomes the current page.
        If (Flg(1) = False) Then
            Imprimir.InitializePDFControl()
        Else
            Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            Imprimir.PdfPrinter.Document.CurrentPageNo += 1
        End If
        PrintDesempleoAPage(frm)
        ProcessDialog.ShowProcess()
        i = 0
        Dim Lista As New List(Of String)
        cuy = 90
        Temp = 0
        Dim codigoEmpleado As String
        codigoEmpleado = ""
        cnEmpleados.Open()
        Try
        For Each oDataRow0 As DataRow In dsEmpleados.Tables(0).Rows
            i2 += 1
            ' Every 20 rows the message loop runs so the process dialog can set flagi. When flagi
            ' is set, the run stops with answer 92 and PrintNow is never reached.
            If (i2 >= 20) Then
                i2 = 0
                System.Windows.Forms.Application.DoEvents()
                If (flagi = True) Then
                    answer = 92
                    cnEmpleados.Close()
                    ProcessDialog.Dispose()
                    Exit Sub
                End If
            End If
            codigoEmpleado = oDataRow0.Item("Codigo")
            ProcessDialog.Label1.Text = codigoEmpleado
            ProcessDialog.Refresh()
            System.Windows.Forms.Application.DoEvents()
            Em1 = oDataRow0.Item("Nombre")
            Em2 = oDataRow0.Item("Inicial")
            Em3 = oDataRow0.Item("ApellidoPat")
            Em4 = oDataRow0.Item("ApellidoMat")
            ESs = SSFormatE(oDataRow0.Item("SegSoc"))
            ' Linear search of the codes already handled. A repeated Codigo jumps to L1, so each
            ' employee appears only once. The loop reuses the shared counter i.
            Try
                For i = 0 To Lista.Count - 1
                    If Lista.Item(i) = codigoEmpleado Then GoTo L1
                Next i
            Catch
                GoTo L1
            End Try
            Lista.Add(codigoEmpleado)
            Using cm1 As MySqlCommand = cnEmpleados.CreateCommand
                cm1.CommandText = "SELECT SUM(TotalPagos) AS TPagos FROM Nominas WHERE CodigoNM=@codigo AND FechaNM BETWEEN @desde AND @hasta"
                cm1.Parameters.AddWithValue("@codigo", codigoEmpleado)
                cm1.Parameters.AddWithValue("@desde", valor1)
                cm1.Parameters.AddWithValue("@hasta", valor2)
                rd = cm1.ExecuteReader
                rd.Read()
                Try
                    ' SUM returns NULL when the employee has no payroll rows in the range, and
                    ' that becomes 0 here. A read error skips the employee.
                    TPagos = IIf(IsDBNull(rd.Item("TPagos")), 0, rd.Item("TPagos"))
                Catch
                    rd.Close()
                    GoTo L1
                End Try
                rd.Close()
            End Using
            ' Employees with a zero or negative total are skipped and do not count toward the
            ' page's rows.
            If TPagos <= 0 Then
            Else
                With Imprimir
                    ' Rows start at 90 and move down 14 units each, so the 48th row lands at 90 +
                    ' 48 × 14 = 762 before a new page starts.
                    cuy = cuy + 14
                    b = ESs
                    cux = 35
                    .PrintText()
                    b = Em3 + " " + Em4 + " " + Em1 + " " + Em2
                    cux = 200
                    .PrintText()
                    b = FormatNumber(TPagos, 2)
                    cux = 440
                    .PrintAlignRight()
                    Temp += 1
                    .ProgressBar1.PerformStep()
                    .Refresh()
                    ' After 48 rows a fresh template page is appended, its header drawn, and the
                    ' row position and counter reset.
                    If (Temp = 48) Then
                        .PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        .PdfPrinter.Document.CurrentPageNo += 1
                        PrintDesempleoAPage(frm)
                        cuy = 90
                        Temp = 0
                    End If
                End With
            End If
L1:
120:
        Next
        Finally
            cnEmpleados.Close()
        End Try
        ProcessDialog.Dispose()
        Imprimir.PrintNow()
    End Sub

    ''' <summary>
    ''' Draws a page header: the employer name, each of the first ten characters of sNumPatDes at
    ''' 10-unit steps from x 20 to 110, the quarter label, the title, and column headings between
    ''' two rules of 108 equals signs. The totals go at x 450.
    ''' </summary>
    Sub PrintDesempleoAPage(ByVal frm As ContribucionesDesInc)
        With Imprimir
            PTy = 1
            cux = 20
            b = SysDatos.sNombrePat
            cuy = 10
            .PrintText()
            b1 = SysDatos.sNumPatDes
            cuy = 25
            ' Mid returns an empty string past the end of the text, so a shorter number leaves the
            ' remaining boxes blank.
            b = Mid(b1, 1, 1)
            cux = 20
            .PrintText()
            b = Mid(b1, 2, 1)
            cux = 30
            .PrintText()
            b = Mid(b1, 3, 1)
            cux = 40
            .PrintText()
            b = Mid(b1, 4, 1)
            cux = 50
            .PrintText()
            b = Mid(b1, 5, 1)
            cux = 60
            .PrintText()
            b = Mid(b1, 6, 1)
            cux = 70
            .PrintText()
            b = Mid(b1, 7, 1)
            cux = 80
            .PrintText()
            b = Mid(b1, 8, 1)
            cux = 90
            .PrintText()
            b = Mid(b1, 9, 1)
            cux = 100
            .PrintText()
            b = Mid(b1, 10, 1)
            cux = 110
            .PrintText()
            If frm.rbT1.Checked Then b = "Trimestre " & AnoInUse & "-" & 1
            If frm.rbT2.Checked Then b = "Trimestre " & AnoInUse & "-" & 2
            If frm.rbT3.Checked Then b = "Trimestre " & AnoInUse & "-" & 3
            If frm.rbT4.Checked Then b = "Trimestre " & AnoInUse & "-" & 4
            cuy = 40
            cux = 20
            .PrintText()
            b = "Listado de Salarios de Empleados"
            cuy = 55
            cux = 20
            .PrintText()
            b = StrDup(108, "=")
            cuy = 70
            cux = 20
            .PrintText()
            cuy = 80
            b = "Número Seg Social"
            cux = 30
            .PrintText()
            b = "Apellidos Paterno, Materno y Nombre"
            cux = 190
            .PrintText()
            b = "Salario del trimestre"
            cux = 470
            .PrintText()
            b = StrDup(108, "=")
            cuy = 90
            cux = 20
            .PrintText()
            cux = 450
            b = frm.mNum4.Text
            If frm.mNum1.Text > frm.mNum2.Text And frm.mNum1.Text > frm.mNum3.Text Then b = frm.mNum1.Text
            If frm.mNum2.Text > frm.mNum1.Text And frm.mNum2.Text > frm.mNum3.Text Then b = frm.mNum1.Text
            If frm.mNum3.Text > frm.mNum1.Text And frm.mNum3.Text > frm.mNum3.Text Then b = frm.mNum2.Text
            ' The totals at the top right come from the form's mNum5 and un01 fields, not from the
            ' rows printed on the page.
            b = "Total Empleados en Planilla: " & frm.mNum5.Text
            cuy = 25
            .PrintText()
            b = "Total Salarios: $" & FormatNumber(frm.un01.Value, 2)
            cuy = 40
            .PrintText()
        End With
    End Sub
    ''' <summary>
    ''' Prints the same listing from frm.UltraGrid1 instead of the database. Cell 0 is the social
    ''' security number, cells 1 to 4 the name parts, and cell 5 the wage, right-aligned at x 450.
    ''' </summary>
    Sub PrintDesInc2017BM(ByVal frm As ContribucionesDesInc)
        If (frm.rbT1.Checked) Then
            valor1 = AnoInUse & "0101"
            valor2 = AnoInUse & "0331"
        End If
        If (frm.rbT2.Checked) Then
            valor1 = AnoInUse & "0401"
            valor2 = AnoInUse & "0630"
        End If
        If (frm.rbT3.Checked) Then
            valor1 = AnoInUse & "0701"
            valor2 = AnoInUse & "0930"
        End If
        If (frm.rbT4.Checked) Then
            valor1 = AnoInUse & "1001"
            valor2 = AnoInUse & "1231"
        End If
        Imprimir.ProgressBar1.Minimum = 0
        ' The progress bar maximum is taken from whatever b holds on entry.
        Imprimir.ProgressBar1.Maximum = b
        i2 = 0
        i5 = b / 4
        i5 = CLng(i5)
        flagi = False
        FileToOpen = "NoBorrar.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        If (Flg(1) = False) Then
            Imprimir.InitializePDFControl()
        Else
            Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
            Imprimir.PdfPrinter.Document.CurrentPageNo += 1
        End If
        PrintDesempleoAPage(frm)

        cuy = 90
        Temp = 0
        With frm.UltraGrid1
            b = .Rows.Count - 1
            For Each oRow As UltraGridRow In .Rows
                i2 = oRow.Index
                Try
                    cuy = cuy + 14
                    c = .Rows(i2).Cells(1).Text & " " & .Rows(i2).Cells(2).Text & " " & .Rows(i2).Cells(3).Text & " " & .Rows(i2).Cells(4).Text
                    b = .Rows(i2).Cells(0).Value
                    cux = 35
                    Imprimir.PrintText()
                    b = c
                    cux = 200
                    Imprimir.PrintText()
                    b = .Rows(i2).Cells(5).Value
                    cux = 450
                    Imprimir.PrintAlignRight()
                    Temp += 1
                    ' After 48 rows, Flg(1) is set, a fresh template page is appended, the header is
                    ' drawn again and the row position returns to 90.
                    If (Temp = 48) Then
                        Flg(1) = True
                        Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                        Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                        PrintDesempleoAPage(frm)
                        cuy = 90
                        Temp = 0
                    End If
                Catch ex As Exception
                    RenvoDor.Show(ex.Message, VB.MsgBoxStyle.OkOnly, "Atención")
                    answer = 255
                    Exit Sub
                End Try
            Next
        End With
        Imprimir.PrintNow()
    End Sub
    ''' <summary>
    ''' Fills the quarterly driver's insurance form on its template at fixed coordinates: reference,
    ''' employer name and address, employer number, email, phone, quarter, mSem and the un02 amount.
    ''' </summary>
    Sub PrintSegChof2019P1(ByVal frm As ContribucionesSChof)
        FileToOpen = "SegChoferil-2020.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpSCho19.dll", FileToOpen)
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
            cux = 510
            cuy = 47
            b = "REF:  " & frm.tbRefe.Text
            .PrintReduceText(6)
            cux = 30
            cuy = 233
            b = SysDatos.sNombrePat
            .PrintText2()
            ' The address block starts at x 330, y 260 and moves down cy1 = 12 units per line. The
            ' name is at 260, the street at 272 and the city line at 284.
            cux = 330
            cuy = 260
            cy1 = 12
            b = SysDatos.sNombrePat
            .PrintText2()
            cuy = cuy + cy1
            b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
            .PrintText2()
            b = SysDatos.sZipP
            ' b goes through ZipChange before it is appended after the city and country.
            ZipChange(b)
            cuy = cuy + cy1
            b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & b
            .PrintText2()
            b = SysDatos.sNumPatSch
            cux = 30
            cuy = 269
            .PrintText2()
            b = SysDatos.sEmail
            cuy = 306
            .PrintText()
            b = SysDatos.sTelVoz
            cuy = 342
            .PrintText()
            .ProgressBar1.Value = 60
            cuy = 529
            ' The period is written as the year, ten spaces and the quarter digit.
            If frm.rbT1.Checked Then b = AnoInUse & Space(10) & 1
            If frm.rbT2.Checked Then b = AnoInUse & Space(10) & 2
            If frm.rbT3.Checked Then b = AnoInUse & Space(10) & 3
            If frm.rbT4.Checked Then b = AnoInUse & Space(10) & 4
            cux = 40
            .PrintText2()
            .ProgressBar1.Value = 25
            b = frm.mSem.Text
            cux = 184
            .PrintText2()
            b = FormatNumber(frm.un02.Value, 2)
            cux = 340
            .PrintText2()
            .ProgressBar1.Value = .ProgressBar1.Maximum
            .PrintNow()
        End With
    End Sub

End Module
