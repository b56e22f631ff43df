Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    Private Sub ProcesarMosNomExcel()
        Dim UltilDir As String
        ' The folder is built one level at a time: Udir\ExcelEmpl\, then sNombrePat\AnoInUse\
        ' beneath it. Each level is created only if it is missing.
        UltilDir = Udir & "\ExcelEmpl\"
        If My.Computer.FileSystem.DirectoryExists(UltilDir) = False Then
            My.Computer.FileSystem.CreateDirectory(UltilDir)
        End If
        UltilDir = UltilDir & SysDatos.sNombrePat + "\" & AnoInUse & "\"
        Fder = UltilDir
        If My.Computer.FileSystem.DirectoryExists(UltilDir) = False Then
            My.Computer.FileSystem.CreateDirectory(UltilDir)
        End If

        Dim xlFile As String
        ' For example, Cod "E01" with ExcelExt "xlsx" gives E01.xlsx in the year folder.
        xlFile = UltilDir & Cod & "." & ExcelExt
        Dim xFile As Int16
        If File.Exists(xlFile) Then
            'VERIFY IF ANY APPLICATION IS OPENDED USING THE FILE AND BLOCKING
            Try
                ' Opening the existing file with LockReadWrite fails if another process holds it,
                ' so any exception here is treated as the file being open.
                xFile = FreeFile()
                'TRY TO OPEN FILE WITH READ/WRITE PERMISSION
                FileOpen(xFile, xlFile, OpenMode.Binary,
                         OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                'NO ERRORS LETS CLOSE IT
                FileClose(xFile)
            Catch
                ' Shows the warning and skips the export. The jump goes straight to hiding the
                ' progress controls.
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo ou
            End Try
        End If
        ' After the dialog, answer 0 aborts and answer 1 deletes the old file. Any other value
        ' continues without deleting.
        If File.Exists(xlFile) = True Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                GoTo ou
            End If
            If answer = 1 Then
                File.Delete(xlFile)
            End If
        End If
        FileToSave = xlFile
        ' Progress is sized as rows plus three. With 10 rows, i2 is 11 and Maximum is 13: one step
        ' here, one per row, then the bar is forced full.
        i2 = UltraGrid1.Rows.Count + 1
        Label8.Visible = True
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()

        'OPEN EXCEL BOOK AND SHEET.
        oExcel = CreateObject("Excel.Application")
        ' A new workbook is added, and its first worksheet becomes the target.
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)

        'FORMAT OF CELLS.
        oSheet.Range("A1", "N1").Cells.HorizontalAlignment =
            Microsoft.Office.Interop.Excel.Constants.xlCenter
        ' Number format and width cover only rows 2 to 1000 of columns D to N. Rows beyond 1000
        ' keep Excel's defaults.
        oSheet.Range("D" & CStr(2), "N" & CStr(1000)).Cells.NumberFormat = "##,###,###.00"
        oSheet.Range("D" & CStr(2), "N" & CStr(1000)).Cells.ColumnWidth = 11

        oSheet.Name = Cod
        oSheet.Range("A1").Value = "Fecha"
        oSheet.Range("A1").EntireColumn.ColumnWidth = 10
        oSheet.Range("A2", "A1000").Cells.HorizontalAlignment =
            Microsoft.Office.Interop.Excel.Constants.xlCenter
        ' The column B heading copies the grid's own caption for ColDep instead of a fixed text.
        oSheet.Range("B1").Value = UltraGrid1.DisplayLayout.Bands(0).Columns("ColDep").Header.Caption
        oSheet.Range("B1").EntireColumn.ColumnWidth = 15
        oSheet.Range("C1").Value = "Cheque"
        oSheet.Range("C1").EntireColumn.ColumnWidth = 8
        oSheet.Range("C2", "C1000").Cells.HorizontalAlignment =
            Microsoft.Office.Interop.Excel.Constants.xlCenter

        oSheet.Range("D1").Value = "Salar/Sueld"
        oSheet.Range("E1").Value = "Vacaciones"
        oSheet.Range("F1").Value = "Enfermedad"
        oSheet.Range("G1").Value = "Maternidad"
        oSheet.Range("H1").Value = "Bono Nav"
        oSheet.Range("I1").Value = "Total Pagos"
        oSheet.Range("J1").Value = "Seg Social"
        oSheet.Range("K1").Value = "Inc Tax Ret"
        oSheet.Range("L1").Value = "Incapac"
        oSheet.Range("M1").Value = "Seg Chof"
        oSheet.Range("N1").Value = "Total Neto"
        ' i3 is the worksheet row, starting under the header row.
        i3 = 2
        ' DoEvents lets the form repaint the label and progress bar before the loop runs.
        Application.DoEvents()
        Try
            With UltraGrid1
                ' Count is never below zero, so this block always runs. An empty grid still
                ' produces a header-only file that is saved and opened.
                If .Rows.Count > -1 Then
                    For Each Rw As UltraWinGrid.UltraGridRow In .Rows
                        ' i2 is reused as the row index. Rows(i2) reads back the same top-level
                        ' row as Rw.
                        i2 = CLng(Rw.Index)
                        ' Columns A to N follow the header order set above, one grid cell key per
                        ' column.
                        oSheet.Range("A" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("FecOMes").Value
                        oSheet.Range("B" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("ColDep").Value
                        oSheet.Range("C" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Cheque").Value
                        oSheet.Range("D" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Salar/Sueld").Value
                        oSheet.Range("E" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Vacac").Value
                        oSheet.Range("F" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Enf").Value
                        oSheet.Range("G" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Mat").Value
                        oSheet.Range("H" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Bono").Value()
                        oSheet.Range("I" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Tot Pagos").Value()
                        oSheet.Range("J" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Seg Soc").Value
                        oSheet.Range("K" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Inc Tax").Value
                        oSheet.Range("L" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Incap").Value
                        oSheet.Range("M" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("SChof").Value
                        oSheet.Range("N" & CStr(i3)).Value = UltraGrid1.Rows(i2).Cells("Tot Neto").Value()
                        i3 = i3 + 1
                        ProgressBar1.PerformStep()
                        Me.Refresh()
                    Next

                    ' Fills the bar whatever the step count reached.
                    ProgressBar1.Value = ProgressBar1.Maximum

                    'SAVE CHANGES.
                    oBook.SaveAs(FileToSave)

                    'CLOSE BOOK AND QUIT EXCEL.
                    oBook.Close()
                    ' Clearing the references after Close and quit drops this form's hold on the
                    ' Excel objects.
                    oBook = Nothing
                    oExcel.quit()
                    oExcel = Nothing
                    ProgressBar1.Visible = False
                    Label8.Visible = False
                    ' Opens the saved file with whatever program is associated with its extension.
                    Process.Start(FileToSave)

                End If
            End With

        Catch ex As Exception
            ProgressBar1.Visible = False
            Label8.Visible = False
            ' On failure the progress controls are hidden and answer is set to 5. The sub then
            ' exits before the completion message.
            CerrarExcelSinSalvar(oBook, oExcel)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 5
            Exit Sub
        End Try

        ' b receives the export folder just before the completion message is shown.
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()

' Reached by both abort paths and by normal completion. All of them hide the progress controls.
ou:
410:    ProgressBar1.Visible = False
        Label8.Visible = False

        Me.Refresh()
    End Sub


    ''' <summary>
    ''' On a right-click, existing selections are cleared first, so a click that hits no row leaves
    ''' nothing selected.
    ''' </summary>
    Private Sub UltraGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseUp
        Dim grid As UltraGrid = TryCast(sender, UltraGrid)
        If grid Is Nothing Then Exit Sub
        If e.Button = MouseButtons.Right Then
            ClearGrid3()
            ClearGridSelectActivo()
            UltraGrid1.Selected.Rows.Clear()
            ShowBlankLine()
            Dim oUIElement As Infragistics.Win.UIElement
            ' e.X and e.Y are relative to the grid, which is what ElementFromPoint expects.
            oUIElement = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(New System.Drawing.Point(e.X, e.Y))
            If oUIElement Is Nothing Then
                Exit Sub
            End If
            Dim oUG As UltraGridRow
            ' GetContext returns Nothing when the click lands on a header or on empty grid space.
            oUG = CType(oUIElement.GetContext(GetType(Global.Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
            If oUG Is Nothing Then Exit Sub
            ' i2 must hold the clicked row's index before SelectActivo is called.
            i2 = oUG.Index

            SelectActivo()

        End If

    End Sub

End Class
