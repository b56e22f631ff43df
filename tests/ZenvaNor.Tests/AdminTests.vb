Imports ZenvaNor

' Administracion: the tenant's admin adds users with their password, companies and permissions,
' within the tenant's user quota; only an admin may open it.
Public Class AdminTests

    <Fact>
    Public Sub AdminAddsAUserWhoLogsInWithItsPasswordAndPermissions()
        Dim Tenant As String = ""
        Dim Admin As String = NewTenant(Tenant)
        Dim Db As String = NewCompany(Tenant, Admin)
        ' Two users in all: the admin and one more.
        Exec("UPDATE nm_admin.nm_tenants SET max_users=2 WHERE tenant_key=@t", "@t", Tenant)
        SignIn(Tenant, Admin)
        Dim NewUser As String = "n_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim Seen As New List(Of String)
        Using Rp = Replies(Seen), F As New Administracion()
            F.Show()
            Application.DoEvents()
            Assert.Equal("1", F.tbMUser.Text)
            F.tbUserName.Text = NewUser
            F.tbFullName.Text = "Ana Rivera"
            F.tbContrasena.Text = "Ana#2026"
            F.tbConfirmar.Text = "Ana#2027"
            F.clbCompanias.SetItemChecked(F.clbCompanias.Items.IndexOf(Db), True)
            F.ck01.Checked = True
            F.ck04.Checked = True
            F.ub02.PerformClick()
            Assert.Contains("Verifique la contraseña", Seen.Last())
            F.tbConfirmar.Text = "Ana#2026"
            F.ub02.PerformClick()
            Assert.Contains("Usuario creado correctamente.", Seen.Last())
            Assert.Equal("0", F.tbMUser.Text)

            ' The quota is full: a second user is refused.
            F.tbUserName.Text = NewUser & "b"
            F.tbFullName.Text = "Luis Rivera"
            F.tbContrasena.Text = "Luis#2026"
            F.tbConfirmar.Text = "Luis#2026"
            F.clbCompanias.SetItemChecked(F.clbCompanias.Items.IndexOf(Db), True)
            F.ck01.Checked = True
            Assert.False(F.ub02.Enabled)
            ' An inactive user takes no place.
            F.ck01.Checked = False
            Assert.True(F.ub02.Enabled)
        End Using
        Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_users WHERE tenant_key=@t AND username=@u", "@t", Tenant, "@u", NewUser & "b")))

        ' The new user signs in with the password the admin gave, and has what the admin ticked.
        LoginScreen.UsuarioActual = ""
        Using L As New LoginScreen()
            L.Show()
            L.tbUser.Text = NewUser
            L.tbContrasena.Text = "Ana#2026"
            L.ub02.PerformClick()
            Assert.Equal(DialogResult.OK, L.DialogResult)
        End Using
        Assert.Equal(NewUser, LoginScreen.UsuarioActual)
        Assert.True(Database.TienePermisoBackupRestore())
        Assert.False(Database.TienePermisoCompanias())
        Dim EsAdmin As Boolean = True
        Assert.Equal(Db, Database.ObtenerCompaniaInicial(EsAdmin))
        Assert.False(EsAdmin)

        ' A plain user may not administer users: the form refuses and closes.
        Seen.Clear()
        Using Rp = Replies(Seen), F As New Administracion()
            F.Show()
            Assert.True(WaitFor(Function() F.IsDisposed OrElse Not F.Visible, 5))
            Assert.Contains("Solamente el administrador", Seen.Single())
        End Using
    End Sub

End Class
