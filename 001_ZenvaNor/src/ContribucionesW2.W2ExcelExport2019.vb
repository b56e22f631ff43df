Imports System.IO
Imports Microsoft.VisualBasic
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    Private Nn$ ' Nombre del Empleado
    Private Np$ ' + Apellido del Empleado
    Private v$
    Private NSer$
    Private Fder$ ' Carpeta para archivos Exportados a Excel

    Private Sub W2MagneticoExcel2019()
        ClearRegVar()
        ClearTotVar()
        ' Si no hay instalacion previa de excel entonces no se puede exportar excel
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Dim tFormato As String
        tFormato = AppDir + "AimPFiles\F499R-2W-2PR-2019.xlsx"
        MsgId = "NoExistenTemplate"
        If Not File.Exists(tFormato) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        Panel5.Visible = False
        ' The output path is built as
        ' Udir\ExcelExport\<sNombrePat>\<AnoInUse>\W2-<sNombrePat>-<AnoInUse>.xlsx, and each
        ' missing folder is created; with AnoInUse 2019 the name ends in -2019.xlsx.
        v = Udir & "\ExcelExport\"
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If
        v = v & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\"
        ' Fder keeps the folder without the file name and is passed through b when the finish
        ' message is shown.
        Fder = v
        If Not Directory.Exists(v) Then
            Directory.CreateDirectory(v)
        End If
        v = v + "W2-" & FilesDef.SysDatos.sNombrePat & "-" + AnoInUse + ".xlsx"
        If File.Exists(v) Then
            ' Si ya existe el archivo entonces verificar si esta abierto
            Try
                ' Opening with LockReadWrite fails while another process such as Excel holds the
                ' file, so the Catch reports it as open and goes to cleanup without touching it.
                Dim arch As Short = FreeFile() ' Se obtiene un archivo
                ' Se abre el archivo
                FileOpen(arch, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(arch) ' Se cierra el archivo
            Catch
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If
        ' Verificar si Ya se genero el ARCHIVO de EXCEL
        If System.IO.File.Exists(v) Then
            MsgId = "W2ExcelFileExiste" ' El archivo de exportacion y contribuciones a excel ya existe
            ErrMsgDialog.ShowDialog()
            ' answer is read right after the dialog; No keeps the old file and stops, and Yes
            ' deletes it so File.Copy can make a fresh copy of the template.
            If answer = Result.No Then
                GoTo 410
            ElseIf answer = Result.Yes Then
                System.IO.File.Delete(v)
            End If
        End If
        File.Copy(tFormato, v)
        Try
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.Workbooks.Open(v)
            ' Rows are written to the third worksheet of the template copy.
            oSheet = oExcel.Worksheets(3)
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            GoTo 410
        End Try
        ' FileToSave keeps the path because v is reused below for each row's first cell.
        FileToSave = v
        i3 = 16
        System.Windows.Forms.Application.DoEvents()
        If flagi = True Then GoTo 410
        ProcessDialog.ShowProcess()
        ' f is the year's last day as text, so 2019 gives 20191231; it is set before
        ' ReadPorcientosSegunFecha runs.
        f = AnoInUse & "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals() ' Limpiar VALCALS
        NSer = SNumSer
        Try
            With ug3
                If Not .Rows.Count > -1 Then Exit Try
                For Each ugr As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                    i2 = ugr.Index
                    ' The first cell of each grid row goes into v before SetEachW2EmpExcel19
                    ' handles that employee.
                    v = .Rows(i2).Cells(0).Value
                    SetEachW2EmpExcel19()
                    ' On Abort, the name from Nn and Np goes into the message, the workbook is
                    ' saved so rows already written stay, and answer is reset to No before
                    ' cleanup.
                    If answer = Result.Abort Then
                        valor = Nn & " " & Np
                        MsgId = "W2ErrorEmp"  ' Aqui ocurrio un error para el empleado...
                        ErrMsgDialog.ShowDialog()
                        oBook.Save()
                        answer = Result.No
                        GoTo 410
                    End If
                Next
            End With
            oBook.Save()
            b = Fder
            MsgId = "FinExpExcel"
            ErrMsgDialog.ShowDialog()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' This path jumps to the 410 cleanup.
            answer = 5
            GoTo 410
        End Try
410:
        If ck3.Checked Then ck3.Checked = False
        ' The empty Catch ends cleanup quietly if any step fails, as when Excel was never
        ' started.
        Try
            ProcessDialog.Dispose()
            If oBook IsNot Nothing Then oBook.Close(Missing.Value, Missing.Value, Missing.Value)
            oBook = Nothing
            oExcel.quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        Catch
        End Try
        Me.Refresh()
endall:
    End Sub
End Class
