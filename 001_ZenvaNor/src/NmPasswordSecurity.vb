Imports System.Security.Cryptography

' Passwords of nm_admin.nm_users: only a salted hash is stored (password_hash), one string
' "pbkdf2_sha256$<iterations>$<salt base64>$<hash base64>" (PBKDF2 with HMAC-SHA256, 16-byte salt,
' 32-byte hash).
Public Class NmPasswordSecurity

    Private Const Iteraciones As Integer = 100000

    ''' <summary>The string to store for a new password; a new random salt each time.</summary>
    Public Shared Function GenerarPasswordHash(ByVal password As String) As String
        Dim salt(15) As Byte
        Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            rng.GetBytes(salt)
        End Using
        Return "pbkdf2_sha256$" & Iteraciones & "$" & Convert.ToBase64String(salt) & "$" & Convert.ToBase64String(Derivar(password, salt, Iteraciones))
    End Function

    ''' <summary>True when password gives the stored hash; False for any other or malformed string.</summary>
    Public Shared Function VerificarPassword(ByVal password As String, ByVal almacenado As String) As Boolean
        Try
            Dim p() As String = If(almacenado, "").Split("$"c)
            If p.Length <> 4 OrElse p(0) <> "pbkdf2_sha256" Then Return False
            Dim iter As Integer = Integer.Parse(p(1), Globalization.CultureInfo.InvariantCulture)
            If iter < 1 Then Return False
            Dim esperado() As Byte = Convert.FromBase64String(p(3))
            Dim calculado() As Byte = Derivar(password, Convert.FromBase64String(p(2)), iter, esperado.Length)
            ' Every byte is compared, so the time taken does not tell where they differ.
            Dim dif As Integer = esperado.Length Xor calculado.Length
            For k As Integer = 0 To Math.Min(esperado.Length, calculado.Length) - 1
                dif = dif Or (esperado(k) Xor calculado(k))
            Next
            Return dif = 0 AndAlso esperado.Length > 0
        Catch ex As FormatException
            Return False
        End Try
    End Function

    Private Shared Function Derivar(ByVal password As String, ByVal salt() As Byte, ByVal iter As Integer, Optional ByVal largo As Integer = 32) As Byte()
        Using kdf As New Rfc2898DeriveBytes(Text.Encoding.UTF8.GetBytes(If(password, "")), salt, iter, HashAlgorithmName.SHA256)
            Return kdf.GetBytes(largo)
        End Using
    End Function

End Class
