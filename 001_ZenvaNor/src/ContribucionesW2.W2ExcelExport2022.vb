Imports Infragistics.Win.UltraWinGrid
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.IO

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

#Region " W2 Magnetico Excel 2022 "
    ''' <summary>
    ''' Copies the template to
    ''' ExcelExport\&lt;employer&gt;\&lt;year&gt;\W2-&lt;employer&gt;-&lt;year&gt;.xlsx and writes
    ''' one W-2 per grid row to sheet 3 through SetEachW2EmpExcel22. It then fills the contact block
    ''' on sheet 2 and saves; most exits jump to label 410, which closes the workbook and Excel.
    ''' </summary>
    Private Sub W2MagneticoExcel2022()

        Database.ClearRegVar()
        Database.ClearTotVar()

        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        ' The template is read from under AppDir and is never modified, because each run works on
        ' a copy of it.
        Dim p499R2w2pr As String = AppDir + "AimPFiles\F499R-2W-2PR-2022.xlsx"

        MsgId = "NoExistenTemplate"
        If Not File.Exists(p499R2w2pr) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False
        v = Udir + "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        v += SysDatos.sNombrePat + "\" + AnoInUse + "\"
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        v += "W2-" + SysDatos.sNombrePat + "-" + AnoInUse + ".xlsx"
        If File.Exists(v) Then
            Try
                ' Opening with LockReadWrite throws if another process, such as Excel, already has
                ' the file open, so the user is warned before the file is deleted or overwritten.
                Dim ff As Short = FreeFile()
                FileOpen(ff, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(ff)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If

        If File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' answer comes from the dialog: 0 cancels the run, and 1 deletes the old file so that
            ' File.Copy can create it again.
            If answer = 0 Then GoTo 410
            If answer = 1 Then
                File.Delete(v)
            End If
        End If

        ' File.Copy is called without overwrite, so the destination must not exist at this point.
        File.Copy(p499R2w2pr, v)

        Try
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            ' Sheet 3 receives the employee rows; sheet 2 gets the contact details after the loop.
            oSheet = oExcel.Worksheets(3)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            GoTo 410
        End Try

        FileToSave = v
        i3 = 16
        Application.DoEvents()
        If flagi Then GoTo 410

        ProcessDialog.ShowProcess()

        ' f is built as year plus 1231, so 2022 gives 20221231, and it is set before
        ' ReadPorcientosSegunFecha runs.
        f = AnoInUse + "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()

        NSer = SNumSer

        Try
            With ug3
                ' A row count is never negative, so this test always passes and even an empty grid
                ' gets the contact block written and saved.
                If .Rows.Count > -1 Then
                    For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow _
                                                        In .Rows
                        i2 = r.Index
                        ' The first cell of each row is left in v for SetEachW2EmpExcel22 to pick
                        ' up.
                        v = .Rows(i2).Cells(0).Value
                        SetEachW2EmpExcel22()
                        ' The value 255 marks a failed employee; the rows written so far are saved
                        ' before cleanup.
                        If answer = 255 Then
                            valor = Nn + " " + Np
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            oBook.Save()
                            answer = 0
                            GoTo 410
                        End If
                    Next
                    'Proveedor
                    oSheet = oExcel.Worksheets(2)

                    ' The period end is written as 12/31/<year>.
                    oSheet.Range("I" & 11).Value = "12/31/" + AnoInUse
                    oSheet.Range("E" & 16).Value = Trim(tbPers.Text)
                    oSheet.Range("E" & 18).Value = mPerTel.Text
                    oSheet.Range("H" & 18).Value = tbPerExt.Text
                    oSheet.Range("E" & 20).Value = mPerFax.Text
                    oSheet.Range("E" & 22).Value = tbEmail.Text

                    oBook.Save()
                    ' The folder is left in b before the FinExpExcel message is shown.
                    b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()
                    GoTo 410
                End If
            End With
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' answer is set to 5 after an exception in the loop.
            answer = 5
            GoTo 410
        End Try

410:
        If ck3.Checked Then
            ck3.Checked = False
        End If

        ' The workbook is closed before Excel quits, and the COM object is released so that no
        ' Excel process stays behind; the empty Catch ignores failures such as an Excel that was
        ' never started.
        Try
            ProcessDialog.Dispose()
            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing
            oExcel.quit()
            Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch
        End Try

        Refresh()
    End Sub
#End Region


End Class
