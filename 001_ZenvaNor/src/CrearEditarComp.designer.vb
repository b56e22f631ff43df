Partial Class CrearEditarComp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label2 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim PictureBox1 As System.Windows.Forms.PictureBox
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrearEditarComp))
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.tbNomCom = New System.Windows.Forms.TextBox()
        Me.tbDirP1 = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.tbDirF1 = New System.Windows.Forms.TextBox()
        Me.tbDirP2 = New System.Windows.Forms.TextBox()
        Me.tbPosPer = New System.Windows.Forms.TextBox()
        Me.tbDirF2 = New System.Windows.Forms.TextBox()
        Me.tbMunP = New System.Windows.Forms.TextBox()
        Me.tbMunF = New System.Windows.Forms.TextBox()
        Me.tbPaisP = New System.Windows.Forms.TextBox()
        Me.tbPaisF = New System.Windows.Forms.TextBox()
        Me.tbExtVoz = New System.Windows.Forms.TextBox()
        Me.mZipP = New System.Windows.Forms.MaskedTextBox()
        Me.mZipF = New System.Windows.Forms.MaskedTextBox()
        Me.mTelVoz = New System.Windows.Forms.MaskedTextBox()
        Me.mTelFax = New System.Windows.Forms.MaskedTextBox()
        Me.mNumPat = New System.Windows.Forms.MaskedTextBox()
        Me.tbPorcSSE = New System.Windows.Forms.TextBox()
        Me.tbPorcSSP = New System.Windows.Forms.TextBox()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.tbPorcMedE = New System.Windows.Forms.TextBox()
        Me.tbPorcMedP = New System.Windows.Forms.TextBox()
        Me.tbPorcIncE = New System.Windows.Forms.TextBox()
        Me.tbSegChof = New System.Windows.Forms.TextBox()
        Me.tbPorcIncP = New System.Windows.Forms.TextBox()
        Me.tbMaxSS = New System.Windows.Forms.TextBox()
        Me.tbMaxInc = New System.Windows.Forms.TextBox()
        Me.tbMaxDes = New System.Windows.Forms.TextBox()
        Me.tbNumPatSch = New System.Windows.Forms.TextBox()
        Me.tbNumPatEst = New System.Windows.Forms.TextBox()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.tbPorcDesE = New System.Windows.Forms.TextBox()
        Me.tbMaxBono = New System.Windows.Forms.TextBox()
        Me.tbPorcDesF = New System.Windows.Forms.TextBox()
        Me.mTelPerCon = New System.Windows.Forms.MaskedTextBox()
        Me.mPin = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.lbComentario = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.mFechaCO = New System.Windows.Forms.MaskedTextBox()
        Me.mFechaSO = New System.Windows.Forms.MaskedTextBox()
        Me.tbDueno = New System.Windows.Forms.TextBox()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCombo1 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraCombo2 = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Label2 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel1.SuspendLayout()
        CType(UltraCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(UltraCombo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(148, 172)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(178, 15)
        Label2.TabIndex = 9
        Label2.Text = "Nombre de la Compañía"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Crimson
        Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label11.Location = New System.Drawing.Point(665, 447)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(100, 15)
        Label11.TabIndex = 9
        Label11.Text = "Tipo de Entidad"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(179, 196)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(147, 15)
        Label6.TabIndex = 9
        Label6.Text = "Dirección Postal 1"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(179, 220)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(147, 15)
        Label7.TabIndex = 9
        Label7.Text = "Dirección Postal 2"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.Color.RoyalBlue
        Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label26.Location = New System.Drawing.Point(380, 366)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(147, 15)
        Label26.TabIndex = 9
        Label26.Text = "Persona de Contacto"
        Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.Location = New System.Drawing.Point(140, 241)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(186, 18)
        Label23.TabIndex = 40
        Label23.Text = "Municipio, Pueblo o Ciudad"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.Color.RoyalBlue
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(340, 389)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(187, 15)
        Label27.TabIndex = 9
        Label27.Text = "Posición Persona Contacto"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Black
        Label14.Location = New System.Drawing.Point(610, 241)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(190, 18)
        Label14.TabIndex = 40
        Label14.Text = "Municipio, Pueblo o Ciudad"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.Location = New System.Drawing.Point(489, 266)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(33, 18)
        Label24.TabIndex = 43
        Label24.Text = "País"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Black
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(670, 220)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(130, 15)
        Label13.TabIndex = 9
        Label13.Text = "Dirección Física 2"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label9.Location = New System.Drawing.Point(670, 196)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(130, 15)
        Label9.TabIndex = 9
        Label9.Text = "Dirección Física 1"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.RoyalBlue
        Label15.Location = New System.Drawing.Point(966, 266)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(33, 18)
        Label15.TabIndex = 43
        Label15.Text = "País"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.RoyalBlue
        Label18.Location = New System.Drawing.Point(892, 312)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(25, 18)
        Label18.TabIndex = 43
        Label18.Text = "Ext"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.Location = New System.Drawing.Point(211, 266)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(115, 18)
        Label17.TabIndex = 47
        Label17.Text = "Zona Postal"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Black
        Label16.Location = New System.Drawing.Point(706, 266)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(94, 18)
        Label16.TabIndex = 47
        Label16.Text = "Zona Postal"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Location = New System.Drawing.Point(715, 290)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(85, 18)
        Label3.TabIndex = 47
        Label3.Text = "Email"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.RoyalBlue
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(672, 314)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(128, 15)
        Label25.TabIndex = 9
        Label25.Text = "Teléfono Voz"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(672, 337)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(128, 15)
        Label1.TabIndex = 9
        Label1.Text = "Teléfono Fax"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(156, 292)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(170, 15)
        Label22.TabIndex = 9
        Label22.Text = "Seguro Social Patronal"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ForeColor = System.Drawing.Color.Black
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(188, 447)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(276, 15)
        Label21.TabIndex = 9
        Label21.Text = "Porciento Seg Social Empleados / Patronal"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(967, 312)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(103, 18)
        Label5.TabIndex = 47
        Label5.Text = "<Recomendado"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.Black
        Label28.Location = New System.Drawing.Point(710, 364)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(103, 18)
        Label28.TabIndex = 47
        Label28.Text = "<Recomendado"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(691, 170)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(147, 18)
        Label12.TabIndex = 47
        Label12.Text = "Repetir dirección Postal"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Black
        Label8.Location = New System.Drawing.Point(999, 290)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(102, 18)
        Label8.TabIndex = 47
        Label8.Text = "<Recomendado"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Label4.Location = New System.Drawing.Point(185, 146)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(337, 18)
        Label4.TabIndex = 47
        Label4.Text = "Nota: Campos en este azul son Opcionales"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.RoyalBlue
        Label30.Location = New System.Drawing.Point(128, 312)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(198, 18)
        Label30.TabIndex = 40
        Label30.Text = "Número Patronal Estatal"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ForeColor = System.Drawing.Color.RoyalBlue
        Label31.Location = New System.Drawing.Point(137, 335)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(189, 18)
        Label31.TabIndex = 40
        Label31.Text = "Número Patronal Seg Choferil"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.Black
        Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label19.Location = New System.Drawing.Point(188, 473)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(276, 15)
        Label19.TabIndex = 9
        Label19.Text = "Porciento Medicare Empleado / Patronal"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Black
        Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label32.Location = New System.Drawing.Point(188, 497)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(276, 15)
        Label32.TabIndex = 9
        Label32.Text = "Porciento Incapacidad Empleado / Patronal"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.Black
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(237, 523)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(227, 15)
        Label33.TabIndex = 9
        Label33.Text = "Seg Choferil a Retener"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.Color.Black
        Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.Location = New System.Drawing.Point(181, 563)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(283, 15)
        Label20.TabIndex = 9
        Label20.Text = "Máximo para Retención Seguro Social"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.Black
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(181, 586)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(283, 15)
        Label29.TabIndex = 9
        Label29.Text = "Máximo para Retención Desempleo"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Black
        Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label34.Location = New System.Drawing.Point(181, 609)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(283, 15)
        Label34.TabIndex = 9
        Label34.Text = "Máximo para Retención Seguro Incapacidad"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(8, 3)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(50, 35)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 115
        PictureBox1.TabStop = False
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.MediumVioletRed
        Label35.Location = New System.Drawing.Point(212, 427)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(194, 18)
        Label35.TabIndex = 47
        Label35.Text = "Porcientos de Retención"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.MediumVioletRed
        Label36.Location = New System.Drawing.Point(212, 541)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(189, 18)
        Label36.TabIndex = 47
        Label36.Text = "Máximos para Retención"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.DarkRed
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(577, 3)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(168, 31)
        Label37.TabIndex = 9
        Label37.Text = "Este no se muestra (es porc desempleo EST)>>"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Visible = False
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.DarkRed
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(1092, 4)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(130, 31)
        Label40.TabIndex = 9
        Label40.Text = "Este no se muestra (max bono)>>"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Visible = False
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.Black
        Label41.Location = New System.Drawing.Point(410, 312)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(102, 18)
        Label41.TabIndex = 47
        Label41.Text = "<Recomendado"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.DarkRed
        Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label42.Location = New System.Drawing.Point(827, 4)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(165, 31)
        Label42.TabIndex = 9
        Label42.Text = "Este no se muestra (es porc desempleo FED)>>"
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label42.Visible = False
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.RoyalBlue
        Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label44.Location = New System.Drawing.Point(321, 412)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(206, 15)
        Label44.TabIndex = 9
        Label44.Text = "Nombre del Dueño/Presidente"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.RoyalBlue
        Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label43.Location = New System.Drawing.Point(650, 389)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(27, 15)
        Label43.TabIndex = 9
        Label43.Text = "Tel"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.RoyalBlue
        Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label45.Location = New System.Drawing.Point(768, 389)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(27, 15)
        Label45.TabIndex = 9
        Label45.Text = "Pin"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.RoyalBlue
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(710, 412)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(66, 15)
        Label46.TabIndex = 9
        Label46.Text = "Posición"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.Black
        Label47.Location = New System.Drawing.Point(859, 387)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(263, 18)
        Label47.TabIndex = 47
        Label47.Text = "< Núm. persona a discutir Planilla con IRS"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.Color.RoyalBlue
        Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Location = New System.Drawing.Point(924, 412)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(33, 15)
        Label48.TabIndex = 9
        Label48.Text = "Tel"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.Color.RoyalBlue
        Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Location = New System.Drawing.Point(779, 444)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(154, 15)
        Label49.TabIndex = 9
        Label49.Text = "Comienzo Operaciones"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.RoyalBlue
        Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label50.Location = New System.Drawing.Point(779, 468)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(154, 15)
        Label50.TabIndex = 9
        Label50.Text = "Cese Operaciones"
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.Red
        Label51.Location = New System.Drawing.Point(888, 148)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(276, 39)
        Label51.TabIndex = 47
        Label51.Text = "Utilice CTRL más la letra n o vocales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para que salga acen" & _
    "tuada"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.Color.Crimson
        Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label52.Location = New System.Drawing.Point(1015, 456)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(100, 15)
        Label52.TabIndex = 9
        Label52.Text = "MM/DD/AAAA"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.Color.DarkViolet
        Label39.Location = New System.Drawing.Point(180, 53)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(984, 87)
        Label39.TabIndex = 11
        Label39.Text = resources.GetString("Label39.Text")
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Label10.Location = New System.Drawing.Point(57, 7)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(421, 26)
        Label10.TabIndex = 22
        Label10.Text = "Agregar Compañía  o Editar sus Datos"
        '
        'Label38
        '
        Label38.BackColor = System.Drawing.Color.DodgerBlue
        Label38.Location = New System.Drawing.Point(3, 42)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(1338, 7)
        Label38.TabIndex = 569
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 648.0R
        Me.ReSize1.InitialHostContainerWidth = 1350.0R
        Me.ReSize1.Tag = Nothing
        '
        'tbNomCom
        '
        Me.tbNomCom.BackColor = System.Drawing.Color.Lavender
        Me.tbNomCom.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNomCom.Location = New System.Drawing.Point(326, 169)
        Me.tbNomCom.MaxLength = 50
        Me.tbNomCom.Name = "tbNomCom"
        Me.tbNomCom.Size = New System.Drawing.Size(203, 20)
        Me.tbNomCom.TabIndex = 0
        Me.tbNomCom.Tag = "Entre el Nombre de la Compañía (se puede cambiar luego)"
        Me.tbNomCom.WordWrap = False
        '
        'tbDirP1
        '
        Me.tbDirP1.BackColor = System.Drawing.Color.Honeydew
        Me.tbDirP1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDirP1.Location = New System.Drawing.Point(326, 193)
        Me.tbDirP1.MaxLength = 30
        Me.tbDirP1.Name = "tbDirP1"
        Me.tbDirP1.Size = New System.Drawing.Size(252, 20)
        Me.tbDirP1.TabIndex = 1
        Me.tbDirP1.Tag = "Entre la Dirección Postal 1"
        '
        'tbPerCont
        '
        Me.tbPerCont.BackColor = System.Drawing.Color.Honeydew
        Me.tbPerCont.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerCont.Location = New System.Drawing.Point(527, 363)
        Me.tbPerCont.MaxLength = 25
        Me.tbPerCont.Name = "tbPerCont"
        Me.tbPerCont.Size = New System.Drawing.Size(181, 20)
        Me.tbPerCont.TabIndex = 20
        Me.tbPerCont.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbDirF1
        '
        Me.tbDirF1.BackColor = System.Drawing.Color.Honeydew
        Me.tbDirF1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDirF1.Location = New System.Drawing.Point(804, 193)
        Me.tbDirF1.MaxLength = 30
        Me.tbDirF1.Name = "tbDirF1"
        Me.tbDirF1.Size = New System.Drawing.Size(259, 20)
        Me.tbDirF1.TabIndex = 10
        Me.tbDirF1.Tag = "Entre la Dirección Física 1"
        '
        'tbDirP2
        '
        Me.tbDirP2.BackColor = System.Drawing.Color.Honeydew
        Me.tbDirP2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDirP2.Location = New System.Drawing.Point(326, 217)
        Me.tbDirP2.MaxLength = 30
        Me.tbDirP2.Name = "tbDirP2"
        Me.tbDirP2.Size = New System.Drawing.Size(252, 20)
        Me.tbDirP2.TabIndex = 2
        Me.tbDirP2.Tag = "Entre la Dirección Postal 2"
        '
        'tbPosPer
        '
        Me.tbPosPer.BackColor = System.Drawing.Color.Honeydew
        Me.tbPosPer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPosPer.Location = New System.Drawing.Point(527, 386)
        Me.tbPosPer.MaxLength = 15
        Me.tbPosPer.Name = "tbPosPer"
        Me.tbPosPer.Size = New System.Drawing.Size(122, 20)
        Me.tbPosPer.TabIndex = 21
        Me.tbPosPer.Tag = "Entre la posición que ocupa la persona de contacto"
        '
        'tbDirF2
        '
        Me.tbDirF2.BackColor = System.Drawing.Color.Honeydew
        Me.tbDirF2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDirF2.Location = New System.Drawing.Point(804, 217)
        Me.tbDirF2.MaxLength = 30
        Me.tbDirF2.Name = "tbDirF2"
        Me.tbDirF2.Size = New System.Drawing.Size(259, 20)
        Me.tbDirF2.TabIndex = 11
        Me.tbDirF2.Tag = "Entre la Dirección Física 2"
        '
        'tbMunP
        '
        Me.tbMunP.AutoCompleteCustomSource.AddRange(New String() {"Adjuntas", "Aguada", "Aguadilla", "Aguas Buenas", "Aguirre", "Aibonito", "Anasco", "Angeles", "Arecibo", "Arroyo", "Bajadero", "Barceloneta", "Barranquitas", "Bayamon", "Boqueron", "Cabo Rojo", "Caguas", "Camuy", "Canovanas", "Carolina", "Castaner", "Catano", "Cayey", "Ceiba", "CHRISTIANSTED", "Ciales", "Cidra", "Coamo", "Comerio", "Corozal", "Coto" & _
            " Laurel", "Culebra", "Dorado", "Ensenada", "Fajardo", "Florida", "Ft Buchanan", "FREDERIKSTED", "Garrochales", "Guanica", "Guayama", "Guayanilla", "Guaynabo", "Gurabo", "Hatillo", "Hormigueros", "Humacao", "Isabela", "Jayuya", "Juana Diaz", "Juncos", "KINGSHILL", "La Plata", "Lajas", "Lares", "Las Marias", "Las Piedras", "Loiza", "Luquillo", "Manati", "Maricao", "Maunabo", "Mayaguez", "Mercedita", "Moca", "Morovis", "Naguabo", "Naranjito", "Orocovis", "Palmer", "Patillas", "Penuelas", "Ponce", "Puerto Real", "Pta Santiago", "Quebradillas", "Rincon", "Rio Blanco", "Rio Grande", "Roosevelt Rd", "Rosario", "Sabana Grande", "Sabana Hoyos", "Sabana Seca", "Saint Just", "Salinas", "San Antonio", "San German", "San Juan", "San Lorenzo", "San Sebastian", "Santa Isabel", "ST JOHN", "ST THOMAS", "Toa Alta", "Toa Baja", "Trujillo Alto", "Utuado", "Vega Alta", "Vega Baja", "Vieques", "Villalba", "Yabucoa", "Yauco"})
        Me.tbMunP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbMunP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbMunP.BackColor = System.Drawing.Color.Honeydew
        Me.tbMunP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMunP.Location = New System.Drawing.Point(326, 240)
        Me.tbMunP.MaxLength = 15
        Me.tbMunP.Name = "tbMunP"
        Me.tbMunP.Size = New System.Drawing.Size(143, 20)
        Me.tbMunP.TabIndex = 3
        Me.tbMunP.Tag = "Entre el Municipio"
        '
        'tbMunF
        '
        Me.tbMunF.AutoCompleteCustomSource.AddRange(New String() {"Adjuntas", "Aguada", "Aguadilla", "Aguas Buenas", "Aguirre", "Aibonito", "Anasco", "Angeles", "Arecibo", "Arroyo", "Bajadero", "Barceloneta", "Barranquitas", "Bayamon", "Boqueron", "Cabo Rojo", "Caguas", "Camuy", "Canovanas", "Carolina", "Castaner", "Catano", "Cayey", "Ceiba", "CHRISTIANSTED", "Ciales", "Cidra", "Coamo", "Comerio", "Corozal", "Coto" & _
            " Laurel", "Culebra", "Dorado", "Ensenada", "Fajardo", "Florida", "Ft Buchanan", "FREDERIKSTED", "Garrochales", "Guanica", "Guayama", "Guayanilla", "Guaynabo", "Gurabo", "Hatillo", "Hormigueros", "Humacao", "Isabela", "Jayuya", "Juana Diaz", "Juncos", "KINGSHILL", "La Plata", "Lajas", "Lares", "Las Marias", "Las Piedras", "Loiza", "Luquillo", "Manati", "Maricao", "Maunabo", "Mayaguez", "Mercedita", "Moca", "Morovis", "Naguabo", "Naranjito", "Orocovis", "Palmer", "Patillas", "Penuelas", "Ponce", "Puerto Real", "Pta Santiago", "Quebradillas", "Rincon", "Rio Blanco", "Rio Grande", "Roosevelt Rd", "Rosario", "Sabana Grande", "Sabana Hoyos", "Sabana Seca", "Saint Just", "Salinas", "San Antonio", "San German", "San Juan", "San Lorenzo", "San Sebastian", "Santa Isabel", "ST JOHN", "ST THOMAS", "Toa Alta", "Toa Baja", "Trujillo Alto", "Utuado", "Vega Alta", "Vega Baja", "Vieques", "Villalba", "Yabucoa", "Yauco"})
        Me.tbMunF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbMunF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbMunF.BackColor = System.Drawing.Color.Honeydew
        Me.tbMunF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMunF.Location = New System.Drawing.Point(804, 240)
        Me.tbMunF.MaxLength = 15
        Me.tbMunF.Name = "tbMunF"
        Me.tbMunF.Size = New System.Drawing.Size(143, 20)
        Me.tbMunF.TabIndex = 12
        Me.tbMunF.Tag = "Entre el Municipio"
        '
        'tbPaisP
        '
        Me.tbPaisP.AutoCompleteCustomSource.AddRange(New String() {"PR", "FL"})
        Me.tbPaisP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbPaisP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbPaisP.BackColor = System.Drawing.Color.Honeydew
        Me.tbPaisP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPaisP.Location = New System.Drawing.Point(525, 265)
        Me.tbPaisP.MaxLength = 2
        Me.tbPaisP.Name = "tbPaisP"
        Me.tbPaisP.Size = New System.Drawing.Size(24, 20)
        Me.tbPaisP.TabIndex = 6
        Me.tbPaisP.Tag = "Entre dos letras del Pais Ej. Puerto Rico = PR"
        Me.tbPaisP.Text = "PR"
        '
        'tbPaisF
        '
        Me.tbPaisF.AutoCompleteCustomSource.AddRange(New String() {"PR", "FL"})
        Me.tbPaisF.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbPaisF.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbPaisF.BackColor = System.Drawing.Color.Honeydew
        Me.tbPaisF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPaisF.Location = New System.Drawing.Point(1001, 265)
        Me.tbPaisF.MaxLength = 2
        Me.tbPaisF.Name = "tbPaisF"
        Me.tbPaisF.Size = New System.Drawing.Size(24, 20)
        Me.tbPaisF.TabIndex = 15
        Me.tbPaisF.Tag = "Entre dos letras del Pais Ej. Puerto Rico = PR"
        Me.tbPaisF.Text = "PR"
        '
        'tbExtVoz
        '
        Me.tbExtVoz.AutoCompleteCustomSource.AddRange(New String() {"PR", "FL"})
        Me.tbExtVoz.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.tbExtVoz.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tbExtVoz.BackColor = System.Drawing.Color.Honeydew
        Me.tbExtVoz.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbExtVoz.Location = New System.Drawing.Point(918, 311)
        Me.tbExtVoz.MaxLength = 4
        Me.tbExtVoz.Name = "tbExtVoz"
        Me.tbExtVoz.Size = New System.Drawing.Size(46, 20)
        Me.tbExtVoz.TabIndex = 18
        Me.tbExtVoz.Tag = "Entre la extensión"
        '
        'mZipP
        '
        Me.mZipP.BackColor = System.Drawing.Color.Honeydew
        Me.mZipP.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mZipP.Location = New System.Drawing.Point(445, 265)
        Me.mZipP.Mask = "####"
        Me.mZipP.Name = "mZipP"
        Me.mZipP.Size = New System.Drawing.Size(34, 20)
        Me.mZipP.TabIndex = 5
        Me.mZipP.Tag = "Entre la Extensión de 4 caracteres)"
        Me.mZipP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mZipF
        '
        Me.mZipF.BackColor = System.Drawing.Color.Honeydew
        Me.mZipF.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mZipF.Location = New System.Drawing.Point(923, 265)
        Me.mZipF.Mask = "####"
        Me.mZipF.Name = "mZipF"
        Me.mZipF.Size = New System.Drawing.Size(35, 20)
        Me.mZipF.TabIndex = 14
        Me.mZipF.Tag = "Entre la Zona Postal (Pueden ser 5 o 9 caracteres)"
        Me.mZipF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mTelVoz
        '
        Me.mTelVoz.BackColor = System.Drawing.Color.Honeydew
        Me.mTelVoz.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelVoz.Location = New System.Drawing.Point(804, 311)
        Me.mTelVoz.Mask = "(###)-###-####"
        Me.mTelVoz.Name = "mTelVoz"
        Me.mTelVoz.Size = New System.Drawing.Size(84, 20)
        Me.mTelVoz.TabIndex = 17
        Me.mTelVoz.Tag = "Entre el número de teléfono de Voz (opcional)"
        Me.mTelVoz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelVoz.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mTelFax
        '
        Me.mTelFax.BackColor = System.Drawing.Color.Honeydew
        Me.mTelFax.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelFax.Location = New System.Drawing.Point(804, 334)
        Me.mTelFax.Mask = "(###)-###-####"
        Me.mTelFax.Name = "mTelFax"
        Me.mTelFax.Size = New System.Drawing.Size(84, 20)
        Me.mTelFax.TabIndex = 19
        Me.mTelFax.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mTelFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelFax.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mNumPat
        '
        Me.mNumPat.BackColor = System.Drawing.Color.Honeydew
        Me.mNumPat.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNumPat.Location = New System.Drawing.Point(326, 289)
        Me.mNumPat.Mask = "##-#######"
        Me.mNumPat.Name = "mNumPat"
        Me.mNumPat.Size = New System.Drawing.Size(75, 20)
        Me.mNumPat.TabIndex = 7
        Me.mNumPat.Tag = "Entre el número de Seguro Social Patronal"
        Me.mNumPat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNumPat.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbPorcSSE
        '
        Me.tbPorcSSE.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcSSE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcSSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcSSE.Location = New System.Drawing.Point(466, 445)
        Me.tbPorcSSE.MaxLength = 0
        Me.tbPorcSSE.Name = "tbPorcSSE"
        Me.tbPorcSSE.Size = New System.Drawing.Size(77, 20)
        Me.tbPorcSSE.TabIndex = 29
        Me.tbPorcSSE.Tag = "Entre el porciento de retencion Seguro Social del Empleado"
        Me.tbPorcSSE.Text = ".062000"
        Me.tbPorcSSE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPorcSSP
        '
        Me.tbPorcSSP.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcSSP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcSSP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcSSP.Location = New System.Drawing.Point(549, 445)
        Me.tbPorcSSP.MaxLength = 0
        Me.tbPorcSSP.Name = "tbPorcSSP"
        Me.tbPorcSSP.Size = New System.Drawing.Size(77, 20)
        Me.tbPorcSSP.TabIndex = 30
        Me.tbPorcSSP.Tag = "Entre el porciento de retencion de Seguro Social Patronal más Empleado"
        Me.tbPorcSSP.Text = ".124000"
        Me.tbPorcSSP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rb1
        '
        Me.rb1.BackColor = System.Drawing.Color.Transparent
        Me.rb1.Checked = True
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.Location = New System.Drawing.Point(668, 465)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(131, 20)
        Me.rb1.TabIndex = 584
        Me.rb1.TabStop = True
        Me.rb1.Text = "Individuo (DBA)"
        Me.rb1.UseVisualStyleBackColor = False
        '
        'rb2
        '
        Me.rb2.BackColor = System.Drawing.Color.Transparent
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.Location = New System.Drawing.Point(668, 487)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(94, 20)
        Me.rb2.TabIndex = 585
        Me.rb2.Text = "Corporación"
        Me.rb2.UseVisualStyleBackColor = False
        '
        'rb3
        '
        Me.rb3.BackColor = System.Drawing.Color.Transparent
        Me.rb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb3.Location = New System.Drawing.Point(668, 531)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(143, 20)
        Me.rb3.TabIndex = 587
        Me.rb3.Text = "Sociedad Tributable"
        Me.rb3.UseVisualStyleBackColor = False
        '
        'rb4
        '
        Me.rb4.BackColor = System.Drawing.Color.Transparent
        Me.rb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb4.Location = New System.Drawing.Point(668, 509)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(99, 20)
        Me.rb4.TabIndex = 586
        Me.rb4.Text = "Soc Especial"
        Me.rb4.UseVisualStyleBackColor = False
        '
        'tbEmail
        '
        Me.tbEmail.BackColor = System.Drawing.Color.Honeydew
        Me.tbEmail.Location = New System.Drawing.Point(804, 289)
        Me.tbEmail.MaxLength = 255
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(194, 20)
        Me.tbEmail.TabIndex = 16
        Me.tbEmail.Tag = "Entre la dirección de Email (requiere la @ y la extension .com, .net, .edu, etc." & _
            ")"
        '
        'ub3
        '
        Appearance4.BackColor = System.Drawing.Color.LightGreen
        Appearance4.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub3.Appearance = Appearance4
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CommandButton
        Me.ub3.Location = New System.Drawing.Point(664, 169)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(25, 21)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Sí"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.WrapText = False
        '
        'rb5
        '
        Me.rb5.BackColor = System.Drawing.Color.Transparent
        Me.rb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb5.Location = New System.Drawing.Point(668, 553)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(170, 20)
        Me.rb5.TabIndex = 588
        Me.rb5.Text = "Sucesión / Fideicomiso"
        Me.rb5.UseVisualStyleBackColor = False
        '
        'tbPorcMedE
        '
        Me.tbPorcMedE.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcMedE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcMedE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcMedE.Location = New System.Drawing.Point(466, 470)
        Me.tbPorcMedE.MaxLength = 0
        Me.tbPorcMedE.Name = "tbPorcMedE"
        Me.tbPorcMedE.Size = New System.Drawing.Size(77, 20)
        Me.tbPorcMedE.TabIndex = 31
        Me.tbPorcMedE.Tag = "Entre el porciento de retencion Medicare del Empleado"
        Me.tbPorcMedE.Text = ".014500"
        Me.tbPorcMedE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPorcMedP
        '
        Me.tbPorcMedP.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcMedP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcMedP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcMedP.Location = New System.Drawing.Point(549, 470)
        Me.tbPorcMedP.MaxLength = 0
        Me.tbPorcMedP.Name = "tbPorcMedP"
        Me.tbPorcMedP.Size = New System.Drawing.Size(77, 20)
        Me.tbPorcMedP.TabIndex = 32
        Me.tbPorcMedP.Tag = "Entre el porciento de retencion Medicare Patronal más Empleado"
        Me.tbPorcMedP.Text = ".029000"
        Me.tbPorcMedP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPorcIncE
        '
        Me.tbPorcIncE.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcIncE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcIncE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcIncE.Location = New System.Drawing.Point(466, 496)
        Me.tbPorcIncE.MaxLength = 0
        Me.tbPorcIncE.Name = "tbPorcIncE"
        Me.tbPorcIncE.Size = New System.Drawing.Size(77, 20)
        Me.tbPorcIncE.TabIndex = 33
        Me.tbPorcIncE.Tag = "Entre el porciento de retencion de Incapacidad (Sinot) del Empleado"
        Me.tbPorcIncE.Text = ".003000"
        Me.tbPorcIncE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbSegChof
        '
        Me.tbSegChof.AccessibleRole = System.Windows.Forms.AccessibleRole.Cursor
        Me.tbSegChof.BackColor = System.Drawing.Color.Honeydew
        Me.tbSegChof.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbSegChof.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSegChof.Location = New System.Drawing.Point(466, 520)
        Me.tbSegChof.MaxLength = 3
        Me.tbSegChof.Name = "tbSegChof"
        Me.tbSegChof.Size = New System.Drawing.Size(77, 20)
        Me.tbSegChof.TabIndex = 35
        Me.tbSegChof.Tag = "Entre la cantidad a Retener por Semana de Seguro Choferil (cuando aplique)"
        Me.tbSegChof.Text = ".50"
        Me.tbSegChof.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbPorcIncP
        '
        Me.tbPorcIncP.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcIncP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcIncP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcIncP.Location = New System.Drawing.Point(549, 495)
        Me.tbPorcIncP.MaxLength = 0
        Me.tbPorcIncP.Name = "tbPorcIncP"
        Me.tbPorcIncP.Size = New System.Drawing.Size(77, 20)
        Me.tbPorcIncP.TabIndex = 34
        Me.tbPorcIncP.Tag = "Entre el porciento de retencion Incapacidad (Sinot) Patronal más Empleado"
        Me.tbPorcIncP.Text = ".006000"
        Me.tbPorcIncP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbMaxSS
        '
        Me.tbMaxSS.BackColor = System.Drawing.Color.Honeydew
        Me.tbMaxSS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMaxSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMaxSS.Location = New System.Drawing.Point(466, 562)
        Me.tbMaxSS.MaxLength = 0
        Me.tbMaxSS.Name = "tbMaxSS"
        Me.tbMaxSS.Size = New System.Drawing.Size(77, 20)
        Me.tbMaxSS.TabIndex = 36
        Me.tbMaxSS.Tag = "Entre el Máximo para retención del Seguro Social"
        Me.tbMaxSS.Text = "118,500.00"
        Me.tbMaxSS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbMaxInc
        '
        Me.tbMaxInc.BackColor = System.Drawing.Color.Honeydew
        Me.tbMaxInc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMaxInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMaxInc.Location = New System.Drawing.Point(466, 608)
        Me.tbMaxInc.MaxLength = 0
        Me.tbMaxInc.Name = "tbMaxInc"
        Me.tbMaxInc.Size = New System.Drawing.Size(77, 20)
        Me.tbMaxInc.TabIndex = 38
        Me.tbMaxInc.Tag = "Entre el Máximo para retención de Incapacidad (Sinot)"
        Me.tbMaxInc.Text = "9000.00"
        Me.tbMaxInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbMaxDes
        '
        Me.tbMaxDes.BackColor = System.Drawing.Color.Honeydew
        Me.tbMaxDes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMaxDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMaxDes.Location = New System.Drawing.Point(466, 585)
        Me.tbMaxDes.MaxLength = 0
        Me.tbMaxDes.Name = "tbMaxDes"
        Me.tbMaxDes.Size = New System.Drawing.Size(77, 20)
        Me.tbMaxDes.TabIndex = 37
        Me.tbMaxDes.Tag = "Entre el máximo para retención del Desempleo Estatal"
        Me.tbMaxDes.Text = "7000.00"
        Me.tbMaxDes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbNumPatSch
        '
        Me.tbNumPatSch.BackColor = System.Drawing.Color.Honeydew
        Me.tbNumPatSch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPatSch.Location = New System.Drawing.Point(326, 334)
        Me.tbNumPatSch.MaxLength = 10
        Me.tbNumPatSch.Name = "tbNumPatSch"
        Me.tbNumPatSch.Size = New System.Drawing.Size(82, 20)
        Me.tbNumPatSch.TabIndex = 9
        Me.tbNumPatSch.Tag = "Entre el número de Seguro Social Choferil (si aplica)"
        '
        'tbNumPatEst
        '
        Me.tbNumPatEst.BackColor = System.Drawing.Color.Honeydew
        Me.tbNumPatEst.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPatEst.Location = New System.Drawing.Point(326, 311)
        Me.tbNumPatEst.MaxLength = 10
        Me.tbNumPatEst.Name = "tbNumPatEst"
        Me.tbNumPatEst.Size = New System.Drawing.Size(82, 20)
        Me.tbNumPatEst.TabIndex = 8
        Me.tbNumPatEst.Tag = "Entre el número de Seguro Social Estatal"
        '
        'rb6
        '
        Me.rb6.BackColor = System.Drawing.Color.Transparent
        Me.rb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb6.Location = New System.Drawing.Point(668, 575)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(170, 20)
        Me.rb6.TabIndex = 588
        Me.rb6.Text = "Sin Fines Lucro"
        Me.rb6.UseVisualStyleBackColor = False
        '
        'tbPorcDesE
        '
        Me.tbPorcDesE.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcDesE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcDesE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcDesE.Location = New System.Drawing.Point(748, 13)
        Me.tbPorcDesE.MaxLength = 3
        Me.tbPorcDesE.Name = "tbPorcDesE"
        Me.tbPorcDesE.ReadOnly = True
        Me.tbPorcDesE.Size = New System.Drawing.Size(65, 20)
        Me.tbPorcDesE.TabIndex = 300
        Me.tbPorcDesE.TabStop = False
        Me.tbPorcDesE.Tag = ""
        Me.tbPorcDesE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPorcDesE.Visible = False
        '
        'tbMaxBono
        '
        Me.tbMaxBono.BackColor = System.Drawing.Color.Honeydew
        Me.tbMaxBono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbMaxBono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMaxBono.Location = New System.Drawing.Point(1225, 14)
        Me.tbMaxBono.MaxLength = 3
        Me.tbMaxBono.Name = "tbMaxBono"
        Me.tbMaxBono.ReadOnly = True
        Me.tbMaxBono.Size = New System.Drawing.Size(65, 20)
        Me.tbMaxBono.TabIndex = 301
        Me.tbMaxBono.TabStop = False
        Me.tbMaxBono.Tag = ""
        Me.tbMaxBono.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMaxBono.Visible = False
        '
        'tbPorcDesF
        '
        Me.tbPorcDesF.BackColor = System.Drawing.Color.Honeydew
        Me.tbPorcDesF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPorcDesF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPorcDesF.Location = New System.Drawing.Point(995, 14)
        Me.tbPorcDesF.MaxLength = 3
        Me.tbPorcDesF.Name = "tbPorcDesF"
        Me.tbPorcDesF.ReadOnly = True
        Me.tbPorcDesF.Size = New System.Drawing.Size(65, 20)
        Me.tbPorcDesF.TabIndex = 300
        Me.tbPorcDesF.TabStop = False
        Me.tbPorcDesF.Tag = ""
        Me.tbPorcDesF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPorcDesF.Visible = False
        '
        'mTelPerCon
        '
        Me.mTelPerCon.BackColor = System.Drawing.Color.Honeydew
        Me.mTelPerCon.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelPerCon.Location = New System.Drawing.Point(680, 386)
        Me.mTelPerCon.Mask = "(###)-###-####"
        Me.mTelPerCon.Name = "mTelPerCon"
        Me.mTelPerCon.Size = New System.Drawing.Size(84, 20)
        Me.mTelPerCon.TabIndex = 22
        Me.mTelPerCon.Tag = "Entre el número de teléfono de Voz (opcional)"
        Me.mTelPerCon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelPerCon.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mPin
        '
        Me.mPin.BackColor = System.Drawing.Color.Honeydew
        Me.mPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPin.Location = New System.Drawing.Point(798, 386)
        Me.mPin.Mask = "#####"
        Me.mPin.Name = "mPin"
        Me.mPin.Size = New System.Drawing.Size(55, 20)
        Me.mPin.TabIndex = 23
        Me.mPin.Tag = "Entre el Número asignado o puede crear uno y usarlo como ID"
        Me.mPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbDuenoTit
        '
        Me.tbDuenoTit.BackColor = System.Drawing.Color.Honeydew
        Me.tbDuenoTit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoTit.Location = New System.Drawing.Point(777, 409)
        Me.tbDuenoTit.MaxLength = 20
        Me.tbDuenoTit.Name = "tbDuenoTit"
        Me.tbDuenoTit.Size = New System.Drawing.Size(146, 20)
        Me.tbDuenoTit.TabIndex = 25
        Me.tbDuenoTit.Tag = "Entre la posición que ocupa la persona de contacto"
        '
        'mDuenoTel
        '
        Me.mDuenoTel.BackColor = System.Drawing.Color.Honeydew
        Me.mDuenoTel.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mDuenoTel.Location = New System.Drawing.Point(960, 409)
        Me.mDuenoTel.Mask = "(###)-###-####"
        Me.mDuenoTel.Name = "mDuenoTel"
        Me.mDuenoTel.Size = New System.Drawing.Size(84, 20)
        Me.mDuenoTel.TabIndex = 26
        Me.mDuenoTel.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mDuenoTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mDuenoTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ub4
        '
        Appearance8.BackColor = System.Drawing.Color.LightGreen
        Appearance8.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub4.Appearance = Appearance8
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CommandButton
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub4.HotTrackAppearance = Appearance9
        Me.ub4.Location = New System.Drawing.Point(1190, 600)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(135, 34)
        Me.ub4.TabIndex = 600
        Me.ub4.TabStop = False
        Me.ub4.Text = "Pantalla Principal"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub2
        '
        Appearance19.BackColor = System.Drawing.Color.Gold
        Appearance19.BackColor2 = System.Drawing.Color.Yellow
        Appearance19.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub2.Appearance = Appearance19
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CommandButton
        Me.ub2.Location = New System.Drawing.Point(535, 153)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(95, 36)
        Me.ub2.TabIndex = 599
        Me.ub2.TabStop = False
        Me.ub2.Text = "Reset para Crear otra Compañía"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub1
        '
        Appearance33.BackColor = System.Drawing.Color.Gold
        Appearance33.BackColor2 = System.Drawing.Color.Yellow
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance33.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub1.Appearance = Appearance33
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CommandButton
        Me.ub1.Location = New System.Drawing.Point(1042, 558)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(135, 34)
        Me.ub1.TabIndex = 599
        Me.ub1.TabStop = False
        Me.ub1.Text = "Crear Compañía"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbComentario
        '
        Me.lbComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbComentario.ForeColor = System.Drawing.Color.Black
        Me.lbComentario.Location = New System.Drawing.Point(3, 3)
        Me.lbComentario.Name = "lbComentario"
        Me.lbComentario.Size = New System.Drawing.Size(585, 18)
        Me.lbComentario.TabIndex = 47
        Me.lbComentario.Text = "Comentarios"
        Me.lbComentario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Controls.Add(Me.lbComentario)
        Panel1.Location = New System.Drawing.Point(519, 8)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(603, 29)
        Panel1.TabIndex = 601
        '
        'mFechaCO
        '
        Me.mFechaCO.BackColor = System.Drawing.Color.Honeydew
        Me.mFechaCO.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaCO.Location = New System.Drawing.Point(937, 441)
        Me.mFechaCO.Mask = "##/##/####"
        Me.mFechaCO.Name = "mFechaCO"
        Me.mFechaCO.Size = New System.Drawing.Size(72, 20)
        Me.mFechaCO.TabIndex = 27
        Me.mFechaCO.Tag = "Entre la Fecha de Ingreso"
        Me.mFechaCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaCO.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFechaSO
        '
        Me.mFechaSO.BackColor = System.Drawing.Color.Honeydew
        Me.mFechaSO.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaSO.Location = New System.Drawing.Point(937, 465)
        Me.mFechaSO.Mask = "##/##/####"
        Me.mFechaSO.Name = "mFechaSO"
        Me.mFechaSO.Size = New System.Drawing.Size(72, 20)
        Me.mFechaSO.TabIndex = 28
        Me.mFechaSO.Tag = "Entre la Fecha de Ingreso"
        Me.mFechaSO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaSO.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbDueno
        '
        Me.tbDueno.BackColor = System.Drawing.Color.Honeydew
        Me.tbDueno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDueno.Location = New System.Drawing.Point(527, 409)
        Me.tbDueno.MaxLength = 30
        Me.tbDueno.Name = "tbDueno"
        Me.tbDueno.Size = New System.Drawing.Size(181, 20)
        Me.tbDueno.TabIndex = 24
        Me.tbDueno.Tag = ""
        '
        'ub5
        '
        Appearance46.BackColor = System.Drawing.Color.GreenYellow
        Appearance46.BackColor2 = System.Drawing.Color.Yellow
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance46.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub5.Appearance = Appearance46
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CommandButton
        Me.ub5.Location = New System.Drawing.Point(1190, 558)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(135, 34)
        Me.ub5.TabIndex = 599
        Me.ub5.TabStop = False
        Me.ub5.Text = "Convetir Compañía"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCombo1
        '
        Appearance34.BackColor = System.Drawing.Color.Honeydew
        Me.UltraCombo1.Appearance = Appearance34
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraCombo1.DisplayLayout.Appearance = Appearance37
        Me.UltraCombo1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraCombo1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo1.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.UltraCombo1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo1.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.UltraCombo1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraCombo1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraCombo1.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraCombo1.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.UltraCombo1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraCombo1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.UltraCombo1.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraCombo1.DisplayLayout.Override.CellAppearance = Appearance44
        Me.UltraCombo1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraCombo1.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo1.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance29.TextHAlignAsString = "Left"
        Me.UltraCombo1.DisplayLayout.Override.HeaderAppearance = Appearance29
        Me.UltraCombo1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraCombo1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.UltraCombo1.DisplayLayout.Override.RowAppearance = Appearance30
        Me.UltraCombo1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraCombo1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.UltraCombo1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraCombo1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraCombo1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraCombo1.Location = New System.Drawing.Point(326, 264)
        Me.UltraCombo1.Name = "UltraCombo1"
        Me.UltraCombo1.Size = New System.Drawing.Size(113, 22)
        Me.UltraCombo1.TabIndex = 4
        '
        'UltraCombo2
        '
        Appearance6.BackColor = System.Drawing.Color.Honeydew
        Me.UltraCombo2.Appearance = Appearance6
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraCombo2.DisplayLayout.Appearance = Appearance10
        Me.UltraCombo2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraCombo2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo2.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance22
        Me.UltraCombo2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraCombo2.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.UltraCombo2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraCombo2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraCombo2.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance17.BackColor = System.Drawing.SystemColors.Highlight
        Appearance17.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraCombo2.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Me.UltraCombo2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraCombo2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.UltraCombo2.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraCombo2.DisplayLayout.Override.CellAppearance = Appearance13
        Me.UltraCombo2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraCombo2.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraCombo2.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance11.TextHAlignAsString = "Left"
        Me.UltraCombo2.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraCombo2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraCombo2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.UltraCombo2.DisplayLayout.Override.RowAppearance = Appearance16
        Me.UltraCombo2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraCombo2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance5
        Me.UltraCombo2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraCombo2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraCombo2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraCombo2.Location = New System.Drawing.Point(804, 264)
        Me.UltraCombo2.Name = "UltraCombo2"
        Me.UltraCombo2.Size = New System.Drawing.Size(113, 22)
        Me.UltraCombo2.TabIndex = 13
        '
        'ub6
        '
        Appearance28.BackColor = System.Drawing.Color.Gold
        Appearance28.BackColor2 = System.Drawing.Color.Yellow
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub6.Appearance = Appearance28
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CommandButton
        Me.ub6.Location = New System.Drawing.Point(1042, 600)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(135, 34)
        Me.ub6.TabIndex = 599
        Me.ub6.TabStop = False
        Me.ub6.Text = "Borrar esta Compañía"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CrearEditarComp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1350, 648)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.ub6)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.UltraCombo2)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.UltraCombo1)
        Me.Controls.Add(Me.mFechaSO)
        Me.Controls.Add(Me.mFechaCO)
        Me.Controls.Add(Panel1)
        Me.Controls.Add(Me.mDuenoTel)
        Me.Controls.Add(Me.tbPorcMedP)
        Me.Controls.Add(Me.tbPorcIncP)
        Me.Controls.Add(Me.rb6)
        Me.Controls.Add(Me.tbPorcSSP)
        Me.Controls.Add(Me.rb5)
        Me.Controls.Add(Me.tbMaxBono)
        Me.Controls.Add(Me.tbPorcDesF)
        Me.Controls.Add(Me.tbPorcDesE)
        Me.Controls.Add(Me.tbSegChof)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.tbPorcMedE)
        Me.Controls.Add(Me.tbMaxInc)
        Me.Controls.Add(Me.tbEmail)
        Me.Controls.Add(Me.tbMaxSS)
        Me.Controls.Add(Me.tbMaxDes)
        Me.Controls.Add(Me.rb4)
        Me.Controls.Add(Me.tbPorcIncE)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.tbPorcSSE)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label33)
        Me.Controls.Add(PictureBox1)
        Me.Controls.Add(Label42)
        Me.Controls.Add(Label40)
        Me.Controls.Add(Label37)
        Me.Controls.Add(Label34)
        Me.Controls.Add(Me.rb3)
        Me.Controls.Add(Label29)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label41)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Label32)
        Me.Controls.Add(Me.rb2)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label36)
        Me.Controls.Add(Label35)
        Me.Controls.Add(Label51)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label52)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label47)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.rb1)
        Me.Controls.Add(Label50)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label49)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label44)
        Me.Controls.Add(Label26)
        Me.Controls.Add(Label31)
        Me.Controls.Add(Label30)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Me.mNumPat)
        Me.Controls.Add(Label45)
        Me.Controls.Add(Label43)
        Me.Controls.Add(Label46)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Me.mTelFax)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Me.mPin)
        Me.Controls.Add(Me.mTelPerCon)
        Me.Controls.Add(Me.mTelVoz)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.mZipF)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Me.mZipP)
        Me.Controls.Add(Me.tbNomCom)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Me.tbExtVoz)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Me.tbPaisF)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Me.tbPaisP)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Me.tbMunF)
        Me.Controls.Add(Label48)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.tbDueno)
        Me.Controls.Add(Me.tbDirP1)
        Me.Controls.Add(Me.tbNumPatSch)
        Me.Controls.Add(Me.tbNumPatEst)
        Me.Controls.Add(Me.tbMunP)
        Me.Controls.Add(Me.tbPerCont)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Me.tbDirF1)
        Me.Controls.Add(Me.tbDirF2)
        Me.Controls.Add(Me.tbDirP2)
        Me.Controls.Add(Me.tbDuenoTit)
        Me.Controls.Add(Me.tbPosPer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "CrearEditarComp"
        Me.ShowInTaskbar = False
        Me.Text = "Crear / Editar Compañías"
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Panel1.ResumeLayout(False)
        CType(UltraCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(UltraCombo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
