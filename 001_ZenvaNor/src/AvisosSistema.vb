Imports System.Net.Http
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Module AvisosSistema

    ''' <summary>
    ''' Control file read by AvisoActivoAsync; the notice is shown only when one of its lines is
    ''' answer=1.
    ''' </summary>
    Private ReadOnly UrlControl As String = My.Settings.FileServerUrl & "/anuncios/NM27/Aviso.txt"
    Private ReadOnly UrlHtml As String = My.Settings.FileServerUrl & "/anuncios/NM27/Aviso.html"
    Private Const ProgramaActual As String = "NM27"

    ''' <summary>
    ''' Per-user file that holds a single hash of a hidden notice; each save overwrites the previous
    ''' one.
    ''' </summary>
    Private ReadOnly ArchivoAvisoOcultado As String =
        Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
                     "Zenvorio",
                     "AvisoOcultado_NM27.txt")

    ''' <summary>
    ''' Gives 64 uppercase hex characters: BitConverter writes bytes as "A1-B2-…", and removing the
    ''' dashes yields "A1B2…", the same form AvisoFueOcultado compares against.
    ''' </summary>
    Public Function HashAviso(html As String) As String
        Using sha As SHA256 = SHA256.Create()
            Dim bytes = sha.ComputeHash(Encoding.UTF8.GetBytes(html))
            Return BitConverter.ToString(bytes).Replace("-", "")
        End Using
    End Function

    ''' <summary>
    ''' A missing or unreadable file counts as not hidden, so the notice is shown again rather than
    ''' lost.
    ''' </summary>
    Public Function AvisoFueOcultado(hash As String) As Boolean
        Try
            If Not File.Exists(ArchivoAvisoOcultado) Then
                Return False
            End If

            Return File.ReadAllText(ArchivoAvisoOcultado).Trim().Equals(hash, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors are swallowed, so a failed save only means the notice reappears on the next check.
    ''' </summary>
    Public Sub GuardarAvisoOcultado(hash As String)
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(ArchivoAvisoOcultado))
            File.WriteAllText(ArchivoAvisoOcultado, hash)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Steps run in order: control flag, HTML download, hash, hidden check, dialog. Any change to
    ''' the HTML changes the hash, so a notice hidden earlier shows again once its content is
    ''' edited. As an Async Sub it cannot be awaited by callers.
    ''' </summary>
    Public Async Sub MostrarAvisoSiCorresponde()
        If Not Await AvisoActivoAsync() Then Return

        Dim html As String = Await LeerAvisoHtmlAsync()
        If String.IsNullOrWhiteSpace(html) Then Return

        Dim hash As String = HashAviso(html)

        If AvisoFueOcultado(hash) Then Return

        Using ventana As New ZenvaNor.Anuncios
            ventana.HtmlAviso = html
            ventana.HashAvisoActual = hash
            ventana.ShowDialog()
        End Using


    End Sub

    ''' <summary>
    ''' Splits on CRLF or LF and trims each line, so "x=0\r\n ANSWER=1 " returns True; a timeout
    ''' after 2 seconds or any other error returns False.
    ''' </summary>
    Public Async Function AvisoActivoAsync() As Task(Of Boolean)
        Try
            Using client As New HttpClient()
                client.Timeout = TimeSpan.FromSeconds(2)

                Dim contenido As String = Await client.GetStringAsync(UrlControl)
                Dim lineas = contenido.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)

                For Each linea In lineas
                    If linea.Trim().Equals("answer=1", StringComparison.OrdinalIgnoreCase) Then
                        Return True
                    End If
                Next
            End Using
        Catch
        End Try

        Return False
    End Function

    Public Async Function LeerAvisoHtmlAsync() As Task(Of String)
        Try
            Using client As New HttpClient()
                client.Timeout = TimeSpan.FromSeconds(10)
                ' No-cache headers plus a ticks query string ask for a fresh copy on every call;
                ' any failure returns "", which MostrarAvisoSiCorresponde treats as no notice.
                client.DefaultRequestHeaders.CacheControl = New Headers.CacheControlHeaderValue() With {.NoCache = True, .NoStore = True}
                client.DefaultRequestHeaders.Pragma.ParseAdd("no-cache")

                Dim urlSinCache = UrlHtml & "?t=" & DateTime.UtcNow.Ticks.ToString()
                Return Await client.GetStringAsync(urlSinCache)
            End Using
        Catch
            Return ""
        End Try
    End Function

End Module
