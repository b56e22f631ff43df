Imports System.IO
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid

Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the path Udir\ExcelBonoVac\sNombrePat\AnoInUse\Vac. plus ExcelExt, creating each
    ''' folder level as needed. It then writes a header row and one sheet row per grid row, saves,
    ''' quits Excel and opens the saved file.
    ''' </summary>
    Private Sub ProcesarMosVacacionesExcel()
        Dim sFile, FileName As String
        Dim iFile As Short
        FileName = "Vac." & ExcelExt
        sFile = Udir & "\ExcelBonoVac\"
        If Not Directory.Exists(sFile) Then Directory.CreateDirectory(sFile)
        sFile = sFile & SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = sFile
        If Not Directory.Exists(sFile) Then Directory.CreateDirectory(sFile)
        ' Opening the existing file with an exclusive read-write lock fails when another process
        ' holds it; the catch then warns and jumps to 410, so nothing is exported.
        If File.Exists(sFile & FileName) Then
            Try
                iFile = FreeFile()
                FileOpen(iFile, sFile & FileName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(iFile)
            Catch
                MsgId = "W2FileAbiertoEnExcel" : ErrMsgDialog.ShowDialog() : GoTo 410
            End Try
        End If
        If File.Exists(sFile & FileName) Then
            MsgId = "W2ExcelFileExiste" : ErrMsgDialog.ShowDialog()
            ' answer comes back from ErrMsgDialog: 0 cancels, and 1 deletes the old file so SaveAs
            ' can write a new one. Any other value continues without deleting.
            If answer = 0 Then GoTo 410
            If answer = 1 Then File.Delete(sFile & FileName)
        End If
        FileToSave = sFile & FileName
        ' i2 is the last sheet row: header in row 1 plus one row per grid row. For 25 grid rows,
        ' i2 is 26 and Maximum is 28. The loop makes 26 steps in all, counting the first one
        ' below, and the bar is then forced to 28 after the loop.
        i2 = UltraGrid1.Rows.Count + 1
        Label8.Visible = True
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        tbCodigo.Visible = False
        lbExplic.Visible = False
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)
        oSheet.Range("A1", "I1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("D" & 2, "I" & i2).Cells.ColumnWidth = 15
        oSheet.Name = "Vacaciones Acumuladas"
        oSheet.Range("A1").Value() = "Código Empleado"
        oSheet.Range("A1").EntireColumn.ColumnWidth = 30
        oSheet.Range("B1").Value() = "Nombre Empleado"
        oSheet.Range("B1").EntireColumn.ColumnWidth = 30
        oSheet.Range("C1").Value() = "Fecha Ingreso"
        oSheet.Range("C1").EntireColumn.ColumnWidth = 14
        oSheet.Range("C2", "C" & i2).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("D1").Value() = "Puesto"
        oSheet.Range("E1").Value() = "Departamento"
        oSheet.Range("F1").Value() = "Proyecto"
        oSheet.Range("G1").Value() = "Categoria"
        oSheet.Range("H1").Value() = "Hras Vac"
        oSheet.Range("I1").Value() = "Hrs Enf"
        ' i3 is the sheet row being written, starting just below the header.
        i3 = 2
        Application.DoEvents()
        Try
            With UltraGrid1
                ' A row count is never negative, so this block always runs. An empty grid yields a
                ' workbook with only the header row.
                If .Rows.Count > -1 Then
                    Dim oRow As UltraGridRow
                    Dim oEnumerator = .Rows.GetEnumerator
                    While oEnumerator.MoveNext()
                        oRow = oEnumerator.Current
                        ' i2 is reused here as the grid row index, so its earlier meaning as the
                        ' last sheet row ends. Cells 0 to 8 map in order to columns A to I.
                        i2 = oRow.Index
                        oSheet.Range("A" & i3).Value() = .Rows(i2).Cells(0).Value
                        oSheet.Range("B" & i3).Value() = .Rows(i2).Cells(1).Value
                        oSheet.Range("C" & i3).Value() = .Rows(i2).Cells(2).Value
                        oSheet.Range("D" & i3).Value() = .Rows(i2).Cells(3).Value
                        oSheet.Range("E" & i3).Value() = .Rows(i2).Cells(4).Value
                        oSheet.Range("F" & i3).Value() = .Rows(i2).Cells(5).Value
                        oSheet.Range("G" & i3).Value() = .Rows(i2).Cells(6).Value
                        oSheet.Range("H" & i3).Value() = .Rows(i2).Cells(7).Value
                        oSheet.Range("I" & i3).Value() = .Rows(i2).Cells(8).Value
                        i3 = i3 + 1
                        ProgressBar1.PerformStep()
                        ' Refresh repaints the form so the progress bar advances visibly while the
                        ' loop holds the UI thread.
                        Refresh()
                    End While
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The workbook is saved and closed before Excel is quit, and the file is then
                    ' opened through Process.Start using the shell association for its extension.
                    oBook.SaveAs(FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()

                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label8.Visible = False
                    Process.Start(FileToSave)
                End If
            End With
        Catch ex As Exception
            ' On any failure the progress display is hidden, the message is shown and answer is
            ' set to 5 before leaving, so the completion message and the code at 410 are skipped.
            ProgressBar1.Visible = False
            Label8.Visible = False
            CerrarExcelSinSalvar(oBook, oExcel)
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 5
            Exit Sub
        End Try
        b = Fder
        MsgId = "FinExpExcel" : ErrMsgDialog.ShowDialog()
410:

        ' Reached after a successful export and from both GoTo 410 exits, so the progress display
        ' is hidden on each of those paths.
        ProgressBar1.Visible = False
        Label8.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' A click on any of the four ck controls returns the screen to its starting state.
    ''' </summary>
    Private Sub resetScr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ck1.Click, ck2.Click, ck3.Click, ck4.Click
        ResetScr()
    End Sub

    ''' <summary>
    ''' Clears the grid, hides the code list, the follow-up buttons and Label2, empties the code
    ''' box, and restores the button caption and the bonus grid heading. UnSolo is set back to
    ''' False.
    ''' </summary>
    Private Sub ResetScr()
        ClearGridMain()
        ub3.Text = "Procesar"
        lbCodigos.Visible = False
        tbCodigo.Text = ""
        ub5.Visible = False
        ub7.Visible = False
        UltraGrid1.DisplayLayout.Bands(0).Header.Caption = "BONO DE NAVIDAD"
        Label2.Visible = False
        UnSolo = False
    End Sub

    ''' <summary>
    ''' Each Imprimir call is preceded by setting b to the text and cux and cuy to the position.
    ''' Title lines are centred at x 350, while the column captions and their underline both sit at
    ''' y 72.
    ''' </summary>
    Private Sub PrintHeadingVacaciones()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format$(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()
        b = "Listado de Vacaciones y Enfermedad por Empleado"
        cuy = 50
        Imprimir.PrintAlignCenter2()
        b = New String("_", 154)
        cux = 10
        cuy = 52
        Imprimir.PrintText2()

        ' cux is still 10 from the rule above. The blanks in this caption line place each title
        ' roughly over the x positions used for rows in PrintAlReaderVacaciones, so moving a
        ' column there means respacing this string.
        b = "      Código del Empleado                                      Nombre del Empleado                           Fecha Ingreso              Puesto                               Departamento                          Proyecto                       Categoría                  Horas Vac       Horas Enf"
        cuy = 72
        Imprimir.PrintReduceText(7)
        b = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub

    ''' <summary>
    ''' Unzips the page template NoBorrarLS.pdf from ImpEsp.dll into AimPr, and stops with a message
    ''' if answer is 255 afterwards. It then prints the heading and one line per grid row.
    ''' </summary>
    Private Sub PrintAlReaderVacaciones()
        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\" & "ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF" : ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Imprimir.InitializePDFControl()
        PrintHeadingVacaciones()
        cy1 = 10
        cuy = 80
        i3 = 0
        With Me.UltraGrid1
            Dim oRow As UltraGridRow
            Dim oEnumerator = .Rows.GetEnumerator
            While oEnumerator.MoveNext()
                oRow = oEnumerator.Current
                i2 = oRow.Index
                ' After 49 rows on a page, the next row appends page 1 of the template, moves to
                ' it, reprints the heading and resets the count. The heading leaves cuy at 72, so
                ' that row prints at 72 + 6 + 10 = 88, against 90 on the first page.
                If i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo = Imprimir.PdfPrinter.Document.CurrentPageNo + 1
                    PrintHeadingVacaciones()
                    cuy = cuy + 6
                    i3 = 0
                End If
                ' Rows are 10 units apart, so the first row lands at 80 + 10 = 90.
                cuy = cuy + cy1
                i3 = i3 + 1
                b = .Rows(i2).Cells(0).Value
                cux = 14
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(1).Value
                cux = 160
                Imprimir.PrintReduceText(7)
                ' From this column on, Text is used, giving the grid's displayed, formatted value
                ' rather than the raw Value.
                b = .Rows(i2).Cells(2).Text
                cux = 300
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(3).Text
                ' A Puesto longer than 20 characters is cut to its first 18, while one of 19 or 20
                ' characters prints whole.
                If b.Length > 20 Then
                    b = b.Substring(0, 18)
                End If
                cux = 360
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(4).Text
                cux = 450
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(5).Text
                cux = 550
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(6).Text
                cux = 610
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(7).Text
                cux = 640
                ' Both hour columns are right-aligned, at x 640 and x 690.
                Imprimir.PrintAlignRightReduceNum(7)
                b = .Rows(i2).Cells(8).Text
                cux = 690
                Imprimir.PrintAlignRightReduceNum(7)
            End While
        End With
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()
    End Sub


    ''' <summary>
    ''' Same positions as PrintHeadingVacaciones, but with the bonus title and captions that end
    ''' with salary, accrued hours and bonus.
    ''' </summary>
    Private Sub PrintHeadingBono()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format$(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()
        b = "Listado de Bono de Navidad"
        cuy = 50
        Imprimir.PrintAlignCenter2()
        b = New String("_", 154)
        cux = 10
        cuy = 52
        Imprimir.PrintText2()

        b = "      Código del Empleado                                      Nombre del Empleado                     Fecha Ingreso              Puesto                            Departamento                      Proyecto                         Categoría              Salario/Sueldo   Hrs Acum     Bono"
        cuy = 72
        Imprimir.PrintReduceText(7)
        b = New String("_", 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub
End Class
