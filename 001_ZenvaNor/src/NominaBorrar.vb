''' <summary>
''' Lists each distinct payroll run date from the Nominas table, newest first. Dates are shown in
''' ListBox1 when FlagM is 1 (mark and delete) or in ListBox2 when FlagM is 2 (pick one run and give
''' it a new date). Dates are converted with FechaInvertBackE for display and with FechaInvertE back
''' again before use. The module-level values FlagStart, answer, valor, f and FechaEnUso are shared
''' state. ErrMsgDialog returns its confirmation in answer, and FechaEnUso and f are set before each
''' call to ProcessBorrarNomina or ProcessCambiarFechaNomina.
''' </summary>
Public Class NominaBorrar
    Private ConnString As String = Database.GetMariaDBConnString

    Dim rd As MySqlConnector.MySqlDataReader
    Dim Flaga As Boolean

    Private Sub _HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
    End Sub

    Private Sub _Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' FlagStart stays True until the end of this handler, so the list click handlers ignore
        ' clicks raised while the lists are rebuilt.
        FlagStart = True
        UseForm = "MostrarNominasBorrar"
        Panel1.Visible = False
        Panel2.Visible = False
        Panel1.Location = New System.Drawing.Point(2, 56)
        Panel2.Location = New System.Drawing.Point(2, 56)
        ListBox1.ColumnWidth = 80
        ListBox2.ColumnWidth = 80

        ' ShowFechas fills only the list that matches FlagM; for any other FlagM value, no panel
        ' is shown.
        ShowFechas()

        If FlagM = 1 Then
            Panel1.BringToFront()
            Panel1.Visible = True
            Label10.Text = "Mostrar Nóminas por Período - BORRAR"
        End If

        If FlagM = 2 Then
            Panel2.BringToFront()
            Panel2.Visible = True
            Label10.Text = "Mostrar Nóminas por Período - ALTERAR FECHA"
        End If


        ReSize1.Enabled = False
        FlagStart = False
        ' Clears the shared answer so a result left over from an earlier dialog is not read as a
        ' confirmation.
        answer = 0
        Me.Text = SysDatos.sNombrePat
        Me.WindowState = FormWindowState.Maximized

        Me.Cursor = Cursors.Default
        Me.BringToFront()
        MainScreen.Enabled = False
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As System.EventArgs) Handles ListBox1.Click
        If FlagStart = True Then Exit Sub

        valor = ListBox1.SelectedItem
        ' Clicking empty space leaves SelectedItem as Nothing, which VB compares equal to "", so
        ' the handler exits.
        If valor = "" Then
            Exit Sub
        End If
        FechaEnUso = FechaInvertE(valor)
        Flaga = False

    End Sub

    Private Sub ListBox2_Click(sender As Object, e As System.EventArgs) Handles ListBox2.Click
        If FlagStart = True Then Exit Sub

        mFecImp.Text = ""
        valor = ListBox2.SelectedItem
        If valor = "" Then
            Exit Sub
        End If
        FechaEnUso = FechaInvertE(valor)
        Flaga = False
        mFecImp.Enabled = True
        ' The date box is enabled only once a run is picked; deselec_Click disables it again.
        mFecImp.Focus()

    End Sub

    Private Sub ShowFechas()

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()

        Dim conn As New MySqlConnector.MySqlConnection(ConnString)
        Dim comm As MySqlConnector.MySqlCommand = conn.CreateCommand
        ' DISTINCT gives one entry per run date, whatever the number of rows on that date.
        comm.CommandText = "SELECT DISTINCT FechaNm FROM Nominas ORDER BY FechaNm DESC"
        conn.Open()
        rd = comm.ExecuteReader
        Try
            Do While rd.Read
                f = rd("FechaNm")
                f = FechaInvertBackE(f)
                If FlagM = 1 Then ListBox1.Items.Add(f)
                If FlagM = 2 Then ListBox2.Items.Add(f)
            Loop
        Catch ex As Exception
            RenvoDor.Show(ex.Message + vbCrLf + "Most Nominas Show Fech", MsgBoxStyle.OkOnly, "Atención")
        Finally
            rd.Dispose()
            comm.Dispose()
            conn.Dispose()
        End Try

    End Sub

    Private Sub Back_Click(sender As System.Object, e As System.EventArgs) Handles ub5.Click, ub1.Click
        Dim raiz As MdiMain
        raiz = CType(Me.MdiParent, MdiMain)
        ' The parent is read before Dispose, while the form is still attached to it.
        Me.Dispose()
        raiz.MostrarPantallaPrincipal()
    End Sub

    Private Sub deselec_Click(sender As System.Object, e As System.EventArgs) Handles ub4.Click, ub2.Click
        ListBox1.ClearSelected()
        ListBox2.ClearSelected()
        mFecImp.Enabled = False
    End Sub

    Private Sub ub3_Click(sender As System.Object, e As System.EventArgs) Handles ub3.Click
        MsgId = "SeguroDeBorrar"
        ErrMsgDialog.ShowDialog()
        ' An answer of 0 means the user declined, so nothing is deleted.
        If answer = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        For i As Integer = 0 To ListBox1.SelectedItems.Count - 1
            valor = CStr(ListBox1.SelectedItems.Item(i))
            FechaEnUso = FechaInvertE(valor)
            ProcessBorrarNomina()
            ' An answer of 97 stops the remaining deletions, but the list is still reloaded below.
            If answer = 97 Then Exit For
        Next
        ShowFechas()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResetFecha()
        MsgId = "SeguroDeCambiarLaFecha"
        ErrMsgDialog.ShowDialog()
        If answer = 0 Then
            ' Cancelling clicks ub4, which clears the selection and disables the date box.
            ub4.PerformClick()
            mFecImp.Text = ""
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        f = FormatFecha(mFecImp.Text)
        f = FechaInvertE(f)

        ' ListBox2 keeps the default single-item selection mode, so this loop runs at most once.
        For i As Integer = 0 To ListBox2.SelectedItems.Count - 1
            valor = CStr(ListBox2.SelectedItems.Item(i))
            FechaEnUso = FechaInvertE(valor)
            ProcessCambiarFechaNomina()

        Next
        ShowFechas()
        mFecImp.Text = ""
        Me.Cursor = Cursors.Default

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Handles Enter or Tab in the date box here and returns True, so the key does not reach
        ' the form.
        If mFecImp.Focused AndAlso (keyData = Keys.Enter OrElse keyData = Keys.Tab) Then
            Dim txt As String = mFecImp.Text.Trim()
            ' Six digits such as 031524 are read as MMddyy and rewritten as 03/15/2024.
            If txt.Length = 6 AndAlso txt.All(AddressOf Char.IsDigit) Then
                Dim d As Date
                If Date.TryParseExact(txt, "MMddyy", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
                    mFecImp.Text = d.ToString("MM/dd/yyyy")
                End If
            End If
            ' Text shorter than 8 characters is an incomplete date, so the box is cleared; only
            ' input that passes ValidarFechaAim reaches ResetFecha.
            If mFecImp.Text.Trim().Length < 8 Then
                mFecImp.Clear()
                mFecImp.Focus()
            ElseIf Not ValidarFechaAim(mFecImp, CurValue, DateFormatNm27.IngSlash) Then
                mFecImp.Focus()
            Else
                ResetFecha()
            End If

            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
