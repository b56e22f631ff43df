Imports System.Security
Imports System.IO
Imports Microsoft.Win32
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path is Udir\ExcelInformes\&lt;sNombrePat&gt;\&lt;AnoInUse&gt;\InfCks.&lt;ExcelExt&gt;, and
    ''' each folder level is created before the next is appended.
    ''' </summary>
    Private Sub ProcesarMosChequesExcel()

        Dim NombreArchivoExcel As String

        ' crear carpeta Excel informes si no existe
        NombreArchivoExcel = Variables.Udir & "\ExcelInformes\"
        If Not Directory.Exists(NombreArchivoExcel) Then Directory.CreateDirectory(NombreArchivoExcel)
        ' crear carpeta del patrono y año
        NombreArchivoExcel = NombreArchivoExcel & FilesDef.SysDatos.sNombrePat & "\" & Variables.AnoInUse & "\"
        Fder = NombreArchivoExcel
        If Not Directory.Exists(NombreArchivoExcel) Then Directory.CreateDirectory(NombreArchivoExcel)
        NombreArchivoExcel = NombreArchivoExcel & "InfCks." & Variables.ExcelExt
        If File.Exists(NombreArchivoExcel) Then
            Try
                ' Opening the existing file with an exclusive read/write lock fails while another
                ' process holds it, so the Catch shows the warning and leaves through
                ' Exit_procesar_Info without writing anything.
                Dim fNum As Short = FreeFile()
                FileOpen(fNum, NombreArchivoExcel, OpenMode.Binary, OpenAccess.ReadWrite, _
                  OpenShare.LockReadWrite)
                FileClose(fNum)
            Catch
                Variables.MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo Exit_procesar_Info
            End Try
        End If

        If File.Exists(NombreArchivoExcel) Then
            Variables.MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' The dialog leaves its answer in Variables.answer: 0 cancels, 1 deletes the old file,
            ' and any other value goes on to SaveAs without deleting it.
            If Variables.answer = 0 Then
                GoTo Exit_procesar_Info
            ElseIf Variables.answer = 1 Then
                File.Delete(NombreArchivoExcel)
            End If
        End If

        Variables.FileToSave = NombreArchivoExcel
        ' Row 1 holds the headers and data starts at row 2, so the last sheet row is Count + 1;
        ' with 5 grid rows that gives 6, and the formats below cover rows 2 to 6.
        Variables.i2 = UltraGrid1.Rows.Count + 1
        Label6.Visible = True
        ' The maximum of Count + 3 covers the step before the loop and one step per row; after the
        ' loop the bar is set straight to its maximum.
        ProgressBar1.Maximum = Variables.i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label1.Visible = False
        ' abrir excel
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        ' Worksheet 1 of the workbook just added receives the formats, the headers and the data.
        oSheet = oExcel.worksheets(1)
        ' Only column D, the amount, gets a numeric format with thousands separators and two
        ' decimals.
        oSheet.Range("D" & CStr(2), "D" & CStr(Variables.i2)).Cells.NumberFormat = "##,###,###.00"
        oSheet.Range("A" & CStr(2), "A" & CStr(Variables.i2)).Cells.ColumnWidth = 32
        oSheet.Range("B" & CStr(2), "C" & CStr(Variables.i2)).Cells.ColumnWidth = 10
        oSheet.Range("D" & CStr(2), "D" & CStr(Variables.i2)).Cells.ColumnWidth = 12
        oSheet.Range("E" & CStr(2), "H" & CStr(Variables.i2)).Cells.ColumnWidth = 18
        oSheet.Range("I" & CStr(2), "I" & CStr(Variables.i2)).Cells.ColumnWidth = 12
        oSheet.Range("A1", "I1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("B2", "C" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("D2", "D" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlRight
        oSheet.Range("E2", "I" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Name = "Informe Cheques"
        oSheet.Range("A1").Value = "Nombre Empleado"
        oSheet.Range("B1").Value = "Fecha Ck"
        oSheet.Range("C1").Value = "Número Ck"
        oSheet.Range("D1").Value = "Cantidad"
        oSheet.Range("E1").Value = "Departamento"
        oSheet.Range("F1").Value = "Proyecto"
        oSheet.Range("G1").Value = "Categoria"
        oSheet.Range("H1").Value = "Entidad"
        oSheet.Range("I1").Value = "Tipo Nómina"

        ' i3 is the target sheet row; it starts below the header and goes up by one per exported
        ' grid row.
        Variables.i3 = 2
        ' Lets the form repaint the progress bar and labels before the loop, which holds the UI
        ' thread.
        Application.DoEvents()
        Try
            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each oRow As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                        ' i2 is reused here as the grid row index, so from now on it no longer
                        ' holds the last sheet row.
                        Variables.i2 = oRow.Index
                        ' Grid cells 0 to 8 map in order to columns A to I, the same order as the
                        ' headers.
                        oSheet.Range("A" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(0).Value
                        oSheet.Range("B" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(1).Value
                        oSheet.Range("C" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(2).Value
                        oSheet.Range("D" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(3).Value
                        oSheet.Range("E" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(4).Value
                        oSheet.Range("F" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(5).Value
                        oSheet.Range("G" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(6).Value
                        oSheet.Range("H" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(7).Value
                        oSheet.Range("I" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(8).Value
                        Variables.i3 += 1
                        ProgressBar1.PerformStep()
                        Refresh()
                    Next
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The workbook is saved to the path chosen above, closed and Excel quits
                    ' before Process.Start opens the file in the program associated with its
                    ' extension.
                    oBook.SaveAs(Variables.FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label6.Visible = False
                    Process.Start(Variables.FileToSave)
                End If
            End With
        Catch ex As Exception
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label6.Visible = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' The error path returns early, so the completion message and the cleanup under
            ' Exit_procesar_Info do not run, and Variables.answer is left at 5.
            Variables.answer = 5
            Exit Sub
        End Try
        ' The folder path goes through Variables.b, which the FinExpExcel dialog reads.
        Variables.b = Fder
        Variables.MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
Exit_procesar_Info:
410:    ProgressBar1.Visible = False
        ' Both the cancel paths and a finished export reach this point, where the progress
        ' indicator is hidden.
        Label6.Visible = False
        Refresh()

    End Sub

End Class
