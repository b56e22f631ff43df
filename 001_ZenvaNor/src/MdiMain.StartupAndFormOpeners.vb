Imports System
Imports System.IO

Imports System.Drawing
Imports System.Windows.Forms

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Imports ZenvaNor.ComputerInfo
Imports ZenvaNor.Constantes
Imports System.Threading

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements IMessageFilter

    ''' <summary>
    ''' Decides which company the signed-in user starts with and opens it. It returns True when
    ''' either a company window or the company editor is shown. On any failure it schedules the
    ''' application to exit and returns False.
    ''' </summary>
    Private Function InicializarCompaniaPorUsuario() As Boolean
        ' Clears the shared company state first, so an early return or exception never leaves an
        ' earlier company marked as open.
        UCom = String.Empty
        CompanyInUse = String.Empty
        CompOn = False

        Dim esAdmin As Boolean = False
        Try
            ' esAdmin is read back after this call, so the admin flag for the session comes from
            ' the argument passed here. It also controls whether the administrator and
            ' close-company tools are visible.
            UCom = Database.ObtenerCompaniaInicial(esAdmin)
            EsAdministradorSesion = esAdmin
            ToolbarStrip.Tools("Administrador").SharedProps.Visible = esAdmin
            ToolbarStrip.Tools("CerrarCompania").SharedProps.Visible = esAdmin

            ' A non-admin with no assigned company cannot continue. An admin with no company falls
            ' through to the company editor in the Else branch further down.
            If UCom = "" AndAlso Not esAdmin Then
                MsgId = "SinCompaniasAsignadas"
                ShowErrorDialog(Me)
                ' The exit is queued through BeginInvoke, so it runs after the current handler
                ' returns and the message loop processes it, instead of tearing down the form
                ' mid-call.
                Me.BeginInvoke(New MethodInvoker(Sub() Application.Exit()))
                Return False
            End If

            Compdata.cUCom = UCom

            If Not UCom = "" Then
                ' A case-insensitive prefix on the company name marks a diagnostic copy, which
                ' takes its own opening path.
                Dim esDB = UCom.StartsWith("aimdiag_", StringComparison.OrdinalIgnoreCase)
                Dim nombreOriginal As String = ""
                If esDB Then
                    ' Seguridad: Solo el usuario de soporte del tenant corporativo
                    Dim esUsuarioAutorizadoPruebas As Boolean = False
                    ' Both conditions must hold: the user name must equal the fixed support user
                    ' (ignoring case), and the current tenant must be one of the three listed
                    ' keys. The tenant comparison is an exact match.
                    esUsuarioAutorizadoPruebas = String.Equals(LoginScreen.UsuarioActual, "SoporteDiag", StringComparison.OrdinalIgnoreCase) AndAlso {"nm_license_166", "nm_license_168", "nm_license_169"}.Contains(LoginScreen.TenantActual)
                    If Not esUsuarioAutorizadoPruebas Then
                        Throw New System.Exception("Usuario no autorizado para abrir compañías de diagnóstico.")
                    End If
                    ' Obtener el nombre original registrado en nm_support_diagnostics
                    Using conAdmin As New MySqlConnector.MySqlConnection(Database.GetMariaConStringSecurity)
                        conAdmin.Open()
                        ' Only rows registered for that support user count. LIMIT 1 makes
                        ' ExecuteScalar read the first source name if several rows exist.
                        Dim sqlNombre As String = "SELECT source_db FROM nm_admin.nm_support_diagnostics " &
                                                  "WHERE diagnostic_db=@db AND support_user='SoporteDiag' LIMIT 1"
                        Using cmdNombre As New MySqlConnector.MySqlCommand(sqlNombre, conAdmin)
                            cmdNombre.Parameters.AddWithValue("@db", UCom)
                            Dim resultado = cmdNombre.ExecuteScalar()
                            ' An unregistered copy throws. The outer Catch then shows the message
                            ' and exits the application.
                            If resultado Is Nothing Then
                                Throw New System.Exception("La copia de diagnóstico no está registrada.")
                            End If
                            nombreOriginal = resultado.ToString()
                        End Using
                    End Using
                    ' Diagnostic copies are opened with OpenDatabase, followed by explicit loading
                    ' of payroll presence, lists, tables, system data and employees. They are
                    ' never added to the recent-company list.
                    FileToOpen = UCom
                    CompanyInUse = UCom
                    OpenDatabase()
                    ' CompOn is the success signal left by the open call. The load steps run only
                    ' when it is True.
                    If CompOn Then
                        HayNom = CheckSiHayNominas()
                        ClearLists()
                        FixOriginalTables()
                        ReadDatosSys()
                        ReadEmpleados()
                    End If
                Else
                    OpenExistingDatabase()
                    If CompOn Then
                        Try
                            ' A failure while recording the recent company is ignored, so it
                            ' cannot block a company that did open.
                            MRU_Manager.RegistrarCompaniaReciente(UCom)
                        Catch
                        End Try
                    End If
                End If
                ' Both opening paths end here. If CompOn is still False, the user sees a warning
                ' and the application exits.
                If Not CompOn Then
                    RenvoDor.Show("No se pudo abrir la compañía autorizada.", MsgBoxStyle.Exclamation, "Atención")
                    Me.BeginInvoke(New MethodInvoker(Sub() Application.Exit()))
                    Return False
                End If
                MainScreen.MdiParent = Me
                MainScreen.WindowState = FormWindowState.Maximized
                MainScreen.Show()
                MainScreen.BringToFront()
                MainScreen.SetCompanyData()
                ' The test label is shown for diagnostic copies and hidden for normal companies.
                ' For diagnostic copies the window title carries the source name found above.
                MainScreen.lbPrueba.Visible = esDB
                If esDB Then
                    MainScreen.lbPrueba.Text = "COMPAÑÍA PRUEBA"
                    Me.Text = "COPIA DE DIAGNÓSTICO - " & nombreOriginal
                End If
            Else
                ' Reached only by an admin with no initial company. The editor opens, letting a
                ' company be created or chosen.
                CrearEditarComp.MdiParent = Me
                CrearEditarComp.Show()
                CrearEditarComp.BringToFront()
            End If

            Return True
        Catch ex As Exception
            RenvoDor.Show("Error inicializando compañía: " & ex.Message, MsgBoxStyle.Critical, "Atención")
            Me.BeginInvoke(New MethodInvoker(Sub() Application.Exit()))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts active companies in the current tenant, other than the one in UCom, that the current
    ''' user may open. The user must be active and either have the admin role or an active
    ''' assignment to that company. Any count above zero returns True.
    ''' </summary>
    Private Function TieneOtraCompaniaAutorizada() As Boolean
        Dim sql = "SELECT COUNT(*) FROM nm_admin.nm_companies c " &
                  "WHERE c.tenant_key=@t AND c.active=1 AND c.db_name<>@actual " &
                  "AND EXISTS (SELECT 1 FROM nm_admin.nm_users u " &
                  "WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 " &
                  "AND (u.role='admin' OR EXISTS (SELECT 1 FROM nm_admin.nm_user_companies uc " &
                  "WHERE uc.tenant_key=@t AND uc.user_id=u.id AND uc.company_id=c.id AND uc.active=1)))"
        Using con As New MySqlConnector.MySqlConnection(Database.GetMariaConStringSecurity)
            con.Open()
            Using cmd As New MySqlConnector.MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                cmd.Parameters.AddWithValue("@actual", UCom)
                ' COUNT(*) returns a number, so Convert.ToInt32 turns it into an integer for the
                ' comparison.
                Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    Private Sub ActivarFiltroActividad()
        ' Guard that makes the method idempotent. The filter is created and registered at most
        ' once, with ResetUserActivity as its callback.
        If ActivityFilter IsNot Nothing Then Return
        ActivityFilter = New UserActivityMessageFilter(AddressOf ResetUserActivity)
        Application.AddMessageFilter(ActivityFilter)
    End Sub

    ''' <summary>
    ''' Sets the ribbon's auto-hide and display mode to their defaults. It then registers this form
    ''' as an application message filter, so PreFilterMessage sees every queued message.
    ''' </summary>
    Private Sub ConfigurarRibbonFijo()
        ToolbarStrip.Ribbon.AllowAutoHide = DefaultableBoolean.Default
        ToolbarStrip.Ribbon.DisplayMode = RibbonDisplayMode.Default
        Application.AddMessageFilter(Me)
    End Sub

    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        ' Only one message id is examined. Every other message is passed on untouched by returning
        ' False.
        If m.Msg <> &H203 Then Return False
        If _FrmMain_Toolbars_Dock_Area_Top.IsDisposed OrElse Not _FrmMain_Toolbars_Dock_Area_Top.Visible Then Return False
        ' The top dock area's client rectangle is converted to screen coordinates so it can be
        ' compared with Cursor.Position, which is in screen coordinates. Returning True swallows
        ' the message when the cursor is over that area.
        Dim ribbonBounds = _FrmMain_Toolbars_Dock_Area_Top.RectangleToScreen(_FrmMain_Toolbars_Dock_Area_Top.ClientRectangle)
        Return ribbonBounds.Contains(Cursor.Position)
    End Function

    Private Sub MdiMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the registration made in ConfigurarRibbonFijo, so the closed form stops receiving
        ' messages.
        Application.RemoveMessageFilter(Me)
    End Sub
#Region "Contribuciones"
    Public Sub LoadConfCheques()
        ' When ActivarFormaAbierta returns True, the window is treated as already handled and
        ' nothing new is shown.
        If ActivarFormaAbierta("ConfigCkComp", False) Then Return
        ConfigCkComp.MdiParent = Me
        ConfigCkComp.Show()
    End Sub

    ''' <summary>
    ''' Each call creates a new instance, so repeated calls open separate windows. This differs from
    ''' the methods below that reuse an open child.
    ''' </summary>
    Public Sub Load941PR()
        Dim c941 = New Contribuciones941
        c941.MdiParent = Me
        c941.Show()
    End Sub
    Public Sub Load941xPR()
        Dim c941X = New Contribuciones941X
        c941X.MdiParent = Me
        c941X.Show()
    End Sub
    Public Sub Load940PR()
        Dim c940 = New Contribuciones940
        c940.MdiParent = Me
        c940.Show()
    End Sub
    Public Sub Load943PR()
        Dim c943 = New Contribuciones943
        c943.MdiParent = Me
        c943.Show()
    End Sub
    Public Sub Load943xPR()
        ' Looks for an open child by Name and brings it forward. Only when none matches is the
        ' default instance attached and shown.
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Ch.Name = "Contribuciones943X" Then
                    Ch.Show()
                    Ch.BringToFront()
                    Exit Sub
                End If
            Next
        End If
        Contribuciones943X.MdiParent = Me
        Contribuciones943X.Show()
    End Sub


    Public Sub Load944xPR()

        ' Same reuse pattern as Load943xPR, but the window is also maximized, both when reused and
        ' when shown fresh.
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Ch.Name = "Contribuciones944X" Then
                    Ch.WindowState = FormWindowState.Maximized
                    Ch.Show()
                    Ch.BringToFront()
                    Exit Sub
                End If
            Next
        End If
        Contribuciones944X.MdiParent = Me
        Contribuciones944X.WindowState = FormWindowState.Maximized
        Contribuciones944X.Show()
    End Sub

    Public Sub LoadIncTax()

        ' Same reuse-and-maximize pattern, keyed on the ContribucionesInTx name.
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Ch.Name = "ContribucionesInTx" Then
                    Ch.WindowState = FormWindowState.Maximized
                    Ch.Show()
                    Ch.BringToFront()
                    Exit Sub
                End If
            Next
        End If
        ContribucionesInTx.MdiParent = Me
        ContribucionesInTx.WindowState = FormWindowState.Maximized
        ContribucionesInTx.Show()
    End Sub

    Public Sub LoadDesempleo()
        If ActivarFormaAbierta("ContribucionesDesInc", True) Then Return
        ContribucionesDesInc.MdiParent = Me
        ContribucionesDesInc.WindowState = FormWindowState.Maximized
        ContribucionesDesInc.Show()
        ContribucionesDesInc.BringToFront()
        ContribucionesDesInc.Activate()
    End Sub
    Public Sub LoadSegChoferil()
        If ActivarFormaAbierta("ContribucionesSChof", True) Then Return
        ContribucionesSChof.MdiParent = Me
        ContribucionesSChof.WindowState = FormWindowState.Maximized
        ContribucionesSChof.Show()
        ContribucionesSChof.BringToFront()
        ContribucionesSChof.Activate()
    End Sub

#End Region
#Region "Mostrar La Forma Principal"
    Private Sub ArcAbrCom_Click(sender As Object, e As EventArgs) Handles ArcAbrCom.Click
        OpenCompanyProc()
    End Sub
    ''' <summary>
    ''' In demo mode the advertising screen is shown instead of reports. Without any active or
    ''' inactive employee nothing happens.
    ''' </summary>
    Public Sub MostrarInformes()

        If Demo = "Si" Then
            openAdvScreen()
        Else
            If TotEmpActive + TotEmpInactive > 0 Then
                ' c is shared state read by CloseEspecificForm, so it must be set before that call
                ' to close an earlier Informes window.
                c = "Informes"
                CloseEspecificForm()

                Me.Cursor = Cursors.WaitCursor

                answer = 156
                FlagM = 1
                Informes.MdiParent = Me
                Informes.Show()
                ' Switches the ribbon to the tab matching the reports window.
                ToolbarStrip.Ribbon.SelectedTab = ToolbarStrip.Ribbon.Tabs("ribbon4")
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the first MDI child whose Name equals the shared c, skipping MainScreen. It stops
    ''' after one match. Hide comes before Close.
    ''' </summary>
    Public Sub CloseEspecificForm()

        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Not Ch.Name = "MainScreen" And Ch.Name = c Then
                    Ch.Hide()
                    Ch.Close()
                    Exit Sub
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Closes every child except MainScreen, then refreshes the forms bar through
    ''' ActualizarBarraFormas.
    ''' </summary>
    Public Sub CloseAllForms()
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Not Ch.Name = "MainScreen" And Not Ch.Name = "MdiMain" Then Ch.Close()
            Next
        End If
        ActualizarBarraFormas()

    End Sub
    ''' <summary>
    ''' Closes every child with no exceptions, MainScreen included. The idle lock in Timer1_Tick
    ''' uses it to clear the workspace.
    ''' </summary>
    Public Sub CloseAllFormsNone()
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                Ch.Close()
            Next
        End If
    End Sub

    ''' <summary>
    ''' CrearEditarComp is always kept open. MainScreen is kept only while Flag equals 5; for any
    ''' other Flag value it is hidden and closed like the rest.
    ''' </summary>
    Public Sub CloseFormsALL()
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Flag = 5 And Ch.Name = "MainScreen" Then
                ElseIf Not Ch.Name = "CrearEditarComp" Then
                    Ch.Hide()
                    Ch.Close()
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same selection as CloseAllForms, but each form is hidden before closing and the forms bar is
    ''' not refreshed.
    ''' </summary>
    Public Sub CloseFormsALLForReconstruccion()
        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Not Ch.Name = "MainScreen" And Not Ch.Name = "MdiMain" Then
                    Ch.Hide()
                    Ch.Close()
                End If
            Next
        End If
    End Sub
    Public Sub CrearEditarCompania()

        ' The permission check runs before any window change. A user without company permission
        ' only sees the error dialog.
        If Not Database.TienePermisoCompanias() Then
            MsgId = "OpcionNoAutorizada"
            ShowErrorDialog(Me)
            Return
        End If
        OcultarBarraFormas()

        ' If the editor is already the active child there is nothing to do. If it is open but
        ' inactive, the loop brings it forward instead.
        If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild.Name = "CrearEditarComp" Then
            Return
        End If

        If Not MdiChildren Is Nothing Then
            For Each Ch As Form In MdiChildren
                If Ch.Name = "CrearEditarComp" Then
                    Ch.BringToFront()
                    Ch.Show()
                    Return
                End If
            Next
        End If

        answer = 156
        CrearEditarComp.MdiParent = Me
        CrearEditarComp.Show()
        answer = 0

    End Sub

    Public Sub TrabajarConEmpleados()
        ' The company label's text "Ninguna" is used as the no-company marker, so changing that
        ' text changes this check.
        If MainScreen.lb01.Text = "Ninguna" Then
            MsgId = "CrearCompania"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("Empleados", True) Then Return
            answer = 156
            Empleados.MdiParent = Me
            Empleados.WindowState = FormWindowState.Maximized
            Empleados.Show()
            Empleados.BringToFront()
            answer = 0
        End If
    End Sub

    Public Sub TrabajarConNominas()
        ' Payroll work needs at least one employee, active or inactive. For example, 0 active and
        ' 2 inactive still passes.
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("Nominas", True) Then Return
            answer = 156
            Me.Cursor = Cursors.WaitCursor
            With Nominas
                .MdiParent = Me
                .WindowState = FormWindowState.Maximized
                .Show()
                .BringToFront()
            End With

            Me.Cursor = Cursors.Default
            answer = 0
        End If

    End Sub
    Public Sub MostrarNominas()
        ' Viewing payrolls needs employees and also HayNom, which is set when a company opens.
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        ElseIf Not HayNom Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("NominasMostrar", False) Then Return
            answer = 156
            NominasMostrar.MdiParent = Me
            NominasMostrar.Show()
            answer = 0
        End If
    End Sub

    Private Sub MostrarNominasBorrar()
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        Else
            answer = 156
            ' Matches by type rather than by Name, closes any existing instance, and always shows
            ' a fresh NominaBorrar.
            For Each ChildNomBorr As Form In Me.MdiChildren
                If TypeOf ChildNomBorr Is NominaBorrar Then
                    ChildNomBorr.Close()
                    Exit For
                End If
            Next
            Dim nb = New NominaBorrar
            nb.MdiParent = Me
            nb.WindowState = FormWindowState.Maximized
            nb.Show()
            Me.Cursor = Cursors.Default
            answer = 0

        End If
    End Sub
    Public Sub DatosEmpleados()
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("EmpleadosMostrarDatos", False) Then Return
            answer = 156
            EmpleadosMostrarDatos.MdiParent = Me
            EmpleadosMostrarDatos.Show()
            answer = 0
        End If
    End Sub
    Public Sub CallContribuciones()
        ' The same two checks as MostrarNominas guard the tax-returns window. The employee test
        ' comes first, so with no employees the payroll message never appears.
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        ElseIf Not HayNom Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("Contribuciones", False) Then Return
            Contribuciones.MdiParent = Me
            Contribuciones.Show()
        End If
    End Sub

    Public Sub CallMostratTotales()
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        ElseIf Not HayNom Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("NominasMostrarTotNom", False) Then Return
            ' The wait cursor is set before the totals window is shown. It is not restored in this
            ' method.
            Me.Cursor = Cursors.WaitCursor
            answer = 156
            FlagM = 2
            NominasMostrarTotNom.MdiParent = Me
            NominasMostrarTotNom.Show()
        End If
    End Sub
    Public Sub CallImprimirChequeNomina()
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        ElseIf Not HayNom Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("ImprimirCkComp", False) Then Return
            ' Cheque printing reuses an open ImprimirCkComp through ActivarFormaAbierta before
            ' showing the default instance.
            ImprimirCkComp.MdiParent = Me
            ImprimirCkComp.Show()
        End If

    End Sub

    Public Sub EmpleadosMostrarNominasTrabajadas()
        If TotEmpActive + TotEmpInactive < 1 Then
            MsgId = "NoHayEmpleadosCreados"
            ErrMsgDialog.ShowDialog()
        ElseIf Not HayNom Then
            MsgId = "NoHayNominasCreadas"
            ErrMsgDialog.ShowDialog()
        Else
            If ActivarFormaAbierta("EmpleadosMostrarNom", False) Then Return
            answer = 156
            EmpleadosMostrarNom.MdiParent = Me
            EmpleadosMostrarNom.Show()
            Me.Cursor = Cursors.Default
            answer = 0
        End If
    End Sub

    Public Sub DatosEspecialista()
        answer = 156
        ' Modal. answer returns to 0 only after the dialog closes.
        DatosEsp.ShowDialog()
        answer = 0
    End Sub

#End Region
#Region "BACKUP"
    Public Sub Backup()

        ' The Using block disposes the dialog once the modal call returns, so each backup starts
        ' with a new OrdenarComp.
        Using f = New OrdenarComp
            f.ShowDialog()
        End Using

    End Sub

    Public Sub Restore()

        frmRestoreABS.Abrir()

    End Sub

#End Region
#Region "Temporary Backup"
    ''' <summary>
    ''' Builds the backup folder from UCom minus its last four characters. For example, UCom
    ''' "Norte.mdb" (9 chars) gives i6 = 5, c = "Norte", f = Udir\AimBackupTmp\Norte\ and ib = f
    ''' &amp; "Norte.mdb-01". A UCom shorter than four characters makes Mid fail, and the Catch ends
    ''' the backup silently.
    ''' </summary>
    Private Sub CreateTmpBackup()
        Try
            i6 = Len(UCom) - 4
            c = Mid(UCom, 1, i6)
            f = Udir & "\AimBackupTmp\" & c & "\"
            ib = f & UCom & "-01"

            Directory.CreateDirectory(f)
            ' When slot -01 exists, CreateAnother points ib at the first free slot from -02 to
            ' -04. If all five exist, it shifts them down and frees -01. The copy below then
            ' writes to whatever ib holds.
            If IO.File.Exists(ib) Then CreateAnother()

            System.Threading.Thread.Sleep(400)
            ' Copies the full path in CompanyInUse, not UCom. File.Copy without overwrite fails if
            ' ib already exists, and the Catch swallows that.
            File.Copy(CompanyInUse, ib)
        Catch e As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Depends on the shared f and ib set by CreateTmpBackup, so it is only meaningful when called
    ''' from there.
    ''' </summary>
    Private Sub CreateAnother()
        Try
            ib = f & UCom & "-02"

            If IO.File.Exists(ib) Then

                ib = f & UCom & "-03"

                If IO.File.Exists(ib) Then

                    ib = f & UCom & "-04"

                    If IO.File.Exists(ib) Then

                        ib = f & UCom & "-05"

                        ' Runs only when -01 to -05 all exist. Each target is deleted before its
                        ' copy because File.Copy does not overwrite. The order runs from the
                        ' oldest slot down so no backup is lost mid-shift.
                        If IO.File.Exists(ib) Then

                            IO.File.Delete(f & UCom & "-05")
                            IO.File.Copy(f & UCom & "-04", f & UCom & "-05")
                            IO.File.Delete(f & UCom & "-04")
                            IO.File.Copy(f & UCom & "-03", f & UCom & "-04")
                            IO.File.Delete(f & UCom & "-03")
                            IO.File.Copy(f & UCom & "-02", f & UCom & "-03")
                            IO.File.Delete(f & UCom & "-02")
                            IO.File.Copy(f & UCom & "-01", f & UCom & "-02")

                            ib = f & UCom & "-01"
                            ' Leaves -01 free, so the copy in CreateTmpBackup lands in the newest
                            ' slot.
                            IO.File.Delete(ib)
                        End If
                    End If
                End If
            End If
        Catch e As Exception
        End Try


    End Sub
#End Region
#Region "TIMERS"

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first, so the modal password dialog cannot trigger a second lock
        ' while it is open.
        Timer1.Enabled = False
        ' The lock applies only when a company is open and a non-empty password is stored in
        ' SysDatos.sCna.
        If CompOn AndAlso SysDatos.sCna <> String.Empty Then
            FicE = 101
            Contrasena.ShowDialog()
            ' The dialog must leave FicE at 144 for the session to continue. Any other value,
            ' including the 101 set just before, closes every window and clears the company state.
            If Not FicE = 144 Then
                CloseAllFormsNone()
                CompOn = False
                Me.Text = "No Hay Compañía Abierta"
                ' Clearing Udir, UCom and CompanyInUse means later backups and opens find no
                ' company until one is chosen again.
                Udir = String.Empty
                UCom = String.Empty
                CompanyInUse = String.Empty
                SetLastFile()
                answer = 156
                ' Users with company permission land in a new maximized editor. Others get an
                ' emptied MainScreen.
                If Database.TienePermisoCompanias() Then
                    Dim ac As New CrearEditarComp
                    ac.WindowState = FormWindowState.Maximized
                    ac.MdiParent = Me
                    ac.Show()
                Else
                    OpenMainScreen()
                    MainScreen.clearScr()
                End If
                answer = 0
            End If
        End If
        ' Timer7 is re-enabled whatever the password outcome, including when no lock was needed.
        Timer7.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' While Interval is below 1200 ms the tick does nothing and the timer keeps running. Once
        ' it reaches 1200, the timer stops and the advertising screen opens once.
        If Timer2.Interval < 1200 Then Exit Sub
        Timer2.Enabled = False

        openAdvScreen()
    End Sub

#End Region


End Class
