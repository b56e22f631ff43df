Imports ZenvaNor

' The start behind the login: MdiMain's Load picks the signed-in user's company and opens it, the
' main screen shows it and the ribbon opens the program's forms; a user without company is refused.
Public Class ShellTests

    <Fact>
    Public Sub StartOpensTheUsersCompanyAndTheRibbonOpensItsForms()
        ' Tenant goes into NewTenant before any other use and is then the tenant key in every
        ' query below; NewTenant's return value is the user who signs in.
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim Db As String = NewCompany(Tenant, User)
        ' The company name goes straight into the new company's SysData table; the database name
        ' is joined into the SQL text in backticks because it cannot be passed as a parameter. The
        ' main screen is expected to show this name.
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin) VALUES ('Panadería La Ceiba', '')")
        ' Signing in has to come before StartShell, because the company the start opens is chosen
        ' for the signed-in user.
        SignIn(Tenant, User)
        ' Seen gathers the keys of the messages the program raises while Replies is in effect. An
        ' empty list at the end means neither the start nor the ribbon click raised one.
        Dim Seen As New List(Of String)
        ' F stays Nothing until StartShell returns, so the Finally block stops only a shell that
        ' was really started.
        Dim F As MdiMain = Nothing
        Using Replies(Seen)
            Try
                F = StartShell()
                ' After a good start, UCom holds the opened database name and CompOn is True. The
                ' refused start in the next test expects the opposite pair: "" and False.
                Assert.Equal(Db, Variables.UCom)
                Assert.True(Variables.CompOn)
                ' Single fails the test if the start opened no MainScreen or more than one.
                Dim Main = F.MdiChildren.OfType(Of MainScreen)().Single()
                Assert.Equal("Panadería La Ceiba", Main.lb01.Text)
                Assert.Equal(Db, Main.lb07.Text)
                ' Opening the company also records it in the tenant's recent-company list. The
                ' join turns the list's company_id back into a database name, so this check is
                ' against the one company the new tenant has.
                Assert.Equal(Db, CStr(Scalar("SELECT c.db_name FROM nm_admin.nm_recent_companies r JOIN nm_admin.nm_companies c ON c.id=r.company_id WHERE r.tenant_key=@t", "@t", Tenant)))

                ' ClickTool is given the ribbon tool's key. The Empleados form must then be one of
                ' the visible MDI children.
                ClickTool(F, "toolCrearEmpleado")
                Assert.Contains(F.MdiChildren, Function(C) TypeOf C Is Empleados AndAlso C.Visible)
                Assert.Empty(Seen)
            Finally
                ' StopShell runs even when an assertion fails, so the shell does not outlive this
                ' test.
                If F IsNot Nothing Then StopShell(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StartPicksTheLastCompanyAndRefusesAUserWithoutCompany()
        Dim Tenant As String = ""
        Dim Admin As String = NewTenant(Tenant)
        ' The same admin gets two companies. First is created before Last.
        Dim First As String = NewCompany(Tenant, Admin)
        Dim Last As String = NewCompany(Tenant, Admin)
        ' IF gives display name 'A' to the row whose db_name equals First and 'B' to every other
        ' company of the tenant. With no last-company row stored yet, the start is expected to
        ' pick First.
        Exec("UPDATE nm_admin.nm_companies SET display_name=IF(db_name=@a,'A','B') WHERE tenant_key=@t", "@a", First, "@t", Tenant)
        ' EsAdmin starts at its default, False. ObtenerCompaniaInicial is expected to leave it
        ' True for the tenant's admin.
        Dim EsAdmin As Boolean
        SignIn(Tenant, Admin)
        Assert.Equal(First, Database.ObtenerCompaniaInicial(EsAdmin))
        Assert.True(EsAdmin)
        ' A stored last company for this tenant and user now takes precedence: the same call must
        ' return Last instead of First.
        Exec("INSERT INTO nm_admin.nm_last_company (tenant_key, username, db_name) VALUES (@t, @u, @d)", "@t", Tenant, "@u", Admin, "@d", Last)
        Assert.Equal(Last, Database.ObtenerCompaniaInicial(EsAdmin))

        ' A plain user of the tenant with no company: the start shows SinCompaniasAsignadas and exits.
        Dim User As String = "p_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The user has role 'user', is active and has no company assigned. The random name keeps
        ' repeated runs from colliding in nm_users.
        Exec("INSERT INTO nm_admin.nm_users (tenant_key, username, password_hash, role, active) VALUES (@t, @u, '', 'user', 1)", "@t", Tenant, "@u", User)
        SignIn(Tenant, User)
        Dim Seen As New List(Of String)
        Dim Exits As Integer = 0
        ' Guard reacts only to closes caused by Application.Exit. It counts each one and cancels
        ' it, so the refusal's exit is recorded without closing the forms.
        Dim Guard As FormClosingEventHandler = Sub(s, e)
                                                   If e.CloseReason = CloseReason.ApplicationExitCall Then
                                                       Exits += 1
                                                       e.Cancel = True
                                                   End If
                                               End Sub
        Dim F As MdiMain = Nothing
        Using Replies(Seen)
            Try
                ' The exit the refusal queues is held back: the test host must go on.
                For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' ToList copies the open forms first, so the handler is attached to each form
                    ' open at this moment without reading Application.OpenForms while it changes.
                    AddHandler Open.FormClosing, Guard
                Next
                ' Guard is also handed to StartShell. The Finally block removes it from F's
                ' FormClosing as well.
                F = StartShell(Guard)
                ' The refusal raises exactly one message, SinCompaniasAsignadas, and nothing else.
                Assert.Equal(New String() {"SinCompaniasAsignadas"}, Seen.ToArray())
                Assert.Equal("", Variables.UCom)
                Assert.False(Variables.CompOn)
                ' The exit can arrive after StartShell has returned, so the test polls with a
                ' limit of 5 until Guard has counted it. The next assertion reports the case where
                ' it never came.
                WaitFor(Function() Exits > 0, 5)
                Assert.True(Exits > 0, "the refused start did not exit")
                Assert.Empty(F.MdiChildren.OfType(Of MainScreen)())
            Finally
                ' Removing Guard from every form open now also covers forms opened during the
                ' test. Removing it from a form that never had it does nothing.
                For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    RemoveHandler Open.FormClosing, Guard
                Next
                If F IsNot Nothing Then
                    ' Guard is taken off F before StopShell, so no close of F is cancelled by it
                    ' any longer.
                    RemoveHandler F.FormClosing, Guard
                    StopShell(F)
                End If
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ReportarProblemaLandsInTheMailSinkAndKeepsTheEmail()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin) VALUES ('Ferretería Sol', '')")
        ' The e-mail is stored only on the tenant's licence, not on the user.
        Dim Email As String = User & "@cliente.example"
        Exec("INSERT INTO nm_admin.nm_licenses (tenant_key, email) VALUES (@t, @e)", "@t", Tenant, "@e", Email)
        SignIn(Tenant, User)
        ' The GUID makes the report text unique, so MailTo finds this run's mail and no other.
        Dim Marker As String = "No imprime el cheque " & Guid.NewGuid().ToString("N")
        Dim Seen As New List(Of String)
        Dim F As MdiMain = Nothing
        Using Replies(Seen)
            Try
                F = StartShell()
                ' The EnviarEscenario tool is expected to show Panel2 with the licence e-mail
                ' already filled in.
                ClickTool(F, "EnviarEscenario")
                Assert.True(F.Panel2.Visible)
                ' The user has no e-mail: the licence's is offered and copied to the user.
                Assert.Equal(Email, F.tb02.Text)
                Assert.Equal(Email, CStr(Scalar("SELECT email FROM nm_admin.nm_users WHERE tenant_key=@t AND username=@u", "@t", Tenant, "@u", User)))
                F.tb01.Text = "Ferretería Sol"
                ' The first send has a company name but no description. It raises
                ' FaltaInfEnviarEscenario and is expected to send nothing.
                F.bt1.PerformClick()
                Assert.Equal(New String() {"FaltaInfEnviarEscenario"}, Seen.ToArray())
                F.rich01.Text = Marker
                ' With the description filled in, the send raises EscEnviado as its last message
                ' and hides Panel2.
                F.bt1.PerformClick()
                Assert.Equal("EscEnviado", Seen.Last())
                Assert.False(F.Panel2.Visible)
            Finally
                If F IsNot Nothing Then StopShell(F)
            End Try
        End Using
        ' The mail sink is read after the shell is stopped. The mail must carry the offered e-mail
        ' as Reply-To and mention the user.
        Dim Mail As String = MailTo(Marker)
        Assert.NotNull(Mail)
        Assert.Contains("Reply-To: " & Email, Mail)
        Assert.Contains(User, Mail)
    End Sub

    ' Remote help ("Ayuda Remota") fetches RPC.zip from the files server into %APPDATA%\SoporteRemoto and unpacks
    ' the remote-support program there; that program is a host program, not rebuilt (see stubs/servers/README.md).
    <Fact>
    Public Sub RemoteHelpDownloadsAndUnpacksTheRemoteSupportProgram()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin) VALUES ('Colmado Ayuda', '')")
        SignIn(Tenant, User)
        Dim Folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SoporteRemoto")
        ' The folder is deleted first, so the file checks below can only pass from this run's
        ' download.
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        Dim Seen As New List(Of String)
        Dim F As MdiMain = Nothing
        Using Replies(Seen)
            Try
                F = StartShell()
                ClickTool(F, "Ayuda Remota")
            Finally
                If F IsNot Nothing Then StopShell(F)
            End Try
        End Using
        ' If RPC.zip is missing, the failure text lists the messages raised, joined with " | ".
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "RPC.zip")), String.Join(" | ", Seen))
        Assert.StartsWith("Placeholder for RemotePCAttended.exe", IO.File.ReadAllText(IO.Path.Combine(Folder, "RemotePCAttended.exe")))
        ' Mono refuses to start the placeholder ("Access denied"), which the program reports.
        Assert.Contains("Access denied", Assert.Single(Seen))
    End Sub

    <Fact>
    Public Sub RecentCompaniesShowInTheMainScreenList()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim Open As String = NewCompany(Tenant, User)
        Dim Other As String = NewCompany(Tenant, User)
        ' Only Other gets a display name, because that is the one the list is expected to show.
        Exec("UPDATE nm_admin.nm_companies SET display_name='Colmado Otro' WHERE db_name=@d", "@d", Other)
        SignIn(Tenant, User)
        MRU_Manager.RegistrarCompaniaReciente(Other)
        ' Open is registered twice, yet the count below is 2: a second registration of the same
        ' company adds no row for this tenant.
        MRU_Manager.RegistrarCompaniaReciente(Open)
        MRU_Manager.RegistrarCompaniaReciente(Open)
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_recent_companies WHERE tenant_key=@t", "@t", Tenant)))
        ' CompanyInUse is set to Open because SetCompaniasPrevias leaves the company in use out of
        ' the list.
        Variables.CompanyInUse = Open
        Using M As New MainScreen()
            M.SetCompaniasPrevias()
            ' The company in use is left out; the other one is listed by its name.
            Assert.Equal("Colmado Otro", CStr(M.ug1.Rows(0).Cells(0).Value))
            Assert.Equal(Other, CStr(M.ug1.Rows(0).Cells(1).Value))
            MRU_Manager.EliminarCompaniaReciente(Other)
            M.SetCompaniasPrevias()
            ' Once Other is removed, nothing is left to list, and the grid's first row shows the
            ' "Ninguna" placeholder.
            Assert.Equal("Ninguna", CStr(M.ug1.Rows(0).Cells(0).Value))
        End Using
        ' Another user of the tenant has a list of his own.
        SignIn(Tenant, "otro_usuario")
        ' The third argument is "", as the test passes it. A user who registered nothing gets zero
        ' rows.
        Assert.Equal(0, MRU_Manager.ObtenerCompaniasRecientes("otro_usuario", Tenant, "").Rows.Count)
    End Sub

    <Fact>
    Public Sub RecordLockOfALiveSessionRefusesAndAStaleOneIsTakenOver()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        ' UCom gets a random name so the lock rows this test adds and deletes are keyed to it
        ' alone.
        Variables.UCom = "zt_lock_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim Other As String = Guid.NewGuid().ToString()
        ' The other session has a heartbeat of NOW(), so it counts as live.
        Exec("INSERT INTO nm_admin.nm_sessions (session_id, tenant_key, username, machine_name, last_heartbeat) VALUES (@s, @t, 'maria', 'CAJA-2', NOW())", "@s", Other, "@t", Tenant)
        ' This lock on E001 belongs to the live session, not to this program's own session.
        Exec("INSERT INTO nm_admin.nm_record_locks (db_name, lock_type, record_key, session_id, username, machine_name) VALUES (@d, 'EMPLOYEE', 'E001', @s, 'maria', 'CAJA-2')", "@d", Variables.UCom, "@s", Other)
        Try
            Assert.True(MultiUserManager.IsLockedByOtherSession("EMPLOYEE", "E001"))
            Assert.False(MultiUserManager.AcquireLock("EMPLOYEE", "E001"))
            ' The owner is shown as the session's username and machine name joined by " / ".
            Assert.Equal("maria / CAJA-2", MultiUserManager.GetLockOwner("EMPLOYEE", "E001"))
            Assert.False(MultiUserManager.LockIsFromThisMachine("EMPLOYEE", "E001"))
            ' Another record is free; the same session may take it again.
            Assert.True(MultiUserManager.AcquireLock("EMPLOYEE", "E002"))
            ' Taking E002 a second time in the same session still succeeds.
            Assert.True(MultiUserManager.AcquireLock("EMPLOYEE", "E002"))
            ' The other program stopped beating three minutes ago: its lock is taken over.
            Exec("UPDATE nm_admin.nm_sessions SET last_heartbeat=NOW() - INTERVAL 3 MINUTE WHERE session_id=@s", "@s", Other)
            ' Three minutes without a heartbeat is enough for the lock to stop counting as held by
            ' another session.
            Assert.False(MultiUserManager.IsLockedByOtherSession("EMPLOYEE", "E001"))
            Assert.True(MultiUserManager.AcquireLock("EMPLOYEE", "E001"))
            MultiUserManager.ReleaseLock("EMPLOYEE", "E001")
            ' Releasing E001 deletes its row from nm_record_locks.
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_record_locks WHERE db_name=@d AND record_key='E001'", "@d", Variables.UCom)))
            ' Closing the program releases what its session still holds (E002).
            MultiUserManager.StopHeartbeat()
            ' After StopHeartbeat, no lock row is left for this database name, including E002,
            ' which was never released.
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_record_locks WHERE db_name=@d", "@d", Variables.UCom)))
        Finally
            ' StopHeartbeat runs again here so an early failure still ends the heartbeat. The two
            ' deletes clear this test's rows even when assertions failed.
            MultiUserManager.StopHeartbeat()
            Exec("DELETE FROM nm_admin.nm_sessions WHERE session_id=@s", "@s", Other)
            Exec("DELETE FROM nm_admin.nm_record_locks WHERE db_name=@d", "@d", Variables.UCom)
        End Try
    End Sub

End Class
