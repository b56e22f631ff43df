Imports System
Imports System.Drawing
Imports System.Runtime.InteropServices

Imports Gnostice.PDFOne
Imports System.Data.Odbc
Imports System.Drawing.Printing
Imports Infragistics.Win

Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Public ConnString As String = Database.GetMariaDBConnString
    Dim ec As Boolean = False
    Dim archivo As String = My.Settings.ZenvorioPath("DicRouting.pub")
    Dim HaySospechososAgricolas As Boolean = False
    Dim PantallaCargada As Boolean = False

#Region "Initialize"
    ''' <summary>
    ''' InitializeComponent has to run before ReSize1.HostContainer is set, because ReSize1 is one
    ''' of the components it creates; assigning it earlier would hit a null reference.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        'Llamada necesaria para el diseñador.
        'InitializeComponent() se requiere para el Diseñador de Windows Forms.
        InitializeComponent()
        ReSize1.HostContainer = Me
        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
    End Sub

    ''' <summary>
    ''' HandleCreated fires when the window handle is made, before Load and before the form is first
    ''' shown, so the form opens already maximized.
    ''' </summary>
    Private Sub _HandleCreated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.HandleCreated

        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub _Load( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load


        ' With KeyPreview on, key events reach the form's own handlers before the focused control
        ' gets them.
        Me.KeyPreview = True
        ReSize1.Enabled = True

        Panel3.Top = 10
        ' Each panel is centered against the main window's width, not this form's width. For
        ' example, with a main window 1280 wide and a panel 800 wide, Left = 240. An odd
        ' difference such as 481 / 2 = 240.5 is rounded when stored as an Integer, here to 240.
        Panel3.Left = (ZenvaNor.MdiMain.Width - Panel3.Width) / 2  'add to center
        Panel6.Top = 10
        Panel6.Left = (ZenvaNor.MdiMain.Width - Panel6.Width) / 2  'add to center
        Panel9.Top = 60
        Panel9.Left = (ZenvaNor.MdiMain.Width - Panel9.Width) / 2  'add to center

        Panel5.Top = 0
        Panel5.Left = 0


        ' CDbl throws if AnoInUse is not numeric. For tax years 2024 and later, ub5 and ck7 keep
        ' their designed visibility.
        If CDbl(AnoInUse) <= 2023 Then
            ub5.Visible = False
            ck7.Visible = False
        End If
        ' These controls are shown for every year. The submission label is hidden and its number
        ' cleared until saved data says otherwise.
        ub12.Visible = True
        ck8.Visible = True
        ub23.Visible = True
        lbNumSomN.Text = ""
        lbSometida.Visible = False

        ' Load ends with FlagStart False, and the first activation sets it back to True, so code
        ' that reads it sees False only between Load and the first activation.
        FlagStart = False
        ub4.Focus()

    End Sub

    ''' <summary>
    ''' Activated runs every time the form regains focus, not only once. ClearScreen, the refill
    ''' from settings and the start of Timer1 run only on the first activation; a later return only
    ''' takes back the shown year into the shared AnoInUse, which other screens change.
    ''' </summary>
    Private Sub _Activated( _
       ByVal sender As Object, _
       ByVal e As System.EventArgs) _
       Handles MyBase.Activated

        ReSize1.Enabled = True
        UseForm = "ContribucionesPagMen"
        If PantallaCargada Then
            If ComboBox1.Text <> "" Then AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        PantallaCargada = True
        FlagStart = True

        ClearScreen()

        ' The mapping is not in order: setting 0 checks rbE3, 1 checks rbE1 and 2 checks rbE2. Any
        ' other value checks none of them here.
        If Compdata.ssImpDatosEspSS = 0 Then
            rbE3.Checked = True
        End If
        If Compdata.ssImpDatosEspSS = 1 Then
            rbE1.Checked = True
        End If
        If Compdata.ssImpDatosEspSS = 2 Then
            rbE2.Checked = True
        End If

        If Compdata.ssImpPersCont = 0 Then
            rbF1.Checked = True
        End If
        If Compdata.ssImpPersCont = 1 Then
            rbF2.Checked = True
        End If

        ' ck3 is only ever set to checked here, never cleared. Any value other than 1 leaves it as
        ' it stood after ClearScreen.
        If Compdata.ssImpPerDiscutir = 1 Then
            ck3.Checked = True
        End If

        ' rC mirrors the chosen button as 1, 2 or 3 for settings 0, 1 or 2. Any other setting
        ' leaves rC at whatever value it held before.
        If Compdata.ssMensOBiSemanal = 0 Then
            rbD1.Checked = True
            rC = 1
        End If
        If Compdata.ssMensOBiSemanal = 1 Then
            rbD2.Checked = True
            rC = 2
        End If
        If Compdata.ssMensOBiSemanal = 2 Then
            rbD3.Checked = True
            rC = 3
        End If

        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(SysDatos.sPerPosi)

        ' The trimmed copy is used only to test for blank. The untrimmed value is what gets
        ' assigned, and a blank or all-space value leaves mPerPin as it was.
        b1 = Trim(DatosPrep.EspReg)
        If b1 <> "" Then
            mPerPin.Text = DatosPrep.EspReg
        End If

        ' Unlike its neighbors, the PTIN is assigned with no trim and no blank check.
        tbNumPtin.Text = DatosPrep.EspPTIN

        mTelPCont.Text = Trim(SysDatos.sTelPCont)


        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)

        ' rbPd1 is checked first as the default, so every F941Dis value other than 1 ends with
        ' rbPd1 selected.
        rbPd1.Checked = True
        If Compdata.F941Dis = 1 Then
            rbPd2.Checked = True
        End If

        lbNumFed.Text = SSFormatP(SysDatos.sNumPatSS)

        ' Like ck3, ck5 and ck9 are only switched on here and never switched off.
        If Compdata.ImpFecHoy = 1 Then
            ck5.Checked = True
        End If
        If Compdata.ImpIng = 1 Then
            ck9.Checked = True
        End If

        Me.Text = SysDatos.sNombrePat


        ' A WinForms timer tick is delivered through the message loop. Enabling it last means
        ' LoadInformation runs only after this handler returns and pending messages, such as
        ' painting the filled-in settings, are handled.
        Timer1.Enabled = True

    End Sub

#End Region

    Private Sub Timer1_Tick( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles Timer1.Tick

        ' The timer is disabled before loading, so it acts as a one-shot delay. Only the first
        ' activation enables it, so the saved data loads once.
        Timer1.Enabled = False
        LoadInformation()

    End Sub

End Class
