Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms

Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form


    Private Sub ProcesarMosNomExcelTipo1a()
        ' CreateObject binds late, so members called on oExcel, such as workbooks.add and quit,
        ' are resolved only at run time.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add

        ' Worksheets on the application object means those of the active workbook, which is the
        ' one just added.
        oSheet = oExcel.worksheets(1)


        oSheet.Range("A1", "N1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.Range("B2", "B" & i2).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 32
        oSheet.Range("B" & 2, "C" & i2).Cells.ColumnWidth = 11
        oSheet.Range("D" & 2, "L" & i2).Cells.ColumnWidth = 11
        oSheet.Range("M" & 2, "O" & i2).Cells.ColumnWidth = 15

        ' The two-decimal format starts at column C, so the cheque number column gets it as well
        ' as the amounts.
        oSheet.Range("C2", "O" & i2).Cells.NumberFormat = "##,###,###.00"

        oSheet.Name = "Nóminas"

        oSheet.Range("A1").Value = "Código Empleado"

        ' The checks are independent, so if no button is checked, B1 stays blank. If several are
        ' checked, the last one tested wins.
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
        oSheet.Range("E1").Value = "S.Soc"
        oSheet.Range("F1").Value = "Inc Tx"
        oSheet.Range("G1").Value = "Incap"
        oSheet.Range("H1").Value = "SChof"
        oSheet.Range("I1").Value = "D Adic"
        oSheet.Range("J1").Value = "D Fijas"
        oSheet.Range("K1").Value = "D Otras"
        oSheet.Range("L1").Value = "Tot Ded"
        oSheet.Range("M1").Value = "Tot Neto"
        oSheet.Range("N1").Value = "Pag no trb"
        oSheet.Range("O1").Value = "T.Neto Nom"


        i3 = 2
        ' Lets the form repaint before the long copy loop starts.
        Application.DoEvents()
        Try
            With UltraGrid1
                If .Rows.Count > -1 Then

                    Dim row As UltraGridRow

                    ' Each row is read back by its own index, and output starts at sheet row 2
                    ' below the headers. So the grid's third row (index 2) lands on sheet row 4.
                    For Each row In .Rows

                        i2 = row.Index
                        oSheet.Range("A" & i3).Value = .Rows.Item(i2).Cells(0).Value
                        oSheet.Range("B" & i3).Value = .Rows.Item(i2).Cells(1).Value
                        oSheet.Range("C" & i3).Value = .Rows.Item(i2).Cells(2).Value
                        oSheet.Range("D" & i3).Value = .Rows.Item(i2).Cells(3).Value
                        oSheet.Range("E" & i3).Value = .Rows.Item(i2).Cells(4).Value
                        oSheet.Range("F" & i3).Value = .Rows.Item(i2).Cells(5).Value
                        oSheet.Range("G" & i3).Value = .Rows.Item(i2).Cells(6).Value
                        oSheet.Range("H" & i3).Value = .Rows.Item(i2).Cells(7).Value
                        oSheet.Range("I" & i3).Value = .Rows.Item(i2).Cells(8).Value
                        oSheet.Range("J" & i3).Value = .Rows.Item(i2).Cells(9).Value
                        oSheet.Range("K" & i3).Value = .Rows.Item(i2).Cells(10).Value
                        oSheet.Range("L" & i3).Value = .Rows.Item(i2).Cells(11).Value
                        oSheet.Range("M" & i3).Value = .Rows.Item(i2).Cells(12).Value
                        oSheet.Range("N" & i3).Value = .Rows.Item(i2).Cells(13).Value
                        oSheet.Range("O" & i3).Value = .Rows.Item(i2).Cells(14).Value

                        i3 = i3 + 1

                        ' Refreshing once per row keeps the form and progress bar visibly updating
                        ' while Excel calls block the UI thread.
                        Me.Refresh()
                        ProgressBar1.PerformStep()

                    Next

                    ' Fills the bar no matter how many steps the loop took.
                    ProgressBar1.Value = ProgressBar1.Maximum

                    ' The book is saved before it is closed and Excel quits, so Process.Start can
                    ' then open the finished file with its associated program.
                    oBook.SaveAs(FileToSave)

                    oBook.Close()

                    oBook = Nothing

                    oExcel.quit()

                    oExcel = Nothing

                    ProgressBar1.Visible = False
                    Label8.Visible = False

                    System.Diagnostics.Process.Start(FileToSave)

                End If
            End With

        Catch ex As Exception

            CerrarExcelSinSalvar(oBook, oExcel)
            ProgressBar1.Visible = False
            Label8.Visible = False
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            answer = 5
            Exit Sub
        End Try


        ' Reached only after an error-free export. ShowDialog is modal, so the cleanup below runs
        ' once it closes.
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()

410:
        ProgressBar1.Visible = False
        Label8.Visible = False
        Me.Refresh()


    End Sub


End Class
