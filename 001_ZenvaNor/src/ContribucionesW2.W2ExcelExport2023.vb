Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the template to a per-company, per-year workbook, fills the third worksheet one grid
    ''' row at a time, then writes the closing date and preparer contact on the second worksheet and
    ''' saves.
    ''' </summary>
    Private Sub W2MagneticoExcel2023()
        Dim FileInp As String
        Dim it As Int16

        Database.ClearRegVar()
        Database.ClearTotVar()

        ' An empty ExcelExt stops the export before any folder or file is created.
        If ExcelExt = "" Then
            MsgId = "ExcelNoExiste"

            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        FileInp = AppDir & "AimPFiles\F499R-2W-2PR-2023.xlsx"

        MsgId = "NoExistenTemplate"
        If Not IO.File.Exists(FileInp) Then
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If

        Panel5.Visible = False

        v = Udir & "\ExcelExport\"

        If Not System.IO.Directory.Exists(v) Then
            System.IO.Directory.CreateDirectory(v)
        End If

        ' The path grows to
        ' Udir\ExcelExport\<sNombrePat>\<AnoInUse>\W2-<sNombrePat>-<AnoInUse>.xlsx, so company X
        ' in 2023 gives ...\X\2023\W2-X-2023.xlsx.
        v = v & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = v

        If Not System.IO.Directory.Exists(v) Then
            System.IO.Directory.CreateDirectory(v)
        End If

        v = v & "W2" & "-" & FilesDef.SysDatos.sNombrePat & "-" & AnoInUse & ".xlsx"

        If IO.File.Exists(v) Then
            ' Opening the existing file with LockReadWrite throws when another process holds it,
            ' and that exception is taken to mean the workbook is open, so the export jumps to
            ' cleanup.
            Try
                it = FreeFile()
                FileOpen(it, v, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(it)

            Catch ex As Exception
                MsgId = "W2FileAbiertoEnExcel"

                ErrMsgDialog.ShowDialog()
                GoTo 410
            End Try
        End If

        If System.IO.File.Exists(v) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            ' The dialog's answer decides: None abandons the export, and OK deletes the old file,
            ' because File.Copy without overwrite throws when the target exists.
            If answer = DialogResult.None Then
                GoTo 410
            ElseIf answer = DialogResult.OK Then
                IO.File.Delete(v)
            End If
        End If

        System.IO.File.Copy(FileInp, v)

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

        If flagi Then
            GoTo 410
        End If

        ProcessDialog.ShowProcess()

        ' f is set to the year's last day as text, 2023 giving "20231231", before
        ' ReadPorcientosSegunFecha is called.
        f = AnoInUse & "1231"

        ReadPorcientosSegunFecha()

        valy = 0
        CleanValcals()

        NSer = SNumSer

        Try

            With ug3

                If .Rows.Count > -1 Then

                    Dim irow As Infragistics.Win.UltraWinGrid.UltraGridRow

                    For Each irow In .Rows

                        ' i2 and v are shared fields holding the row index and first cell value
                        ' when SetEachW2EmpExcel23 is called for that row.
                        i2 = irow.Index

                        v = .Rows(i2).Cells(0).Value

                        SetEachW2EmpExcel23()

                        ' An answer of 255 after a row stops the loop: the employee is named, rows
                        ' written so far are saved, answer is reset, and the summary sheet stays
                        ' unfilled.
                        If answer = 255 Then
                            valor = Nn & " " & Np

                            MsgId = "W2ErrorEmp"
                            ErrMsgDialog.ShowDialog()

                            oBook.Save()

                            answer = 0

                            Exit Try

                        End If

                    Next

                    ' I11 gets 12/31/<year>, and E16, E18, H18, E20 and E22 get the preparer's
                    ' name, phone, extension, fax and email.
                    oSheet = oExcel.Worksheets(2)

                    oSheet.Range("I" & 11, Type.Missing).Value = "12/31/" & AnoInUse
                    oSheet.Range("E" & 16, Type.Missing).Value = Trim(tbPers.Text)
                    oSheet.Range("E" & 18, Type.Missing).Value = mPerTel.Text
                    oSheet.Range("H" & 18, Type.Missing).Value = tbPerExt.Text
                    oSheet.Range("E" & 20, Type.Missing).Value = mPerFax.Text
                    oSheet.Range("E" & 22, Type.Missing).Value = tbEmail.Text

                    oBook.Save()

                    b = Fder

                    MsgId = "FinExpExcel"
                    ErrMsgDialog.ShowDialog()

                    Exit Try
                End If

            End With
        Catch ex As Exception

            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            ' answer 5 marks the failure and the method then goes through the cleanup label.
            answer = 5
            GoTo 410
        End Try

410:
        If ck3.Checked Then

            ck3.Checked = False
        End If

        ' Errors are swallowed here because some paths arrive before oBook or oExcel were created.
        Try

            ProcessDialog.Dispose()

            If oBook IsNot Nothing Then oBook.Close()
            oBook = Nothing
            oExcel.quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing

        Catch
        End Try

        Me.Refresh()

    End Sub

End Class
