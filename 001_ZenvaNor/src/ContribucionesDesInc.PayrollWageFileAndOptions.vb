Imports Newtonsoft.Json.Linq
Imports System.Text.RegularExpressions
Imports MySqlConnector
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Math

Partial Public Class ContribucionesDesInc
    Inherits Form

    ''' <summary>
    ''' Builds the quarterly wage export. It takes the date range and quarter code from the selected
    ''' quarter button and names and prepares the output file. It then reads every employee, sums
    ''' each one's payroll in the range and writes one line per employee through
    ''' SaveEmpForDesElec2017. That method reads the fields set here (Fi, ESs, Em1 to Em4, FToday,
    ''' FHora, FMes, TPagos), so they must all be assigned before each call.
    ''' </summary>
    Private Sub ProcesarMagnetico2017()
        ' Both bounds start empty, and FMes is not reset. If no quarter button is checked, the
        ' query below runs with empty bounds and the previous FMes value.
        valor1 = ""
        valor2 = ""
        If rbT1.Checked = True Then
            ' Bounds are yyyyMMdd strings built by concatenation. For example, AnoInUse "2024"
            ' gives "20240101" to "20240331", which are passed as the BETWEEN parameters on
            ' FechaNm.
            valor1 = AnoInUse & "0101"
            valor2 = AnoInUse & "0331"
            ' FMes is the last two digits of the year followed by the quarter digit. Mid("2024",
            ' 3, 2) is "24", so the first quarter gives "241". The value goes into both the file
            ' name and every record.
            FMes = Mid(AnoInUse, 3, 2) & "1"
        End If
        If rbT2.Checked = True Then
            valor1 = AnoInUse & "0401"
            valor2 = AnoInUse & "0630"
            FMes = Mid(AnoInUse, 3, 2) & "2"
        End If
        If rbT3.Checked = True Then
            valor1 = AnoInUse & "0701"
            valor2 = AnoInUse & "0930"
            FMes = Mid(AnoInUse, 3, 2) & "3"
        End If
        If rbT4.Checked = True Then
            valor1 = AnoInUse & "1001"
            valor2 = AnoInUse & "1231"
            FMes = Mid(AnoInUse, 3, 2) & "4"
        End If
        ' From 2023 on there is no underscore after "Wages": Q1 2024 gives "Wages241_<name>.txt",
        ' while Q1 2022 gives "Wages_221_<name>.txt". CDbl throws if AnoInUse is not numeric.
        If CDbl(AnoInUse) >= 2023 Then
            b = "Wages" & FMes & "_" & FilesDef.SysDatos.sNombrePat & ".txt"
        Else
            b = "Wages_" & FMes & "_" & FilesDef.SysDatos.sNombrePat & ".txt"
        End If

        ' One folder per employer name and year under Udir. CreateDirectory also creates any
        ' missing parent folders.
        Dim FDir As String = Udir & "\DesempleoPlanElectronica\" & FilesDef.SysDatos.sNombrePat & "\" & AnoInUse & "\"
        If Directory.Exists(FDir) = False Then
            Directory.CreateDirectory(FDir)
        End If

        FDir = FDir & b
        ' The dialog sets answer. A value of 0 aborts and 1 deletes the old file. Any other value
        ' keeps it, and the Output-mode open below then writes over its contents.
        If File.Exists(FDir) = True Then
            MsgId = "W2ExcelFileExiste"
            ErrMsgDialog.ShowDialog()
            If answer = 0 Then
                Return
            Else
                Try
                    If answer = 1 Then File.Delete(FDir)
                Catch ex As Exception
                    MsgId = "ArchivoEnUso"
                    ErrMsgDialog.ShowDialog()
                    Return
                End Try

            End If
        End If

410:    FileClose(Fi)
        ' FreeFile returns an unused file number. LockReadWrite keeps other processes from reading
        ' or writing the file during the export. Fi is the handle SaveEmpForDesElec2017 prints to.
        Fi = FreeFile()
        FileOpen(Fi, FDir, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)
        ' All Empleados rows are loaded at once. The connection is closed after the fill and
        ' reopened for each employee's payroll query below.
        Dim ds As New DataSet("Empleados")
        Dim cn As New MySqlConnection(ConnString)
        Dim com As MySqlCommand
        com = cn.CreateCommand
        com.CommandText = "Select * FROM Empleados"
        cn.Open()
        Using adapter As New MySqlDataAdapter
            adapter.SelectCommand = com
            adapter.Fill(ds)
            ' b is reused within this method: first the file name, then this row count, and at the
            ' end the full path shown by the completion message.
            b = ds.Tables(0).Rows.Count
        End Using
        cn.Close()

        ProcessDialog.ShowProcess()
        ListBox1.Items.Clear()

        ' Date and time are taken once, before the loop, so every record in the file carries the
        ' same ddMMyy and HHmmss values.
        FToday = Format(Today, "ddMMyy")
        FHora = Format(Now, "HHmmss")
        Dim Codi As String = ""

        flagg = 0
        ' i2 counts rows since the last check. Every i5 rows the form yields with DoEvents, and if
        ' flagi has been set meanwhile, the method returns with answer set to 92.
        For Each drv As DataRow In ds.Tables(0).Rows
            i2 += 1
            If i2 = i5 Then
                i2 = 0
                Application.DoEvents()
                If flagi Then
                    answer = 92
                    FileClose(Fi)
                    ProcessDialog.Dispose()
                    Exit Sub
                End If
            End If

            ' The code is shown in the progress dialog. If flagg is 1 after the DoEvents call,
            ' control jumps to salir, which ends the export without the completion message.
            Codi = drv("Codigo")
            ProcessDialog.Label1.Text = Codi
            ProcessDialog.Refresh()
            Application.DoEvents()
            If (flagg = 1) Then
                GoTo salir
            End If
            ' Linear search of ListBox1, which was cleared above and collects codes already
            ' handled. i1 equals Count only when no match was found, so a Codigo that appears
            ' twice in Empleados is exported once.
            Dim i1 As Integer
            For i1 = 0 To ListBox1.Items.Count - 1
                If ListBox1.Items(i1) = Codi Then
                    Exit For
                End If
            Next
            If (i1 = ListBox1.Items.Count) Then
                ListBox1.Items.Add(Codi)
                ' Each name part is padded with spaces and then cut to a fixed width: Nombre 16,
                ' Inicial 1, ApellidoPat 16, ApellidoMat 16. "Ana" becomes "Ana" plus 13 spaces,
                ' and a 20-character name loses its last 4 characters.
                Em1 = drv("Nombre") & Space(16)
                Em1 = Mid(Em1, 1, 16)

                Em2 = drv("Inicial") & Space(1)
                Em2 = Mid(Em2, 1, 1)

                Em3 = drv("ApellidoPat") & Space(16)
                Em3 = Mid(Em3, 1, 16)

                Em4 = drv("ApellidoMat") & Space(16)
                Em4 = Mid(Em4, 1, 16)
                ' The social security number is prefixed with "00" and passed to aRight with a
                ' width of 9. The result ESs becomes the first field of the record.
                ESs = drv("SegSoc")
                f = "00" & ESs
                ESs = aRight(f, 9)

                ' The connection is reopened for each employee and closed at NoHayData. The query
                ' sums TotalPagos for this code with FechaNm between the quarter bounds.
                cn.Open()

                Dim com2 As MySqlCommand
                com2 = cn.CreateCommand
                com2.CommandText = "Select Sum(TotalPagos) as TPagos FROM Nominas WHERE CodigoNM=@CodigoNM AND FechaNm BETWEEN @Desde AND @Hasta"
                com2.Parameters.AddWithValue("@CodigoNM", Codi)
                com2.Parameters.AddWithValue("@Desde", valor1)
                com2.Parameters.AddWithValue("@Hasta", valor2)
                rd = com2.ExecuteReader
                rd.Read()

                ' If reading TPagos throws, the employee gets no line in the file and control goes
                ' straight to NoHayData.
                Try
                    TPagos = rd("TPagos")
                Catch
                    GoTo NoHayData
                End Try

                SaveEmpForDesElec2017()
' Both the written and the skipped path reach here, so the command is disposed and the connection
' closed for every new code.
NoHayData:
120:            com2.Dispose()
                cn.Close()

            End If
150:    Next
        ' Normal completion: the file is closed, the progress dialog is disposed and the full path
        ' is put in b for the FinExpRegular message.
        FileClose(Fi)
        ProcessDialog.Dispose()
        b = FDir
        MsgId = "FinExpRegular"
        ErrMsgDialog.ShowDialog()
        Exit Sub

' Reached only when flagg is 1. The file is closed and the dialog disposed, but no completion
' message is shown.
salir:
160:    FileClose(Fi)
        ProcessDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Appends one fixed-width record for the current employee to file Fi. Field positions come
    ''' only from the order of concatenation, so inserting, removing or reordering a piece shifts
    ''' every later field. All inputs are fields set by ProcesarMagnetico2017 just before the call.
    ''' </summary>
    Private Sub SaveEmpForDesElec2017()
        Me.Refresh()
        vl = ESs
        vl = vl & Space(1)
        vl = vl & "W4"
        ' Takes the first four characters of the padded paternal surname in upper case. Because
        ' Em3 is padded to 16, a surname "Li" gives "LI" plus two spaces.
        valor = UCase(Mid(Em3, 1, 4))
        vl = vl & valor
        vl = vl & "12345678"
        vl = vl & "SWCA"
        vl = vl & FToday
        vl = vl & FHora
        vl = vl & FMes
        vl = vl & "2"

        ' rv is set to the employee's quarter total before ParseCantidad07 is called, and that
        ' method's result is appended as the amount field.
        rv = TPagos
        valor = ParseCantidad07()
        vl = vl & valor
        ' Non-digits are stripped, then the value is right-padded with zeros and cut to 9
        ' characters. "66-123" becomes "66123" and then "661230000"; more than 9 digits are
        ' truncated.
        valor = Regex.Replace(FilesDef.SysDatos.sNumPatDes, "\D", "")
        valor = valor & New String("0"c, 9)
        valor = Mid(valor, 1, 9)
        vl = vl & valor
        ' The literals and spacing below are written the same way on every record. FToday appears
        ' here for a second time in the line.
        vl = vl & Space(4)
        vl = vl & "00000000"
        vl = vl & Space(2)
        vl = vl & "1"
        vl = vl & "000000"
        vl = vl & FToday
        vl = vl & "000"
        vl = vl & "000"
        vl = vl & "04"

        vl = vl & Em1
        vl = vl & Em2
        vl = vl & Em3
        vl = vl & Em4
        vl = vl & "N"
        vl = vl & "0"
        ' FileSystem.Print adds no line terminator, so the vbCr appended here is the only
        ' separator between records.
        vl = vl & Space(4) & vbCr
        Print(Fi, vl)
    End Sub

    ''' <summary>
    ''' A year change clears the screen and unchecks all quarter buttons, so a quarter must be
    ''' picked again before export. AnoDefault follows the chosen year.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ClearScreen()
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        Me.Refresh()
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        tbPerCont.Focus()

    End Sub

    ''' <summary>
    ''' Totals are recalculated on every keystroke in these fields rather than on leave.
    ''' </summary>
    Private Sub _KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles un10.KeyUp, un13.KeyUp, un14.KeyUp, un09.KeyUp, un08.KeyUp

        CalculateTotales()

    End Sub

    ''' <summary>
    ''' A blank policy number leaves the plan settings as they are. Setting ck10.Checked from code
    ''' does not raise its Click event, so Ck10_Click does not run. This handler therefore saves
    ''' directly, with FlagStart set so VerifyNumber ignores the changes.
    ''' </summary>
    Private Sub TbNumPol_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumPol.Leave
        If tbNumPol.Text = "" Then
            Return
        End If
        FlagStart = True
        ck10.Checked = True
        FilesDef.SysDatos.sDesPlNM = 1
        FilesDef.SysDatos.sDesPoNM = tbNumPol.Text
        saveSysDatos()
        FlagStart = False
    End Sub

    ''' <summary>
    ''' The checkbox state is copied into DIImpDes, and Compdata is saved on every click.
    ''' </summary>
    Private Sub ck1_Click(sender As Object, e As EventArgs) Handles ck1.Click
        FilesDef.Compdata.DIImpDes = False
        If ck1.Checked Then
            FilesDef.Compdata.DIImpDes = True
        End If
        FilesDef.CompdataXmlSaveNormal()
    End Sub
    ''' <summary>
    ''' When FlagStart is set, no check runs. Otherwise characters are scanned from the left. A '.'
    ''' ends the check at once, so "1.a" is left alone. The first other non-digit removes the text's
    ''' last character, so "12a" becomes "12", and the caret moves to the end. Changing Text raises
    ''' TextChanged again, which re-runs the scan.
    ''' </summary>
    Private Sub VerifyNumber(ByVal sender As Object, ByVal e As System.EventArgs) Handles un09.TextChanged, un08.TextChanged
        If FlagStart Then
            Exit Sub
        End If
        Dim lSize As Integer = Len(sender.Text)
        If lSize = 0 Then
            Exit Sub
        End If

        Dim fin As Long = lSize
        For x = 1 To fin
            c = Mid(sender.Text, x, 1)
            Select Case Asc(c)
                Case 46
                    Exit Sub
                Case Is < 48, Is > 57
                    b = sender.text
                    sender.text = b.Substring(0, lSize - 1)
                    sender.SelectionStart = sender.MaxLength
                    Exit For
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Only values Val reads as positive are reformatted to two decimals with group separators, for
    ''' example "1234.5" becomes "1,234.50". Zero, blank and non-numeric text is left untouched.
    ''' </summary>
    Private Sub setNumber(ByVal sender As Object, ByVal e As System.EventArgs) Handles un09.Leave, un08.Leave
        If Val(un08.Text) > 0 Then
            un08.Text = FormatNumber(un08.Text, 2)
        End If
        If Val(un09.Text) > 0 Then
            un09.Text = FormatNumber(un09.Text, 2)
        End If

    End Sub
    Private Sub ck7_Click(sender As Object, e As EventArgs) Handles ck7.Click
        FilesDef.Compdata.DIImpLis = False
        If ck7.Checked Then
            FilesDef.Compdata.DIImpLis = True
        End If
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''' <summary>
    ''' The setting is saved before PrepararDesInc runs, so the recalculation sees the new
    ''' CalIncSiNo value.
    ''' </summary>
    Private Sub ck8_Click(sender As Object, e As EventArgs) Handles ck8.Click
        If ck8.Checked Then
            FilesDef.Compdata.CalIncSiNo = True
        Else
            FilesDef.Compdata.CalIncSiNo = False
        End If
        FilesDef.CompdataXmlSaveNormal()
        PrepararDesInc()
    End Sub
    ''' <summary>
    ''' Toggles manual entry. Either way the screen and quarter choice are cleared. Checked, ub6 is
    ''' shown and un01, un02, un05, un06, un10 and mNum1 to mNum3 become editable tab stops; the un
    ''' fields also turn beige. Unchecked reverses this, turns the un fields green and moves focus
    ''' to un08.
    ''' </summary>
    Private Sub ck9_Click(sender As Object, e As EventArgs) Handles ck9.Click

        ClearScreen()
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        If ck9.Checked Then
            ub6.Visible = True
            un01.ReadOnly = False
            un02.ReadOnly = False
            un05.ReadOnly = False
            un06.ReadOnly = False
            un10.ReadOnly = False
            un01.TabStop = True
            un02.TabStop = True
            un05.TabStop = True
            un06.TabStop = True
            un10.TabStop = True
            un01.Appearance.BackColor = Color.Beige
            un02.Appearance.BackColor = Color.Beige
            un05.Appearance.BackColor = Color.Beige
            un06.Appearance.BackColor = Color.Beige
            un10.Appearance.BackColor = Color.Beige
            mNum1.ReadOnly = False
            mNum2.ReadOnly = False
            mNum3.ReadOnly = False
            mNum1.TabStop = True
            mNum2.TabStop = True
            mNum3.TabStop = True
            un01.Focus()
        Else
            ub6.Visible = False
            un01.ReadOnly = True
            un02.ReadOnly = True
            un05.ReadOnly = True
            un06.ReadOnly = True
            un10.ReadOnly = True
            un01.TabStop = False
            un02.TabStop = False
            un05.TabStop = False
            un06.TabStop = False
            un10.TabStop = False
            un01.Appearance.BackColor = Color.LightGreen
            un02.Appearance.BackColor = Color.LightGreen
            un05.Appearance.BackColor = Color.LightGreen
            un06.Appearance.BackColor = Color.LightGreen
            un10.Appearance.BackColor = Color.LightGreen
            mNum1.ReadOnly = True
            mNum2.ReadOnly = True
            mNum3.ReadOnly = True
            mNum1.TabStop = False
            mNum2.TabStop = False
            mNum3.TabStop = False
            un08.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the policy number in both the settings and the text box. saveSysDatos then
    ''' writes the flag and the policy number together.
    ''' </summary>
    Private Sub Ck10_Click(sender As Object, e As EventArgs) Handles ck10.Click
        If (ck10.Checked) Then
            FilesDef.SysDatos.sDesPlNM = 1
            FilesDef.SysDatos.sDesPoNM = tbNumPol.Text
        Else
            FilesDef.SysDatos.sDesPlNM = 0
            FilesDef.SysDatos.sDesPoNM = ""
            tbNumPol.Text = ""
        End If
        saveSysDatos()
        tbNumPol.Focus()
    End Sub

    ''' <summary>
    ''' The UPDATE has no WHERE clause, so every SysData row receives both values. If it fails, the
    ''' message is shown, but the in-memory SysDatos values remain changed.
    ''' </summary>
    Private Sub saveSysDatos()
        Using cn As New MySqlConnection(Database.GetMariaDBConnString)
            cn.Open()
            Using com = cn.CreateCommand()
                Try
                    Database.sql = "UPDATE SysData SET DesPlanMN=@DesPlanMN, DesNoPoMN=@DesNoPoMN"
                    com.CommandText = Database.sql
                    com.Parameters.AddWithValue("@DesPlanMN", FilesDef.SysDatos.sDesPlNM)
                    com.Parameters.AddWithValue("@DesNoPoMN", FilesDef.SysDatos.sDesPoNM)
                    com.ExecuteNonQuery()
                Catch ex As Exception
                    RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                    Exit Sub
                End Try
            End Using
        End Using
    End Sub
    Private Sub SumDesIncEntries(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles un01.KeyUp, un06.KeyUp, un02.KeyUp, un05.KeyUp
        CalculateTotales()
    End Sub

    ''' <summary>
    ''' Leaving the third monthly count sends focus back to un01.
    ''' </summary>
    Private Sub mNum3_Leave(sender As Object, e As EventArgs) Handles mNum3.Leave
        un01.Focus()
    End Sub
    ''' <summary>
    ''' Average of the three monthly counts, rounded. 4 + 5 + 5 = 14, 14 / 3 = 4.67, shown as 5.
    ''' With 1, 0, 0 the average 0.33 rounds to 0, and the Temp &gt; 0 check then forces the result
    ''' to 1.
    ''' </summary>
    Private Sub SumEmpleados()

        Temp = Val(mNum1.Text) + Val(mNum2.Text) + Val(mNum3.Text)
        valz3 = Temp / 3
        b = Math.Round(valz3, 0)
        mNum4.Text = b
        If Temp > 0 And b < 1 Then
            mNum4.Text = 1
        End If
    End Sub

    Private Sub SumEmp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mNum3.KeyUp, mNum2.KeyUp, mNum1.KeyUp
        SumEmpleados()
    End Sub

    ''' <summary>
    ''' Saves the panel's entries and returns control to Panel3 by hiding Panel1.
    ''' </summary>
    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click
        SaveToTempGrid()
        Panel3.Enabled = True
        Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Panel3 is disabled while Panel1 is open, and ub5 re-enables it. Flag2 chooses between
    ''' MostrarEmpleadosPrevios and MostrarEmpleados.
    ''' </summary>
    Private Sub ub6_Click(sender As Object, e As EventArgs) Handles ub6.Click
        Panel1.Visible = True
        Panel1.BringToFront()
        Panel3.Enabled = False
        If Flag2 Then
            MostrarEmpleadosPrevios()
        Else
            MostrarEmpleados()
        End If
    End Sub

    ''' <summary>
    ''' Printing requires a nonzero un05, a checked ck10 and a non-blank policy number. Otherwise it
    ''' returns without a message, moving focus to the policy box only in the last case. valor
    ''' carries the report title, and FormToPrint selects the layout Imprimir uses.
    ''' </summary>
    Private Sub Ub7_Click(sender As Object, e As EventArgs) Handles ub7.Click
        If un05.Value = 0 Then
            Exit Sub
        End If
        If ck10.Checked = False Then
            Exit Sub
        End If

        If Trim(tbNumPol.Text) = "" Then
            tbNumPol.Focus()
            Exit Sub
        End If

        valor = "Planilla de Incapacidad Compañía Privada"
        FormToPrint = "PrintMultiNat18"
        Imprimir.ShowDialog()
        Exit Sub
    End Sub

    ''' <summary>
    ''' All rows are selected and then deleted, with False suppressing the delete confirmation
    ''' prompt.
    ''' </summary>
    Private Sub ClearGrid()
        UltraGrid1.Selected.Rows.AddRange(CType(UltraGrid1.Rows.All, UltraGridRow()))
        UltraGrid1.DeleteSelectedRows(False)
    End Sub

    ''' <summary>
    ''' The grid is unbound, its band configured, dataTable1 emptied and rebound, and then the six
    ''' columns are added. Widths and alignment below are set by column index, so they depend on the
    ''' order of the Columns.Add calls.
    ''' </summary>
    Private Sub SetTempEmpGrid()
        '25Oct2012
        'set grid parameters
        UltraGrid2.DataSource = Nothing
        Dim column As DataColumn
        With UltraGrid2.DisplayLayout
            Dim band As UltraGridBand = .Bands(0)
            band.HeaderVisible = True
            band.Header.Caption = "INFORME TEMP"
            band.Header.Appearance.BackColor = Color.CornflowerBlue
            band.Header.Appearance.ForeColor = Color.White
            band.Override.HeaderClickAction = HeaderClickAction.Select
            band = Nothing
            .Override.SelectTypeCol = SelectType.None
            .Override.AllowUpdate = DefaultableBoolean.True
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.AllowRowSummaries = AllowRowSummaries.True
        End With
        dataTable1.Columns.Clear()
        dataTable1.Rows.Clear()
        UltraGrid2.DataSource = dataTable1
        UltraGrid2.DataBind()
        UltraGrid2.Layouts.Clear()

        column = New DataColumn
        column = New DataColumn("Seguro Social", GetType(System.String))
        dataTable1.Columns.Add(column)

        column = New DataColumn("ApellidoPat", GetType(System.String))
        dataTable1.Columns.Add(column)

        column = New DataColumn("ApellidoMat", GetType(System.String))
        dataTable1.Columns.Add(column)

        column = New DataColumn("Nombre", GetType(System.String))
        dataTable1.Columns.Add(column)

        column = New DataColumn("Inicial", GetType(System.String))
        dataTable1.Columns.Add(column)

        column = New DataColumn("Salario", GetType(System.Decimal))
        dataTable1.Columns.Add(column)

        ' Auto-resize runs first, and the fixed widths set after it replace the computed ones.
        UltraGrid2.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        With UltraGrid2.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(0).Width = 80
            .Columns(1).CellAppearance.TextHAlign = HAlign.Left
            .Columns(1).Width = 120
            .Columns(2).CellAppearance.TextHAlign = HAlign.Left
            .Columns(2).Width = 120
            .Columns(3).CellAppearance.TextHAlign = HAlign.Left
            .Columns(3).Width = 120
            .Columns(4).CellAppearance.TextHAlign = HAlign.Left
            .Columns(4).Width = 50
            .Columns(5).CellAppearance.TextHAlign = HAlign.Right
            .Columns(5).Width = 100
        End With
    End Sub

    ''' <summary>
    ''' Same layout as SetTempEmpGrid, applied to UltraGrid1 and dataTable with a different caption,
    ''' so changes to the column set must be made in both methods.
    ''' </summary>
    Private Sub SetDatosEmpGrid()
        '25Oct2012
        'set grid parameters
        UltraGrid1.DataSource = Nothing
        Dim column As DataColumn
        With UltraGrid1.DisplayLayout
            Dim band As UltraGridBand = .Bands(0)
            band.HeaderVisible = True
            band.Header.Caption = "INFORME DE SALARIOS DESEMPLEO"
            band.Header.Appearance.BackColor = Color.CornflowerBlue
            band.Header.Appearance.ForeColor = Color.White
            band.Override.HeaderClickAction = HeaderClickAction.Select
            band = Nothing
            .Override.SelectTypeCol = SelectType.None
            .Override.AllowUpdate = DefaultableBoolean.True
            .Override.RowSelectors = DefaultableBoolean.False
            .Override.AllowRowSummaries = AllowRowSummaries.True
        End With
        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        UltraGrid1.DataSource = dataTable
        UltraGrid1.DataBind()
        UltraGrid1.Layouts.Clear()

        column = New DataColumn
        column = New DataColumn("Seguro Social", GetType(System.String))
        dataTable.Columns.Add(column)

        column = New DataColumn("ApellidoPat", GetType(System.String))
        dataTable.Columns.Add(column)

        column = New DataColumn("ApellidoMat", GetType(System.String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Nombre", GetType(System.String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Inicial", GetType(System.String))
        dataTable.Columns.Add(column)

        column = New DataColumn("Salario", GetType(System.Decimal))
        dataTable.Columns.Add(column)

        ' As in SetTempEmpGrid, the fixed widths below override this auto-resize, and index 5
        ' (Salario) is the only right-aligned column.
        UltraGrid1.DisplayLayout.PerformAutoResizeColumns(True, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        With UltraGrid1.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = HAlign.Left
            .Columns(0).Width = 80
            .Columns(1).CellAppearance.TextHAlign = HAlign.Left
            .Columns(1).Width = 120
            .Columns(2).CellAppearance.TextHAlign = HAlign.Left
            .Columns(2).Width = 120
            .Columns(3).CellAppearance.TextHAlign = HAlign.Left
            .Columns(3).Width = 120
            .Columns(4).CellAppearance.TextHAlign = HAlign.Left
            .Columns(4).Width = 50
            .Columns(5).CellAppearance.TextHAlign = HAlign.Right
            .Columns(5).Width = 100
        End With
    End Sub

End Class
