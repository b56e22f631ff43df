Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Text.Json
Imports MySqlConnector
Imports System.Security.Cryptography
''' <summary>
''' Each public call here that talks to the portal builds its own HttpClient and disposes it when
''' done. Restore calls authenticate with a fresh token from CrearTokenABS. Diagnostic calls instead
''' send the login token stored on LoginScreen inside the request body.
''' </summary>
Public Module ABS_Manager
    Private ReadOnly ABS_URL As String = My.Settings.AbsUrl
    ''' <summary>
    ''' Returns the plain token to the caller and stores only its SHA-256 hash in the database. The
    ''' token works only if the current user may restore the company that is open now.
    ''' </summary>
    Public Function CrearTokenABS() As String
        If String.IsNullOrWhiteSpace(Variables.CompanyInUse) Then
            Throw New Exception("No hay una compañía abierta.")
        End If

        ' Thirty-two random bytes are drawn here, which makes a token of 64 hexadecimal
        ' characters.
        Dim b(31) As Byte
        Using r = RandomNumberGenerator.Create()
            r.GetBytes(b)
        End Using

        ' BitConverter gives upper-case pairs such as "0A-FF". Removing the dashes leaves a
        ' continuous hex string, and the hash below is formatted the same way.
        Dim tok = BitConverter.ToString(b).Replace("-", "")
        Dim h As String
        Using s = SHA256.Create()
            h = BitConverter.ToString(s.ComputeHash(Encoding.UTF8.GetBytes(tok))).Replace("-", "")
        End Using

        ' INSERT…SELECT writes a row only when the user, tenant and company are all active. The
        ' user must also be admin, or hold perm_backup_restore together with an active link in
        ' nm_user_companies. The row expires two minutes after the database's UTC clock.
        Dim q =
        "INSERT INTO nm_admin.nm_abs_tokens (user_id,company_id,token_hash,expires_at) " &
        "SELECT u.id,c.id,@hash,UTC_TIMESTAMP()+INTERVAL 2 MINUTE " &
        "FROM nm_admin.nm_users u " &
        "JOIN nm_admin.nm_tenants t ON t.tenant_key=u.tenant_key " &
        "JOIN nm_admin.nm_companies c ON c.tenant_key=u.tenant_key " &
        "WHERE u.username=@usuario AND u.tenant_key=@tenant AND c.db_name=@db " &
        "AND u.active=1 AND t.active=1 AND c.active=1 " &
        "AND (u.role='admin' OR u.perm_backup_restore=1) " &
        "AND (u.role='admin' OR EXISTS (" &
        "SELECT 1 FROM nm_admin.nm_user_companies uc " &
        "WHERE uc.user_id=u.id AND uc.company_id=c.id AND uc.tenant_key=u.tenant_key AND uc.active=1))"

        Using c As New MySqlConnection(Database.GetMariaDBConnString())
            c.Open()
            Using cm As New MySqlCommand(q, c)
                cm.Parameters.AddWithValue("@hash", h)
                cm.Parameters.AddWithValue("@usuario", LoginScreen.UsuarioActual)
                cm.Parameters.AddWithValue("@tenant", LoginScreen.TenantActual)
                cm.Parameters.AddWithValue("@db", Variables.CompanyInUse)

                ' Zero rows means permission was denied. More than one matching row also fails
                ' here, even though those rows have already been inserted.
                If cm.ExecuteNonQuery() <> 1 Then
                    Throw New UnauthorizedAccessException("No tiene permiso para restaurar esta compañía.")
                End If
            End Using
        End Using
        Return tok
    End Function

    Public Sub AbrirABS()
        Try
            Dim tok = CrearTokenABS()
            ' The token holds only hex characters, so escaping leaves it unchanged. The token then
            ' sits in the URL that the browser opens.
            Dim urlABS As String = ABS_URL & "/Acceso?token=" & Uri.EscapeDataString(tok)

            ' UseShellExecute hands the URL to the default browser. Any failure, including a
            ' denied token, is shown to the user as a message and not rethrown.
            Process.Start(New ProcessStartInfo(urlABS) With {.UseShellExecute = True})
        Catch ex As Exception
            RenvoDor.Show("No se pudo abrir ABS: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
        End Try
    End Sub


    ''' <summary>
    ''' Returns the raw response body without parsing it. A non-success status throws, and the
    ''' message includes the status code and the body.
    ''' </summary>
    Public Async Function ConsultarBackupsABSAsync() As Task(Of String)
        Dim tok = CrearTokenABS()

        Using cli As New HttpClient()
            cli.Timeout = TimeSpan.FromSeconds(60)
            cli.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", tok)

            Using rsp = Await cli.GetAsync(ABS_URL & "/api/backups")
                Dim cont = Await rsp.Content.ReadAsStringAsync()
                ' The body is read before the status check so that a server error text can go into
                ' the exception.
                If Not rsp.IsSuccessStatusCode Then
                    Throw New Exception("ABS: HTTP " & CInt(rsp.StatusCode).ToString() & " - " & cont)
                End If

                Return cont
            End Using
        End Using
    End Function

    Public Async Function RestaurarBackupABSAsync(ByVal archivo As String) As Task(Of String)
        Dim tok = CrearTokenABS()
        ' Produces a body such as {"archivo":"name"}, using the anonymous member name as the JSON
        ' key.
        Dim bds = JsonSerializer.Serialize(New With {.archivo = archivo})

        Using cl As New HttpClient()
            ' The twenty-minute limit leaves room for a long restore. Listing allows only sixty
            ' seconds.
            cl.Timeout = TimeSpan.FromMinutes(20)
            cl.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", tok)

            Using cn As New StringContent(bds, Encoding.UTF8, "application/json")
                Using rsp = Await cl.PostAsync(ABS_URL & "/api/backups/restaurar", cn)
                    Dim s = Await rsp.Content.ReadAsStringAsync()
                    If Not rsp.IsSuccessStatusCode Then
                        Throw New Exception("ABS: HTTP " & CInt(rsp.StatusCode).ToString() & " - " & s)
                    End If

                    Return s
                End Using
            End Using
        End Using
    End Function



    ''' <summary>
    ''' Sends {"Token":…, "Company":…} and returns the string in the response's "database" property.
    ''' It throws if that property is missing or the status is not success.
    ''' </summary>
    Public Async Function CrearDiagnosticoABSAsync(ByVal compania As String) As Task(Of String)
        ' Diagnostic calls depend on a prior login having set TokenLoginCompra, not on the
        ' database token.
        If String.IsNullOrWhiteSpace(LoginScreen.TokenLoginCompra) Then Throw New Exception("No existe un token de acceso válido.")
        Dim j = JsonSerializer.Serialize(New With {.Token = LoginScreen.TokenLoginCompra, .Company = compania})
        Using cl As New HttpClient()
            cl.Timeout = TimeSpan.FromMinutes(6)
            Using cn As New StringContent(j, Encoding.UTF8, "application/json")
                Using rsp = Await cl.PostAsync(ABS_URL & "/api/support/diagnostic/create", cn)
                    Dim s = Await rsp.Content.ReadAsStringAsync()
                    If Not rsp.IsSuccessStatusCode Then Throw New Exception("ABS: HTTP " & CInt(rsp.StatusCode) & " - " & s)
                    Using d = JsonDocument.Parse(s) : Return d.RootElement.GetProperty("database").GetString() : End Using
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Uses the same body as the create call but discards the response content. Only a non-success
    ''' status raises an error.
    ''' </summary>
    Public Async Function EliminarDiagnosticoABSAsync(ByVal compania As String) As Task
        If String.IsNullOrWhiteSpace(LoginScreen.TokenLoginCompra) Then Throw New Exception("No existe un token de acceso válido.")
        Dim j = JsonSerializer.Serialize(New With {.Token = LoginScreen.TokenLoginCompra, .Company = compania})
        Using cl As New HttpClient()
            cl.Timeout = TimeSpan.FromMinutes(3)
            Using cn As New StringContent(j, Encoding.UTF8, "application/json")
                Using rsp = Await cl.PostAsync(ABS_URL & "/api/support/diagnostic/delete", cn)
                    Dim s = Await rsp.Content.ReadAsStringAsync()
                    If Not rsp.IsSuccessStatusCode Then Throw New Exception("ABS: HTTP " & CInt(rsp.StatusCode) & " - " & s)
                End Using
            End Using
        End Using
    End Function

End Module
