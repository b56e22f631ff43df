Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO
Partial Public Class NominasMostrar
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Builds the target file path, stops if the file is locked or the user declines to replace it,
  ''' and starts the progress bar. If any rb option is checked, it hands off to
  ''' ProcesarMosNomExcelTipo3a. Otherwise it writes a header row plus one row per grid row into a
  ''' new workbook, saves it, opens it and shows the completion message.
  ''' </summary>
  Private Sub ProcesarMosNomExcelTipo3()
    Dim ExcelFile1 As String
    ' First data row on the sheet, because row 1 holds the headers.
    Const Jump As Integer = 2
    ExcelFile1 = Udir + "\ExcelNominas\"
    If Not Directory.Exists(ExcelFile1) Then System.IO.Directory.CreateDirectory(ExcelFile1)
    ' Nests the company name, the year in use and a "Horas" folder under ExcelNominas, so each
    ' company and year exports to its own folder.
    ExcelFile1 += SysDatos.sNombrePat + "\" + AnoInUse + "\Horas\"
    Fder = ExcelFile1
    If Not Directory.Exists(ExcelFile1) Then System.IO.Directory.CreateDirectory(ExcelFile1)

    ExcelFile1 = ExcelFile1 + "Nómina de " + FechaEnUso + "." + ExcelExt
    If File.Exists(ExcelFile1) Then
      Try
        Dim fileNum As Short = FreeFile()
        ' Opening with LockReadWrite throws while another process holds the file, so the catch
        ' warns the user and jumps to cleanup without exporting.
        FileOpen(fileNum, ExcelFile1, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
        FileClose(fileNum)
      Catch
        MsgId = "W2FileAbiertoEnExcel"
        ErrMsgDialog.ShowDialog()
        GoTo InexpError2
      End Try
    End If
    ' The dialog sets answer: 0 abandons the export and 1 deletes the old file before the new one
    ' is saved.
    If File.Exists(ExcelFile1) Then
      MsgId = "W2ExcelFileExiste"
      ErrMsgDialog.ShowDialog()
      If answer = 0 Then GoTo InexpError2
      If answer = 1 Then File.Delete(ExcelFile1)
    End If
    FileToSave = ExcelFile1

    '-- Inicializar registro de control de datos exportados
    i2 = Me.UltraGrid1.Rows.Count + 1

    Label8.Visible = True
    Me.ProgressBar1.Value = 0
    ' The maximum is the grid row count plus 3. For example, 10 rows give i2 = 11 and Maximum =
    ' 13: one step now, one per row, then it is forced full after the loop.
    Me.ProgressBar1.Maximum = i2 + 2
    Me.ProgressBar1.Step = 1
    Me.ProgressBar1.Visible = True
    ProgressBar1.PerformStep()
    Label6.Visible = False

    ' Returns before the cleanup at the end of this method, so the progress bar is left visible
    ' here.
    If rb1.Checked Or rb2.Checked Or rb3.Checked Or rb4.Checked Or rb5.Checked Then
      ProcesarMosNomExcelTipo3a()
      Exit Sub
    End If
    oExcel = CreateObject("Excel.Application")
    oBook = oExcel.workbooks.Add

    '-- Add table headers going cell by cell:
    oSheet = oExcel.Worksheets(1)

    oSheet.Range("A1", "M1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
    ' i2 is the last data row (row count + 1), so these ranges cover sheet rows 2 to 11 for 10
    ' grid rows.
    oSheet.Range("B2", "C" + i2.ToString).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
    oSheet.Range("A" + Jump.ToString, "A" + i2.ToString).Cells.ColumnWidth = 32
    oSheet.Range("B" + Jump.ToString, "C" + i2.ToString).Cells.ColumnWidth = 12

    oSheet.Range("D" + Jump.ToString, "M" + i2.ToString).Cells.ColumnWidth = 12
    oSheet.Range("D2", "M" + i2.ToString).Cells.NumberFormat = "##,###,###.00"

    oSheet.Name = "Nóminas3"
    oSheet.Range("A1").Value = "Código Empleado"
    oSheet.Range("B1").Value = "Sorteo"
    oSheet.Range("C1").Value = "Num Ck"
    oSheet.Range("D1").Value = "Hrs Senc 0"
    oSheet.Range("E1").Value = "Hrs Senc 1"
    oSheet.Range("F1").Value = "Tot Senc"

    oSheet.Range("G1").Value = "Hrs Dobles 0"
    oSheet.Range("H1").Value = "Hrs Dobles 1"
    oSheet.Range("I1").Value = "Tot Dobles"

    oSheet.Range("J1").Value = "Hrs TMedio 0"
    oSheet.Range("K1").Value = "Hrs TMedio 1"
    oSheet.Range("L1").Value = "Tot Medio"
    oSheet.Range("M1").Value = "Tot Salario"

    ' i3 is the worksheet row being written, starting just below the headers.
    i3 = 2
    ' Lets the form repaint the progress bar before the slow cell-by-cell writes.
    System.Windows.Forms.Application.DoEvents()
    Try
      With Me.UltraGrid1
        If UltraGrid1.Rows.Count > -1 Then
          Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
          For Each row In UltraGrid1.Rows
            ' i2 is reused here as the zero-based grid index, so grid row 0 lands on sheet row 2.
            i2 = row.Index
            '-- i2 empieza de 0 en el grid
            ' Copy the DataRow values to the Worksheet
            oSheet.Range("A" + i3.ToString).Value = .Rows(i2).Cells(0).Value
            ' Cells are copied by position, grid cell n to column letter n (0 to A through 12 to
            ' M), so changing the grid's column order changes the sheet.
            oSheet.Range("B" + i3.ToString).Value = .Rows(i2).Cells(1).Value
            oSheet.Range("C" + i3.ToString).Value = .Rows(i2).Cells(2).Value

            oSheet.Range("D" + i3.ToString).Value = .Rows(i2).Cells(3).Value
            oSheet.Range("E" + i3.ToString).Value = .Rows(i2).Cells(4).Value
            oSheet.Range("F" + i3.ToString).Value = .Rows(i2).Cells(5).Value

            oSheet.Range("G" + i3.ToString).Value = .Rows(i2).Cells(6).Value
            oSheet.Range("H" + i3.ToString).Value = .Rows(i2).Cells(7).Value
            oSheet.Range("I" + i3.ToString).Value = .Rows(i2).Cells(8).Value

            oSheet.Range("J" + i3.ToString).Value = .Rows(i2).Cells(9).Value
            oSheet.Range("K" + i3.ToString).Value = .Rows(i2).Cells(10).Value
            oSheet.Range("L" + i3.ToString).Value = .Rows(i2).Cells(11).Value

            oSheet.Range("M" + i3.ToString).Value = .Rows(i2).Cells(12).Value

            i3 = i3 + 1
            Me.Refresh()
            ProgressBar1.PerformStep()
          Next
          Me.ProgressBar1.Value = ProgressBar1.Maximum
          'Exporting to Excel
          oBook.SaveAs(FileToSave)
          ' Closing and then quitting releases the workbook and the Excel process once the file is
          ' on disk.
          oBook.Close()

          oBook = Nothing
          oExcel.quit()
          oExcel = Nothing

          Me.ProgressBar1.Visible = False
          Label8.Visible = False
          ' Opens the saved file with the program registered for its extension.
          Process.Start(FileToSave)
        End If
      End With
    Catch ex As Exception
      ' On any error, hides the progress display, shows the message, sets answer to 5 and exits
      ' without the completion dialog.
      CerrarExcelSinSalvar(oBook, oExcel)
      Me.ProgressBar1.Visible = False
      Label8.Visible = False
      RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
      answer = 5
      Exit Sub
    End Try
    b = Fder
    MsgId = "FinExpExcel"
    ErrMsgDialog.ShowDialog()
' Both the abandoned paths and the finished export end here to hide the progress display.
InexpError2:
410:
    Me.ProgressBar1.Visible = False
    Label8.Visible = False
    Me.Refresh()
  End Sub

End Class
