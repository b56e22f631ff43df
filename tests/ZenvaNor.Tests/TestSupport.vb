' Shared set-up for the tests: each test works on its own nm_admin rows (tenant, user, company) in the
' local MariaDB that .ci/run starts, signs in the way LoginScreen leaves the program (its shared user and
' tenant), and answers the program's modal dialogs by clicking their buttons.
Imports System.Threading
Imports MySqlConnector
Imports ZenvaNor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestSupport

    ''' <summary>A new active tenant with one admin user; returns the user name and sets Password.</summary>
    Public Function NewTenant(ByRef tenant As String, Optional role As String = "admin") As String
        Dim Id As String = Guid.NewGuid().ToString("N").Substring(0, 10)
        tenant = "t" & Id
        Dim User As String = "u" & Id
        Exec("INSERT INTO nm_admin.nm_tenants (tenant_key, active) VALUES (@t, 1)", "@t", tenant)
        Exec("INSERT INTO nm_admin.nm_users (tenant_key, username, password_hash, role, active) VALUES (@t, @u, @h, @r, 1)",
             "@t", tenant, "@u", User, "@h", NmPasswordSecurity.GenerarPasswordHash(Password), "@r", role)
        Return User
    End Function

    Public Const Password As String = "Clave#2026"

    ''' <summary>Signs in as LoginScreen does after a good password: its shared user and tenant.</summary>
    Public Sub SignIn(tenant As String, user As String)
        LoginScreen.TenantActual = tenant
        LoginScreen.UsuarioActual = user
    End Sub

    ''' <summary>A company database of the tenant, made from the shipped schema and registered in nm_admin.</summary>
    Public Function NewCompany(tenant As String, user As String) As String
        Dim Db As String = "zt_" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Dim Schema As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Zenvorio", "Aim.nmbo", "AimDefTable", "ZenvaNor.sql"))
        Using Cn As New MySqlConnection(Database.GetMariaConStringSecurity())
            Cn.Open()
            Using Cmd As New MySqlCommand("CREATE DATABASE `" & Db & "`", Cn)
                Cmd.ExecuteNonQuery()
            End Using
            Cn.ChangeDatabase(Db)
            Using Cmd As New MySqlCommand(Schema, Cn)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
        Exec("INSERT INTO nm_admin.nm_companies (tenant_key, db_name, display_name, active) VALUES (@t, @d, @d, 1)", "@t", tenant, "@d", Db)
        Exec("INSERT INTO nm_admin.nm_user_companies (tenant_key, user_id, company_id, active, perm_trimestrales) " &
             "SELECT u.tenant_key, u.id, c.id, 1, 1 FROM nm_admin.nm_users u JOIN nm_admin.nm_companies c ON c.tenant_key=u.tenant_key AND c.db_name=@d WHERE u.tenant_key=@t AND u.username=@u",
             "@t", tenant, "@u", user, "@d", Db)
        Return Db
    End Function

    ''' <summary>Runs one statement with name/value parameter pairs on the server.</summary>
    Public Sub Exec(sql As String, ParamArray pairs() As Object)
        Using Cn As New MySqlConnection(Database.GetMariaConStringSecurity())
            Cn.Open()
            Using Cmd As New MySqlCommand(sql, Cn)
                For I As Integer = 0 To pairs.Length - 1 Step 2
                    Cmd.Parameters.AddWithValue(CStr(pairs(I)), pairs(I + 1))
                Next
                Cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The first column of the first row of a query, with name/value parameter pairs.</summary>
    Public Function Scalar(sql As String, ParamArray pairs() As Object) As Object
        Using Cn As New MySqlConnection(Database.GetMariaConStringSecurity())
            Cn.Open()
            Using Cmd As New MySqlCommand(sql, Cn)
                For I As Integer = 0 To pairs.Length - 1 Step 2
                    Cmd.Parameters.AddWithValue(CStr(pairs(I)), pairs(I + 1))
                Next
                Return Cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' While the returned timer runs, every form of type T that opens gets its control named buttonName
    ''' clicked (a modal dialog's own message loop keeps the timer ticking). Dispose it to stop.
    ''' </summary>
    Public Function Answer(Of T As Form)(buttonName As String, Optional seen As List(Of String) = Nothing) As IDisposable
        Dim Tick As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler Tick.Tick, Sub()
                                  For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                      If TypeOf F Is T AndAlso F.Visible Then
                                          If seen IsNot Nothing Then seen.Add(Variables.MsgId)
                                          Dim B = F.Controls.Find(buttonName, True).FirstOrDefault()
                                          If B IsNot Nothing Then
                                              B.GetType().GetMethod("PerformClick")?.Invoke(B, Nothing)
                                          Else
                                              F.Close()
                                          End If
                                      End If
                                  Next
                              End Sub
        Tick.Start()
        Return Tick
    End Function

    ''' <summary>Pumps messages until the condition holds or the time runs out.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim Until As Date = Now.AddSeconds(seconds)
        While Not condition()
            If Now > Until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>A workbook read with ClosedXML from the output folder (late-bound); dispose it after use.</summary>
    Public Function OpenWorkbook(path As String) As Object
        Dim Asm = Reflection.Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClosedXML.dll"))
        Return Activator.CreateInstance(Asm.GetType("ClosedXML.Excel.XLWorkbook"), New Object() {path})
    End Function

    ''' <summary>Calls owner's protected event method (OnActivated, OnClick, ...) on C, then lets its messages run.</summary>
    Public Sub Raise(C As Object, owner As Type, method As String, Optional e As EventArgs = Nothing)
        owner.GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    Public Sub RaiseClick(C As Control)
        Raise(C, GetType(Control), "OnClick")
    End Sub

End Module
