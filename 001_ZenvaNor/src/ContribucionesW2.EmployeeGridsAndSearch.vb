Option Explicit On
Imports MySqlConnector

Imports System.IO

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Imports ZenvaNor.NomProcess

Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every text change of the starting-number box and trims the last character when the
    ''' text breaks a rule. It returns at once when answer equals 156 or FlagStart is set;
    ''' SearchW2s, ug2_Click and SelectActivo set FlagStart while they change the form themselves.
    ''' Setting sender.text inside the handler raises TextChanged again, so the shortened text is
    ''' checked once more.
    ''' </summary>
    Private Sub SetOnlyNumbers(sender As Object, e As System.EventArgs) _
    Handles tbNumInic.TextChanged
        If answer = 156 Or FlagStart Then Exit Sub
        ' For years before 2021, any edit to the starting number empties ug3 unless ck3 is
        ' checked. This drops control numbers that were already handed out from the old starting
        ' value.
        If AnoInUse < 2021 Then
            If Me.ck3.Checked = False Then
                Me.ug3.Selected.Rows.AddRange(ug3.Rows.All)
                Me.ug3.DeleteSelectedRows(False)
            End If
        End If
        ' The length is taken before the empty check because the caret test below compares against
        ' it.
        Dim ln As Integer = Len(sender.Text)
        If sender.text = "" Then Exit Sub
        ' Filtering only happens while the caret is at the end. Each fix below removes the last
        ' character, so it assumes the bad character was just typed there.
        If sender.SelectionStart <> ln Then Exit Sub

        If InStr(sender.text, "..") > 0 Then
            b = sender.text
            sender.text = b.Substring(0, ln - 1)
            ' SelectionStart is set to MaxLength so the caret goes back to the end of the
            ' shortened text.
            sender.SelectionStart = sender.MaxLength
            Exit Sub
        End If

        ' From 2021 on, the number may not begin with 9. A lone "9" becomes an empty box, and a
        ' pasted "912" loses only its last digit and then runs through the check again.
        If AnoInUse >= 2021 Then
            If Mid(sender.Text, 1, 1) = "9" Then
                b = sender.text
                sender.text = b.Substring(0, ln - 1)
                sender.SelectionStart = sender.MaxLength
                Exit Sub
            End If
        End If

        ' Every character must be in &H30 to &H39, which is ASCII '0' to '9'. For example, "12a"
        ' has 'a' at position 3 and is cut to "12". The loop stops at the first bad character
        ' because the text has already been replaced.
        For x = 1 To ln
            c = Mid(sender.Text, x, 1)
            bba = Asc(c)
            If bba < &H30 Or bba > &H39 Then
                b = sender.text
                sender.text = b.Substring(0, ln - 1)
                sender.SelectionStart = sender.MaxLength
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Empties both grids: all rows are selected and then deleted, with False turning off the
    ''' confirmation prompt. An error here is shown to the user and does not stop the refresh.
    ''' </summary>
    Private Sub ClearDataContratadosGrid()
        Try
            ug2.Selected.Rows.AddRange(ug2.Rows.All)
            ug2.DeleteSelectedRows(False)
            ug3.Selected.Rows.AddRange(ug3.Rows.All)
            ug3.DeleteSelectedRows(False)
        Catch ex As System.Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
        Me.Refresh()
    End Sub

    Private Sub ShowBarraDeAyuda(sender As Object, e As System.EventArgs) _
    Handles tbNombre.Enter, tbNumConf.Enter, tbPin.Enter, tbName.Enter,
    tbACode.Enter, tbPais.Enter, tbPers.Enter, tbCiudad.Enter,
    tbDir2.Enter, tbDir1.Enter, tbPerExt.Enter, tbWFID.Enter,
    tbEmail.Enter, tbTelExt.Enter, tbNumInic.Enter, mBSegSoc.Enter

        ' Records the text the control held when it got focus, so CurValue holds the pre-edit
        ' value.
        CurValue = Me.ActiveControl.Text
    End Sub
    ''' <summary>
    ''' Rebuilds the year's lists: clears both code collections and both grids, loads every employee
    ''' code that has payroll within the chosen year into ug2, and then rebuilds ug3 with the layout
    ''' for that year.
    ''' </summary>
    Private Sub SearchW2s()
        AnoInUse = cbsAnosInUse.SelectedItem
        CodigosForW2Print.Clear()
        CodigosForW2.Clear()
        ClearDataContratadosGrid()
        ' The range is built as yyyyMMdd text; for 2020 it runs from "20200101" to "20201231"
        ' inclusive. The query passes both values as parameters.
        FecC = AnoInUse & "0101"
        fect = AnoInUse & "1231"
        sql = "SELECT DISTINCT CodigoNM FROM Nominas " &
              "WHERE FechaNM>=@FecC AND FechaNM<=@FecT" &
              " ORDER BY CodigoNm;"
        Dim DSCodigosW2 As New DataSet("CodigosW2")
        Dim conn As New MySqlConnection(connstring)
        Dim comm As MySqlCommand = conn.CreateCommand()
        comm.CommandText = sql
        comm.Parameters.AddWithValue("@FecC", FecC)
        comm.Parameters.AddWithValue("@FecT", fect)
        comm.Connection = conn
        conn.Open()
        Dim sda As New MySqlDataAdapter
        sda.SelectCommand = comm
        sda.Fill(DSCodigosW2)
        b = DSCodigosW2.Tables(0).Rows.Count
        conn.Close()
        ' Rows go into dataTable under "LISTADO PARA ESCOGER", so ShowUltragridForEmpleados must
        ' already have created that column.
        For Each rows In DSCodigosW2.Tables(0).Rows
            v = CStr(rows("CodigoNM"))
            row = dataTable.NewRow()
            row("LISTADO PARA ESCOGER") = v
            dataTable.Rows.Add(row)
        Next
        ug2.DataSource = dataTable
        ug2.DataBind()
        tbTotEmpList.Text = ug2.Rows.Count
        ' FlagStart stays set while ug3 is rebuilt, so SetOnlyNumbers ignores any text change this
        ' causes.
        FlagStart = True
        ' Years 2019 and later get a one-column ug3 with no control numbers. Years through 2018
        ' first read the last serial and get the two-column layout.
        If AnoInUse >= 2019 Then ShowUltragridForEmpleadosProcess2019()
        If AnoInUse <= 2018 Then
            NumerSerieGetLast()
            ShowUltragridForEmpleadosProcess()
        End If
        FlagStart = False
        tbNombre.Focus()
    End Sub

    ''' <summary>
    ''' Joins Nombre, Inicial, ApellidoPat and ApellidoMat from rd into b, leaving out blank parts.
    ''' For example, "Ana", "", "Ruiz", "Soto" gives "Ana Ruiz Soto". The trimmed parts stay in Nn,
    ''' Ni, Np and Nm.
    ''' </summary>
    Private Sub SortPorCodigo()
        Nn = Trim(rd.Item("Nombre"))
        Ni = Trim(rd.Item("Inicial"))
        Np = Trim(rd.Item("ApellidoPat"))
        Nm = Trim(rd.Item("ApellidoMat"))
        b = Nn
        If Ni <> "" Then b = Nn & " " & Ni
        If Np <> "" Then b = b & " " & Np
        If Nm <> "" Then b = b & " " & Nm
    End Sub
    ''' <summary>
    ''' Styles ug2 as a read-only, headerless list where a click selects the whole row. It then
    ''' resets dataTable to the single string column that SearchW2s fills.
    ''' </summary>
    Public Sub ShowUltragridForEmpleados()
        Dim gridLayout As UltraWinGrid.UltraGridLayout = ug2.DisplayLayout
        gridLayout.Bands(0).HeaderVisible = False
        gridLayout.Override.RowSelectors = DefaultableBoolean.False
        gridLayout.Override.RowAppearance.BackColor = Color.PowderBlue
        gridLayout.Override.RowAppearance.BorderColor = Color.PowderBlue
        gridLayout.Override.CellAppearance.BorderAlpha = Alpha.Transparent
        gridLayout.Override.SelectedRowAppearance.BackColor = Color.Plum
        gridLayout.Override.SelectedRowAppearance.BackColor2 = Color.Plum

        gridLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
        gridLayout.Override.CellAppearance.TextHAlign = HAlign.Left
        gridLayout.Override.AllowUpdate = DefaultableBoolean.False
        gridLayout.Override.CellClickAction = CellClickAction.RowSelect
        gridLayout = Nothing

        dataTable.Columns.Clear()
        dataTable.Rows.Clear()
        Dim MyDataColumn As New DataColumn
        MyDataColumn = New DataColumn("LISTADO PARA ESCOGER", GetType(String))
        dataTable.Columns.Add(MyDataColumn)
        MyDataColumn = Nothing
        ug2.DataSource = dataTable
        ug2.DataBind()
        ug2.BringToFront()
    End Sub

    ''' <summary>
    ''' Same styling for ug3, with a single "PROCESAR A" column; this is the layout for 2019 and
    ''' later.
    ''' </summary>
    Public Sub ShowUltragridForEmpleadosProcess2019()
        Dim gridLayout As UltraWinGrid.UltraGridLayout = ug3.DisplayLayout
        gridLayout.Bands(0).HeaderVisible = False
        gridLayout.Override.RowSelectors = DefaultableBoolean.False
        gridLayout.Override.RowAppearance.BackColor = Color.PowderBlue
        gridLayout.Override.RowAppearance.BorderColor = Color.PowderBlue
        gridLayout.Override.CellAppearance.BorderAlpha = Alpha.Transparent
        gridLayout.Override.SelectedRowAppearance.BackColor = Color.Plum
        gridLayout.Override.SelectedRowAppearance.BackColor2 = Color.Plum
        gridLayout.Override.CellAppearance.TextHAlign = HAlign.Left
        gridLayout.Override.AllowUpdate = DefaultableBoolean.False
        gridLayout.Override.CellClickAction = CellClickAction.RowSelect
        gridLayout.Override.SelectedRowAppearance.BackColor = Color.Violet
        gridLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
        gridLayout = Nothing

        dTable.Columns.Clear()
        dTable.Rows.Clear()
        Dim MyDataColumn As New DataColumn
        MyDataColumn = New DataColumn("PROCESAR A", GetType(String))
        dTable.Columns.Add(MyDataColumn)
        MyDataColumn = Nothing
        ug3.DataSource = dTable
        ug3.DataBind()
        ug3.BringToFront()
        ug3.DisplayLayout.Bands(0).Columns(0).Width = 120
    End Sub

    ''' <summary>
    ''' Two-column ug3 for 2018 and earlier: the employee code and its "NUM. CONTROL". ug2_Click
    ''' fills that second column only for those years.
    ''' </summary>
    Public Sub ShowUltragridForEmpleadosProcess()
        Dim gridLayout As UltraWinGrid.UltraGridLayout = ug3.DisplayLayout
        gridLayout.Bands(0).HeaderVisible = False
        gridLayout.Override.RowSelectors = DefaultableBoolean.False
        gridLayout.Override.RowAppearance.BackColor = Color.PowderBlue
        gridLayout.Override.RowAppearance.BorderColor = Color.PowderBlue
        gridLayout.Override.CellAppearance.BorderAlpha = Alpha.Transparent
        gridLayout.Override.SelectedRowAppearance.BackColor = Color.Plum
        gridLayout.Override.SelectedRowAppearance.BackColor2 = Color.Plum
        gridLayout.Override.CellAppearance.TextHAlign = HAlign.Left
        gridLayout.Override.AllowUpdate = DefaultableBoolean.False
        gridLayout.Override.CellClickAction = CellClickAction.RowSelect
        gridLayout.Override.SelectedRowAppearance.BackColor = Color.Violet
        gridLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
        gridLayout = Nothing
        dTable.Columns.Clear()
        dTable.Rows.Clear()
        Dim MyDataColumn As New DataColumn
        MyDataColumn = New DataColumn("PROCESAR A", GetType(String))
        dTable.Columns.Add(MyDataColumn)
        MyDataColumn = New DataColumn("NUM. CONTROL", GetType(String))
        dTable.Columns.Add(MyDataColumn)
        MyDataColumn = Nothing
        ug3.DataSource = dTable
        ug3.DataBind()
        ug3.BringToFront()
        With ug3.DisplayLayout.Bands(0)
            .Columns(0).Width = 120
            .Columns(1).Width = 50
        End With
    End Sub

    ''' <summary>
    ''' Runs for each row ug3 initializes and widens the columns to 160 and 70. With the one-column
    ''' layout, Columns(1) throws after the first width is set, and the empty Catch hides that.
    ''' </summary>
    Private Sub ug3_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ug3.InitializeRow
        Try
            With ug3.DisplayLayout.Bands(0)
                .Columns(0).Width = 160
                .Columns(1).Width = 70
            End With
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A click on a ug3 row removes that employee from the list to process. Clicking with no active
    ''' row throws, and the error is ignored.
    ''' </summary>
    Private Sub ug3_Click(sender As Object, e As System.EventArgs) Handles ug3.Click
        Try
            ug3.Rows(ug3.ActiveRow.Index).Delete(False)
            Me.tbTotEmpProc.Text = ug3.Rows.Count
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the first selected ug2 row where both cell 0 and cell 2 can be read. When cell 2
    ''' fails, it moves to the next row, but valor keeps the code it already read. If no code was
    ''' found, focus goes to the starting-number box.
    ''' </summary>
    Private Sub SelectActivo(sender As Object, e As System.EventArgs)
        FlagStart = True
        valor = ""
        valor1 = ""
        With ug2.Selected
            If .Rows.Count > 0 Then
                For Each r As UltraGridRow In .Rows
                    i2 = r.Index
                    Try
                        valor = CStr(ug2.Rows(i2).Cells(0).Value)
                        valor1 = CStr(ug2.Rows(i2).Cells(2).Value)
                    Catch
                        valor1 = ""
                        Continue For
                    End Try
                    Exit For
                Next
            End If
        End With
        If valor = "" Then
            Me.tbNumInic.Focus()
        Else
            TurnCodigoToUG3()
        End If
    End Sub

    ''' <summary>
    ''' Adds valor to ug3, through 2018 with a control number that no row uses yet. Nothing is added
    ''' if the code is already listed.
    ''' </summary>
    Private Sub TurnCodigoToUG3()
        NSer = tbNumInic.Text
        tbNombre.Text = ""
        mBSegSoc.Text = ""
        ug2.Selected.Rows.Clear()
        With ug3
            If .Rows.Count > 0 Then
                For Each r As UltraGridRow In .Rows
                    i2 = r.Index
                    If ug3.Rows(i2).Cells(0).Value = valor Then
                        Exit Sub
                    End If
                Next
            End If
        End With

' Scans for a row that already has NSer; on a match it adds one and scans again from the top. With
' "101" and "102" taken, a start of "101" becomes "103". The CDbl/CStr step drops leading zeros,
' so "000000101" + 1 gives "102". From 2019 on ug3 has no control-number column, so the scan is
' skipped and no number is stored.
DB17:   With ug3
            If .Rows.Count > 0 And AnoInUse <= 2018 Then
                For Each r As UltraGridRow In .Rows
                    i5 = r.Index
                    If ug3.Rows(i5).Cells(1).Value = NSer Then
                        NSer = CStr(CDbl(NSer) + 1)
                        GoTo DB17
                    End If
                Next
            End If
        End With
        Dim MyDataRowUG3 As DataRow = dTable.NewRow
        MyDataRowUG3("PROCESAR A") = valor
        If AnoInUse <= 2018 Then MyDataRowUG3("NUM. CONTROL") = NSer
        Me.tbTotEmpProc.Text = ug3.Rows.Count
        dTable.Rows.Add(MyDataRowUG3)
        FlagStart = False
        tbNombre.Focus()
    End Sub

    ''' <summary>
    ''' An empty address is accepted. A non-empty one that fails AimFunctions.EmailAddressCheck shows
    ''' the WrongEmail dialog and puts focus back on the box.
    ''' </summary>
    Private Sub ValidateForEmail(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbEmail.Validating
        If tbEmail.Text = "" Then Exit Sub
        If Not AimFunctions.EmailAddressCheck(tbEmail.Text) Then
            MsgId = "WrongEmail" : ErrMsgDialog.ShowDialog()
            tbEmail.Focus()
        End If
    End Sub

    Private Sub tbNumConf_TextChanged(sender As Object, e As System.EventArgs) Handles tbNumConf.TextChanged
        ' SNumCE follows the box on every keystroke, so it always holds the current text.
        SNumCE = tbNumConf.Text
    End Sub

    ''' <summary>
    ''' Choosing rb01 clears and turns off mEinAgente. RbChange turns it back on for the other three
    ''' choices.
    ''' </summary>
    Private Sub rb01_CheckedChanged(sender As Object, e As EventArgs) _
    Handles rb01.CheckedChanged
        If Me.rb01.Checked Then
            mEinAgente.Text = ""
            mEinAgente.Enabled = False
        End If
        rb01.TabStop = False
    End Sub
    Private Sub RbChange(sender As Object, e As System.EventArgs) _
    Handles rb03.CheckedChanged, rb04.CheckedChanged, rb02.CheckedChanged
        If rb02.Checked Or rb03.Checked Or rb04.Checked Then
            mEinAgente.Enabled = True
            mEinAgente.Focus()
        End If
        rb02.TabStop = False
        rb03.TabStop = False
        rb04.TabStop = False
    End Sub
    ''' <summary>
    ''' After either drop-down closes, focus moves on to tbName and both combos leave the tab order.
    ''' </summary>
    Private Sub cbs_Click(sender As Object, e As System.EventArgs) Handles cbs2.DropDownClosed,
        cbs3.DropDownClosed
        tbName.Focus()
        cbs2.TabStop = False
        cbs3.TabStop = False
    End Sub

    ''' <summary>
    ''' Adds the clicked ug2 code to ug3 and advances the starting number. When the box is empty, it
    ''' is seeded with 800000101. A click while no row is active adds nothing.
    ''' </summary>
    Private Sub ug2_Click(sender As Object, e As EventArgs) Handles ug2.Click

        If ug2.ActiveRow Is Nothing Then Exit Sub
        If AnoInUse >= 2021 Then NumerSerieGetLast21()
        NSer = Trim(tbNumInic.Text)
        If NSer = "" Then
            NSer = "800000101"
            tbNumInic.Text = NSer
        End If

        i2 = ug2.ActiveRow.Index
        ug2.Selected.Rows.Clear()
        ' The row selection is cleared after its index is read. A code that is already in ug3 ends
        ' the click with nothing added.
        valor = CStr(ug2.Rows(i2).Cells(0).Value)
        With ug3
            If .Rows.Count > 0 Then
                For Each r As UltraGridRow In .Rows
                    i5 = r.Index
                    If ug3.Rows(i5).Cells(0).Value = valor Then
                        Exit Sub
                    End If
                Next
            End If
        End With

        With ug3
            FlagStart = True
            Dim MyDataRowg3 As DataRow = dTable.NewRow
            ' rv is NSer with nine zeros put in front, and that text is passed to aRight with 9;
            ' the result becomes NSer.
            rv = NSer
            rv = "000000000" & rv
            c = aRight(rv, 9)
            NSer = c
            MyDataRowg3("PROCESAR A") = ug2.Rows(i2).Cells(0).Value
            If AnoInUse <= 2018 Then MyDataRowg3("NUM. CONTROL") = c
            dTable.Rows.Add(MyDataRowg3)
            ' The number moves up by one and is written back to tbNumInic while FlagStart is still
            ' set, so SetOnlyNumbers does not trim it. For example, "800000101" becomes 800000102.
            NSer += 1
            tbNumInic.Text = NSer
            Me.tbTotEmpProc.Text = ug3.Rows.Count
            FlagStart = False
        End With

    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) _
    Handles LinkLabel1.LinkClicked, LinkLabel2.LinkClicked, LinkLabel3.LinkClicked
        ' Opens a fixed web address in the default browser for all three links.
        System.Diagnostics.Process.Start("https://suri.hacienda.pr.gov/_/")
    End Sub


    ''' <summary>
    ''' Prepares the output file W2_&lt;employer&gt;.txt inside
    ''' Udir\W2-Magnetico\&lt;employer&gt;\&lt;year&gt;\ and creates the folder if needed. Fder
    ''' keeps the folder path.
    ''' </summary>
    Private Sub SetParaMagnetico()
        ' answer is preset to 255 so that only a 0 or 1 from the dialog changes the flow. Any
        ' other value falls through to the open below, and Output mode overwrites the file.
        answer = 255
        b = "W2_" & SysDatos.sNombrePat & ".txt"
        Dim Archivo As String = Udir & "\W2-Magnetico\" & SysDatos.sNombrePat & "\" & AnoInUse & "\"
        Fder = Archivo
        If System.IO.Directory.Exists(Archivo) = False Then
            System.IO.Directory.CreateDirectory(Archivo)
        End If
        Archivo = Archivo & b
        If File.Exists(Archivo) Then
            MsgId = "W2ExcelFileExiste" : ErrMsgDialog.ShowDialog()
            ' An answer of 0 cancels: any open Fi is closed and the panel is hidden without
            ' opening a new file.
            If answer = 0 Then
                answer = 255
                FileClose(Fi)
                Me.Panel5.Visible = False
                Exit Sub
            End If
            Try
                ' If a file the user chose to delete cannot be removed, the ArchivoEnUso message
                ' is shown and the method leaves without opening anything.
                If answer = 1 Then File.Delete(Archivo)
            Catch
                MsgId = "ArchivoEnUso" : ErrMsgDialog.ShowDialog()
                Exit Sub
            End Try
        End If

410:    answer = 0
        ' Closes whatever Fi held before taking a new number from FreeFile. The file is then
        ' opened for writing with both reading and writing locked out for others.
        FileClose(Fi)
        Fi = FreeFile()
        FileOpen(Fi, Archivo, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)
        Me.Panel5.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the electronic W-2 file. It resets register and total variables, runs
    ''' W2MagneticoIRS2017Part1, and loads the rates in force on December 31 of the year. It then
    ''' calls SetCadaEmpleado2019W2 once per ug3 code and ends with Final2017.
    ''' </summary>
    Private Sub W2MagneticoIRS19CMD()
        flagg = 0
        ClearRegVar()
        ClearTotVar()
        W2MagneticoIRS2017Part1()
        f = AnoInUse & "1231"
        ReadPorcientosSegunFecha()
        valy = 0
        CleanValcals()
        ' Disposing first means ShowProcess works on a fresh default instance of the dialog.
        ProcessDialog.Dispose()
        ProcessDialog.ShowProcess()
        ProcessDialog.Refresh()

DB8:    Try
            With ug3
                ' A row count is never below zero, so this test always passes; with an empty ug3,
                ' Final2017 still runs.
                If .Rows.Count > -1 Then
                    For Each r As UltraGridRow In .Rows
                        i2 = r.Index
                        v = .Rows(i2).Cells(0).Value
                        SetCadaEmpleado2019W2()
                        ' An answer of 255 from SetCadaEmpleado2019W2 is reported with Nn, Np and
                        ' the code in v. The jump then skips Final2017 and goes straight to
                        ' closing the file.
                        If answer = 255 Then
                            valor = Nn & " " & Np
                            b = v
                            MsgId = "W2ErrorEmp" : ErrMsgDialog.ShowDialog()
                            answer = 0
                            GoTo 410
                        End If
                        ' DoEvents lets the progress dialog handle input between employees; flagg
                        ' = 1 is then treated as a cancel.
                        Application.DoEvents()
                        If flagg = 1 Then
                            answer = 0
                            MsgId = "W2MagCancelado" : ErrMsgDialog.ShowDialog()
                            GoTo 410
                        End If
390:                Next
                    Final2017()
                End If
            End With
        Catch ex As System.Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try
410:    FileClose(Fi)
        ' Reached at the end of the loop, by either jump, or after an exception that has just been
        ' shown; in each case Fi has been closed just before.
        ProcessDialog.Dispose()
    End Sub

End Class
