Imports Microsoft.Office.Interop
Imports System.IO
Imports Microsoft.VisualBasic.FileSystem
Imports Infragistics.Win.UltraWinGrid
Imports System.Environment

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the 2021 template to a per-employer, per-year export file and fills one sheet per
    ''' grid row through SetEachW2EmpExcel20. It then writes the year-end date and preparer details
    ''' on worksheet 2, saves, and releases Excel at label 410.
    ''' </summary>
    Private Sub W2MagneticoExcel2021()

        Database.ClearRegVar()
        Database.ClearTotVar()

        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Dim templatePath As String

        ' The template path is built by plain concatenation, so AppDir must already end with a
        ' path separator.
        templatePath = AppDir + "AimPFiles\F499R-2W-2PR-2021.xlsx"
        ' MsgId is set before the existence check so the dialog shown on failure reports the
        ' missing template.
        MsgId = "NoExistenTemplate"

        If Not File.Exists(templatePath) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False

        v = Udir + "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        ' For employer name X and AnoInUse "2021", the folder becomes Udir\ExcelExport\X\2021\ and
        ' the file W2-X-2021.xlsx.
        v = v + SysDatos.sNombrePat + "\" + AnoInUse + "\"
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        v = v + "W2-" + SysDatos.sNombrePat + "-" + AnoInUse + ".xlsx"

        If File.Exists(v) Then
            Try
                Dim fileNumber As Short = FreeFile()
                ' Opening with an exclusive read/write lock fails when another process, such as
                ' Excel, holds the file. The catch then reports it and jumps to cleanup without
                ' touching the file.
                FileOpen(fileNumber, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fileNumber)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If

        ' answer is read after the dialog closes: 0 abandons the export, while 1 deletes the old
        ' file so File.Copy, which does not overwrite, can create a fresh copy.
        If File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then GoTo 410
            If answer = 1 Then File.Delete(v)
        End If

        File.Copy(templatePath, v)
        Dim i1 As Long
        Try
            ' Starts a new Excel instance. Worksheet indexes are 1-based, so 3 is the workbook's
            ' third sheet, current while the row loop runs.
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            oSheet = oExcel.Worksheets(3)

        Catch ex As Exception

            RenvoDor.Show(ex.Message, , "Atención")
            GoTo 410
        End Try

        ' FileToSave keeps the workbook path because v is overwritten inside the row loop.
        FileToSave = v
        i3 = 16
        Application.DoEvents()
        ' flagi is checked after DoEvents lets pending UI events run; when it is true the method
        ' goes straight to cleanup at label 410.
        If flagi = True Then GoTo 410

        ProcessDialog.ShowProcess()

        ' Builds a year-end key, e.g. AnoInUse "2021" gives "20211231", set just before
        ' ReadPorcientosSegunFecha is called.
        f = AnoInUse + "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()

        NSer = SNumSer

        Try


            With ug3
                If .Rows.Count > -1 Then

                    For Each rrr As UltraGridRow In .Rows
                        i2 = rrr.Index

                        ' v carries the row's first cell value into SetEachW2EmpExcel20 through
                        ' the shared field. An answer of 255 afterwards stops the export at that
                        ' row.
                        v = .Rows(i2).Cells(0).Value
                        SetEachW2EmpExcel20()
                        If answer = 255 Then
                            valor = Nn + " " + Np
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()

                            ' Rows written so far are saved and answer is reset to 0 before
                            ' jumping to cleanup.
                            oBook.Save()
                            answer = 0
                            GoTo 410
                        End If

                    Next

                    '***********************************************************

                    oSheet = oExcel.Worksheets(2)
                    i1 = 11
                    ' Writes the year-end date, e.g. "12/31/2021", into cell I11 of worksheet 2.
                    oSheet.Range("I" + CStr(i1)).Value = "12/31/" & AnoInUse

                    '*****************Datos Personales*******************
                    ''Persona que Preparó Tel ext Fax Correo electrónico
                    i1 = 16

                    ' Only the preparer name is trimmed. Phone, extension, fax and email go in
                    ' exactly as the controls hold them, on rows 16 to 22 of columns E and H.
                    oSheet.Range("E" + CStr(i1)).Value = Trim(tbPers.Text)
                    i1 = 18

                    oSheet.Range("E" + CStr(i1)).Value = mPerTel.Text
                    oSheet.Range("H" + CStr(i1)).Value = tbPerExt.Text
                    i1 = 20

                    oSheet.Range("E" + CStr(i1)).Value = mPerFax.Text
                    i1 = 22

                    oSheet.Range("E" + CStr(i1)).Value = tbEmail.Text
                    '**************************************************************************

                    oBook.Save()
                    ' b receives the export folder just before the completion dialog is shown.
                    b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()

                End If

            End With

        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            ' answer 5 records the failure; this path then goes to cleanup at label 410.
            answer = 5
            GoTo 410
        End Try

410:
        ' Label 410 is the shared exit for the locked file, a declined overwrite, an Excel start
        ' failure, a failed employee row and normal completion.
        If ck3.Checked = True Then ck3.Checked = False

        ' Errors are swallowed because oBook or oExcel may never have been created, e.g. when the
        ' file was locked. ReleaseComObject drops the COM reference so the Excel process can end.
        Try
            ProcessDialog.Dispose()
            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing
            oExcel.quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch
        End Try
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Follows the same steps as W2MagneticoExcel2021, differing only in reading the 2020 template.
    ''' It still fills employee sheets through SetEachW2EmpExcel20.
    ''' </summary>
    Private Sub W2MagneticoExcel2020()

        Database.ClearRegVar()
        Database.ClearTotVar()

        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Dim templatePath As String

        ' Only this template name differs from the 2021 routine; the export file name takes its
        ' year from AnoInUse, not from the template.
        templatePath = AppDir + "AimPFiles\F499R-2W-2PR-2020.xlsx"
        MsgId = "NoExistenTemplate"

        If Not File.Exists(templatePath) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False

        v = Udir + "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        v = v + SysDatos.sNombrePat + "\" + AnoInUse + "\"
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        v = v + "W2-" + SysDatos.sNombrePat + "-" + AnoInUse + ".xlsx"

        If File.Exists(v) Then
            Try
                Dim fileNumber As Short = FreeFile()
                ' The exclusive lock attempt fails when the export file is open elsewhere, and the
                ' catch leads to cleanup.
                FileOpen(fileNumber, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fileNumber)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If

        If File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then GoTo 410
            ' Deleting is required before File.Copy, since that call fails when the destination
            ' exists.
            If answer = 1 Then File.Delete(v)
        End If

        File.Copy(templatePath, v)
        Dim i1 As Long
        Try
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            oSheet = oExcel.Worksheets(3)

        Catch ex As Exception

            RenvoDor.Show(ex.Message, , "Atención")
            GoTo 410
        End Try

        FileToSave = v
        i3 = 16
        Application.DoEvents()
        If flagi = True Then GoTo 410

        ProcessDialog.ShowProcess()

        f = AnoInUse + "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()

        NSer = SNumSer

        Try


            With ug3
                If .Rows.Count > -1 Then

                    For Each rrr As UltraGridRow In .Rows
                        i2 = rrr.Index

                        v = .Rows(i2).Cells(0).Value
                        ' A row that sets answer to 255 saves the partial workbook and ends the
                        ' export.
                        SetEachW2EmpExcel20()
                        If answer = 255 Then
                            valor = Nn + " " + Np
                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()

                            oBook.Save()
                            answer = 0
                            GoTo 410
                        End If

                    Next

                    '***********************************************************

                    oSheet = oExcel.Worksheets(2)
                    i1 = 11
                    ' Cell I11 of worksheet 2 gets the year-end date built from AnoInUse.
                    oSheet.Range("I" + CStr(i1)).Value = "12/31/" & AnoInUse

                    '*****************Datos Personales*******************
                    ''Persona que Preparó Tel ext Fax Correo electrónico
                    i1 = 16

                    oSheet.Range("E" + CStr(i1)).Value = Trim(tbPers.Text)
                    i1 = 18

                    oSheet.Range("E" + CStr(i1)).Value = mPerTel.Text
                    oSheet.Range("H" + CStr(i1)).Value = tbPerExt.Text
                    i1 = 20

                    oSheet.Range("E" + CStr(i1)).Value = mPerFax.Text
                    i1 = 22

                    oSheet.Range("E" + CStr(i1)).Value = tbEmail.Text
                    '**************************************************************************

                    oBook.Save()
                    b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()

                End If

            End With

        Catch ex As Exception
            RenvoDor.Show(ex.Message, , "Atención")
            answer = 5
            GoTo 410
        End Try

410:
        ' Cleanup clears ck3 and closes Excel, ignoring errors from objects never created.
        If ck3.Checked = True Then ck3.Checked = False

        Try
            ProcessDialog.Dispose()
            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing
            oExcel.quit()
            Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch
        End Try
        Me.Refresh()

    End Sub

End Class
