Imports Infragistics.Win.UltraWinGrid
Imports System.Net.Mail
Imports MySqlConnector
Imports Microsoft.Office.Interop
Imports Infragistics
Imports System.Drawing.Printing
Imports System.Drawing.Font


Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    Private Sub ProcesarMosNomExcelTipo2a()
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)

        ' Row 1 is the heading row, so it is centered across all eighteen columns A to R.
        oSheet.Range("A" & "1", "R" & "1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
        ' The formatted block runs from row 2 to row i2, using whatever value i2 holds when the
        ' method starts; the loop below later reuses i2 as the grid row index.
        oSheet.Range("B" & "2", "C" & i2).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 32
        oSheet.Range("B" & 2, "C" & i2).Cells.ColumnWidth = 11
        oSheet.Range("D" & 2, "R" & i2).Cells.ColumnWidth = 11
        ' Columns D to R show two decimals with thousands separators, so 1234567.5 displays as
        ' 1,234,567.50.
        oSheet.Range("D" & "2", "R" & i2).Cells.NumberFormat = "##,###,###.00"

        oSheet.Name = "Nóminas2"
        oSheet.Range("A1").Value = "Código Empleado"
        ' These are separate If tests, not ElseIf, so B1 stays empty if no option is checked, and
        ' the last checked option wins if more than one is.
        If rb1.Checked = True Then
            oSheet.Range("B1").Value = "Sin Sorteo"
        End If
        If rb2.Checked = True Then
            oSheet.Range("B1").Value = "Departamento"
        End If
        If rb3.Checked = True Then
            oSheet.Range("B1").Value = "Proyecto"
        End If
        If rb4.Checked = True Then
            oSheet.Range("B1").Value = "Categoría"
        End If
        If rb5.Checked = True Then
            oSheet.Range("B1").Value = "Entidad"
        End If
        oSheet.Range("C1").Value = "Num Ck"
        oSheet.Range("D1").Value = "Total Pagos"
        oSheet.Range("E1").Value = "Total Ret"
        oSheet.Range("F1").Value = "D.Fja 1"
        oSheet.Range("G1").Value = "D.Fja 2"
        oSheet.Range("H1").Value = "D.Fja 3"
        oSheet.Range("I1").Value = "D.Fja 4"
        oSheet.Range("J1").Value = "D.Adi 1"
        oSheet.Range("K1").Value = "D.Adi 2"
        oSheet.Range("L1").Value = "D.Adi 3"
        oSheet.Range("M1").Value = "Prést 1"
        oSheet.Range("N1").Value = "Prést 2"
        oSheet.Range("O1").Value = "D.Plans"
        oSheet.Range("P1").Value = "Tot Neto"
        oSheet.Range("Q1").Value = "P.No trb"
        oSheet.Range("R1").Value = "T.Net Nom"

        ' Data starts at sheet row 2 because row 1 holds the headings, so grid row 0 lands on row
        ' 2, row 1 on row 3, and so on.
        i3 = 2
        ' Lets the form process pending messages and repaint before the long copy loop starts.
        System.Windows.Forms.Application.DoEvents()
        Try
            With UltraGrid1
                If (.Rows.Count > -1) Then
                    For Each row As UltraGridRow In .Rows
                        ' i2 holds the current row's index, and each cell is read again through
                        ' .Rows(i2) rather than through row itself.
                        i2 = row.Index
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
                        oSheet.Range("O" & i3).Value = .Rows(i2).Cells(14).Value
                        oSheet.Range("P" & i3).Value = .Rows(i2).Cells(15).Value
                        oSheet.Range("Q" & i3).Value = .Rows(i2).Cells(16).Value
                        oSheet.Range("R" & i3).Value = .Rows(i2).Cells(17).Value

                        i3 = i3 + 1
                        ' Refreshing and stepping the bar once per row keeps the progress display
                        ' current during the copy.
                        Me.Refresh()
                        ProgressBar1.PerformStep()
                    Next
                    ' Fills the bar completely whatever its step and maximum settings were.
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The workbook is saved, closed and Excel quit before Process.Start opens the
                    ' saved file in its default handler.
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
            ' On any exception the workbook is closed unsaved and Excel is quit.
            CerrarExcelSinSalvar(oBook, oExcel)
            ' On any exception the progress display is hidden, the message is shown, answer is set
            ' to 5, and Exit Sub skips the completion dialog below.
            ProgressBar1.Visible = False
            Label8.Visible = False
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")

            answer = 5

            Exit Sub
        End Try

        ' Fder is copied into b only after a successful export.
        b = Fder

        ' MsgId is set before ErrMsgDialog is shown.
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()

410:
        ' Hides the bar and label again and repaints the form as the last step of a successful
        ' run.
        ProgressBar1.Visible = False
        Label8.Visible = False
        Me.Refresh()
    End Sub


End Class
