Imports ZenvaNor

' "Abrir Compañía" (ribbon AbrirCompania): OpenCustomer lists the other companies the signed-in user
' may open, and the one chosen is opened in the main window in place of the company in use.
Public Class OpenCompanyTests

    ''' <summary>
    ''' Three companies of one tenant are named and the third is made inactive. The chooser must
    ''' list only the second, and picking it must switch the shell, the last-company row and the
    ''' recent list.
    ''' </summary>
    <Fact>
    Public Sub AbrirCompaniaListsTheUsersOtherCompaniesAndOpensTheOneChosen()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim First As String = NewCompany(Tenant, User)
        Dim Second As String = NewCompany(Tenant, User)
        Dim Closed As String = NewCompany(Tenant, User)
        ' The nested IFs name all three databases in one statement: First becomes 'Colmado Uno',
        ' Second 'Farmacia Dos', and any other row of the tenant 'Taller Tres'. Only Closed gets
        ' active=0.
        Exec("UPDATE nm_admin.nm_companies SET display_name=IF(db_name=@a,'Colmado Uno',IF(db_name=@b,'Farmacia Dos','Taller Tres')), active=IF(db_name=@c,0,1) WHERE tenant_key=@t",
             "@a", First, "@b", Second, "@c", Closed, "@t", Tenant)
        ' Only First and Second get a SysData name row. After the switch, the main screen's lb01
        ' is checked against 'Farmacia Dos' from this row.
        Exec("INSERT INTO `" & First & "`.SysData (SysNomP, PerPin) VALUES ('Colmado Uno', '')")
        Exec("INSERT INTO `" & Second & "`.SysData (SysNomP, PerPin) VALUES ('Farmacia Dos', '')")
        ' Seeding the last company with First makes StartShell open First, as the check right
        ' after StartShell expects.
        Exec("INSERT INTO nm_admin.nm_last_company (tenant_key, username, db_name) VALUES (@t, @u, @d)", "@t", Tenant, "@u", User, "@d", First)
        ' A company of another tenant is never offered.
        Dim OtherTenant As String = ""
        ' This second tenant exists only so that its company can be shown to stay out of the list.
        ' Its database name is not kept.
        Dim OtherUser As String = NewTenant(OtherTenant)
        NewCompany(OtherTenant, OtherUser)
        SignIn(Tenant, User)
        Dim Seen As New List(Of String)
        Dim Listed As String() = Nothing
        Dim F As MdiMain = Nothing
        ' Replies notes every message in Seen. WhenShown answers the OpenCustomer dialog: it
        ' records the items as strings, selects 'Farmacia Dos' by its index in that record and
        ' opens it with ub1.
        Using Ui = UiThread(), Msg = Replies(Seen), _
              Pick = WhenShown(Of OpenCustomer)(Sub(D)
                                                    Listed = D.ListBox1.Items.Cast(Of Object)().Select(Function(I) CStr(I)).ToArray()
                                                    D.ListBox1.SelectedIndex = Array.IndexOf(Listed, "Farmacia Dos")
                                                    D.ub1.PerformClick()
                                                End Sub)
            Try
                F = StartShell()
                Assert.Equal(First, Variables.UCom)
                ClickTool(F, "AbrirCompania")
                ' The switch is polled for rather than asserted at once, because it may finish
                ' after ClickTool returns.
                Assert.True(WaitFor(Function() Variables.UCom = Second, 10), "the chosen company was not opened")
                ' The company in use, the inactive one and the other tenant's are left out.
                Assert.Equal(New String() {"Farmacia Dos"}, Listed)
                Assert.True(Variables.CompOn)
                Assert.Equal(Second, Variables.CompanyInUse)
                ' Single also proves that exactly one MainScreen child remains after the switch.
                Dim Main = F.MdiChildren.OfType(Of MainScreen)().Single()
                Assert.Equal("Farmacia Dos", Main.lb01.Text)
                Assert.Equal(Second, Main.lb07.Text)
                ' Both persisted records must follow the switch: the last company now names
                ' Second, and Second has exactly one recent-companies row.
                Assert.Equal(Second, CStr(Scalar("SELECT db_name FROM nm_admin.nm_last_company WHERE tenant_key=@t AND username=@u", "@t", Tenant, "@u", User)))
                Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM nm_admin.nm_recent_companies r JOIN nm_admin.nm_companies c ON c.id=r.company_id WHERE r.tenant_key=@t AND c.db_name=@d", "@t", Tenant, "@d", Second)))
                Assert.Empty(Seen)
            Finally
                If F IsNot Nothing Then StopShell(F)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The "user" argument makes a plain user, whose choices come from active rows of
    ''' nm_user_companies rather than from every company of the tenant.
    ''' </summary>
    <Fact>
    Public Sub APlainUserIsOfferedOnlyHisLinkedCompaniesAndCancellingKeepsTheCompanyInUse()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant, "user")
        Dim First As String = NewCompany(Tenant, User)
        Dim Linked As String = NewCompany(Tenant, User)
        Dim Unlinked As String = NewCompany(Tenant, User)
        Exec("UPDATE nm_admin.nm_companies SET display_name=IF(db_name=@a,'Colmado Uno',IF(db_name=@b,'Farmacia Dos','Taller Tres')) WHERE tenant_key=@t",
             "@a", First, "@b", Linked, "@t", Tenant)
        ' Only the user's link row is deactivated, not the company, so Unlinked stays active yet
        ' must not be offered.
        Exec("UPDATE nm_admin.nm_user_companies uc JOIN nm_admin.nm_companies c ON c.id=uc.company_id SET uc.active=0 WHERE c.db_name=@d", "@d", Unlinked)
        Exec("INSERT INTO `" & First & "`.SysData (SysNomP, PerPin) VALUES ('Colmado Uno', '')")
        Exec("INSERT INTO nm_admin.nm_last_company (tenant_key, username, db_name) VALUES (@t, @u, @d)", "@t", Tenant, "@u", User, "@d", First)
        SignIn(Tenant, User)
        Dim Seen As New List(Of String)
        Dim Listed As String() = Nothing
        Dim F As MdiMain = Nothing
        Using Ui = UiThread(), Msg = Replies(Seen), _
              Pick = WhenShown(Of OpenCustomer)(Sub(D)
                                                    Listed = D.ListBox1.Items.Cast(Of Object)().Select(Function(I) CStr(I)).ToArray()
                                                    ' ub2 leaves the dialog without a choice, so the
                                                    ' company in use must not change.
                                                    D.ub2.PerformClick()
                                                End Sub)
            Try
                F = StartShell()
                Assert.Equal(First, Variables.UCom)
                ClickTool(F, "AbrirCompania")
                Assert.True(WaitFor(Function() Listed IsNot Nothing, 10), "the company list was not shown")
                ' The wait only sees Listed filled. DoEvents lets the cancelled dialog finish
                ' before UCom and CompOn are checked.
                Application.DoEvents()
                Assert.Equal(New String() {"Farmacia Dos"}, Listed)
                Assert.Equal(First, Variables.UCom)
                Assert.True(Variables.CompOn)
                Assert.Empty(Seen)
                ' Without another linked company the list is not offered at all.
                Exec("UPDATE nm_admin.nm_user_companies uc JOIN nm_admin.nm_companies c ON c.id=uc.company_id SET uc.active=0 WHERE c.db_name=@d", "@d", Linked)
                ' Listed is cleared so that the Null check below proves the dialog was not shown
                ' on this click.
                Listed = Nothing
                ClickTool(F, "AbrirCompania")
                Application.DoEvents()
                Assert.Null(Listed)
                ' Exactly one message is expected: the notice that no other authorized company
                ' exists.
                Assert.Single(Seen)
                Assert.Contains("No existen otras compañías autorizadas para abrir.", Seen(0))
                Assert.Equal(First, Variables.UCom)
            Finally
                ' StopShell runs only if StartShell returned a shell. If StartShell failed, F is
                ' still Nothing.
                If F IsNot Nothing Then StopShell(F)
            End Try
        End Using
    End Sub

End Class
