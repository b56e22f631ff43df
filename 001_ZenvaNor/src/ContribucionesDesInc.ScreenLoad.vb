Imports Infragistics.Win.UltraWinGrid

Partial Public Class ContribucionesDesInc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once per form instance by the field initializer, before the constructor body runs.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    Private dataTable As New System.Data.DataTable("Mostrar Datos Empleados")
    Private dataTable1 As New System.Data.DataTable("Mostrar Temp")
    ''' <summary>
    ''' VB array bounds are inclusive, so nb(5) holds six elements, indexes 0 through 5.
    ''' </summary>
    Private nb(5) As String
    Private PantallaCargada As Boolean

    ''' <summary>
    ''' ReSize1.HostContainer is set after InitializeComponent so that it points at the form once
    ''' the designer's controls are in place.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ReSize1.HostContainer = Me

    End Sub

    ''' <summary>
    ''' Enables resizing and maximizes once the window handle exists, which is before the form is
    ''' first activated.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Sets the current-form marker every time the form is activated, but rebuilds the screen from
    ''' stored data only on the first activation; a later one only takes back the shown year into
    ''' the shared AnoInUse, which other screens change.
    ''' </summary>
    Private Sub _Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Variables.UseForm = "ContribucionesDesInc"
        If PantallaCargada Then
            If ComboBox1.Text <> "" Then AnoInUse = ComboBox1.Text
            Exit Sub
        End If
        PantallaCargada = True

        Variables.FlagStart = True

        Panel1.Location = New Point(174, 10)
        Panel3.Location = New Point(2, 52)
        ClearScreen()

        ' Each code checks one button, for example 2 checks rbE2. A code outside 0 to 2 makes this
        ' method check none of them.
        If Compdata.ssImpDatosEspSS = 0 Then rbE3.Checked = True
        If Compdata.ssImpDatosEspSS = 1 Then rbE1.Checked = True
        If Compdata.ssImpDatosEspSS = 2 Then rbE2.Checked = True

        If Compdata.ssImpPersCont = 0 Then rbF1.Checked = True
        If Compdata.ssImpPersCont = 1 Then rbF2.Checked = True

        If Compdata.DICambDir = 0 Then rbA1.Checked = True
        If Compdata.DICambDir = 1 Then rbA2.Checked = True
        If Compdata.DICambDir = 2 Then rbA3.Checked = True
        If Compdata.DICambDir = 3 Then rbA4.Checked = True

        ' Only ever checks ck8; when CalIncSiNo is false, ck8 is left in whatever state it already
        ' has.
        If Compdata.CalIncSiNo Then ck8.Checked = True

        ' The policy number is shown only when sDesPlNM is exactly 1; any other value leaves ck10
        ' and tbNumPol as they were.
        If SysDatos.sDesPlNM = 1 Then
            ck10.Checked = True
            tbNumPol.Text = SysDatos.sDesPoNM
        End If

        ' Stored values are trimmed of leading and trailing spaces before display.
        tbPerCont.Text = Trim(SysDatos.sPerCont)
        tbDuenoRep.Text = Trim(SysDatos.sDuenoNom)
        tbPerPos.Text = Trim(SysDatos.sPerPosi)
        mPerPin.Text = Trim(SysDatos.sPerPin)
        ' Unlike its neighbours, EspPTIN is copied without trimming.
        tbNumPtin.Text = DatosPrep.EspPTIN
        mTelPCont.Text = Trim(SysDatos.sTelPCont)
        tbDuenoTit.Text = Trim(SysDatos.sDuenoTit)
        mDuenoTel.Text = Trim(SysDatos.sDuenoTel)
        ' The federal number goes through SSFormatP, while the state number on the next line is
        ' shown exactly as stored.
        lbNumFed.Text = SSFormatP(SysDatos.sNumPatSS)
        lbNumEst.Text = SysDatos.sNumPatDes
        SetDatosEmpGrid()
        SetTempEmpGrid()
        Me.Text = SysDatos.sNombrePat
        Flag2 = False
        ' The timer lets Activated return so the form can show itself before the year data loads.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' KeyPreview routes key presses to the form before the focused control receives them.
    ''' </summary>
    Private Sub _Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True
        Variables.FlagStart = False
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes LoadInformation run only once.
        Timer1.Enabled = False
        LoadInformation()
    End Sub

    ' ****************************************************************
    ' ****** Aqui comienza el codigo de las rutinas *******
    ' ****************************************************************

    Private Sub LoadInformation()

        ' After the year data loads, the cursor is restored to Default and focus moves to mNum1.
        GetAnoMasReciente()
        Me.Cursor = Cursors.Default
        mNum1.Focus()
    End Sub
End Class
