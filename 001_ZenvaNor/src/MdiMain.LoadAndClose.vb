Imports Infragistics.Win
Imports System.IO
Imports System.Drawing

Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements IMessageFilter

    Private WithEvents ToolbarStrip As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private WithEvents _FrmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea


    ''' <summary>
    ''' Rebuilds the bar of open forms every time a different child form becomes active.
    ''' </summary>
    Private Sub MdiMain_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        ActualizarBarraFormas()
    End Sub


    ''' <summary>
    ''' The inactivity timer and heartbeat are stopped first so neither can fire while the window is
    ''' closing.
    ''' </summary>
    Private Sub MdiMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        UserInactivityTimer.Stop()
        MultiUserManager.StopHeartbeat()

        ' The installer is launched only when an update is flagged ready and its executable exists
        ' in the Patches folder.
        If My.Application.UpdateReadyToInstall Then
            Dim UpdatePath As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Patches", "nmpr2027update.exe")
            If File.Exists(UpdatePath) Then
                Dim UpdateRunningFlag As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update.running")
                Try
                    ' The flag file is written before the installer starts; if writing it or
                    ' starting the process throws, the handler deletes the flag so it is not left
                    ' behind after a failed launch.
                    File.WriteAllText(UpdateRunningFlag, "True")
                    Dim psi As New ProcessStartInfo(UpdatePath) With {.UseShellExecute = True}
                    Process.Start(psi)
                Catch
                    ' Any error while deleting the flag is swallowed, so closing always continues.
                    Try
                        If File.Exists(UpdateRunningFlag) Then File.Delete(UpdateRunningFlag)
                    Catch
                    End Try
                End Try
            End If
        End If
    End Sub


    Private Sub MdiMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Panel1.Visible = False
        Timer3.Enabled = True
        MultiUserManager.StartHeartbeat()

        'Begin user inactivity tracking
        LastUserActivity = DateTime.Now
        UserInactivityTimer.Start()

        ' BeginInvoke queues ActivarFiltroActividad to run after this handler returns and the
        ' message loop resumes, rather than during Shown itself.
        BeginInvoke(New MethodInvoker(AddressOf ActivarFiltroActividad))

        If My.Application.UpdateCheckPending Then
            UpdateRetryCount = 0
            ' 60000 ms, so the pending update check runs once a minute.
            Timer6.Interval = 60000
            Timer6.Start()
        End If
    End Sub

    Private Sub MDIMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FlagStart stays True for the whole load; if no company can be opened for the user, Load
        ' exits early with FlagStart still True, Timer1 disabled and the ribbon not configured.
        Variables.FlagStart = True

        FilesDef.Flgv(0) = "2027"
        ' The download is started here, before the rest of the startup work.
        PMDatTask = DownloadLatestPMDatFile()

        ToolbarStrip.Tools("Registrar").SharedProps.Visible = False
        ToolbarStrip.Tools("DesactivarCopia").SharedProps.Visible = False
        ToolbarStrip.Tools("W-2c").SharedProps.Visible = False

        ToolbarStrip.Ribbon.DisplayMode = Infragistics.Win.UltraWinToolbars.RibbonDisplayMode.Default

        Panel2.Location = New Point(420, 300)

        ' AppDomain.BaseDirectory ends with a directory separator, which the Disposed handler
        ' relies on when it appends file names directly to AppDir.
        Variables.AppDir = AppDomain.CurrentDomain.BaseDirectory
        Variables.WDir = Environment.GetEnvironmentVariable("windir")
        Variables.PatchDir = Path.Combine(Variables.AppDir, "Patches")

        FilesDef.ReadCompanyDefaults()

        ' Default title and an empty status label, shown until a company is opened.
        Me.Text = "No hay Compañía Abierta"
        ToolStripBalPed.Text = String.Empty

        NomProcess.CleanTempPdfs()

        ' Abre la compañía asignada al usuario
        If Not InicializarCompaniaPorUsuario() Then
            Exit Sub
        End If

        Timer1.Enabled = True
        ' The payroll check runs only when there is at least one employee; with 0 active and 0
        ' inactive, HayNom keeps its previous value.
        If Variables.TotEmpActive + Variables.TotEmpInactive > 0 Then
            Variables.HayNom = CBool(Database.CheckSiHayNominas())
        End If
        MainScreen.GetInfoForLowerLeftDialog()

        ' Reached only after a company was opened successfully.
        Variables.FlagStart = False
        Variables.answer = 0
        Variables.i6 = -1

        ConfigurarRibbonFijo()

        FilesDef.Modv(0) = String.Empty
        FilesDef.Modv(1) = String.Empty
        FilesDef.Modv(2) = String.Empty
        FilesDef.Modv(3) = String.Empty
    End Sub

    Public Sub MDIMain_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' An empty UseForm is replaced with "CrearComp" before it is stored in Compdata.
        If Variables.UseForm = String.Empty Then
            Variables.UseForm = "CrearComp"
        End If

        FilesDef.Compdata.cUFormaUsada = Variables.UseForm

        ' First we serialize compdata back to a binary file
        Dim compfile As New FileStream(Variables.AppDir & "compdata.nma", FileMode.Create)
        Dim serializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        serializer.Serialize(compfile, FilesDef.Compdata)
        compfile.Close()

        ' Close all child forms
        CloseAllForms()

        ' Delete directory VelvaRa from application folder
        Try
            ' The VelvaRa folder and its contents are removed recursively, and errors are ignored
            ' so the exit is not interrupted.
            Dim velvaraDir = Variables.AppDir & "VelvaRa"
            If Directory.Exists(velvaraDir) Then
                Directory.Delete(velvaraDir, True)
            End If
        Catch
        End Try

        ' When a restart is requested, a new instance is started before this one exits.
        If Variables.RestartProgram Then
            Dim psi As New ProcessStartInfo(Application.ExecutablePath) With {.UseShellExecute = True}
            Process.Start(psi)
        End If

        ' Application.Exit is followed by End, which ends the process at once.
        Application.Exit()
        End
    End Sub

End Class
