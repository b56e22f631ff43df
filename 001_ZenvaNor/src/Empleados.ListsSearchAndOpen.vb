Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports Infragistics.Win

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Skips all checks while FlagStart is set, so code that writes into these boxes does not
    ''' trigger validation again. Cancelling e keeps focus in the box until ValidarFechaAim accepts
    ''' its text.
    ''' </summary>
    Private Sub CheckFecha(sender As Object, e As CancelEventArgs) Handles mFechaIng.Validating, mFechaNac.Validating, mFechaCalcVac.Validating, mFechaCalcEnf.Validating, mFechaCese.Validating
        If FlagStart = True Then
            Exit Sub
        End If
        ' Today's short date goes through FechaCorrec, and characters seven to ten of the result
        ' become AnoInUse, so that text must be at least ten characters long.
        c = FormatDateTime(Today, DateFormat.ShortDate)
        c = FechaCorrec(c, 0)
        AnoInUse = c.Substring(6, 4)
        c = ""
        ' Marks the form as changed whenever the box text differs from CurValue; nothing here
        ' clears TTr again.
        If CType(sender, MaskedTextBox).Text <> CurValue Then
            TTr = True
        End If
        If sender Is mFechaIng Then
            If ValidarFechaAim(mFechaIng, CurValue, DateFormatNm27.IngSlash) = False Then
                e.Cancel = True
            Else
                ' Once the hire date is valid, PullYearMonth derives the
                ' years-and-months-of-service text from it. FlagStart is raised around the write
                ' so tbAnoServ's own handlers ignore the change.
                c = PullYearMonth(mFechaIng.Text)

                FlagStart = True
                tbAnoServ.Text = c
                FlagStart = False
            End If
        ElseIf sender Is mFechaNac Then
            If ValidarFechaAim(mFechaNac, CurValue, DateFormatNm27.IngSlash) = False Then
                e.Cancel = True
            End If
        ElseIf sender Is mFechaCalcVac Then
            ' Only the digits are kept, so a partly filled mask is measured by digit count. An
            ' empty result clears the box, which is accepted without calling ValidarFechaAim.
            Dim soloNumeros As String = System.Text.RegularExpressions.Regex.Replace(mFechaCalcVac.Text, "\D", "")
            If soloNumeros.Length = 0 Then
                mFechaCalcVac.Text = ""
            Else
                ' A six-digit entry is read as MMddyy and widened to an eight-digit year, e.g.
                ' "031524" becomes "03152024" under the invariant culture's two-digit-year rule.
                ' If the parse fails, the text is left as typed for ValidarFechaAim to judge.
                If soloNumeros.Length = 6 Then
                    Dim valor As DateTime
                    If DateTime.TryParseExact(soloNumeros, "MMddyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, valor) Then
                        mFechaCalcVac.Text = valor.ToString("MMddyyyy")
                    End If
                End If

                If ValidarFechaAim(mFechaCalcVac, CurValue, DateFormatNm27.IngSlash) = False Then
                    e.Cancel = True
                Else
                    ' After validation the day is forced to the first of the month. The digits
                    ' "03152024" become "03" & "01" & "2024" = "03012024". Only an eight-digit
                    ' result is rewritten.
                    soloNumeros = System.Text.RegularExpressions.Regex.Replace(mFechaCalcVac.Text, "\D", "")
                    If soloNumeros.Length = 8 Then
                        mFechaCalcVac.Text = soloNumeros.Substring(0, 2) & "01" & soloNumeros.Substring(4, 4)
                    End If
                End If
            End If
        ElseIf sender Is mFechaCalcEnf Then
            ' Same digit clean-up, MMddyy widening and first-of-month rewrite as the
            ' vacation-calculation date, applied to the sick-leave calculation date.
            Dim soloNumeros As String = System.Text.RegularExpressions.Regex.Replace(mFechaCalcEnf.Text, "\D", "")
            If soloNumeros.Length = 0 Then
                mFechaCalcEnf.Text = ""
            Else
                If soloNumeros.Length = 6 Then
                    Dim valor As DateTime
                    If DateTime.TryParseExact(soloNumeros, "MMddyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, valor) Then
                        mFechaCalcEnf.Text = valor.ToString("MMddyyyy")
                    End If
                End If

                If ValidarFechaAim(mFechaCalcEnf, CurValue, DateFormatNm27.IngSlash) = False Then
                    e.Cancel = True
                Else
                    soloNumeros = System.Text.RegularExpressions.Regex.Replace(mFechaCalcEnf.Text, "\D", "")
                    If soloNumeros.Length = 8 Then
                        mFechaCalcEnf.Text = soloNumeros.Substring(0, 2) & "01" & soloNumeros.Substring(4, 4)
                    End If
                End If
            End If

        ElseIf sender Is mFechaCese Then
            If ValidarFechaAim(mFechaCese, CurValue, DateFormatNm27.IngSlash) = False Then
                e.Cancel = True
            End If
        Else
        End If
    End Sub

    Private Sub SetListadoInactivo()
        ' With no inactive employees, only the error dialog is shown and the screen stays in its
        ' current mode.
        If TotEmpInactive = 0 Then
            MsgId = "NoExistenEmpInactivos"
            My.Forms.ErrMsgDialog.ShowDialog()
        Else
            ' i2 advances in step with i, so item k of ConInactiveList fills row k. TotEmpInactive
            ' must not exceed the list's size.
            i2 = 0
            ListBox1.Items.Clear()
            For i = 0 To TotEmpInactive - 1
                ListBox1.Items.Add(ConInactiveList(i2))
                i2 = i2 + 1
            Next
            ub4.Text = "Listado de Empleados Activos"
            ub8.Visible = False
            lbExplic.Text = "Para reactivar un contratado, márquelo con el mouse y luego" & vbCr & "presione el botón de reactivación en la próxima pantalla"
            Label49.Visible = False
            Label48.Visible = False
            Label50.Visible = False
            Label37.Text = "Listado de Empleados Inactivos. En este modo no puede mover códigos, ni sortear"
            Label1.Text = "Listado de Empleados Inactivos"
            ' flagp marks inactive-list mode. AbrirEmpleado reads it to open the employee for
            ' reactivation instead of editing.
            flagp = True
            ' SetControlOFF disables the screen first, then the list, ub4 and ub7 are turned back
            ' on so the user can only pick and reactivate.
            SetControlOFF()
            ListBox1.Enabled = True
            ub4.Visible = True
            ub7.Visible = True
            tbCodigoS.Focus()
        End If
    End Sub

    Private Sub Borrarcont()

        ' answer is reset before the delete so later checks of answer do not see a leftover dialog
        ' result.
        answer = 0

        ' A Nothing CodigoActual becomes an empty string, and the code is escaped before it is
        ' placed inside the quoted literal.
        sql = "DELETE FROM Empleados WHERE Codigo='" & MySqlConnector.MySqlHelper.EscapeString(If(CodigoActual, "")) & "';"
        ExecuteSQLCmd(sql)
        ' Employees are re-read and the active list refilled so the deleted code disappears from
        ' the screen. GetLastEmp runs only when at least one active or inactive employee remains.
        NomProcess.ReadEmpleados()
        FillActiveList()


        If TotEmpActive + TotEmpInactive > 0 Then GetLastEmp()

    End Sub

    Private Sub InactivarCont()

        answer = 0

        ' Writes Activo=1 for the current code, then reloads the employee data and the active list
        ' just as the delete does.
        sql = "UPDATE Empleados SET Activo=1 WHERE codigo='" & MySqlConnector.MySqlHelper.EscapeString(If(CodigoActual, "")) & "';"
        ExecuteSQLCmd(sql)
        NomProcess.ReadEmpleados()
        FillActiveList()

    End Sub

    ''' <summary>
    ''' An empty address is allowed. A bad address only shows a message and does not cancel, so
    ''' focus can still leave the box. No Handles clause is shown, so it runs only where it is wired
    ''' up elsewhere.
    ''' </summary>
    Private Sub ValidatingEmail(sender As Object, e As CancelEventArgs)

        If tbEmail.Text = "" Then Exit Sub
        If EmailAddressCheck(tbEmail.Text) = False Then
            MsgId = "WrongEmail"
            My.Forms.ErrMsgDialog.ShowDialog()
        End If

    End Sub

    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs) Handles ListBox2.DoubleClick
        ' Converts the chosen display label into the column to sort on. A label with no mapping
        ' passes through unchanged and is used as the column name.
        valor = ListBox2.SelectedItem
        If valor = "Código" Then
            valor = "codigo"
        End If
        If valor = "Nombre Empleado" Then
            valor = "Nombre"
        End If
        If valor = "Apellido Paterno Empleado" Then
            valor = "ApellidoPat"
        End If
        If valor = "Pueblo/Ciudad" Then
            valor = "Ciudad"
        End If
        If valor = "País" Then
            valor = "Pais"
        End If
        If valor = "Zona Postal" Then
            valor = "ZipCode"
        End If
        If valor = "Número de Seguro Social" Then
            valor = "SegSoc"
        End If
        If valor = "Fecha de Ingreso" Then
            valor = "FechaIng"
        End If
        If valor = "Fecha de Nacimiento" Then
            valor = "FechaNac"
        End If
        If valor = "Departamento" Then
            valor = "Departamento"
        End If
        If valor = "Proyecto" Then
            valor = "Proyecto"
        End If
        If valor = "Categoría" Then
            valor = "Categoria"
        End If
        If valor = "Tipo por Hora 1" Then
            valor = "TipoHora1"
        End If
        If valor = "Tipo por Hora 2" Then
            valor = "TipoHora2"
        End If
        If valor = "Tipo por Hora 3" Then
            valor = "TipoHora3"
        End If
        If valor = "Cantidad Fija" Then
            valor = "SueldoSem"
        End If
        If valor = "Tipo de Servicio" Then
            valor = "Puesto"
        End If
        If valor = "Años y Meses de Servicio" Then
            valor = "TiempSer"
        End If
        If valor = "Licencia" Then
            valor = "Licencia"
        End If
        If valor = "Teléfono Residencia" Then
            valor = "TelVoz"
        End If
        If valor = "Teléfono Emergencia" Then
            valor = "TelEmer"
        End If
        If valor = "Clasificación del Fondo" Then
            valor = "ClaFondo"
        End If
        If valor = "Deducción Fija 1" Then
            valor = "DedFija1"
        End If
        If valor = "Deducción Fija 2" Then
            valor = "DedFija2"
        End If
        If valor = "Deducción Fija 3" Then
            valor = "DedFija3"
        End If
        If valor = "Fondo Retiro" Then
            valor = "FondoRet"
        End If

        Try
            WorkList.Clear()
            Dim connection As MySqlConnector.MySqlConnection
            connection = New MySqlConnector.MySqlConnection(ConnString)
            Dim command As MySqlConnector.MySqlCommand
            command = connection.CreateCommand
            ' The column name is quoted with backticks, and any backtick inside it is doubled so
            ' it cannot close the identifier early.
            command.CommandText = "SELECT * FROM Empleados ORDER BY `" & Replace(valor, "`", "``") & "`"
            connection.Open()
            ' All codes are collected first and the reader is closed before any UPDATE runs, so
            ' the renumbering below never works over an open reader. A read error closes the
            ' reader and connection, sets answer to 255 and goes on to the outer Catch, which shows
            ' it; the screen is then restored below.
            rd = Nothing
            Try
                rd = command.ExecuteReader
                While rd.Read
                    WorkList.Add(rd("codigo"))
                End While
                rd.Close()
                connection.Dispose()
            Catch exrd As Exception
                If rd IsNot Nothing Then rd.Close()
                connection.Dispose()
                answer = 255
                Throw
            End Try

            b = WorkList.Count

            ProgressBar1.Maximum = b
            ProgressBar1.Step = 1
            ProgressBar1.Visible = True
            valx = -1

            ' Builds the starting TransVer number from today's date. FechaInvertE's text gets the
            ' digit 1 appended before conversion, e.g. a text "123" becomes 1231.
            c = FormatDateTime(Today, DateFormat.ShortDate)
            c = FechaCorrec(c, 0)
            Fb = FechaInvertE(c)
            Fb = CInt(Fb & 1)

            ' Employees are renumbered in the chosen sort order. Each one gets EmpSort from
            ' IDNumber as left by TotEmpActiveID, padded to seven digits (42 becomes "0000042"),
            ' and a TransVer one higher than the previous employee's.
            For i = 0 To WorkList.Count - 1
                valor = WorkList.Item(i)
                valx = valx + 1
                TotEmpActiveID()
                Dim NumD As String
                NumD = IDNumber.ToString.PadLeft(7, "0"c)

                sql = "UPDATE Empleados SET EmpSort='" & NumD & "', TransVer='" & Fb & "' WHERE codigo='" & MySqlConnector.MySqlHelper.EscapeString(If(valor, "")) & "'"
                ExecuteSQLCmd(sql)
                Fb = Fb + 1
                ProgressBar1.PerformStep()
            Next

            ' Reloads so the list shows the new order. The progress bar, Panel3 and the controls
            ' are reset afterwards even when the outer Catch reported an error.
            NomProcess.ReadEmpleados()
            FillActiveList()

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

        ProgressBar1.Value = 0
        ProgressBar1.Visible = False
        Panel3.Visible = False
        SetControlOn()
        ListBox1.Enabled = True
        tbCodigoS.Focus()
    End Sub

    Private Sub tbCodigos_KeyUp(sender As Object, e As KeyEventArgs) Handles tbCodigoS.KeyUp
        ' i is a shared field that serves both as the arrow-key cursor and as the loop variable of
        ' the prefix search below, so arrows continue from the last match.
        If ListBox1.Items.Count - 1 > -1 Then ListBox1.SetSelected(0, False)
        If (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up) AndAlso ListBox1.Items.Count = 0 Then Exit Sub

        ' Down and Up move the highlight one row and clamp at the ends. At the last row, Down
        ' keeps i on Count - 1. cdb and cog record the row and code that Enter will open.
        If e.KeyCode = Keys.Down Then
            i = i + 1
            If i < ListBox1.Items.Count Then
                ListBox1.SetSelected(i, True)
                cdb = i
                cog = ListBox1.SelectedItem
            Else
                i = ListBox1.Items.Count - 1
                ListBox1.SetSelected(i, True)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            i = i - 1
            If i > -1 Then
                ListBox1.SetSelected(i, True)
                cdb = i
                cog = ListBox1.SelectedItem
            Else
                i = 0
                ListBox1.SetSelected(i, True)
            End If
        Else
            If tbCodigoS.Text <> "" Then
                ' Enter or Tab opens the code last found or moved to. When cog is empty, the
                ' selection is cleared instead.
                If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                    If cog <> "" Then
                        AbrirEmpleado(cog)
                    Else
                        ListBox1.SelectedIndex = -1
                    End If
                Else
                    If ListBox1.Items.Count > 0 Then ListBox1.SetSelected(0, False)
                    ' Prefix search. The first item whose first Len(text) characters equal the
                    ' typed text is highlighted and stored in cog. If nothing matches, cog is
                    ' cleared and i is left at Items.Count, so the next Down clamps to the last
                    ' row.
                    valx = Len(tbCodigoS.Text)

                    If ListBox1.Items.Count - 1 > -1 Then
                        For i = 0 To ListBox1.Items.Count - 1
                            ListBox1.SetSelected(i, False)
                            c = ListBox1.Items(i).ToString
                            If Mid(c, 1, valx) = tbCodigoS.Text Then
                                ListBox1.SetSelected(i, True)
                                cog = c
                                Exit Sub
                            End If
                        Next
                        cog = ""
                    End If
                End If
            End If
        End If

    End Sub


    Private Sub tbDep_KeyUp(sender As Object, e As KeyEventArgs) Handles tbDep.KeyUp
        ' Tab is left to the Leave handler, which settles the final department text. The Try
        ' swallows any list error, such as selecting row 0 in an empty list.
        If e.KeyCode = Keys.Tab Then Exit Sub
        If lbDep.Items.Count - 1 > -1 Then lbDep.SetSelected(0, False)
        Try

            If tbDep.Text <> "" Then
                If e.KeyCode = Keys.Enter Then
                    tbProy.Focus()
                Else
                    lbDep.SetSelected(0, False)
                    ' Highlights the first department starting with the typed text and keeps it in
                    ' cog. When nothing matches, cog is cleared. cog is
                    ' shared with the code, project and category searches.
                    valx = Len(tbDep.Text)
                    cog = ""

                    If DepList.Count - 1 > -1 Then
                        For i = 0 To lbDep.Items.Count - 1
                            lbDep.SetSelected(i, False)
                            c = lbDep.Items(i).ToString
                            If Mid(c, 1, valx) = tbDep.Text Then
                                lbDep.SetSelected(i, True)
                                cog = c
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch
        End Try
    End Sub


    Private Sub tbDep_Leave(sender As Object, e As EventArgs) Handles tbDep.Leave
        ' A pending match replaces the typed text with the full department name, with FlagStart
        ' raised so handlers guarded by it ignore the change, and focus then moves to the project
        ' box.
        If cog <> "" Then
            FlagStart = True
            tbDep.Text = cog
            FlagStart = False
            tbProy.Focus()
            Exit Sub
        End If
        If cog = "" Then
            ' A text already in the list is kept as is. Any other non-empty text is added as a new
            ' item.
            For j As Integer = 0 To lbDep.Items.Count - 1
                If tbDep.Text = lbDep.Items(j).ToString Then
                    Exit Sub
                End If
            Next
        End If
        If tbDep.Text <> "" Then
            lbDep.Items.Add(tbDep.Text)
            ' The list is resized to DepList.Count + 1 rows of lh pixels plus 2, e.g. 4
            ' departments with lh = 13 gives 5 × 13 + 2 = 67.
            b = DepList.Count + 1
            lbDep.Height = (b * lh) + 2
        End If
    End Sub

    Private Sub tbProy_KeyUp(sender As Object, e As KeyEventArgs) Handles tbProy.KeyUp
        If e.KeyCode = Keys.Tab Then Exit Sub
        If lbProy.Items.Count - 1 > -1 Then lbProy.SetSelected(0, False)
        Try
            If tbProy.Text <> "" Then
                If e.KeyCode = Keys.Enter Then
                    tbCat.Focus()
                Else
                    ' Same prefix search as the department box, but over projects. Enter moves on
                    ' to the category box.
                    valx = Len(tbProy.Text)
                    cog = ""

                    If ProyList.Count - 1 > -1 Then
                        For i = 0 To lbProy.Items.Count - 1
                            lbProy.SetSelected(i, False)
                            c = lbProy.Items(i).ToString
                            If Mid(c, 1, valx) = tbProy.Text Then
                                lbProy.SetSelected(i, True)
                                cog = c
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Same accept-or-add handling as the department box, for projects. The list height is based on
    ''' ProyList.Count + 1.
    ''' </summary>
    Private Sub tbProy_Leave(sender As Object, e As EventArgs) Handles tbProy.Leave
        If cog <> "" Then
            FlagStart = True
            tbProy.Text = cog
            FlagStart = False
            tbCat.Focus()
            Exit Sub
        End If
        If cog = "" Then
            For j As Integer = 0 To lbProy.Items.Count - 1
                If tbProy.Text = lbProy.Items(j).ToString Then
                    Exit Sub
                End If
            Next
        End If
        If tbProy.Text <> "" Then
            lbProy.Items.Add(tbProy.Text)
            b = ProyList.Count + 1
            lbProy.Height = (b * lh) + 2
        End If
    End Sub


    Private Sub tbCat_KeyUp(sender As Object, e As KeyEventArgs) Handles tbCat.KeyUp
        If e.KeyCode = Keys.Tab Then Exit Sub
        If lbCat.Items.Count - 1 > -1 Then lbCat.SetSelected(0, False)
        Try
            If tbCat.Text <> "" Then
                If e.KeyCode = Keys.Enter Then
                    ' Enter accepts a pending match and jumps to tbTip1. Enter with no match falls
                    ' through and runs the prefix search like any other key.
                    If cog <> "" Then
                        FlagStart = True
                        tbCat.Text = cog
                        FlagStart = False
                        tbTip1.Focus()
                        Exit Sub
                    End If
                End If

                valx = Len(tbCat.Text)
                cog = ""

                If CatList.Count - 1 > -1 Then
                    For i = 0 To lbCat.Items.Count - 1
                        lbCat.SetSelected(i, False)
                        c = lbCat.Items(i).ToString
                        If Mid(c, 1, valx) = tbCat.Text Then
                            lbCat.SetSelected(i, True)
                            cog = c
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Accepts the match or adds a new category as for departments. lbCat is hidden afterwards,
    ''' except when an exact existing match causes an early exit.
    ''' </summary>
    Private Sub tbcat_Leave(sender As Object, e As EventArgs) Handles tbCat.Leave
        If cog <> "" Then
            FlagStart = True
            tbCat.Text = cog
            FlagStart = False
            tbTip1.Focus()
        Else
            If cog = "" Then
                For j As Integer = 0 To lbCat.Items.Count - 1
                    If tbCat.Text = lbCat.Items(j).ToString Then
                        Exit Sub
                    End If
                Next
            End If
            If tbCat.Text <> "" Then
                lbCat.Items.Add(tbCat.Text)
                b = CatList.Count + 1
                lbCat.Height = (b * lh) + 2
            End If
        End If
        lbCat.Visible = False
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        ' IgnorarClickCodigo swallows exactly one click. Clicks while a code is being moved, or
        ' with Ctrl held for multi-selection, do not open an employee.
        If IgnorarClickCodigo Then
            IgnorarClickCodigo = False
            Exit Sub
        End If
        If MoviendoCodigo Then Exit Sub
        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then Exit Sub
        AbrirEmpleado(Convert.ToString(ListBox1.SelectedItem))
    End Sub

    Private Sub AbrirEmpleado(Codigo As String)
        If String.IsNullOrWhiteSpace(Codigo) Then Exit Sub
        ' The loan buttons start disabled and are only re-enabled by ActualizarBotonesPrestamos at
        ' the end, once the lock is held.
        ub27.Enabled = False
        ub28.Enabled = False
        CodigoActual = Codigo
        TTr = False
        ' The first read checks that the employee loads. A non-zero answer stops the process
        ' before any lock is touched.
        ReadUnEmpleado()
        If answer <> 0 Then Exit Sub
        TTr = False

        ' Switching to a different code first releases the EMPLOYEE lock held on the previous one,
        ' compared without regard to case.
        If EmpleadoLockCodigo <> "" AndAlso Not String.Equals(EmpleadoLockCodigo, Codigo, StringComparison.OrdinalIgnoreCase) Then
            MultiUserManager.ReleaseLock("EMPLOYEE", EmpleadoLockCodigo)
            EmpleadoLockCodigo = ""
        End If

        ' A PAYROLL_EMPLOYEE lock from another session disables the editing buttons. valor18 holds
        ' the lock owner for the message.
        If MultiUserManager.IsLockedByOtherSession("PAYROLL_EMPLOYEE", CodigoActual) Then
            ub2.Enabled = False
            ub7.Enabled = False
            ub8.Enabled = False
            ub14.Enabled = False
            valor18 = MultiUserManager.GetLockOwner("PAYROLL_EMPLOYEE", CodigoActual)
            ' When that payroll lock comes from this same machine, the user may choose answer 4 to
            ' release it and continue. Any other choice, or a failed release, stops the process
            ' with the buttons still disabled.
            If MultiUserManager.LockIsFromThisMachine("PAYROLL_EMPLOYEE", CodigoActual) Then
                MsgId = "EmpEnUso"
                ShowErrorDialog(Me)
                If answer <> 4 Then Exit Sub
                If Not MultiUserManager.ReleaseLockSameMachine("PAYROLL_EMPLOYEE", CodigoActual) Then Exit Sub
                answer = 0
            Else
                MsgId = "EmpleadoEnUsoNominas"
                ShowErrorDialog(Me)
                Exit Sub
            End If
        End If

        ' The EMPLOYEE lock is remembered in EmpleadoLockCodigo only when it is acquired. On
        ' failure, the message depends on whether an owner name is known, with "Otra sesión" shown
        ' when it is not.
        If MultiUserManager.AcquireLock("EMPLOYEE", CodigoActual) Then
            EmpleadoLockCodigo = CodigoActual
        Else
            ub2.Enabled = False
            ub7.Enabled = False
            ub8.Enabled = False
            ub14.Enabled = False
            valor18 = MultiUserManager.GetLockOwner("EMPLOYEE", CodigoActual)
            If valor18 <> "" Then
                MsgId = "EmpleadoEnEmpEnUso"
            Else
                valor18 = "Otra sesión"
                MsgId = "EmpleadoUsadoEnNominas"
            End If
            ShowErrorDialog(Me)
            Exit Sub
        End If

        ' Read again now that the lock is held, so the form shows the record as it stands after
        ' locking.
        ReadUnEmpleado()
        If answer <> 0 Then Exit Sub
        TTr = False
        ub5.Text = "Actualizar"
        If Not flagp Then
            lbPanPara.Text = "MODO: Editar e Inactivar Empleados"
            ub8.Visible = True
        Else
            ub8.Visible = False
            lbPanPara.Text = "MODO: Reactivar Empleados"
        End If
        ub18.Visible = True
        ub19.Visible = True
        ub2.Visible = True
        Label51.Visible = True

        ' Editing buttons stay off when this employee is the one in EmpleadoNominaEnUso.
        Dim habilitar As Boolean = Not String.Equals(CodigoActual, EmpleadoNominaEnUso, StringComparison.OrdinalIgnoreCase)
        ub2.Enabled = habilitar
        ub7.Enabled = habilitar
        ub8.Enabled = habilitar
        ub14.Enabled = habilitar
        ub5.Enabled = True
        ActualizarBotonesPrestamos()
        tbCodigo.ReadOnly = True
        Me.Cursor = Cursors.Default
        tbNombre.Focus()
    End Sub

    Private Sub ActualizarBotonesPrestamos()
        ' Loan buttons need TDat, a current code, a visible Panel2, this session's EMPLOYEE lock
        ' on the same code, and the employee not in use by payroll. Each button also needs a
        ' positive amount in its box and a loan ID.
        Dim habilitar As Boolean = TDat AndAlso CodigoActual <> "" AndAlso Panel2.Visible
        habilitar = habilitar AndAlso String.Equals(EmpleadoLockCodigo, CodigoActual, StringComparison.OrdinalIgnoreCase)
        habilitar = habilitar AndAlso Not String.Equals(EmpleadoNominaEnUso, CodigoActual, StringComparison.OrdinalIgnoreCase)
        ub27.Enabled = habilitar AndAlso NumValor(tbRet1.Text) > 0D AndAlso Prestamo1IdActual <> ""
        ub28.Enabled = habilitar AndAlso NumValor(tbRet2.Text) > 0D AndAlso Prestamo2IdActual <> ""
    End Sub

End Class
