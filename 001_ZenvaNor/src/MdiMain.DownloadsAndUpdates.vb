Imports System.Threading
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTree
Imports svrControles
Imports System.IO
Imports Ionic.Zip
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Text.Json

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements IMessageFilter

    ''' <summary>
    ''' Refreshes the local file with a conditional GET, so the body is downloaded and written only
    ''' when the server copy is newer than the local one. Any error, including the 5-second timeout,
    ''' is swallowed and the existing local file stays as it was.
    ''' </summary>
    Private Async Function DownloadLatestPMDatFile() As Task
        Try
            Using client As New HttpClient()
                client.Timeout = TimeSpan.FromSeconds(5)

                Using request As New HttpRequestMessage(HttpMethod.Get, My.Settings.FileServerUrl & "/Patches/Aim_Maximos_File.nbo")

                    ' If file already exists add IF-MODIFIED-SINCE to the http header
                    If File.Exists(My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo")) Then
                        request.Headers.IfModifiedSince = File.GetLastWriteTimeUtc(My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo"))
                    End If

                    ' ResponseHeadersRead returns as soon as the headers arrive, so a 304 or an
                    ' error status is handled before any body is read.
                    Using response = Await client.SendAsync(request, HttpCompletionOption.ResponseHeadersRead)

                        ' A 304 response means the local copy is current, so the file is left
                        ' untouched.
                        If response.StatusCode = Net.HttpStatusCode.NotModified Then
                            Return
                        End If

                        If Not response.IsSuccessStatusCode Then
                            Return
                        End If

                        ' =========================
                        ' Download new file
                        ' =========================
                        Dim fileBytes() As Byte = Await response.Content.ReadAsByteArrayAsync()
                        ' Replaces the whole file. If the server sends no Last-Modified, the file
                        ' keeps the time of this write as its date.
                        File.WriteAllBytes(My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo"), fileBytes)

                        ' Set local file last modified date to match server
                        If response.Content.Headers.LastModified.HasValue Then
                            File.SetLastWriteTimeUtc(
                            My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo"),
                            response.Content.Headers.LastModified.Value.UtcDateTime)
                        End If

                    End Using

                End Using
            End Using
        Catch
            ' Ignore errors
        End Try
    End Function


    ''' <summary>
    ''' Snapshots the current company globals before the picker opens and restores them if
    ''' OpenCompany leaves CompOn false. The company is recorded as recent only after a successful
    ''' open.
    ''' </summary>
    Private Async Sub OpenCompanyProc()
        Try
            If TieneOtraCompaniaAutorizada() = False Then
                RenvoDor.Show("No existen otras compañías autorizadas para abrir.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If
        Catch ex As Exception
            ' Any failure in the authorization check aborts before the globals are copied or the
            ' picker is shown.
            MessageBox.Show(ex.ToString, "ERROR SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' These copies are the only way back to the previous company if the new one fails to open.
        Dim copia_udir, copia_ucom, copia_companyinuse As String

        copia_udir = Udir
        copia_ucom = UCom
        copia_companyinuse = CompanyInUse

        Using frm As New OpenCustomer
            ' Cancelling the picker leaves the current company and its globals unchanged.
            If frm.ShowDialog <> DialogResult.OK Then Exit Sub
        End Using
        Await OpenCompany()

        If CompOn = False Then
            Udir = copia_udir
            UCom = copia_ucom
            CompanyInUse = copia_companyinuse
        Else
            ' --- Solo guardar si NO es diagnóstico ---
            If Not UCom.StartsWith("aimdiag_", StringComparison.OrdinalIgnoreCase) Then
                Try
                    ' A failure to record the company is ignored, and the newly opened company
                    ' stays open.
                    MRU_Manager.RegistrarCompaniaReciente(UCom)
                Catch
                End Try
            End If
            MainScreen.SetCompaniasPrevias()
        End If
    End Sub

    ''' <summary>
    ''' Runs the update check off the UI thread and prompts once an update is ready. After the
    ''' prompt the timer is not restarted, so it does not prompt again.
    ''' </summary>
    Private Async Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        ' If we already downloaded an update, don't bother checking again

        If My.Application.UpdateReadyToInstall Then
            Timer4.Stop()
            Exit Sub
        End If

        ' Stopping before the await keeps further ticks from starting overlapping checks while
        ' this one runs.
        Timer4.Stop()

        ' Check if there’s a newer version
        Await Task.Run(Function() As Boolean   ' Check asynchronously
            ' The returned value is discarded. The decision below reads UpdateReadyToInstall
            ' instead.
            Return My.Application.CheckForUpdates(True)
        End Function)

        If My.Application.UpdateReadyToInstall Then
            ' MsgId must be set before ShowErrorDialog, which is given only the form.
            MsgId = "HacerUpdateNowOrThen"
            ShowErrorDialog(Me)

        Else
            ' Otherwise, keep checking
            Timer4.Start()
        End If
    End Sub

End Class
