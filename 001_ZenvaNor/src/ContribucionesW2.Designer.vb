Partial Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label12 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label54 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label60 As System.Windows.Forms.Label
        Dim Label56 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label62 As System.Windows.Forms.Label
        Dim Label63 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContribucionesW2))
        Dim Label17 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label108 As System.Windows.Forms.Label
        Dim Label64 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label85 As System.Windows.Forms.Label
        Dim Label86 As System.Windows.Forms.Label
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New System.Windows.Forms.Button()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ub29 = New Infragistics.Win.Misc.UltraButton()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ub19 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ub18 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.ub17 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.rbWSS = New System.Windows.Forms.RadioButton()
        Me.rbBN2 = New System.Windows.Forms.RadioButton()
        Me.rbBN1 = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbAno2014 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.ub11 = New Infragistics.Win.Misc.UltraButton()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mBSegSoc = New System.Windows.Forms.MaskedTextBox()
        Me.ug2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbNumInic = New System.Windows.Forms.TextBox()
        Me.tbNumConf = New System.Windows.Forms.TextBox()
        Me.cb5 = New System.Windows.Forms.CheckBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.cb4 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbNombre = New System.Windows.Forms.TextBox()
        Me.mFecImp = New System.Windows.Forms.MaskedTextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.tbTotEmpProc = New System.Windows.Forms.TextBox()
        Me.tbTotEmpList = New System.Windows.Forms.TextBox()
        Me.ug3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ub15 = New Infragistics.Win.Misc.UltraButton()
        Me.ub16 = New Infragistics.Win.Misc.UltraButton()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ub12 = New Infragistics.Win.Misc.UltraButton()
        Me.ub13 = New Infragistics.Win.Misc.UltraButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rbS8 = New System.Windows.Forms.RadioButton()
        Me.rbS7 = New System.Windows.Forms.RadioButton()
        Me.rbS4 = New System.Windows.Forms.RadioButton()
        Me.rbS6 = New System.Windows.Forms.RadioButton()
        Me.rbS3 = New System.Windows.Forms.RadioButton()
        Me.rbS5 = New System.Windows.Forms.RadioButton()
        Me.rbS2 = New System.Windows.Forms.RadioButton()
        Me.rbS1 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.rb04 = New System.Windows.Forms.RadioButton()
        Me.rb02 = New System.Windows.Forms.RadioButton()
        Me.rb01 = New System.Windows.Forms.RadioButton()
        Me.mEinAgente = New System.Windows.Forms.MaskedTextBox()
        Me.rb03 = New System.Windows.Forms.RadioButton()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.tbWFID = New System.Windows.Forms.TextBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.tbPerExt = New System.Windows.Forms.TextBox()
        Me.tbPers = New System.Windows.Forms.TextBox()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.mPerTel = New System.Windows.Forms.MaskedTextBox()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.mPerFax = New System.Windows.Forms.MaskedTextBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.cbs3 = New System.Windows.Forms.ComboBox()
        Me.cbs2 = New System.Windows.Forms.ComboBox()
        Me.mNumPat = New System.Windows.Forms.MaskedTextBox()
        Me.tbACode = New System.Windows.Forms.TextBox()
        Me.tbPin = New System.Windows.Forms.TextBox()
        Me.ub30 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.mTelVoz = New System.Windows.Forms.MaskedTextBox()
        Me.tbPais = New System.Windows.Forms.TextBox()
        Me.tbTelExt = New System.Windows.Forms.TextBox()
        Me.tbCiudad = New System.Windows.Forms.TextBox()
        Me.tbDir2 = New System.Windows.Forms.TextBox()
        Me.tbDir1 = New System.Windows.Forms.TextBox()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.mZipcode = New System.Windows.Forms.MaskedTextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ub27 = New Infragistics.Win.Misc.UltraButton()
        Me.ub26 = New Infragistics.Win.Misc.UltraButton()
        Me.ub25 = New Infragistics.Win.Misc.UltraButton()
        Me.ub28 = New Infragistics.Win.Misc.UltraButton()
        Me.ub14 = New Infragistics.Win.Misc.UltraButton()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        Label54 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        Label57 = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        Label60 = New System.Windows.Forms.Label()
        Label56 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label62 = New System.Windows.Forms.Label()
        Label63 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label17 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label108 = New System.Windows.Forms.Label()
        Label64 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label85 = New System.Windows.Forms.Label()
        Label86 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.ug2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ug3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.MediumVioletRed
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(9, 71)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(387, 18)
        Label12.TabIndex = 9
        Label12.Text = "Click para Añadir a la lista de Procesar"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(774, 39)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(102, 15)
        Label18.TabIndex = 9
        Label18.Text = "Fecha Impresión"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(120, 524)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(138, 15)
        Label21.TabIndex = 9
        Label21.Text = "Empleados en Lista"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(436, 16)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(29, 15)
        Label22.TabIndex = 9
        Label22.Text = "Año"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Label24.BackColor = System.Drawing.Color.Transparent
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Yellow
        Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label24.Location = New System.Drawing.Point(9, 10)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(211, 47)
        Label24.TabIndex = 9
        Label24.Text = "Escoja por los campos que desea sortear este listado"
        Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(82, 9)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(444, 19)
        Label25.TabIndex = 9
        Label25.Text = "Listado de Errores en los Records de Empleados"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label19.Location = New System.Drawing.Point(509, 521)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(111, 15)
        Label19.TabIndex = 9
        Label19.Text = "Total a Procesar"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.MediumVioletRed
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(352, 71)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(256, 18)
        Label14.TabIndex = 9
        Label14.Text = "Click para Removerlo de esta lista"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Crimson
        Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label16.Location = New System.Drawing.Point(356, 18)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(264, 24)
        Label16.TabIndex = 9
        Label16.Text = "Datos del que Somete"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(7, 6)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(198, 35)
        Label46.TabIndex = 9
        Label46.Text = "Número ""EIN"" del que somete, asignado por la Adm Seg Social"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label39.Location = New System.Drawing.Point(7, 67)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(198, 37)
        Label39.TabIndex = 9
        Label39.Text = "Número ""PIN"" de Empleado o Agente Autorizado (8 caracteres)"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(16, 135)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(181, 36)
        Label40.TabIndex = 9
        Label40.Text = "'Access Code"" asignado por el Departamento de Hacienda"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label44.Location = New System.Drawing.Point(370, 543)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(265, 17)
        Label44.TabIndex = 9
        Label44.Text = "Campos con asterisco rojo son requeridos"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label45.Location = New System.Drawing.Point(26, 292)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(161, 17)
        Label45.TabIndex = 9
        Label45.Text = "Indique tipo de Patrono"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label47.Location = New System.Drawing.Point(64, 7)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(216, 35)
        Label47.TabIndex = 9
        Label47.Text = "Nombre de la compañía a preparar el Sistema Magnético"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Location = New System.Drawing.Point(336, 19)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(86, 20)
        Label48.TabIndex = 9
        Label48.Text = "Teléfono"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Location = New System.Drawing.Point(28, 72)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(367, 20)
        Label49.TabIndex = 9
        Label49.Text = "Entre la Dirección Línea 1"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label51.Location = New System.Drawing.Point(13, 172)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(110, 20)
        Label51.TabIndex = 9
        Label51.Text = "Entre la Ciudad"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label52.Location = New System.Drawing.Point(246, 170)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(104, 20)
        Label52.TabIndex = 9
        Label52.Text = "Dos letras País"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label53.Location = New System.Drawing.Point(46, 11)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(149, 20)
        Label53.TabIndex = 9
        Label53.Text = "Persona de Contacto"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label54.Location = New System.Drawing.Point(404, 146)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(75, 20)
        Label54.TabIndex = 9
        Label54.Text = "Zip Code"
        Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label55.Location = New System.Drawing.Point(3, 38)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(192, 20)
        Label55.TabIndex = 9
        Label55.Text = "Teléfono Contacto y Extensión"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label57.Location = New System.Drawing.Point(27, 262)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(168, 60)
        Label57.TabIndex = 9
        Label57.Text = "Entre el número ""EIN"" de Sometedor, asignado por la Adm Seg Social"
        Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label50.Location = New System.Drawing.Point(28, 117)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(367, 20)
        Label50.TabIndex = 9
        Label50.Text = "Entre la Dirección Línea 2"
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label58.Location = New System.Drawing.Point(335, 38)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(41, 20)
        Label58.TabIndex = 9
        Label58.Text = "Fax"
        Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label59.Location = New System.Drawing.Point(134, 67)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(61, 20)
        Label59.TabIndex = 9
        Label59.Text = "Email"
        Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label60.Location = New System.Drawing.Point(8, 42)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(242, 20)
        Label60.TabIndex = 9
        Label60.Text = "Sometiendo nuevamente, entre WIFD"
        Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label56.Location = New System.Drawing.Point(8, 5)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(209, 78)
        Label56.TabIndex = 9
        Label56.Text = "Si usted es un agente (para rendir para otras compañías diferente a la suya), deb" &
    "e radicar la forma 2678, puede bajarla de www.ssa.gov/employer"
        Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(430, 19)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(44, 20)
        Label29.TabIndex = 9
        Label29.Text = "Ext"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.Color.Crimson
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(358, 541)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(16, 15)
        Label27.TabIndex = 9
        Label27.Text = "*"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.Crimson
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(127, 108)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(16, 15)
        Label30.TabIndex = 9
        Label30.Text = "*"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Crimson
        Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label32.Location = New System.Drawing.Point(10, 45)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(16, 15)
        Label32.TabIndex = 9
        Label32.Text = "*"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.Crimson
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(10, 93)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(16, 15)
        Label33.TabIndex = 9
        Label33.Text = "*"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Crimson
        Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label34.Location = New System.Drawing.Point(238, 174)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(16, 15)
        Label34.TabIndex = 9
        Label34.Text = "*"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.Crimson
        Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label35.Location = New System.Drawing.Point(385, 174)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(16, 15)
        Label35.TabIndex = 9
        Label35.Text = "*"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.Crimson
        Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label36.Location = New System.Drawing.Point(482, 174)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(16, 15)
        Label36.TabIndex = 9
        Label36.Text = "*"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.Crimson
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(375, 14)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(16, 15)
        Label37.TabIndex = 9
        Label37.Text = "*"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.Crimson
        Label62.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label62.Location = New System.Drawing.Point(286, 41)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(16, 15)
        Label62.TabIndex = 9
        Label62.Text = "*"
        Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.Crimson
        Label63.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label63.Location = New System.Drawing.Point(473, 68)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(16, 15)
        Label63.TabIndex = 9
        Label63.Text = "*"
        Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(7, 3)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 115
        PictureBox2.TabStop = False
        '
        'Label17
        '
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.Location = New System.Drawing.Point(368, 5)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(168, 29)
        Label17.TabIndex = 9
        Label17.Text = "Número de Control Inicial" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(no use 9 al comienzo)"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.MediumVioletRed
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(3, 25)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(331, 31)
        Label1.TabIndex = 9
        Label1.Text = "Un Momento Buscando Empleados"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label43.Location = New System.Drawing.Point(725, 17)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(151, 17)
        Label43.TabIndex = 617
        Label43.Text = "Núm. Patronal Federal"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label108
        '
        Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label108.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label108.Location = New System.Drawing.Point(85, 23)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(165, 15)
        Label108.TabIndex = 598
        Label108.Text = "<< Buscar por Seg Social"
        Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label64.Location = New System.Drawing.Point(16, 248)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(181, 17)
        Label64.TabIndex = 592
        Label64.Text = "Quién prepara este envío"
        Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ForeColor = System.Drawing.Color.Crimson
        Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.Location = New System.Drawing.Point(31, 169)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(149, 31)
        Label67.TabIndex = 9
        Label67.Text = "Del 2018 en adelante puede dejar en blanco"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ForeColor = System.Drawing.Color.Crimson
        Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label85.Location = New System.Drawing.Point(321, 44)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(16, 15)
        Label85.TabIndex = 9
        Label85.Text = "*"
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.Color.Crimson
        Label86.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label86.Location = New System.Drawing.Point(147, 41)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(16, 15)
        Label86.TabIndex = 9
        Label86.Text = "*"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label74.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label74.Location = New System.Drawing.Point(3, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(624, 31)
        Me.Label74.TabIndex = 9
        Me.Label74.Text = "Este año no se requieren numeros de Control"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label72.Location = New System.Drawing.Point(849, 72)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(119, 15)
        Me.Label72.TabIndex = 598
        Me.Label72.Text = "<<11 Caracteres"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label72.Visible = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(603, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 28)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Núm. Confirmación de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Radicación Electrónica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(47, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(317, 26)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Formas W2 (499R-2/W-2PR)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(3, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(987, 7)
        Me.Label38.TabIndex = 569
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 679.0R
        Me.ReSize1.InitialHostContainerWidth = 997.0R
        Me.ReSize1.Tag = Nothing
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(200, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 15)
        Me.Label5.TabIndex = 561
        Me.Label5.Text = "<Buscar a..."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.ub7)
        Me.Panel2.Controls.Add(Me.ub6)
        Me.Panel2.Controls.Add(Me.UltraGroupBox2)
        Me.Panel2.Controls.Add(Me.UltraGroupBox1)
        Me.Panel2.Controls.Add(Me.UltraGroupBox4)
        Me.Panel2.Controls.Add(Me.mBSegSoc)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Label108)
        Me.Panel2.Controls.Add(Me.ug2)
        Me.Panel2.Controls.Add(Me.tbNumInic)
        Me.Panel2.Controls.Add(Me.tbNumConf)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.cb5)
        Me.Panel2.Controls.Add(Me.ck3)
        Me.Panel2.Controls.Add(Me.cb4)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.tbNombre)
        Me.Panel2.Controls.Add(Me.mFecImp)
        Me.Panel2.Controls.Add(Me.ListBox1)
        Me.Panel2.Controls.Add(Me.ub2)
        Me.Panel2.Controls.Add(Me.ub4)
        Me.Panel2.Controls.Add(Me.ub1)
        Me.Panel2.Controls.Add(Label17)
        Me.Panel2.Controls.Add(Label14)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Label12)
        Me.Panel2.Controls.Add(Label19)
        Me.Panel2.Controls.Add(Label21)
        Me.Panel2.Controls.Add(Me.tbTotEmpProc)
        Me.Panel2.Controls.Add(Me.tbTotEmpList)
        Me.Panel2.Controls.Add(Label18)
        Me.Panel2.Controls.Add(Me.ug3)
        Me.Panel2.Location = New System.Drawing.Point(6, 52)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(976, 585)
        Me.Panel2.TabIndex = 583
        Me.Panel2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightCoral
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(306, 198)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 97)
        Me.Panel1.TabIndex = 597
        Me.Panel1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Label1)
        Me.Panel3.Location = New System.Drawing.Point(5, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(340, 83)
        Me.Panel3.TabIndex = 597
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Label74)
        Me.Panel6.Cursor = System.Windows.Forms.Cursors.No
        Me.Panel6.Location = New System.Drawing.Point(852, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(635, 54)
        Me.Panel6.TabIndex = 597
        '
        'ub7
        '
        Appearance18.BackColor = System.Drawing.Color.Gold
        Appearance18.BackColor2 = System.Drawing.Color.Yellow
        Appearance18.BackColorDisabled = System.Drawing.Color.Silver
        Appearance18.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance18.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance18.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance18.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub7.Appearance = Appearance18
        Me.ub7.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance19.BackColorDisabled = System.Drawing.Color.Silver
        Appearance19.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance19.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub7.HotTrackAppearance = Appearance19
        Me.ub7.Location = New System.Drawing.Point(663, 521)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(113, 48)
        Me.ub7.TabIndex = 582
        Me.ub7.TabStop = False
        Me.ub7.Text = "Borrar los números " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Control"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub7.WrapText = False
        '
        'ub6
        '
        Me.ub6.Location = New System.Drawing.Point(535, 9)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(20, 21)
        Me.ub6.TabIndex = 618
        Me.ub6.Text = "?"
        Me.ub6.UseVisualStyleBackColor = True
        '
        'UltraGroupBox2
        '
        Appearance9.BackColor = System.Drawing.Color.Khaki
        Appearance9.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance9.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance9.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox2.Appearance = Appearance9
        Me.UltraGroupBox2.BorderStyle = CType(8, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox2.Controls.Add(Me.ub29)
        Me.UltraGroupBox2.Controls.Add(Me.ub20)
        Me.UltraGroupBox2.Controls.Add(Me.LinkLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.Label75)
        Me.UltraGroupBox2.Controls.Add(Me.Label77)
        Me.UltraGroupBox2.Controls.Add(Me.Label84)
        Me.UltraGroupBox2.Controls.Add(Me.Label76)
        Me.UltraGroupBox2.Controls.Add(Me.Label78)
        Me.UltraGroupBox2.Controls.Add(Me.Label79)
        Me.UltraGroupBox2.Controls.Add(Me.Label80)
        Me.UltraGroupBox2.Controls.Add(Me.Label82)
        Me.UltraGroupBox2.Controls.Add(Me.Label83)
        Me.UltraGroupBox2.Controls.Add(Me.ub19)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance21.BorderColor = System.Drawing.Color.White
        Appearance21.BorderColor2 = System.Drawing.Color.Transparent
        Appearance21.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox2.HeaderAppearance = Appearance21
        Me.UltraGroupBox2.Location = New System.Drawing.Point(665, 91)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(305, 425)
        Me.UltraGroupBox2.TabIndex = 585
        Me.UltraGroupBox2.Visible = False
        '
        'ub29
        '
        Appearance20.BackColor = System.Drawing.Color.Gold
        Appearance20.BackColor2 = System.Drawing.Color.Yellow
        Appearance20.BackColorDisabled = System.Drawing.Color.Silver
        Appearance20.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance20.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance20.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance20.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub29.Appearance = Appearance20
        Me.ub29.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance22.BackColorDisabled = System.Drawing.Color.Silver
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance22.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance22.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub29.HotTrackAppearance = Appearance22
        Me.ub29.Location = New System.Drawing.Point(47, 195)
        Me.ub29.Name = "ub29"
        Me.ub29.Size = New System.Drawing.Size(90, 44)
        Me.ub29.TabIndex = 582
        Me.ub29.TabStop = False
        Me.ub29.Text = "Exportar a Texto"
        '
        'ub20
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance1.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance1.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub20.Appearance = Appearance1
        Me.ub20.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance2.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub20.HotTrackAppearance = Appearance2
        Me.ub20.Location = New System.Drawing.Point(171, 195)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(90, 44)
        Me.ub20.TabIndex = 582
        Me.ub20.TabStop = False
        Me.ub20.Text = "Exportar a Excel"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.LinkColor = System.Drawing.Color.BlueViolet
        Me.LinkLabel3.Location = New System.Drawing.Point(9, 331)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(291, 16)
        Me.LinkLabel3.TabIndex = 595
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Click para abrir Página de SURI"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label75.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label75.Location = New System.Drawing.Point(7, 36)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(289, 121)
        Me.Label75.TabIndex = 9
        Me.Label75.Text = resources.GetString("Label75.Text")
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label77.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label77.Location = New System.Drawing.Point(35, 246)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(240, 44)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "El archivo de Texto le sirve" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "también para exportar al IRS"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Indigo
        Me.Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label84.Location = New System.Drawing.Point(16, 294)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(276, 20)
        Me.Label84.TabIndex = 9
        Me.Label84.Text = "Las W2 se imprimen desde SURI"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label76.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label76.Location = New System.Drawing.Point(16, 168)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(276, 25)
        Me.Label76.TabIndex = 9
        Me.Label76.Text = "Presione para procesar el archivo a:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(3, 30)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(289, 2)
        Me.Label78.TabIndex = 115
        Me.Label78.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(7, 161)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(289, 2)
        Me.Label79.TabIndex = 115
        Me.Label79.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(8, 354)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(289, 2)
        Me.Label80.TabIndex = 115
        Me.Label80.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(7, 316)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(289, 2)
        Me.Label82.TabIndex = 115
        Me.Label82.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(9, 4)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(291, 25)
        Me.Label83.TabIndex = 594
        Me.Label83.Text = "Sistema Magnético"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub19
        '
        Appearance3.BackColor = System.Drawing.Color.LightGreen
        Appearance3.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance3.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance3.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub19.Appearance = Appearance3
        Me.ub19.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub19.Location = New System.Drawing.Point(13, 362)
        Me.ub19.Name = "ub19"
        Me.ub19.Size = New System.Drawing.Size(281, 53)
        Me.ub19.TabIndex = 583
        Me.ub19.TabStop = False
        Me.ub19.Text = "Listado con Numeración W2"
        Me.ub19.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.Khaki
        Appearance4.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance4
        Me.UltraGroupBox1.BorderStyle = CType(8, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox1.Controls.Add(Me.ub18)
        Me.UltraGroupBox1.Controls.Add(Me.ub5)
        Me.UltraGroupBox1.Controls.Add(Me.LinkLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.Label41)
        Me.UltraGroupBox1.Controls.Add(Me.Label65)
        Me.UltraGroupBox1.Controls.Add(Me.Label66)
        Me.UltraGroupBox1.Controls.Add(Me.Label68)
        Me.UltraGroupBox1.Controls.Add(Me.Label69)
        Me.UltraGroupBox1.Controls.Add(Me.Label70)
        Me.UltraGroupBox1.Controls.Add(Me.Label71)
        Me.UltraGroupBox1.Controls.Add(Me.Label73)
        Me.UltraGroupBox1.Controls.Add(Me.ub17)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BorderColor = System.Drawing.Color.White
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox1.HeaderAppearance = Appearance5
        Me.UltraGroupBox1.Location = New System.Drawing.Point(949, 470)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(305, 425)
        Me.UltraGroupBox1.TabIndex = 585
        Me.UltraGroupBox1.Visible = False
        '
        'ub18
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance6.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance6.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub18.Appearance = Appearance6
        Me.ub18.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub18.HotTrackAppearance = Appearance7
        Me.ub18.Location = New System.Drawing.Point(217, 302)
        Me.ub18.Name = "ub18"
        Me.ub18.Size = New System.Drawing.Size(58, 41)
        Me.ub18.TabIndex = 582
        Me.ub18.TabStop = False
        Me.ub18.Text = "IRS"
        Me.ub18.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub18.WrapText = False
        '
        'ub5
        '
        Appearance8.BackColor = System.Drawing.Color.Gold
        Appearance8.BackColor2 = System.Drawing.Color.Yellow
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance8.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance8.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance8.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub5.Appearance = Appearance8
        Me.ub5.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance15.BackColorDisabled = System.Drawing.Color.Silver
        Appearance15.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance15.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub5.HotTrackAppearance = Appearance15
        Me.ub5.Location = New System.Drawing.Point(89, 214)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(131, 41)
        Me.ub5.TabIndex = 582
        Me.ub5.TabStop = False
        Me.ub5.Text = "Exportar"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.WrapText = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.LinkColor = System.Drawing.Color.BlueViolet
        Me.LinkLabel2.Location = New System.Drawing.Point(9, 265)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(291, 16)
        Me.LinkLabel2.TabIndex = 595
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Click para abrir Página de SURI"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.BlueViolet
        Me.Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Location = New System.Drawing.Point(7, 36)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(289, 121)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = resources.GetString("Label41.Text")
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label65.Location = New System.Drawing.Point(34, 165)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(240, 44)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "Presione para procesar el archivo en Excel"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Purple
        Me.Label66.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label66.Location = New System.Drawing.Point(11, 296)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(193, 53)
        Me.Label66.TabIndex = 9
        Me.Label66.Text = "Puede preparar el archivo para SSA presionando aquí o puede usar el de SURI"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(3, 30)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(289, 2)
        Me.Label68.TabIndex = 115
        Me.Label68.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(7, 161)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(289, 2)
        Me.Label69.TabIndex = 115
        Me.Label69.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(8, 354)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(289, 2)
        Me.Label70.TabIndex = 115
        Me.Label70.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(7, 291)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(289, 2)
        Me.Label71.TabIndex = 115
        Me.Label71.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(9, 4)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(291, 25)
        Me.Label73.TabIndex = 594
        Me.Label73.Text = "Sistema Magnético"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub17
        '
        Appearance25.BackColor = System.Drawing.Color.LightGreen
        Appearance25.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance25.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance25.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub17.Appearance = Appearance25
        Me.ub17.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub17.Location = New System.Drawing.Point(13, 362)
        Me.ub17.Name = "ub17"
        Me.ub17.Size = New System.Drawing.Size(281, 53)
        Me.ub17.TabIndex = 583
        Me.ub17.TabStop = False
        Me.ub17.Text = "Listado con Numeración W2"
        Me.ub17.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Appearance17.BackColor = System.Drawing.Color.DarkSeaGreen
        Appearance17.BackColor2 = System.Drawing.Color.Honeydew
        Appearance17.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance17.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox4.Appearance = Appearance17
        Me.UltraGroupBox4.BorderStyle = CType(8, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox4.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox4.Controls.Add(Me.LinkLabel1)
        Me.UltraGroupBox4.Controls.Add(Me.rbWSS)
        Me.UltraGroupBox4.Controls.Add(Me.rbBN2)
        Me.UltraGroupBox4.Controls.Add(Me.rbBN1)
        Me.UltraGroupBox4.Controls.Add(Me.Label28)
        Me.UltraGroupBox4.Controls.Add(Me.Label4)
        Me.UltraGroupBox4.Controls.Add(Me.lbAno2014)
        Me.UltraGroupBox4.Controls.Add(Me.Label9)
        Me.UltraGroupBox4.Controls.Add(Me.Label31)
        Me.UltraGroupBox4.Controls.Add(Me.Label8)
        Me.UltraGroupBox4.Controls.Add(Me.Label6)
        Me.UltraGroupBox4.Controls.Add(Me.Label7)
        Me.UltraGroupBox4.Controls.Add(Me.Label81)
        Me.UltraGroupBox4.Controls.Add(Me.Label20)
        Me.UltraGroupBox4.Controls.Add(Me.ub9)
        Me.UltraGroupBox4.Controls.Add(Me.ub11)
        Me.UltraGroupBox4.Controls.Add(Me.ub10)
        Me.UltraGroupBox4.Controls.Add(Me.ub8)
        Me.UltraGroupBox4.Controls.Add(Me.Label3)
        Me.UltraGroupBox4.Controls.Add(Me.Label2)
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance24.BorderColor = System.Drawing.Color.White
        Appearance24.BorderColor2 = System.Drawing.Color.Transparent
        Appearance24.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance24
        Me.UltraGroupBox4.Location = New System.Drawing.Point(947, 5)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(305, 441)
        Me.UltraGroupBox4.TabIndex = 585
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.BlueViolet
        Me.LinkLabel1.Location = New System.Drawing.Point(33, 179)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(237, 16)
        Me.LinkLabel1.TabIndex = 595
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Click para abrir Página Hacienda"
        '
        'rbWSS
        '
        Me.rbWSS.BackColor = System.Drawing.Color.Transparent
        Me.rbWSS.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.rbWSS.Location = New System.Drawing.Point(14, 232)
        Me.rbWSS.Name = "rbWSS"
        Me.rbWSS.Size = New System.Drawing.Size(275, 20)
        Me.rbWSS.TabIndex = 0
        Me.rbWSS.Text = "W2 Original Seg Social Roja"
        Me.rbWSS.UseVisualStyleBackColor = False
        '
        'rbBN2
        '
        Me.rbBN2.BackColor = System.Drawing.Color.Transparent
        Me.rbBN2.Checked = True
        Me.rbBN2.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.rbBN2.Location = New System.Drawing.Point(14, 254)
        Me.rbBN2.Name = "rbBN2"
        Me.rbBN2.Size = New System.Drawing.Size(275, 20)
        Me.rbBN2.TabIndex = 0
        Me.rbBN2.TabStop = True
        Me.rbBN2.Text = "W2 Empleado 2 Copias BN"
        Me.rbBN2.UseVisualStyleBackColor = False
        '
        'rbBN1
        '
        Me.rbBN1.BackColor = System.Drawing.Color.Transparent
        Me.rbBN1.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.rbBN1.Location = New System.Drawing.Point(14, 276)
        Me.rbBN1.Name = "rbBN1"
        Me.rbBN1.Size = New System.Drawing.Size(275, 22)
        Me.rbBN1.TabIndex = 0
        Me.rbBN1.Text = "W2 Empleado 1 Copia BN"
        Me.rbBN1.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Location = New System.Drawing.Point(64, 33)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(233, 72)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Presione para Exporta a un archivo para subir por Colecturía Virtual (se usa para" &
    " ambos) Hacienda y IRS"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(56, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(241, 56)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Presione para Exportar a Excel y utiizar el programa de Hacienda para ambos, Hac" &
    "ienda y IRS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbAno2014
        '
        Me.lbAno2014.BackColor = System.Drawing.Color.Transparent
        Me.lbAno2014.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAno2014.ForeColor = System.Drawing.Color.Crimson
        Me.lbAno2014.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbAno2014.Location = New System.Drawing.Point(11, 313)
        Me.lbAno2014.Name = "lbAno2014"
        Me.lbAno2014.Size = New System.Drawing.Size(275, 53)
        Me.lbAno2014.TabIndex = 9
        Me.lbAno2014.Text = "Este año se usa la misma forma tanto para el IRS como para el Empleado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Debe entregar dos copias al empleado"
        Me.lbAno2014.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(289, 2)
        Me.Label9.TabIndex = 115
        Me.Label9.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(289, 2)
        Me.Label31.TabIndex = 115
        Me.Label31.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(289, 2)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 369)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 2)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(289, 2)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.DarkRed
        Me.Label81.Location = New System.Drawing.Point(9, 205)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(157, 23)
        Me.Label81.TabIndex = 594
        Me.Label81.Text = "Impresión a PDF"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkRed
        Me.Label20.Location = New System.Drawing.Point(9, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(157, 25)
        Me.Label20.TabIndex = 594
        Me.Label20.Text = "Magnético"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ub9
        '
        Appearance16.BackColor = System.Drawing.Color.LightGreen
        Appearance16.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance16.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance16.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub9.Appearance = Appearance16
        Me.ub9.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub9.Location = New System.Drawing.Point(159, 377)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(135, 53)
        Me.ub9.TabIndex = 583
        Me.ub9.TabStop = False
        Me.ub9.Text = "Listado con Numeración W2"
        Me.ub9.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub11
        '
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.BackColor2 = System.Drawing.Color.Yellow
        Appearance10.BackColorDisabled = System.Drawing.Color.Silver
        Appearance10.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance10.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance10.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance10.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub11.Appearance = Appearance10
        Me.ub11.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance11.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance11.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub11.HotTrackAppearance = Appearance11
        Me.ub11.Location = New System.Drawing.Point(12, 67)
        Me.ub11.Name = "ub11"
        Me.ub11.Size = New System.Drawing.Size(46, 28)
        Me.ub11.TabIndex = 582
        Me.ub11.TabStop = False
        Me.ub11.Text = "Ok"
        Me.ub11.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub11.WrapText = False
        '
        'ub10
        '
        Appearance12.BackColor = System.Drawing.Color.Gold
        Appearance12.BackColor2 = System.Drawing.Color.Yellow
        Appearance12.BackColorDisabled = System.Drawing.Color.Silver
        Appearance12.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance12.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance12.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance12.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub10.Appearance = Appearance12
        Me.ub10.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance13.BackColorDisabled = System.Drawing.Color.Silver
        Appearance13.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance13.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance13.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub10.HotTrackAppearance = Appearance13
        Me.ub10.Location = New System.Drawing.Point(12, 142)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(46, 28)
        Me.ub10.TabIndex = 582
        Me.ub10.TabStop = False
        Me.ub10.Text = "OK"
        Me.ub10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub10.WrapText = False
        '
        'ub8
        '
        Appearance14.BackColor = System.Drawing.Color.LightGreen
        Appearance14.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance14.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance14.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub8.Appearance = Appearance14
        Me.ub8.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub8.Location = New System.Drawing.Point(11, 377)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(135, 53)
        Me.ub8.TabIndex = 583
        Me.ub8.TabStop = False
        Me.ub8.Text = "Imprimir W2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 15)
        Me.Label3.TabIndex = 561
        Me.Label3.Text = "Excel"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 561
        Me.Label2.Text = "IRS/Hac"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mBSegSoc
        '
        Me.mBSegSoc.BackColor = System.Drawing.Color.LemonChiffon
        Me.mBSegSoc.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mBSegSoc.Location = New System.Drawing.Point(10, 19)
        Me.mBSegSoc.Mask = "###-##-####"
        Me.mBSegSoc.Name = "mBSegSoc"
        Me.mBSegSoc.Size = New System.Drawing.Size(75, 20)
        Me.mBSegSoc.TabIndex = 2
        Me.mBSegSoc.Tag = "Entre el número de Seguro Social"
        Me.mBSegSoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mBSegSoc.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ug2
        '
        Appearance26.BackColor = System.Drawing.Color.PowderBlue
        Me.ug2.DisplayLayout.Appearance = Appearance26
        Me.ug2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ug2.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Appearance27.ForeColor = System.Drawing.Color.Black
        Me.ug2.DisplayLayout.CaptionAppearance = Appearance27
        Me.ug2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ug2.DisplayLayout.MaxColScrollRegions = 1
        Me.ug2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.ug2.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Me.ug2.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance29.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Arial"
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ForeColor = System.Drawing.Color.Black
        Appearance29.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ug2.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.ug2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance30.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.ug2.DisplayLayout.Override.RowSelectorAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance31.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.ug2.DisplayLayout.Override.SelectedRowAppearance = Appearance31
        Me.ug2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ug2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ug2.Location = New System.Drawing.Point(12, 92)
        Me.ug2.Name = "ug2"
        Me.ug2.Size = New System.Drawing.Size(283, 422)
        Me.ug2.TabIndex = 596
        Me.ug2.TabStop = False
        '
        'tbNumInic
        '
        Me.tbNumInic.BackColor = System.Drawing.Color.NavajoWhite
        Me.tbNumInic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumInic.Location = New System.Drawing.Point(556, 9)
        Me.tbNumInic.MaxLength = 9
        Me.tbNumInic.Name = "tbNumInic"
        Me.tbNumInic.Size = New System.Drawing.Size(75, 20)
        Me.tbNumInic.TabIndex = 0
        Me.tbNumInic.Tag = "Entre el numero de Serie Inicial"
        '
        'tbNumConf
        '
        Me.tbNumConf.BackColor = System.Drawing.Color.NavajoWhite
        Me.tbNumConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumConf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumConf.Location = New System.Drawing.Point(763, 69)
        Me.tbNumConf.MaxLength = 11
        Me.tbNumConf.Name = "tbNumConf"
        Me.tbNumConf.Size = New System.Drawing.Size(85, 20)
        Me.tbNumConf.TabIndex = 1
        Me.tbNumConf.Tag = "Entre el Número de Confirmación Electrónica"
        Me.tbNumConf.Visible = False
        '
        'cb5
        '
        Me.cb5.BackColor = System.Drawing.Color.Transparent
        Me.cb5.CausesValidation = False
        Me.cb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb5.Location = New System.Drawing.Point(667, 551)
        Me.cb5.Name = "cb5"
        Me.cb5.Size = New System.Drawing.Size(181, 18)
        Me.cb5.TabIndex = 116
        Me.cb5.TabStop = False
        Me.cb5.Text = "Imprimir Núm de Teléfono"
        Me.cb5.UseVisualStyleBackColor = False
        '
        'ck3
        '
        Me.ck3.BackColor = System.Drawing.Color.Transparent
        Me.ck3.CausesValidation = False
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.Location = New System.Drawing.Point(634, 3)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(222, 33)
        Me.ck3.TabIndex = 116
        Me.ck3.TabStop = False
        Me.ck3.Text = "Reiniciar con este nuevo número" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   (borra los previos si alguno)"
        Me.ck3.UseVisualStyleBackColor = False
        '
        'cb4
        '
        Me.cb4.BackColor = System.Drawing.Color.Transparent
        Me.cb4.CausesValidation = False
        Me.cb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb4.Location = New System.Drawing.Point(667, 528)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(184, 18)
        Me.cb4.TabIndex = 116
        Me.cb4.TabStop = False
        Me.cb4.Text = "Imprimir la hoja de Totales"
        Me.cb4.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Crimson
        Me.Label26.Location = New System.Drawing.Point(878, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 15)
        Me.Label26.TabIndex = 594
        Me.Label26.Text = "MM/DD/AAAA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNombre
        '
        Me.tbNombre.BackColor = System.Drawing.Color.NavajoWhite
        Me.tbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNombre.Location = New System.Drawing.Point(10, 45)
        Me.tbNombre.MaxLength = 30
        Me.tbNombre.Name = "tbNombre"
        Me.tbNombre.Size = New System.Drawing.Size(187, 20)
        Me.tbNombre.TabIndex = 3
        Me.tbNombre.TabStop = False
        Me.tbNombre.Tag = "Entre el Nombre del Contratado"
        '
        'mFecImp
        '
        Me.mFecImp.BackColor = System.Drawing.Color.NavajoWhite
        Me.mFecImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFecImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecImp.Location = New System.Drawing.Point(878, 37)
        Me.mFecImp.Mask = "##/##/####"
        Me.mFecImp.Name = "mFecImp"
        Me.mFecImp.Size = New System.Drawing.Size(85, 20)
        Me.mFecImp.TabIndex = 4
        Me.mFecImp.Tag = "Entre la Fecha de Impresión"
        Me.mFecImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.PowderBlue
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(20, 570)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(259, 82)
        Me.ListBox1.TabIndex = 584
        Me.ListBox1.Visible = False
        '
        'ub2
        '
        Appearance32.BackColor = System.Drawing.Color.LightGreen
        Appearance32.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance32.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance32.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub2.Appearance = Appearance32
        Me.ub2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub2.Location = New System.Drawing.Point(306, 517)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(52, 29)
        Me.ub2.TabIndex = 583
        Me.ub2.TabStop = False
        Me.ub2.Text = "Limpiar"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'ub4
        '
        Appearance33.BackColor = System.Drawing.Color.LightGreen
        Appearance33.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance33.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance33.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub4.Appearance = Appearance33
        Me.ub4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub4.Location = New System.Drawing.Point(857, 538)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(104, 29)
        Me.ub4.TabIndex = 583
        Me.ub4.TabStop = False
        Me.ub4.Text = "Pantalla Principal"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.WrapText = False
        '
        'ub1
        '
        Appearance34.BackColor = System.Drawing.Color.LightGreen
        Appearance34.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance34.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance34.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub1.Appearance = Appearance34
        Me.ub1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub1.Location = New System.Drawing.Point(10, 517)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(101, 29)
        Me.ub1.TabIndex = 583
        Me.ub1.TabStop = False
        Me.ub1.Text = "Escoger Todos"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'tbTotEmpProc
        '
        Me.tbTotEmpProc.BackColor = System.Drawing.Color.Pink
        Me.tbTotEmpProc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotEmpProc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbTotEmpProc.Location = New System.Drawing.Point(620, 518)
        Me.tbTotEmpProc.MaxLength = 30
        Me.tbTotEmpProc.Name = "tbTotEmpProc"
        Me.tbTotEmpProc.ReadOnly = True
        Me.tbTotEmpProc.Size = New System.Drawing.Size(31, 20)
        Me.tbTotEmpProc.TabIndex = 20
        Me.tbTotEmpProc.TabStop = False
        Me.tbTotEmpProc.Tag = "Años y meses de servicio"
        Me.tbTotEmpProc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTotEmpList
        '
        Me.tbTotEmpList.BackColor = System.Drawing.Color.Pink
        Me.tbTotEmpList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotEmpList.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbTotEmpList.Location = New System.Drawing.Point(258, 521)
        Me.tbTotEmpList.MaxLength = 30
        Me.tbTotEmpList.Name = "tbTotEmpList"
        Me.tbTotEmpList.ReadOnly = True
        Me.tbTotEmpList.Size = New System.Drawing.Size(31, 20)
        Me.tbTotEmpList.TabIndex = 20
        Me.tbTotEmpList.TabStop = False
        Me.tbTotEmpList.Tag = "Años y meses de servicio"
        Me.tbTotEmpList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ug3
        '
        Appearance35.BackColor = System.Drawing.Color.PowderBlue
        Me.ug3.DisplayLayout.Appearance = Appearance35
        Me.ug3.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.Header.Caption = "Vacío"
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ug3.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Appearance36.ForeColor = System.Drawing.Color.Black
        Me.ug3.DisplayLayout.CaptionAppearance = Appearance36
        Me.ug3.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ug3.DisplayLayout.MaxColScrollRegions = 1
        Me.ug3.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Me.ug3.DisplayLayout.Override.CardAreaAppearance = Appearance37
        Me.ug3.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance38.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.Name = "Arial"
        Appearance38.FontData.SizeInPoints = 10.0!
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ug3.DisplayLayout.Override.HeaderAppearance = Appearance38
        Me.ug3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance39.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.ug3.DisplayLayout.Override.RowSelectorAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance40.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.ug3.DisplayLayout.Override.SelectedRowAppearance = Appearance40
        Me.ug3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ug3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ug3.Location = New System.Drawing.Point(300, 92)
        Me.ug3.Name = "ug3"
        Me.ug3.Size = New System.Drawing.Size(361, 422)
        Me.ug3.TabIndex = 595
        Me.ug3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Orange
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ub15)
        Me.Panel4.Controls.Add(Me.ub16)
        Me.Panel4.Controls.Add(Me.ListBox4)
        Me.Panel4.Controls.Add(Label25)
        Me.Panel4.Location = New System.Drawing.Point(951, 494)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(589, 553)
        Me.Panel4.TabIndex = 596
        Me.Panel4.Visible = False
        '
        'ub15
        '
        Appearance41.BackColor = System.Drawing.Color.LightGreen
        Appearance41.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance41.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance41.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub15.Appearance = Appearance41
        Me.ub15.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub15.Location = New System.Drawing.Point(456, 515)
        Me.ub15.Name = "ub15"
        Me.ub15.Size = New System.Drawing.Size(51, 29)
        Me.ub15.TabIndex = 583
        Me.ub15.TabStop = False
        Me.ub15.Text = "Salir"
        Me.ub15.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub15.WrapText = False
        '
        'ub16
        '
        Appearance42.BackColor = System.Drawing.Color.LightGreen
        Appearance42.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance42.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance42.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub16.Appearance = Appearance42
        Me.ub16.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub16.Location = New System.Drawing.Point(512, 515)
        Me.ub16.Name = "ub16"
        Me.ub16.Size = New System.Drawing.Size(71, 29)
        Me.ub16.TabIndex = 583
        Me.ub16.TabStop = False
        Me.ub16.Text = "Imprimir"
        Me.ub16.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub16.WrapText = False
        '
        'ListBox4
        '
        Me.ListBox4.BackColor = System.Drawing.Color.PowderBlue
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(4, 35)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(580, 472)
        Me.ListBox4.TabIndex = 584
        '
        'UltraGroupBox5
        '
        Appearance23.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance23.BackColor2 = System.Drawing.Color.DodgerBlue
        Appearance23.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance23.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance23.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox5.Appearance = Appearance23
        Me.UltraGroupBox5.BorderStyle = CType(8, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox5.Controls.Add(Me.ub12)
        Me.UltraGroupBox5.Controls.Add(Me.ub13)
        Me.UltraGroupBox5.Controls.Add(Me.Label23)
        Me.UltraGroupBox5.Controls.Add(Me.Label11)
        Me.UltraGroupBox5.Controls.Add(Me.rbS8)
        Me.UltraGroupBox5.Controls.Add(Me.rbS7)
        Me.UltraGroupBox5.Controls.Add(Me.rbS4)
        Me.UltraGroupBox5.Controls.Add(Me.rbS6)
        Me.UltraGroupBox5.Controls.Add(Me.rbS3)
        Me.UltraGroupBox5.Controls.Add(Me.rbS5)
        Me.UltraGroupBox5.Controls.Add(Me.rbS2)
        Me.UltraGroupBox5.Controls.Add(Me.rbS1)
        Me.UltraGroupBox5.Controls.Add(Label24)
        Me.UltraGroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox5.ForeColor = System.Drawing.Color.Black
        Appearance61.ForeColor = System.Drawing.Color.Brown
        Me.UltraGroupBox5.HeaderAppearance = Appearance61
        Me.UltraGroupBox5.Location = New System.Drawing.Point(951, 129)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(231, 281)
        Me.UltraGroupBox5.TabIndex = 585
        Me.UltraGroupBox5.Visible = False
        '
        'ub12
        '
        Appearance60.BackColor = System.Drawing.Color.LightGreen
        Appearance60.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance60.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance60.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub12.Appearance = Appearance60
        Me.ub12.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub12.Location = New System.Drawing.Point(44, 243)
        Me.ub12.Name = "ub12"
        Me.ub12.Size = New System.Drawing.Size(51, 29)
        Me.ub12.TabIndex = 583
        Me.ub12.TabStop = False
        Me.ub12.Text = "Salir"
        Me.ub12.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub12.WrapText = False
        '
        'ub13
        '
        Appearance59.BackColor = System.Drawing.Color.LightGreen
        Appearance59.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance59.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance59.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub13.Appearance = Appearance59
        Me.ub13.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub13.Location = New System.Drawing.Point(7, 243)
        Me.ub13.Name = "ub13"
        Me.ub13.Size = New System.Drawing.Size(35, 29)
        Me.ub13.TabIndex = 583
        Me.ub13.TabStop = False
        Me.ub13.Text = "ok"
        Me.ub13.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub13.WrapText = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(4, 237)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(221, 2)
        Me.Label23.TabIndex = 115
        Me.Label23.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(221, 2)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'rbS8
        '
        Me.rbS8.BackColor = System.Drawing.Color.Transparent
        Me.rbS8.ForeColor = System.Drawing.Color.Black
        Me.rbS8.Location = New System.Drawing.Point(12, 209)
        Me.rbS8.Name = "rbS8"
        Me.rbS8.Size = New System.Drawing.Size(98, 20)
        Me.rbS8.TabIndex = 0
        Me.rbS8.TabStop = True
        Me.rbS8.Text = "Entidad"
        Me.rbS8.UseVisualStyleBackColor = False
        '
        'rbS7
        '
        Me.rbS7.BackColor = System.Drawing.Color.Transparent
        Me.rbS7.ForeColor = System.Drawing.Color.Black
        Me.rbS7.Location = New System.Drawing.Point(12, 189)
        Me.rbS7.Name = "rbS7"
        Me.rbS7.Size = New System.Drawing.Size(98, 20)
        Me.rbS7.TabIndex = 0
        Me.rbS7.TabStop = True
        Me.rbS7.Text = "Categoría"
        Me.rbS7.UseVisualStyleBackColor = False
        '
        'rbS4
        '
        Me.rbS4.BackColor = System.Drawing.Color.Transparent
        Me.rbS4.ForeColor = System.Drawing.Color.Black
        Me.rbS4.Location = New System.Drawing.Point(12, 129)
        Me.rbS4.Name = "rbS4"
        Me.rbS4.Size = New System.Drawing.Size(146, 20)
        Me.rbS4.TabIndex = 0
        Me.rbS4.TabStop = True
        Me.rbS4.Text = "Apellido Materno"
        Me.rbS4.UseVisualStyleBackColor = False
        '
        'rbS6
        '
        Me.rbS6.BackColor = System.Drawing.Color.Transparent
        Me.rbS6.ForeColor = System.Drawing.Color.Black
        Me.rbS6.Location = New System.Drawing.Point(12, 169)
        Me.rbS6.Name = "rbS6"
        Me.rbS6.Size = New System.Drawing.Size(153, 20)
        Me.rbS6.TabIndex = 0
        Me.rbS6.TabStop = True
        Me.rbS6.Text = "Proyecto"
        Me.rbS6.UseVisualStyleBackColor = False
        '
        'rbS3
        '
        Me.rbS3.BackColor = System.Drawing.Color.Transparent
        Me.rbS3.ForeColor = System.Drawing.Color.Black
        Me.rbS3.Location = New System.Drawing.Point(12, 109)
        Me.rbS3.Name = "rbS3"
        Me.rbS3.Size = New System.Drawing.Size(153, 20)
        Me.rbS3.TabIndex = 0
        Me.rbS3.TabStop = True
        Me.rbS3.Text = "Apellido Paterno"
        Me.rbS3.UseVisualStyleBackColor = False
        '
        'rbS5
        '
        Me.rbS5.BackColor = System.Drawing.Color.Transparent
        Me.rbS5.ForeColor = System.Drawing.Color.Black
        Me.rbS5.Location = New System.Drawing.Point(12, 149)
        Me.rbS5.Name = "rbS5"
        Me.rbS5.Size = New System.Drawing.Size(131, 20)
        Me.rbS5.TabIndex = 0
        Me.rbS5.TabStop = True
        Me.rbS5.Text = "Departamento"
        Me.rbS5.UseVisualStyleBackColor = False
        '
        'rbS2
        '
        Me.rbS2.BackColor = System.Drawing.Color.Transparent
        Me.rbS2.ForeColor = System.Drawing.Color.Black
        Me.rbS2.Location = New System.Drawing.Point(12, 89)
        Me.rbS2.Name = "rbS2"
        Me.rbS2.Size = New System.Drawing.Size(88, 20)
        Me.rbS2.TabIndex = 0
        Me.rbS2.TabStop = True
        Me.rbS2.Text = "Nombre"
        Me.rbS2.UseVisualStyleBackColor = False
        '
        'rbS1
        '
        Me.rbS1.BackColor = System.Drawing.Color.Transparent
        Me.rbS1.ForeColor = System.Drawing.Color.Black
        Me.rbS1.Location = New System.Drawing.Point(12, 69)
        Me.rbS1.Name = "rbS1"
        Me.rbS1.Size = New System.Drawing.Size(78, 20)
        Me.rbS1.TabIndex = 0
        Me.rbS1.TabStop = True
        Me.rbS1.Text = "Codigo"
        Me.rbS1.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(468, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 586
        Me.ComboBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Orange
        Me.Panel5.Controls.Add(Me.Panel13)
        Me.Panel5.Location = New System.Drawing.Point(6, 686)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(970, 645)
        Me.Panel5.TabIndex = 598
        Me.Panel5.Visible = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.ck1)
        Me.Panel13.Controls.Add(Me.Panel18)
        Me.Panel13.Controls.Add(Me.Panel17)
        Me.Panel13.Controls.Add(Me.Panel16)
        Me.Panel13.Controls.Add(Me.Panel15)
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Controls.Add(Label44)
        Me.Panel13.Controls.Add(Me.Label42)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Controls.Add(Me.ub27)
        Me.Panel13.Controls.Add(Me.ub26)
        Me.Panel13.Controls.Add(Me.ub25)
        Me.Panel13.Controls.Add(Me.ub28)
        Me.Panel13.Controls.Add(Label27)
        Me.Panel13.Controls.Add(Label16)
        Me.Panel13.Location = New System.Drawing.Point(5, 7)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(960, 630)
        Me.Panel13.TabIndex = 597
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(360, 579)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(366, 17)
        Me.ck1.TabIndex = 585
        Me.ck1.TabStop = False
        Me.ck1.Text = "Marque para guardar como Default, la información reusable "
        Me.ck1.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.rb04)
        Me.Panel18.Controls.Add(Me.rb02)
        Me.Panel18.Controls.Add(Me.rb01)
        Me.Panel18.Controls.Add(Me.mEinAgente)
        Me.Panel18.Controls.Add(Me.rb03)
        Me.Panel18.Controls.Add(Label56)
        Me.Panel18.Controls.Add(Me.Label61)
        Me.Panel18.Controls.Add(Label57)
        Me.Panel18.Location = New System.Drawing.Point(725, 118)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(227, 356)
        Me.Panel18.TabIndex = 590
        '
        'rb04
        '
        Me.rb04.BackColor = System.Drawing.Color.Transparent
        Me.rb04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb04.Location = New System.Drawing.Point(25, 212)
        Me.rb04.Name = "rb04"
        Me.rb04.Size = New System.Drawing.Size(151, 46)
        Me.rb04.TabIndex = 584
        Me.rb04.Text = "Agente 3504 (vea instrucciones)"
        Me.rb04.UseVisualStyleBackColor = False
        '
        'rb02
        '
        Me.rb02.BackColor = System.Drawing.Color.Transparent
        Me.rb02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb02.Location = New System.Drawing.Point(25, 130)
        Me.rb02.Name = "rb02"
        Me.rb02.Size = New System.Drawing.Size(159, 31)
        Me.rb02.TabIndex = 584
        Me.rb02.Text = "Agente para varias compañías Form 2678"
        Me.rb02.UseVisualStyleBackColor = False
        '
        'rb01
        '
        Me.rb01.BackColor = System.Drawing.Color.Transparent
        Me.rb01.Checked = True
        Me.rb01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb01.Location = New System.Drawing.Point(25, 105)
        Me.rb01.Name = "rb01"
        Me.rb01.Size = New System.Drawing.Size(109, 20)
        Me.rb01.TabIndex = 584
        Me.rb01.TabStop = True
        Me.rb01.Text = "No Aplica"
        Me.rb01.UseVisualStyleBackColor = False
        '
        'mEinAgente
        '
        Me.mEinAgente.BackColor = System.Drawing.Color.PaleGreen
        Me.mEinAgente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mEinAgente.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mEinAgente.Enabled = False
        Me.mEinAgente.Location = New System.Drawing.Point(73, 318)
        Me.mEinAgente.Mask = "##-#######"
        Me.mEinAgente.Name = "mEinAgente"
        Me.mEinAgente.Size = New System.Drawing.Size(75, 20)
        Me.mEinAgente.TabIndex = 17
        Me.mEinAgente.TabStop = False
        Me.mEinAgente.Tag = "Entre el número de Seguro Social Patronal"
        Me.mEinAgente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mEinAgente.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'rb03
        '
        Me.rb03.BackColor = System.Drawing.Color.Transparent
        Me.rb03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb03.Location = New System.Drawing.Point(25, 167)
        Me.rb03.Name = "rb03"
        Me.rb03.Size = New System.Drawing.Size(183, 48)
        Me.rb03.TabIndex = 584
        Me.rb03.Text = "Agente varias Sub-Corporaciones de una Corporación Principal"
        Me.rb03.UseVisualStyleBackColor = False
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label61.Location = New System.Drawing.Point(10, 84)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(204, 7)
        Me.Label61.TabIndex = 583
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.ck2)
        Me.Panel17.Controls.Add(Label60)
        Me.Panel17.Controls.Add(Me.tbWFID)
        Me.Panel17.Location = New System.Drawing.Point(219, 414)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(501, 78)
        Me.Panel17.TabIndex = 589
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.Location = New System.Drawing.Point(6, 17)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(252, 17)
        Me.ck2.TabIndex = 585
        Me.ck2.TabStop = False
        Me.ck2.Text = "Marque si terminó operaciones este año"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'tbWFID
        '
        Me.tbWFID.BackColor = System.Drawing.Color.PaleGreen
        Me.tbWFID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbWFID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbWFID.Location = New System.Drawing.Point(254, 42)
        Me.tbWFID.MaxLength = 6
        Me.tbWFID.Name = "tbWFID"
        Me.tbWFID.Size = New System.Drawing.Size(51, 20)
        Me.tbWFID.TabIndex = 16
        Me.tbWFID.TabStop = False
        Me.tbWFID.Tag = ""
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Label59)
        Me.Panel16.Controls.Add(Me.tbPerExt)
        Me.Panel16.Controls.Add(Me.tbPers)
        Me.Panel16.Controls.Add(Me.tbEmail)
        Me.Panel16.Controls.Add(Label58)
        Me.Panel16.Controls.Add(Label55)
        Me.Panel16.Controls.Add(Label53)
        Me.Panel16.Controls.Add(Me.mPerTel)
        Me.Panel16.Controls.Add(Me.ub3)
        Me.Panel16.Controls.Add(Me.mPerFax)
        Me.Panel16.Controls.Add(Label62)
        Me.Panel16.Controls.Add(Label63)
        Me.Panel16.Controls.Add(Label37)
        Me.Panel16.Location = New System.Drawing.Point(219, 302)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(501, 104)
        Me.Panel16.TabIndex = 588
        '
        'tbPerExt
        '
        Me.tbPerExt.BackColor = System.Drawing.Color.PaleGreen
        Me.tbPerExt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerExt.Location = New System.Drawing.Point(299, 38)
        Me.tbPerExt.MaxLength = 4
        Me.tbPerExt.Name = "tbPerExt"
        Me.tbPerExt.Size = New System.Drawing.Size(44, 20)
        Me.tbPerExt.TabIndex = 13
        Me.tbPerExt.Tag = "Entre el Nombre del Contratado"
        '
        'tbPers
        '
        Me.tbPers.BackColor = System.Drawing.Color.PaleGreen
        Me.tbPers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPers.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPers.Location = New System.Drawing.Point(198, 11)
        Me.tbPers.MaxLength = 30
        Me.tbPers.Name = "tbPers"
        Me.tbPers.Size = New System.Drawing.Size(173, 20)
        Me.tbPers.TabIndex = 11
        Me.tbPers.Tag = ""
        '
        'tbEmail
        '
        Me.tbEmail.BackColor = System.Drawing.Color.PaleGreen
        Me.tbEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEmail.Location = New System.Drawing.Point(198, 65)
        Me.tbEmail.MaxLength = 40
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(272, 20)
        Me.tbEmail.TabIndex = 15
        Me.tbEmail.Tag = ""
        '
        'mPerTel
        '
        Me.mPerTel.BackColor = System.Drawing.Color.PaleGreen
        Me.mPerTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerTel.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerTel.Location = New System.Drawing.Point(198, 38)
        Me.mPerTel.Mask = "(###)-###-####"
        Me.mPerTel.Name = "mPerTel"
        Me.mPerTel.Size = New System.Drawing.Size(86, 20)
        Me.mPerTel.TabIndex = 12
        Me.mPerTel.Tag = "Entre el número de teléfono de Voz (opcional)"
        Me.mPerTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPerTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ub3
        '
        Me.ub3.AcceptsFocus = False
        Appearance44.BackColor = System.Drawing.Color.Gold
        Appearance44.BackColor2 = System.Drawing.Color.Yellow
        Appearance44.BackColorDisabled = System.Drawing.Color.Silver
        Appearance44.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance44.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance44.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance44.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub3.Appearance = Appearance44
        Me.ub3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance43.BackColorDisabled = System.Drawing.Color.Silver
        Appearance43.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance43.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance43.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub3.HotTrackAppearance = Appearance43
        Me.ub3.Location = New System.Drawing.Point(21, 64)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(77, 27)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Traer Default"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.WrapText = False
        '
        'mPerFax
        '
        Me.mPerFax.BackColor = System.Drawing.Color.PaleGreen
        Me.mPerFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerFax.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerFax.Location = New System.Drawing.Point(380, 38)
        Me.mPerFax.Mask = "(###)-###-####"
        Me.mPerFax.Name = "mPerFax"
        Me.mPerFax.Size = New System.Drawing.Size(86, 20)
        Me.mPerFax.TabIndex = 14
        Me.mPerFax.Tag = "Entre el número de teléfono de Voz (opcional)"
        Me.mPerFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPerFax.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Label64)
        Me.Panel15.Controls.Add(Me.cbs3)
        Me.Panel15.Controls.Add(Me.cbs2)
        Me.Panel15.Controls.Add(Me.mNumPat)
        Me.Panel15.Controls.Add(Label45)
        Me.Panel15.Controls.Add(Me.tbACode)
        Me.Panel15.Controls.Add(Label67)
        Me.Panel15.Controls.Add(Me.tbPin)
        Me.Panel15.Controls.Add(Me.ub30)
        Me.Panel15.Controls.Add(Label40)
        Me.Panel15.Controls.Add(Label39)
        Me.Panel15.Controls.Add(Label86)
        Me.Panel15.Controls.Add(Label30)
        Me.Panel15.Controls.Add(Label46)
        Me.Panel15.Location = New System.Drawing.Point(4, 118)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(210, 356)
        Me.Panel15.TabIndex = 587
        '
        'cbs3
        '
        Me.cbs3.BackColor = System.Drawing.Color.PaleGreen
        Me.cbs3.Items.AddRange(New Object() {"Regular Forms 941PR", "Agriculture", "Household", "Military", "Medicare Qualified Goverment", "Regular Forrms 944PR"})
        Me.cbs3.Location = New System.Drawing.Point(29, 312)
        Me.cbs3.MaxDropDownItems = 7
        Me.cbs3.Name = "cbs3"
        Me.cbs3.Size = New System.Drawing.Size(154, 21)
        Me.cbs3.TabIndex = 591
        Me.cbs3.TabStop = False
        '
        'cbs2
        '
        Me.cbs2.BackColor = System.Drawing.Color.PaleGreen
        Me.cbs2.Items.AddRange(New Object() {"Firma de Contabilidad", "Preparado Personalmente", "Compañía de Servicio", "Compañía Asociada", "Otro"})
        Me.cbs2.Location = New System.Drawing.Point(29, 268)
        Me.cbs2.MaxDropDownItems = 5
        Me.cbs2.Name = "cbs2"
        Me.cbs2.Size = New System.Drawing.Size(154, 21)
        Me.cbs2.TabIndex = 591
        Me.cbs2.TabStop = False
        '
        'mNumPat
        '
        Me.mNumPat.BackColor = System.Drawing.Color.PaleGreen
        Me.mNumPat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNumPat.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNumPat.Location = New System.Drawing.Point(69, 40)
        Me.mNumPat.Mask = "##-#######"
        Me.mNumPat.Name = "mNumPat"
        Me.mNumPat.Size = New System.Drawing.Size(75, 20)
        Me.mNumPat.TabIndex = 0
        Me.mNumPat.Tag = "Entre el número de Seguro Social Patronal"
        Me.mNumPat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNumPat.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbACode
        '
        Me.tbACode.BackColor = System.Drawing.Color.PaleGreen
        Me.tbACode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbACode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbACode.Location = New System.Drawing.Point(67, 200)
        Me.tbACode.MaxLength = 5
        Me.tbACode.Name = "tbACode"
        Me.tbACode.Size = New System.Drawing.Size(78, 20)
        Me.tbACode.TabIndex = 2
        Me.tbACode.Tag = "Entre el Nombre del Contratado"
        '
        'tbPin
        '
        Me.tbPin.BackColor = System.Drawing.Color.PaleGreen
        Me.tbPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPin.Location = New System.Drawing.Point(61, 105)
        Me.tbPin.MaxLength = 8
        Me.tbPin.Name = "tbPin"
        Me.tbPin.Size = New System.Drawing.Size(61, 20)
        Me.tbPin.TabIndex = 1
        Me.tbPin.Tag = "Entre el Nombre del Contratado"
        '
        'ub30
        '
        Me.ub30.AcceptsFocus = False
        Appearance46.BackColor = System.Drawing.Color.Gold
        Appearance46.BackColor2 = System.Drawing.Color.Yellow
        Appearance46.BackColorDisabled = System.Drawing.Color.Silver
        Appearance46.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance46.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance46.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance46.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub30.Appearance = Appearance46
        Me.ub30.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance45.BackColorDisabled = System.Drawing.Color.Silver
        Appearance45.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance45.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance45.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub30.HotTrackAppearance = Appearance45
        Me.ub30.Location = New System.Drawing.Point(143, 103)
        Me.ub30.Name = "ub30"
        Me.ub30.Size = New System.Drawing.Size(20, 23)
        Me.ub30.TabIndex = 582
        Me.ub30.TabStop = False
        Me.ub30.Text = "?"
        Me.ub30.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub30.WrapText = False
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.mTelVoz)
        Me.Panel14.Controls.Add(Me.tbPais)
        Me.Panel14.Controls.Add(Me.tbTelExt)
        Me.Panel14.Controls.Add(Me.tbCiudad)
        Me.Panel14.Controls.Add(Me.tbDir2)
        Me.Panel14.Controls.Add(Me.tbDir1)
        Me.Panel14.Controls.Add(Me.tbName)
        Me.Panel14.Controls.Add(Label29)
        Me.Panel14.Controls.Add(Label48)
        Me.Panel14.Controls.Add(Label54)
        Me.Panel14.Controls.Add(Label52)
        Me.Panel14.Controls.Add(Label51)
        Me.Panel14.Controls.Add(Label36)
        Me.Panel14.Controls.Add(Label35)
        Me.Panel14.Controls.Add(Label34)
        Me.Panel14.Controls.Add(Label33)
        Me.Panel14.Controls.Add(Label85)
        Me.Panel14.Controls.Add(Label32)
        Me.Panel14.Controls.Add(Label50)
        Me.Panel14.Controls.Add(Label49)
        Me.Panel14.Controls.Add(Label47)
        Me.Panel14.Controls.Add(Me.mZipcode)
        Me.Panel14.Location = New System.Drawing.Point(219, 85)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(501, 210)
        Me.Panel14.TabIndex = 586
        '
        'mTelVoz
        '
        Me.mTelVoz.BackColor = System.Drawing.Color.PaleGreen
        Me.mTelVoz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mTelVoz.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelVoz.Location = New System.Drawing.Point(336, 43)
        Me.mTelVoz.Mask = "(###)-###-####"
        Me.mTelVoz.Name = "mTelVoz"
        Me.mTelVoz.Size = New System.Drawing.Size(86, 20)
        Me.mTelVoz.TabIndex = 4
        Me.mTelVoz.Tag = "Entre el número de teléfono de Voz (opcional)"
        Me.mTelVoz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelVoz.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbPais
        '
        Me.tbPais.AutoCompleteCustomSource.AddRange(New String() {"PR"})
        Me.tbPais.BackColor = System.Drawing.Color.PaleGreen
        Me.tbPais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPais.Location = New System.Drawing.Point(353, 171)
        Me.tbPais.MaxLength = 2
        Me.tbPais.Name = "tbPais"
        Me.tbPais.ShortcutsEnabled = False
        Me.tbPais.Size = New System.Drawing.Size(31, 20)
        Me.tbPais.TabIndex = 9
        Me.tbPais.Tag = ""
        Me.tbPais.Text = "PR"
        '
        'tbTelExt
        '
        Me.tbTelExt.BackColor = System.Drawing.Color.PaleGreen
        Me.tbTelExt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTelExt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbTelExt.Location = New System.Drawing.Point(430, 43)
        Me.tbTelExt.MaxLength = 4
        Me.tbTelExt.Name = "tbTelExt"
        Me.tbTelExt.Size = New System.Drawing.Size(44, 20)
        Me.tbTelExt.TabIndex = 5
        Me.tbTelExt.Tag = ""
        '
        'tbCiudad
        '
        Me.tbCiudad.BackColor = System.Drawing.Color.PaleGreen
        Me.tbCiudad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCiudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCiudad.Location = New System.Drawing.Point(125, 171)
        Me.tbCiudad.MaxLength = 30
        Me.tbCiudad.Name = "tbCiudad"
        Me.tbCiudad.Size = New System.Drawing.Size(109, 20)
        Me.tbCiudad.TabIndex = 8
        Me.tbCiudad.Tag = ""
        '
        'tbDir2
        '
        Me.tbDir2.BackColor = System.Drawing.Color.PaleGreen
        Me.tbDir2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDir2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDir2.Location = New System.Drawing.Point(28, 141)
        Me.tbDir2.MaxLength = 30
        Me.tbDir2.Name = "tbDir2"
        Me.tbDir2.Size = New System.Drawing.Size(367, 20)
        Me.tbDir2.TabIndex = 7
        Me.tbDir2.Tag = ""
        '
        'tbDir1
        '
        Me.tbDir1.BackColor = System.Drawing.Color.PaleGreen
        Me.tbDir1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDir1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDir1.Location = New System.Drawing.Point(28, 92)
        Me.tbDir1.MaxLength = 30
        Me.tbDir1.Name = "tbDir1"
        Me.tbDir1.Size = New System.Drawing.Size(367, 20)
        Me.tbDir1.TabIndex = 6
        Me.tbDir1.Tag = ""
        '
        'tbName
        '
        Me.tbName.BackColor = System.Drawing.Color.PaleGreen
        Me.tbName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbName.Location = New System.Drawing.Point(29, 43)
        Me.tbName.MaxLength = 30
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(286, 20)
        Me.tbName.TabIndex = 3
        Me.tbName.Tag = "Entre el Nombre del Contratado"
        '
        'mZipcode
        '
        Me.mZipcode.BackColor = System.Drawing.Color.PaleGreen
        Me.mZipcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mZipcode.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mZipcode.Location = New System.Drawing.Point(406, 171)
        Me.mZipcode.Mask = "#####-####"
        Me.mZipcode.Name = "mZipcode"
        Me.mZipcode.Size = New System.Drawing.Size(73, 20)
        Me.mZipcode.TabIndex = 10
        Me.mZipcode.Tag = "Entre la Zona Postal (Pueden ser 5 o 9 caracteres)"
        Me.mZipcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mZipcode.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label42.Location = New System.Drawing.Point(2, 526)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(952, 7)
        Me.Label42.TabIndex = 583
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label15.Location = New System.Drawing.Point(2, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(952, 7)
        Me.Label15.TabIndex = 583
        '
        'ub27
        '
        Me.ub27.AcceptsFocus = False
        Appearance50.BackColor = System.Drawing.Color.Gold
        Appearance50.BackColor2 = System.Drawing.Color.Yellow
        Appearance50.BackColorDisabled = System.Drawing.Color.Silver
        Appearance50.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance50.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance50.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance50.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub27.Appearance = Appearance50
        Me.ub27.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance48.BackColorDisabled = System.Drawing.Color.Silver
        Appearance48.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance48.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance48.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub27.HotTrackAppearance = Appearance48
        Me.ub27.Location = New System.Drawing.Point(233, 560)
        Me.ub27.Name = "ub27"
        Me.ub27.Size = New System.Drawing.Size(104, 52)
        Me.ub27.TabIndex = 582
        Me.ub27.TabStop = False
        Me.ub27.Text = "Procesar"
        Me.ub27.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub27.WrapText = False
        '
        'ub26
        '
        Me.ub26.AcceptsFocus = False
        Appearance49.BackColor = System.Drawing.Color.Gold
        Appearance49.BackColor2 = System.Drawing.Color.Yellow
        Appearance49.BackColorDisabled = System.Drawing.Color.Silver
        Appearance49.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance49.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance49.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance49.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub26.Appearance = Appearance49
        Me.ub26.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance47.BackColorDisabled = System.Drawing.Color.Silver
        Appearance47.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance47.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance47.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub26.HotTrackAppearance = Appearance47
        Me.ub26.Location = New System.Drawing.Point(123, 559)
        Me.ub26.Name = "ub26"
        Me.ub26.Size = New System.Drawing.Size(103, 54)
        Me.ub26.TabIndex = 582
        Me.ub26.TabStop = False
        Me.ub26.Text = "Salvar y Salir"
        Me.ub26.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub26.WrapText = False
        '
        'ub25
        '
        Me.ub25.AcceptsFocus = False
        Appearance51.BackColor = System.Drawing.Color.Gold
        Appearance51.BackColor2 = System.Drawing.Color.Yellow
        Appearance51.BackColorDisabled = System.Drawing.Color.Silver
        Appearance51.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance51.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance51.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance51.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub25.Appearance = Appearance51
        Me.ub25.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance52.BackColorDisabled = System.Drawing.Color.Silver
        Appearance52.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance52.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance52.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub25.HotTrackAppearance = Appearance52
        Me.ub25.Location = New System.Drawing.Point(12, 559)
        Me.ub25.Name = "ub25"
        Me.ub25.Size = New System.Drawing.Size(103, 54)
        Me.ub25.TabIndex = 582
        Me.ub25.TabStop = False
        Me.ub25.Text = "Salir sin Salvar"
        Me.ub25.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub25.WrapText = False
        '
        'ub28
        '
        Me.ub28.AcceptsFocus = False
        Appearance53.BackColor = System.Drawing.Color.Gold
        Appearance53.BackColor2 = System.Drawing.Color.Yellow
        Appearance53.BackColorDisabled = System.Drawing.Color.Silver
        Appearance53.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance53.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance53.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance53.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub28.Appearance = Appearance53
        Me.ub28.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance54.BackColorDisabled = System.Drawing.Color.Silver
        Appearance54.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance54.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance54.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub28.HotTrackAppearance = Appearance54
        Me.ub28.Location = New System.Drawing.Point(848, 560)
        Me.ub28.Name = "ub28"
        Me.ub28.Size = New System.Drawing.Size(104, 52)
        Me.ub28.TabIndex = 582
        Me.ub28.TabStop = False
        Me.ub28.Text = "Limpiar Pantalla"
        Me.ub28.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub28.WrapText = False
        '
        'ub14
        '
        Appearance55.BackColor = System.Drawing.Color.Gold
        Appearance55.BackColor2 = System.Drawing.Color.Yellow
        Appearance55.BackColorDisabled = System.Drawing.Color.Silver
        Appearance55.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance55.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance55.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance55.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub14.Appearance = Appearance55
        Me.ub14.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance56.BackColorDisabled = System.Drawing.Color.Silver
        Appearance56.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance56.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance56.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub14.HotTrackAppearance = Appearance56
        Me.ub14.Location = New System.Drawing.Point(532, 11)
        Me.ub14.Name = "ub14"
        Me.ub14.Size = New System.Drawing.Size(109, 25)
        Me.ub14.TabIndex = 582
        Me.ub14.TabStop = False
        Me.ub14.Text = "<<Buscar este año"
        Me.ub14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub14.WrapText = False
        '
        'lbNumFed
        '
        Me.lbNumFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumFed.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumFed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumFed.Location = New System.Drawing.Point(883, 18)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(90, 15)
        Me.lbNumFed.TabIndex = 616
        Me.lbNumFed.Text = "N"
        Me.lbNumFed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContribucionesW2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1014, 696)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.lbNumFed)
        Me.Controls.Add(Label43)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.UltraGroupBox5)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ub14)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ContribucionesW2"
        Me.ShowInTaskbar = False
        Me.Text = "ContribucionesW2"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.ug2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ug3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
