Imports System.IO
Imports ZenvaNor.AimFunctions
Imports ZenvaNor.Database
Imports ZenvaNor.NomProcess
Imports ZenvaNor.Variables
Imports MySqlConnector
Imports Gnostice.PDFOne
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports RestSharp
Imports Newtonsoft.Json


Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements IMessageFilter


    ''' <summary>
    ''' The timer disables itself first, so it cannot tick again while the modal dialog's message
    ''' loop is running.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        Dim fileName As String = AppDir & "aupd.nmbo"

        If IO.File.Exists(fileName) Then
            Dim fileReader1 As String
            Using sr1 As New IO.StreamReader(fileName)
                fileReader1 = sr1.ReadLine()
            End Using
            ' The dialog appears only when the marker file's first line is "True". The file is
            ' deleted either way, so each marker produces at most one showing.
            If fileReader1 = "True" Then
                QueHayDeNuevo.BringToFront()
                QueHayDeNuevo.ShowDialog()
            End If
            File.Delete(fileName)
        End If

        ' The full version is marked unconditionally. Setting Demo to "No" makes Timer5 and
        ' AdvertisingScreenWrite take their early-exit branches.
        ToolStripBalPed.Text = "Versión Completa"
        MainScreen.lbVersion.Text = ToolStripBalPed.Text
        Demo = "No"
        ToolbarStrip.Tools("Registrar").SharedProps.Visible = False
        ToolbarStrip.Tools("DesactivarCopia").SharedProps.Visible = False

        '--  Eliminar los archivos PDF anteriores
        c = Strings.Left(AppDir, 3) + "Zenvorio\AimE.pdf"
        ' Strings.Left(AppDir, 3) keeps only the drive root, so "C:\Prog\" yields
        ' "C:\Zenvorio\AimE1.pdf".
        b = Strings.Left(AppDir, 3) + "Zenvorio\AimE1.pdf"
        ' Kill raises an error for a missing file, and the empty Catch swallows it. If the first
        ' file is missing, the second Kill is skipped because both share one Try.
        Try
            Kill(c)
            Kill(b)
        Catch : End Try

        ' Timer1 starts only after the steps above finish, which chains the start-up sequence.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Enabled = False

        ' In full, WPD or company-off mode, the date warning is skipped and the flow goes straight
        ' to the contact-data check. Otherwise Timer4 continues the chain and Timer8 is not
        ' started from here.
        If SiWpd Or Not CompOn Or Demo = "No" Or Demo = "off" Then
            Timer8.Enabled = True ' check for email, dir, city, country
            Exit Sub
        End If

        c = FormatDateTime(Today, Microsoft.VisualBasic.DateFormat.ShortDate)
        FechaCorrec(c, 0)
        ' Relies on c being a ten-character day/month/year string after FechaCorrec, so characters
        ' 7 to 10 are the year.
        AnoInUse = Mid(c, 7, 4)
        VerifyTimeForWarning()

        Timer4.Enabled = True
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Timer6.Stop()
        UpdateRetryCount += 1

        My.Application.CheckForUpdates(True)

        If (My.Application.UpdateReadyToInstall) Then
            ' MsgId is set before each ShowErrorDialog call in this window.
            MsgId = "HacerUpdateNowOrThen"
            ShowErrorDialog(Me)
        ElseIf (My.Application.UpdateCheckPending) Then
            ' Only a still-pending check re-arms the timer. A finished check with no update ready
            ' ends the retries.
            If UpdateRetryCount < 3 Then
                Timer6.Start()
            End If
        End If
    End Sub

    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Timer7.Enabled = False
        Try
            i3 = GetExcelVersion()

            ' A reported version of 16 gives "xlsx". Versions below 11 and any exception leave
            ' ExcelExt empty, and Timer5 is started in every case.
            If i3 = 11 Then
                ExcelExt = "xls"
            ElseIf i3 >= 12 Then
                ExcelExt = "xlsx"
            Else
                ExcelExt = String.Empty
            End If
        Catch
            ExcelExt = String.Empty
        End Try

        Timer5.Enabled = True
    End Sub

    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Timer8.Enabled = False
        ' With UCom empty, neither the local refresh nor the contact checks run.
        If UCom = "" Then Exit Sub

        ' Actualizar datos PM desde el archivo local
        UpdatePMDatFromLocalFile(False)

        ' One message covers all four fields. Checking stops at the first empty one, so the dialog
        ' shows at most once per tick.
        MsgId = "FaltaDirOEmail"
        If SysDatos.sEmail = "" Then ShowErrorDialog(Me) : Exit Sub
        If SysDatos.sDir1F = "" Then ShowErrorDialog(Me) : Exit Sub
        If SysDatos.sCiudadF = "" Then ShowErrorDialog(Me) : Exit Sub
        If SysDatos.sPaisF = "" Then ShowErrorDialog(Me) : Exit Sub

    End Sub

    ''' <summary>
    ''' Counts demo runs in Adv.nmpr. The first run creates the file holding 1. Later runs read the
    ''' count, add one and rewrite it while the result is at most 8. At 9 the file is deleted and
    ''' Timer2 starts, so a file holding 7 becomes 8, while one holding 8 triggers Timer2 and
    ''' restarts the count.
    ''' </summary>
    Private Sub AdvertisingScreenWrite()
        If SiWpd Or Not CompOn Or Demo = "No" Or Demo = "Of" Then Exit Sub


        ' When zda.www exists in WDir, runs are not counted at all.
        If File.Exists(WDir + "\zda.www") Then Exit Sub


        FileTemp = AppDir + "Adv.nmpr"
        Dim sw1 As IO.StreamWriter
        If Not File.Exists(FileTemp) Then
            sw1 = My.Computer.FileSystem.OpenTextFileWriter(FileTemp, True)
            sw1.WriteLine(1)
            sw1.Close()
            Exit Sub
        End If

        AdvertisingScreenRead()

        If i2 <= 8 Then
            ' The writer appends, so the old file is deleted first to leave a single value.
            File.Delete(FileTemp)
            sw1 = My.Computer.FileSystem.OpenTextFileWriter(FileTemp, True)
            sw1.WriteLine(i2)
            sw1.Close()
            Exit Sub
        End If

        File.Delete(FileTemp)
        Timer2.Enabled = True
    End Sub

    Private Sub AdvertisingScreenRead()
        Dim sr1 As New IO.StreamReader(AppDir & "\Adv.nmpr")
        Dim fileReader1 As String
        fileReader1 = sr1.ReadToEnd()
        sr1.Close()
        ' The incremented count is left in the shared i2, which AdvertisingScreenWrite reads right
        ' after this call. Content that is not numeric raises an error that is not caught here.
        i2 = CInt(fileReader1)
        i2 = i2 + 1
    End Sub

    Private Sub openAdvScreen()
        AdvScreenFrm.ShowDialog()
    End Sub

    Public Sub OpenMainScreen()

        ' MdiParent must be set before Show so the form opens inside this window.
        MainScreen.MdiParent = Me
        MainScreen.WindowState = FormWindowState.Maximized
        MainScreen.Show()

    End Sub

    Private Sub tb02_Validated(sender As Object, e As EventArgs) Handles tb02.Validated
        ' An empty field is accepted. An invalid address shows the message and sends focus back to
        ' the box.
        If tb02.Text = String.Empty Then Exit Sub
        If Not EmailAddressCheck(tb02.Text) Then
            MsgId = "CSIPag1Email"
            ErrMsgDialog.ShowDialog()
            tb02.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns the active user's email, or falls back to the license email via the LEFT JOIN and
    ''' copies it onto the user row. Returns "" when no active user row matches, when both emails
    ''' are blank, or after an error has been shown.
    ''' </summary>
    Private Function ObtenerEmailReporte() As String
        Try
            Using cn2 As MySqlConnection = New MySqlConnection(Database.GetMariaDBConnString())
                cn2.Open()
                ' Primero intenta con el email del usuario activo en MariaDB
                Using cmd2 As MySqlCommand = New MySqlCommand("SELECT u.email,l.email FROM nm_admin.nm_users u LEFT JOIN nm_admin.nm_licenses l ON l.tenant_key=u.tenant_key WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 LIMIT 1", cn2)
                    cmd2.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                    cmd2.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                    Using dr2 As MySqlDataReader = cmd2.ExecuteReader()
                        If Not dr2.Read() Then Return ""
                        Dim emailVal As String = If(dr2.IsDBNull(0), "", dr2.GetString(0).Trim())
                        If emailVal <> "" Then Return emailVal
                        ' El usuario no tiene email: intentar con el de la tabla nm_licenses
                        Dim sEmailLic As String = If(dr2.IsDBNull(1), "", dr2.GetString(1).Trim())
                        If sEmailLic = "" Then Return ""
                        ' Guardar en MariaDB el email de la licencia para el usuario
                        dr2.Close()
                        ' The condition only fills a blank email, so an address saved in the
                        ' meantime is not overwritten.
                        Dim UpdMdb As String = "UPDATE nm_admin.nm_users SET email=@e WHERE tenant_key=@t AND username=@u AND active=1 AND (email IS NULL OR TRIM(email)='')"
                        Using cmdUpd As New MySqlCommand(UpdMdb, cn2)
                            cmdUpd.Parameters.AddWithValue("@e", sEmailLic)
                            cmdUpd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                            cmdUpd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                            cmdUpd.ExecuteNonQuery()
                        End Using
                        Return sEmailLic
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.Critical, "Atención")
        End Try
        Return ""
    End Function

End Class
