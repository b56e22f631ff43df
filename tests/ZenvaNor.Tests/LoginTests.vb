Imports ZenvaNor

' The login is the program's access check: the start runs it before anything else.
Public Class LoginTests

    <Fact>
    Public Sub LoginWithTheTenantsUserOpensTheProgram()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        ' UsuarioActual is shared, so it is cleared first; the later check then proves that this
        ' login set it.
        LoginScreen.UsuarioActual = ""
        Using F As New LoginScreen()
            F.Show()
            F.tbUser.Text = User
            F.tbContrasena.Text = Password
            F.ub02.PerformClick()
            Assert.Equal(DialogResult.OK, F.DialogResult)
        End Using
        Assert.Equal(User, LoginScreen.UsuarioActual)
        Assert.Equal(Tenant, LoginScreen.TenantActual)
        ' Exactly one token row must exist for this tenant and user after the login.
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_login_tokens WHERE tenant_key=@t AND username=@u", "@t", Tenant, "@u", User)))
    End Sub

    <Fact>
    Public Sub WrongPasswordOrInactiveTenantKeepsTheLoginOpen()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        ' Cleared here as well, so the final check shows that neither attempt logged in.
        LoginScreen.UsuarioActual = ""
        Using F As New LoginScreen(), Ok = Answer(Of RenvoDor)("bt0")
            F.Show()
            F.tbUser.Text = User
            F.tbContrasena.Text = "otra"
            F.ub02.PerformClick()
            ' A wrong password clears the password box and the form stays open.
            Assert.Equal("", F.tbContrasena.Text)
            ' The tenant is deactivated between the attempts, so the right password must still
            ' fail.
            Exec("UPDATE nm_admin.nm_tenants SET active=0 WHERE tenant_key=@t", "@t", Tenant)
            F.tbContrasena.Text = Password
            F.ub02.PerformClick()
            Assert.NotEqual(DialogResult.OK, F.DialogResult)
        End Using
        Assert.Equal("", LoginScreen.UsuarioActual)
    End Sub

End Class
