Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports System.Runtime.InteropServices
Imports System.Data.Odbc
Imports GrillasClass.TblVariables
Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements IMessageFilter
    ''' <summary>
    ''' Handles every click on ToolbarStrip by matching e.Tool.Key against fixed strings, so each
    ''' Case text must equal the key the toolbar tool was given. Most branches use one guard
    ''' pattern: set the shared MsgId, show the modal ErrMsgDialog, then Exit Select. Exit Select
    ''' jumps past End Select, so the final reset of answer still runs. Guards run in a fixed order:
    ''' licence type, payroll existence, permission, then demo state. As a result, an accountant
    ''' licence always gets its own message, even when there are no payrolls.
    ''' </summary>
    Private Sub MenuStrip_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarStrip.ToolClick
        Select Case e.Tool.Key
            Case "Ayuda Remota"
                RemotePCInstall()
            Case "Administrador"
                Administracion.MdiParent = Me
                Administracion.Show()
                Administracion.BringToFront()
            Case "ACERCA"
                i2 = 1
                SplashScreen.ShowDialog()
            Case "EnviarEscenario"
                ' The panel is re-parented onto this form and brought to the front, so it sits
                ' above the MDI child windows rather than inside whatever container held it
                ' before; focus then moves into the panel's input.
                tb02.Text = ObtenerEmailReporte()
                Panel2.Visible = True
                Panel2.Parent = Me
                Panel2.BringToFront()
                Panel2.Focus()
                tb01.Focus()

            Case "toolAyuda"
                System.Diagnostics.Process.Start("http://forum.example/")
            Case "toolContrasena"
                ' Changing the password needs an open company; with CompOn False the dialog is
                ' never shown.
                If CompOn = False Then
                    MsgId = "ContrasenaAbrirComp"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' FicE is assigned before the modal dialog opens, so the value is already in place
                ' for the whole time Contrasena runs.
                FicE = 117
                Contrasena.ShowDialog()
            Case "PantallaPrincipal"
                MainScreen.BringToFront()

            Case "AbrirCompania"
                OpenCompanyProc()
            Case "CrearEditarCompanias"
                Call CrearEditarCompania()
            Case "CerrarCompania"
                ' ShowErrorDialog asks for confirmation and leaves the choice in the shared
                ' answer; 0 ("No", the first button) cancels the close.
                MsgId = "SeguroCerrarCompania"
                ShowErrorDialog(Me)
                If answer = 0 Then
                    ' Exit Sub, unlike Exit Select, skips the answer reset at the end of the
                    ' handler, so answer stays at 0 after a cancelled close.
                    Exit Sub
                End If
                CompOn = False
                ' valor15 takes the company name before UCom is cleared; reversing these two lines
                ' would store an empty string instead.
                valor15 = UCom
                CompanyInUse = String.Empty
                UCom = String.Empty
                Udir = String.Empty
                ' SetLastFile runs after the company fields are emptied, so it sees the no-company
                ' state rather than the company just closed.
                SetLastFile()
                MainScreen.clearScr()
                MainScreen.SetCompaniasPrevias()
                MainScreen.Text = "NINGUNA ABIERTA"
                Cursor = Cursors.Default
                UCom = String.Empty

                ' After closing, a user with company permission lands on the company create/edit
                ' form; anyone else gets the main screen with no company open.
                If Database.TienePermisoCompanias() Then
                    CrearEditarComp.MdiParent = Me
                    CrearEditarComp.Show()
                    CrearEditarComp.BringToFront()
                Else
                    MainScreen.MdiParent = Me
                    MainScreen.Show()
                    MainScreen.BringToFront()
                End If
                answer = 0

            Case "toolCrearEmpleado"
                TrabajarConEmpleados()
            Case "toolCrearNomina"
                ' A payroll needs at least one employee, active or inactive; the sum of both
                ' counters being 0 is the only case that is refused.
                If (TotEmpActive + TotEmpInactive) = 0 Then 'verifica si tiene empleados creados
                    MsgId = "NoHayEmpleadosAun"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                TrabajarConNominas()
            Case "Mostrar Nominas"
                ' HayNom is the shared flag for existing payrolls; every payroll-dependent option
                ' below checks it first and stops with the same message.
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                EmpleadosMostrarNominasTrabajadas()
            Case "toolBorrarNominaExistente"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' Deleting and re-dating a payroll both go through MostrarNominasBorrar; FlagM = 1
                ' here and FlagM = 2 in the next branch are the only difference between the two
                ' calls.
                FlagM = 1
                MostrarNominasBorrar()
            Case "toolAlterarFechaNomina"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                FlagM = 2
                MostrarNominasBorrar()
            Case "toolMostrarNomina"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                MostrarNominas()

            Case "toolEntrarDatosEspecialista"
                ' With Demo = "Si" the advertisement screen replaces the feature, and
                ' DatosEspecialista is not reached.
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If

                DatosEspecialista()
            Case "toolImprimirChequeNomina"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' Checks and pay stubs share CallImprimirChequeNomina; Compdata.ImpCkOComp False
                ' takes the check path, and True in the next branch takes the stub path.
                Compdata.ImpCkOComp = False
                CallImprimirChequeNomina()
            Case "toolImprimirComprobantePago"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                Compdata.ImpCkOComp = True
                CallImprimirChequeNomina()

            Case "toolConfigurarCheques"
                ' Only the value "Of" blocks check configuration here; any other Demo value, "Si"
                ' included, reaches LoadConfCheques.
                If Demo = "Of" Then
                    MsgId = "DejeEsoParaAim"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                LoadConfCheques()

            Case "Menu_Calculadora"
                Dim calc As Process = Process.Start("C:\Windows\System32\calc.exe")
            Case "Datos Personales"
                DatosEmpleados()
            Case "toolContribucionesMensuales"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                CallContribuciones()
            ' The quarterly filings follow the same order of checks. An accountant licence is
            ' refused first, then missing payrolls, then a user without the "Trimestrales"
            ' permission. The wait cursor is set only once all three pass.
            Case "tool941PR"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' The wait cursor is set before the load so it shows while the filing screen
                ' gathers its data.
                Cursor = Cursors.WaitCursor
                Load941PR()

            Case "tool499R1"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                Cursor = Cursors.WaitCursor
                LoadIncTax()

            Case "toolDesemIncapacidad"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then

                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                Cursor = Cursors.WaitCursor
                LoadDesempleo()
            Case "toolSeguroChoferil"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                Cursor = Cursors.WaitCursor
                LoadSegChoferil()
            ' Rebuilding the database needs existing payrolls and the quarterly permission, but
            ' not a particular licence type.
            Case "toolReconstruirBaseDatos"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' Every form is closed before the modal maintenance dialog opens, so no other
                ' window stays open over the rebuild.
                CloseFormsALLForReconstruccion()
                Cursor = Cursors.WaitCursor
                Mantenimiento.ShowDialog()

            ' The State Insurance Fund screen does not check HayNom, only licence and permission.
            ' With zero employees the branch does nothing and shows no message.
            Case "ToolFondoSeguroEstado"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If

                ' ContribucionesFondo is the form's default instance, so repeated clicks reuse one
                ' window instead of opening new ones.
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    ContribucionesFondo.MdiParent = Me
                    ContribucionesFondo.WindowState = FormWindowState.Maximized
                    ContribucionesFondo.Show()
                End If

            Case "tool940PRFUTA"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If

                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' Like the fund branch, 940 depends only on having employees; with none, the click
                ' has no visible effect.
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    answer = 156
                    Cursor = Cursors.WaitCursor

                    Load940PR()
                End If

            Case "tool943PR"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If

                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    ' 943 and 944 create a new form on every click, so clicking twice leaves two
                    ' independent windows open.
                    Dim A As New Contribuciones943
                    A.MdiParent = Me
                    A.Show()
                    ' answer is cleared right after Show, which returns once the new form is
                    ' shown; code that runs during Show, such as its Load event, still sees 156.
                    answer = 0
                End If

            Case "tool944PR"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If

                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    Dim A As New Contribuciones944
                    A.MdiParent = Me
                    A.Show()
                End If

            ' The amended quarterly forms add two demo checks after the usual three. "Of" shows a
            ' message, and "Si" shows the advertisement screen. Only any other Demo value reaches
            ' the load.
            Case "941-X (PR)"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Of" Then
                    MsgId = "DejeEsoParaElContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If
                Cursor = Cursors.WaitCursor
                Load941xPR()

            Case "943-X (PR)"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Of" Then
                    MsgId = "DejeEsoParaElContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If
                Cursor = Cursors.WaitCursor
                Load943xPR()

            Case "944-X (PR)"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("Trimestrales") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Of" Then
                    MsgId = "DejeEsoParaElContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If

                Cursor = Cursors.WaitCursor
                Load944xPR()

            ' W-2 checks the separate "W2" permission instead of "Trimestrales"; the licence,
            ' payroll and demo checks are the same as for the amended forms.
            Case "W2"
                If IsAccountantLicense Then
                    MsgId = "NoDisponibleVersionContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Not Database.TienePermisoPlanillas("W2") Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Of" Then
                    MsgId = "DejeEsoParaElContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If

                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    ' FlagM = 4 is set before the default ContribucionesW2 instance is shown, so
                    ' the value is already set when the form loads.
                    FlagM = 4
                    ContribucionesW2.MdiParent = Me
                    ContribucionesW2.WindowState = FormWindowState.Maximized
                    ContribucionesW2.Show()
                End If
            Case "toolPagosMenTriAn"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    ' When ActivarFormaAbierta returns True the branch stops, and the form already
                    ' open is not shown again.
                    If ActivarFormaAbierta("ContribucionesPagMen", False) Then Exit Select
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    ContribucionesPagMen.MdiParent = Me
                    ContribucionesPagMen.Show()
                End If

                ' The cursor is reset for every path through this branch, including when there are
                ' no employees or the form was already open.
                Cursor = Cursors.Default
            ' This branch has no guard; each click opens another EditarTablaPorc window, whether
            ' or not a company, employees or payrolls exist.
            Case "toolEditarTablaPorcientos"

                Cursor = Cursors.WaitCursor
                Dim ACT As New EditarTablaPorc
                ACT.MdiParent = Me

                ACT.Show()
                Cursor = Cursors.Default
            Case "toolHacerBackup"
                ' Backup and restore share one permission check, separate from the payroll and
                ' filing permissions.
                If Not Database.TienePermisoBackupRestore() Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                Backup()
            Case "toolRestaurarBackup"
                If Not Database.TienePermisoBackupRestore() Then
                    MsgId = "OpcionNoAutorizada"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                Restore()
            Case "toolVacacionesEnfermedad"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    ' Vacation and Christmas bonus use the same form class, so any open
                    ' EmpleadosVacBono is closed first; after this loop only the new window is
                    ' left open.
                    For Each Ventana As Form In Me.MdiChildren
                        If TypeOf Ventana Is EmpleadosVacBono Then
                            Ventana.Close()
                        End If
                    Next
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    ' FlagM = 1 here and FlagM = 2 in the bonus branch are the only difference
                    ' between the two windows created from EmpleadosVacBono.
                    FlagM = 1
                    Dim Vacat As New EmpleadosVacBono
                    Vacat.MdiParent = Me
                    Vacat.Show()
                    Cursor = Cursors.Default
                End If


            Case "toolsBonoNavidad"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    For Each Ventana As Form In Me.MdiChildren
                        If TypeOf Ventana Is EmpleadosVacBono Then
                            Ventana.Close()
                        End If

                    Next

                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 2
                    Dim Bon As New EmpleadosVacBono
                    Bon.MdiParent = Me

                    Bon.Show()
                    Cursor = Cursors.Default
                End If

            Case "toolHorasTrabajadas"
                ' Hours worked needs employees but not payrolls. An already open
                ' EmpleadosMostrarHoras is reused through ActivarFormaAbierta.
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    If ActivarFormaAbierta("EmpleadosMostrarHoras", False) Then Exit Select
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 2
                    EmpleadosMostrarHoras.MdiParent = Me
                    EmpleadosMostrarHoras.Show()
                    Cursor = Cursors.Default
                End If

            Case "toolTotalesNomina" 'lo que fu antes menu reportes
                CallMostratTotales()
            Case "toolCorrerQuickbooks"
                If Not HayNom Then 'revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 2 'avisarle al form que viene para aqui
                    ' The QuickBooks export needs both payrolls and employees; FlagM = 2 is in
                    ' place before InterfaceQBW runs.
                    InterfaceQBW()
                End If
            Case "toolEditarTablaVacaciones"
                If Not HayNom Then 'revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 2 'avisarle al form que viene para aqui
                    ' The vacation/sick table opens as a modal dialog and is told it was opened
                    ' from the main window through Origen. It is disposed by hand because a form
                    ' shown with ShowDialog is not disposed when it closes.
                    Dim vac As New EditarTablaVacEnf
                    vac.Origen = EditarTablaVacEnf.OrigenVacEnf.MDIMain
                    vac.ShowDialog()
                    vac.Dispose()
                End If
            ' The report menu options all show the default Informes instance after
            ' CloseEspecificForm. FlagM picks the report: 1 for printed checks, 2 for
            ' withholdings, 3 for deductions, 4 for annual totals, 5 for the fund classification
            ' and 6 for employee loans.
            Case "toolChequesImpresos" 'lo que fu antes menu reportes
                If Not HayNom Then ''revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    'cerrar todos los formularios que tienan estas opciones
                    c = "Informes"
                    CloseEspecificForm()
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 1
                    ' Informes is the default instance, so the FlagM set just before Show decides
                    ' what the window shows for this click.
                    Informes.MdiParent = Me
                    Informes.Show()
                    Cursor = Cursors.Default
                End If
            Case "toolRetencionesNominas" 'lo que fu antes menu reportes
                If Not HayNom Then ''revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    'cerrar todos los formularios que tienan estas opciones
                    c = "Informes"
                    CloseEspecificForm()
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 2
                    Informes.MdiParent = Me
                    Informes.Show()
                    Cursor = Cursors.Default
                End If

            Case "toolDeduccionesNominas" 'lo que fu antes menu reportes
                If Not HayNom Then ''revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    'cerrar todos los formularios que tienan estas opciones
                    c = "Informes"
                    CloseEspecificForm()
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 3
                    Informes.MdiParent = Me
                    Informes.Show()
                    Cursor = Cursors.Default
                End If
            ' Annual totals block the demo state "Si" but not "Of"; the fund classification branch
            ' below blocks both.
            Case "toolTotalesAnuales"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If

                If (TotEmpActive + TotEmpInactive) > 0 Then
                    'cerrar todos los formularios que tienan estas opciones
                    c = "Informes"
                    CloseEspecificForm()
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 4
                    Informes.MdiParent = Me
                    Informes.Show()
                    Cursor = Cursors.Default
                End If
            Case "ClasFondo"
                If Not HayNom Then
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Of" Then
                    MsgId = "DejeEsoParaElContador"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    'cerrar todos los formularios que tienan estas opciones
                    c = "Informes"
                    CloseEspecificForm()
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 5
                    Informes.MdiParent = Me
                    Informes.Show()
                    Cursor = Cursors.Default
                End If
            ' Employee loans skip the payroll check, so the report opens as soon as at least one
            ' employee exists.
            Case "PrestamosEmpleados"
                If Demo = "Si" Then
                    openAdvScreen()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    'cerrar todos los formularios que tienan estas opciones
                    c = "Informes"
                    CloseEspecificForm()
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    FlagM = 6
                    Informes.MdiParent = Me
                    Informes.Show()
                    Cursor = Cursors.Default
                End If

            Case "REGISTRAR"
                ' Timer5 is stopped while the activation dialog is modal. If Demo reads "No"
                ' afterwards, the register tool and the main screen link are hidden; any other
                ' value restarts the timer.
                Timer5.Enabled = False
                Dim Licence As New ValraNoActivateOnline
                Licence.ShowDialog()
                If Demo = "No" Then

                    ToolbarStrip.Tools("Registrar").SharedProps.Visible = False
                    MainScreen.LinkLabel4.Visible = False
                Else
                    Timer5.Enabled = True
                End If
            Case "DesactivarCopia"
                Dim Desac As New ValraNoDesactivar
                Desac.ShowDialog()

            Case "toolImprimirSolicitudIngreso"
                ' FormToPrint tells the shared Imprimir dialog which document to print; the
                ' application form and the exemption certificate differ only in this string.
                FormToPrint = "PrintSolicitud"
                Imprimir.ShowDialog()

            Case "toolImprimirCertificadoExtension"
                FormToPrint = "PrintCertExen"
                Imprimir.ShowDialog()

            Case "toolReiniciarArchivos"
                If Not HayNom Then 'revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                If (TotEmpActive + TotEmpInactive) > 0 Then
                    Cursor = Cursors.WaitCursor
                    answer = 156
                    ' FlagM = 4 is set before the modal reset dialog opens, so it is in place
                    ' while ReiniciacionArchivos runs.
                    FlagM = 4 'avisarle al form que viene para aqui
                    ReiniciacionArchivos.ShowDialog()
                End If
            Case "PagoDirecto"
                If Not HayNom Then 'revisar si existen nominas
                    MsgId = "NoHayNominasCreadas"
                    ErrMsgDialog.ShowDialog()
                    Exit Select
                End If
                ' Direct deposit uses ElseIf, so the employee check runs only outside demo state
                ' "Si". An already open NominasPagoDir is reused instead of being shown again.
                If Demo = "Si" Then
                    openAdvScreen()
                ElseIf (TotEmpActive + TotEmpInactive) > 0 Then
                    If ActivarFormaAbierta("NominasPagoDir", True) Then Exit Select

                    answer = 156
                    NominasPagoDir.MdiParent = Me
                    NominasPagoDir.WindowState = System.Windows.Forms.FormWindowState.Maximized
                    NominasPagoDir.Show()
                End If

        End Select
        ' Every path that leaves through Exit Select or a finished Case resets answer to 0, so the
        ' 156 set by the branches is never kept after the handler returns.
        answer = 0
    End Sub

End Class
