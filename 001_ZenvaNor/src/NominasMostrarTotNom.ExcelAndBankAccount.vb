Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports System.Data
Imports System.IO
Imports System.IO.Compression
Imports MySqlConnector
Imports nsoftware.InQB
Imports System.Text.Json
Imports System.Drawing

Partial Public Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one summary row to dataTable2, labelled with the count i4 and holding each total
    ''' rounded to two decimals. For example, Vlr(1) = 1234.5 becomes "1,234.50". i4 is reset to 0
    ''' afterwards so the next count starts fresh, but Vlr itself is left unchanged.
    ''' </summary>
    Private Sub ShowSumDataGrid2()
        Dim row As DataRow
        row = dataTable2.NewRow()
        row("Resumen") = "Mostrando: " & i4
        row("Total Pagos") = FormatNumber(Vlr(1), 2)
        row("S.Soc") = FormatNumber(Vlr(2), 2)
        row("Inc Tx") = FormatNumber(Vlr(3), 2)
        row("Incap") = FormatNumber(Vlr(4), 2)
        row("SChof") = FormatNumber(Vlr(5), 2)
        row("Ded Adic") = FormatNumber(Vlr(6), 2)
        row("Ded Fija") = FormatNumber(Vlr(7), 2)
        row("Fondo Ret") = FormatNumber(Vlr(8), 2)
        row("Plan Cual") = FormatNumber(Vlr(9), 2)
        row("Otras Ded") = FormatNumber(Vlr(10), 2)
        row("+Pago No Trib") = FormatNumber(Vlr(11), 2)
        row("+Gast Reemb") = FormatNumber(Vlr(12), 2)
        row("Total Neto") = FormatNumber(Vlr(13), 2)
        dataTable2.Rows.Add(row)
        i4 = 0
    End Sub

    ''' <summary>
    ''' Writes the grid to a new workbook at
    ''' Udir\ExcelNominas\&lt;sNombrePat&gt;\&lt;AnoInUse&gt;\TotNomina\Informe-Tirado-en
    ''' &lt;date&gt;.&lt;ExcelExt&gt;, creating any missing folders. It then saves the workbook,
    ''' quits Excel and opens the file.
    ''' </summary>
    Private Sub ProcesarMosTotNomExcel()
        f = Format(Today, "MM/dd/yyy")
        ' The result of FechaInvertE becomes part of the file name, so every export made on the
        ' same day targets the same file.
        FechaEnUso = FechaInvertE(f)
        Dim MyFolderPath As String
        MyFolderPath = Udir & "\ExcelNominas\"
        If Not Directory.Exists(MyFolderPath) Then
            Directory.CreateDirectory(MyFolderPath)
        End If
        MyFolderPath = MyFolderPath & SysDatos.sNombrePat & "\" & AnoInUse & "\TotNomina\"
        Fder = MyFolderPath
        If Not Directory.Exists(MyFolderPath) Then
            Directory.CreateDirectory(MyFolderPath)
        End If
        MyFolderPath = MyFolderPath & "Informe-Tirado-en " & FechaEnUso & "." & ExcelExt
        If File.Exists(MyFolderPath) Then
            Try
                ' An exclusive read-write open fails while another process, such as Excel, holds
                ' the file. The catch then warns the user and skips the export without touching
                ' the file.
                Dim F As Short = FreeFile()
                FileOpen(F, MyFolderPath, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(F)
            Catch Iox As Exception  'Esto es para ver si hay un archivo Abierto en Excel
                MsgId = "W2FileAbiertoEnExcel"
                ErrMsgDialog.ShowDialog()
                GoTo Exi2
            End Try
        End If
        ' The file exists but is not locked. A No answer abandons the export and Yes deletes the
        ' file before SaveAs. Any other answer continues with the file still in place.
        If File.Exists(MyFolderPath) Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If (answer = vbNo) Then GoTo Exi2
            If (answer = vbYes) Then File.Delete(MyFolderPath)
        End If
        FileToSave = MyFolderPath
        ' Data starts below the header row, so the last sheet row is the row count plus one. For
        ' example, 10 grid rows fill rows 2 to 11. The bar maximum of i2 + 2 covers one initial
        ' step, one step per row and the final jump to Maximum.
        i2 = UltraGrid1.Rows.Count + 1
        Label8.Visible = True
        ProgressBar1.Maximum = i2 + 2
        ProgressBar1.Step = 1
        ProgressBar1.Visible = True
        ProgressBar1.PerformStep()
        ' Late binding through CreateObject starts a new Excel instance. The workbook and sheet
        ' are then used through the typed Interop fields.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.workbooks.add
        oSheet = oExcel.worksheets(1)
        oSheet.Range("A1", "N1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.Range("B2", "B" & i2).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
        oSheet.Range("A" & 2, "A" & i2).Cells.ColumnWidth = 15
        oSheet.Range("B" & 2, "N" & i2).Cells.ColumnWidth = 12
        oSheet.Range("B2", "N" & i2).Cells.NumberFormat = "##,###,###.00"
        oSheet.Name = "Totales por Nóminas"
        oSheet.Range("A1").Value = "Fecha Nómina"
        oSheet.Range("B1").Value = "Total Pagos"
        oSheet.Range("C1").Value = "S.Soc"
        oSheet.Range("D1").Value = "Inc Tx"
        oSheet.Range("E1").Value = "Incap"
        oSheet.Range("F1").Value = "SChof"
        oSheet.Range("G1").Value = "Ded Adic"
        oSheet.Range("H1").Value = "Ded Fija"
        oSheet.Range("I1").Value = "Fondo Ret"
        oSheet.Range("J1").Value = "Plan cual"
        oSheet.Range("K1").Value = "Otras Ded"
        oSheet.Range("L1").Value = "+Pago No Trib"
        oSheet.Range("M1").Value = "+Gast Reemb"
        oSheet.Range("N1").Value = "Total Neto"
        i3 = 2
        Application.DoEvents()
        Try
            With UltraGrid1
                If .Rows.Count > -1 Then
                    Dim un As UltraGridRow
                    For Each un In .Rows
                        ' i2 is reused here as the grid row index, while i3 tracks the sheet row.
                        ' i3 starts at 2 and advances once per exported row.
                        i2 = un.Index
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
                        i3 += 1
                        ' The loop runs on the UI thread, so the form is repainted on each row to
                        ' keep the progress bar moving.
                        Me.Refresh()
                        ProgressBar1.PerformStep()
                    Next
                    ProgressBar1.Value = ProgressBar1.Maximum
                    ' The workbook is saved, closed and Excel quit before Process.Start hands the
                    ' file to the shell, which opens it in whatever program is registered for the
                    ' extension.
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
            ' On any error the progress UI is hidden and answer is set to vbCancel. The method
            ' then returns before the completion message and the Exi2 cleanup.
            ProgressBar1.Visible = False
            Label8.Visible = False
            CerrarExcelSinSalvar(oBook, oExcel)
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = vbCancel
            Exit Sub
        End Try
        b = Fder
        MsgId = "FinExpExcel"
        ErrMsgDialog.ShowDialog()
' Both early exits land here, as does the normal path after the completion message, so the
' progress UI is always hidden.
Exi2:
        ProgressBar1.Visible = False
        Label8.Visible = False
        Me.Refresh()
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Exceptions from reading or comparing the cell value are swallowed, leaving the row's
        ' default appearance.
        Try
            If e.Row.Cells("Fecha Nómina").Value = "Totales" Then e.Row.Appearance.BackColor = Color.Gold
        Catch
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Restores the controls after a journal run. Setting answer to vbEmpty clears the last dialog
    ''' result so later checks of answer don't act on it.
    ''' </summary>
    Private Sub ResetToNormal()
        ProgressBar2.Visible = False
        ProgressBar2.Value = 0
        tbTrans.Text = ""
        Panel3.Enabled = True
        UltraGrid1.Enabled = True
        UltraGrid2.Enabled = True
        Panel4.Visible = False
        ProgressBar1.Value = 0
        ub1.Enabled = True
        answer = vbEmpty
        UltraGrid1.Focus()
    End Sub

    ''' <summary>
    ''' The order of steps matters. VerificarMismaCompania must set answer first, and vbNo aborts
    ''' before any entries are sent. The Objsearch1 and Account1 components are reset after
    ''' EntradaDeJornal whatever it returned.
    ''' </summary>
    Private Sub ProcesarInterfase()
        ProgressBar2.Visible = True
        Call VerificarMismaCompania()
        If answer = vbNo Then
            ResetToNormal()
            Exit Sub
        End If
        If Not YC Then Call VerifyAndSetAccounts()
        ProgressBar2.Value = 50
        Call EntradaDeJornal()
        Objsearch1.Reset()
        Account1.Reset()
        ' An answer of 9 leaves the method without calling ResetToNormal, so the controls stay as
        ' they are.
        If answer = 9 Then Exit Sub
        ' A vbYes answer skips the finish message. Every other answer shows
        ' ExportFinishDeExpAJuste before the reset.
        If answer = vbYes Then
        Else
            MsgId = "ExportFinishDeExpAJuste"
            ErrMsgDialog.ShowDialog()
        End If
        ResetToNormal()
    End Sub

    ''' <summary>
    ''' Stores the chosen item as the bank account. The UPDATE has no WHERE clause, so every SysData
    ''' row receives the value. CtaBanco changes only after the write succeeds. Any failure,
    ''' including having no selected item, is shown to the user and sets answer to 255.
    ''' </summary>
    Private Sub ComboBox2_DropDownClosed(sender As Object, e As EventArgs) Handles ComboBox2.DropDownClosed
        Dim con As MySqlConnection
        Dim cmd As MySqlCommand
        Try
            con = New MySqlConnection(ConnString)
            cmd = con.CreateCommand
            sql = "UPDATE SysData SET CuentaBco=@CuentaBco"
            ' The account is passed as a parameter, so its text needs no quoting or escaping in
            ' the SQL.
            cmd.Parameters.AddWithValue("@CuentaBco", ComboBox2.SelectedItem.ToString)
            con.Open()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
            con.Close()
            CtaBanco = ComboBox2.SelectedItem.ToString
        Catch exc As Exception
            If con IsNot Nothing Then con.Close()
            RenvoDor.Show(exc.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each call inserts Cname as a new OtraInfo row and never updates an existing one. A failure
    ''' is shown to the user and leaves answer set to vbNo.
    ''' </summary>
    Private Sub SalvarNombre()
        Dim con As MySqlConnection
        Dim cmd As MySqlCommand
        Try
            sql = "INSERT INTO OtraInfo (NombreComp) VALUES (@NombreComp)"
            con = New MySqlConnection(ConnString)
            cmd = con.CreateCommand
            cmd.Parameters.AddWithValue("@NombreComp", Cname)
            con.Open()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
            con.Close()
        Catch exc As Exception
            If con IsNot Nothing Then con.Close()
            RenvoDor.Show(exc.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = vbNo
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Only the first SysData row is read. A null CuentaBco shows placeholder text in ComboBox2 and
    ''' leaves CtaBanco with its previous value. Any error while reading is shown to the user and
    ''' sets answer to 255.
    ''' </summary>
    Private Sub CheckCuentaEnSysDat()
        Dim con As MySqlConnection
        Dim cmd As MySqlCommand
        Try
            sql = "SELECT * FROM SysData"
            con = New MySqlConnection(ConnString)
            cmd = con.CreateCommand
            con.Open()
            cmd.CommandText = sql
            rd = cmd.ExecuteReader()
            rd.Read()
            If Not IsDBNull(rd("CuentaBco")) Then
                CtaBanco = rd("CuentaBco")
                ComboBox2.Text = CtaBanco
            Else
                ComboBox2.Text = "Ninguna Escogida aún"
            End If
            rd.Close()
            con.Close()
        Catch exc As Exception
            If rd IsNot Nothing Then rd.Close()
            If con IsNot Nothing Then con.Close()
            RenvoDor.Show(exc.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub

End Class
