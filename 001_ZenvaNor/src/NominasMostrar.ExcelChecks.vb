Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports LYCA
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Math
Imports Infragistics.Shared
Imports Ionic.Zip
Imports Microsoft.Office.Interop

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

#Region " Process Nomina Excel "

#Region " Excel Tipo4 "

    ''' <summary>
    ''' Builds the path Udir\ExcelNominas\&lt;sNombrePat&gt;\&lt;AnoInUse&gt;\FirmaEmp\Nómina de
    ''' &lt;FechaEnUso&gt;.&lt;ExcelExt&gt;, refuses to continue if that file is locked, asks before
    ''' replacing it, then writes one sheet row per grid row, saves, closes Excel and opens the
    ''' saved file.
    ''' </summary>
    Private Sub ProcesarMosNomExcelTipo4()
        'Poner resumen de la nomina en una hoja de excel
        Dim NomFile As String
        NomFile = Udir & "\ExcelNominas\"
        If Not Directory.Exists(NomFile) Then System.IO.Directory.CreateDirectory(NomFile)
        NomFile = NomFile & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\FirmaEmp\"
        Fder = NomFile
        ' Creates the nested company/year/FirmaEmp folder the first time a payroll for that year
        ' is exported.
        If Not Directory.Exists(NomFile) Then System.IO.Directory.CreateDirectory(NomFile)
        NomFile = NomFile & "Nómina de " & FechaEnUso & "." & ExcelExt
        ' Opening the file with LockReadWrite throws if another process, such as Excel, still
        ' holds it open; the catch warns the user and jumps to 410, which only hides the progress
        ' controls.
        If File.Exists(NomFile) = True Then
            Try
                Dim fileNumber As Short
                fileNumber = FreeFile()  ' Obtiene el primer archivo libre
                ' Abrir el archivo
                FileOpen(fileNumber, NomFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite, -1)
                FileClose(fileNumber)
            Catch ex As Exception ' Maneja la condición de error  
                MsgId = "W2FileAbiertoEnExcel" : ErrMsgDialog.ShowDialog() : GoTo 410
            End Try
        End If
        If File.Exists(NomFile) = True Then
            ' The dialog sets answer: 0 cancels the export, 1 deletes the existing file, and any
            ' other value leaves the file in place and carries on.
            MsgId = "W2ExcelFileExiste" : ErrMsgDialog.ShowDialog() : If answer = 0 Then GoTo 410
            If answer = 1 Then File.Delete(NomFile)
        End If
        FileToSave = NomFile
        'Contar los registros en el UltraGrid
        i2 = UltraGrid1.Rows.Count + 1
        'Preparar para guardar en Excel        
        Label8.Visible = True
        ProgressBar1.Value = 0
        ' The limit leaves room for the initial step plus one step per row, and the bar is forced
        ' to full once the loop ends.
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label6.Visible = False
        '
        If rb1.Checked = True Or rb2.Checked = True Or rb3.Checked = True Or rb4.Checked = True Or rb5.Checked = True Then ProcesarMosNomExcelTipo4a() : Exit Sub
        '
        oExcel = CreateObject("Excel.Application")
        ' Add a new workbook.
        oBook = oExcel.workbooks.add
        ' Writes to the first worksheet of the newly added workbook.
        oSheet = oExcel.worksheets(1)
        '--------------------------------------
        oSheet.Range("A1", "J" & 1).Cells.HorizontalAlignment = Excel.Constants.xlCenter    'Center header
        oSheet.Range("B2", "C" & CStr(i2)).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        '
        With oSheet
            .Range("A" & CStr(2), "A" & CStr(i2)).Cells.ColumnWidth = 32
            .Range("B" & CStr(2), "C" & CStr(i2)).Cells.ColumnWidth = 12
            .Range("D" & CStr(2), "I" & CStr(i2)).Cells.ColumnWidth = 12
            .Range("J" & CStr(2), "J" & CStr(i2)).Cells.ColumnWidth = 36
            .Range("D2", "I" & CStr(i2)).Cells.NumberFormat = "##,###,###.00"
        End With
        'Give this worksheet a name
        oSheet.Name = "Nóminas4"
        oSheet.Range("A1").Value = "Código Empleado"
        oSheet.Range("B1").Value = "Num Ck"
        oSheet.Range("C1").Value = "Total Pagos"
        oSheet.Range("D1").Value = "Total Ret"
        oSheet.Range("E1").Value = "Tot Ded"
        oSheet.Range("F1").Value = "T.Neto Nom"
        oSheet.Range("G1").Value = "P.No trb"
        oSheet.Range("H1").Value = "Total Neto"
        oSheet.Range("I1").Value = "Firma Empleado"
        ' i3 is the sheet row being written, starting just below the header row.
        i3 = 2
        Application.DoEvents()
        Try
            With UltraGrid1
                'Start Exporting the datatable records to the selected excel cells.
                If .Rows.Count > -1 Then
                    For Each row1 As UltraGridRow In .Rows
                        ' i2 now holds the grid row index, and cells 0 to 8 are copied by position
                        ' into columns A to I, so the grid's column order must match the headers
                        ' written above.
                        i2 = row1.Index
                        oSheet.Range("A" & CStr(i3)).Value = .Rows(i2).Cells(0).Value
                        oSheet.Range("B" & CStr(i3)).Value = .Rows(i2).Cells(1).Value
                        oSheet.Range("C" & CStr(i3)).Value = .Rows(i2).Cells(2).Value
                        oSheet.Range("D" & CStr(i3)).Value = .Rows(i2).Cells(3).Value
                        oSheet.Range("E" & CStr(i3)).Value = .Rows(i2).Cells(4).Value
                        oSheet.Range("F" & CStr(i3)).Value = .Rows(i2).Cells(5).Value
                        oSheet.Range("G" & CStr(i3)).Value = .Rows(i2).Cells(6).Value
                        oSheet.Range("H" & CStr(i3)).Value = .Rows(i2).Cells(7).Value
                        oSheet.Range("I" & CStr(i3)).Value = .Rows(i2).Cells(8).Value
                        i3 = i3 + 1
                        ' Repaints the form on each row so the progress bar visibly advances
                        ' during a long export.
                        Me.Refresh()
                        ProgressBar1.PerformStep()
                    Next
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The workbook is saved, closed and Excel quit before Process.Start, so the
                    ' file is released when the default application opens it.
                    oBook.SaveAs(FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label8.Visible = False
                    'abrir el reporte
                    System.Diagnostics.Process.Start(FileToSave)
                End If
            End With
        Catch ex As Exception
            ' Any error while filling or saving hides the progress controls, shows the message,
            ' sets answer to 5 and leaves without showing the completion message.
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label8.Visible = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 5
            Exit Sub
        End Try
        '
        b = Fder
        ' Reached only after a successful save.
        MsgId = "FinExpExcel" : ErrMsgDialog.ShowDialog()
410:    ProgressBar1.Visible = False
        ' Shared cleanup for the success path and both early exits that jump to 410.
        Label8.Visible = False
        Me.Refresh()

    End Sub

#End Region

#End Region

End Class
