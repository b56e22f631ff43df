Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Gnostice.PDFOne
Imports LYTransfer
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Security
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    Private Sub W2MagneticoExcel2024()
        Database.ClearRegVar()
        Database.ClearTotVar()

        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Dim Tpl As String = AppDir & "AimPFiles\" & "F499R-2W-2PR-2024.xlsx"
        MsgId = "NoExistenTemplate"
        If Not File.Exists(Tpl) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False

        v = Udir & "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If
        ' Fder keeps only the folder, because v is reused later for the file name and then for
        ' each row's first cell.
        v = v & SysDatos.sNombrePat & "\" & Variables.AnoInUse & "\"
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If
        v = v & "W2-" & SysDatos.sNombrePat & "-" & Variables.AnoInUse & ".xlsx"

        If File.Exists(v) Then
            Try
                Dim f As Short = FreeFile()
                ' Opening with LockReadWrite fails when another process, such as Excel, holds the
                ' file, so the catch shows a message and skips the export.
                Microsoft.VisualBasic.FileOpen(f, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                Microsoft.VisualBasic.FileClose(f)
            Catch ex As Exception
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try

        End If


        If File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' The dialog reports the user's choice in answer: 0 keeps the existing file and stops,
            ' and 1 deletes it. File.Copy below does not overwrite an existing file.
            If answer = 0 Then
                GoTo 410
            ElseIf answer = 1 Then
                File.Delete(v)
            End If

        End If

        File.Copy(Tpl, v)

        Try
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            oSheet = oExcel.Worksheets(3)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            GoTo 410
        End Try
        FileToSave = v

        i3 = 16
        Application.DoEvents()
        ' flagi is read after DoEvents so that a pending request can stop the export before the
        ' progress dialog appears.
        If flagi = True Then GoTo 410

        ProcessDialog.ShowProcess()

        f = Variables.AnoInUse & "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()
        NSer = SNumSer

        Try
            With ug3
                If .Rows.Count > -1 Then
                    For Each r As UltraGridRow In .Rows
                        i2 = r.Index
                        ' Each row's first cell goes into v, and the row index goes into i2, for
                        ' SetEachW2EmpExcel24 to read.
                        v = CStr(.Rows(i2).Cells(0).Value)
                        Call SetEachW2EmpExcel24()
                        ' An answer of 255 from SetEachW2EmpExcel24 stops the loop. The rows
                        ' written so far are saved before cleanup.
                        If answer = 255 Then
                            valor = Nn & " " & Np
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            oBook.Save()
                            answer = 0
                            GoTo 410
                        End If
                    Next
                    oSheet = oExcel.Worksheets(2)

                    ' The statement date is always December 31 of the year in use.
                    oSheet.Range("I" & 11).Value = "12/31/" & AnoInUse

                    oSheet.Range("E" & 16).Value = Trim(tbPers.Text)
                    oSheet.Range("E" & 18).Value = mPerTel.Text
                    oSheet.Range("H" & 18).Value = tbPerExt.Text
                    oSheet.Range("E" & 20).Value = mPerFax.Text
                    oSheet.Range("E" & 22).Value = tbEmail.Text

                    oBook.Save()
                    b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()
                End If
            End With
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 5
            GoTo 410
        End Try

410:
        If ck3.Checked Then ck3.Checked = False
        ' Errors here are swallowed, because oBook or oExcel may still be Nothing when opening the
        ' workbook failed.
        Try
            ProcessDialog.Dispose()
            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing

            oExcel.quit()
            ' Releasing the COM reference after Quit lets the Excel process exit.
            Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch ex As Exception
        End Try

        Me.Refresh()
    End Sub

End Class
