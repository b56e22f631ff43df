Imports MySqlConnector
Imports System.ComponentModel

''' <summary>
''' Drives the user-administration screen against the nm_admin tables for the tenant held in
''' LoginScreen.TenantActual. On load it checks that LoginScreen.UsuarioActual is an active admin,
''' then fills the user list and the company checklist. Picking a user from ListBox1 switches the
''' form into edit mode. Otherwise it is in create mode. ProcessCreationOrEdit writes the user row,
''' the token revocations and the per-company rows in one transaction. The quota boxes tbMUser and
''' tbCompDisp feed SyncCreateOrEditState, which decides whether ub02 can be pressed.
''' </summary>
Public Class Administracion
    ''' <summary>
    ''' Set while ListBox1_SelectedIndexChanged writes a loaded user into the fields. It stops
    ''' tbUserName_TextChanged from clearing the list selection and hiding ub06 partway through that
    ''' load.
    ''' </summary>
    Private IsLoadingFromList As Boolean = False

    ' Aquí guardamos los permisos de planillas para cada compañía marcada
    Private ReadOnly PermisosPlanillas As New Dictionary(Of Integer, Boolean)

    ' Esta variable la usamos para no entrar en loops al cambiar el estado de las casillas por código
    Private CargandoPermisos As Boolean = False

    Public Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()
        ' Points the resizer at this form again after InitializeComponent. It stays disabled until
        ' the window handle exists.
        ReSize1.HostContainer = Me

    End Sub

    Private Sub CrearEditarComp_HandleCreated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ' The designer leaves ReSize1 disabled. It is only switched on once the handle has been
        ' created, so it begins scaling from the form's real initial size.
        ReSize1.Enabled = True
    End Sub

    Private Sub Administracion_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown runs after Load, so the quota boxes are recomputed once the form is visible.
        ' UpdateCompanySlots runs only here and after ub07, not in Load.
        UpdateUserSlots()
        UpdateCompanySlots()
        SyncCreateOrEditState()
    End Sub

    Private Sub Administracion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' FlagStart stays True for the whole of Load, and ub02_Click ignores clicks while it is
        ' set.
        Variables.UseForm = "Administracion"
        Variables.FlagStart = True
        WindowState = FormWindowState.Maximized

        ' Verificamos que el usuario actual sea administrador
        Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
            cn.Open()
            ' An active row with role 'admin' for this tenant and username must exist. The same
            ' check runs again inside every write transaction.
            Dim sql As String =
            "SELECT COUNT(*) FROM nm_admin.nm_users " &
            "WHERE tenant_key=@t AND username=@u AND role='admin' AND active=1"
            Using cmd As New MySqlCommand(sql, cn)
                cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)

                If Convert.ToInt32(cmd.ExecuteScalar()) = 0 Then
                    RenvoDor.Show("Solamente el administrador puede administrar usuarios.", vbExclamation, "Atención")
                    ' The close is posted to the message queue, so the form closes after the Load
                    ' handler has returned rather than from inside it.
                    BeginInvoke(New MethodInvoker(Sub() Close()))
                    Exit Sub
                End If
            End Using
        End Using

        lblAdminName.Text = LoginScreen.UsuarioActual

        ' LoadUsuarios must run before SyncCreateOrEditState, because the create/edit decision
        ' reads ListBox1.Enabled and its selection. The company checklist is filled last.
        LoadUsuarios()
        UpdateUserSlots()
        SyncCreateOrEditState()
        LoadCompanias()

        tbUserName.Focus()
        ' The four permission boxes start cleared and enabled. Selecting a user or pressing ub01
        ' later changes whether ck02 is enabled.
        ck02.Checked = False
        ck02.Enabled = True
        ck03.Checked = False
        ck03.Enabled = True
        ck04.Checked = False
        ck04.Enabled = True
        ck05.Checked = False
        ck05.Enabled = True

        Variables.FlagStart = False

    End Sub


    Private Sub LoadUsuarios()
        ' Clearing the items also drops any selection, so after a reload the form is back in
        ' create mode until a user is picked again.
        ListBox1.Items.Clear()

        Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
            cn.Open()

            ' Only role 'user' rows are listed, so the admin account never appears and can never
            ' be edited or deleted here. Inactive users are included.
            Dim sql As String =
            "SELECT username " &
            "FROM nm_admin.nm_users " &
            "WHERE tenant_key=@tenant " &
            "AND role='user' " &
            "ORDER BY username"

            Using cmd As New MySqlCommand(sql, cn)
                cmd.Parameters.AddWithValue("@tenant", LoginScreen.TenantActual)

                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        ListBox1.Items.Add(rdr("username").ToString())
                    End While
                End Using
            End Using
        End Using

        ' The placeholder text is added as a real item, so the list is disabled. Every edit-mode
        ' test also requires ListBox1.Enabled, which keeps the placeholder from being treated as a
        ' username.
        If ListBox1.Items.Count = 0 Then
            ListBox1.Items.Add("No existen usuarios aún")
            ListBox1.Enabled = False
        Else
            ListBox1.Enabled = True
        End If

        SyncCreateOrEditState()

    End Sub


    Private Sub UpdateCompanySlots()

        ' The value 10 is kept when the tenant row is missing, inactive or has a NULL
        ' max_companies.
        Dim maxComp As Integer = 10
        Dim usedComp As Integer = 0

        Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
            cn.Open()

            Dim tenant As String = LoginScreen.TenantActual

            Using cmd As New MySqlCommand("SELECT max_companies FROM nm_admin.nm_tenants WHERE tenant_key=@t AND active=1", cn)
                cmd.Parameters.AddWithValue("@t", tenant)

                Dim r As Object = cmd.ExecuteScalar()

                If r IsNot Nothing AndAlso Not IsDBNull(r) Then
                    maxComp = Convert.ToInt32(r)
                End If
            End Using

            Using cmd As New MySqlCommand("SELECT COUNT(*) FROM nm_admin.nm_companies WHERE tenant_key=@t AND active=1", cn)
                cmd.Parameters.AddWithValue("@t", tenant)
                usedComp = Convert.ToInt32(cmd.ExecuteScalar())
            End Using
        End Using

        ' Remaining company slots are never shown as negative. For example, max_companies 10 with
        ' 12 active companies shows 0, and with 7 active companies shows 3.
        Dim companiasDisponibles As Integer = Math.Max(0, maxComp - usedComp)

        tbCompDisp.Text = companiasDisponibles.ToString()

    End Sub


    Private Sub UpdateUserSlots()

        ' With no active tenant row or a NULL max_users, the quota stays 0 and the box shows 0.
        Dim maxUsers As Integer = 0
        Dim usedUsers As Integer = 0

        Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
            cn.Open()

            Dim tenant As String = LoginScreen.TenantActual

            Using cmd As New MySqlCommand("SELECT max_users FROM nm_admin.nm_tenants WHERE tenant_key=@tenant And active=1 LIMIT 1", cn)
                cmd.Parameters.AddWithValue("@tenant", tenant)

                Dim r = cmd.ExecuteScalar()
                If r IsNot Nothing AndAlso Not IsDBNull(r) Then
                    maxUsers = Convert.ToInt32(r)
                End If
            End Using

            Using cmd As New MySqlCommand("SELECT COUNT(*) FROM nm_admin.nm_users WHERE tenant_key=@tenant And role='user' AND active=1", cn)
                cmd.Parameters.AddWithValue("@tenant", tenant)
                usedUsers = Convert.ToInt32(cmd.ExecuteScalar())
            End Using
        End Using

        ' One slot fewer than max_users is offered to 'user' accounts, and only active users are
        ' counted. For example, max_users 5 with 3 active users gives 5 - 1 - 3 = 1. The result is
        ' clamped at 0, and SyncCreateOrEditState reads it back from the text box.
        Dim usuariosDisponibles As Integer = Math.Max(0, maxUsers - 1 - usedUsers)

        tbMUser.Text = usuariosDisponibles.ToString()

    End Sub


    Private Sub ProcessCreationOrEdit()

        ' The username and full name are trimmed, but the password and its confirmation are used
        ' exactly as typed.
        Dim NewUserName As String = tbUserName.Text.Trim()
        Dim NewFullName As String = tbFullName.Text.Trim()
        Dim Key As String = tbContrasena.Text
        Dim ConfKey As String = tbConfirmar.Text
        Dim tenant As String = LoginScreen.TenantActual

        ' Tomamos la primera compañía marcada para este usuario
        Dim compania As String = ""
        ' Only the first checked company in list order is kept here. It becomes last_company_id
        ' and is the company whose existence is checked. GuardarCompaniasUsuario later handles
        ' every checked company.
        For i As Integer = 0 To clbCompanias.Items.Count - 1
            If clbCompanias.GetItemChecked(i) Then
                compania = clbCompanias.Items(i).ToString()
                Exit For
            End If
        Next

        If NewUserName = "" Then
            RenvoDor.Show("Falta el nombre del usuario.", vbExclamation, "Atención")
            Exit Sub
        End If

        If NewFullName = "" Then
            RenvoDor.Show("Falta el nombre completo.", vbExclamation, "Atención")
            Exit Sub
        End If

        ' Si no está activado el listado o no se ha seleccionado nadie, se entiende que se está creando un nuevo usuario y es obligatorio escribir la contraseña en todos los casos
        Dim isEdit As Boolean = ListBox1.Enabled AndAlso ListBox1.SelectedItem IsNot Nothing
        ' Edit mode means the list is enabled and has a selected item. When creating, isEdit is
        ' False, so the length and match check always runs. When editing with both boxes empty,
        ' the condition is False and the stored hash is kept. When editing with only the
        ' confirmation typed, the check runs and fails because the key is shorter than 4
        ' characters.
        If Not (isEdit AndAlso Key = "") OrElse ConfKey <> "" Then
            If Key.Length < 4 OrElse Key <> ConfKey Then
                RenvoDor.Show("Verifique la contraseña y su confirmación.", vbExclamation, "Atención")
                Exit Sub
            End If
        End If

        If compania = "" Then
            RenvoDor.Show("Seleccione al menos una compañía.", vbExclamation, "Atención")
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(tenant) Then
            RenvoDor.Show("No se ha identificado el cliente.", vbCritical, "Atención")
            Exit Sub
        End If

        ' The comparison ignores case, so typing a different-case form of the admin's own name is
        ' also refused.
        If NewUserName.Equals(LoginScreen.UsuarioActual, StringComparison.OrdinalIgnoreCase) Then
            RenvoDor.Show("No puede utilizar el nombre del administrador.", vbExclamation, "Atención")
            Exit Sub
        End If

        ' The username is the key used to look up the row, so editing is only allowed when the
        ' typed name matches the selected item, ignoring case.
        If isEdit AndAlso Not NewUserName.Equals(ListBox1.SelectedItem.ToString(), StringComparison.OrdinalIgnoreCase) Then
            RenvoDor.Show("No se puede cambiar el nombre de un usuario existente.", vbExclamation, "Atención")
            Exit Sub
        End If


        ' Validamos los permisos a codificar de cada usuario antes de proceder a guardarlos
        Try
            Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
                cn.Open()

                ' Every statement below joins this transaction. Any exception thrown before Commit
                ' leaves the Using block without committing, and the transaction is rolled back.
                Using tx = cn.BeginTransaction()

                    ' Validamos que quien guarda sea administrador
                    Dim sqlCheckAdmin As String =
                    "SELECT COUNT(*) FROM nm_admin.nm_users " &
                    "WHERE tenant_key=@t AND username=@u AND role='admin' AND active=1"
                    Using cmdAdmin As New MySqlCommand(sqlCheckAdmin, cn, tx)
                        cmdAdmin.Parameters.AddWithValue("@t", tenant)
                        cmdAdmin.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                        ' The admin check is repeated inside the transaction, so the save is
                        ' refused if the admin was deactivated after the screen opened.
                        If Convert.ToInt32(cmdAdmin.ExecuteScalar()) = 0 Then
                            Throw New UnauthorizedAccessException("No autorizado.")
                        End If
                    End Using


                    ' Leemos el cupo autorizado de usuarios
                    Dim maxUsers As Integer
                    ' FOR UPDATE locks the tenant row until commit or rollback. Two saves for the
                    ' same tenant therefore count users one after the other, not in parallel.
                    Dim sqlMax As String =
                    "SELECT max_users FROM nm_admin.nm_tenants " &
                    "WHERE tenant_key=@t AND active=1 " &
                    "FOR UPDATE"
                    Using cmdMax As New MySqlCommand(sqlMax, cn, tx)
                        cmdMax.Parameters.AddWithValue("@t", tenant)
                        Dim res = cmdMax.ExecuteScalar()
                        ' ExecuteScalar returns Nothing when no active tenant row matches. A NULL
                        ' max_users is not caught here and fails in Convert.ToInt32 instead.
                        If res Is Nothing Then Throw New Exception("El cliente no existe o está inactivo.")
                        maxUsers = Convert.ToInt32(res)
                    End Using

                    Dim usedUsers As Integer
                    Dim sqlCount As String =
                    "SELECT COUNT(*) FROM nm_admin.nm_users " &
                    "WHERE tenant_key=@t AND role='user' AND active=1"
                    Using cmdCount As New MySqlCommand(sqlCount, cn, tx)
                        cmdCount.Parameters.AddWithValue("@t", tenant)
                        usedUsers = Convert.ToInt32(cmdCount.ExecuteScalar())
                    End Using

                    ' Buscamos el id de la compañía y del usuario para usarlos más adelante
                    Dim companyId As Integer
                    ' display_name must match exactly one active company in the tenant. Zero
                    ' matches and two or more matches each abort the save with their own message.
                    Dim sqlCo As String =
                    "SELECT id FROM nm_admin.nm_companies " &
                    "WHERE tenant_key=@t AND display_name=@d AND active=1"
                    Using cmdCo As New MySqlCommand(sqlCo, cn, tx)
                        cmdCo.Parameters.AddWithValue("@t", tenant)
                        cmdCo.Parameters.AddWithValue("@d", compania)
                        Using rdr As MySqlDataReader = cmdCo.ExecuteReader()
                            If Not rdr.Read() Then Throw New Exception("La compañía seleccionada no existe.")
                            companyId = Convert.ToInt32(rdr("id"))
                            If rdr.Read() Then Throw New Exception("Hay compañías con el mismo nombre. Debemos diferenciarlas.")
                        End Using
                    End Using

                    ' The user is looked up whether active or not. This gives the row id to update
                    ' and tells whether the save is a reactivation.
                    Dim userId As Integer = 0
                    Dim userActive As Boolean = False
                    Dim sqlU As String =
                    "SELECT id,active FROM nm_admin.nm_users " &
                    "WHERE tenant_key=@t AND username=@u AND role='user'"
                    Using cmdU As New MySqlCommand(sqlU, cn, tx)
                        cmdU.Parameters.AddWithValue("@t", tenant)
                        cmdU.Parameters.AddWithValue("@u", NewUserName)
                        Using rdr As MySqlDataReader = cmdU.ExecuteReader()
                            If rdr.Read() Then
                                userId = Convert.ToInt32(rdr("id"))
                                userActive = Convert.ToBoolean(rdr("active"))
                            End If
                        End Using
                    End Using

                    ' These two checks tie the database state to the form's mode. Editing needs an
                    ' existing row, and creating needs the name to be free within the tenant's
                    ' 'user' rows.
                    If isEdit AndAlso userId = 0 Then Throw New Exception("El usuario seleccionado no existe.")
                    If Not isEdit AndAlso userId <> 0 Then Throw New Exception("Ese nombre de usuario ya existe.")

                    ' Controlamos el cupo de usuarios solo si estamos creando o reactivando
                    If ck01.Checked AndAlso Not userActive Then
                        ' The quota applies only when the result will be an active user that is
                        ' not active now, which covers a new active user or a reactivation. For
                        ' example, max_users 5 gives a limit of 4, so with 4 active users the save
                        ' is refused. With max_users 0 or 1 the limit is 0, so no user can be
                        ' activated.
                        If usedUsers >= Math.Max(0, maxUsers - 1) Then
                            Throw New Exception("Se alcanzó el límite de usuarios autorizados.")
                        End If
                    End If

                    If Not isEdit Then
                        ' Only the value returned by NmPasswordSecurity.GenerarPasswordHash is
                        ' stored. The typed password is never written to the table.
                        Dim hash As String = NmPasswordSecurity.GenerarPasswordHash(Key)
                        Dim sqlIns As String =
                        "INSERT INTO nm_admin.nm_users " &
                        "(tenant_key,username,full_name,password_hash,role,active,last_company_id,perm_companias,perm_backup_restore,perm_w2) " &
                        "VALUES (@t,@u,@f,@p,'user',@a,@c,@pc,@br,@w2)"
                        Using cmdIns As New MySqlCommand(sqlIns, cn, tx)
                            cmdIns.Parameters.AddWithValue("@t", tenant)
                            cmdIns.Parameters.AddWithValue("@u", NewUserName)
                            cmdIns.Parameters.AddWithValue("@f", NewFullName)
                            cmdIns.Parameters.AddWithValue("@p", hash)
                            cmdIns.Parameters.AddWithValue("@a", If(ck01.Checked, 1, 0))
                            ' The id of the first checked company found above is written as
                            ' last_company_id.
                            cmdIns.Parameters.AddWithValue("@c", companyId)
                            cmdIns.Parameters.AddWithValue("@pc", If(ck03.Checked, 1, 0))
                            cmdIns.Parameters.AddWithValue("@br", If(ck04.Checked, 1, 0))
                            cmdIns.Parameters.AddWithValue("@w2", If(ck05.Checked, 1, 0))
                            cmdIns.ExecuteNonQuery()
                            ' The new row's id is needed right away by GuardarCompaniasUsuario,
                            ' inside the same transaction.
                            userId = Convert.ToInt32(cmdIns.LastInsertedId)
                        End Using
                    Else
                        Dim sqlUpd As String =
                        "UPDATE nm_admin.nm_users SET " &
                        "full_name=@f,active=@a,last_company_id=@c,perm_companias=@pc,perm_backup_restore=@br,perm_w2=@w2"

                        ' The password_hash assignment and its parameter are added only when a
                        ' password was typed. An empty box in edit mode leaves the existing hash
                        ' untouched.
                        If Key <> "" Then
                            sqlUpd &= ",password_hash=@p"
                        End If

                        ' The row is matched by id, tenant and role together, so the statement
                        ' cannot reach an admin row or another tenant's row even if the id were
                        ' stale.
                        sqlUpd &= " WHERE id=@id AND tenant_key=@t AND role='user'"

                        Using cmdUpd As New MySqlCommand(sqlUpd, cn, tx)
                            cmdUpd.Parameters.AddWithValue("@f", NewFullName)

                            If Key <> "" Then
                                cmdUpd.Parameters.AddWithValue("@p", NmPasswordSecurity.GenerarPasswordHash(Key))
                            End If

                            cmdUpd.Parameters.AddWithValue("@a", If(ck01.Checked, 1, 0))
                            cmdUpd.Parameters.AddWithValue("@c", companyId)
                            cmdUpd.Parameters.AddWithValue("@pc", If(ck03.Checked, 1, 0))
                            cmdUpd.Parameters.AddWithValue("@br", If(ck04.Checked, 1, 0))
                            cmdUpd.Parameters.AddWithValue("@w2", If(ck05.Checked, 1, 0))
                            cmdUpd.Parameters.AddWithValue("@id", userId)
                            cmdUpd.Parameters.AddWithValue("@t", tenant)
                            cmdUpd.ExecuteNonQuery()
                        End Using
                    End If

                    ' Si se desactiva el login o cambia la contraseña, cerramos cualquier sesión abierta en el usuario
                    If isEdit AndAlso (Not ck01.Checked OrElse Key <> "") Then
                        ' This runs only in edit mode, when Activo is unchecked or a new password
                        ' was given. It stamps every unrevoked token of that username in the
                        ' tenant, so existing automatic logins stop working.
                        Dim sqlRevoke As String =
                        "UPDATE nm_admin.nm_login_tokens SET revoked_at=UTC_TIMESTAMP() " &
                        "WHERE tenant_key=@t AND username=@u AND revoked_at IS NULL"
                        Using cmdRevoke As New MySqlCommand(sqlRevoke, cn, tx)
                            cmdRevoke.Parameters.AddWithValue("@t", tenant)
                            cmdRevoke.Parameters.AddWithValue("@u", NewUserName)
                            cmdRevoke.ExecuteNonQuery()
                        End Using
                    End If

                    ' The company assignments share the transaction. A failure there also undoes
                    ' the user insert or update above.
                    GuardarCompaniasUsuario(cn, tx, userId, tenant)

                    tx.Commit()

                End Using

            End Using

            ' These run only after a successful commit. The list and the user quota are refreshed,
            ' then ub01_Click clears the form and leaves it in create mode.
            LoadUsuarios()
            UpdateUserSlots()
            ub01_Click(Nothing, EventArgs.Empty)
            RenvoDor.Show(If(isEdit, "Usuario actualizado correctamente.", "Usuario creado correctamente."), vbInformation, "Atención")

        Catch ex As Exception

            ' Validation failures thrown above, database errors and the authorization failure all
            ' end here, with their message shown as is.
            RenvoDor.Show(ex.Message, vbCritical, "Atención")

        End Try

    End Sub


    Private Sub GuardarCompaniasUsuario(ByVal cn As MySqlConnection, ByVal tx As MySqlTransaction, ByVal userId As Integer, ByVal tenant As String)

        ' Every existing assignment for the user is switched off first. Afterwards, companies left
        ' unchecked keep their rows with active=0 and perm_trimestrales=0 rather than being
        ' deleted.
        Dim sqlLimpiar As String =
        "UPDATE nm_admin.nm_user_companies SET active=0,perm_trimestrales=0 " &
        "WHERE tenant_key=@t AND user_id=@u"
        Using cmdLimpiar As New MySqlCommand(sqlLimpiar, cn, tx)
            cmdLimpiar.Parameters.AddWithValue("@t", tenant)
            cmdLimpiar.Parameters.AddWithValue("@u", userId)
            cmdLimpiar.ExecuteNonQuery()
        End Using

        For i As Integer = 0 To clbCompanias.Items.Count - 1
            ' Unchecked items are skipped, so only checked companies are reactivated below.
            If Not clbCompanias.GetItemChecked(i) Then Continue For

            Dim companyName As String = clbCompanias.Items(i).ToString()

            Dim companyId As Integer
            Dim sqlCompanyId As String =
            "SELECT id FROM nm_admin.nm_companies " &
            "WHERE tenant_key=@t AND display_name=@n AND active=1"
            Using cmdId As New MySqlCommand(sqlCompanyId, cn, tx)
                cmdId.Parameters.AddWithValue("@t", tenant)
                cmdId.Parameters.AddWithValue("@n", companyName)
                Using rdr As MySqlDataReader = cmdId.ExecuteReader()
                    If Not rdr.Read() Then Throw New Exception("No existe la compañía: " & companyName)
                    companyId = Convert.ToInt32(rdr("id"))
                    ' The same single-match rule as the main save applies, checked again for each
                    ' checked company name.
                    If rdr.Read() Then Throw New Exception("Hay compañías con el mismo nombre: " & companyName)
                End Using
            End Using

            ' PermisosPlanillas is keyed by the item's position in clbCompanias, not by company
            ' id. A company with no entry gets 0. Any reload of clbCompanias must clear the
            ' dictionary, or its flags would land on the wrong companies.
            Dim permPlanilla As Integer = If(PermisosPlanillas.ContainsKey(i) AndAlso PermisosPlanillas(i), 1, 0)

            ' When an assignment for this user and company already exists as a unique key, the
            ' existing row is reactivated and its quarterly flag overwritten instead of a
            ' duplicate being inserted.
            Dim sqlIns As String =
            "INSERT INTO nm_admin.nm_user_companies (tenant_key,user_id,company_id,active,perm_trimestrales) " &
            "VALUES (@t,@u,@c,1,@p) " &
            "ON DUPLICATE KEY UPDATE active=1,perm_trimestrales=VALUES(perm_trimestrales)"
            Using cmdIns As New MySqlCommand(sqlIns, cn, tx)
                cmdIns.Parameters.AddWithValue("@t", tenant)
                cmdIns.Parameters.AddWithValue("@u", userId)
                cmdIns.Parameters.AddWithValue("@c", companyId)
                cmdIns.Parameters.AddWithValue("@p", permPlanilla)
                cmdIns.ExecuteNonQuery()
            End Using
        Next

    End Sub


    Private Sub LoadUserCompanias(ByVal usuario As String)

        ' Only assignments that are active and point to active companies are returned, matched
        ' through the user's username within the tenant.
        Dim sql As String =
        "SELECT c.display_name,uc.perm_trimestrales " &
        "FROM nm_admin.nm_user_companies uc " &
        "INNER JOIN nm_admin.nm_companies c ON c.id=uc.company_id AND c.tenant_key=uc.tenant_key " &
        "INNER JOIN nm_admin.nm_users u ON u.id=uc.user_id AND u.tenant_key=uc.tenant_key " &
        "WHERE uc.tenant_key=@t AND u.username=@u AND uc.active=1 AND c.active=1"

        ' Names are matched ignoring case when they are mapped back onto the checklist items.
        Dim companiasDelUsuario As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)

        Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
            cn.Open()
            Using cmd As New MySqlCommand(sql, cn)
                cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                cmd.Parameters.AddWithValue("@u", usuario)
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        companiasDelUsuario(rdr("display_name").ToString()) = Convert.ToBoolean(rdr("perm_trimestrales"))
                    End While
                End Using
            End Using
        End Using

        ' Desmarcamos el listado para volver a poner las compañías del usuario seleccionado
        clbCompanias.ClearSelected()
        ' The stored flags are rebuilt from the database for each selected user, so flags from a
        ' previously viewed user cannot carry over.
        PermisosPlanillas.Clear()

        For i As Integer = 0 To clbCompanias.Items.Count - 1
            Dim companyName As String = clbCompanias.Items(i).ToString()
            ' Every item is set explicitly, checked when the user has it and unchecked otherwise.
            ' Only checked items receive a PermisosPlanillas entry.
            clbCompanias.SetItemChecked(i, companiasDelUsuario.ContainsKey(companyName))
            If companiasDelUsuario.ContainsKey(companyName) Then
                PermisosPlanillas(i) = companiasDelUsuario(companyName)
            End If
        Next

        ' La casilla de planillas empieza desactivada hasta que se selecciona una compañía
        ck02.Checked = False
        ' ck02 stays disabled until a company is highlighted in the checklist. Its value only has
        ' meaning for one highlighted company.
        ck02.Enabled = False

    End Sub


    ' Ponemos el botón Crear o Guardar dependiendo de si estamos creando o editando
    Private Sub SyncCreateOrEditState()
        ' A non-numeric quota text leaves disp at 0.
        Dim disp As Integer = 0
        Integer.TryParse(tbMUser.Text, disp)
        ' Edit mode uses the same test as ProcessCreationOrEdit: the list is enabled and something
        ' is selected.
        Dim isEditMode As Boolean = ListBox1.Enabled AndAlso (ListBox1.SelectedIndex >= 0)
        ' Saving is allowed when a slot is free, when editing, or when Activo is unchecked, since
        ' an inactive user does not use a slot. For example, with tbMUser at "0" in create mode,
        ' the button is disabled while Activo is checked and enabled once it is cleared.
        ub02.Enabled = (disp > 0 OrElse isEditMode) OrElse Not ck01.Checked
        ub02.Text = If(isEditMode, "Guardar", "Crear")
    End Sub

    Private Sub tbUserName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbUserName.KeyPress
        ' Enter recomputes the button state first. If saving is not allowed, the key is swallowed.
        If e.KeyChar = ChrW(13) Then
            SyncCreateOrEditState()
            If Not ub02.Enabled Then
                e.Handled = True
                Exit Sub
            End If
        End If

        ' Control keys such as Backspace pass through. Any other character that is not a letter or
        ' digit is discarded.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Char.IsLetterOrDigit(e.KeyChar) Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub tbUserName_Validating(sender As Object, e As CancelEventArgs) Handles tbUserName.Validating
        ' Keystroke filtering does not cover text set in other ways, so the field is run through
        ' AimFunctions.SetOnlyAlphaNumeric before focus leaves.
        tbUserName.Text = AimFunctions.SetOnlyAlphaNumeric(tbUserName.Text)

        SyncCreateOrEditState()
    End Sub

    Private Sub tbUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbUserName.TextChanged
        ' Typing into the username means the loaded user is no longer the one on screen. The
        ' delete button is hidden and the list selection cleared, which puts the form back in
        ' create mode.
        If IsLoadingFromList = False Then
            ub06.Visible = False
        End If

        If IsLoadingFromList Then Exit Sub
        ListBox1.ClearSelected()
        SyncCreateOrEditState()
    End Sub

    Private Sub tbUserName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbUserName.Leave

        ' Leaving the username blank clears the selection, so the button goes back to "Crear".
        If tbUserName.Text.Trim() = "" Then
            ListBox1.ClearSelected()
            SyncCreateOrEditState()
        End If

    End Sub

    Private Sub tbContrasena_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbContrasena.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        ' The password accepts letters, digits and the symbols in this literal.
        ' tbContrasena_KeyDown and tbConfirmar_KeyPress use the same literal, so all three must be
        ' kept the same.
        If Char.IsLetterOrDigit(e.KeyChar) OrElse "@#&*%!$^()".Contains(e.KeyChar) Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub tbContrasena_KeyDown(sender As Object, e As KeyEventArgs) Handles tbContrasena.KeyDown

        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then

            ' Si ya había un usuario seleccionado de antes y está vacío, saltamos a confirmar sin resetear la validación por capricho
            If ListBox1.Enabled AndAlso ListBox1.SelectedIndex >= 0 Then
                ' In edit mode an empty password means keep the current one. Enter just moves to
                ' the confirmation box without running the length check.
                If tbContrasena.Text = "" Then
                    If e.KeyCode = Keys.Enter Then
                        e.SuppressKeyPress = True
                        tbConfirmar.Focus()
                    End If
                    Exit Sub
                End If
            End If

            Dim val As String = tbContrasena.Text.Trim()

            ' The trimmed text must be at least 4 characters long and use only the allowed set. On
            ' failure the box is cleared and keeps focus.
            If val.Length < 4 OrElse val.Any(Function(ch As Char)
                                                 Return Not (Char.IsLetterOrDigit(ch) OrElse "@#&*%!$^()".Contains(ch))
                                             End Function) Then
                RenvoDor.Show("La contraseña contiene caracteres no permitidos o es muy corta.", vbExclamation, "Atención")
                tbContrasena.Clear()
                tbContrasena.Focus()
                e.SuppressKeyPress = True
                Exit Sub
            End If

            ' The trimmed value is written back, so the text compared with the confirmation in
            ' ProcessCreationOrEdit has no surrounding spaces.
            tbContrasena.Text = val
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                tbConfirmar.Focus()
            End If

        End If
    End Sub

    Private Sub tbConfirmar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbConfirmar.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Char.IsLetterOrDigit(e.KeyChar) OrElse "@#&*%!$^()".Contains(e.KeyChar) Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub tbConfirmar_KeyDown(sender As Object, e As KeyEventArgs) Handles tbConfirmar.KeyDown
        ' Enter in the confirmation box submits directly. It goes through the same enablement
        ' check as ub02.
        If e.KeyCode = Keys.Enter Then
            SyncCreateOrEditState()

            If Not ub02.Enabled Then
                e.SuppressKeyPress = True
                Exit Sub
            End If

            e.SuppressKeyPress = True
            ProcessCreationOrEdit()
        End If
    End Sub

    ''' <summary>
    ''' A change to either quota box can change whether ub02 is enabled.
    ''' </summary>
    Private Sub tbMuser_TextChanged(sender As Object, e As EventArgs) Handles tbMUser.TextChanged, tbCompDisp.TextChanged
        SyncCreateOrEditState()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ' toggle password visibility
        If tbContrasena.PasswordChar = ChrW(42) Then
            ' PasswordChar 0 shows plain text, and asterisks are restored on the next click. Both
            ' boxes are always switched together.
            tbContrasena.PasswordChar = ChrW(0)
            tbConfirmar.PasswordChar = ChrW(0)
        Else
            tbContrasena.PasswordChar = ChrW(42)
            tbConfirmar.PasswordChar = ChrW(42)
        End If
        tbContrasena.Focus()

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Cleared selections and the disabled placeholder list are ignored. ListBox1.ClearSelected
        ' in other handlers also lands here and returns at once.
        If ListBox1.SelectedItem Is Nothing OrElse ListBox1.Enabled = False Then Exit Sub

        ' The flag is held until Finally, so the tbUserName.Text assignment below does not trigger
        ' the clear-selection logic in tbUserName_TextChanged.
        IsLoadingFromList = True
        Try
            Dim selected As String = ListBox1.SelectedItem.ToString()

            Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
                cn.Open()
                Dim sql As String =
                "SELECT u.username,u.full_name,u.active,u.perm_companias,u.perm_backup_restore,u.perm_w2,c.display_name " &
                "FROM nm_admin.nm_users u " &
                "LEFT JOIN nm_admin.nm_companies c ON c.id=u.last_company_id AND c.tenant_key=u.tenant_key " &
                "WHERE u.tenant_key=@tenant AND u.username=@u AND u.role='user' LIMIT 1"
                Using cmd As New MySqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@tenant", LoginScreen.TenantActual)
                    cmd.Parameters.AddWithValue("@u", selected)
                    Using rdr As MySqlDataReader = cmd.ExecuteReader()
                        ' If the user row has vanished, Exit Sub still runs the Finally block,
                        ' which resets the flag and the button state.
                        If Not rdr.Read() Then Exit Sub
                        tbUserName.Text = rdr("username").ToString()
                        tbFullName.Text = rdr("full_name").ToString()

                        ' The checkboxes reflect the stored user flags. Each change also fires
                        ' ck01_CheckedChanged and re-syncs the button.
                        ck01.Checked = Convert.ToBoolean(rdr("active"))
                        ck03.Checked = Convert.ToBoolean(rdr("perm_companias"))
                        ck04.Checked = Convert.ToBoolean(rdr("perm_backup_restore"))
                        ck05.Checked = Convert.ToBoolean(rdr("perm_w2"))
                    End Using
                End Using
            End Using

            ck02.Enabled = True
            ck03.Enabled = True
            ck04.Enabled = True

            ' The password boxes are emptied so that a save without typing a password keeps the
            ' existing hash.
            tbContrasena.Clear()
            tbConfirmar.Clear()

            LoadUserCompanias(selected)

            ' Marcamos automáticamente la compañía que tenga activado el permiso de trimestrales
            Dim trimestralSelected As Integer = -1
            ' The first checked company in list order is picked, whether or not its quarterly flag
            ' is set. ck02 is then set from that company's stored flag.
            For i As Integer = 0 To clbCompanias.Items.Count - 1
                If clbCompanias.GetItemChecked(i) Then
                    trimestralSelected = i
                    Exit For
                End If
            Next

            ' Highlighting the company raises clbCompanias_SelectedIndexChanged, which also sets
            ' ck02. The explicit assignment that follows keeps the result the same even when the
            ' index does not change, for example when it is -1.
            clbCompanias.SelectedIndex = trimestralSelected
            ck02.Checked = (trimestralSelected >= 0 AndAlso PermisosPlanillas.ContainsKey(trimestralSelected) AndAlso PermisosPlanillas(trimestralSelected))

            ub06.Visible = True
            tbContrasena.Focus()

        Finally
            ' These always run, even after an early exit or an exception, so the guard flag cannot
            ' stay set.
            IsLoadingFromList = False

            SyncCreateOrEditState()
        End Try

    End Sub


    Private Sub LoadCompanias()
        ' The checklist holds all active companies in name order, all unchecked. Item positions
        ' are the keys used by PermisosPlanillas.
        clbCompanias.Items.Clear()

        Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
            cn.Open()
            Dim sql As String =
            "SELECT display_name FROM nm_admin.nm_companies " &
            "WHERE tenant_key=@t AND active=1 ORDER BY display_name"
            Using cmd As New MySqlCommand(sql, cn)
                cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                Using rdr As MySqlDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        clbCompanias.Items.Add(rdr("display_name").ToString(), False)
                    End While
                End Using
            End Using
        End Using

    End Sub


    Private Sub clbCompanias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles clbCompanias.SelectedIndexChanged

        ' CargandoPermisos blocks ck02_CheckedChanged. Showing the stored flag for the newly
        ' highlighted company must not be written back as a user change.
        CargandoPermisos = True

        Dim idx As Integer = clbCompanias.SelectedIndex
        ck02.Enabled = True
        ' ck02 shows the stored quarterly flag for the highlighted company. With nothing
        ' highlighted (index -1) or no entry, it shows unchecked.
        ck02.Checked = (idx >= 0 AndAlso PermisosPlanillas.ContainsKey(idx) AndAlso PermisosPlanillas(idx))

        CargandoPermisos = False

    End Sub

    Private Sub clbCompanias_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles clbCompanias.ItemCheck

        ' Si se desmarca una compañía borramos cualquier permiso que tuviera guardado
        If e.NewValue = CheckState.Unchecked Then
            ' ItemCheck runs before the item's state changes, so e.NewValue is the state it is
            ' about to get. Unchecking drops the stored flag, so checking the company again starts
            ' with no quarterly permission.
            PermisosPlanillas.Remove(e.Index)
        End If

        ' Si la compañía que ha cambiado de estado es la seleccionada la casilla de planillas también se desactiva
        If clbCompanias.SelectedIndex <> e.Index Then Exit Sub

        CargandoPermisos = True
        ' The change only affects ck02 when it concerns the highlighted company. ck02 is enabled
        ' only while that company becomes or stays checked, and is cleared otherwise.
        ck02.Enabled = (e.NewValue = CheckState.Checked)
        If ck02.Enabled = False Then
            ck02.Checked = False
        End If
        CargandoPermisos = False

    End Sub

    Private Sub ck02_CheckedChanged(sender As Object, e As EventArgs) Handles ck02.CheckedChanged
        ' Changes made by code while loading flags are ignored. Only a user's click on ck02 is
        ' recorded.
        If CargandoPermisos Then Exit Sub
        Dim idx As Integer = clbCompanias.SelectedIndex
        ' A flag is stored only for a highlighted company that is checked. This keeps
        ' PermisosPlanillas limited to checked items.
        If idx < 0 OrElse clbCompanias.GetItemChecked(idx) = False Then Exit Sub
        PermisosPlanillas(idx) = ck02.Checked
    End Sub


    Private Sub DesactivarLoginAutomatico()


        ' Nothing is changed unless the dialog answers Yes.
        If RenvoDor.Show("¿Desea desactivar el Login automático en esta computadora?", vbQuestion + vbYesNo, "Atención") <> vbYes Then Exit Sub

        Try

            ' The token file's location is built under the current Windows user's local
            ' application data.
            Dim carpetaSegura As String = IO.Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
            "Zenvorio",
            "Nominas")

            Dim ruta As String = IO.Path.Combine(carpetaSegura, "AutoLogin.dat")

            ' When the file is missing, no token is revoked in the database, but the saved
            ' settings below are still cleared.
            If IO.File.Exists(ruta) Then

                Dim bytesProtegidos() As Byte = IO.File.ReadAllBytes(ruta)
                ' The file is decrypted with DPAPI in CurrentUser scope, so only the same Windows
                ' account that protected it can read it. A failure throws, and then neither the
                ' file nor the settings are touched.
                Dim bytesDesencriptados() As Byte =
                Security.Cryptography.ProtectedData.Unprotect(
                    bytesProtegidos,
                    Nothing,
                    Security.Cryptography.DataProtectionScope.CurrentUser)

                Dim tokenPlano As String = System.Text.Encoding.UTF8.GetString(bytesDesencriptados)

                Dim tokenHash As String
                ' The token is hashed with SHA-256 and written as uppercase hex without dashes.
                ' That text is compared with token_hash, so the plain token never goes to the
                ' server.
                Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
                    tokenHash =
                    BitConverter.ToString(
                        sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(tokenPlano))
                    ).Replace("-", "")
                End Using

                Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
                    cn.Open()

                    ' Only the token matching this hash, tenant and current user is revoked.
                    ' Sessions on other computers keep theirs.
                    Dim sql As String =
                    "UPDATE nm_admin.nm_login_tokens SET revoked_at=UTC_TIMESTAMP() " &
                    "WHERE token_hash=@h AND tenant_key=@t AND username=@u AND revoked_at IS NULL"

                    Using cmd As New MySqlCommand(sql, cn)
                        cmd.Parameters.AddWithValue("@h", tokenHash)
                        cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                        cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                        cmd.ExecuteNonQuery()
                    End Using

                End Using

                ' The file is deleted only after the revoke statement has run without throwing.
                IO.File.Delete(ruta)

            End If

            ' The remembered-login settings are reset and saved.
            My.Settings.RememberMe = False
            My.Settings.TokenUser = ""
            My.Settings.Token = ""
            My.Settings.TokenExpires = DateTime.MinValue
            My.Settings.Save()

            RenvoDor.Show("Login automático desactivado. La próxima vez deberá entrar sus credenciales.", vbInformation, "Atención")

        Catch ex As Exception

            ' Errors from reading, decrypting, the database or deleting the file are all reported
            ' here.
            RenvoDor.Show("Error desactivando Login automático: " & ex.Message, vbCritical, "Atención")

        End Try

    End Sub


    Private Sub EliminarUsuario()

        ' This needs a real selected user. The placeholder list is disabled, so it is excluded.
        If ListBox1.SelectedItem Is Nothing OrElse ListBox1.Enabled = False Then Exit Sub

        Dim selected As String = ListBox1.SelectedItem.ToString()
        Dim tenant As String = LoginScreen.TenantActual

        If String.IsNullOrWhiteSpace(tenant) Then Exit Sub

        Dim messagget As String = "¿Desea eliminar permanentemente el usuario '" & selected & "'?"

        ' The delete runs only after the Yes answer, and it is described to the user as permanent.
        If RenvoDor.Show(messagget, MsgBoxStyle.Question Or vbYesNo, "Atención") <> vbYes Then Exit Sub

        Try
            Using cn As New MySqlConnection(Database.GetMariaConStringSecurity)
                cn.Open()
                Using tx = cn.BeginTransaction()

                    ' The admin check is repeated inside the delete transaction, as in the save
                    ' path.
                    Dim sqlCheckAdmin As String =
                        "SELECT COUNT(*) FROM nm_admin.nm_users " &
                        "WHERE tenant_key=@t AND username=@u AND role='admin' AND active=1"
                    Using cmdAdmin As New MySqlCommand(sqlCheckAdmin, cn, tx)
                        cmdAdmin.Parameters.AddWithValue("@t", tenant)
                        cmdAdmin.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                        If Convert.ToInt32(cmdAdmin.ExecuteScalar()) = 0 Then
                            Throw New UnauthorizedAccessException("No autorizado.")
                        End If
                    End Using

                    ' The user's tokens are revoked before the row is deleted, in the same
                    ' transaction, so both happen or neither does.
                    Dim sqlRevoke As String =
                    "UPDATE nm_admin.nm_login_tokens " &
                    "SET revoked_at=UTC_TIMESTAMP() " &
                    "WHERE tenant_key=@t AND username=@u AND revoked_at IS NULL"

                    Using cmdRev As New MySqlCommand(sqlRevoke, cn, tx)
                        cmdRev.Parameters.AddWithValue("@t", tenant)
                        cmdRev.Parameters.AddWithValue("@u", selected)
                        cmdRev.ExecuteNonQuery()
                    End Using

                    Dim sql As String =
                    "DELETE FROM nm_admin.nm_users " &
                    "WHERE tenant_key=@t AND username=@u AND role='user'"

                    Using cmdDel As New MySqlCommand(sql, cn, tx)
                        cmdDel.Parameters.AddWithValue("@t", tenant)
                        cmdDel.Parameters.AddWithValue("@u", selected)
                        ' Zero deleted rows means no 'user' row had that name. The transaction is
                        ' rolled back explicitly, which also undoes the token revocation.
                        If cmdDel.ExecuteNonQuery() = 0 Then
                            tx.Rollback()
                            RenvoDor.Show("No se encontró el usuario.", vbExclamation, "Atención")
                            Exit Sub
                        End If
                    End Using

                    tx.Commit()

                End Using
            End Using

            ' LoadCompanias rebuilds the checklist and resets item positions. ub01_Click then
            ' clears PermisosPlanillas, so no stored flag is left pointing at old positions.
            LoadUsuarios()
            UpdateUserSlots()
            LoadCompanias()
            ub01_Click(Nothing, EventArgs.Empty)
            ub06.Visible = False

            RenvoDor.Show("Usuario eliminado correctamente.", vbInformation, "Atención")

        Catch ex As Exception

            RenvoDor.Show(ex.Message, vbCritical, "Atención")

        End Try

    End Sub


    ''' <summary>
    ''' One handler serves all five permission boxes. Only ck01 changes the enablement result, but
    ''' every change re-syncs the button.
    ''' </summary>
    Private Sub ck01_CheckedChanged(sender As Object, e As EventArgs) Handles ck05.CheckedChanged, ck04.CheckedChanged, ck03.CheckedChanged, ck02.CheckedChanged, ck01.CheckedChanged
        SyncCreateOrEditState()
    End Sub


    ''' <summary>
    ''' Resets only the form. Nothing in the database is changed.
    ''' </summary>
    Private Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click

        ' LIMPIAR PANTALLA SIN TOCAR BASE

        tbUserName.Text = ""
        tbFullName.Text = ""
        tbContrasena.Text = ""
        tbConfirmar.Text = ""
        tbCodigoS.Text = ""

        ' Activo defaults to checked, so a new user counts against the quota unless it is cleared.
        ck01.Checked = True
        ck03.Checked = False
        ck04.Checked = False
        ck05.Checked = False

        ' Desmarcamos el listado para que no se quede seleccionado el usuario anterior
        ListBox1.ClearSelected()

        ' Vaciamos los permisos y las compañías marcadas
        PermisosPlanillas.Clear()
        ' PermisosPlanillas is cleared before the loop. Unchecking each item then fires ItemCheck,
        ' whose removals find nothing left to delete.
        For i As Integer = 0 To clbCompanias.Items.Count - 1
            clbCompanias.SetItemChecked(i, False)
        Next

        clbCompanias.ClearSelected()

        ck02.Checked = False
        ' ck02 is disabled until a company is highlighted again.
        ck02.Enabled = False

        SyncCreateOrEditState()

    End Sub

    Private Sub ub02_Click(sender As Object, e As EventArgs) Handles ub02.Click
        ' Clicks that arrive while Load is still running are ignored.
        If Variables.FlagStart = True Then Exit Sub
        ProcessCreationOrEdit()
    End Sub

    Private Sub ub03_Click(sender As Object, e As EventArgs) Handles ub03.Click
        ' Ends the message loop of the current thread, which closes the whole program rather than
        ' only this form.
        Application.ExitThread()
    End Sub

    Private Sub ub04_Click(sender As Object, e As EventArgs) Handles ub04.Click
        ' Closes only this screen.
        Me.Close()
    End Sub

    Private Sub ub05_Click(sender As Object, e As EventArgs) Handles ub05.Click
        DesactivarLoginAutomatico()
    End Sub

    Private Sub ub06_Click(sender As Object, e As EventArgs) Handles ub06.Click
        EliminarUsuario()
    End Sub

    Private Sub ub07_Click(sender As Object, e As EventArgs) Handles ub07.Click

        ' OrdenarComp is shown modally and disposed once it closes.
        Using frm As New OrdenarComp
            frm.ShowDialog(Me)
        End Using

        ' Once the dialog has closed, both quotas and the button state are re-read from the
        ' database.
        UpdateCompanySlots()
        UpdateUserSlots()
        SyncCreateOrEditState()


    End Sub

End Class
