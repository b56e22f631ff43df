Imports MySqlConnector
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Login dialog that sets DialogResult to OK only after a successful login. Shown first tries a
''' remembered login from a per-user encrypted file. If that fails, the user types credentials and
''' TryLogin checks them against the shared database. Both paths fill the shared UsuarioActual and
''' TenantActual, issue a 12-hour purchase token through CrearTokenLoginCompra, and then close the
''' form. Callers read those shared properties after the dialog returns.
''' </summary>
Public Class LoginScreen

    ''' <summary>
    ''' Native call used only by the MouseDown handler, which runs it just before SendMessage.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll")>
    Private Shared Function ReleaseCapture() As Boolean
    End Function

    ''' <summary>
    ''' Native call used only by the MouseDown handler to send a message to this form's own window
    ''' handle.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll")>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' Shared across the application and written only on a successful login, so it stays empty
    ''' until a login succeeds. TenantActual below follows the same rule.
    ''' </summary>
    Public Shared Property UsuarioActual As String = ""
    Public Shared Property TenantActual As String = ""
    ''' <summary>
    ''' Holds the plain random token whose SHA-256 hash is stored in nm_login_tokens. TryLogin
    ''' clears it at the start of each attempt, and CrearTokenLoginCompra sets it only after its
    ''' insert succeeds.
    ''' </summary>
    Public Shared Property TokenLoginCompra As String = ""

    ''' <summary>
    ''' Shown fires after Load. When the auto-login file exists, Load has already set Opacity to 0,
    ''' so the auto-login attempt happens with the form invisible. Opacity is set back to 1 only
    ''' when the user has to log in by hand.
    ''' </summary>
    Private Sub LoginScreen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If IntentarAutoLogin() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Me.Opacity = 1
        End If
    End Sub

    Private Sub LoginScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' IntentarAutoLogin, GuardarAutoLogin and TryLogin build this same path, so all of them
        ' must change together.
        Dim _autoFilePath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Zenvorio", "Nominas", "AutoLogin.dat")
        If System.IO.File.Exists(_autoFilePath) Then
            Me.Opacity = 0
        End If

        ' The literal "*" must match the value that PictureBox1_Click compares against when it
        ' toggles masking.
        tbContrasena.PasswordChar = "*"

        ' Index 1 is "30 Días" in the designer's item list, so a remembered login lasts 30 days
        ' unless the user picks another entry.
        If ComboBox1.SelectedIndex < 0 Then ComboBox1.SelectedIndex = 1

        ' The day list is only meaningful when the remember checkbox is ticked. CheckedChanged
        ' keeps the two in step after load.
        ComboBox1.Enabled = ck01.Checked

        ' The designer creates this button hidden, and this line shows it at runtime.
        ub03.Visible = True

        tbUser.Focus()

    End Sub

    ''' <summary>
    ''' The form has no border and no control box, so this is the only mouse handling the form
    ''' itself defines. Capture is released before the message is sent to the form's own handle.
    ''' </summary>
    Private Sub LoginScreen_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub

    ''' <summary>
    ''' Needs exactly one database account whose stored hash accepts the typed password, searched
    ''' among all rows with that username in active tenants. On success it sets the shared user and
    ''' tenant, saves or forgets the remembered login, issues the purchase token and closes with OK.
    ''' Every failure leaves the form open.
    ''' </summary>
    Private Sub TryLogin()
        Dim usuario As String = tbUser.Text.Trim()
        Dim password As String = tbContrasena.Text

        ' Empty input returns silently with no message. The password is not trimmed, so spaces in
        ' it count.
        If usuario = "" OrElse password = "" Then Return

        TokenLoginCompra = ""

        Try
            Dim _tenant As String = ""
            Dim _coincidencias As Integer = 0
            Dim _tenantActivo As Boolean = False
            Dim _usuarioActivo As Boolean = False

            Using _con As New MySqlConnection(Database.GetMariaConStringSecurity())
                _con.Open()
                ' The query filters only by username, so a name used in several tenants returns
                ' several rows. The password check happens per row in the loop below.
                Dim _sql = "SELECT u.tenant_key,u.password_hash,u.active,t.active FROM nm_admin.nm_users u INNER JOIN nm_admin.nm_tenants t ON t.tenant_key=u.tenant_key WHERE u.username=@u AND t.active=1"
                Using _cmd As New MySqlCommand(_sql, _con)
                    _cmd.Parameters.AddWithValue("@u", usuario)
                    Using _reader = _cmd.ExecuteReader()
                        While _reader.Read()
                            ' Example: two rows come back and the password verifies against only
                            ' one, so the count is 1 and that row's tenant is used. If it verifies
                            ' against both, the count reaches 2 and the login is refused.
                            If NmPasswordSecurity.VerificarPassword(password, _reader.GetString(1)) Then
                                _tenant = _reader.GetString(0)
                                _usuarioActivo = Convert.ToBoolean(_reader.GetValue(2))
                                _tenantActivo = Convert.ToBoolean(_reader.GetValue(3))
                                _coincidencias += 1
                                ' A second match already decides the outcome, so the remaining
                                ' rows are not read.
                                If _coincidencias > 1 Then
                                    Exit While
                                End If
                            End If
                        End While
                    End Using
                End Using
            End Using

            If _coincidencias <> 1 Then
                Dim _mensajeLogin As String
                If _coincidencias > 1 Then
                    _mensajeLogin = "Las credenciales coinciden con más de una cuenta. Comuníquese con el administrador."
                Else
                    _mensajeLogin = "Usuario o contraseña incorrectos."
                End If

                RenvoDor.Show(_mensajeLogin, vbExclamation, "Atención")
                ' The username is kept and only the password is cleared, so the user can retype it
                ' directly.
                tbContrasena.Clear()
                tbContrasena.Focus()
                Return
            End If

            If Not _tenantActivo Then
                RenvoDor.Show("El acceso a Nóminas ha sido desactivado por el administrador del sistema. Para más información, comuníquese con Grupo Ejemplo.", vbExclamation, "Atención")
                tbContrasena.Clear()
                tbContrasena.Focus()
                Return
            End If

            If Not _usuarioActivo Then
                RenvoDor.Show("Su cuenta de usuario está desactivada. Comuníquese con el administrador de su compañía.", vbExclamation, "Atención")
                tbContrasena.Clear()
                tbContrasena.Focus()
                Return
            End If

            UsuarioActual = usuario
            TenantActual = _tenant

            ' A failure to remember the login only shows a warning, and the login still goes on.
            ' When the box is unticked, the local file is deleted so the next start shows the form
            ' normally.
            If ck01.Checked Then
                Try
                    GuardarAutoLogin(usuario, _tenant)
                Catch ex As Exception
                    RenvoDor.Show("No se pudo recordar el acceso: " & ex.Message, vbExclamation, "Atención")
                End Try
            Else
                Dim _autoFilePath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Zenvorio", "Nominas", "AutoLogin.dat")
                If System.IO.File.Exists(_autoFilePath) Then
                    System.IO.File.Delete(_autoFilePath)
                End If
            End If
            ' If this throws, the outer Catch shows the connection message and the form stays
            ' open. UsuarioActual and TenantActual have already been set by then.
            CrearTokenLoginCompra(usuario, _tenant)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            RenvoDor.Show("Error al conectar con Nóminas Cloud: " & ex.Message, vbCritical, "Atención")
        End Try
    End Sub

    ''' <summary>
    ''' 32 random bytes become a 64-character uppercase hex string. The database receives only the
    ''' SHA-256 hex of that string, while the string itself is encrypted for the current Windows
    ''' user and written to AutoLogin.dat. IntentarAutoLogin repeats the same hashing to find the
    ''' row.
    ''' </summary>
    Private Sub GuardarAutoLogin(usuario As String, tenant As String)
        Dim _bytes(31) As Byte
        Using _rng = RandomNumberGenerator.Create()
            _rng.GetBytes(_bytes)
        End Using
        ' BitConverter gives "0A-FF-…" and removing the dashes leaves "0AFF…", which is 64
        ' characters for 32 bytes.
        Dim _password As String = BitConverter.ToString(_bytes).Replace("-", "")

        Dim _hash As String
        Using _sha = SHA256.Create()
            _hash = BitConverter.ToString(_sha.ComputeHash(Encoding.UTF8.GetBytes(_password))).Replace("-", "")
        End Using

        Dim _diasExpiracion As Integer
        ' The digits are taken from the combo text: "7 Días" gives 7, so expiry is UtcNow plus 7
        ' days. Text with no digits gives an empty match, the parse fails, and the value becomes
        ' 0, which stores NULL. The lookup query treats NULL as never expiring.
        If Not Integer.TryParse(Regex.Match(ComboBox1.Text, "\d+").Value, _diasExpiracion) Then _diasExpiracion = 0

        Using _con As New MySqlConnection(Database.GetMariaConStringSecurity())
            _con.Open()
            Dim _sql = "INSERT INTO nm_admin.nm_login_tokens (tenant_key,username,token_hash,expires_at) VALUES (@t,@u,@h,@e)"
            Using _cmd As New MySqlCommand(_sql, _con)
                _cmd.Parameters.AddWithValue("@t", tenant)
                _cmd.Parameters.AddWithValue("@u", usuario)
                _cmd.Parameters.AddWithValue("@h", _hash)
                ' CObj gives If() a common Object type, so DBNull and DateTime can both be
                ' returned.
                _cmd.Parameters.AddWithValue("@e", If(_diasExpiracion = 0, DBNull.Value, CObj(DateTime.UtcNow.AddDays(_diasExpiracion))))
                _cmd.ExecuteNonQuery()
            End Using
        End Using

        ' The file is written only after the insert succeeds, so a failed insert leaves any
        ' earlier file in place.
        Dim _carpeta As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Zenvorio", "Nominas")
        Directory.CreateDirectory(_carpeta)
        ' With CurrentUser scope, only the same Windows account can decrypt the file. Any other
        ' account makes Unprotect throw in IntentarAutoLogin.
        Dim _cifrado = ProtectedData.Protect(Encoding.UTF8.GetBytes(_password), Nothing, DataProtectionScope.CurrentUser)
        File.WriteAllBytes(Path.Combine(_carpeta, "AutoLogin.dat"), _cifrado)
    End Sub

    ''' <summary>
    ''' Same token scheme as GuardarAutoLogin, but with a fixed 12-hour expiry. The plain token is
    ''' kept only in memory, in TokenLoginCompra.
    ''' </summary>
    Private Sub CrearTokenLoginCompra(usuario As String, tenant As String)
        Dim _bytes(31) As Byte
        Using _rng = RandomNumberGenerator.Create()
            _rng.GetBytes(_bytes)
        End Using

        Dim _password As String = BitConverter.ToString(_bytes).Replace("-", "")

        Dim _hash As String
        Using _sha = SHA256.Create()
            _hash = BitConverter.ToString(_sha.ComputeHash(Encoding.UTF8.GetBytes(_password))).Replace("-", "")
        End Using

        Using _con As New MySqlConnection(Database.GetMariaConStringSecurity())
            _con.Open()
            Dim _sql = "INSERT INTO nm_admin.nm_login_tokens (tenant_key,username,token_hash,expires_at) VALUES (@t,@u,@h,@e)"
            Using _cmd As New MySqlCommand(_sql, _con)
                _cmd.Parameters.AddWithValue("@t", tenant)
                _cmd.Parameters.AddWithValue("@u", usuario)
                _cmd.Parameters.AddWithValue("@h", _hash)
                ' UTC is used because the lookup query compares expires_at with UTC_TIMESTAMP().
                _cmd.Parameters.AddWithValue("@e", DateTime.UtcNow.AddHours(12))
                _cmd.ExecuteNonQuery()
            End Using
        End Using
        TokenLoginCompra = _password
    End Sub

    ''' <summary>
    ''' Returns True only when the stored token matches a row that is not revoked and not expired,
    ''' and both the user and the tenant are active. A new 12-hour purchase token is issued on every
    ''' successful auto-login.
    ''' </summary>
    Private Function IntentarAutoLogin() As Boolean
        Dim _autoFilePath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Zenvorio", "Nominas", "AutoLogin.dat")
        ' Returns without touching Opacity, because Load hides the form only when this file
        ' exists.
        If Not File.Exists(_autoFilePath) Then Return False

        Try
            ' A file that is corrupt or belongs to another Windows user throws here. The Catch
            ' then shows the form and a message, and the file is kept.
            Dim _passwordBytes = ProtectedData.Unprotect(File.ReadAllBytes(_autoFilePath), Nothing, DataProtectionScope.CurrentUser)
            Dim _password As String = Encoding.UTF8.GetString(_passwordBytes)

            Dim _hash As String
            Using _sha = SHA256.Create()
                _hash = BitConverter.ToString(_sha.ComputeHash(Encoding.UTF8.GetBytes(_password))).Replace("-", "")
            End Using

            Using _con As New MySqlConnection(Database.GetMariaConStringSecurity())
                _con.Open()
                ' The COLLATE clauses make every join compare under one collation. LIMIT 1 takes
                ' the first matching token row.
                Dim _sql = "SELECT u.username,u.tenant_key,u.active,t.active FROM nm_admin.nm_login_tokens a INNER JOIN nm_admin.nm_users u ON u.tenant_key COLLATE utf8mb4_unicode_ci = a.tenant_key COLLATE utf8mb4_unicode_ci AND u.username COLLATE utf8mb4_unicode_ci = a.username COLLATE utf8mb4_unicode_ci INNER JOIN nm_admin.nm_tenants t ON t.tenant_key COLLATE utf8mb4_unicode_ci = a.tenant_key COLLATE utf8mb4_unicode_ci WHERE a.token_hash=@h AND a.revoked_at IS NULL AND (a.expires_at IS NULL OR a.expires_at>UTC_TIMESTAMP()) LIMIT 1"
                Using _cmd As New MySqlCommand(_sql, _con)
                    _cmd.Parameters.AddWithValue("@h", _hash)
                    Using _reader = _cmd.ExecuteReader()
                        If _reader.Read() Then
                            Dim _usuario As String = _reader.GetString(0)
                            Dim _tenant As String = _reader.GetString(1)
                            Dim _usuarioActivo As Boolean = Convert.ToBoolean(_reader.GetValue(2))
                            Dim _tenantActivo As Boolean = Convert.ToBoolean(_reader.GetValue(3))

                            ' An inactive tenant or user keeps the file, so the same check runs
                            ' again on the next start.
                            If Not _tenantActivo Then
                                Me.Opacity = 1
                                RenvoDor.Show("El acceso a Nóminas ha sido desactivado por el administrador del sistema. Para más información, comuníquese con Grupo Ejemplo.", vbExclamation, "Atención")
                                Return False
                            End If

                            If Not _usuarioActivo Then
                                Me.Opacity = 1
                                RenvoDor.Show("Su cuenta de usuario está desactivada. Comuníquese con el administrador de su compañía.", vbExclamation, "Atención")
                                Return False
                            End If

                            UsuarioActual = _usuario
                            TenantActual = _tenant
                            CrearTokenLoginCompra(_usuario, _tenant)
                            Return True
                        End If
                    End Using
                End Using
            End Using
            ' Reached only when no valid token row exists (unknown, revoked or expired). Deleting
            ' the file sends later starts straight to the manual form.
            File.Delete(_autoFilePath)
        Catch ex As Exception
            Me.Opacity = 1
            RenvoDor.Show("Error verificando Auto Login: " & ex.Message, vbExclamation, "Atención")
            Return False
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Returns the text between the first case-insensitive "key":" and the next quote, turning \/
    ''' into /. Example: {"url":"a\/b"} with key url gives a/b. It returns "" when the key is
    ''' missing or the closing quote is absent, and only quoted string values match.
    ''' </summary>
    Private Function ExtractJsonValue(json As String, key As String) As String
        Dim _searchKey As String = """" & key & """:"""
        Dim _startPos As Integer = json.IndexOf(_searchKey, StringComparison.OrdinalIgnoreCase)
        If _startPos < 0 Then Return ""
        _startPos += _searchKey.Length
        Dim _endPos As Integer = json.IndexOf("""", _startPos)
        If _endPos < 0 Then Return ""
        Return json.Substring(_startPos, _endPos - _startPos).Replace("\/", "/")
    End Function

    Private Sub ub1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Allows Tab, Enter, control keys, letters and digits, including accented letters. Every other
    ''' character is dropped.
    ''' </summary>
    Private Sub tbUser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbUser.KeyPress
        If e.KeyChar = vbTab OrElse e.KeyChar = vbCr Then Exit Sub
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Char.IsLetterOrDigit(e.KeyChar) Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub tbUser_KeyDown(sender As Object, e As KeyEventArgs) Handles tbUser.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops the Enter key from also reaching KeyPress.
            e.SuppressKeyPress = True
            TryLogin()
        End If
    End Sub

    ''' <summary>
    ''' Pasted text does not pass through KeyPress, so the text is run through
    ''' AimFunctions.SetOnlyAlphaNumeric again when focus leaves.
    ''' </summary>
    Private Sub tbUser_Validating(sender As Object, e As CancelEventArgs) Handles tbUser.Validating
        tbUser.Text = AimFunctions.SetOnlyAlphaNumeric(tbUser.Text)
    End Sub

    ''' <summary>
    ''' Enter logs in from the password box. Besides letters, digits and control keys, only the
    ''' symbols in the literal are accepted, so "!" is allowed and "-" is blocked.
    ''' </summary>
    Private Sub tbContrasena_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbContrasena.KeyPress

        If e.KeyChar = vbCr Then
            e.Handled = True
            TryLogin()
            Exit Sub
        End If

        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Char.IsLetterOrDigit(e.KeyChar) Then Exit Sub
        If "@#&*%!$^()".Contains(CStr(e.KeyChar)) Then Exit Sub
        e.Handled = True

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If tbContrasena.PasswordChar = "*" Then
            ' Assigning an empty string stores the null character, which the TextBox treats as no
            ' masking.
            tbContrasena.PasswordChar = ""
        Else
            tbContrasena.PasswordChar = "*"
        End If
        tbContrasena.Focus()
    End Sub

    Private Sub ck01_CheckedChanged(sender As Object, e As EventArgs) Handles ck01.CheckedChanged
        ComboBox1.Enabled = ck01.Checked
    End Sub

    Private Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The OK button beside the password box runs the same login as pressing Enter.
    ''' </summary>
    Private Sub ub02_Click(sender As Object, e As EventArgs) Handles ub02.Click
        TryLogin()
    End Sub

    ''' <summary>
    ''' Reads the username from the first line and the password from the second line of a fixed
    ''' local file, then runs TryLogin. Extra lines are ignored, and only the username is trimmed.
    ''' </summary>
    Private Sub ub03_Click(sender As Object, e As EventArgs) Handles ub03.Click

        Dim _filePath As String = My.Settings.ZenvorioPath("Aim.nmbo\InfoX\UserYPwd_Nominas\UserPwd_Nominas.txt")

        If Not File.Exists(_filePath) Then
            RenvoDor.Show("No existe el archivo de credenciales DEBUG.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        Dim _lineas() As String = File.ReadAllLines(_filePath)

        If _lineas.Length < 2 Then
            RenvoDor.Show("El archivo DEBUG debe contener usuario y contraseña en dos líneas.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        tbUser.Text = _lineas(0).Trim()
        tbContrasena.Text = _lineas(1)

        TryLogin()

    End Sub

    Private Sub ub04_Click(sender As Object, e As EventArgs) Handles ub04.Click
        ' Opens the recovery dialog modally, owned by this form, and Using disposes it once it
        ' closes.
        Using _dlg As New RecuperarAcceso
            _dlg.ShowDialog(Me)
        End Using
    End Sub

End Class
