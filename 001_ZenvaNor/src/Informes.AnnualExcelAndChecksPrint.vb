Imports System.IO
Imports Infragistics.Win

Partial Public Class Informes
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds the path
    ''' Udir\ExcelInformes\&lt;sNombrePat&gt;\&lt;AnoInUse&gt;\InfAnualNom.&lt;ExcelExt&gt; and
    ''' creates each missing folder.
    ''' </summary>
    Private Sub ProcesarMosAnualNominaExcel()
        Dim Fd As String
        Fd = Udir & "\" & "ExcelInformes\"
        If Directory.Exists(Fd) = False Then Directory.CreateDirectory(Fd)
        Fd = Fd & SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = Fd
        If Directory.Exists(Fd) = False Then Directory.CreateDirectory(Fd)
        Fd = Fd & "InfAnualNom." & ExcelExt
        ' Opening the file with LockReadWrite fails while another process holds it open, so the
        ' catch shows a warning and jumps to 410.
        If File.Exists(Fd) Then
            Try
                Dim scrFile As Short
                scrFile = FreeFile()
                FileOpen(scrFile, Fd, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(scrFile)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If
        ' When the file exists, answer 0 cancels the export and answer 1 deletes the old file
        ' before writing.
        If File.Exists(Fd) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then GoTo 410
            If answer = 1 Then File.Delete(Fd)
        End If
        FileToSave = Fd
        ' Data starts on sheet row 2, so with 10 grid rows i2 is 11 and rows 2 to 11 are
        ' formatted; the progress maximum is then 13.
        i2 = UltraGrid1.Rows.Count + 1
        Label6.Visible = True
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label1.Visible = False
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)
        ' Columns C through N hold the amounts, so they get two decimals and right alignment,
        ' while row 1 holds centered captions.
        oSheet.range("C" & 2, "N" & i2).Cells.NumberFormat = "##,###,###.00"
        oSheet.range("A" & 2, "A" & i2).cells.ColumnWidth = 32
        oSheet.range("B" & 2, "B" & i2).cells.ColumnWidth = 12
        oSheet.range("C" & 2, "N" & i2).cells.ColumnWidth = 12
        oSheet.range("A1", "N1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.range("B2", "B" & i2).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.range("C2", "N" & i2).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlRight
        oSheet.name = "Informe Anual de Nóminas"
        oSheet.Range("A1").Value = "Nombre Empleado"
        oSheet.Range("B1").Value = "Año"
        oSheet.Range("C1").Value = "T.PagTri"
        oSheet.Range("D1").Value = "T.Prop"
        oSheet.Range("E1").Value = "Total Pagos"
        oSheet.Range("F1").Value = "T.SS Ret"
        oSheet.Range("G1").Value = "T.Medic"
        oSheet.Range("H1").Value = "T.SS/Med"
        oSheet.Range("I1").Value = "T.IncTx"
        oSheet.Range("J1").Value = "T.Incap"
        oSheet.Range("K1").Value = "T.SChof"
        oSheet.Range("L1").Value = "T.Otros"
        oSheet.Range("M1").Value = "T.PagNoTr"
        oSheet.Range("N1").Value = "T.Gas Reemb"
        ' i3 is the sheet row being written; it starts below the caption row.
        i3 = 2
        System.Windows.Forms.Application.DoEvents()
        Try
            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each rowus As UltraWinGrid.UltraGridRow In .Rows
                        ' i2 now holds the grid row index and no longer the last sheet row.
                        i2 = rowus.Index
                        ' Grid cells 0 through 13 map in order to sheet columns A through N.
                        oSheet.Range("A" & i3).Value = .Rows(i2).Cells(0).Value
                        oSheet.Range("B" & i3).Value = .Rows(i2).Cells(1).Value
                        oSheet.Range("C" & i3).Value = .Rows(i2).Cells(2).Value
                        oSheet.Range("D" & i3).Value = .Rows(i2).Cells(3).Value
                        oSheet.Range("E" & i3).Value = .Rows(i2).Cells(4).Value
                        oSheet.Range("F" & i3).Value = .Rows(i2).Cells(5).Value
                        oSheet.Range("G" & i3).Value = .Rows(i2).Cells(6).Value
                        oSheet.Range("H" & i3).Value = .Rows(i2).Cells(7).Value
                        oSheet.Range("I" & i3).Value = .Rows(i2).Cells(8).Value
                        oSheet.Range("J" & i3).Value = .Rows(i2).Cells(9).Value
                        oSheet.Range("K" & i3).Value = .Rows(i2).Cells(10).Value
                        oSheet.Range("L" & i3).Value = .Rows(i2).Cells(11).Value
                        oSheet.Range("M" & i3).Value = .Rows(i2).Cells(12).Value
                        oSheet.Range("N" & i3).Value = .Rows(i2).Cells(13).Value
                        i3 = i3 + 1
                        ProgressBar1.PerformStep()
                        Me.Refresh()
                    Next
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The workbook is saved and closed and Excel quits before Process.Start opens
                    ' the saved file.
                    oBook.SaveAs(FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label6.Visible = False
                    Process.Start(FileToSave)
                End If
            End With
        Catch ex As Exception
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label6.Visible = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 5
            Exit Sub
        End Try
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
410:    ProgressBar1.Visible = False
        Label6.Visible = False
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Draws three centered lines at x 350 (y 28, 40, 50), a rule at y 52, the column captions at y
    ''' 72, and a second rule at y 72. The rows printed below must start after y 72.
    ''' </summary>
    Private Sub PrintHeadingCksImpresos()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()
        b = "Listado de Cheques Emitidos"
        cuy = 50
        Imprimir.PrintAlignCenter2()
        b = New String("_"c, 154)
        cux = 10
        cuy = 52
        Imprimir.PrintText2()
        b = "           Nombre Empleado                                Fechas Cheque         Número del Cheque         Cantidad             Departamento                      Proyecto                       Categoria                        Entidad                           Tipo de Nómina"
        cuy = 72
        Imprimir.PrintReduceText(7)
        b = New String("_"c, 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub
    ''' <summary>
    ''' Extracts the template PDF into the AimPr folder and prints one line per grid row until the
    ''' total row.
    ''' </summary>
    Private Sub PrintAlReaderCksImpresos()
        FileToOpen = "NoBorrarLS.pdf"
        UnzipFile(AppDir & "AimPFiles\ImpEsp.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        ' Answer 255 after the extraction means the template PDF is missing, so nothing is
        ' printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Imprimir.InitializePDFControl()
        PrintHeadingCksImpresos()
        ' cy1 is the row spacing; the first row prints at y 90 (80 plus 10).
        cy1 = 10
        cuy = 80
        i3 = 0
        With UltraGrid1
            For Each rowus As UltraWinGrid.UltraGridRow In .Rows
                i2 = rowus.Index
                ' The loop stops at the "Gran Total" row so it is not printed as a detail line.
                If .Rows(i2).Cells(0).Value = "Gran Total" Then Exit For
                ' After 49 rows, page 1 of the template is appended and becomes the current page,
                ' and the heading is redrawn. The heading leaves cuy at 72, plus 6 gives 78, so
                ' the next row prints at 88.
                If i3 > 48 Then
                    Imprimir.PdfPrinter.Document.AppendPagesFrom(FileToSave, 1)
                    Imprimir.PdfPrinter.Document.CurrentPageNo += 1
                    PrintHeadingCksImpresos()
                    cuy = cuy + 6
                    i3 = 0
                End If
                cuy = cuy + cy1
                i3 = i3 + 1
                b = .Rows(i2).Cells(0).Value
                cux = 10
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(1).Text
                cux = 165
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(2).Text
                cux = 246
                Imprimir.PrintReduceText(7)
                b = .Rows(i2).Cells(3).Text
                ' The amount is right-aligned at x 255, and the same x is used for the grand
                ' total.
                cux = 255
                Imprimir.PrintAlignRightReduceNum(7)
                b = .Rows(i2).Cells(4).Text
                ' Text columns are cut to 20 characters (26 for cell 7) so they stay inside their
                ' column width.
                b = Mid(b, 1, 20)
                cux = 360
                Imprimir.PrintReduceText(6)
                b = .Rows(i2).Cells(5).Text
                b = Mid(b, 1, 20)
                cux = 440
                Imprimir.PrintReduceText(6)
                b = .Rows(i2).Cells(6).Text
                b = Mid(b, 1, 20)
                cux = 515
                Imprimir.PrintReduceText(6)
                b = .Rows(i2).Cells(7).Text
                b = Mid(b, 1, 26)
                cux = 595
                Imprimir.PrintReduceText(6)
                b = .Rows(i2).Cells(8).Text
                cux = 696
                Imprimir.PrintReduceText(7)
            Next
            ' The rule is drawn at the y of the last detail row, before cuy advances.
            b = New String("_"c, 154)
            cux = 10
            Imprimir.PrintText2()
            cuy = cuy + cy1 + 2
            ' i2 still holds the index of the row that ended the loop: the "Gran Total" row if one
            ' was found, otherwise the last grid row.
            b = .Rows(i2).Cells(3).Text
            cux = 255
            Imprimir.PrintAlignRightReduceNum(7)
            ' Two rules 1 and 2 units apart under the total give a double underline.
            b = New String("_"c, 154)
            cuy = cuy + 1
            cux = 10
            Imprimir.PrintText2()
            cuy = cuy + 2
            cux = 10
            Imprimir.PrintText2()
        End With
        ' The progress bar is set to full before the document is sent to print.
        Imprimir.ProgressBar1.Value = Imprimir.ProgressBar1.Maximum
        Imprimir.PrintNow()
    End Sub
    ''' <summary>
    ''' Uses the same layout and coordinates as the paycheck heading, with the withholding title and
    ''' its own column captions.
    ''' </summary>
    Private Sub PrintHeadingRetencionNom()
        cux = 350
        b = SysDatos.sNombrePat
        cuy = 28
        Imprimir.PrintAlignCenter2()
        b = "Fecha de este informe: " & Format(Today, "MM/dd/yyyy")
        cuy = 40
        Imprimir.PrintAlignCenter2()
        b = "Listado de Retención de Nóminas"
        cuy = 50
        Imprimir.PrintAlignCenter2()
        b = New String("_"c, 154)
        cux = 10
        cuy = 52
        Imprimir.PrintText2()
        b = "           Nombre Empleado                                    Mes            Total Pagos         Med/SS             Total Reg                      Total Agr                       Medicare                        SSoc Reg             SSoc Agr             Inc Tax           Sinot          SChof"
        cuy = 72
        Imprimir.PrintReduceText(7)
        b = New String("_"c, 154)
        cux = 10
        cuy = 72
        Imprimir.PrintText2()
    End Sub
End Class
