Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Office.Interop
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
#End Region

#Region "Excel Versions"

#End Region

    ''' <summary>
    ''' Exports every grid row's W-2 into a fresh copy of the 2018 template, saving once after the
    ''' loop or at the first employee error.
    ''' </summary>
    Private Sub W2MagneticoExcel2018()
        ClearRegVar()
        ClearTotVar()

        ' Without Excel, nothing is created or copied.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Dim s As String
        s = AppDir & "AimPFiles\F499R-2W-2PR-2018.xlsx"

        MsgId = "NoExistenTemplate"
        If Not File.Exists(s) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False
        v = Udir & "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        ' Output goes to ExcelExport\<employer>\<year>\, and each level is created only if it is
        ' missing.
        v = v & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If

        v = v & "W2-" & FilesDef.SysDatos.sNombrePat & "-" & AnoInUse & ".xlsx"

        Dim i As Short

        ' Opening the file with LockReadWrite fails while another process holds it, so a failed
        ' open is reported as the workbook being open in Excel and the export stops.
        If File.Exists(v) Then

            Try
                i = FreeFile()
                FileOpen(i, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(i)
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()

                GoTo 410
            End Try
        End If

        If File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()

            ' An answer of 0 keeps the existing file and stops, and 1 deletes it so the template
            ' can be copied in its place.
            If answer = 0 Then
                GoTo 410
            ElseIf answer = 1 Then
                File.Delete(v)
            End If
        End If
        File.Copy(s, v)

        Try

            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            oSheet = oExcel.Worksheets(3)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            GoTo 410
        End Try


        FileToSave = v
        i3 = 16

        ' Pending UI events run here, so a cancel that sets flagi is seen before any row is
        ' processed.
        Application.DoEvents()

        If flagi Then
            GoTo 410 '  "Se cancelo el proceso
        End If

        ' When ck3 is checked, this year's serial numbers are deleted and reassigned before the
        ' export.
        If ck3.Checked Then
            sql = "DELETE FROM W2NumSerieAnual WHERE Ano='" & AnoInUse & "'"
            ExecuteSQLCmd(sql)

            ShowUltragridForEmpleadosProcess()

            ResetNuevosNumeros()
        End If


        ProcessDialog.ShowProcess()

        ' Year-end date as text, e.g. 2018 gives "20181231", set before the rates are read.
        f = AnoInUse & "1231"

        ReadPorcientosSegunFecha()

        valy = 0

        CleanValcals()

        NSer = SNumSer

        Try
            With ug3
                If .Rows.Count > -1 Then

                    For Each lRow As UltraGridRow In .Rows
                        i2 = lRow.Index

                        ' v is overwritten with the row's first cell, and the output path stays in
                        ' FileToSave and Fder.
                        v = .Rows(i2).Cells(0).Value

                        SetEachW2EmpExcel18()
                        ' A 255 from the row step marks an employee error: the rows written so far
                        ' are saved, answer is cleared and the loop ends.
                        If answer = 255 Then
                            '    ' Aqui el primer #CAMPO#--
                            '    ' ID del Empleado y nombre
                            valor = Nn & " " & Np

                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()
                            oBook.Save()

                            answer = 0
                            GoTo 410

                        End If
                    Next

                    oBook.Save()

                    Variables.b = Fder
                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()
                    GoTo 410
                End If
            End With
        Catch ex As Exception
            RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            answer = 5
            GoTo 410
        End Try

410:    If ck3.Checked Then
            ck3.Checked = False
        End If


        ' The workbook is closed, Excel is quit and the COM object is released so no Excel process
        ' is left running, and any failure here is ignored.
        Try
            ProcessDialog.Dispose()
            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing
            oExcel.quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch
        End Try

        Refresh()
    End Sub

End Class
