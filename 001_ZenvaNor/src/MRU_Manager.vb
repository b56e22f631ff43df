Imports MySqlConnector

' The companies each user opened last, kept in nm_admin.nm_recent_companies (user_id, tenant_key,
' company_id, last_opened: the table CrearEditarComp creates), by the ids of nm_users and nm_companies.
Public Class MRU_Manager

    ''' <summary>
    ''' The companies the user opened most recently, newest first (at most 15), without the one
    ''' in use and only those still registered and active for the tenant. Columns display_name
    ''' and db_name.
    ''' </summary>
    Public Shared Function ObtenerCompaniasRecientes(ByVal usuario As String, ByVal tenant As String, ByVal companiaEnUso As String) As DataTable
        Dim dt As New DataTable
        Using con As New MySqlConnection(Database.GetMariaConStringSecurity())
            con.Open()
            Dim sql As String = "SELECT COALESCE(NULLIF(c.display_name,''),c.db_name) AS display_name, c.db_name " &
                "FROM nm_admin.nm_recent_companies r " &
                "JOIN nm_admin.nm_users u ON u.id=r.user_id AND u.tenant_key=r.tenant_key " &
                "JOIN nm_admin.nm_companies c ON c.id=r.company_id AND c.tenant_key=r.tenant_key AND c.active=1 " &
                "WHERE r.tenant_key=@t AND u.username=@u AND c.db_name<>@d " &
                "ORDER BY r.last_opened DESC LIMIT 15"
            Using cmd As New MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@t", If(tenant, ""))
                cmd.Parameters.AddWithValue("@u", If(usuario, ""))
                cmd.Parameters.AddWithValue("@d", If(companiaEnUso, ""))
                Using rd = cmd.ExecuteReader()
                    dt.Load(rd)
                End Using
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>Records that the logged-in user just opened dbName (a second open moves it to the top).</summary>
    Public Shared Sub RegistrarCompaniaReciente(ByVal dbName As String)
        If String.IsNullOrWhiteSpace(dbName) Then Exit Sub
        Ejecutar("INSERT INTO nm_admin.nm_recent_companies (user_id,tenant_key,company_id,last_opened) " &
                 "SELECT u.id, u.tenant_key, c.id, NOW() FROM nm_admin.nm_users u " &
                 "JOIN nm_admin.nm_companies c ON c.tenant_key=u.tenant_key AND c.db_name=@d " &
                 "WHERE u.tenant_key=@t AND u.username=@u " &
                 "ON DUPLICATE KEY UPDATE last_opened=NOW()", dbName)
    End Sub

    ''' <summary>Takes dbName off the logged-in user's recent list (the company itself stays).</summary>
    Public Shared Sub EliminarCompaniaReciente(ByVal dbName As String)
        Ejecutar("DELETE r FROM nm_admin.nm_recent_companies r " &
                 "JOIN nm_admin.nm_users u ON u.id=r.user_id AND u.tenant_key=r.tenant_key " &
                 "JOIN nm_admin.nm_companies c ON c.id=r.company_id AND c.tenant_key=r.tenant_key " &
                 "WHERE r.tenant_key=@t AND u.username=@u AND c.db_name=@d", dbName)
    End Sub

    Private Shared Sub Ejecutar(ByVal sql As String, ByVal dbName As String)
        Using con As New MySqlConnection(Database.GetMariaConStringSecurity())
            con.Open()
            Using cmd As New MySqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@t", If(LoginScreen.TenantActual, ""))
                cmd.Parameters.AddWithValue("@u", If(LoginScreen.UsuarioActual, ""))
                cmd.Parameters.AddWithValue("@d", dbName)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
