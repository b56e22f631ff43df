Imports MySqlConnector

' Several computers may work on the same company. Each running program is a session in
' nm_admin.nm_sessions and tells the others it is alive by refreshing last_heartbeat; a record in
' use (lock_type "EMPLOYEE" while it is edited, "PAYROLL_EMPLOYEE" while its payroll is entered)
' is a row of nm_admin.nm_record_locks for the company (db_name = UCom). A lock whose session
' has not refreshed its heartbeat for SesionVencida seconds no longer counts.
Public Class MultiUserManager

    Private Shared ReadOnly SesionId As String = Guid.NewGuid().ToString()
    Private Const IntervaloLatido As Integer = 30000
    Private Const SesionVencida As Integer = 120
    Private Shared Latido As Threading.Timer

    Private Shared Function Conexion() As MySqlConnection
        Dim con As New MySqlConnection(Database.GetMariaConStringSecurity())
        con.Open()
        Return con
    End Function

    ''' <summary>Registers this session and refreshes its heartbeat every 30 seconds until StopHeartbeat.</summary>
    Public Shared Sub StartHeartbeat()
        If Latido IsNot Nothing Then Exit Sub
        Latido = New Threading.Timer(AddressOf Latir, Nothing, 0, IntervaloLatido)
    End Sub

    Private Shared Sub Latir(ByVal estado As Object)
        Try
            Using con = Conexion(), cmd As New MySqlCommand(
                "INSERT INTO nm_admin.nm_sessions (session_id,tenant_key,username,machine_name,started_at,last_heartbeat) " &
                "VALUES (@s,@t,@u,@m,NOW(),NOW()) ON DUPLICATE KEY UPDATE tenant_key=@t,username=@u,last_heartbeat=NOW()", con)
                cmd.Parameters.AddWithValue("@s", SesionId)
                cmd.Parameters.AddWithValue("@t", If(LoginScreen.TenantActual, ""))
                cmd.Parameters.AddWithValue("@u", If(LoginScreen.UsuarioActual, ""))
                cmd.Parameters.AddWithValue("@m", Environment.MachineName)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' A missed beat is retried on the next tick.
        End Try
    End Sub

    ''' <summary>Stops the heartbeat and removes this session with every lock it holds.</summary>
    Public Shared Sub StopHeartbeat()
        If Latido IsNot Nothing Then
            Latido.Dispose()
            Latido = Nothing
        End If
        Try
            Using con = Conexion()
                For Each sql As String In {"DELETE FROM nm_admin.nm_record_locks WHERE session_id=@s", "DELETE FROM nm_admin.nm_sessions WHERE session_id=@s"}
                    Using cmd As New MySqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@s", SesionId)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function Comando(ByVal con As MySqlConnection, ByVal sql As String, ByVal tipo As String, ByVal clave As String) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@d", If(UCom, ""))
        cmd.Parameters.AddWithValue("@k", tipo)
        cmd.Parameters.AddWithValue("@r", If(clave, ""))
        cmd.Parameters.AddWithValue("@s", SesionId)
        cmd.Parameters.AddWithValue("@m", Environment.MachineName)
        cmd.Parameters.AddWithValue("@v", SesionVencida)
        Return cmd
    End Function

    ' The live lock on a record: its session still beats.
    Private Const LockVivo As String = "FROM nm_admin.nm_record_locks l JOIN nm_admin.nm_sessions s ON s.session_id=l.session_id " &
        "AND s.last_heartbeat >= NOW() - INTERVAL @v SECOND WHERE l.db_name=@d AND l.lock_type=@k AND l.record_key=@r"

    ''' <summary>
    ''' Takes the lock on the record for this session. True when it is ours (now or already);
    ''' False when another live session holds it. A lock left by a dead session is taken over.
    ''' </summary>
    Public Shared Function AcquireLock(ByVal tipo As String, ByVal clave As String) As Boolean
        Latir(Nothing)
        Using con = Conexion()
            Using cmd = Comando(con, "DELETE l FROM nm_admin.nm_record_locks l LEFT JOIN nm_admin.nm_sessions s ON s.session_id=l.session_id " &
                    "WHERE l.db_name=@d AND l.lock_type=@k AND l.record_key=@r AND (s.session_id IS NULL OR s.last_heartbeat < NOW() - INTERVAL @v SECOND)", tipo, clave)
                cmd.ExecuteNonQuery()
            End Using
            Using cmd = Comando(con, "INSERT IGNORE INTO nm_admin.nm_record_locks (db_name,lock_type,record_key,session_id,username,machine_name,locked_at) " &
                    "VALUES (@d,@k,@r,@s,@u,@m,NOW())", tipo, clave)
                cmd.Parameters.AddWithValue("@u", If(LoginScreen.UsuarioActual, ""))
                cmd.ExecuteNonQuery()
            End Using
            Using cmd = Comando(con, "SELECT l.session_id FROM nm_admin.nm_record_locks l WHERE l.db_name=@d AND l.lock_type=@k AND l.record_key=@r", tipo, clave)
                Return CStr(cmd.ExecuteScalar()) = SesionId
            End Using
        End Using
    End Function

    ''' <summary>Gives up this session's lock on the record (another session's lock is left alone).</summary>
    Public Shared Sub ReleaseLock(ByVal tipo As String, ByVal clave As String)
        Using con = Conexion(), cmd = Comando(con, "DELETE FROM nm_admin.nm_record_locks WHERE db_name=@d AND lock_type=@k AND record_key=@r AND session_id=@s", tipo, clave)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>True when a live session other than this one holds the lock on the record.</summary>
    Public Shared Function IsLockedByOtherSession(ByVal tipo As String, ByVal clave As String) As Boolean
        Using con = Conexion(), cmd = Comando(con, "SELECT COUNT(*) " & LockVivo & " AND l.session_id<>@s", tipo, clave)
            Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>"user / computer" of the live lock on the record, or "" when there is none.</summary>
    Public Shared Function GetLockOwner(ByVal tipo As String, ByVal clave As String) As String
        Using con = Conexion(), cmd = Comando(con, "SELECT CONCAT(l.username,' / ',l.machine_name) " & LockVivo & " LIMIT 1", tipo, clave)
            Dim r As Object = cmd.ExecuteScalar()
            Return If(r Is Nothing OrElse IsDBNull(r), "", CStr(r))
        End Using
    End Function

    ''' <summary>True when the live lock on the record was taken by another session on this same computer.</summary>
    Public Shared Function LockIsFromThisMachine(ByVal tipo As String, ByVal clave As String) As Boolean
        Using con = Conexion(), cmd = Comando(con, "SELECT COUNT(*) " & LockVivo & " AND l.session_id<>@s AND l.machine_name=@m", tipo, clave)
            Return Convert.ToInt64(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ''' <summary>
    ''' Removes the lock on the record held from this computer (the user chose "release");
    ''' True when no lock from this computer is left.
    ''' </summary>
    Public Shared Function ReleaseLockSameMachine(ByVal tipo As String, ByVal clave As String) As Boolean
        Try
            Using con = Conexion(), cmd = Comando(con, "DELETE FROM nm_admin.nm_record_locks WHERE db_name=@d AND lock_type=@k AND record_key=@r AND machine_name=@m", tipo, clave)
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
