Imports Microsoft.Office.Interop
Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the export path, confirms the file can be replaced, copies each grid row into a new
    ''' Excel sheet, saves it and opens it. Every early exit jumps to label 410, which hides the
    ''' progress controls.
    ''' </summary>
    Private Sub ProcesarMosDescNominaExcel()
        Dim ldName As String
        Dim oRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        ldName = Variables.Udir & "\ExcelInformes\"
        If Not IO.Directory.Exists(ldName) Then IO.Directory.CreateDirectory(ldName)
        ' The path ends up as base\ExcelInformes\<employer>\<year>\, so each employer and year
        ' gets its own folder.
        ldName = ldName & FilesDef.SysDatos.sNombrePat & "\" & Variables.AnoInUse & "\"
        Fder = ldName
        If Not IO.Directory.Exists(ldName) Then IO.Directory.CreateDirectory(ldName)
        ldName = ldName & "InfDescNom" & "." & Variables.ExcelExt
        ' Opening an existing file with an exclusive read/write lock fails if Excel already holds
        ' it. That failure is caught and the user is warned before the export goes any further.
        If IO.File.Exists(ldName) Then
            Try
                Dim fnum As Short = FreeFile()
                FileOpen(fnum, ldName, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fnum)
            Catch
                Variables.MsgId = "W2FileAbiertoEnExcel"
                Call ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If
        If IO.File.Exists(ldName) Then
            Variables.MsgId = "W2ExcelFileExiste"
            Call ErrMsgDialog.ShowDialog()
            ' An answer of 0 abandons the export and 1 deletes the old file before the new one is
            ' saved. Any other answer leaves the file where it is and carries on.
            If Variables.answer = 0 Then GoTo 410
            If Variables.answer = 1 Then
                IO.File.Delete(ldName)
            End If
        End If
        Variables.FileToSave = ldName
        ' Data starts on sheet row 2, so the last row is the grid count plus one. For example, 10
        ' grid rows fill rows 2 to 11.
        Variables.i2 = UltraGrid1.Rows.Count + 1
        Label6.Visible = True
        ' With 10 rows the maximum is 13. One step here and one per row reach 11, and the bar is
        ' then set to full after the loop.
        ProgressBar1.Maximum = Variables.i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        Label1.Visible = False
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)
        ' Formatting only covers rows 2 through i2. This has to happen before i2 is reused as the
        ' loop's row index.
        oSheet.Range("C" & CStr(2), "K" & Variables.i2).Cells.NumberFormat = "##,###,###.00"
        oSheet.Range("A" & CStr(2), "A" & Variables.i2).Cells.ColumnWidth = 32
        oSheet.Range("B" & CStr(2), "K" & Variables.i2).Cells.ColumnWidth = 12
        oSheet.Range("A1", "K1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("B2", "B" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("C2", "K" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlRight
        oSheet.Name = "Informe Anual de Nóminas"
        ' Datos Cabeceras
        oSheet.Range("A" & 1).Value = "Nombre Empleado"
        oSheet.Range("B" & 1).Value = "Mes"
        oSheet.Range("C" & 1).Value = "Total Pagos"
        oSheet.Range("D" & 1).Value = "Ded Adic 1"
        oSheet.Range("E" & 1).Value = "Ded Adic 2"
        oSheet.Range("F" & 1).Value = "Ded Adic 3"
        oSheet.Range("G" & 1).Value = "Ded Adic 4"
        oSheet.Range("H" & 1).Value = "Ded Adic 5 "
        oSheet.Range("I" & 1).Value = "Ded Fija 1"
        oSheet.Range("J" & 1).Value = "Ded Fija 2"
        oSheet.Range("K" & 1).Value = "Ded Fija 3"
        ' i3 tracks the sheet row being written, starting just below the header row.
        Variables.i3 = 2
        Application.DoEvents()
        Try
            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each oRow In .Rows
                        ' i2 is overwritten with the grid row index. Grid cells 0 to 10 map in
                        ' order to columns A to K.
                        Variables.i2 = oRow.Index
                        oSheet.Range("A" & Variables.i3).Value = .Rows(Variables.i2).Cells(0).Value
                        oSheet.Range("B" & Variables.i3).Value = .Rows(Variables.i2).Cells(1).Value
                        oSheet.Range("C" & Variables.i3).Value = .Rows(Variables.i2).Cells(2).Value
                        oSheet.Range("D" & Variables.i3).Value = .Rows(Variables.i2).Cells(3).Value
                        oSheet.Range("E" & Variables.i3).Value = .Rows(Variables.i2).Cells(4).Value
                        oSheet.Range("F" & Variables.i3).Value = .Rows(Variables.i2).Cells(5).Value
                        oSheet.Range("G" & Variables.i3).Value = .Rows(Variables.i2).Cells(6).Value
                        oSheet.Range("H" & Variables.i3).Value = .Rows(Variables.i2).Cells(7).Value
                        oSheet.Range("I" & Variables.i3).Value = .Rows(Variables.i2).Cells(8).Value
                        oSheet.Range("J" & Variables.i3).Value = .Rows(Variables.i2).Cells(9).Value
                        oSheet.Range("K" & Variables.i3).Value = .Rows(Variables.i2).Cells(10).Value
                        Variables.i3 += 1S
                        ProgressBar1.PerformStep()
                        ' Repainting each row keeps the progress bar visible while the COM calls
                        ' block the UI thread.
                        Call Refresh()
                    Next
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' SaveAs has to run before Close and Quit, otherwise Excel would be left
                    ' running or would prompt to save.
                    oBook.SaveAs(Variables.FileToSave)
                    oBook.Close()
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label6.Visible = False
                    ' The saved workbook is opened with whatever program the shell associates with
                    ' the file type.
                    Process.Start(Variables.FileToSave)
                End If
            End With
        Catch _err As Exception
            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label6.Visible = False
            Call RenvoDor.Show(_err.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 5
            Exit Sub
        End Try
        ' The folder is passed in Variables.b so the completion dialog can report where the file
        ' was saved.
        Variables.b = Fder
        Variables.MsgId = "FinExpExcel"
        Call ErrMsgDialog.ShowDialog()
410:
        ' Reached after a normal finish as well as after a jump to 410, so the progress UI is
        ' always hidden on these paths.
        ProgressBar1.Visible = False
        Label6.Visible = False
        Refresh()
    End Sub

End Class
