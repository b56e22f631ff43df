Imports System.IO
Imports System.Net
Imports System.Threading.Tasks

Public Class AutoUpdate
    ''' <summary>
    ''' Name of the version file, appended to the remote base folder in RunUpdate to form the URL
    ''' that is downloaded.
    ''' </summary>
    Public Shared sfile As String = "version.txt"

    Public Shared ReadOnly Property PortalTestUrl As String
        Get
            Return My.Settings.FileServerUrl & "/NM27/version.txt"
        End Get
    End Property

    ''' <summary>
    ''' Sends a HEAD request to PortalTestUrl and treats any 2xx or 3xx status as reachable.
    ''' GetResponse raises an exception for 4xx and 5xx, and for timeouts or DNS errors, so each of
    ''' those lands in the Catch and returns False. The process-wide SecurityProtocol is changed as
    ''' a side effect.
    ''' </summary>
    Public Shared Function HasPortalAccess(Optional timeoutMs As Integer = 1000) As Boolean
        Try
            ' Fuerza TLS
            System.Net.ServicePointManager.SecurityProtocol =
            SecurityProtocolType.Tls Or
            SecurityProtocolType.Tls11 Or
            SecurityProtocolType.Tls12

            Dim req As HttpWebRequest = CType(WebRequest.Create(PortalTestUrl), HttpWebRequest)
            req.Method = "HEAD"
            ' The same timeoutMs, 1000 by default, limits both getting the response and any read
            ' or write on the stream.
            req.Timeout = timeoutMs
            req.ReadWriteTimeout = timeoutMs
            req.AllowAutoRedirect = True
            req.Proxy = WebRequest.DefaultWebProxy
            req.Credentials = CredentialCache.DefaultCredentials
            req.AutomaticDecompression = DecompressionMethods.GZip Or DecompressionMethods.Deflate
            Using resp As HttpWebResponse = CType(req.GetResponse(), HttpWebResponse)
                Dim code As Integer = resp.StatusCode
                ' For example, 200 or 304 gives True. Codes of 400 and up normally never reach
                ' this line, because GetResponse has already thrown.
                Return (code >= 200 AndAlso code < 400)
            End Using
        Catch
            Return False
        End Try
    End Function

    Public Shared Sub UpdateNow()
        Dim au As New AutoUpdate()
        Dim remoteBase As String = My.Settings.FileServerUrl & "/NM27"
        ' Llama al verificador existente con la ruta por defecto
        au.RunUpdate(remoteBase)
    End Sub

    ''' <summary>
    ''' Reads "&lt;version&gt;|&lt;message&gt;" from the remote folder and compares it with
    ''' Application.ProductVersion. When the remote version is newer, it starts a background task
    ''' that downloads the exe and zip into PatchDir. The method returns as soon as the task starts
    ''' and never waits for it, so callers cannot tell whether the download worked.
    ''' </summary>
    Public Sub RunUpdate(ByVal RemotePath As String)
        ' fuerza TLS
        Net.ServicePointManager.SecurityProtocol = _
        Net.SecurityProtocolType.Tls Or
        Net.SecurityProtocolType.Tls11 Or
        Net.SecurityProtocolType.Tls12

        Dim versionPath As String =
        If(RemotePath.EndsWith("/"), RemotePath, RemotePath & "/")
        ' PatchDir must exist before the downloads write their .tmp files into it. CreateDirectory
        ' does nothing if the folder is already there.
        Directory.CreateDirectory(PatchDir)

        ' Any network, stream or file error in the version check ends here silently, so a failed
        ' check never stops the caller.
        Try
            Using WC As New WebClient()
                ' Descarga version.txt (formato: "<version>|<mensaje opcional>")
                Using streamReader As New IO.StreamReader(WC.OpenRead(versionPath & sfile))
                    Dim txt As String = streamReader.ReadToEnd()
                    If String.IsNullOrWhiteSpace(txt) Then Exit Sub

                    Dim parts = txt.Trim().Split(New Char() {"|"c}, StringSplitOptions.None)
                    Dim remoteVer As String = parts(0).Trim()

                    ' Parseo seguro con System.Version (acepta N.N, N.N.N.N, etc.)
                    Dim vRemota As Version
                    Try
                        ' A remote version that cannot be parsed becomes 0.0.0.0. That can never
                        ' be greater than the local version, so no download happens.
                        vRemota = New Version(remoteVer)
                    Catch
                        vRemota = New Version(0, 0, 0, 0)
                    End Try

                    Dim vLocal As Version
                    Try
                        vLocal = New Version(Application.ProductVersion)
                    Catch
                        vLocal = New Version(0, 0, 0, 0)
                    End Try

                    If vRemota > vLocal Then
                        ' ====== Rutas finales y de staging ======
                        Dim exeUpdateFinal As String = IO.Path.Combine(PatchDir, "nmpr2027update.exe")
                        Dim zipUpdateFinal As String = IO.Path.Combine(PatchDir, "nmpr2027update.zip")

                        Dim exeUpdateTmp As String = exeUpdateFinal & ".tmp"
                        Dim zipUpdateTmp As String = zipUpdateFinal & ".tmp"

                        Dim exeUrl As String = versionPath & "nmpr2027update.exe"
                        Dim zipUrl As String = versionPath & "nmpr2027update.zip"

                        ' Limpia residuos previos
                        Try
                            ' Removes leftovers from an interrupted earlier run so each download
                            ' starts clean. Deletion errors are ignored so the update can still go
                            ' ahead.
                            If File.Exists(zipUpdateTmp) Then File.Delete(zipUpdateTmp)
                            If File.Exists(exeUpdateTmp) Then File.Delete(exeUpdateTmp)
                            If File.Exists(zipUpdateFinal) Then File.Delete(zipUpdateFinal)
                        Catch : End Try

                        ' ====== Descarga en segundo plano (UI no se congela) ======
                        Task.Run(Sub()
                                     ' Runs on a thread-pool task so the caller's thread is not
                                     ' blocked by the downloads. Every exception is caught inside
                                     ' the lambda, so none goes unobserved.
                                     Try
                                         ' OJO: una sola instancia WC; para dos descargas, usa otra WC en el Task
                                         Using WC2 As New WebClient()
                                             ' A new WebClient is needed because WC belongs to the
                                             ' outer Using and is disposed when RunUpdate returns,
                                             ' while this task may still be running. The exe and
                                             ' zip download in sequence, and an exception in
                                             ' either one skips the moves below.
                                             WC2.DownloadFile(exeUrl, exeUpdateTmp)
                                             WC2.DownloadFile(zipUrl, zipUpdateTmp)
                                         End Using

                                         ' Mover a nombre final SOLO si ambas descargas fueron bien
                                         If File.Exists(zipUpdateFinal) Then File.Delete(zipUpdateFinal)
                                         If File.Exists(exeUpdateFinal) Then File.Delete(exeUpdateFinal)
                                         ' Existing final files are replaced only after both temp
                                         ' files are complete. A failed download therefore leaves
                                         ' the previous exe in place.
                                         File.Move(exeUpdateTmp, exeUpdateFinal)

                                         File.Move(zipUpdateTmp, zipUpdateFinal)
                                     Catch
                                         ' Removes the partial .tmp files after a failure so the
                                         ' next run starts from scratch.
                                         Try
                                             If File.Exists(exeUpdateTmp) Then File.Delete(exeUpdateTmp)
                                             If File.Exists(zipUpdateTmp) Then File.Delete(zipUpdateTmp)
                                         Catch : End Try
                                     End Try
                                 End Sub)
                    End If
                End Using
            End Using
        Catch
            ' Silencioso (no interrumpe inicio de la app)
        End Try
    End Sub


End Class
