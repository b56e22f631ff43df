Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Resets a forgotten password in two steps against a remote service. ub03 posts the trimmed email
''' to the recovery request endpoint. ub01 checks the email, the 8-digit code, the new password and
''' its confirmation locally, then posts all three to the confirm endpoint. Each Async handler
''' disables its own button while its request is pending and re-enables it in Finally, so repeat
''' clicks cannot overlap. ub01 does not require ub03 to have run in this session, and it closes the
''' form with OK on success; UltraButton2 closes it with Cancel.
''' </summary>
Public Class RecuperarAcceso

    Private CodigoSolicitado As Boolean = False

    Private Sub RecuperarAcceso_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ub01.Enabled = True
        ub03.Enabled = True

        ' The length limit matches the exact 8-character check in ub01_Click, and clearing
        ' PasswordChar shows the code in plain text instead of the asterisk set at design time.
        tbCodigo.MaxLength = 8
        tbCodigo.UseSystemPasswordChar = False
        tbCodigo.PasswordChar = Nothing
        tbCodigo.Clear()
        tbNuevaContrasena.Clear()
        tbConfirmarContrasena.Clear()
        tbNuevaContrasena.UseSystemPasswordChar = True
        tbConfirmarContrasena.UseSystemPasswordChar = True

        tbEmail.Focus()

        ' With the design-time asterisk cleared, masking depends only on UseSystemPasswordChar.
        ' That lets PictureBox1_Click unmask both boxes by flipping that single property.
        tbNuevaContrasena.PasswordChar = Nothing
        tbConfirmarContrasena.PasswordChar = Nothing

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

        ' Both boxes take the inverse of the first box's state, so they stay masked or unmasked
        ' together.
        Dim value As Boolean = tbNuevaContrasena.UseSystemPasswordChar
        tbNuevaContrasena.UseSystemPasswordChar = Not value
        tbConfirmarContrasena.UseSystemPasswordChar = Not value

    End Sub

    Private Sub ub02_Click(sender As Object, e As EventArgs) Handles UltraButton2.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Async Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click

        Dim email As String = tbEmail.Text.Trim()
        Dim codigo As String = tbCodigo.Text.Trim()
        Dim nuevaContrasena As String = tbNuevaContrasena.Text

        If email = "" Then

            RenvoDor.Show("Entre su correo electrónico registrado.", MsgBoxStyle.Exclamation, "Atención")

            tbEmail.Focus()

            Exit Sub

        End If

        ' The character-range test accepts only ASCII 0–9. For example, "12345678" passes, while
        ' "1234567a" or "1234 5678" fail; only outer spaces are removed by Trim.
        If codigo.Length <> 8 OrElse Not codigo.All(Function(c) c >= "0"c AndAlso c <= "9"c) Then

            RenvoDor.Show("Entre el código de 8 dígitos recibido por email.", MsgBoxStyle.Exclamation, "Atención")

            tbCodigo.Focus()

            Exit Sub

        End If

        ' Accepts lengths from 4 to 128 inclusive, so 3 or 129 characters are rejected.
        If nuevaContrasena.Length < 4 OrElse nuevaContrasena.Length > 128 Then

            RenvoDor.Show("La contraseña debe tener al menos 4 caracteres.", MsgBoxStyle.Exclamation, "Atención")

            tbNuevaContrasena.Focus()

            Exit Sub

        End If

        ' Char.IsLetterOrDigit also admits non-ASCII letters such as ñ. For example, "Clave#1"
        ' passes, but "mi clave" fails on the space.
        If nuevaContrasena.Any(Function(c) Not Char.IsLetterOrDigit(c) AndAlso Not "@#&*%!$^()".Contains(c)) Then

            RenvoDor.Show("La contraseña contiene caracteres no permitidos.", MsgBoxStyle.Exclamation, "Atención")

            tbNuevaContrasena.Focus()

            Exit Sub

        End If

        If nuevaContrasena <> tbConfirmarContrasena.Text Then

            RenvoDor.Show("Las contraseñas no coinciden.", MsgBoxStyle.Exclamation, "Atención")

            tbConfirmarContrasena.Focus()

            Exit Sub

        End If

        ' Re-enabled in Finally whether the request succeeds, fails or throws.
        ub01.Enabled = False

        Try

            Dim jsonPayload As String = JsonConvert.SerializeObject(New With {
                .Email = email,
                .Code = codigo,
                .NewPassword = nuevaContrasena
            })

            Using httpClient As New HttpClient

                Using content As New StringContent(jsonPayload, System.Text.Encoding.UTF8, "application/json")

                    Using response As HttpResponseMessage = Await httpClient.PostAsync(My.Settings.PortalUrl & "/api/nominas/recovery/confirm", content)

                        ' The raw response body becomes the exception message, which the Catch
                        ' block shows after its prefix.
                        If Not response.IsSuccessStatusCode Then

                            Dim errorContent As String = Await response.Content.ReadAsStringAsync()
                            Throw New Exception(errorContent)

                        End If

                    End Using

                End Using

            End Using

            ' Reached only when no exception was thrown, after the response, content and client
            ' have been disposed.
            RenvoDor.Show("Contraseña actualizada correctamente.", MsgBoxStyle.Information, "Atención")

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception

            RenvoDor.Show("Error cambiando la contraseña: " & ex.Message, MsgBoxStyle.Critical, "Atención")

        Finally

            ub01.Enabled = True

        End Try

    End Sub

    Private Async Sub ub03_Click(sender As Object, e As EventArgs) Handles ub03.Click

        Dim email As String = tbEmail.Text.Trim()

        If email = "" Then

            RenvoDor.Show("Entre su correo electrónico registrado.", MsgBoxStyle.Exclamation, "Atención")

            tbEmail.Focus()

            Exit Sub

        End If

        ub03.Enabled = False

        Try

            Dim jsonPayload As String = JsonConvert.SerializeObject(New With {.Email = email})

            Using httpClient As New HttpClient

                Using content As New StringContent(jsonPayload, System.Text.Encoding.UTF8, "application/json")

                    Using response As HttpResponseMessage = Await httpClient.PostAsync(My.Settings.PortalUrl & "/api/nominas/recovery/request", content)

                        ' A 429 body is parsed as JSON and its "message" field is shown. If the
                        ' body is not valid JSON, Parse throws and the Catch block reports it;
                        ' Exit Sub still runs Finally.
                        If response.StatusCode = 429 Then

                            Dim responseContent As String = Await response.Content.ReadAsStringAsync()
                            Dim errorResponse As JObject

                            errorResponse = JObject.Parse(responseContent)

                            RenvoDor.Show(CStr(errorResponse("message")), MsgBoxStyle.Exclamation, "Atención")

                            Exit Sub

                        End If

                        If Not response.IsSuccessStatusCode Then

                            Dim errorContent As String = Await response.Content.ReadAsStringAsync()
                            Throw New Exception(errorContent)

                        End If

                    End Using

                End Using

            End Using

            ' Shown for every success status, whatever the body contains.
            RenvoDor.Show("Si el correo está registrado, recibirá un código de recuperación.", MsgBoxStyle.Information, "Atención")

            tbCodigo.Focus()

        Catch ex As Exception

            RenvoDor.Show("Error enviando la solicitud: " & ex.Message, MsgBoxStyle.Critical, "Atención")

        Finally

            ub03.Enabled = True

        End Try

    End Sub

End Class
