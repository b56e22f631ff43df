Imports System.Net.Http
Imports System.Text
Imports System.Text.Json
Imports System.Windows.Forms
Imports Newtonsoft.Json

''' <summary>
''' Releases this computer's licence. On load it checks connectivity and reads the licence file,
''' disabling the button if either fails. On click, after confirmation, it rereads the file and
''' posts four licence fields as JSON. It deletes the local file only when the reply text contains
''' "DEACTIVATED".
''' </summary>
Public Class ValraNoDesactivar

    Private Sub ValraNoDesactivar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When this check fails the button stays disabled, so the click handler cannot run.
        If AutoUpdate.HasPortalAccess(4000) = False Then
            Label2.Text = "¡Aparentemente no hay conexión al Internet!"
            ub1.Enabled = False
        Else
            ' Nothing means there is no usable licence; the key shown here is the one sent on
            ' deactivation.
            Dim la = AimActivation.ReadValraNoFile
            If la Is Nothing Then
                lbStatusText.Text = "No existe una licencia válida."
                ub1.Enabled = False
            Else
                lbStatusText.Text = "Licencia Activa" + Environment.NewLine + Environment.NewLine + "Número: " + la.license_key
            End If
        End If
    End Sub

    Private Async Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        Dim pregunta = MessageBox.Show("¿Está seguro que desea desactivar esta licencia?" + Environment.NewLine + Environment.NewLine + "Luego tendrá que activarla nuevamente para utilizar este programa.", "Desactivación", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If pregunta = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            ' Reading the file again checks it as it stands at click time, not as it was on load.
            Dim la = AimActivation.ReadValraNoFile
            If la Is Nothing Then
                MessageBox.Show("No existe una licencia válida.", "Desactivación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The anonymous type takes each member's name, so the JSON keys are license_key,
            ' activation_password, product_code and machine_id.
            Dim acti = New With {la.license_key, la.activation_password, la.product_code, la.machine_id}
            Dim jsonString As String = JsonConvert.SerializeObject(acti)
            ' Create HttpClient
            Dim client As New HttpClient()
            ' Create StringContent with JSON data
            Dim content As New StringContent(jsonString, Encoding.UTF8, "application/json")
            ' Send the POST request asynchronously
            Dim response As HttpResponseMessage = Await client.PostAsync(My.Settings.LicenseServerUrl & "/api/deactivate", content)
            Dim resultado As String = Await response.Content.ReadAsStringAsync
            ' The reply text alone decides this, whatever the HTTP status. Any other reply is
            ' shown as-is and the file is kept.
            If resultado.Contains("DEACTIVATED") Then
                AimActivation.DeleteValraNoFile()
                Variables.Demo = "Si"
                MessageBox.Show("La Desactivación de esta Licencia ha sido completada.", "Desactivación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show(resultado, "Desactivación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' Request and read failures end here and leave the licence file in place.
            MessageBox.Show(ex.Message, "Desactivación", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
