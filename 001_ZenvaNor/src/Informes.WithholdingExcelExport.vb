Imports System.IO
Imports Microsoft.Office.Interop

Partial Public Class Informes
    Inherits System.Windows.Forms.Form

    Private Sub ProcesarMosRetNominaExcel()
        Dim Fichero As String

        Fichero = Variables.Udir & "\ExcelInformes\"
        If Not Directory.Exists(Fichero) Then
            Directory.CreateDirectory(Fichero)
        End If
        ' The target folder becomes Udir\ExcelInformes\<sNombrePat>\<AnoInUse>\, and each level is
        ' created if it is missing.
        Fichero = Fichero & FilesDef.SysDatos.sNombrePat & "\" & Variables.AnoInUse & "\"
        Fder = Fichero
        If Not Directory.Exists(Fichero) Then
            Directory.CreateDirectory(Fichero)
        End If

        Fichero = Fichero & "InfRetNom." & Variables.ExcelExt

        If IO.File.Exists(Fichero) Then
            Try
                ' Opening the file for exclusive read and write fails when another process, such
                ' as Excel, already holds it. The Catch then shows a warning and jumps to label
                ' 410.
                Dim reader As Short = FreeFile()
                FileOpen(reader, Fichero, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(reader)
            Catch
                Variables.MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If

        If IO.File.Exists(Fichero) Then
            Variables.MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' An answer of 0 abandons the export. An answer of 1 deletes the old file so that
            ' SaveAs can write a new one.
            If Variables.answer = 0 Then
                GoTo 410
            ElseIf Variables.answer = 1 Then
                IO.File.Delete(Fichero)
            End If
        End If

        Variables.FileToSave = Fichero

        ' Row 1 holds the headers and data starts at row 2, so the last sheet row is the row count
        ' plus 1. With 10 grid rows, the data fills rows 2 through 11, and the format ranges below
        ' cover C2:L11.
        Variables.i2 = UltraGrid1.Rows.Count + 1

        Label6.Visible = True
        ' With 10 rows the maximum is 13. One step here and one per row bring it to 11, and the
        ' value is then forced to the maximum after the loop.
        ProgressBar1.Maximum = Variables.i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()


        Label1.Visible = False

        oExcel = CreateObject("Excel.Application")
        oBook = CType(oExcel.workbooks.add, Excel.Workbook)
        oSheet = CType(oExcel.worksheets(1), Excel.Worksheet)

        oSheet.Range("C" & CStr(2), "L" & CStr(Variables.i2)).Cells.NumberFormat = "##,###,###.00"
        oSheet.Range("A" & CStr(2), "A" & CStr(Variables.i2)).Cells.ColumnWidth = 32
        oSheet.Range("B" & CStr(2), "L" & CStr(Variables.i2)).Cells.ColumnWidth = 12
        oSheet.Range("A1", "L1").Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("B2", "B" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlCenter
        oSheet.Range("C2", "L" & CStr(Variables.i2)).Cells.HorizontalAlignment = Excel.Constants.xlRight

        oSheet.Name = "Informe Retención de Nóminas"

        oSheet.Range("A1").Value = "Nombre Empleado"
        oSheet.Range("B1").Value = "Mes"
        oSheet.Range("C1").Value = "Total Pagos"
        oSheet.Range("D1").Value = "Med/SS"
        oSheet.Range("E1").Value = "Total Reg"
        oSheet.Range("F1").Value = "Total Agr"
        oSheet.Range("G1").Value = "Medicare"
        oSheet.Range("H1").Value = "SSoc Reg"
        oSheet.Range("I1").Value = "SSoc Agr"
        oSheet.Range("J1").Value = "Inc Tax"
        oSheet.Range("K1").Value = "Sinot"
        oSheet.Range("L1").Value = "SChof"

        Variables.i3 = 2
        ' Lets the form repaint the newly shown label and progress bar before the long, blocking
        ' copy loop.
        System.Windows.Forms.Application.DoEvents()
        Try
            With UltraGrid1
                If .Rows.Count > -1 Then
                    For Each oRow1 As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                        ' i2 is reused here as the current grid row index, replacing the last-row
                        ' number computed earlier. i3 separately tracks the sheet row, so grid row
                        ' 0 lands on sheet row 2.
                        Variables.i2 = oRow1.Index

                        oSheet.Range("A" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(0).Value
                        oSheet.Range("B" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(1).Value
                        oSheet.Range("C" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(2).Value
                        oSheet.Range("D" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(3).Value
                        oSheet.Range("E" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(4).Value
                        oSheet.Range("F" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(5).Value
                        oSheet.Range("G" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(6).Value
                        oSheet.Range("H" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(7).Value
                        oSheet.Range("I" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(8).Value
                        oSheet.Range("J" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(9).Value
                        oSheet.Range("K" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(10).Value
                        oSheet.Range("L" & CStr(Variables.i3)).Value = .Rows(Variables.i2).Cells(11).Value
                        Variables.i3 += 1

                        ProgressBar1.PerformStep()
                        Me.Refresh()
                    Next oRow1
                    ProgressBar1.Value = ProgressBar1.Maximum

                    ' Saves, closes and quits in this order so that no Excel instance is left
                    ' running. Process.Start then opens the saved workbook with its associated
                    ' application.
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
            ' Any failure during the copy or the save hides the progress widgets and shows the
            ' error. It sets answer to 5 and returns, skipping the completion message and the
            ' shared cleanup.
            ProgressBar1.Visible = False
            Label6.Visible = False
            CerrarExcelSinSalvar(oBook, oExcel)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 5
            Exit Sub
        End Try

        Variables.b = Fder
        Variables.MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()

410:    ProgressBar1.Visible = False
        ' This is the shared exit reached after a successful export and through the GoTo 410 jumps
        ' from the lock warning or a declined overwrite.
        Label6.Visible = False

        Me.Refresh()

    End Sub

End Class
