Imports System.IO
Imports System.Net
Imports System.Threading
Imports Infragistics.Win.UltraWinToolbars
Imports MySqlConnector

Partial Public Class MdiMain
    Inherits Form
    Implements IMessageFilter

    ''' <summary>
    ''' Muestra la forma de interfase con el programa externo
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InterfaceQBW()

        If ActivarFormaAbierta("ExportarQBW", False) Then
            Return
        End If

        ExportarQBW.MdiParent = Me
        ExportarQBW.Show()

    End Sub

    ''' <summary>
    ''' Llama ventana remota
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemotePCInstall()
        Try
            Dim remoteFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                                        "SoporteRemoto")
            Dim RPCZip = Path.Combine(remoteFolder, "RPC.zip")
            Dim RPCExe = Path.Combine(remoteFolder, "RemotePCAttended.exe")

            If File.Exists(RPCExe) Then
                Dim fi = New FileInfo(RPCExe)
                If fi.Length > 100000 Then
                    Process.Start(RPCExe)

                    Try
                        AppActivate(Process.GetProcessesByName("RemotePCAttended")(0).Id)
                    Catch
                    End Try

                    Variables.MsgId = "EnviarNumAyudaRemota"
                    ErrMsgDialog.ShowDialog()
                    Return
                End If
            End If

            If Not Directory.Exists(remoteFolder) Then Directory.CreateDirectory(remoteFolder)
            If File.Exists(RPCExe) Then File.Delete(RPCExe)
            If File.Exists(RPCZip) Then File.Delete(RPCZip)

            Using wc = New WebClient()
                wc.DownloadFile(My.Settings.FileServerUrl & "/DownloadDir/RPC.zip",
                                RPCZip)
            End Using

            System.IO.Compression.ZipFile.ExtractToDirectory(RPCZip,
                remoteFolder)
            Process.Start(RPCExe)

            Thread.Sleep(5000)

            Try
                AppActivate(Process.GetProcessesByName("RemotePCAttended")(0).Id)
            Catch
            End Try

            Variables.MsgId = "EnviarNumAyudaRemota"
            ErrMsgDialog.ShowDialog()
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' Abre una BD para trabajarla
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub OpenExistingDatabase()
        Variables.RDone = False

        Variables.answer = 0

        If String.IsNullOrWhiteSpace(LoginScreen.TenantActual) OrElse String.IsNullOrWhiteSpace(Variables.UCom) Then
            Variables.CompOn = False

            Variables.answer = 255

            Exit Sub
        End If

        Try
            Using laConn = New MySqlConnection(Database.GetMariaDBConnString())
                laConn.Open()

                Dim sql As String

                Dim usarNmAdminDirecto As Boolean =
                    String.Equals(LoginScreen.UsuarioActual, "SoporteTecnico", StringComparison.OrdinalIgnoreCase) AndAlso
                    {"nm_license_166", "nm_license_168", "nm_license_169"}.Contains(LoginScreen.TenantActual)

                If usarNmAdminDirecto Then
                    sql = "SELECT COUNT(*) FROM nm_admin.nm_companies WHERE db_name=@d AND active=1"
                Else
                    sql = "SELECT COUNT(*) FROM nm_admin.nm_companies c " &
                          "JOIN nm_admin.nm_users u ON u.tenant_key=c.tenant_key AND u.username=@u AND u.active=1 " &
                          "WHERE c.tenant_key=@t AND c.db_name=@d AND c.active=1 " &
                          "AND (u.role='admin' OR EXISTS (SELECT 1 FROM nm_admin.nm_user_companies uc " &
                          "WHERE uc.tenant_key=c.tenant_key AND uc.user_id=u.id AND uc.company_id=c.id AND uc.active=1))"
                End If

                Using cmd = New MySqlCommand(sql, laConn)
                    cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                    cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                    cmd.Parameters.AddWithValue("@d", Variables.UCom)

                    If Convert.ToInt32(cmd.ExecuteScalar()) = 0 Then
                        Variables.CompOn = False

                        Variables.answer = 255

                        Exit Sub
                    End If
                End Using
            End Using

            Variables.CompOn = True
            Text = "Compañía en uso: " + Variables.UCom

            ' Verifica y crea/actualiza tablas originales si es necesario
            Database.FixOriginalTables()

            ' Abre archivo de parámetros del sistema y archivo de historia de
            ' contribuciones.

            Database.ReadDatosSys()
            ToolStripRevision.Text = "Rev: " + Variables.Revision

            ' Abre el archivo de empleados y nombres
            NomProcess.ReadEmpleados()
            Variables.HayNom = CBool(Database.CheckSiHayNominas())

            Variables.FileToOpen = Variables.UCom

            Variables.CompanyInUse = Variables.UCom
        Catch ex As Exception
            Variables.CompOn = False

            Variables.answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' Actualiza la barra lateral de formas abiertas
    ''' </summary>
    Private Sub ActualizarBarraFormas()
        flpFormas.UseWaitCursor = False
        flpFormas.Cursor = Cursors.Default

        Dim hayFormas As Boolean = False

        ' Eliminar del panel los botones cuya forma haya sido cerrada/disposed.
        For i As Integer = flpFormas.Controls.Count - 1 To 0 Step -1
            Dim b = TryCast(flpFormas.Controls(i), Button)

            If b Is Nothing Then Continue For

            Dim formaAsoc = TryCast(b.Tag, Form)

            If formaAsoc Is Nothing OrElse formaAsoc.IsDisposed Then
                flpFormas.Controls.Remove(b)

                b.Dispose()
            End If
        Next

        ' Agregar los botones que sean necesarios (aun no esten en el panel)
        For Each child As Form In MdiChildren
            If child.IsDisposed Then Continue For

            Dim tituloPestaña As String = ""

            Dim yaAgregado As Boolean

            Select Case child.Name
                Case "Empleados"
                    tituloPestaña = "Empleados"
                Case "Nominas"
                    tituloPestaña = "Nóminas"
                Case "ImprimirCkComp"
                    tituloPestaña = "CKs y Comp"
                Case "Contribuciones"
                    tituloPestaña = "Contr Mensuales"
                Case "ExportarQBW"
                    tituloPestaña = "Interfase P.Externo"
                Case "ConfigCkComp"
                    tituloPestaña = "Config Cks/Comp"
                Case "ContribucionesPagMen"
                    tituloPestaña = "Pagos Mens"
                Case "Contribuciones940PR", "Contribuciones940PR24"
                    tituloPestaña = "Planilla 941"
                Case "NominaBorrar"
                    Select Case Variables.FlagM
                        Case 1
                            tituloPestaña = "Borrar Nóminas"
                        Case 2
                            tituloPestaña = "Alterar Fechas"
                    End Select
                Case "NominasMostrar"
                    tituloPestaña = "Mostrar Nóm Trabajadas"
                Case "NominasMostrarTotNom"
                    tituloPestaña = "Mostrar Totales Nóm"
                Case "EmpleadosMostrarNom"
                    tituloPestaña = "Mostrar Nóm Empleados"
                Case "EmpleadosMostrarDatos"
                    tituloPestaña = "Mostrar Datos Emp"
                Case "EmpleadosMostrarHoras"
                    tituloPestaña = "Mostrar Horas Emp"
                Case "EmpleadosVacBono"
                    Select Case Variables.FlagM
                        Case 1
                            tituloPestaña = "Vac y Enf"
                        Case 20
                            tituloPestaña = "Bono Navidad"
                    End Select
                Case "NominasPagoDir"
                    tituloPestaña = "Pago Directo"
                Case "Informes"
                    tituloPestaña = "Informes"
                Case "Auditoria"
                    tituloPestaña = "Auditoría"
                Case "ContribucionesDesInc"
                    tituloPestaña = "Desempleo e Incapacidad"
                Case "ContribucionesSChof"
                    tituloPestaña = "Seguro Choferil"
                Case "Contribuciones941"
                    tituloPestaña = "Seguro Social"
                Case "ContribucionesInTx"
                    tituloPestaña = "Income Tax"
                Case "Contribuciones940"
                    tituloPestaña = "Planilla 940"
                Case "Contribuciones943"
                    tituloPestaña = "Planilla 943"
                Case "Contribuciones944"
                    tituloPestaña = "Planilla 944"
                Case "ContribucionesFondo"
                    tituloPestaña = "Planilla Fondo"
            End Select

            If tituloPestaña = "" Then Continue For

            hayFormas = True

            yaAgregado = False

            For Each ctrl As Control In flpFormas.Controls
                Dim bStored = TryCast(ctrl, Button)

                If bStored Is Nothing Then Continue For

                If ReferenceEquals(bStored.Tag, child) Then
                    yaAgregado = True

                    If ReferenceEquals(child, ActiveMdiChild) Then
                        bStored.Font = New Font(bStored.Font, FontStyle.Bold)
                    Else
                        bStored.Font = New Font(bStored.Font, FontStyle.Regular)
                    End If

                    Exit For
                End If
            Next

            If yaAgregado Then Continue For

            Dim btn As New Button With {
                .AutoSize = True,
                .Height = 24,
                .Text = tituloPestaña,
                .Tag = child,
                .FlatStyle = FlatStyle.Flat,
                .Margin = New Padding(2, 1, 2, 1),
                .UseWaitCursor = False,
                .Cursor = Cursors.Default,
                .AllowDrop = True
            }

            If ReferenceEquals(child, ActiveMdiChild) Then
                btn.Font = New Font(btn.Font, FontStyle.Bold)
            End If

            AddHandler btn.Click, AddressOf TabForma_Click
            AddHandler btn.MouseDown, AddressOf TabForma_MouseDown
            AddHandler btn.MouseMove, AddressOf TabForma_MouseMove
            AddHandler btn.DragEnter, AddressOf TabForma_DragEnter
            AddHandler btn.DragDrop, AddressOf TabForma_DragDrop

            flpFormas.Controls.Add(btn)
        Next

        lbFormasHint.Visible = Not hayFormas
        ub2.Visible = hayFormas
    End Sub

    ''' <summary>
    ''' Activa la forma asociada al botón de la barra
    ''' </summary>
    Private Sub TabForma_Click(sender As Object, e As EventArgs)
        Dim btn = DirectCast(sender, Button)

        Dim formaAsoc = TryCast(btn.Tag, Form)

        If formaAsoc Is Nothing OrElse formaAsoc.IsDisposed Then Exit Sub

        formaAsoc.WindowState = FormWindowState.Maximized
        formaAsoc.Show()
        formaAsoc.BringToFront()
        formaAsoc.Activate()
    End Sub

    ''' <summary>
    ''' Muestra la pantalla principal al frente
    ''' </summary>
    Public Sub MostrarPantallaPrincipal()
        ActualizarBarraFormas()

        MainScreen.Enabled = True
        MainScreen.WindowState = FormWindowState.Maximized
        MainScreen.Show()
        MainScreen.BringToFront()
        MainScreen.Activate()

        Me.UseWaitCursor = False
    End Sub

    Public Sub OcultarBarraFormas()
        pnlBarraFormas.Visible = False
    End Sub

    Public Sub RestaurarBarraFormas()
        pnlBarraFormas.Visible = True

        ActualizarBarraFormas()
    End Sub

    ''' <summary>
    ''' Botón derecho: menú para cerrar la forma. Botón izquierdo: inicia el arrastre.
    ''' </summary>
    Private Sub TabForma_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            TabCerrar = DirectCast(sender, Button)

            If MenuTab.Items.Count = 0 Then
                Dim itemCerrar As New ToolStripMenuItem("Cerrar forma")

                AddHandler itemCerrar.Click, AddressOf CerrarFormaDesdeTab

                MenuTab.Items.Add(itemCerrar)
            End If

            MenuTab.Show(TabCerrar, e.Location)
        ElseIf e.Button = MouseButtons.Left Then
            mouseDownPoint = e.Location

            BotonArrastrado = DirectCast(sender, Button)
        End If
    End Sub

    Private Sub TabForma_MouseMove(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso BotonArrastrado IsNot Nothing AndAlso mouseDownPoint <> Point.Empty Then
            Dim dx As Integer = Math.Abs(e.X - mouseDownPoint.X)
            Dim dy As Integer = Math.Abs(e.Y - mouseDownPoint.Y)

            If dx > SystemInformation.DragSize.Width \ 2 OrElse dy > SystemInformation.DragSize.Height \ 2 Then
                BotonArrastrado.DoDragDrop(BotonArrastrado, DragDropEffects.Move)

                mouseDownPoint = Point.Empty
            End If
        End If
    End Sub

    Private Sub TabForma_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(GetType(Button)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Reordena los botones de la barra al soltar uno sobre otro
    ''' </summary>
    Private Sub TabForma_DragDrop(sender As Object, e As DragEventArgs)
        Dim destino = DirectCast(sender, Button)

        If BotonArrastrado IsNot Nothing AndAlso Not BotonArrastrado Is destino Then
            Dim contenedor = DirectCast(destino.Parent, FlowLayoutPanel)

            Dim indice As Integer = contenedor.Controls.GetChildIndex(destino)

            contenedor.Controls.SetChildIndex(BotonArrastrado, indice)
        End If
    End Sub

    Private Sub CerrarFormaDesdeTab(sender As Object, e As EventArgs)
        If TabCerrar Is Nothing Then Exit Sub

        Dim formaAsoc = TryCast(TabCerrar.Tag, Form)

        If formaAsoc Is Nothing OrElse formaAsoc.IsDisposed Then Exit Sub

        formaAsoc.Close()

        ActualizarBarraFormas()

        TabCerrar = Nothing
    End Sub

    ''' <summary>
    ''' Forza el cursor en la pantalla principal a que sea default
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub _MouseEnter(sender As Object, e As EventArgs) Handles ub1.MouseEnter, ub2.MouseEnter

        Me.Cursor = Cursors.Default

        ub1.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resetea la cuenta de inactividad
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ResetUserActivity()
        LastUserActivity = DateTime.Now
    End Sub

    Private Sub UserInactivityTimer_Tick(sender As Object, e As EventArgs) Handles UserInactivityTimer.Tick
        Dim ue As Boolean

        Dim us As Boolean

        Dim limite As TimeSpan

        Dim ventana As InactividadCheck

        Dim startNewWindow As Boolean
    End Sub

    Private Class UserActivityMessageFilter
        Implements IMessageFilter

        Private ReadOnly ActivityDetected As Action

        Public Sub New(callback As Action)
            ActivityDetected = callback
        End Sub

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Const WM_MOUSEMOVE = &H200

            Const WM_LBUTTONDOWN = &H201

            Const WM_RBUTTONDOWN = &H204

            Const WM_MBUTTONDOWN = &H207

            Const WM_KEYDOWN = &H100

            Const WM_SYSKEYDOWN = &H104

            Const WM_MOUSEWHEEL = &H20A

            Select Case m.Msg
                Case WM_MOUSEMOVE, WM_LBUTTONDOWN, WM_RBUTTONDOWN, WM_MBUTTONDOWN, WM_KEYDOWN, WM_SYSKEYDOWN, WM_MOUSEWHEEL
                    ActivityDetected()
            End Select

            Return False
        End Function
    End Class

    ''' <summary>
    ''' Busca en MDI children la forma con el nombre dado y, si la encuentra,
    ''' la activa y la muestra al frente. Devuelve True si la forma existia
    ''' (ya activada), False si no existe y hay que crearla.
    ''' </summary>
    ''' <param name="nombre"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ActivarFormaAbierta(nombre As String, Optional maximizada As Boolean = False) As Boolean
        For Each child As Form In MdiChildren
            If child.Name = nombre Then
                If child.WindowState = FormWindowState.Minimized Then
                    If maximizada Then
                        child.WindowState = FormWindowState.Maximized
                    Else
                        child.WindowState = FormWindowState.Normal
                    End If
                Else
                    If maximizada Then
                        child.WindowState = FormWindowState.Maximized
                    End If
                End If

                child.Show()
                child.BringToFront()
                child.Activate()

                Me.Cursor = Cursors.Default

                Return True
            End If
        Next

        Return False
    End Function

    Private Sub UltraToolbarsManager1_AfterRibbonTabSelected(sender As Object, e As RibbonTabEventArgs)
        If e.Tab Is Nothing Then Exit Sub

        System.Diagnostics.Debug.WriteLine("Ribbon seleccionado: " & e.Tab.Key)

    End Sub

    ''' <summary>
    ''' Guarda el email capturado en el buzón reporte en nm_users para no
    ''' tener que pedirlo en cada llamada al buzón reporte.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GuardarEmailReporte()
        Using labd As New MySqlConnection(Database.GetMariaDBConnString())
            labd.Open()

            Const sql As String =
                "UPDATE nm_admin.nm_users SET email=@email WHERE tenant_key=@t AND username=@u AND active=1"

            Using cmd = New MySqlCommand(sql, labd)
                cmd.Parameters.AddWithValue("@email", tb02.Text.Trim())
                cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)

                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub ToolbarStrip_BeforeRibbonTabSelected(sender As Object, e As BeforeRibbonTabSelectedEventArgs) Handles ToolbarStrip.BeforeRibbonTabSelected
        If e.Tab Is Nothing Then Exit Sub

        If e.Tab.Caption = "Auditoría" Then
            e.Cancel = True

            If Variables.TotEmpActive + Variables.TotEmpInactive = 0 Then
                Variables.MsgId = "NoHayEmpleadosAun"
            Else
                If Not Variables.HayNom Then
                    Variables.MsgId = "NoHayNominasCreadas"
                Else
                    Auditoria.MdiParent = Me
                    Auditoria.Show()

                    Auditoria.BringToFront()

                    Variables.answer = 0

                    Exit Sub
                End If
            End If

            ErrMsgDialog.ShowDialog()

            Variables.answer = 0
        End If
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        MostrarPantallaPrincipal()
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        CloseAllForms()

        MainScreen.BringToFront()

        MainScreen.Activate()

        ' Actualiza la barra con las formas cerradas
        ActualizarBarraFormas()
    End Sub

    ''' <summary>
    ''' Envia datos reporte
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bt1_Click(sender As Object, e As EventArgs) Handles bt1.Click
        If tb01.Text = String.Empty OrElse tb02.Text = String.Empty OrElse rich01.Text = String.Empty Then
            Variables.MsgId = "FaltaInfEnviarEscenario"

            ErrMsgDialog.ShowDialog()

            tb01.Focus()

            Exit Sub
        End If

        Variables.f = tb02.Text

        Variables.valor = tb01.Text 'Nombre de compañía reportada

        Variables.valor1 = Trim(rich01.Text) 'Descripcion del problema

        Variables.valor2 = "Revision: " + Variables.Revision

        Me.Cursor = Cursors.WaitCursor

        NomProcess.EnviarEscenario()

        Me.Cursor = Cursors.Default

        If Variables.answer = 90 Then
            Exit Sub
        End If

        Try
            GuardarEmailReporte()
        Catch ex As Exception
            RenvoDor.Show("El mensaje se envió, pero no se pudo guardar el email: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
        End Try

        Panel2.Visible = False
    End Sub

    Private Sub bt2_Click(sender As Object, e As EventArgs) Handles bt2.Click
        Panel2.Visible = False
    End Sub

End Class
