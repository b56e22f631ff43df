Imports Microsoft.VisualBasic
Imports System
Imports Infragistics.Win.UltraWinGrid
Imports Gnostice.PDFOne
Imports System.Drawing

Partial Module PrintForms
    Structure CkFileS
        Dim tPos As Integer
        Dim lPos As Integer
        Dim nCampo As String
        Dim EnQueParte As Integer
        Dim Widt As Integer
    End Structure


    Public Sub PrintDatosEmpleadosTodos()
        Variables.FileToOpen = "NoBorrar.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        ' FileToSave is the file that every extra sheet copies page 1 from, so each appended page
        ' starts from the same blank template as the first.
        FileToSave = AppDir & "AimPr\" & Variables.FileToOpen
        ' An answer of 255 after the unzip is treated as failure: the error dialog is shown and
        ' nothing is drawn or printed.
        If Variables.answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            ' PTy and the four zero margins are assigned before InitializePDFControl, in the same
            ' order that PrintAuditoriaPDF uses.
            Variables.PTy = 1
            Variables.MargL = 0 : Variables.MargR = 0 : Variables.MargT = 0 : Variables.MargB = 0
            Imprimir.InitializePDFControl()
            Dim pdf As PDFDocument = Imprimir.PdfPrinter.Document
            Dim fTitleBold As New PDFFont(StdType1Font.CourierBold, 14)
            'create a standard font
            Dim fTitle As New PDFFont(StdType1Font.CourierBold, 10)
            'create a standard font
            Dim f9 As New PDFFont(StdType1Font.CourierBold, 7)
            Dim f8 As New PDFFont(StdType1Font.Courier, 8)
            Dim maxIndex As Integer = EmpleadosMostrarDatos.lbCodigos.Items.Count
            ' With no codes in lbCodigos the routine returns here, so nothing is drawn and
            ' PrintNow is never reached.
            If maxIndex = 0 Then Exit Sub
            Dim i As Integer = 0
            Dim c As Integer = 1
            ' Codes are taken three at a time, one page per group; with 5 codes the first pass
            ' covers codes 1-3 and the second, at i = 3, covers codes 4 and 5.
            While i < maxIndex
                EmpleadosMostrarDatos.Codigo1 = EmpleadosMostrarDatos.lbCodigos.Items(i).ToString
                If i + 1 < maxIndex Then
                    EmpleadosMostrarDatos.Codigo2 = EmpleadosMostrarDatos.lbCodigos.Items(i + 1).ToString
                Else
                    ' Short groups are padded by repeating the last real code, so Codigo2 and
                    ' Codigo3 are never left over from the previous group.
                    EmpleadosMostrarDatos.Codigo2 = EmpleadosMostrarDatos.Codigo1
                End If
                If i + 2 < maxIndex Then
                    EmpleadosMostrarDatos.Codigo3 = EmpleadosMostrarDatos.lbCodigos.Items(i + 2).ToString
                Else
                    EmpleadosMostrarDatos.Codigo3 = EmpleadosMostrarDatos.Codigo2
                End If

                ' Runs only after Codigo1 to Codigo3 hold the current group, and the blanking
                ' below then overwrites UltraGrid2's columns for any padded slot.
                EmpleadosMostrarDatos.ShowDatosEmpleados3()

                ' Clears the columns that only hold a repeated code, so a final group of 2 shows
                ' Empleado 3 empty instead of a second copy of the last employee.
                If i + 1 >= maxIndex Then
                    For Each row As UltraGridRow In EmpleadosMostrarDatos.UltraGrid2.Rows
                        row.Cells("Empleado 2").Value = ""
                    Next
                End If
                If i + 2 >= maxIndex Then
                    For Each row As UltraGridRow In EmpleadosMostrarDatos.UltraGrid2.Rows
                        row.Cells("Empleado 3").Value = ""
                    Next
                End If

                ' c counts pages; page 1 uses the page already loaded by InitializePDFControl, and
                ' each later group appends template page 1 and moves CurrentPageNo onto it before
                ' writing.
                If c > 1 Then
                    pdf.AppendPagesFrom(Variables.FileToSave, CStr(1))
                    pdf.CurrentPageNo = pdf.CurrentPageNo + 1
                End If
                pdf.WriteText(SysDatos.sNombrePat, fTitleBold, New Rectangle(25, 25, 562, 18), 1.0)

                ' Pagina 
                pdf.WriteText("DATOS DE EMPLEADOS", fTitle, New Rectangle(25, 48, 562, 15), 1.0)
                pdf.WriteText("Impreso: " & Date.Now.ToString("MM/dd/yyyy"), f8, 480, 68)

                Dim yLoc As Integer = 92
                Dim d As String
                Dim e1 As String
                Dim e2 As String
                Dim e3 As String

                pdf.WriteText("Descripción", f9, New Rectangle(25, yLoc, 125, 12), 0)
                ' Column labels are numbered by position in the list, so the second page reads
                ' Empleado 4, 5 and 6 even when the last of those columns was blanked.
                pdf.WriteText("Empleado " & CStr(i + 1), f9, New Rectangle(150, yLoc, 145, 12), 0)
                pdf.WriteText("Empleado " & CStr(i + 2), f9, New Rectangle(295, yLoc, 145, 12), 0)
                pdf.WriteText("Empleado " & CStr(i + 3), f9, New Rectangle(440, yLoc, 145, 12), 0)

                yLoc = yLoc + 16
                ' Every row of UltraGrid2 goes on the same page, starting at y = 108 and stepping
                ' 13 points, with Nothing cells written as empty text.
                For Each row As UltraGridRow In EmpleadosMostrarDatos.UltraGrid2.Rows
                    d = If(row.Cells("Descripción").Value Is Nothing, "", row.Cells("Descripción").Value.ToString())
                    e1 = If(row.Cells("Empleado 1").Value Is Nothing, "", row.Cells("Empleado 1").Value.ToString())
                    e2 = If(row.Cells("Empleado 2").Value Is Nothing, "", row.Cells("Empleado 2").Value.ToString())
                    e3 = If(row.Cells("Empleado 3").Value Is Nothing, "", row.Cells("Empleado 3").Value.ToString())

                    pdf.WriteText(d, f8, New Rectangle(25, yLoc, 125, 12), 0)
                    pdf.WriteText(e1, f8, New Rectangle(150, yLoc, 145, 12), 0)
                    pdf.WriteText(e2, f8, New Rectangle(295, yLoc, 145, 12), 0)
                    pdf.WriteText(e3, f8, New Rectangle(440, yLoc, 145, 12), 0)

                    yLoc = yLoc + 13
                Next

                i = i + 3
                c = c + 1
            End While
            ' PrintNow runs once, after every group has been written into the same document.
            Imprimir.PrintNow()
        End If
    End Sub

    Public Sub PrintMostrarDetalle(ByVal Grid As UltraGrid)
        NomProcess.CerrarSumatraYBorrarPDF()
        Variables.FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & Variables.FileToOpen
        If Variables.answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
        Else
            Imprimir.InitializePDFControl()
            PrintHeadingMostrarDetalle()
            ' cuy starts at 70 and is raised by cy1 before each row, so the first row lands at 80
            ' and row 48 at 550.
            Variables.cy1 = 10 : Variables.cuy = 70 : Variables.i3 = 0
            For Each r As UltraGridRow In Grid.Rows
                ' The check runs before a row is drawn, so a page holds 48 rows; row 49 finds i3 =
                ' 48, appends a template page, redraws the heading and restarts at cuy 70.
                If Variables.i3 > 47 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, CStr(1))
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingMostrarDetalle()
                    Variables.cuy = 70 : Variables.i3 = 0
                End If
                Variables.cuy = Variables.cuy + Variables.cy1
                Variables.i3 = Variables.i3 + 1
                ' Values reach Imprimir through the shared Variables b, cux and cuy; Mid keeps at
                ' most 20 or 30 characters, and shorter text passes unchanged.
                Variables.b = Mid(r.Cells(0).Text, 1, 20)
                Variables.cux = 10
                Imprimir.PrintReduceText(6)
                Variables.b = Mid(r.Cells(1).Text, 1, 30)
                Variables.cux = 105
                Imprimir.PrintReduceText(6)
                Variables.b = Mid(r.Cells(2).Text, 1, 20)
                Variables.cux = 270
                Imprimir.PrintReduceText(6)
                Variables.b = Mid(r.Cells(3).Text, 1, 30)
                Variables.cux = 365
                Imprimir.PrintReduceText(6)
                Variables.b = Mid(r.Cells(4).Text, 1, 20)
                Variables.cux = 530
                Imprimir.PrintReduceText(6)
                ' Cells 0 to 5 are read by index, so every row of Grid needs at least six cells.
                Variables.b = Mid(r.Cells(5).Text, 1, 30)
                Variables.cux = 625
                Imprimir.PrintReduceText(6)
            Next
            Imprimir.PrintNow()
        End If
    End Sub
    Private Sub PrintHeadingMostrarDetalle()
        ' Company name and title are centred on x = 350 at y 30 and 45, and a rule of 154
        ' underscores at y 55 sits above the first row at 80.
        Variables.cux = 350 : Variables.b = SysDatos.sNombrePat : Variables.cuy = 30 : Imprimir.PrintAlignCenter2()
        Variables.b = "Mostrar Detalle" : Variables.cuy = 45 : Imprimir.PrintAlignCenter2()
        Variables.b = New String("_"c, 154) : Variables.cux = 10 : Variables.cuy = 55 : Imprimir.PrintText2()
    End Sub

    ''' <summary>
    ''' Imprime las filas visibles del grid de Auditoria en PDF.
    ''' Dibuja encabezado (empresa / tipo / fecha) + encabezados de columnas y datos.
    ''' </summary>
    Public Sub PrintAuditoriaPDF(ByVal frm As Auditoria)
        ' The count includes hidden and filtered rows, so a grid whose rows are all hidden passes
        ' this check and goes on to print without any data rows.
        If frm.UltraGrid1.Rows.Count = 0 Then
            RenvoDor.Show("No hay datos para imprimir.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If

        Variables.FileToOpen = "NoBorrar.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & Variables.FileToOpen
        If Variables.answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Variables.PTy = 1
        Variables.MargL = 0 : Variables.MargR = 0 : Variables.MargT = 0 : Variables.MargB = 0
        Imprimir.InitializePDFControl()
        Imprimir.ProgressBar1.Value = 10

        ' Definir columnas según el tipo de vista actual
        Dim modeResumen As Boolean = (frm.UltraComboEditor1.SelectedIndex = 0)
        ' x positions en PDF points (letter, 612pt ancho)
        Dim xPosList As Integer()
        Dim colNames As String()
        Dim colHeaders As String()
        ' Index 0 in UltraComboEditor1 picks the eight-column summary; every other choice picks
        ' the four-column layout, and colNames must match the grid's column keys.
        If modeResumen Then
            xPosList = New Integer() {15, 145, 185, 225, 285, 345, 395, 525}
            colNames = New String() {"Empleado", "PostingsRegulares", "PostingsAgricolas", "Regulares", "Agricolas", "Clasificacion", "Observacion", "Estado"}
            colHeaders = New String() {"Empleado", "Post. Reg.", "Post. Agr.", "Sal. Regulares", "Sal. Agrícolas", "Clasificación", "Observación", "Estado"}
        Else
            xPosList = New Integer() {15, 195, 315, 525}
            colNames = New String() {"Empleado", "Campo", "Observacion", "Estado"}
            colHeaders = New String() {"Empleado", "Campo", "Observación", "Estado"}
        End If

        Try
            With Imprimir
            ' isFirstPage really means a header is due; yLoc = 0 on the first visible row means no
            ' page is appended, while any later header appends template page 1 first.
            Dim isFirstPage As Boolean = True
            Dim yLoc As Integer = 0

            For Each row As UltraGridRow In frm.UltraGrid1.Rows
                ' Only rows the user can see are printed, so the grid's current filtering decides
                ' the report.
                If row.Hidden OrElse row.IsFilteredOut Then Continue For

                If isFirstPage Then
                    If yLoc > 0 Then
                        .PdfPrinter.Document.AppendPagesFrom(Variables.FileToSave, CStr(1))
                        .PdfPrinter.Document.CurrentPageNo = .PdfPrinter.Document.CurrentPageNo + 1
                    End If
                    ' Pag
                    Variables.cux = 240 : Variables.cuy = 20 : Variables.b = SysDatos.sNombrePat : .PrintAlignCenter()
                    Variables.cux = 240 : Variables.cuy = 35 : Variables.b = frm.UltraComboEditor1.Text : .PrintAlignCenter2()
                    Variables.cux = 240 : Variables.cuy = 50 : Variables.b = "Fecha del informe: " & Format(Today, "MM/dd/yyyy") : .PrintAlignCenter()
                    If modeResumen Then
                        Variables.cux = 240 : Variables.cuy = 65 : Variables.b = "Año: " & frm.ComboBox1.Text : .PrintAlignCenter()
                    End If

                    ' headers los nombres normales arriba, guiones abajo dimensionados a cada columna
                    Dim hY As Integer = If(modeResumen, 85, 70)
                    ' In summary mode the header row sits at 85, under the year line at 65;
                    ' otherwise it sits at 70, under the date line at 50.
                    For ci As Integer = 0 To colHeaders.Length - 1
                        Variables.cux = xPosList(ci) : Variables.cuy = hY
                        Variables.b = colHeaders(ci) : .PrintReduceText(7)
                        ' The underline fits the gap to the next column, and the last column uses
                        ' 60; for x 15 to 145 that gives floor(125 / 5) = 25 underscores, and the
                        ' final 60 gives 11.
                        Dim anchoCol As Integer = If(ci < colHeaders.Length - 1, xPosList(ci + 1) - xPosList(ci), 60)
                        Variables.cux = xPosList(ci) : Variables.cuy = hY + 1
                        Variables.b = New String("_"c, Math.Max(1, CInt(Math.Floor((anchoCol - 5) / 5))))
                        .PrintText()
                    Next
                    ' Data starts 15 points under the headers, at 100 in summary mode or 85
                    ' otherwise.
                    yLoc = hY + 15
                    isFirstPage = False
                End If

                ' Data
                For ci As Integer = 0 To colNames.Length - 1
                    Variables.cux = xPosList(ci) : Variables.cuy = yLoc
                    ' A key in colNames that is missing from the grid raises an exception, which
                    ' the Catch below turns into a message.
                    Variables.b = row.Cells(colNames(ci)).Text
                    .PrintReduceText(7)
                Next
                ' Rows step 14 points, and once yLoc passes 740 the next visible row gets a new
                ' page; summary pages hold 46 rows (100 to 730) and detail pages 47 (85 to 729).
                yLoc += 14

                ' Salto de página
                If yLoc > 740 Then
                    isFirstPage = True
                End If
            Next

            End With

        Catch ex As Exception
            ' On any error the routine leaves before PrintNow, so a partly drawn report is never
            ' printed and the progress bar stays at 10.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Exit Sub
        End Try

        ' Progress jumps from 10 to 100 only after every row has been drawn, and is reset to 0
        ' once PrintNow returns.
        Imprimir.ProgressBar1.Value = 100
        Imprimir.PrintNow()
        Imprimir.ProgressBar1.Value = 0
    End Sub

End Module
