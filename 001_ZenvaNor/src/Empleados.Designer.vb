Partial Class Empleados
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tbCodigoS As System.Windows.Forms.TextBox
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents mNumSS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDirP1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDirP2 As System.Windows.Forms.TextBox
    Friend WithEvents tbMunP As System.Windows.Forms.TextBox
    Friend WithEvents tbPaisP As System.Windows.Forms.TextBox
    Friend WithEvents tbNombre As System.Windows.Forms.TextBox
    Friend WithEvents tbInicial As System.Windows.Forms.TextBox
    Friend WithEvents tbApeMat As System.Windows.Forms.TextBox
    Friend WithEvents tbApePat As System.Windows.Forms.TextBox
    Friend WithEvents tbDep As System.Windows.Forms.TextBox
    Friend WithEvents mFechaIng As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbCat As System.Windows.Forms.TextBox
    Friend WithEvents tbProy As System.Windows.Forms.TextBox
    Friend WithEvents tbLic As System.Windows.Forms.TextBox
    Friend WithEvents mTelEmer As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mTelVoz As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbAnoServ As System.Windows.Forms.TextBox
    Friend WithEvents tbDed2 As System.Windows.Forms.TextBox
    Friend WithEvents tbDed3 As System.Windows.Forms.TextBox
    Friend WithEvents tbDed1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDedDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents tbDedDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents tbDedDesc1 As System.Windows.Forms.TextBox

    'NOTE: the Windows Form Designer requires the following procedure
    'It can be modified in the Windows Form Designer.
    'Do not modify it in the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Lbl001 As System.Windows.Forms.Label
        Dim Lbl002 As System.Windows.Forms.Label
        Dim Lbl003 As System.Windows.Forms.Label
        Dim Lbl004 As System.Windows.Forms.Label
        Dim Lbl005 As System.Windows.Forms.Label
        Dim Lbl006 As System.Windows.Forms.Label
        Dim Lbl007 As System.Windows.Forms.Label
        Dim Lbl008 As System.Windows.Forms.Label
        Dim Lbl009 As System.Windows.Forms.Label
        Dim Lbl010 As System.Windows.Forms.Label
        Dim Lbl011 As System.Windows.Forms.Label
        Dim Lbl012 As System.Windows.Forms.Label
        Dim Lbl013 As System.Windows.Forms.Label
        Dim Lbl014 As System.Windows.Forms.Label
        Dim Lbl015 As System.Windows.Forms.Label
        Dim Lbl016 As System.Windows.Forms.Label
        Dim Lbl017 As System.Windows.Forms.Label
        Dim Lbl018 As System.Windows.Forms.Label
        Dim Lbl019 As System.Windows.Forms.Label
        Dim Lbl020 As System.Windows.Forms.Label
        Dim Lbl021 As System.Windows.Forms.Label
        Dim Lbl022 As System.Windows.Forms.Label
        Dim Lbl023 As System.Windows.Forms.Label
        Dim Lbl024 As System.Windows.Forms.Label
        Dim Lbl025 As System.Windows.Forms.Label
        Dim Lbl026 As System.Windows.Forms.Label
        Dim Lbl027 As System.Windows.Forms.Label
        Dim Lbl028 As System.Windows.Forms.Label
        Dim Lbl029 As System.Windows.Forms.Label
        Dim Lbl030 As System.Windows.Forms.Label
        Dim Lbl031 As System.Windows.Forms.Label
        Dim Lbl032 As System.Windows.Forms.Label
        Dim Lbl033 As System.Windows.Forms.Label
        Dim Lbl034 As System.Windows.Forms.Label
        Dim Lbl035 As System.Windows.Forms.Label
        Dim Lbl036 As System.Windows.Forms.Label
        Dim Lbl037 As System.Windows.Forms.Label
        Dim Lbl038 As System.Windows.Forms.Label
        Dim Lbl039 As System.Windows.Forms.Label
        Dim Lbl040 As System.Windows.Forms.Label
        Dim Lbl041 As System.Windows.Forms.Label
        Dim Lbl042 As System.Windows.Forms.Label
        Dim Lbl043 As System.Windows.Forms.Label
        Dim Lbl044 As System.Windows.Forms.Label
        Dim Lbl045 As System.Windows.Forms.Label
        Dim Lbl046 As System.Windows.Forms.Label
        Dim Lbl047 As System.Windows.Forms.Label
        Dim Lbl048 As System.Windows.Forms.Label
        Dim Lbl049 As System.Windows.Forms.Label
        Dim Lbl050 As System.Windows.Forms.Label
        Dim Lbl051 As System.Windows.Forms.Label
        Dim Lbl052 As System.Windows.Forms.Label
        Dim Lbl053 As System.Windows.Forms.Label
        Dim Lbl054 As System.Windows.Forms.Label
        Dim Lbl055 As System.Windows.Forms.Label
        Dim Lbl056 As System.Windows.Forms.Label
        Dim Lbl057 As System.Windows.Forms.Label
        Dim Lbl058 As System.Windows.Forms.Label
        Dim Lbl059 As System.Windows.Forms.Label
        Dim Lbl060 As System.Windows.Forms.Label
        Dim Lbl061 As System.Windows.Forms.Label
        Me.tbPosOcupa = New System.Windows.Forms.TextBox()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.lbCat = New System.Windows.Forms.ListBox()
        Me.lbProy = New System.Windows.Forms.ListBox()
        Me.lbDep = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbPanPara = New System.Windows.Forms.Label()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tbNuevoCod = New System.Windows.Forms.TextBox()
        Me.ub11 = New Infragistics.Win.Misc.UltraButton()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.mFechaNac = New System.Windows.Forms.MaskedTextBox()
        Me.mFechaCalcVac = New System.Windows.Forms.MaskedTextBox()
        Me.tbEnf = New System.Windows.Forms.TextBox()
        Me.tbVac = New System.Windows.Forms.TextBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.ck6 = New System.Windows.Forms.CheckBox()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.tbCantIncTx = New System.Windows.Forms.TextBox()
        Me.tbConc = New System.Windows.Forms.TextBox()
        Me.tbPorcIncTx = New System.Windows.Forms.TextBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.tbExtension = New System.Windows.Forms.TextBox()
        Me.mFechaCalcEnf = New System.Windows.Forms.MaskedTextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.CkE2 = New System.Windows.Forms.CheckBox()
        Me.CkE1 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.cb1 = New System.Windows.Forms.ComboBox()
        Me.ck8 = New System.Windows.Forms.CheckBox()
        Me.tbDepen = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ub14 = New Infragistics.Win.Misc.UltraButton()
        Me.mFechaCese = New System.Windows.Forms.MaskedTextBox()
        Me.ub19 = New Infragistics.Win.Misc.UltraButton()
        Me.ub21 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.tbI03 = New System.Windows.Forms.TextBox()
        Me.tbD03 = New System.Windows.Forms.TextBox()
        Me.tbI02 = New System.Windows.Forms.TextBox()
        Me.tbD02 = New System.Windows.Forms.TextBox()
        Me.tbI01 = New System.Windows.Forms.TextBox()
        Me.tbD01 = New System.Windows.Forms.TextBox()
        Me.tbI09 = New System.Windows.Forms.TextBox()
        Me.tbI06 = New System.Windows.Forms.TextBox()
        Me.tbD09 = New System.Windows.Forms.TextBox()
        Me.tbD06 = New System.Windows.Forms.TextBox()
        Me.tbI08 = New System.Windows.Forms.TextBox()
        Me.tbI05 = New System.Windows.Forms.TextBox()
        Me.tbD08 = New System.Windows.Forms.TextBox()
        Me.tbD05 = New System.Windows.Forms.TextBox()
        Me.tbI07 = New System.Windows.Forms.TextBox()
        Me.tbD07 = New System.Windows.Forms.TextBox()
        Me.tbI04 = New System.Windows.Forms.TextBox()
        Me.tbD04 = New System.Windows.Forms.TextBox()
        Me.ub22 = New Infragistics.Win.Misc.UltraButton()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub18 = New Infragistics.Win.Misc.UltraButton()
        Me.mBSegSoc = New System.Windows.Forms.MaskedTextBox()
        Me.ck9 = New System.Windows.Forms.CheckBox()
        Me.ub23 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ub24 = New Infragistics.Win.Misc.UltraButton()
        Me.ub25 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.ckP4 = New System.Windows.Forms.CheckBox()
        Me.ckP2 = New System.Windows.Forms.CheckBox()
        Me.ckP3 = New System.Windows.Forms.CheckBox()
        Me.ckP1 = New System.Windows.Forms.CheckBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.mNR2 = New System.Windows.Forms.MaskedTextBox()
        Me.mNR1 = New System.Windows.Forms.MaskedTextBox()
        Me.ub26 = New Infragistics.Win.Misc.UltraButton()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.lbEmpRec2 = New System.Windows.Forms.Label()
        Me.lbEmpRec1 = New System.Windows.Forms.Label()
        Me.lbEmpRec3 = New System.Windows.Forms.Label()
        Me.lbEmpRec5 = New System.Windows.Forms.Label()
        Me.lbEmpRec4 = New System.Windows.Forms.Label()
        Me.tbTip3 = New System.Windows.Forms.TextBox()
        Me.tbTip2 = New System.Windows.Forms.TextBox()
        Me.tbTip1 = New System.Windows.Forms.TextBox()
        Me.tbSueldoQui = New System.Windows.Forms.TextBox()
        Me.tbSueldoBSem = New System.Windows.Forms.TextBox()
        Me.tbSueldoSem = New System.Windows.Forms.TextBox()
        Me.tbSueldoMen = New System.Windows.Forms.TextBox()
        Me.lbTag = New System.Windows.Forms.Label()
        Me.UltraCombo1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ub12 = New Infragistics.Win.Misc.UltraButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tbCodigoS = New System.Windows.Forms.TextBox()
        Me.lbExplic = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbCodigo = New System.Windows.Forms.TextBox()
        Me.mNumSS = New System.Windows.Forms.MaskedTextBox()
        Me.tbDirP1 = New System.Windows.Forms.TextBox()
        Me.tbDirP2 = New System.Windows.Forms.TextBox()
        Me.tbMunP = New System.Windows.Forms.TextBox()
        Me.tbPaisP = New System.Windows.Forms.TextBox()
        Me.tbNombre = New System.Windows.Forms.TextBox()
        Me.tbInicial = New System.Windows.Forms.TextBox()
        Me.tbApeMat = New System.Windows.Forms.TextBox()
        Me.tbApePat = New System.Windows.Forms.TextBox()
        Me.tbDep = New System.Windows.Forms.TextBox()
        Me.mFechaIng = New System.Windows.Forms.MaskedTextBox()
        Me.tbCat = New System.Windows.Forms.TextBox()
        Me.tbProy = New System.Windows.Forms.TextBox()
        Me.tbLic = New System.Windows.Forms.TextBox()
        Me.mTelEmer = New System.Windows.Forms.MaskedTextBox()
        Me.mTelVoz = New System.Windows.Forms.MaskedTextBox()
        Me.tbAnoServ = New System.Windows.Forms.TextBox()
        Me.tbDed2 = New System.Windows.Forms.TextBox()
        Me.tbDed3 = New System.Windows.Forms.TextBox()
        Me.tbDed1 = New System.Windows.Forms.TextBox()
        Me.tbDedDesc2 = New System.Windows.Forms.TextBox()
        Me.tbDedDesc3 = New System.Windows.Forms.TextBox()
        Me.tbDedDesc1 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.tbPrest2 = New System.Windows.Forms.TextBox()
        Me.tbPrest1 = New System.Windows.Forms.TextBox()
        Me.tbPresDesc2 = New System.Windows.Forms.TextBox()
        Me.tbPresDesc1 = New System.Windows.Forms.TextBox()
        Me.tbRet2 = New System.Windows.Forms.TextBox()
        Me.tbRet1 = New System.Windows.Forms.TextBox()
        Me.tbPrestOrg2 = New System.Windows.Forms.TextBox()
        Me.tbPrestOrg1 = New System.Windows.Forms.TextBox()
        Me.tbZip4 = New System.Windows.Forms.TextBox()
        Me.ub13 = New Infragistics.Win.Misc.UltraButton()
        Me.ub28 = New Infragistics.Win.Misc.UltraButton()
        Me.ub27 = New Infragistics.Win.Misc.UltraButton()
        Lbl001 = New System.Windows.Forms.Label()
        Lbl002 = New System.Windows.Forms.Label()
        Lbl003 = New System.Windows.Forms.Label()
        Lbl004 = New System.Windows.Forms.Label()
        Lbl005 = New System.Windows.Forms.Label()
        Lbl006 = New System.Windows.Forms.Label()
        Lbl007 = New System.Windows.Forms.Label()
        Lbl008 = New System.Windows.Forms.Label()
        Lbl009 = New System.Windows.Forms.Label()
        Lbl010 = New System.Windows.Forms.Label()
        Lbl011 = New System.Windows.Forms.Label()
        Lbl012 = New System.Windows.Forms.Label()
        Lbl013 = New System.Windows.Forms.Label()
        Lbl014 = New System.Windows.Forms.Label()
        Lbl015 = New System.Windows.Forms.Label()
        Lbl016 = New System.Windows.Forms.Label()
        Lbl017 = New System.Windows.Forms.Label()
        Lbl018 = New System.Windows.Forms.Label()
        Lbl019 = New System.Windows.Forms.Label()
        Lbl020 = New System.Windows.Forms.Label()
        Lbl021 = New System.Windows.Forms.Label()
        Lbl022 = New System.Windows.Forms.Label()
        Lbl023 = New System.Windows.Forms.Label()
        Lbl024 = New System.Windows.Forms.Label()
        Lbl025 = New System.Windows.Forms.Label()
        Lbl026 = New System.Windows.Forms.Label()
        Lbl027 = New System.Windows.Forms.Label()
        Lbl028 = New System.Windows.Forms.Label()
        Lbl029 = New System.Windows.Forms.Label()
        Lbl030 = New System.Windows.Forms.Label()
        Lbl031 = New System.Windows.Forms.Label()
        Lbl032 = New System.Windows.Forms.Label()
        Lbl033 = New System.Windows.Forms.Label()
        Lbl034 = New System.Windows.Forms.Label()
        Lbl035 = New System.Windows.Forms.Label()
        Lbl036 = New System.Windows.Forms.Label()
        Lbl037 = New System.Windows.Forms.Label()
        Lbl038 = New System.Windows.Forms.Label()
        Lbl039 = New System.Windows.Forms.Label()
        Lbl040 = New System.Windows.Forms.Label()
        Lbl041 = New System.Windows.Forms.Label()
        Lbl042 = New System.Windows.Forms.Label()
        Lbl043 = New System.Windows.Forms.Label()
        Lbl044 = New System.Windows.Forms.Label()
        Lbl045 = New System.Windows.Forms.Label()
        Lbl046 = New System.Windows.Forms.Label()
        Lbl047 = New System.Windows.Forms.Label()
        Lbl048 = New System.Windows.Forms.Label()
        Lbl049 = New System.Windows.Forms.Label()
        Lbl050 = New System.Windows.Forms.Label()
        Lbl051 = New System.Windows.Forms.Label()
        Lbl052 = New System.Windows.Forms.Label()
        Lbl053 = New System.Windows.Forms.Label()
        Lbl054 = New System.Windows.Forms.Label()
        Lbl055 = New System.Windows.Forms.Label()
        Lbl056 = New System.Windows.Forms.Label()
        Lbl057 = New System.Windows.Forms.Label()
        Lbl058 = New System.Windows.Forms.Label()
        Lbl059 = New System.Windows.Forms.Label()
        Lbl060 = New System.Windows.Forms.Label()
        Lbl061 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(400, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Trabajar con Empleados"
        '
        'ub18
        '
        Me.ub18.Location = New System.Drawing.Point(1100, 6)
        Me.ub18.Name = "ub18"
        Me.ub18.Size = New System.Drawing.Size(230, 28)
        Me.ub18.TabIndex = 1
        Me.ub18.Text = "Regresar a la Pantalla Principal"
        '
        'lbTag
        '
        Me.lbTag.BackColor = System.Drawing.Color.LightYellow
        Me.lbTag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTag.Location = New System.Drawing.Point(8, 40)
        Me.lbTag.Name = "lbTag"
        Me.lbTag.Size = New System.Drawing.Size(1000, 22)
        Me.lbTag.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbEmpRec1)
        Me.Panel1.Controls.Add(Me.lbEmpRec2)
        Me.Panel1.Controls.Add(Me.lbEmpRec4)
        Me.Panel1.Controls.Add(Me.lbEmpRec3)
        Me.Panel1.Controls.Add(Me.lbEmpRec5)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.tbCodigoS)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.mBSegSoc)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.ub1)
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.ub4)
        Me.Panel1.Controls.Add(Me.ub26)
        Me.Panel1.Controls.Add(Me.ub12)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label118)
        Me.Panel1.Controls.Add(Me.ProgressBar2)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(5, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1340, 680)
        Me.Panel1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Listado de Empleados Activos"
        '
        'lbEmpRec1
        '
        Me.lbEmpRec1.Location = New System.Drawing.Point(374, 8)
        Me.lbEmpRec1.Name = "lbEmpRec1"
        Me.lbEmpRec1.Size = New System.Drawing.Size(170, 20)
        Me.lbEmpRec1.TabIndex = 1
        Me.lbEmpRec1.Text = "Último empleado registrado:"
        Me.lbEmpRec1.Visible = False
        '
        'lbEmpRec2
        '
        Me.lbEmpRec2.Location = New System.Drawing.Point(550, 8)
        Me.lbEmpRec2.Name = "lbEmpRec2"
        Me.lbEmpRec2.Size = New System.Drawing.Size(50, 20)
        Me.lbEmpRec2.TabIndex = 2
        Me.lbEmpRec2.Text = "Código:"
        Me.lbEmpRec2.Visible = False
        '
        'lbEmpRec4
        '
        Me.lbEmpRec4.Location = New System.Drawing.Point(606, 8)
        Me.lbEmpRec4.Name = "lbEmpRec4"
        Me.lbEmpRec4.Size = New System.Drawing.Size(90, 20)
        Me.lbEmpRec4.TabIndex = 3
        Me.lbEmpRec4.Visible = False
        '
        'lbEmpRec3
        '
        Me.lbEmpRec3.Location = New System.Drawing.Point(702, 8)
        Me.lbEmpRec3.Name = "lbEmpRec3"
        Me.lbEmpRec3.Size = New System.Drawing.Size(55, 20)
        Me.lbEmpRec3.TabIndex = 4
        Me.lbEmpRec3.Text = "Nombre:"
        Me.lbEmpRec3.Visible = False
        '
        'lbEmpRec5
        '
        Me.lbEmpRec5.Location = New System.Drawing.Point(763, 8)
        Me.lbEmpRec5.Name = "lbEmpRec5"
        Me.lbEmpRec5.Size = New System.Drawing.Size(250, 20)
        Me.lbEmpRec5.TabIndex = 5
        Me.lbEmpRec5.Visible = False
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 36)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(157, 20)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Buscar Empleado (Código)"
        '
        'tbCodigoS
        '
        Me.tbCodigoS.Enabled = False
        Me.tbCodigoS.Location = New System.Drawing.Point(171, 36)
        Me.tbCodigoS.Name = "tbCodigoS"
        Me.tbCodigoS.Size = New System.Drawing.Size(130, 20)
        Me.tbCodigoS.TabIndex = 7
        Me.tbCodigoS.Tag = "Entre el Código del Empleado y presione ENTER o TAB"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(337, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Buscar por Seguro Social"
        '
        'mBSegSoc
        '
        Me.mBSegSoc.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mBSegSoc.Location = New System.Drawing.Point(500, 36)
        Me.mBSegSoc.Mask = "###-##-####"
        Me.mBSegSoc.Name = "mBSegSoc"
        Me.mBSegSoc.Size = New System.Drawing.Size(100, 20)
        Me.mBSegSoc.TabIndex = 9
        Me.mBSegSoc.Tag = "Entre el Número de Seguro Social del Empleado y presione ENTER o TAB"
        Me.mBSegSoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mBSegSoc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.ColumnWidth = 250
        Me.ListBox1.Location = New System.Drawing.Point(8, 62)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(1300, 360)
        Me.ListBox1.TabIndex = 10
        '
        'ub1
        '
        Me.ub1.Location = New System.Drawing.Point(8, 428)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(130, 28)
        Me.ub1.TabIndex = 11
        Me.ub1.Text = "Añadir Empleado"
        '
        'ub3
        '
        Me.ub3.Location = New System.Drawing.Point(144, 428)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(130, 28)
        Me.ub3.TabIndex = 12
        Me.ub3.Text = "Sortear Códigos"
        '
        'ub4
        '
        Me.ub4.Location = New System.Drawing.Point(280, 428)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(220, 28)
        Me.ub4.TabIndex = 13
        Me.ub4.Text = "Listado de Empleados Inactivos"
        '
        'ub26
        '
        Me.ub26.Location = New System.Drawing.Point(506, 428)
        Me.ub26.Name = "ub26"
        Me.ub26.Size = New System.Drawing.Size(132, 28)
        Me.ub26.TabIndex = 14
        Me.ub26.Text = "Exportar a Excel"
        '
        'ub12
        '
        Me.ub12.Location = New System.Drawing.Point(674, 428)
        Me.ub12.Name = "ub12"
        Me.ub12.Size = New System.Drawing.Size(130, 28)
        Me.ub12.TabIndex = 15
        Me.ub12.Text = "Restaurar Orden"
        Me.ub12.Visible = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(810, 428)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(260, 20)
        Me.Label58.TabIndex = 16
        Me.Label58.Text = "Restaura el orden original de los códigos"
        Me.Label58.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.lbExplic)
        Me.Panel4.Location = New System.Drawing.Point(8, 462)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(624, 183)
        Me.Panel4.TabIndex = 17
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(600, 30)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Para mover el codigo deje presionada la tecla CTRL y con el botón izquierdo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del mouse, mueva el código a la nueva localización y suelte el botón del mouse"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 44)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(600, 20)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Para añadir un empleado presione 'Añadir Empleado'"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(8, 70)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(600, 20)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Para ordenar los códigos por un campo presione 'Sortear Códigos'"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 96)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(600, 20)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Para trabajar con un empleado:"
        '
        'lbExplic
        '
        Me.lbExplic.Location = New System.Drawing.Point(8, 122)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(600, 45)
        Me.lbExplic.TabIndex = 4
        Me.lbExplic.Text = "a) Presione Doble Click sobre el Código o..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(13) & "b) Entre el Código en el Encasillado 'Buscar Empleados' arriba y presionar ENTER o TAB"
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(8, 651)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(150, 20)
        Me.Label118.TabIndex = 18
        Me.Label118.Text = "Exportando a Excel..."
        Me.Label118.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(164, 651)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(300, 18)
        Me.ProgressBar2.TabIndex = 19
        Me.ProgressBar2.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbPanPara)
        Me.Panel2.Controls.Add(Me.ub5)
        Me.Panel2.Controls.Add(Me.ub6)
        Me.Panel2.Controls.Add(Me.ub7)
        Me.Panel2.Controls.Add(Me.ub8)
        Me.Panel2.Controls.Add(Me.ub19)
        Me.Panel2.Controls.Add(Lbl001)
        Me.Panel2.Controls.Add(Me.tbCodigo)
        Me.Panel2.Controls.Add(Me.ub2)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Lbl002)
        Me.Panel2.Controls.Add(Me.mNumSS)
        Me.Panel2.Controls.Add(Lbl003)
        Me.Panel2.Controls.Add(Me.CkE1)
        Me.Panel2.Controls.Add(Me.CkE2)
        Me.Panel2.Controls.Add(Lbl004)
        Me.Panel2.Controls.Add(Me.tbNombre)
        Me.Panel2.Controls.Add(Lbl005)
        Me.Panel2.Controls.Add(Me.tbInicial)
        Me.Panel2.Controls.Add(Lbl006)
        Me.Panel2.Controls.Add(Me.tbApePat)
        Me.Panel2.Controls.Add(Lbl007)
        Me.Panel2.Controls.Add(Me.tbApeMat)
        Me.Panel2.Controls.Add(Lbl008)
        Me.Panel2.Controls.Add(Me.tbDirP1)
        Me.Panel2.Controls.Add(Lbl009)
        Me.Panel2.Controls.Add(Me.tbDirP2)
        Me.Panel2.Controls.Add(Lbl010)
        Me.Panel2.Controls.Add(Me.tbMunP)
        Me.Panel2.Controls.Add(Lbl011)
        Me.Panel2.Controls.Add(Me.tbPaisP)
        Me.Panel2.Controls.Add(Lbl012)
        Me.Panel2.Controls.Add(Me.UltraCombo1)
        Me.Panel2.Controls.Add(Me.tbZip4)
        Me.Panel2.Controls.Add(Lbl013)
        Me.Panel2.Controls.Add(Me.tbEmail)
        Me.Panel2.Controls.Add(Lbl014)
        Me.Panel2.Controls.Add(Me.mTelVoz)
        Me.Panel2.Controls.Add(Lbl015)
        Me.Panel2.Controls.Add(Me.tbExtension)
        Me.Panel2.Controls.Add(Lbl016)
        Me.Panel2.Controls.Add(Me.mTelEmer)
        Me.Panel2.Controls.Add(Lbl017)
        Me.Panel2.Controls.Add(Me.mFechaIng)
        Me.Panel2.Controls.Add(Lbl018)
        Me.Panel2.Controls.Add(Me.mFechaNac)
        Me.Panel2.Controls.Add(Lbl019)
        Me.Panel2.Controls.Add(Me.mFechaCese)
        Me.Panel2.Controls.Add(Lbl020)
        Me.Panel2.Controls.Add(Me.tbAnoServ)
        Me.Panel2.Controls.Add(Lbl021)
        Me.Panel2.Controls.Add(Me.tbDep)
        Me.Panel2.Controls.Add(Lbl022)
        Me.Panel2.Controls.Add(Me.tbProy)
        Me.Panel2.Controls.Add(Lbl023)
        Me.Panel2.Controls.Add(Me.tbCat)
        Me.Panel2.Controls.Add(Lbl024)
        Me.Panel2.Controls.Add(Me.tbLic)
        Me.Panel2.Controls.Add(Lbl025)
        Me.Panel2.Controls.Add(Me.tbPosOcupa)
        Me.Panel2.Controls.Add(Me.Label107)
        Me.Panel2.Controls.Add(Me.cb1)
        Me.Panel2.Controls.Add(Me.ub22)
        Me.Panel2.Controls.Add(Lbl026)
        Me.Panel2.Controls.Add(Me.tbTip1)
        Me.Panel2.Controls.Add(Lbl027)
        Me.Panel2.Controls.Add(Me.tbTip2)
        Me.Panel2.Controls.Add(Lbl028)
        Me.Panel2.Controls.Add(Me.tbTip3)
        Me.Panel2.Controls.Add(Lbl029)
        Me.Panel2.Controls.Add(Me.tbSueldoSem)
        Me.Panel2.Controls.Add(Lbl030)
        Me.Panel2.Controls.Add(Me.tbSueldoBSem)
        Me.Panel2.Controls.Add(Lbl031)
        Me.Panel2.Controls.Add(Me.tbSueldoQui)
        Me.Panel2.Controls.Add(Lbl032)
        Me.Panel2.Controls.Add(Me.tbSueldoMen)
        Me.Panel2.Controls.Add(Lbl033)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Lbl034)
        Me.Panel2.Controls.Add(Me.tbConc)
        Me.Panel2.Controls.Add(Lbl035)
        Me.Panel2.Controls.Add(Me.tbDepen)
        Me.Panel2.Controls.Add(Me.ck7)
        Me.Panel2.Controls.Add(Me.tbPorcIncTx)
        Me.Panel2.Controls.Add(Me.ck9)
        Me.Panel2.Controls.Add(Me.tbCantIncTx)
        Me.Panel2.Controls.Add(Me.ck1)
        Me.Panel2.Controls.Add(Me.ck2)
        Me.Panel2.Controls.Add(Me.ck3)
        Me.Panel2.Controls.Add(Me.ck4)
        Me.Panel2.Controls.Add(Me.ck5)
        Me.Panel2.Controls.Add(Me.ck6)
        Me.Panel2.Controls.Add(Me.ck8)
        Me.Panel2.Controls.Add(Lbl036)
        Me.Panel2.Controls.Add(Me.tbVac)
        Me.Panel2.Controls.Add(Lbl037)
        Me.Panel2.Controls.Add(Me.mFechaCalcVac)
        Me.Panel2.Controls.Add(Lbl038)
        Me.Panel2.Controls.Add(Me.tbEnf)
        Me.Panel2.Controls.Add(Lbl039)
        Me.Panel2.Controls.Add(Me.mFechaCalcEnf)
        Me.Panel2.Controls.Add(Me.ub14)
        Me.Panel2.Controls.Add(Lbl040)
        Me.Panel2.Controls.Add(Me.tbDed1)
        Me.Panel2.Controls.Add(Me.tbDedDesc1)
        Me.Panel2.Controls.Add(Lbl041)
        Me.Panel2.Controls.Add(Me.tbDed2)
        Me.Panel2.Controls.Add(Me.tbDedDesc2)
        Me.Panel2.Controls.Add(Lbl042)
        Me.Panel2.Controls.Add(Me.tbDed3)
        Me.Panel2.Controls.Add(Me.tbDedDesc3)
        Me.Panel2.Controls.Add(Lbl043)
        Me.Panel2.Controls.Add(Me.tbPrestOrg1)
        Me.Panel2.Controls.Add(Lbl044)
        Me.Panel2.Controls.Add(Me.tbRet1)
        Me.Panel2.Controls.Add(Lbl045)
        Me.Panel2.Controls.Add(Me.tbPrest1)
        Me.Panel2.Controls.Add(Lbl046)
        Me.Panel2.Controls.Add(Me.tbPresDesc1)
        Me.Panel2.Controls.Add(Me.ub27)
        Me.Panel2.Controls.Add(Lbl047)
        Me.Panel2.Controls.Add(Me.tbPrestOrg2)
        Me.Panel2.Controls.Add(Lbl048)
        Me.Panel2.Controls.Add(Me.tbRet2)
        Me.Panel2.Controls.Add(Lbl049)
        Me.Panel2.Controls.Add(Me.tbPrest2)
        Me.Panel2.Controls.Add(Lbl050)
        Me.Panel2.Controls.Add(Me.tbPresDesc2)
        Me.Panel2.Controls.Add(Me.ub28)
        Me.Panel2.Controls.Add(Me.ub21)
        Me.Panel2.Controls.Add(Me.ub23)
        Me.Panel2.Controls.Add(Me.lbDep)
        Me.Panel2.Controls.Add(Me.lbProy)
        Me.Panel2.Controls.Add(Me.lbCat)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(3, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1340, 680)
        Me.Panel2.TabIndex = 4
        Me.Panel2.Visible = False
        '
        'lbPanPara
        '
        Me.lbPanPara.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbPanPara.Location = New System.Drawing.Point(8, 8)
        Me.lbPanPara.Name = "lbPanPara"
        Me.lbPanPara.Size = New System.Drawing.Size(420, 22)
        Me.lbPanPara.TabIndex = 0
        Me.lbPanPara.Text = "MODO: Añadir Empleados"
        '
        'ub5
        '
        Me.ub5.Location = New System.Drawing.Point(464, 8)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(130, 28)
        Me.ub5.TabIndex = 1
        Me.ub5.Text = "Registrar"
        '
        'ub6
        '
        Me.ub6.Location = New System.Drawing.Point(600, 8)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(130, 28)
        Me.ub6.TabIndex = 2
        Me.ub6.Text = "Salir"
        '
        'ub7
        '
        Me.ub7.Location = New System.Drawing.Point(736, 8)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(146, 28)
        Me.ub7.TabIndex = 3
        Me.ub7.Text = "Reactivar Empleado"
        Me.ub7.Visible = False
        '
        'ub8
        '
        Me.ub8.Location = New System.Drawing.Point(888, 8)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(146, 28)
        Me.ub8.TabIndex = 4
        Me.ub8.Text = "Inactivar Empleado"
        '
        'ub19
        '
        Me.ub19.Location = New System.Drawing.Point(1040, 8)
        Me.ub19.Name = "ub19"
        Me.ub19.Size = New System.Drawing.Size(130, 28)
        Me.ub19.TabIndex = 5
        Me.ub19.Text = "Borrar Empleado"
        '
        'Lbl001
        '
        Lbl001.Location = New System.Drawing.Point(8, 42)
        Lbl001.Name = "Lbl001"
        Lbl001.Size = New System.Drawing.Size(110, 20)
        Lbl001.TabIndex = 6
        Lbl001.Text = "Código"
        '
        'tbCodigo
        '
        Me.tbCodigo.Location = New System.Drawing.Point(124, 42)
        Me.tbCodigo.Name = "tbCodigo"
        Me.tbCodigo.Size = New System.Drawing.Size(130, 20)
        Me.tbCodigo.TabIndex = 7
        Me.tbCodigo.Tag = "Entre el Código del Empleado"
        '
        'ub2
        '
        Me.ub2.Location = New System.Drawing.Point(260, 42)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(130, 28)
        Me.ub2.TabIndex = 8
        Me.ub2.Text = "Cambiar Código"
        Me.ub2.Visible = False
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(396, 42)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(190, 20)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "Cambia el código del empleado"
        Me.Label51.Visible = False
        '
        'Lbl002
        '
        Lbl002.Location = New System.Drawing.Point(622, 42)
        Lbl002.Name = "Lbl002"
        Lbl002.Size = New System.Drawing.Size(110, 20)
        Lbl002.TabIndex = 10
        Lbl002.Text = "Seguro Social"
        '
        'mNumSS
        '
        Me.mNumSS.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNumSS.Location = New System.Drawing.Point(738, 42)
        Me.mNumSS.Mask = "###-##-####"
        Me.mNumSS.Name = "mNumSS"
        Me.mNumSS.Size = New System.Drawing.Size(100, 20)
        Me.mNumSS.TabIndex = 11
        Me.mNumSS.Tag = "Entre el Número de Seguro Social del Empleado"
        Me.mNumSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNumSS.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl003
        '
        Lbl003.Location = New System.Drawing.Point(874, 42)
        Lbl003.Name = "Lbl003"
        Lbl003.Size = New System.Drawing.Size(110, 20)
        Lbl003.TabIndex = 12
        Lbl003.Text = "Estado Civil"
        '
        'CkE1
        '
        Me.CkE1.Location = New System.Drawing.Point(990, 42)
        Me.CkE1.Name = "CkE1"
        Me.CkE1.Size = New System.Drawing.Size(61, 20)
        Me.CkE1.TabIndex = 13
        Me.CkE1.Text = "Casado"
        '
        'CkE2
        '
        Me.CkE2.Location = New System.Drawing.Point(1057, 42)
        Me.CkE2.Name = "CkE2"
        Me.CkE2.Size = New System.Drawing.Size(68, 20)
        Me.CkE2.TabIndex = 14
        Me.CkE2.Text = "Soltero"
        '
        'Lbl004
        '
        Lbl004.Location = New System.Drawing.Point(8, 76)
        Lbl004.Name = "Lbl004"
        Lbl004.Size = New System.Drawing.Size(110, 20)
        Lbl004.TabIndex = 15
        Lbl004.Text = "Nombre"
        '
        'tbNombre
        '
        Me.tbNombre.Location = New System.Drawing.Point(124, 76)
        Me.tbNombre.Name = "tbNombre"
        Me.tbNombre.Size = New System.Drawing.Size(130, 20)
        Me.tbNombre.TabIndex = 16
        Me.tbNombre.Tag = "Entre el Nombre del Empleado"
        '
        'Lbl005
        '
        Lbl005.Location = New System.Drawing.Point(260, 76)
        Lbl005.Name = "Lbl005"
        Lbl005.Size = New System.Drawing.Size(110, 20)
        Lbl005.TabIndex = 17
        Lbl005.Text = "Inicial"
        '
        'tbInicial
        '
        Me.tbInicial.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbInicial.Location = New System.Drawing.Point(376, 76)
        Me.tbInicial.MaxLength = 1
        Me.tbInicial.Name = "tbInicial"
        Me.tbInicial.Size = New System.Drawing.Size(30, 20)
        Me.tbInicial.TabIndex = 18
        Me.tbInicial.Tag = "Entre la Inicial del Empleado"
        '
        'Lbl006
        '
        Lbl006.Location = New System.Drawing.Point(412, 76)
        Lbl006.Name = "Lbl006"
        Lbl006.Size = New System.Drawing.Size(110, 20)
        Lbl006.TabIndex = 19
        Lbl006.Text = "Apellido Paterno"
        '
        'tbApePat
        '
        Me.tbApePat.Location = New System.Drawing.Point(528, 76)
        Me.tbApePat.Name = "tbApePat"
        Me.tbApePat.Size = New System.Drawing.Size(130, 20)
        Me.tbApePat.TabIndex = 20
        Me.tbApePat.Tag = "Entre el Apellido Paterno del Empleado"
        '
        'Lbl007
        '
        Lbl007.Location = New System.Drawing.Point(664, 76)
        Lbl007.Name = "Lbl007"
        Lbl007.Size = New System.Drawing.Size(110, 20)
        Lbl007.TabIndex = 21
        Lbl007.Text = "Apellido Materno"
        '
        'tbApeMat
        '
        Me.tbApeMat.Location = New System.Drawing.Point(780, 76)
        Me.tbApeMat.Name = "tbApeMat"
        Me.tbApeMat.Size = New System.Drawing.Size(130, 20)
        Me.tbApeMat.TabIndex = 22
        Me.tbApeMat.Tag = "Entre el Apellido Materno del Empleado"
        '
        'Lbl008
        '
        Lbl008.Location = New System.Drawing.Point(8, 102)
        Lbl008.Name = "Lbl008"
        Lbl008.Size = New System.Drawing.Size(110, 20)
        Lbl008.TabIndex = 23
        Lbl008.Text = "Dirección 1"
        '
        'tbDirP1
        '
        Me.tbDirP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDirP1.Location = New System.Drawing.Point(124, 102)
        Me.tbDirP1.MaxLength = 30
        Me.tbDirP1.Name = "tbDirP1"
        Me.tbDirP1.Size = New System.Drawing.Size(130, 20)
        Me.tbDirP1.TabIndex = 24
        Me.tbDirP1.Tag = "Entre la Dirección Postal 1"
        '
        'Lbl009
        '
        Lbl009.Location = New System.Drawing.Point(260, 102)
        Lbl009.Name = "Lbl009"
        Lbl009.Size = New System.Drawing.Size(110, 20)
        Lbl009.TabIndex = 25
        Lbl009.Text = "Dirección 2"
        '
        'tbDirP2
        '
        Me.tbDirP2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDirP2.Location = New System.Drawing.Point(376, 102)
        Me.tbDirP2.MaxLength = 30
        Me.tbDirP2.Name = "tbDirP2"
        Me.tbDirP2.Size = New System.Drawing.Size(130, 20)
        Me.tbDirP2.TabIndex = 26
        Me.tbDirP2.Tag = "Entre la Dirección Postal 2"
        '
        'Lbl010
        '
        Lbl010.Location = New System.Drawing.Point(512, 102)
        Lbl010.Name = "Lbl010"
        Lbl010.Size = New System.Drawing.Size(110, 20)
        Lbl010.TabIndex = 27
        Lbl010.Text = "Pueblo"
        '
        'tbMunP
        '
        Me.tbMunP.AutoCompleteCustomSource.AddRange(New String() {"Adjuntas", "Aguada", "Aguadilla", "Aguas Buenas", "Aguirre", "Aibonito", "Anasco", "Angeles", "Arecibo", "Arroyo", "Bajadero", "Barceloneta", "Barranquitas", "Bayamon", "Boqueron", "Cabo Rojo", "Caguas", "Camuy", "Canovanas", "Carolina", "Castaner", "Catano", "Cayey", "Ceiba", "CHRISTIANSTED", "Ciales", "Cidra", "Coamo", "Comerio", "Corozal", "Coto" & _
            " Laurel", "Culebra", "Dorado", "Ensenada", "Fajardo", "Florida", "Ft Buchanan", "FREDERIKSTED", "Garrochales", "Guanica", "Guayama", "Guayanilla", "Guaynabo", "Gurabo", "Hatillo", "Hormigueros", "Humacao", "Isabela", "Jayuya", "Juana Diaz", "Juncos", "KINGSHILL", "La Plata", "Lajas", "Lares", "Las Marias", "Las Piedras", "Loiza", "Luquillo", "Manati", "Maricao", "Maunabo", "Mayaguez", "Mercedita", "Moca", "Morovis", "Naguabo", "Naranjito", "Orocovis", "Palmer", "Patillas", "Penuelas", "Ponce", "Puerto Real", "Pta Santiago", "Quebradillas", "Rincon", "Rio Blanco", "Rio Grande", "Roosevelt Rd", "Rosario", "Sabana Grande", "Sabana Hoyos", "Sabana Seca", "Saint Just", "Salinas", "San Antonio", "San German", "San Juan", "San Lorenzo", "San Sebastian", "Santa Isabel", "ST JOHN", "ST THOMAS", "Toa Alta", "Toa Baja", "Trujillo Alto", "Utuado", "Vega Alta", "Vega Baja", "Vieques", "Villalba", "Yabucoa", "Yauco"})
        Me.tbMunP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbMunP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbMunP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMunP.Location = New System.Drawing.Point(628, 102)
        Me.tbMunP.MaxLength = 15
        Me.tbMunP.Name = "tbMunP"
        Me.tbMunP.Size = New System.Drawing.Size(130, 20)
        Me.tbMunP.TabIndex = 28
        Me.tbMunP.Tag = "Entre el Municipio"
        '
        'Lbl011
        '
        Lbl011.Location = New System.Drawing.Point(764, 102)
        Lbl011.Name = "Lbl011"
        Lbl011.Size = New System.Drawing.Size(110, 20)
        Lbl011.TabIndex = 29
        Lbl011.Text = "País"
        '
        'tbPaisP
        '
        Me.tbPaisP.AutoCompleteCustomSource.AddRange(New String() {"PR", "FL"})
        Me.tbPaisP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbPaisP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbPaisP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPaisP.Location = New System.Drawing.Point(880, 102)
        Me.tbPaisP.MaxLength = 2
        Me.tbPaisP.Name = "tbPaisP"
        Me.tbPaisP.Size = New System.Drawing.Size(130, 20)
        Me.tbPaisP.TabIndex = 30
        Me.tbPaisP.Tag = "Entre dos letras del Pais Ej. Puerto Rico = PR"
        '
        'Lbl012
        '
        Lbl012.Location = New System.Drawing.Point(8, 128)
        Lbl012.Name = "Lbl012"
        Lbl012.Size = New System.Drawing.Size(110, 20)
        Lbl012.TabIndex = 31
        Lbl012.Text = "Zona Postal"
        '
        'UltraCombo1
        '
        Me.UltraCombo1.Location = New System.Drawing.Point(124, 128)
        Me.UltraCombo1.Name = "UltraCombo1"
        Me.UltraCombo1.Size = New System.Drawing.Size(80, 22)
        Me.UltraCombo1.TabIndex = 32
        Me.UltraCombo1.Tag = "Escoja la Zona Postal del Municipio"
        '
        'tbZip4
        '
        Me.tbZip4.Location = New System.Drawing.Point(210, 128)
        Me.tbZip4.MaxLength = 4
        Me.tbZip4.Name = "tbZip4"
        Me.tbZip4.Size = New System.Drawing.Size(45, 20)
        Me.tbZip4.TabIndex = 33
        Me.tbZip4.Tag = "Entre la Extensión de 4 caracteres de la Zona Postal"
        '
        'Lbl013
        '
        Lbl013.Location = New System.Drawing.Point(291, 128)
        Lbl013.Name = "Lbl013"
        Lbl013.Size = New System.Drawing.Size(110, 20)
        Lbl013.TabIndex = 34
        Lbl013.Text = "Email"
        '
        'tbEmail
        '
        Me.tbEmail.Location = New System.Drawing.Point(407, 128)
        Me.tbEmail.MaxLength = 255
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(220, 20)
        Me.tbEmail.TabIndex = 35
        Me.tbEmail.Tag = "Entre la dirección de Email (requiere la @ y la extension .com, .net, .edu, etc.)"
        '
        'Lbl014
        '
        Lbl014.Location = New System.Drawing.Point(8, 156)
        Lbl014.Name = "Lbl014"
        Lbl014.Size = New System.Drawing.Size(110, 20)
        Lbl014.TabIndex = 36
        Lbl014.Text = "Tel. Residencia"
        '
        'mTelVoz
        '
        Me.mTelVoz.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelVoz.Location = New System.Drawing.Point(124, 156)
        Me.mTelVoz.Mask = "(###)-###-####"
        Me.mTelVoz.Name = "mTelVoz"
        Me.mTelVoz.Size = New System.Drawing.Size(100, 20)
        Me.mTelVoz.TabIndex = 37
        Me.mTelVoz.Tag = "Entre el número de teléfono de la Residencia (opcional)"
        Me.mTelVoz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelVoz.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl015
        '
        Lbl015.Location = New System.Drawing.Point(230, 156)
        Lbl015.Name = "Lbl015"
        Lbl015.Size = New System.Drawing.Size(110, 20)
        Lbl015.TabIndex = 38
        Lbl015.Text = "Ext."
        '
        'tbExtension
        '
        Me.tbExtension.Location = New System.Drawing.Point(346, 156)
        Me.tbExtension.MaxLength = 4
        Me.tbExtension.Name = "tbExtension"
        Me.tbExtension.Size = New System.Drawing.Size(45, 20)
        Me.tbExtension.TabIndex = 39
        Me.tbExtension.Tag = "Entre la extensión"
        '
        'Lbl016
        '
        Lbl016.Location = New System.Drawing.Point(397, 156)
        Lbl016.Name = "Lbl016"
        Lbl016.Size = New System.Drawing.Size(110, 20)
        Lbl016.TabIndex = 40
        Lbl016.Text = "Tel. Emergencia"
        '
        'mTelEmer
        '
        Me.mTelEmer.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelEmer.Location = New System.Drawing.Point(513, 156)
        Me.mTelEmer.Mask = "(###)-###-####"
        Me.mTelEmer.Name = "mTelEmer"
        Me.mTelEmer.Size = New System.Drawing.Size(100, 20)
        Me.mTelEmer.TabIndex = 41
        Me.mTelEmer.Tag = "Entre el número de teléfono de Emergencia (opcional)"
        Me.mTelEmer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelEmer.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl017
        '
        Lbl017.Location = New System.Drawing.Point(8, 182)
        Lbl017.Name = "Lbl017"
        Lbl017.Size = New System.Drawing.Size(110, 20)
        Lbl017.TabIndex = 42
        Lbl017.Text = "Fecha de Ingreso"
        '
        'mFechaIng
        '
        Me.mFechaIng.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaIng.Location = New System.Drawing.Point(124, 182)
        Me.mFechaIng.Mask = "##/##/####"
        Me.mFechaIng.Name = "mFechaIng"
        Me.mFechaIng.Size = New System.Drawing.Size(100, 20)
        Me.mFechaIng.TabIndex = 43
        Me.mFechaIng.Tag = "Entre la Fecha de Ingreso (mm/dd/aaaa)"
        Me.mFechaIng.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaIng.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl018
        '
        Lbl018.Location = New System.Drawing.Point(230, 182)
        Lbl018.Name = "Lbl018"
        Lbl018.Size = New System.Drawing.Size(125, 20)
        Lbl018.TabIndex = 44
        Lbl018.Text = "Fecha de Nacimiento"
        '
        'mFechaNac
        '
        Me.mFechaNac.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaNac.Location = New System.Drawing.Point(361, 182)
        Me.mFechaNac.Mask = "##/##/####"
        Me.mFechaNac.Name = "mFechaNac"
        Me.mFechaNac.Size = New System.Drawing.Size(100, 20)
        Me.mFechaNac.TabIndex = 45
        Me.mFechaNac.Tag = "Entre la Fecha de Nacimiento (mm/dd/aaaa)"
        Me.mFechaNac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaNac.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl019
        '
        Lbl019.Location = New System.Drawing.Point(467, 182)
        Lbl019.Name = "Lbl019"
        Lbl019.Size = New System.Drawing.Size(110, 20)
        Lbl019.TabIndex = 46
        Lbl019.Text = "Fecha de Cese"
        '
        'mFechaCese
        '
        Me.mFechaCese.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaCese.Location = New System.Drawing.Point(583, 182)
        Me.mFechaCese.Mask = "##/##/####"
        Me.mFechaCese.Name = "mFechaCese"
        Me.mFechaCese.Size = New System.Drawing.Size(100, 20)
        Me.mFechaCese.TabIndex = 47
        Me.mFechaCese.Tag = "Entre la Fecha de Cese de Empleo (mm/dd/aaaa), si aplica"
        Me.mFechaCese.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaCese.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl020
        '
        Lbl020.Location = New System.Drawing.Point(689, 182)
        Lbl020.Name = "Lbl020"
        Lbl020.Size = New System.Drawing.Size(110, 20)
        Lbl020.TabIndex = 48
        Lbl020.Text = "Años de Servicio"
        '
        'tbAnoServ
        '
        Me.tbAnoServ.Location = New System.Drawing.Point(805, 182)
        Me.tbAnoServ.Name = "tbAnoServ"
        Me.tbAnoServ.ReadOnly = True
        Me.tbAnoServ.Size = New System.Drawing.Size(130, 20)
        Me.tbAnoServ.TabIndex = 49
        Me.tbAnoServ.TabStop = False
        '
        'Lbl021
        '
        Lbl021.Location = New System.Drawing.Point(8, 208)
        Lbl021.Name = "Lbl021"
        Lbl021.Size = New System.Drawing.Size(110, 20)
        Lbl021.TabIndex = 50
        Lbl021.Text = "Departamento"
        '
        'tbDep
        '
        Me.tbDep.Location = New System.Drawing.Point(124, 208)
        Me.tbDep.Name = "tbDep"
        Me.tbDep.Size = New System.Drawing.Size(130, 20)
        Me.tbDep.TabIndex = 51
        Me.tbDep.Tag = "Entre el Departamento o escójalo de la lista"
        '
        'Lbl022
        '
        Lbl022.Location = New System.Drawing.Point(260, 208)
        Lbl022.Name = "Lbl022"
        Lbl022.Size = New System.Drawing.Size(110, 20)
        Lbl022.TabIndex = 52
        Lbl022.Text = "Proyecto"
        '
        'tbProy
        '
        Me.tbProy.Location = New System.Drawing.Point(376, 208)
        Me.tbProy.Name = "tbProy"
        Me.tbProy.Size = New System.Drawing.Size(130, 20)
        Me.tbProy.TabIndex = 53
        Me.tbProy.Tag = "Entre el Proyecto o escójalo de la lista (opcional)"
        '
        'Lbl023
        '
        Lbl023.Location = New System.Drawing.Point(512, 208)
        Lbl023.Name = "Lbl023"
        Lbl023.Size = New System.Drawing.Size(110, 20)
        Lbl023.TabIndex = 54
        Lbl023.Text = "Categoría"
        '
        'tbCat
        '
        Me.tbCat.Location = New System.Drawing.Point(628, 208)
        Me.tbCat.Name = "tbCat"
        Me.tbCat.Size = New System.Drawing.Size(130, 20)
        Me.tbCat.TabIndex = 55
        Me.tbCat.Tag = "Entre la Categoría o escójala de la lista (opcional)"
        '
        'Lbl024
        '
        Lbl024.Location = New System.Drawing.Point(764, 208)
        Lbl024.Name = "Lbl024"
        Lbl024.Size = New System.Drawing.Size(110, 20)
        Lbl024.TabIndex = 56
        Lbl024.Text = "Licencia"
        '
        'tbLic
        '
        Me.tbLic.Location = New System.Drawing.Point(880, 208)
        Me.tbLic.Name = "tbLic"
        Me.tbLic.Size = New System.Drawing.Size(130, 20)
        Me.tbLic.TabIndex = 57
        Me.tbLic.Tag = "Entre el Número de Licencia (opcional)"
        '
        'Lbl025
        '
        Lbl025.Location = New System.Drawing.Point(8, 234)
        Lbl025.Name = "Lbl025"
        Lbl025.Size = New System.Drawing.Size(110, 20)
        Lbl025.TabIndex = 58
        Lbl025.Text = "Puesto"
        '
        'tbPosOcupa
        '
        Me.tbPosOcupa.Location = New System.Drawing.Point(124, 234)
        Me.tbPosOcupa.Name = "tbPosOcupa"
        Me.tbPosOcupa.Size = New System.Drawing.Size(130, 20)
        Me.tbPosOcupa.TabIndex = 59
        Me.tbPosOcupa.Tag = "Entre el Puesto que ocupa el Empleado"
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(290, 234)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(150, 20)
        Me.Label107.TabIndex = 60
        Me.Label107.Text = "Clasificación del Fondo"
        '
        'cb1
        '
        Me.cb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb1.DropDownWidth = 700
        Me.cb1.Location = New System.Drawing.Point(446, 234)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(420, 21)
        Me.cb1.TabIndex = 61
        Me.cb1.Tag = "Escoja la Clasificación del Fondo del Seguro del Estado"
        '
        'ub22
        '
        Me.ub22.Location = New System.Drawing.Point(872, 234)
        Me.ub22.Name = "ub22"
        Me.ub22.Size = New System.Drawing.Size(130, 28)
        Me.ub22.TabIndex = 62
        Me.ub22.Text = "Deshacer"
        '
        'Lbl026
        '
        Lbl026.Location = New System.Drawing.Point(8, 268)
        Lbl026.Name = "Lbl026"
        Lbl026.Size = New System.Drawing.Size(110, 20)
        Lbl026.TabIndex = 63
        Lbl026.Text = "Tipo por Hora 1"
        '
        'tbTip1
        '
        Me.tbTip1.Location = New System.Drawing.Point(124, 268)
        Me.tbTip1.Name = "tbTip1"
        Me.tbTip1.Size = New System.Drawing.Size(130, 20)
        Me.tbTip1.TabIndex = 64
        Me.tbTip1.Tag = "Entre el Tipo por Hora 1"
        '
        'Lbl027
        '
        Lbl027.Location = New System.Drawing.Point(260, 268)
        Lbl027.Name = "Lbl027"
        Lbl027.Size = New System.Drawing.Size(110, 20)
        Lbl027.TabIndex = 65
        Lbl027.Text = "Tipo por Hora 2"
        '
        'tbTip2
        '
        Me.tbTip2.Location = New System.Drawing.Point(376, 268)
        Me.tbTip2.Name = "tbTip2"
        Me.tbTip2.Size = New System.Drawing.Size(130, 20)
        Me.tbTip2.TabIndex = 66
        Me.tbTip2.Tag = "Entre el Tipo por Hora 2"
        '
        'Lbl028
        '
        Lbl028.Location = New System.Drawing.Point(512, 268)
        Lbl028.Name = "Lbl028"
        Lbl028.Size = New System.Drawing.Size(110, 20)
        Lbl028.TabIndex = 67
        Lbl028.Text = "Tipo por Hora 3"
        '
        'tbTip3
        '
        Me.tbTip3.Location = New System.Drawing.Point(628, 268)
        Me.tbTip3.Name = "tbTip3"
        Me.tbTip3.Size = New System.Drawing.Size(130, 20)
        Me.tbTip3.TabIndex = 68
        Me.tbTip3.Tag = "Entre el Tipo por Hora 3"
        '
        'Lbl029
        '
        Lbl029.Location = New System.Drawing.Point(8, 294)
        Lbl029.Name = "Lbl029"
        Lbl029.Size = New System.Drawing.Size(110, 20)
        Lbl029.TabIndex = 69
        Lbl029.Text = "Sueldo Semanal"
        '
        'tbSueldoSem
        '
        Me.tbSueldoSem.Location = New System.Drawing.Point(124, 294)
        Me.tbSueldoSem.Name = "tbSueldoSem"
        Me.tbSueldoSem.Size = New System.Drawing.Size(130, 20)
        Me.tbSueldoSem.TabIndex = 70
        Me.tbSueldoSem.Tag = "Entre el Sueldo Semanal fijo"
        '
        'Lbl030
        '
        Lbl030.Location = New System.Drawing.Point(260, 294)
        Lbl030.Name = "Lbl030"
        Lbl030.Size = New System.Drawing.Size(110, 20)
        Lbl030.TabIndex = 71
        Lbl030.Text = "Sueldo Bisemanal"
        '
        'tbSueldoBSem
        '
        Me.tbSueldoBSem.Location = New System.Drawing.Point(376, 294)
        Me.tbSueldoBSem.Name = "tbSueldoBSem"
        Me.tbSueldoBSem.Size = New System.Drawing.Size(130, 20)
        Me.tbSueldoBSem.TabIndex = 72
        Me.tbSueldoBSem.Tag = "Entre el Sueldo Bisemanal fijo"
        '
        'Lbl031
        '
        Lbl031.Location = New System.Drawing.Point(512, 294)
        Lbl031.Name = "Lbl031"
        Lbl031.Size = New System.Drawing.Size(110, 20)
        Lbl031.TabIndex = 73
        Lbl031.Text = "Sueldo Quincenal"
        '
        'tbSueldoQui
        '
        Me.tbSueldoQui.Location = New System.Drawing.Point(628, 294)
        Me.tbSueldoQui.Name = "tbSueldoQui"
        Me.tbSueldoQui.Size = New System.Drawing.Size(130, 20)
        Me.tbSueldoQui.TabIndex = 74
        Me.tbSueldoQui.Tag = "Entre el Sueldo Quincenal fijo"
        '
        'Lbl032
        '
        Lbl032.Location = New System.Drawing.Point(764, 294)
        Lbl032.Name = "Lbl032"
        Lbl032.Size = New System.Drawing.Size(110, 20)
        Lbl032.TabIndex = 75
        Lbl032.Text = "Sueldo Mensual"
        '
        'tbSueldoMen
        '
        Me.tbSueldoMen.Location = New System.Drawing.Point(880, 294)
        Me.tbSueldoMen.Name = "tbSueldoMen"
        Me.tbSueldoMen.Size = New System.Drawing.Size(130, 20)
        Me.tbSueldoMen.TabIndex = 76
        Me.tbSueldoMen.Tag = "Entre el Sueldo Mensual fijo"
        '
        'Lbl033
        '
        Lbl033.Location = New System.Drawing.Point(8, 320)
        Lbl033.Name = "Lbl033"
        Lbl033.Size = New System.Drawing.Size(110, 20)
        Lbl033.TabIndex = 77
        Lbl033.Text = "Exención"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rb1)
        Me.Panel6.Controls.Add(Me.rb2)
        Me.Panel6.Controls.Add(Me.rb3)
        Me.Panel6.Location = New System.Drawing.Point(124, 320)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(233, 44)
        Me.Panel6.TabIndex = 78
        '
        'rb1
        '
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(8, 8)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(74, 20)
        Me.rb1.TabIndex = 0
        Me.rb1.Text = "Completa"
        '
        'rb2
        '
        Me.rb2.Location = New System.Drawing.Point(88, 8)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(55, 20)
        Me.rb2.TabIndex = 1
        Me.rb2.Text = "Mitad"
        '
        'rb3
        '
        Me.rb3.Location = New System.Drawing.Point(149, 8)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(68, 20)
        Me.rb3.TabIndex = 2
        Me.rb3.Text = "Ninguna"
        '
        'Lbl034
        '
        Lbl034.Location = New System.Drawing.Point(363, 320)
        Lbl034.Name = "Lbl034"
        Lbl034.Size = New System.Drawing.Size(110, 20)
        Lbl034.TabIndex = 79
        Lbl034.Text = "Concesiones"
        '
        'tbConc
        '
        Me.tbConc.Location = New System.Drawing.Point(479, 320)
        Me.tbConc.Name = "tbConc"
        Me.tbConc.Size = New System.Drawing.Size(130, 20)
        Me.tbConc.TabIndex = 80
        Me.tbConc.Tag = "Entre la cantidad de Concesiones"
        '
        'Lbl035
        '
        Lbl035.Location = New System.Drawing.Point(615, 320)
        Lbl035.Name = "Lbl035"
        Lbl035.Size = New System.Drawing.Size(110, 20)
        Lbl035.TabIndex = 81
        Lbl035.Text = "Dependientes"
        '
        'tbDepen
        '
        Me.tbDepen.Location = New System.Drawing.Point(731, 320)
        Me.tbDepen.Name = "tbDepen"
        Me.tbDepen.Size = New System.Drawing.Size(130, 20)
        Me.tbDepen.TabIndex = 82
        Me.tbDepen.Tag = "Entre la cantidad de Dependientes"
        '
        'ck7
        '
        Me.ck7.Location = New System.Drawing.Point(8, 370)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(170, 20)
        Me.ck7.TabIndex = 83
        Me.ck7.Text = "Usar porciento adicional"
        '
        'tbPorcIncTx
        '
        Me.tbPorcIncTx.Location = New System.Drawing.Point(184, 370)
        Me.tbPorcIncTx.Name = "tbPorcIncTx"
        Me.tbPorcIncTx.Size = New System.Drawing.Size(130, 20)
        Me.tbPorcIncTx.TabIndex = 84
        Me.tbPorcIncTx.Tag = "Entre el porciento adicional de retención de Contribución sobre Ingresos"
        '
        'ck9
        '
        Me.ck9.Location = New System.Drawing.Point(350, 370)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(170, 20)
        Me.ck9.TabIndex = 85
        Me.ck9.Text = "Usar cantidad adicional"
        '
        'tbCantIncTx
        '
        Me.tbCantIncTx.Location = New System.Drawing.Point(526, 370)
        Me.tbCantIncTx.Name = "tbCantIncTx"
        Me.tbCantIncTx.Size = New System.Drawing.Size(130, 20)
        Me.tbCantIncTx.TabIndex = 86
        Me.tbCantIncTx.Tag = "Entre la cantidad adicional de retención de Contribución sobre Ingresos"
        '
        'ck1
        '
        Me.ck1.Location = New System.Drawing.Point(8, 396)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(131, 20)
        Me.ck1.TabIndex = 87
        Me.ck1.Text = "Empleado Agrícola"
        '
        'ck2
        '
        Me.ck2.Location = New System.Drawing.Point(145, 396)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(181, 20)
        Me.ck2.TabIndex = 88
        Me.ck2.Text = "Empleado a Tiempo Parcial"
        '
        'ck3
        '
        Me.ck3.Location = New System.Drawing.Point(332, 396)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(131, 20)
        Me.ck3.TabIndex = 89
        Me.ck3.Text = "Gana 20 mil o más"
        '
        'ck4
        '
        Me.ck4.Location = New System.Drawing.Point(469, 396)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(143, 20)
        Me.ck4.TabIndex = 90
        Me.ck4.Text = "Custodia Compartida"
        '
        'ck5
        '
        Me.ck5.Location = New System.Drawing.Point(8, 422)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(74, 20)
        Me.ck5.TabIndex = 91
        Me.ck5.Text = "Veterano"
        '
        'ck6
        '
        Me.ck6.Location = New System.Drawing.Point(88, 422)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(55, 20)
        Me.ck6.TabIndex = 92
        Me.ck6.Text = "MSRRS"
        '
        'ck8
        '
        Me.ck8.Location = New System.Drawing.Point(149, 422)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(168, 20)
        Me.ck8.TabIndex = 93
        Me.ck8.Text = "Retener Seguro Choferil"
        '
        'Lbl036
        '
        Lbl036.Location = New System.Drawing.Point(8, 448)
        Lbl036.Name = "Lbl036"
        Lbl036.Size = New System.Drawing.Size(110, 20)
        Lbl036.TabIndex = 94
        Lbl036.Text = "Horas Vacaciones"
        '
        'tbVac
        '
        Me.tbVac.Location = New System.Drawing.Point(124, 448)
        Me.tbVac.Name = "tbVac"
        Me.tbVac.Size = New System.Drawing.Size(130, 20)
        Me.tbVac.TabIndex = 95
        Me.tbVac.Tag = "Entre las Horas de Vacaciones acumuladas"
        '
        'Lbl037
        '
        Lbl037.Location = New System.Drawing.Point(260, 448)
        Lbl037.Name = "Lbl037"
        Lbl037.Size = New System.Drawing.Size(110, 20)
        Lbl037.TabIndex = 96
        Lbl037.Text = "Calcular desde"
        '
        'mFechaCalcVac
        '
        Me.mFechaCalcVac.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaCalcVac.Location = New System.Drawing.Point(376, 448)
        Me.mFechaCalcVac.Mask = "##/##/####"
        Me.mFechaCalcVac.Name = "mFechaCalcVac"
        Me.mFechaCalcVac.Size = New System.Drawing.Size(100, 20)
        Me.mFechaCalcVac.TabIndex = 97
        Me.mFechaCalcVac.Tag = "Entre la Fecha desde la cual se calculan las Vacaciones (mm/dd/aaaa)"
        Me.mFechaCalcVac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaCalcVac.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl038
        '
        Lbl038.Location = New System.Drawing.Point(482, 448)
        Lbl038.Name = "Lbl038"
        Lbl038.Size = New System.Drawing.Size(110, 20)
        Lbl038.TabIndex = 98
        Lbl038.Text = "Horas Enfermedad"
        '
        'tbEnf
        '
        Me.tbEnf.Location = New System.Drawing.Point(598, 448)
        Me.tbEnf.Name = "tbEnf"
        Me.tbEnf.Size = New System.Drawing.Size(130, 20)
        Me.tbEnf.TabIndex = 99
        Me.tbEnf.Tag = "Entre las Horas de Enfermedad acumuladas"
        '
        'Lbl039
        '
        Lbl039.Location = New System.Drawing.Point(734, 448)
        Lbl039.Name = "Lbl039"
        Lbl039.Size = New System.Drawing.Size(110, 20)
        Lbl039.TabIndex = 100
        Lbl039.Text = "Calcular desde"
        '
        'mFechaCalcEnf
        '
        Me.mFechaCalcEnf.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaCalcEnf.Location = New System.Drawing.Point(850, 448)
        Me.mFechaCalcEnf.Mask = "##/##/####"
        Me.mFechaCalcEnf.Name = "mFechaCalcEnf"
        Me.mFechaCalcEnf.Size = New System.Drawing.Size(100, 20)
        Me.mFechaCalcEnf.TabIndex = 101
        Me.mFechaCalcEnf.Tag = "Entre la Fecha desde la cual se calcula la Enfermedad (mm/dd/aaaa)"
        Me.mFechaCalcEnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaCalcEnf.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ub14
        '
        Me.ub14.Location = New System.Drawing.Point(956, 448)
        Me.ub14.Name = "ub14"
        Me.ub14.Size = New System.Drawing.Size(244, 28)
        Me.ub14.TabIndex = 102
        Me.ub14.Text = "Fórmulas Vacaciones y Enfermedad"
        '
        'Lbl040
        '
        Lbl040.Location = New System.Drawing.Point(8, 482)
        Lbl040.Name = "Lbl040"
        Lbl040.Size = New System.Drawing.Size(110, 20)
        Lbl040.TabIndex = 103
        Lbl040.Text = "Deducción Fija 1"
        '
        'tbDed1
        '
        Me.tbDed1.Location = New System.Drawing.Point(124, 482)
        Me.tbDed1.Name = "tbDed1"
        Me.tbDed1.Size = New System.Drawing.Size(130, 20)
        Me.tbDed1.TabIndex = 104
        Me.tbDed1.Tag = "Entre la cantidad de la Deducción Fija 1"
        '
        'tbDedDesc1
        '
        Me.tbDedDesc1.Location = New System.Drawing.Point(260, 482)
        Me.tbDedDesc1.Name = "tbDedDesc1"
        Me.tbDedDesc1.Size = New System.Drawing.Size(130, 20)
        Me.tbDedDesc1.TabIndex = 105
        Me.tbDedDesc1.Tag = "Entre la descripción de la Deducción Fija 1"
        '
        'Lbl041
        '
        Lbl041.Location = New System.Drawing.Point(396, 482)
        Lbl041.Name = "Lbl041"
        Lbl041.Size = New System.Drawing.Size(110, 20)
        Lbl041.TabIndex = 106
        Lbl041.Text = "Deducción Fija 2"
        '
        'tbDed2
        '
        Me.tbDed2.Location = New System.Drawing.Point(512, 482)
        Me.tbDed2.Name = "tbDed2"
        Me.tbDed2.Size = New System.Drawing.Size(130, 20)
        Me.tbDed2.TabIndex = 107
        Me.tbDed2.Tag = "Entre la cantidad de la Deducción Fija 2"
        '
        'tbDedDesc2
        '
        Me.tbDedDesc2.Location = New System.Drawing.Point(648, 482)
        Me.tbDedDesc2.Name = "tbDedDesc2"
        Me.tbDedDesc2.Size = New System.Drawing.Size(130, 20)
        Me.tbDedDesc2.TabIndex = 108
        Me.tbDedDesc2.Tag = "Entre la descripción de la Deducción Fija 2"
        '
        'Lbl042
        '
        Lbl042.Location = New System.Drawing.Point(784, 482)
        Lbl042.Name = "Lbl042"
        Lbl042.Size = New System.Drawing.Size(110, 20)
        Lbl042.TabIndex = 109
        Lbl042.Text = "Deducción Fija 3"
        '
        'tbDed3
        '
        Me.tbDed3.Location = New System.Drawing.Point(900, 482)
        Me.tbDed3.Name = "tbDed3"
        Me.tbDed3.Size = New System.Drawing.Size(130, 20)
        Me.tbDed3.TabIndex = 110
        Me.tbDed3.Tag = "Entre la cantidad de la Deducción Fija 3"
        '
        'tbDedDesc3
        '
        Me.tbDedDesc3.Location = New System.Drawing.Point(1036, 482)
        Me.tbDedDesc3.Name = "tbDedDesc3"
        Me.tbDedDesc3.Size = New System.Drawing.Size(130, 20)
        Me.tbDedDesc3.TabIndex = 111
        Me.tbDedDesc3.Tag = "Entre la descripción de la Deducción Fija 3"
        '
        'Lbl043
        '
        Lbl043.Location = New System.Drawing.Point(8, 508)
        Lbl043.Name = "Lbl043"
        Lbl043.Size = New System.Drawing.Size(132, 20)
        Lbl043.TabIndex = 112
        Lbl043.Text = "Préstamo 1: Original"
        '
        'tbPrestOrg1
        '
        Me.tbPrestOrg1.Location = New System.Drawing.Point(146, 508)
        Me.tbPrestOrg1.Name = "tbPrestOrg1"
        Me.tbPrestOrg1.Size = New System.Drawing.Size(130, 20)
        Me.tbPrestOrg1.TabIndex = 113
        Me.tbPrestOrg1.Tag = "Entre la cantidad original del Préstamo 1"
        '
        'Lbl044
        '
        Lbl044.Location = New System.Drawing.Point(282, 508)
        Lbl044.Name = "Lbl044"
        Lbl044.Size = New System.Drawing.Size(110, 20)
        Lbl044.TabIndex = 114
        Lbl044.Text = "Balance"
        '
        'tbRet1
        '
        Me.tbRet1.Location = New System.Drawing.Point(398, 508)
        Me.tbRet1.Name = "tbRet1"
        Me.tbRet1.Size = New System.Drawing.Size(130, 20)
        Me.tbRet1.TabIndex = 115
        Me.tbRet1.Tag = "Entre el balance del Préstamo 1"
        '
        'Lbl045
        '
        Lbl045.Location = New System.Drawing.Point(534, 508)
        Lbl045.Name = "Lbl045"
        Lbl045.Size = New System.Drawing.Size(110, 20)
        Lbl045.TabIndex = 116
        Lbl045.Text = "Descontar"
        '
        'tbPrest1
        '
        Me.tbPrest1.Location = New System.Drawing.Point(650, 508)
        Me.tbPrest1.Name = "tbPrest1"
        Me.tbPrest1.Size = New System.Drawing.Size(130, 20)
        Me.tbPrest1.TabIndex = 117
        Me.tbPrest1.Tag = "Entre la cantidad a descontar por nómina del Préstamo 1"
        '
        'Lbl046
        '
        Lbl046.Location = New System.Drawing.Point(786, 508)
        Lbl046.Name = "Lbl046"
        Lbl046.Size = New System.Drawing.Size(110, 20)
        Lbl046.TabIndex = 118
        Lbl046.Text = "Descripción"
        '
        'tbPresDesc1
        '
        Me.tbPresDesc1.Location = New System.Drawing.Point(902, 508)
        Me.tbPresDesc1.Name = "tbPresDesc1"
        Me.tbPresDesc1.Size = New System.Drawing.Size(130, 20)
        Me.tbPresDesc1.TabIndex = 119
        Me.tbPresDesc1.Tag = "Entre la descripción del Préstamo 1"
        '
        'ub27
        '
        Me.ub27.Location = New System.Drawing.Point(1038, 508)
        Me.ub27.Name = "ub27"
        Me.ub27.Size = New System.Drawing.Size(153, 28)
        Me.ub27.TabIndex = 120
        Me.ub27.Text = "Liquidar Préstamo 1"
        '
        'Lbl047
        '
        Lbl047.Location = New System.Drawing.Point(8, 542)
        Lbl047.Name = "Lbl047"
        Lbl047.Size = New System.Drawing.Size(132, 20)
        Lbl047.TabIndex = 121
        Lbl047.Text = "Préstamo 2: Original"
        '
        'tbPrestOrg2
        '
        Me.tbPrestOrg2.Location = New System.Drawing.Point(146, 542)
        Me.tbPrestOrg2.Name = "tbPrestOrg2"
        Me.tbPrestOrg2.Size = New System.Drawing.Size(130, 20)
        Me.tbPrestOrg2.TabIndex = 122
        Me.tbPrestOrg2.Tag = "Entre la cantidad original del Préstamo 2"
        '
        'Lbl048
        '
        Lbl048.Location = New System.Drawing.Point(282, 542)
        Lbl048.Name = "Lbl048"
        Lbl048.Size = New System.Drawing.Size(110, 20)
        Lbl048.TabIndex = 123
        Lbl048.Text = "Balance"
        '
        'tbRet2
        '
        Me.tbRet2.Location = New System.Drawing.Point(398, 542)
        Me.tbRet2.Name = "tbRet2"
        Me.tbRet2.Size = New System.Drawing.Size(130, 20)
        Me.tbRet2.TabIndex = 124
        Me.tbRet2.Tag = "Entre el balance del Préstamo 2"
        '
        'Lbl049
        '
        Lbl049.Location = New System.Drawing.Point(534, 542)
        Lbl049.Name = "Lbl049"
        Lbl049.Size = New System.Drawing.Size(110, 20)
        Lbl049.TabIndex = 125
        Lbl049.Text = "Descontar"
        '
        'tbPrest2
        '
        Me.tbPrest2.Location = New System.Drawing.Point(650, 542)
        Me.tbPrest2.Name = "tbPrest2"
        Me.tbPrest2.Size = New System.Drawing.Size(130, 20)
        Me.tbPrest2.TabIndex = 126
        Me.tbPrest2.Tag = "Entre la cantidad a descontar por nómina del Préstamo 2"
        '
        'Lbl050
        '
        Lbl050.Location = New System.Drawing.Point(786, 542)
        Lbl050.Name = "Lbl050"
        Lbl050.Size = New System.Drawing.Size(110, 20)
        Lbl050.TabIndex = 127
        Lbl050.Text = "Descripción"
        '
        'tbPresDesc2
        '
        Me.tbPresDesc2.Location = New System.Drawing.Point(902, 542)
        Me.tbPresDesc2.Name = "tbPresDesc2"
        Me.tbPresDesc2.Size = New System.Drawing.Size(130, 20)
        Me.tbPresDesc2.TabIndex = 128
        Me.tbPresDesc2.Tag = "Entre la descripción del Préstamo 2"
        '
        'ub28
        '
        Me.ub28.Location = New System.Drawing.Point(1038, 542)
        Me.ub28.Name = "ub28"
        Me.ub28.Size = New System.Drawing.Size(153, 28)
        Me.ub28.TabIndex = 129
        Me.ub28.Text = "Liquidar Préstamo 2"
        '
        'ub21
        '
        Me.ub21.Location = New System.Drawing.Point(8, 576)
        Me.ub21.Name = "ub21"
        Me.ub21.Size = New System.Drawing.Size(160, 28)
        Me.ub21.TabIndex = 130
        Me.ub21.Text = "Otros Pagos y Planes"
        '
        'ub23
        '
        Me.ub23.Location = New System.Drawing.Point(174, 576)
        Me.ub23.Name = "ub23"
        Me.ub23.Size = New System.Drawing.Size(132, 28)
        Me.ub23.TabIndex = 131
        Me.ub23.Text = "Depósito Directo"
        '
        'lbDep
        '
        Me.lbDep.Location = New System.Drawing.Point(124, 230)
        Me.lbDep.Name = "lbDep"
        Me.lbDep.Size = New System.Drawing.Size(200, 120)
        Me.lbDep.TabIndex = 132
        Me.lbDep.Visible = False
        '
        'lbProy
        '
        Me.lbProy.Location = New System.Drawing.Point(376, 230)
        Me.lbProy.Name = "lbProy"
        Me.lbProy.Size = New System.Drawing.Size(200, 120)
        Me.lbProy.TabIndex = 133
        Me.lbProy.Visible = False
        '
        'lbCat
        '
        Me.lbCat.Location = New System.Drawing.Point(628, 230)
        Me.lbCat.Name = "lbCat"
        Me.lbCat.Size = New System.Drawing.Size(200, 120)
        Me.lbCat.TabIndex = 134
        Me.lbCat.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Lbl051)
        Me.Panel5.Controls.Add(Me.tbNuevoCod)
        Me.Panel5.Controls.Add(Me.ub10)
        Me.Panel5.Controls.Add(Me.ub11)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(576, 100)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(290, 78)
        Me.Panel5.TabIndex = 135
        Me.Panel5.Visible = False
        '
        'Lbl051
        '
        Lbl051.Location = New System.Drawing.Point(8, 8)
        Lbl051.Name = "Lbl051"
        Lbl051.Size = New System.Drawing.Size(110, 20)
        Lbl051.TabIndex = 0
        Lbl051.Text = "Nuevo Código"
        '
        'tbNuevoCod
        '
        Me.tbNuevoCod.Location = New System.Drawing.Point(124, 8)
        Me.tbNuevoCod.Name = "tbNuevoCod"
        Me.tbNuevoCod.Size = New System.Drawing.Size(130, 20)
        Me.tbNuevoCod.TabIndex = 1
        Me.tbNuevoCod.Tag = "Entre el Nuevo Código del Empleado"
        '
        'ub10
        '
        Me.ub10.Location = New System.Drawing.Point(8, 34)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(130, 28)
        Me.ub10.TabIndex = 2
        Me.ub10.Text = "Cambiar"
        '
        'ub11
        '
        Me.ub11.Location = New System.Drawing.Point(144, 34)
        Me.ub11.Name = "ub11"
        Me.ub11.Size = New System.Drawing.Size(130, 28)
        Me.ub11.TabIndex = 3
        Me.ub11.Text = "Cancelar"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.ListBox2)
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.ub9)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(253, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(324, 494)
        Me.Panel3.TabIndex = 5
        Me.Panel3.Visible = False
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 8)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(300, 20)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Sortear los códigos por:"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 34)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(300, 20)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "Presione Doble Click sobre el campo escogido"
        '
        'ListBox2
        '
        Me.ListBox2.Items.AddRange(New Object() {"Código", "Nombre Empleado", "Apellido Paterno Empleado", "Pueblo/Ciudad", "País", "Zona Postal", "Número de Seguro Social", "Fecha de Ingreso", "Fecha de Nacimiento", "Departamento", "Proyecto", "Categoría", "Tipo por Hora 1", "Tipo por Hora 2", "Tipo por Hora 3", "Cantidad Fija", "Tipo de Servicio", "Años y Meses de Servicio", "Licencia", "Teléfono Residencia", "Teléfono Emergencia", "Clasificación del Fondo", "Deducción Fija 1", "Deducción Fija 2", "Deducción Fija 3", "Fondo Retiro"})
        Me.ListBox2.Location = New System.Drawing.Point(8, 60)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(300, 360)
        Me.ListBox2.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 426)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 18)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'ub9
        '
        Me.ub9.Location = New System.Drawing.Point(8, 450)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(130, 28)
        Me.ub9.TabIndex = 4
        Me.ub9.Text = "Cerrar"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label95)
        Me.Panel9.Controls.Add(Me.UltraPanel1)
        Me.Panel9.Controls.Add(Me.ub20)
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(400, 150)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(560, 364)
        Me.Panel9.TabIndex = 6
        Me.Panel9.Visible = False
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label95.Location = New System.Drawing.Point(8, 8)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(400, 22)
        Me.Label95.TabIndex = 0
        Me.Label95.Text = "Otros Pagos y Planes del Empleado"
        '
        'UltraPanel1
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl052)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label93)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label94)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl053)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD01)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI01)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl054)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD02)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI02)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl055)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD03)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI03)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl056)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD04)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI04)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl057)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD05)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI05)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl058)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD06)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI06)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl059)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD07)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI07)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl060)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD08)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI08)
        Me.UltraPanel1.ClientArea.Controls.Add(Lbl061)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbD09)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbI09)
        Me.UltraPanel1.Location = New System.Drawing.Point(8, 36)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(536, 278)
        Me.UltraPanel1.TabIndex = 1
        '
        'Lbl052
        '
        Lbl052.Location = New System.Drawing.Point(8, 8)
        Lbl052.Name = "Lbl052"
        Lbl052.Size = New System.Drawing.Size(150, 20)
        Lbl052.TabIndex = 0
        Lbl052.Text = ""
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(164, 8)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(220, 20)
        Me.Label93.TabIndex = 1
        Me.Label93.Text = "Descripción"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(390, 8)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(130, 20)
        Me.Label94.TabIndex = 2
        Me.Label94.Text = "Cantidad"
        '
        'Lbl053
        '
        Lbl053.Location = New System.Drawing.Point(8, 34)
        Lbl053.Name = "Lbl053"
        Lbl053.Size = New System.Drawing.Size(150, 20)
        Lbl053.TabIndex = 3
        Lbl053.Text = "Pago Tributable 1"
        '
        'tbD01
        '
        Me.tbD01.Location = New System.Drawing.Point(164, 34)
        Me.tbD01.Name = "tbD01"
        Me.tbD01.Size = New System.Drawing.Size(220, 20)
        Me.tbD01.TabIndex = 4
        Me.tbD01.Tag = "Entre la descripción del Pago Tributable 1"
        '
        'tbI01
        '
        Me.tbI01.Location = New System.Drawing.Point(390, 34)
        Me.tbI01.Name = "tbI01"
        Me.tbI01.Size = New System.Drawing.Size(130, 20)
        Me.tbI01.TabIndex = 5
        Me.tbI01.Tag = "Entre la cantidad del Pago Tributable 1"
        '
        'Lbl054
        '
        Lbl054.Location = New System.Drawing.Point(8, 60)
        Lbl054.Name = "Lbl054"
        Lbl054.Size = New System.Drawing.Size(150, 20)
        Lbl054.TabIndex = 6
        Lbl054.Text = "Pago Tributable 2"
        '
        'tbD02
        '
        Me.tbD02.Location = New System.Drawing.Point(164, 60)
        Me.tbD02.Name = "tbD02"
        Me.tbD02.Size = New System.Drawing.Size(220, 20)
        Me.tbD02.TabIndex = 7
        Me.tbD02.Tag = "Entre la descripción del Pago Tributable 2"
        '
        'tbI02
        '
        Me.tbI02.Location = New System.Drawing.Point(390, 60)
        Me.tbI02.Name = "tbI02"
        Me.tbI02.Size = New System.Drawing.Size(130, 20)
        Me.tbI02.TabIndex = 8
        Me.tbI02.Tag = "Entre la cantidad del Pago Tributable 2"
        '
        'Lbl055
        '
        Lbl055.Location = New System.Drawing.Point(8, 86)
        Lbl055.Name = "Lbl055"
        Lbl055.Size = New System.Drawing.Size(150, 20)
        Lbl055.TabIndex = 9
        Lbl055.Text = "Pago Tributable 3"
        '
        'tbD03
        '
        Me.tbD03.Location = New System.Drawing.Point(164, 86)
        Me.tbD03.Name = "tbD03"
        Me.tbD03.Size = New System.Drawing.Size(220, 20)
        Me.tbD03.TabIndex = 10
        Me.tbD03.Tag = "Entre la descripción del Pago Tributable 3"
        '
        'tbI03
        '
        Me.tbI03.Location = New System.Drawing.Point(390, 86)
        Me.tbI03.Name = "tbI03"
        Me.tbI03.Size = New System.Drawing.Size(130, 20)
        Me.tbI03.TabIndex = 11
        Me.tbI03.Tag = "Entre la cantidad del Pago Tributable 3"
        '
        'Lbl056
        '
        Lbl056.Location = New System.Drawing.Point(8, 112)
        Lbl056.Name = "Lbl056"
        Lbl056.Size = New System.Drawing.Size(150, 20)
        Lbl056.TabIndex = 12
        Lbl056.Text = "Pago No Tributable 1"
        '
        'tbD04
        '
        Me.tbD04.Location = New System.Drawing.Point(164, 112)
        Me.tbD04.Name = "tbD04"
        Me.tbD04.Size = New System.Drawing.Size(220, 20)
        Me.tbD04.TabIndex = 13
        Me.tbD04.Tag = "Entre la descripción del Pago No Tributable 1"
        '
        'tbI04
        '
        Me.tbI04.Location = New System.Drawing.Point(390, 112)
        Me.tbI04.Name = "tbI04"
        Me.tbI04.Size = New System.Drawing.Size(130, 20)
        Me.tbI04.TabIndex = 14
        Me.tbI04.Tag = "Entre la cantidad del Pago No Tributable 1"
        '
        'Lbl057
        '
        Lbl057.Location = New System.Drawing.Point(8, 138)
        Lbl057.Name = "Lbl057"
        Lbl057.Size = New System.Drawing.Size(150, 20)
        Lbl057.TabIndex = 15
        Lbl057.Text = "Pago No Tributable 2"
        '
        'tbD05
        '
        Me.tbD05.Location = New System.Drawing.Point(164, 138)
        Me.tbD05.Name = "tbD05"
        Me.tbD05.Size = New System.Drawing.Size(220, 20)
        Me.tbD05.TabIndex = 16
        Me.tbD05.Tag = "Entre la descripción del Pago No Tributable 2"
        '
        'tbI05
        '
        Me.tbI05.Location = New System.Drawing.Point(390, 138)
        Me.tbI05.Name = "tbI05"
        Me.tbI05.Size = New System.Drawing.Size(130, 20)
        Me.tbI05.TabIndex = 17
        Me.tbI05.Tag = "Entre la cantidad del Pago No Tributable 2"
        '
        'Lbl058
        '
        Lbl058.Location = New System.Drawing.Point(8, 164)
        Lbl058.Name = "Lbl058"
        Lbl058.Size = New System.Drawing.Size(150, 20)
        Lbl058.TabIndex = 18
        Lbl058.Text = "Pago No Tributable 3"
        '
        'tbD06
        '
        Me.tbD06.Location = New System.Drawing.Point(164, 164)
        Me.tbD06.Name = "tbD06"
        Me.tbD06.Size = New System.Drawing.Size(220, 20)
        Me.tbD06.TabIndex = 19
        Me.tbD06.Tag = "Entre la descripción del Pago No Tributable 3"
        '
        'tbI06
        '
        Me.tbI06.Location = New System.Drawing.Point(390, 164)
        Me.tbI06.Name = "tbI06"
        Me.tbI06.Size = New System.Drawing.Size(130, 20)
        Me.tbI06.TabIndex = 20
        Me.tbI06.Tag = "Entre la cantidad del Pago No Tributable 3"
        '
        'Lbl059
        '
        Lbl059.Location = New System.Drawing.Point(8, 190)
        Lbl059.Name = "Lbl059"
        Lbl059.Size = New System.Drawing.Size(150, 20)
        Lbl059.TabIndex = 21
        Lbl059.Text = "Plan Cualificado 1"
        '
        'tbD07
        '
        Me.tbD07.Location = New System.Drawing.Point(164, 190)
        Me.tbD07.Name = "tbD07"
        Me.tbD07.Size = New System.Drawing.Size(220, 20)
        Me.tbD07.TabIndex = 22
        Me.tbD07.Tag = "Entre la descripción del Plan Cualificado 1"
        '
        'tbI07
        '
        Me.tbI07.Location = New System.Drawing.Point(390, 190)
        Me.tbI07.Name = "tbI07"
        Me.tbI07.Size = New System.Drawing.Size(130, 20)
        Me.tbI07.TabIndex = 23
        Me.tbI07.Tag = "Entre la cantidad del Plan Cualificado 1"
        '
        'Lbl060
        '
        Lbl060.Location = New System.Drawing.Point(8, 216)
        Lbl060.Name = "Lbl060"
        Lbl060.Size = New System.Drawing.Size(150, 20)
        Lbl060.TabIndex = 24
        Lbl060.Text = "Plan Cualificado 2"
        '
        'tbD08
        '
        Me.tbD08.Location = New System.Drawing.Point(164, 216)
        Me.tbD08.Name = "tbD08"
        Me.tbD08.Size = New System.Drawing.Size(220, 20)
        Me.tbD08.TabIndex = 25
        Me.tbD08.Tag = "Entre la descripción del Plan Cualificado 2"
        '
        'tbI08
        '
        Me.tbI08.Location = New System.Drawing.Point(390, 216)
        Me.tbI08.Name = "tbI08"
        Me.tbI08.Size = New System.Drawing.Size(130, 20)
        Me.tbI08.TabIndex = 26
        Me.tbI08.Tag = "Entre la cantidad del Plan Cualificado 2"
        '
        'Lbl061
        '
        Lbl061.Location = New System.Drawing.Point(8, 242)
        Lbl061.Name = "Lbl061"
        Lbl061.Size = New System.Drawing.Size(150, 20)
        Lbl061.TabIndex = 27
        Lbl061.Text = "Plan No Cualificado"
        '
        'tbD09
        '
        Me.tbD09.Location = New System.Drawing.Point(164, 242)
        Me.tbD09.Name = "tbD09"
        Me.tbD09.Size = New System.Drawing.Size(220, 20)
        Me.tbD09.TabIndex = 28
        Me.tbD09.Tag = "Entre la descripción del Plan No Cualificado"
        '
        'tbI09
        '
        Me.tbI09.Location = New System.Drawing.Point(390, 242)
        Me.tbI09.Name = "tbI09"
        Me.tbI09.Size = New System.Drawing.Size(130, 20)
        Me.tbI09.TabIndex = 29
        Me.tbI09.Tag = "Entre la cantidad del Plan No Cualificado"
        '
        'ub20
        '
        Me.ub20.Location = New System.Drawing.Point(8, 320)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(130, 28)
        Me.ub20.TabIndex = 2
        Me.ub20.Text = "Regresar"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label110)
        Me.Panel10.Controls.Add(Me.Label111)
        Me.Panel10.Controls.Add(Me.mNR1)
        Me.Panel10.Controls.Add(Me.Label112)
        Me.Panel10.Controls.Add(Me.mNR2)
        Me.Panel10.Controls.Add(Me.Panel22)
        Me.Panel10.Controls.Add(Me.Label116)
        Me.Panel10.Controls.Add(Me.ub24)
        Me.Panel10.Controls.Add(Me.ub25)
        Me.Panel10.Controls.Add(Me.ub13)
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Location = New System.Drawing.Point(400, 150)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(464, 260)
        Me.Panel10.TabIndex = 7
        Me.Panel10.Visible = False
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label110.Location = New System.Drawing.Point(8, 8)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(300, 22)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "Depósito Directo"
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(8, 36)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(170, 20)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = "Número de Ruta (9 dígitos)"
        '
        'mNR1
        '
        Me.mNR1.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNR1.Location = New System.Drawing.Point(184, 36)
        Me.mNR1.Mask = "#########"
        Me.mNR1.Name = "mNR1"
        Me.mNR1.Size = New System.Drawing.Size(120, 20)
        Me.mNR1.TabIndex = 2
        Me.mNR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNR1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(8, 62)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(170, 20)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "Número de Cuenta"
        '
        'mNR2
        '
        Me.mNR2.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNR2.Location = New System.Drawing.Point(184, 62)
        Me.mNR2.Mask = "99999999999999999"
        Me.mNR2.Name = "mNR2"
        Me.mNR2.Size = New System.Drawing.Size(170, 20)
        Me.mNR2.TabIndex = 4
        Me.mNR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNR2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label113)
        Me.Panel22.Controls.Add(Me.ckP1)
        Me.Panel22.Controls.Add(Me.ckP2)
        Me.Panel22.Controls.Add(Me.Label114)
        Me.Panel22.Controls.Add(Me.ckP3)
        Me.Panel22.Controls.Add(Me.ckP4)
        Me.Panel22.Controls.Add(Me.Label115)
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Location = New System.Drawing.Point(8, 88)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(384, 96)
        Me.Panel22.TabIndex = 5
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(8, 8)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(110, 20)
        Me.Label113.TabIndex = 0
        Me.Label113.Text = "Tipo de Cuenta:"
        '
        'ckP1
        '
        Me.ckP1.Location = New System.Drawing.Point(124, 8)
        Me.ckP1.Name = "ckP1"
        Me.ckP1.Size = New System.Drawing.Size(80, 20)
        Me.ckP1.TabIndex = 1
        Me.ckP1.Text = "Cheque"
        '
        'ckP2
        '
        Me.ckP2.Location = New System.Drawing.Point(210, 8)
        Me.ckP2.Name = "ckP2"
        Me.ckP2.Size = New System.Drawing.Size(80, 20)
        Me.ckP2.TabIndex = 2
        Me.ckP2.Text = "Ahorro"
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(8, 34)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(110, 20)
        Me.Label114.TabIndex = 3
        Me.Label114.Text = "Pre-Note:"
        '
        'ckP3
        '
        Me.ckP3.Location = New System.Drawing.Point(124, 34)
        Me.ckP3.Name = "ckP3"
        Me.ckP3.Size = New System.Drawing.Size(80, 20)
        Me.ckP3.TabIndex = 4
        Me.ckP3.Text = "Sí"
        '
        'ckP4
        '
        Me.ckP4.Location = New System.Drawing.Point(210, 34)
        Me.ckP4.Name = "ckP4"
        Me.ckP4.Size = New System.Drawing.Size(80, 20)
        Me.ckP4.TabIndex = 5
        Me.ckP4.Text = "No"
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(8, 60)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(360, 20)
        Me.Label115.TabIndex = 6
        Me.Label115.Text = "El Pre-Note es una transacción de prueba con cantidad cero"
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(8, 190)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(440, 20)
        Me.Label116.TabIndex = 6
        Me.Label116.Text = "Complete la ruta, la cuenta, el tipo de cuenta y el Pre-Note"
        '
        'ub24
        '
        Me.ub24.Location = New System.Drawing.Point(8, 216)
        Me.ub24.Name = "ub24"
        Me.ub24.Size = New System.Drawing.Size(130, 28)
        Me.ub24.TabIndex = 7
        Me.ub24.Text = "Borrar"
        '
        'ub25
        '
        Me.ub25.Location = New System.Drawing.Point(144, 216)
        Me.ub25.Name = "ub25"
        Me.ub25.Size = New System.Drawing.Size(130, 28)
        Me.ub25.TabIndex = 8
        Me.ub25.Text = "Aceptar"
        '
        'ub13
        '
        Me.ub13.Location = New System.Drawing.Point(280, 216)
        Me.ub13.Name = "ub13"
        Me.ub13.Size = New System.Drawing.Size(139, 28)
        Me.ub13.TabIndex = 9
        Me.ub13.Text = "¿Qué es Pre-Note?"
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 760.0R
        Me.ReSize1.InitialHostContainerWidth = 1350.0R
        Me.ReSize1.Tag = Nothing
        '
        'Empleados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 760)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ub18)
        Me.Controls.Add(Me.lbTag)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Name = "Empleados"
        Me.KeyPreview = True
        Me.Text = "Empleados"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
