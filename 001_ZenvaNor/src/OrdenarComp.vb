Imports System.Net.Http
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Globalization

''' <summary>
''' Lets the user pick extra companies, extra users and a backup plan, keeps a running total in
''' tbTotal, and then runs a two-step purchase against the checkout service.
''' ProcesarOrdenPayPalAsync trades the login token for a one-time purchase token, creates the
''' order, checks that the returned payment link is an HTTPS PayPal address, opens it in a private
''' browser window and starts TimerSeguimiento. Each tick posts the tracking token and order id
''' until the order reports COMPLETED, then closes the browser window it launched and closes the
''' form with DialogResult.OK. The tracking fields are written by order creation and only read by
''' the timer, so polling cannot begin before an order exists.
''' </summary>
Public Class OrdenarComp

    ''' <summary>
    ''' Purchase token from CrearSesion; it is cleared before each attempt and again once the order
    ''' is created, so it only holds a value between the two requests.
    ''' </summary>
    Private TokenSesionCompra As String = ""
    ''' <summary>
    ''' Order id and tracking token come from the CrearOrden response; the tick handler does nothing
    ''' while either is still unset.
    ''' </summary>
    Private OrdenIdSeguimiento As Long = 0
    Private TokenSeguimiento As String = ""
    ''' <summary>
    ''' Polls every 3 seconds; it is started only after the browser opens and stopped on completion
    ''' or on any error.
    ''' </summary>
    Private WithEvents TimerSeguimiento As New Timer With {.Interval = 3000}
    ''' <summary>
    ''' Guards against overlapping checks, because the tick handler yields at each Await while the
    ''' timer keeps firing.
    ''' </summary>
    Private ConsultandoEstado As Boolean = False
    ''' <summary>
    ''' Stays Nothing when the link was opened through the shell, so on completion there is no
    ''' window to close.
    ''' </summary>
    Private ProcesoPayPal As Process = Nothing
    ''' <summary>
    ''' Set only after the order is created, and used only to add the backup line to the completion
    ''' message.
    ''' </summary>
    Private OrdenIncluyeBackup As Boolean = False

    ''' <summary>
    ''' Replaces the designer's day labels with whole numbers from 5 to 100, so SelectedItem is
    ''' always a boxed Integer; DropDownList stops typed values, and index -1 means no user quantity
    ''' is chosen.
    ''' </summary>
    Private Sub OrdenarComp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        For i = 5 To 100
            ComboBox1.Items.Add(i)
        Next
        ComboBox1.SelectedIndex = -1
        tbTotal.ReadOnly = True

        ' With the designer defaults (no companies, no users, the included backup) this shows
        ' $0.00.
        ActualizarTotal()
    End Sub

    ''' <summary>
    ''' Shared handler for every option, so any change recomputes the total; a radio switch fires
    ''' twice (one off, one on), which only repeats the calculation.
    ''' </summary>
    Private Sub Opciones_CheckedChanged(sender As Object, e As EventArgs) Handles rb01.CheckedChanged, rb02.CheckedChanged, rb03.CheckedChanged, rb04.CheckedChanged, rb05.CheckedChanged,
                                                                            rbU01.CheckedChanged, rbU02.CheckedChanged, rbU03.CheckedChanged, rbU04.CheckedChanged, rbU05.CheckedChanged, rbU06.CheckedChanged,
                                                                            rbB01.CheckedChanged, rbB02.CheckedChanged, rbB03.CheckedChanged,
                                                                            ComboBox1.SelectedIndexChanged

        ' Choosing a quantity forces the open-quantity option on; that option's own change
        ' re-enters here but matches neither branch, so no loop forms.
        If sender Is ComboBox1 Then
            If ComboBox1.SelectedIndex >= 0 Then
                rbU01.Checked = False
                rbU02.Checked = False
                rbU03.Checked = False
                rbU04.Checked = False
                rbU05.Checked = True
            End If
        ElseIf sender Is rbU01 OrElse sender Is rbU02 OrElse sender Is rbU03 OrElse sender Is rbU04 OrElse sender Is rbU06 Then
            If DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraRadioButton).Checked Then
                ComboBox1.SelectedIndex = -1
            End If
        End If


        ActualizarTotal()
    End Sub

    ''' <summary>
    ''' Adds one price from each group. Example: 20 companies (45) + rbU05 with 10 users (10 × 99 =
    ''' 990) + premium backup (24.95) = 1059.95, shown as "$1,059.95".
    ''' </summary>
    Private Sub ActualizarTotal()
        Dim total As Decimal = 0

        If rb01.Checked Then
            total += 35
        ElseIf rb02.Checked Then
            total += 45
        ElseIf rb03.Checked Then
            total += 70
        ElseIf rb04.Checked Then
            total += 99
        End If

        If rbU01.Checked Then
            total += 189
        ElseIf rbU02.Checked Then
            total += 318
        ElseIf rbU03.Checked Then
            total += 417
        ElseIf rbU04.Checked Then
            total += 476
        ElseIf rbU05.Checked AndAlso ComboBox1.SelectedIndex >= 0 Then
            total += (CType(ComboBox1.SelectedItem, Integer) * 99)
        End If

        If rbB02.Checked Then
            total += 19.95D
        ElseIf rbB03.Checked Then
            total += 24.95D
        End If

        ' en-US is fixed because ProcesarOrdenPayPalAsync parses this same text back with the same
        ' culture.
        tbTotal.Text = total.ToString("$#,##0.00", CultureInfo.GetCultureInfo("en-US"))
    End Sub

    ''' <summary>
    ''' The order sends these counts and the plan code, not the shown total, so each mapping must
    ''' match the prices in ActualizarTotal.
    ''' </summary>
    Private Function ObtenerCantidadCompanias() As Integer
        If rb01.Checked Then Return 10
        If rb02.Checked Then Return 20
        If rb03.Checked Then Return 40
        If rb04.Checked Then Return 100
        Return 0
    End Function

    Private Function ObtenerCantidadUsuarios() As Integer
        If rbU01.Checked Then Return 1
        If rbU02.Checked Then Return 2
        If rbU03.Checked Then Return 3
        If rbU04.Checked Then Return 4
        ' Returns 0 when the open option is checked but no quantity is chosen;
        ' ProcesarOrdenPayPalAsync rejects that case before ordering.
        If rbU05.Checked AndAlso ComboBox1.SelectedIndex >= 0 Then Return CType(ComboBox1.SelectedItem, Integer)
        Return 0
    End Function

    Private Function ObtenerPlanBackup() As String
        If rbB02.Checked Then Return "MEJORADO"
        If rbB03.Checked Then Return "PREMIUM"
        Return "BASICO"
    End Function

    ''' <summary>
    ''' Tries Chrome under Program Files, then the x86 folder, then Edge in the reverse folder
    ''' order, taking the first executable found.
    ''' </summary>
    Private Sub AbrirPayPal(url As String)
        Dim chromePaths = {
    IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Google\Chrome\Application\chrome.exe"),
    IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86), "Google\Chrome\Application\chrome.exe")
}

        Dim edgePaths = {
    IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86), "Microsoft\Edge\Application\msedge.exe"),
    IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Microsoft\Edge\Application\msedge.exe")
}

        Dim browserPath As String = ""
        Dim privateArgs As String = ""

        For Each p In chromePaths
            If IO.File.Exists(p) Then
                browserPath = p
                privateArgs = "--incognito"
                Exit For
            End If
        Next

        If browserPath = "" Then
            For Each p In edgePaths
                If IO.File.Exists(p) Then
                    browserPath = p
                    privateArgs = "--inprivate"
                    Exit For
                End If
            Next
        End If

        ' With neither browser found, the shell opens the link in the default browser and no
        ' process is kept.
        If browserPath = "" Then
            ProcesoPayPal = Nothing
            Dim psi As New ProcessStartInfo(url) With {
        .UseShellExecute = True
    }
            Process.Start(psi)
            Exit Sub
        End If

        ' A new profile folder per purchase makes the browser start its own instance instead of
        ' handing the link to one already open, so the returned process owns the payment window.
        Dim tempProfile = IO.Path.Combine(IO.Path.GetTempPath(), "AimPayPal-" & Guid.NewGuid().ToString("N"))
        Dim args As String = $"--user-data-dir=""{tempProfile}"" --new-window {privateArgs} ""{url}"""

        ProcesoPayPal = Process.Start(New ProcessStartInfo(browserPath, args) With {
    .UseShellExecute = True
})
    End Sub

    Private Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click
        Me.Close()
    End Sub

    Private Async Function ProcesarOrdenPayPalAsync() As Task
        Dim total As Decimal
        ' Parses tbTotal back from text; "$0.00" means nothing payable was chosen.
        If Not Decimal.TryParse(tbTotal.Text, NumberStyles.Currency, CultureInfo.GetCultureInfo("en-US"), total) OrElse total <= 0 Then
            RenvoDor.Show("Debe seleccionar compañías, usuarios o un plan de backup de pago.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
            Exit Function
        End If

        ' Needed because ActualizarTotal adds nothing for an open quantity with no number, so a
        ' positive total from other groups would otherwise pass.
        If rbU05.Checked AndAlso ComboBox1.SelectedIndex < 0 Then
            RenvoDor.Show("Seleccione la cantidad de usuarios de la suscripción.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
            Exit Function
        End If

        Dim tokenLogin As String = LoginScreen.TokenLoginCompra
        Dim cantidadCompanias As Integer = ObtenerCantidadCompanias()
        Dim cantidadUsuarios As Integer = ObtenerCantidadUsuarios()
        Dim planBackup As String = ObtenerPlanBackup()

        ' The login token must be exactly 64 hex characters, which also keeps it safe to
        ' concatenate into the JSON body.
        If String.IsNullOrWhiteSpace(tokenLogin) OrElse Not Regex.IsMatch(tokenLogin, "^[A-Fa-f0-9]{64}$") Then
            RenvoDor.Show("No existe una sesión válida para realizar la compra.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
            Exit Function
        End If

        ' Blocks a second click while the requests are awaited; Finally enables the button again
        ' on success and on failure alike.
        ub02.Enabled = False
        TokenSesionCompra = ""
        OrdenIncluyeBackup = False

        Try
            Dim urlToken As String = My.Settings.CheckoutUrl & "/api/NominasCheckout/CrearSesion"
            Dim bodyToken As String = "{""TokenLogin"":""" & tokenLogin & """}"

            Using clientToken As New HttpClient()
                Using contentToken As New StringContent(bodyToken, Encoding.UTF8, "application/json")
                    Using responseToken As HttpResponseMessage = Await clientToken.PostAsync(urlToken, contentToken)
                        Dim jsonTokenResponse As String = Await responseToken.Content.ReadAsStringAsync()

                        If Not responseToken.IsSuccessStatusCode Then
                            Throw New Exception("No se pudo validar la sesión de compra. " & responseToken.StatusCode.ToString())
                        End If

                        ' Only a 64-hex-character token value is accepted; anything else aborts
                        ' before an order is created.
                        Dim matchToken As Match = Regex.Match(jsonTokenResponse, """token""\s*:\s*""([A-Fa-f0-9]{64})""")
                        If Not matchToken.Success Then
                            Throw New Exception("El servidor no devolvió un token válido.")
                        End If

                        TokenSesionCompra = matchToken.Groups(1).Value
                    End Using
                End Using
            End Using

            If String.IsNullOrWhiteSpace(TokenSesionCompra) Then
                Throw New Exception("No se pudo iniciar la compra.")
            End If

            Dim url As String = My.Settings.CheckoutUrl & "/api/NominasCheckout/CrearOrden"
            ' Built by concatenation; every value is an Integer, a fixed plan code or a hex token,
            ' so none needs escaping.
            Dim body As String = "{""TokenCompra"":""" & TokenSesionCompra & """,""Companias"":" & cantidadCompanias & ",""Usuarios"":" & cantidadUsuarios & ",""PlanBackup"":""" & planBackup & """}"

            Using client As New HttpClient()
                Using content As New StringContent(body, Encoding.UTF8, "application/json")
                    Using response As HttpResponseMessage = Await client.PostAsync(url, content)
                        Dim jsonResponse As String = Await response.Content.ReadAsStringAsync()

                        If Not response.IsSuccessStatusCode Then
                            Throw New Exception("No se pudo crear la orden: " & jsonResponse)
                        End If

                        Dim matchOrdenId As Match = Regex.Match(jsonResponse, """ordenId""\s*:\s*(\d+)")
                        If Not matchOrdenId.Success Then
                            Throw New Exception("El servidor no devolvió un número de orden válido.")
                        End If

                        OrdenIdSeguimiento = Long.Parse(matchOrdenId.Groups(1).Value)

                        Dim matchTokenSeguimiento As Match = Regex.Match(jsonResponse, """tokenSeguimiento""\s*:\s*""([A-Fa-f0-9]{64})""")
                        If Not matchTokenSeguimiento.Success Then
                            Throw New Exception("El servidor no devolvió el token de seguimiento.")
                        End If

                        TokenSeguimiento = matchTokenSeguimiento.Groups(1).Value

                        Dim match As Match = Regex.Match(jsonResponse, """urlPayPal""\s*:\s*""([^""]+)""")
                        If Not match.Success Then
                            Throw New Exception("El servidor no devolvió el enlace de PayPal.")
                        End If

                        Dim urlPayPal As String = match.Groups(1).Value

                        Dim paypalUri As Uri = Nothing
                        ' Requires HTTPS and a host of paypal.com or one ending in ".paypal.com",
                        ' so a host such as xpaypal.com is refused.
                        If Not Uri.TryCreate(urlPayPal, UriKind.Absolute, paypalUri) OrElse
                           Not paypalUri.Scheme = Uri.UriSchemeHttps OrElse
                           (paypalUri.Host <> "paypal.com" AndAlso Not paypalUri.Host.EndsWith(".paypal.com")) Then
                            Throw New Exception("El enlace recibido no pertenece a PayPal.")
                        End If

                        OrdenIncluyeBackup = (planBackup <> "BASICO")
                        TokenSesionCompra = ""

                        ' The browser opens before polling starts; any failure above this point
                        ' leaves the timer stopped.
                        AbrirPayPal(urlPayPal)
                        TimerSeguimiento.Start()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show("Error iniciando la compra: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atención")
        Finally
            ub02.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Each tick sends one status request and only acts on a COMPLETED state.
    ''' </summary>
    Private Async Sub TimerSeguimiento_Tick(sender As Object, e As EventArgs) Handles TimerSeguimiento.Tick
        ' Skips a tick while the previous check is still waiting or before an order exists.
        If ConsultandoEstado OrElse OrdenIdSeguimiento <= 0 OrElse TokenSeguimiento = "" Then Exit Sub
        ConsultandoEstado = True

        Try
            Dim url As String = My.Settings.CheckoutUrl & "/api/NominasCheckout/ConsultarEstadoOrden"
            Dim body As String = "{""TokenSeguimiento"":""" & TokenSeguimiento & """,""OrdenId"":" & OrdenIdSeguimiento & "}"

            Using client As New HttpClient()
                Using content As New StringContent(body, Encoding.UTF8, "application/json")
                    Using response As HttpResponseMessage = Await client.PostAsync(url, content)
                        ' A failed status call or any other state just waits for the next tick;
                        ' Finally still clears ConsultandoEstado on these early exits.
                        If Not response.IsSuccessStatusCode Then Exit Sub
                        Dim jsonResponse As String = Await response.Content.ReadAsStringAsync()
                        If Not Regex.IsMatch(jsonResponse, """estado""\s*:\s*""COMPLETED""", RegexOptions.IgnoreCase) Then Exit Sub
                    End Using
                End Using
            End Using

            ' Stopped before any UI so no further ticks arrive while the message is shown.
            TimerSeguimiento.Stop()

            If ProcesoPayPal IsNot Nothing Then
                ' HasExited and CloseMainWindow can throw if the process is gone, and that must
                ' not block the success path.
                Try
                    If Not ProcesoPayPal.HasExited Then
                        ProcesoPayPal.CloseMainWindow()
                    End If
                Catch
                End Try

                ProcesoPayPal.Dispose()
                ProcesoPayPal = Nothing
            End If

            Dim mensaje As String = "Su orden fue completada correctamente."
            If OrdenIncluyeBackup Then
                mensaje &= vbCrLf & "El pago del plan de backup fue confirmado."
            End If
            mensaje &= vbCrLf & vbCrLf & "Si el navegador se quedó abierto, puede cerrarlo."

            ' Raises the form above the browser so the message is seen, and drops TopMost once it
            ' is dismissed.
            Me.TopMost = True
            Me.Activate()
            Me.BringToFront()

            RenvoDor.ShowOwned(Me, mensaje, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atención")

            Me.TopMost = False
            ' The caller sees OK only after a confirmed COMPLETED state.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Any exception ends polling for this order; the user has to start the purchase again.
            TimerSeguimiento.Stop()
            RenvoDor.Show("No se pudo verificar el estado de la compra: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
        Finally
            ConsultandoEstado = False
        End Try
    End Sub

    ''' <summary>
    ''' Async Sub so the UI thread stays free during the requests; ProcesarOrdenPayPalAsync catches
    ''' its own errors.
    ''' </summary>
    Private Async Sub ub02_Click(sender As Object, e As EventArgs) Handles ub02.Click
        Await ProcesarOrdenPayPalAsync()
    End Sub

End Class
