Imports System.IO
Imports System.Net.Http
Imports System.Text
Imports System.Windows.Forms
Imports Newtonsoft.Json

''' <summary>
''' Activation runs in two server round trips from one click. First a status query with no nickname
''' decides whether the nickname box is needed, then the real activation request is sent. On success
''' the licence file is saved and the program exits for a restart.
''' </summary>
Public Class ValraNoActivateOnline
    Private Sub ValraNoActivateOnline_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The nickname box starts locked and empty, so a nickname can only be typed after the
        ' status query has answered NEW.
        tbNick.Enabled = False : tbNick.Text = ""
    End Sub

    ''' <summary>
    ''' Property names are lowercase with underscores so they match the JSON keys of the status
    ''' reply when Newtonsoft.Json deserializes it.
    ''' </summary>
    Private Class SecureStatusResponse
        Public Property valid As Boolean
        Public Property status As String
        Public Property message As String
        Public Property machine_nickname As String
    End Class
    ''' <summary>
    ''' Shape of the activation reply. Only valid, message and license_type are read afterwards.
    ''' </summary>
    Private Class SecureActivateResponse
        Public Property valid As Boolean
        Public Property status As String
        Public Property message As String
        Public Property machine_nickname As String
        Public Property product_code As String
        Public Property license_type As String
    End Class

    ''' <summary>
    ''' Serialized as-is to JSON for both requests, so these property names become the keys the
    ''' server receives.
    ''' </summary>
    Private Class SecureActivationRequest
        Public Property license_key As String
        Public Property activation_password As String
        Public Property product_code As String
        Public Property computer_name As String
        Public Property machine_nickname As String
        Public Property windows_user As String
        Public Property operating_system As String
        Public Property product_version As String
        Public Property machine_id As String
        Public Property system_uuid As String
        Public Property motherboard_serial As String
        Public Property processor_id As String
    End Class

    ''' <summary>
    ''' Gathers all fields fresh on each call, trimming the typed licence and password. It is called
    ''' twice per activation, with the nickname differing between calls, and any exception from the
    ''' hardware lookups falls to the catch in ActivateLicense.
    ''' </summary>
    Private Function GetActivationRequest(machineNickname As String) As SecureActivationRequest
        Return New SecureActivationRequest With {
            .license_key = txtLicenseID.Text.Trim(),
            .activation_password = txtPassword.Text.Trim(),
            .product_code = Variables.LicenseProductCode,
            .computer_name = Environment.MachineName,
            .machine_nickname = machineNickname,
            .windows_user = Environment.UserName,
            .operating_system = Environment.OSVersion.ToString(),
            .product_version = Variables.Revision,
            .machine_id = EFile.GetDeviceID(),
            .system_uuid = GetComputerInfo.GetSystemUUID(),
            .motherboard_serial = GetComputerInfo.GetMotherboardSerial(),
            .processor_id = GetComputerInfo.GetProcessorID()
        }
    End Function

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        MyBase.Close()
    End Sub

    ''' <summary>
    ''' Both fields must be non-blank after trimming before any network call is made. Each failed
    ''' check moves focus to the offending box.
    ''' </summary>
    Private Async Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        If txtLicenseID.Text.Trim() = "" Then
            MessageBox.Show("Entre su número de Licencia.", "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtLicenseID.Focus()
            Exit Sub
        End If

        If txtPassword.Text.Trim() = "" Then
            MessageBox.Show("Entre la Contraseña (password).", "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPassword.Focus()
            Exit Sub
        End If

        Await ActivateLicense()
    End Sub

    ''' <summary>
    ''' Enter pressed while the form has key focus starts activation just as the button does.
    ''' </summary>
    Private Sub ValraNoActivateOnline_KeyPress(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Keys.Enter = e.KeyCode Then
            Call ub2_Click(sender, e)
        End If
    End Sub

    Private Sub txtLicenseID_KeyPress(sender As Object, e As KeyEventArgs) Handles txtLicenseID.KeyDown
        If Keys.Enter = e.KeyCode Then
            Call ub2_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Clicking the picture toggles between masked and plain display of the password, then returns
    ''' focus to the box.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If txtPassword.PasswordChar = "*" Then
            txtPassword.PasswordChar = vbNullChar
            txtPassword.Focus()
        ElseIf txtPassword.PasswordChar = vbNullChar Then
            txtPassword.PasswordChar = "*"
            txtPassword.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Typed characters are forced to upper case, so the password is always uppercase when entered
    ''' by keyboard.
    ''' </summary>
    Private Sub txtPassword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassword.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Async Function ActivateLicense() As Task
        Try
            ' The status query sends an empty nickname. The server's reply decides which nickname
            ' the second request will carry.
            Dim activationRequest = GetActivationRequest(machineNickname:="")
            Dim jsonData = JsonConvert.SerializeObject(activationRequest)
            Using httpClient As New HttpClient()
                Dim content = New StringContent(jsonData, Encoding.UTF8, "application/json")
                Dim response = Await httpClient.PostAsync(My.Settings.LicenseServerUrl & "/api/validate/secureactivationstatus", content)
                Dim responseContent = Await response.Content.ReadAsStringAsync()
                Dim apiResult = JsonConvert.DeserializeObject(Of SecureStatusResponse)(responseContent)
                If apiResult Is Nothing Then
                    MessageBox.Show("No se recibió respuesta del servidor.", "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If
                ' valid False stops here and shows the server's own message.
                If Not apiResult.valid Then
                    MessageBox.Show(apiResult.message, "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If
                Dim machineNickname = ""
                ' For ACTIVE and REACTIVATE, the nickname already held by the server is shown
                ' read-only and reused. Any other status shows the server message and stops.
                Select Case apiResult.status.ToUpperInvariant()
                    Case "ACTIVE"
                        tbNick.Enabled = False : tbNick.Text = apiResult.machine_nickname : machineNickname = apiResult.machine_nickname
                    Case "REACTIVATE"
                        tbNick.Enabled = False : tbNick.Text = apiResult.machine_nickname : machineNickname = apiResult.machine_nickname
                    Case "NEW"
                        ' Both statements after Then belong to the If. The box is always unlocked,
                        ' but the method exits only when it is still blank. On the first click for
                        ' a NEW licence the user is sent to type a nickname, and a second click
                        ' repeats the status query and then uses the typed value.
                        tbNick.Enabled = True : If tbNick.Text.Trim() = "" Then tbNick.Focus() : Exit Function
                        machineNickname = tbNick.Text.Trim()
                    Case Else
                        MessageBox.Show(apiResult.message, "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Function
                End Select
                ' The request is rebuilt with the chosen nickname. Only this JSON is carried into
                ' the second Using block.
                activationRequest = GetActivationRequest(machineNickname)
                jsonData = JsonConvert.SerializeObject(activationRequest)
            End Using
            Using httpClient As New HttpClient()
                Dim content = New StringContent(jsonData, Encoding.UTF8, "application/json")
                Dim response = Await httpClient.PostAsync(My.Settings.LicenseServerUrl & "/api/validate/secureactivate", content)
                Dim responseContent = Await response.Content.ReadAsStringAsync()
                Dim apiResult = JsonConvert.DeserializeObject(Of SecureActivateResponse)(responseContent)
                If apiResult Is Nothing Then
                    MessageBox.Show("No se recibió respuesta del servidor.", "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If
                ' On success the licence file is written with the typed key and password, the
                ' product code, and the licence type returned by the server.
                If apiResult.valid Then
                    AimActivation.SaveValraNoFile(txtLicenseID.Text.Trim(), txtPassword.Text.Trim(), Variables.LicenseProductCode,
                                       apiResult.license_type)
                    ' Demo mode is switched off, and the warning file, if present, is removed
                    ' before the restart.
                    Variables.Demo = "No"
                    Variables.FileForWarning = My.Settings.ZenvorioPath("Aim.nmbo\AimPFiles\Imp84x.dll")
                    If IO.File.Exists(Variables.FileForWarning) Then IO.File.Delete(Variables.FileForWarning)
                    MessageBox.Show("Activación Completada. El programa se reiniciará.", "Activación", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    ' The restart flag is set before Application.Exit so it is already true when
                    ' the message loop ends.
                    Variables.RestartProgram = True
                    Application.Exit()
                Else
                    MessageBox.Show(apiResult.message, "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End Using
        Catch ex As Exception
            ' Any network, JSON or file error, including a status the reply left empty, ends
            ' activation here with the exception's message.
            MessageBox.Show(ex.Message, "Activación", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Function

End Class
