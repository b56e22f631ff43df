Partial Class Contribuciones940
    Inherits System.Windows.Forms.Form

    'NOTE: the Windows Form Designer requires the following procedure
    'It can be modified in the Windows Form Designer.  
    'Do not modify it in the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contribuciones940))
        Dim Label70 As System.Windows.Forms.Label
        Dim Label78 As System.Windows.Forms.Label
        Dim Label79 As System.Windows.Forms.Label
        Dim Label80 As System.Windows.Forms.Label
        Dim Label81 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label82 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label164 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label143 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label129 As System.Windows.Forms.Label
        Dim Label124 As System.Windows.Forms.Label
        Dim Label150 As System.Windows.Forms.Label
        Dim Label149 As System.Windows.Forms.Label
        Dim Label61 As System.Windows.Forms.Label
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ck10 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.mFecPago = New System.Windows.Forms.MaskedTextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.lbNumConf = New System.Windows.Forms.Label()
        Me.ck11 = New System.Windows.Forms.CheckBox()
        Me.ck8 = New System.Windows.Forms.CheckBox()
        Me.un16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub12 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbNumPPin = New System.Windows.Forms.MaskedTextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.lbNumSomN = New System.Windows.Forms.Label()
        Me.ck9 = New System.Windows.Forms.CheckBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbFechaSom = New System.Windows.Forms.Label()
        Me.un21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.un18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ck6 = New System.Windows.Forms.CheckBox()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.un15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ub14 = New Infragistics.Win.Misc.UltraButton()
        Me.ub13 = New Infragistics.Win.Misc.UltraButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.tbRuta = New System.Windows.Forms.TextBox()
        Me.tbBanco = New System.Windows.Forms.TextBox()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.lbCant = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.ub18 = New Infragistics.Win.Misc.UltraButton()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.un76 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub19 = New Infragistics.Win.Misc.UltraButton()
        Me.ub16 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbSum2ID = New System.Windows.Forms.Label()
        Me.lbSum2 = New System.Windows.Forms.Label()
        Me.LabelEspera7 = New System.Windows.Forms.Label()
        Me.lbSum1ID = New System.Windows.Forms.Label()
        Me.lbImpPla = New System.Windows.Forms.Label()
        Me.lbSum1 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.LabelEspera6 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.ub15 = New Infragistics.Win.Misc.UltraButton()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.LabelEspera5 = New System.Windows.Forms.Label()
        Me.LabelEspera4 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.LabelEspera3 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label70 = New System.Windows.Forms.Label()
        Label78 = New System.Windows.Forms.Label()
        Label79 = New System.Windows.Forms.Label()
        Label80 = New System.Windows.Forms.Label()
        Label81 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label82 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label164 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label143 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label129 = New System.Windows.Forms.Label()
        Label124 = New System.Windows.Forms.Label()
        Label150 = New System.Windows.Forms.Label()
        Label149 = New System.Windows.Forms.Label()
        Label61 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.un76, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(6, 3)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 115
        PictureBox2.TabStop = False
        '
        'Label70
        '
        Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label70.Location = New System.Drawing.Point(499, 15)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(119, 15)
        Label70.TabIndex = 706
        Label70.Text = "Escoja el año>>"
        Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label78.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label78.Location = New System.Drawing.Point(439, 239)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(178, 15)
        Label78.TabIndex = 718
        Label78.Text = "Total de Salarios Pagados"
        Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label79.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label79.Location = New System.Drawing.Point(425, 266)
        Label79.Name = "Label79"
        Label79.Size = New System.Drawing.Size(192, 15)
        Label79.TabIndex = 719
        Label79.Text = "Remuneraciones Exentas"
        Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label80.Location = New System.Drawing.Point(191, 293)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(426, 15)
        Label80.TabIndex = 720
        Label80.Text = "Total de Salarios Sujetos a la Contribución de Desempleo Federal (FUTA)"
        Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ForeColor = System.Drawing.Color.Crimson
        Label81.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label81.Location = New System.Drawing.Point(260, 320)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(357, 15)
        Label81.TabIndex = 725
        Label81.Text = "Contribución a pagar (se multiplica por .06)"
        Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(620, 375)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(151, 17)
        Label28.TabIndex = 756
        Label28.Text = "Núm. Patronal Federal"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.Color.Black
        Label82.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label82.Location = New System.Drawing.Point(709, 301)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(130, 15)
        Label82.TabIndex = 724
        Label82.Text = "Total Depósitos"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(838, 156)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(33, 15)
        Label7.TabIndex = 731
        Label7.Text = "3."
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Crimson
        Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label24.Location = New System.Drawing.Point(686, 351)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(153, 15)
        Label24.TabIndex = 735
        Label24.Text = "Pagada en Exceso"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Crimson
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(838, 132)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(33, 15)
        Label6.TabIndex = 723
        Label6.Text = "2."
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.Crimson
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(838, 349)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(33, 15)
        Label40.TabIndex = 722
        Label40.Text = "(C)"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ForeColor = System.Drawing.Color.Crimson
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(838, 276)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(33, 15)
        Label21.TabIndex = 721
        Label21.Text = "8."
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.Color.Crimson
        Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label39.Location = New System.Drawing.Point(838, 325)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(33, 15)
        Label39.TabIndex = 727
        Label39.Text = "(B)"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.Color.Crimson
        Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.Location = New System.Drawing.Point(838, 252)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(33, 15)
        Label20.TabIndex = 726
        Label20.Text = "7."
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.Crimson
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(838, 301)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(33, 15)
        Label37.TabIndex = 733
        Label37.Text = "(A)"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Crimson
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(838, 228)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(33, 15)
        Label18.TabIndex = 734
        Label18.Text = "6."
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Crimson
        Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label11.Location = New System.Drawing.Point(838, 204)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(33, 15)
        Label11.TabIndex = 729
        Label11.Text = "5."
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Green
        Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label23.Location = New System.Drawing.Point(709, 326)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(130, 15)
        Label23.TabIndex = 730
        Label23.Text = "Balance Adeudado"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Crimson
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(838, 180)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(33, 15)
        Label8.TabIndex = 728
        Label8.Text = "4."
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Crimson
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(838, 108)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(33, 15)
        Label4.TabIndex = 732
        Label4.Text = "1."
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkOrchid
        Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label34.Location = New System.Drawing.Point(1361, 619)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(111, 15)
        Me.Label34.TabIndex = 787
        Me.Label34.Text = "Fecha del Cargo"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Label164.BackColor = System.Drawing.Color.Transparent
        Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label164.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label164.Location = New System.Drawing.Point(68, 90)
        Label164.Name = "Label164"
        Label164.Size = New System.Drawing.Size(245, 17)
        Label164.TabIndex = 9
        Label164.Text = "Practitioner Pin Method (5 caracteres)"
        Label164.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.Location = New System.Drawing.Point(184, 175)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(111, 15)
        Label17.TabIndex = 9
        Label17.Text = "Teléfono"
        Label17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label19
        '
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label19.Location = New System.Drawing.Point(238, 39)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(55, 15)
        Label19.TabIndex = 9
        Label19.Text = "Pin"
        Label19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label15
        '
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label15.Location = New System.Drawing.Point(184, 87)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(111, 15)
        Label15.TabIndex = 9
        Label15.Text = "Teléfono"
        Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label16
        '
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label16.Location = New System.Drawing.Point(17, 175)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(160, 15)
        Label16.TabIndex = 9
        Label16.Text = "Título"
        Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label13
        '
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(17, 87)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(160, 15)
        Label13.TabIndex = 9
        Label13.Text = "Posición"
        Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(1004, 581)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(101, 15)
        Label27.TabIndex = 761
        Label27.Text = "Total"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(1004, 551)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(101, 15)
        Label25.TabIndex = 760
        Label25.Text = "4to Trimestre"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(1004, 524)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(101, 15)
        Label14.TabIndex = 759
        Label14.Text = "3er Trimestre"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(1004, 497)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(101, 15)
        Label12.TabIndex = 758
        Label12.Text = "2do Trimestre"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(1004, 470)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(101, 15)
        Label3.TabIndex = 757
        Label3.Text = "1er Trimestre"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label143
        '
        Label143.BackColor = System.Drawing.Color.Transparent
        Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label143.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label143.Location = New System.Drawing.Point(-4, 83)
        Label143.Name = "Label143"
        Label143.Size = New System.Drawing.Size(23, 15)
        Label143.TabIndex = 596
        Label143.Text = "P"
        Label143.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.DarkOrchid
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(129, 6)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(670, 39)
        Label29.TabIndex = 10
        Label29.Text = "D I S C L A I M E R"
        Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.DarkOrchid
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(4, 12)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(734, 28)
        Label33.TabIndex = 9
        Label33.Text = "Pagar con la Planilla Sometida Electrónicamente"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label129.ForeColor = System.Drawing.Color.Crimson
        Label129.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label129.Location = New System.Drawing.Point(4, 66)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(674, 86)
        Label129.TabIndex = 9
        Label129.Text = resources.GetString("Label129.Text")
        Label129.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label124
        '
        Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label124.ForeColor = System.Drawing.Color.DarkOrchid
        Label124.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label124.Location = New System.Drawing.Point(35, 6)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(613, 39)
        Label124.TabIndex = 9
        Label124.Text = "Proceso de Enviar Planilla 940PR por Medios Electrónicos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Debe tener un número de Etin registrado en el IRS"
        Label124.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label150
        '
        Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label150.ForeColor = System.Drawing.Color.Navy
        Label150.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label150.Location = New System.Drawing.Point(193, 169)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(81, 19)
        Label150.TabIndex = 609
        Label150.Text = "Proceso"
        Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label149.ForeColor = System.Drawing.Color.Navy
        Label149.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label149.Location = New System.Drawing.Point(70, 169)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(81, 19)
        Label149.TabIndex = 609
        Label149.Text = "Indicador"
        Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Label61.BackColor = System.Drawing.Color.Transparent
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label61.Location = New System.Drawing.Point(9, 41)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(329, 17)
        Label61.TabIndex = 624
        Label61.Text = "Para EFile se usa el Practitioner Pin Method"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ck10)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.mFecPago)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label159)
        Me.Panel1.Controls.Add(Me.lbNumConf)
        Me.Panel1.Controls.Add(Me.ck11)
        Me.Panel1.Controls.Add(Me.ck8)
        Me.Panel1.Controls.Add(Me.un16)
        Me.Panel1.Controls.Add(Me.ub12)
        Me.Panel1.Controls.Add(Me.UltraGroupBox5)
        Me.Panel1.Controls.Add(Me.lbNumSomN)
        Me.Panel1.Controls.Add(Me.ck9)
        Me.Panel1.Controls.Add(Me.Label132)
        Me.Panel1.Controls.Add(Me.lbFechaSom)
        Me.Panel1.Controls.Add(Me.un21)
        Me.Panel1.Controls.Add(Me.un20)
        Me.Panel1.Controls.Add(Me.un19)
        Me.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.Panel1.Controls.Add(Me.un18)
        Me.Panel1.Controls.Add(Me.un17)
        Me.Panel1.Controls.Add(Label27)
        Me.Panel1.Controls.Add(Label25)
        Me.Panel1.Controls.Add(Label14)
        Me.Panel1.Controls.Add(Label12)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Me.ub2)
        Me.Panel1.Controls.Add(Me.ub4)
        Me.Panel1.Controls.Add(Me.ub7)
        Me.Panel1.Controls.Add(Me.ub5)
        Me.Panel1.Controls.Add(Me.ub1)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ck6)
        Me.Panel1.Controls.Add(Me.ck7)
        Me.Panel1.Controls.Add(Me.un08)
        Me.Panel1.Controls.Add(Me.un07)
        Me.Panel1.Controls.Add(Me.un06)
        Me.Panel1.Controls.Add(Me.un05)
        Me.Panel1.Controls.Add(Me.un04)
        Me.Panel1.Controls.Add(Me.un03)
        Me.Panel1.Controls.Add(Me.ck5)
        Me.Panel1.Controls.Add(Me.un02)
        Me.Panel1.Controls.Add(Me.un01)
        Me.Panel1.Controls.Add(Me.ck4)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.lbNumFed)
        Me.Panel1.Controls.Add(Label78)
        Me.Panel1.Controls.Add(Label79)
        Me.Panel1.Controls.Add(Label80)
        Me.Panel1.Controls.Add(Label81)
        Me.Panel1.Controls.Add(Label28)
        Me.Panel1.Controls.Add(Label82)
        Me.Panel1.Controls.Add(Label7)
        Me.Panel1.Controls.Add(Label24)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Label40)
        Me.Panel1.Controls.Add(Label21)
        Me.Panel1.Controls.Add(Label39)
        Me.Panel1.Controls.Add(Label20)
        Me.Panel1.Controls.Add(Label37)
        Me.Panel1.Controls.Add(Label18)
        Me.Panel1.Controls.Add(Label11)
        Me.Panel1.Controls.Add(Label23)
        Me.Panel1.Controls.Add(Label8)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Me.un15)
        Me.Panel1.Controls.Add(Me.un14)
        Me.Panel1.Controls.Add(Me.un13)
        Me.Panel1.Controls.Add(Me.un12)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.un11)
        Me.Panel1.Controls.Add(Me.ck1)
        Me.Panel1.Controls.Add(Me.ck2)
        Me.Panel1.Controls.Add(Me.un10)
        Me.Panel1.Controls.Add(Me.ck3)
        Me.Panel1.Controls.Add(Me.un09)
        Me.Panel1.Controls.Add(Label70)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(PictureBox2)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(1, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1493, 717)
        Me.Panel1.TabIndex = 627
        '
        'ck10
        '
        Me.ck10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck10.Location = New System.Drawing.Point(742, 689)
        Me.ck10.Name = "ck10"
        Me.ck10.Size = New System.Drawing.Size(110, 22)
        Me.ck10.TabIndex = 789
        Me.ck10.TabStop = False
        Me.ck10.Text = "Solo XML"
        Me.ck10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck10.UseVisualStyleBackColor = True
        Me.ck10.Visible = False
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Crimson
        Me.Label36.Location = New System.Drawing.Point(1368, 658)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 15)
        Me.Label36.TabIndex = 763
        Me.Label36.Text = "mm/dd/aaaa"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mFecPago
        '
        Me.mFecPago.BackColor = System.Drawing.Color.Linen
        Me.mFecPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFecPago.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecPago.Location = New System.Drawing.Point(1374, 638)
        Me.mFecPago.Mask = "##/##/####"
        Me.mFecPago.Name = "mFecPago"
        Me.mFecPago.Size = New System.Drawing.Size(85, 20)
        Me.mFecPago.TabIndex = 788
        Me.mFecPago.Tag = "Entre la Fecha de Impresión"
        Me.mFecPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecPago.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label159
        '
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.DeepPink
        Me.Label159.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label159.Location = New System.Drawing.Point(1201, 570)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(151, 15)
        Me.Label159.TabIndex = 785
        Me.Label159.Text = "Número de Sumisión:"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNumConf
        '
        Me.lbNumConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumConf.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumConf.Location = New System.Drawing.Point(1230, 549)
        Me.lbNumConf.Name = "lbNumConf"
        Me.lbNumConf.Size = New System.Drawing.Size(93, 15)
        Me.lbNumConf.TabIndex = 786
        Me.lbNumConf.Text = "Ninguno"
        Me.lbNumConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ck11
        '
        Me.ck11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck11.Location = New System.Drawing.Point(1349, 586)
        Me.ck11.Name = "ck11"
        Me.ck11.Size = New System.Drawing.Size(134, 33)
        Me.ck11.TabIndex = 784
        Me.ck11.TabStop = False
        Me.ck11.Text = "Someter con Pago" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Electrónicamente"
        Me.ck11.UseVisualStyleBackColor = True
        '
        'ck8
        '
        Me.ck8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck8.Location = New System.Drawing.Point(769, 627)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(432, 22)
        Me.ck8.TabIndex = 775
        Me.ck8.TabStop = False
        Me.ck8.Text = "Imprimir Persona a Discutir la Planilla (persona de contacto al lado)"
        Me.ck8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck8.UseVisualStyleBackColor = True
        '
        'un16
        '
        Appearance1.BackColor = System.Drawing.Color.PowderBlue
        Me.un16.Appearance = Appearance1
        Me.un16.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un16.Location = New System.Drawing.Point(893, 659)
        Me.un16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un16.Name = "un16"
        Me.un16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un16.Size = New System.Drawing.Size(85, 21)
        Me.un16.SpinIncrement = 0R
        Me.un16.TabIndex = 762
        Me.un16.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un16.TabStop = False
        '
        'ub12
        '
        Appearance2.BackColor = System.Drawing.Color.Goldenrod
        Appearance2.BackColor2 = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance2.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance2.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub12.Appearance = Appearance2
        Me.ub12.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance3.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub12.HotTrackAppearance = Appearance3
        Me.ub12.Location = New System.Drawing.Point(701, 655)
        Me.ub12.Name = "ub12"
        Me.ub12.Size = New System.Drawing.Size(171, 28)
        Me.ub12.TabIndex = 783
        Me.ub12.TabStop = False
        Me.ub12.Text = "Someter PRUEBA TestEnv"
        Me.ub12.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub12.Visible = False
        '
        'UltraGroupBox5
        '
        Appearance4.BackColor = System.Drawing.Color.LightBlue
        Appearance4.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance4.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance4.BackGradientStyle = CType(8, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox5.Appearance = Appearance4
        Me.UltraGroupBox5.BorderStyle = CType(6, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox5.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox5.Controls.Add(Me.ub20)
        Me.UltraGroupBox5.Controls.Add(Me.Label22)
        Me.UltraGroupBox5.Controls.Add(Label61)
        Me.UltraGroupBox5.Controls.Add(Me.tbNumPPin)
        Me.UltraGroupBox5.Controls.Add(Me.Label161)
        Me.UltraGroupBox5.Controls.Add(Label164)
        Me.UltraGroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox5.Location = New System.Drawing.Point(570, 420)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(354, 124)
        Me.UltraGroupBox5.TabIndex = 782
        '
        'ub20
        '
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance5.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance5.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub20.Appearance = Appearance5
        Me.ub20.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance6.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub20.HotTrackAppearance = Appearance6
        Me.ub20.Location = New System.Drawing.Point(258, 61)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(23, 22)
        Me.ub20.TabIndex = 622
        Me.ub20.TabStop = False
        Me.ub20.Text = "?"
        Me.ub20.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(14, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(248, 20)
        Me.Label22.TabIndex = 623
        Me.Label22.Text = "¿Qué es el Practitioner Pin Method?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbNumPPin
        '
        Me.tbNumPPin.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.tbNumPPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPPin.Location = New System.Drawing.Point(12, 86)
        Me.tbNumPPin.Mask = "#####"
        Me.tbNumPPin.Name = "tbNumPPin"
        Me.tbNumPPin.Size = New System.Drawing.Size(55, 22)
        Me.tbNumPPin.TabIndex = 1
        Me.tbNumPPin.Tag = ""
        Me.tbNumPPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbNumPPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label161.Location = New System.Drawing.Point(4, 5)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(344, 27)
        Me.Label161.TabIndex = 594
        Me.Label161.Text = "EFile"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNumSomN
        '
        Me.lbNumSomN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumSomN.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumSomN.Location = New System.Drawing.Point(1204, 590)
        Me.lbNumSomN.Name = "lbNumSomN"
        Me.lbNumSomN.Size = New System.Drawing.Size(138, 15)
        Me.lbNumSomN.TabIndex = 778
        Me.lbNumSomN.Text = "Ninguno"
        Me.lbNumSomN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ck9
        '
        Me.ck9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck9.Location = New System.Drawing.Point(930, 604)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(271, 22)
        Me.ck9.TabIndex = 776
        Me.ck9.TabStop = False
        Me.ck9.Text = "Imprimir la fecha de hoy en la 2da Página"
        Me.ck9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck9.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.DeepPink
        Me.Label132.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label132.Location = New System.Drawing.Point(1206, 464)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(140, 59)
        Me.Label132.TabIndex = 777
        Me.Label132.Text = "Sometida Electrónicamente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con número Confirmación y fecha"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbFechaSom
        '
        Me.lbFechaSom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaSom.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbFechaSom.Location = New System.Drawing.Point(1223, 529)
        Me.lbFechaSom.Name = "lbFechaSom"
        Me.lbFechaSom.Size = New System.Drawing.Size(106, 15)
        Me.lbFechaSom.TabIndex = 779
        Me.lbFechaSom.Text = "No Sometida aún"
        Me.lbFechaSom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'un21
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.un21.Appearance = Appearance7
        Me.un21.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un21.Location = New System.Drawing.Point(1111, 575)
        Me.un21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un21.Name = "un21"
        Me.un21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un21.ReadOnly = True
        Me.un21.Size = New System.Drawing.Size(85, 21)
        Me.un21.TabIndex = 774
        Me.un21.TabStop = False
        '
        'un20
        '
        Appearance8.BackColor = System.Drawing.Color.LightGreen
        Me.un20.Appearance = Appearance8
        Me.un20.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un20.Location = New System.Drawing.Point(1111, 548)
        Me.un20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un20.Name = "un20"
        Me.un20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un20.ReadOnly = True
        Me.un20.Size = New System.Drawing.Size(85, 21)
        Me.un20.TabIndex = 773
        Me.un20.TabStop = False
        '
        'un19
        '
        Appearance9.BackColor = System.Drawing.Color.LightGreen
        Me.un19.Appearance = Appearance9
        Me.un19.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un19.Location = New System.Drawing.Point(1111, 521)
        Me.un19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un19.Name = "un19"
        Me.un19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un19.ReadOnly = True
        Me.un19.Size = New System.Drawing.Size(85, 21)
        Me.un19.TabIndex = 772
        Me.un19.TabStop = False
        '
        'UltraGroupBox4
        '
        Appearance10.BackColor = System.Drawing.Color.LightBlue
        Appearance10.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance10.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance10.BackGradientStyle = CType(8, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox4.Appearance = Appearance10
        Me.UltraGroupBox4.BorderStyle = CType(6, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox4.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox4.Controls.Add(Me.mPerPin)
        Me.UltraGroupBox4.Controls.Add(Me.mDuenoTel)
        Me.UltraGroupBox4.Controls.Add(Me.mTelPCont)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoRep)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoTit)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerPos)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerCont)
        Me.UltraGroupBox4.Controls.Add(Me.Label9)
        Me.UltraGroupBox4.Controls.Add(Me.rbF1)
        Me.UltraGroupBox4.Controls.Add(Label17)
        Me.UltraGroupBox4.Controls.Add(Label19)
        Me.UltraGroupBox4.Controls.Add(Label15)
        Me.UltraGroupBox4.Controls.Add(Me.rbF2)
        Me.UltraGroupBox4.Controls.Add(Label16)
        Me.UltraGroupBox4.Controls.Add(Label13)
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance11.BorderColor = System.Drawing.Color.White
        Appearance11.BorderColor2 = System.Drawing.Color.Transparent
        Appearance11.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance11
        Me.UltraGroupBox4.Location = New System.Drawing.Point(19, 420)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(304, 226)
        Me.UltraGroupBox4.TabIndex = 780
        '
        'mPerPin
        '
        Me.mPerPin.BackColor = System.Drawing.Color.PowderBlue
        Me.mPerPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mPerPin.Location = New System.Drawing.Point(238, 60)
        Me.mPerPin.Mask = "#####"
        Me.mPerPin.Name = "mPerPin"
        Me.mPerPin.Size = New System.Drawing.Size(55, 22)
        Me.mPerPin.TabIndex = 21
        Me.mPerPin.Tag = ""
        Me.mPerPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPerPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mDuenoTel
        '
        Me.mDuenoTel.BackColor = System.Drawing.Color.PowderBlue
        Me.mDuenoTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mDuenoTel.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mDuenoTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mDuenoTel.Location = New System.Drawing.Point(184, 192)
        Me.mDuenoTel.Mask = "(###)-###-####"
        Me.mDuenoTel.Name = "mDuenoTel"
        Me.mDuenoTel.Size = New System.Drawing.Size(111, 22)
        Me.mDuenoTel.TabIndex = 26
        Me.mDuenoTel.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mDuenoTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mDuenoTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mTelPCont
        '
        Me.mTelPCont.BackColor = System.Drawing.Color.PowderBlue
        Me.mTelPCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mTelPCont.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelPCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mTelPCont.Location = New System.Drawing.Point(184, 104)
        Me.mTelPCont.Mask = "(###)-###-####"
        Me.mTelPCont.Name = "mTelPCont"
        Me.mTelPCont.Size = New System.Drawing.Size(111, 22)
        Me.mTelPCont.TabIndex = 23
        Me.mTelPCont.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mTelPCont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelPCont.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbDuenoRep
        '
        Me.tbDuenoRep.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoRep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoRep.Location = New System.Drawing.Point(17, 150)
        Me.tbDuenoRep.MaxLength = 25
        Me.tbDuenoRep.Name = "tbDuenoRep"
        Me.tbDuenoRep.Size = New System.Drawing.Size(278, 22)
        Me.tbDuenoRep.TabIndex = 24
        Me.tbDuenoRep.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbDuenoTit
        '
        Me.tbDuenoTit.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoTit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoTit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoTit.Location = New System.Drawing.Point(17, 192)
        Me.tbDuenoTit.MaxLength = 20
        Me.tbDuenoTit.Name = "tbDuenoTit"
        Me.tbDuenoTit.Size = New System.Drawing.Size(160, 22)
        Me.tbDuenoTit.TabIndex = 25
        Me.tbDuenoTit.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerPos
        '
        Me.tbPerPos.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerPos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerPos.Location = New System.Drawing.Point(17, 105)
        Me.tbPerPos.MaxLength = 20
        Me.tbPerPos.Name = "tbPerPos"
        Me.tbPerPos.Size = New System.Drawing.Size(160, 22)
        Me.tbPerPos.TabIndex = 22
        Me.tbPerPos.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerCont
        '
        Me.tbPerCont.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerCont.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerCont.Location = New System.Drawing.Point(17, 60)
        Me.tbPerCont.MaxLength = 25
        Me.tbPerCont.Name = "tbPerCont"
        Me.tbPerCont.Size = New System.Drawing.Size(212, 22)
        Me.tbPerCont.TabIndex = 20
        Me.tbPerCont.Tag = "Entre el nombre de la persona de contacto"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label9.Location = New System.Drawing.Point(4, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(292, 27)
        Me.Label9.TabIndex = 594
        Me.Label9.Text = "En la Firma"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbF1
        '
        Me.rbF1.BackColor = System.Drawing.Color.Transparent
        Me.rbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF1.Location = New System.Drawing.Point(4, 40)
        Me.rbF1.Name = "rbF1"
        Me.rbF1.Size = New System.Drawing.Size(228, 20)
        Me.rbF1.TabIndex = 0
        Me.rbF1.Text = "Imprimir Persona de Contacto"
        Me.rbF1.UseVisualStyleBackColor = False
        '
        'rbF2
        '
        Me.rbF2.BackColor = System.Drawing.Color.Transparent
        Me.rbF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF2.Location = New System.Drawing.Point(4, 130)
        Me.rbF2.Name = "rbF2"
        Me.rbF2.Size = New System.Drawing.Size(216, 20)
        Me.rbF2.TabIndex = 0
        Me.rbF2.Text = "Imprimir Dueño/Representante"
        Me.rbF2.UseVisualStyleBackColor = False
        '
        'un18
        '
        Appearance12.BackColor = System.Drawing.Color.LightGreen
        Me.un18.Appearance = Appearance12
        Me.un18.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un18.Location = New System.Drawing.Point(1111, 494)
        Me.un18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un18.Name = "un18"
        Me.un18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un18.ReadOnly = True
        Me.un18.Size = New System.Drawing.Size(85, 21)
        Me.un18.TabIndex = 771
        Me.un18.TabStop = False
        '
        'un17
        '
        Appearance13.BackColor = System.Drawing.Color.LightGreen
        Me.un17.Appearance = Appearance13
        Me.un17.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un17.Location = New System.Drawing.Point(1111, 467)
        Me.un17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un17.Name = "un17"
        Me.un17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un17.ReadOnly = True
        Me.un17.Size = New System.Drawing.Size(85, 21)
        Me.un17.TabIndex = 770
        Me.un17.TabStop = False
        '
        'ub2
        '
        Appearance14.BackColor = System.Drawing.Color.Gold
        Appearance14.BackColor2 = System.Drawing.Color.Yellow
        Appearance14.BackColorDisabled = System.Drawing.Color.Silver
        Appearance14.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance14.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance14.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub2.Appearance = Appearance14
        Me.ub2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance15.BackColorDisabled = System.Drawing.Color.Silver
        Appearance15.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance15.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub2.HotTrackAppearance = Appearance15
        Me.ub2.Location = New System.Drawing.Point(984, 655)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(106, 28)
        Me.ub2.TabIndex = 769
        Me.ub2.TabStop = False
        Me.ub2.Text = "Mostrar 940PR-V"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub4
        '
        Appearance16.BackColor = System.Drawing.Color.GreenYellow
        Appearance16.BackColor2 = System.Drawing.Color.Green
        Appearance16.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance16.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub4.Appearance = Appearance16
        Me.ub4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance17.BackColorDisabled = System.Drawing.Color.Silver
        Appearance17.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance17.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance17.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub4.HotTrackAppearance = Appearance17
        Me.ub4.Location = New System.Drawing.Point(1224, 655)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(104, 28)
        Me.ub4.TabIndex = 768
        Me.ub4.TabStop = False
        Me.ub4.Text = "Cerrar Forma"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub7
        '
        Appearance18.BackColor = System.Drawing.Color.Gold
        Appearance18.BackColor2 = System.Drawing.Color.Yellow
        Appearance18.BackColorDisabled = System.Drawing.Color.Silver
        Appearance18.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance18.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance18.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub7.Appearance = Appearance18
        Me.ub7.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance19.BackColorDisabled = System.Drawing.Color.Silver
        Appearance19.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance19.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub7.HotTrackAppearance = Appearance19
        Me.ub7.Location = New System.Drawing.Point(1224, 608)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(104, 36)
        Me.ub7.TabIndex = 767
        Me.ub7.TabStop = False
        Me.ub7.Text = "Someter Electrónicamente"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub5
        '
        Appearance20.BackColor = System.Drawing.Color.Gold
        Appearance20.BackColor2 = System.Drawing.Color.Yellow
        Appearance20.BackColorDisabled = System.Drawing.Color.Silver
        Appearance20.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance20.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance20.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub5.Appearance = Appearance20
        Me.ub5.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance21.BackColorDisabled = System.Drawing.Color.Silver
        Appearance21.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance21.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance21.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub5.HotTrackAppearance = Appearance21
        Me.ub5.Location = New System.Drawing.Point(1224, 424)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(104, 36)
        Me.ub5.TabIndex = 766
        Me.ub5.TabStop = False
        Me.ub5.Text = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Instrucciones"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.Visible = False
        '
        'ub1
        '
        Appearance22.BackColor = System.Drawing.Color.Gold
        Appearance22.BackColor2 = System.Drawing.Color.Yellow
        Appearance22.BackColorDisabled = System.Drawing.Color.Silver
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance22.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance22.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub1.Appearance = Appearance22
        Me.ub1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance23.BackColorDisabled = System.Drawing.Color.Silver
        Appearance23.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance23.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance23.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub1.HotTrackAppearance = Appearance23
        Me.ub1.Location = New System.Drawing.Point(1104, 655)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(104, 28)
        Me.ub1.TabIndex = 765
        Me.ub1.TabStop = False
        Me.ub1.Text = "Mostrar Planilla"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Crimson
        Me.Label26.Location = New System.Drawing.Point(1105, 429)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(96, 33)
        Me.Label26.TabIndex = 764
        Me.Label26.Text = "Obligación por Trimestre"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UltraGroupBox3
        '
        Appearance24.BackColor = System.Drawing.Color.LightBlue
        Appearance24.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance24.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance24.BackGradientStyle = CType(8, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance24
        Me.UltraGroupBox3.BorderStyle = CType(6, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox3.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox3.Controls.Add(Me.Label142)
        Me.UltraGroupBox3.Controls.Add(Label143)
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance25.BorderColor = System.Drawing.Color.White
        Appearance25.BorderColor2 = System.Drawing.Color.Transparent
        Appearance25.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox3.HeaderAppearance = Appearance25
        Me.UltraGroupBox3.Location = New System.Drawing.Point(337, 420)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(220, 131)
        Me.UltraGroupBox3.TabIndex = 781
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.DeepPink
        Me.Label142.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label142.Location = New System.Drawing.Point(111, 83)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(98, 15)
        Me.Label142.TabIndex = 595
        Me.Label142.Text = "8 Caracteres"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Location = New System.Drawing.Point(7, 103)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(213, 20)
        Me.rbE3.TabIndex = 0
        Me.rbE3.Text = "No Imprimir datos Especialista"
        Me.rbE3.UseVisualStyleBackColor = False
        '
        'tbNumPtin
        '
        Me.tbNumPtin.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPtin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPtin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPtin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPtin.Location = New System.Drawing.Point(21, 79)
        Me.tbNumPtin.MaxLength = 8
        Me.tbNumPtin.Name = "tbNumPtin"
        Me.tbNumPtin.Size = New System.Drawing.Size(82, 22)
        Me.tbNumPtin.TabIndex = 27
        Me.tbNumPtin.Tag = "Entre el nombre de la persona de contacto"
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Location = New System.Drawing.Point(7, 59)
        Me.rbE2.Name = "rbE2"
        Me.rbE2.Size = New System.Drawing.Size(206, 20)
        Me.rbE2.TabIndex = 0
        Me.rbE2.Text = "Imprimir con número de PTIN"
        Me.rbE2.UseVisualStyleBackColor = False
        '
        'rbE1
        '
        Me.rbE1.BackColor = System.Drawing.Color.Transparent
        Me.rbE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE1.Location = New System.Drawing.Point(7, 37)
        Me.rbE1.Name = "rbE1"
        Me.rbE1.Size = New System.Drawing.Size(206, 20)
        Me.rbE1.TabIndex = 0
        Me.rbE1.Text = "Imprimir sin número de PTIN"
        Me.rbE1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 27)
        Me.Label5.TabIndex = 594
        Me.Label5.Text = "Especialista"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub3
        '
        Appearance26.BackColor = System.Drawing.Color.LightGreen
        Appearance26.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance26.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub3.Appearance = Appearance26
        Me.ub3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub3.Location = New System.Drawing.Point(994, 105)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(115, 45)
        Me.ub3.TabIndex = 753
        Me.ub3.TabStop = False
        Me.ub3.Text = "Traer Pagos Pantalla de Pagos"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.Location = New System.Drawing.Point(587, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 21)
        Me.Label2.TabIndex = 737
        Me.Label2.Text = "Indique con un click"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ck6
        '
        Me.ck6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck6.Location = New System.Drawing.Point(964, 346)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(158, 17)
        Me.ck6.TabIndex = 740
        Me.ck6.TabStop = False
        Me.ck6.Text = "Aplicar Próxima Planilla"
        Me.ck6.UseVisualStyleBackColor = True
        '
        'ck7
        '
        Me.ck7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck7.Location = New System.Drawing.Point(964, 370)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(158, 17)
        Me.ck7.TabIndex = 741
        Me.ck7.TabStop = False
        Me.ck7.Text = "Enviar Reembolso"
        Me.ck7.UseVisualStyleBackColor = True
        '
        'un08
        '
        Appearance27.BackColor = System.Drawing.Color.Cornsilk
        Me.un08.Appearance = Appearance27
        Me.un08.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un08.Location = New System.Drawing.Point(873, 273)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(85, 21)
        Me.un08.TabIndex = 717
        Me.un08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un07
        '
        Appearance28.BackColor = System.Drawing.Color.Cornsilk
        Me.un07.Appearance = Appearance28
        Me.un07.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un07.Location = New System.Drawing.Point(873, 249)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(85, 21)
        Me.un07.TabIndex = 716
        Me.un07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un06
        '
        Appearance29.BackColor = System.Drawing.Color.Cornsilk
        Me.un06.Appearance = Appearance29
        Me.un06.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un06.Location = New System.Drawing.Point(873, 225)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(85, 21)
        Me.un06.TabIndex = 715
        Me.un06.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un05
        '
        Appearance30.BackColor = System.Drawing.Color.Cornsilk
        Me.un05.Appearance = Appearance30
        Me.un05.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un05.Location = New System.Drawing.Point(873, 201)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(85, 21)
        Me.un05.TabIndex = 714
        Me.un05.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un04
        '
        Appearance31.BackColor = System.Drawing.Color.Cornsilk
        Me.un04.Appearance = Appearance31
        Me.un04.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un04.Location = New System.Drawing.Point(873, 177)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(85, 21)
        Me.un04.TabIndex = 713
        Me.un04.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un03
        '
        Appearance32.BackColor = System.Drawing.Color.Cornsilk
        Me.un03.Appearance = Appearance32
        Me.un03.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un03.Location = New System.Drawing.Point(873, 153)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(85, 21)
        Me.un03.TabIndex = 712
        Me.un03.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'ck5
        '
        Me.ck5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5.Location = New System.Drawing.Point(477, 198)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(283, 22)
        Me.ck5.TabIndex = 739
        Me.ck5.TabStop = False
        Me.ck5.Text = "Marque si esta es una planilla Enmendada"
        Me.ck5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck5.UseVisualStyleBackColor = True
        '
        'un02
        '
        Appearance33.BackColor = System.Drawing.Color.Cornsilk
        Me.un02.Appearance = Appearance33
        Me.un02.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un02.Location = New System.Drawing.Point(873, 129)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(85, 21)
        Me.un02.TabIndex = 711
        Me.un02.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un01
        '
        Appearance34.BackColor = System.Drawing.Color.Cornsilk
        Me.un01.Appearance = Appearance34
        Me.un01.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un01.Location = New System.Drawing.Point(873, 105)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(85, 21)
        Me.un01.TabIndex = 710
        Me.un01.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'ck4
        '
        Me.ck4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4.Location = New System.Drawing.Point(316, 173)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(444, 22)
        Me.ck4.TabIndex = 743
        Me.ck4.TabStop = False
        Me.ck4.Text = "Marque si es planilla final, cerró el negocio o dejó de pagar sueldos"
        Me.ck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Crimson
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label56.Location = New System.Drawing.Point(964, 156)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(179, 94)
        Me.Label56.TabIndex = 754
        Me.Label56.Text = "Las líneas disponibles para mostrar los depósitos son 8. Hay más pagos que líneas " & _
            "disponibles; la línea 8 contiene el total de los restantes sobre 7."
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.Visible = False
        '
        'lbNumFed
        '
        Me.lbNumFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumFed.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumFed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumFed.Location = New System.Drawing.Point(778, 375)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(90, 15)
        Me.lbNumFed.TabIndex = 755
        Me.lbNumFed.Text = "N"
        Me.lbNumFed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'un15
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.un15.Appearance = Appearance35
        Me.un15.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un15.Location = New System.Drawing.Point(621, 317)
        Me.un15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un15.Name = "un15"
        Me.un15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un15.ReadOnly = True
        Me.un15.Size = New System.Drawing.Size(85, 21)
        Me.un15.TabIndex = 749
        Me.un15.TabStop = False
        '
        'un14
        '
        Appearance36.BackColor = System.Drawing.Color.LightGreen
        Me.un14.Appearance = Appearance36
        Me.un14.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un14.Location = New System.Drawing.Point(621, 290)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.ReadOnly = True
        Me.un14.Size = New System.Drawing.Size(85, 21)
        Me.un14.TabIndex = 747
        Me.un14.TabStop = False
        '
        'un13
        '
        Appearance37.BackColor = System.Drawing.Color.LightGreen
        Me.un13.Appearance = Appearance37
        Me.un13.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un13.Location = New System.Drawing.Point(621, 263)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.ReadOnly = True
        Me.un13.Size = New System.Drawing.Size(85, 21)
        Me.un13.TabIndex = 748
        Me.un13.TabStop = False
        '
        'un12
        '
        Appearance38.BackColor = System.Drawing.Color.LightGreen
        Me.un12.Appearance = Appearance38
        Me.un12.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un12.Location = New System.Drawing.Point(621, 236)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.ReadOnly = True
        Me.un12.Size = New System.Drawing.Size(85, 21)
        Me.un12.TabIndex = 751
        Me.un12.TabStop = False
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Crimson
        Me.Label83.Location = New System.Drawing.Point(862, 80)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(106, 21)
        Me.Label83.TabIndex = 736
        Me.Label83.Text = "Depósitos"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label77.Location = New System.Drawing.Point(2, 402)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1487, 6)
        Me.Label77.TabIndex = 738
        '
        'un11
        '
        Appearance39.BackColor = System.Drawing.Color.LightGreen
        Me.un11.Appearance = Appearance39
        Me.un11.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un11.Location = New System.Drawing.Point(873, 348)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.ReadOnly = True
        Me.un11.Size = New System.Drawing.Size(85, 21)
        Me.un11.TabIndex = 746
        Me.un11.TabStop = False
        '
        'ck1
        '
        Me.ck1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.Checked = True
        Me.ck1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(233, 101)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(527, 22)
        Me.ck1.TabIndex = 742
        Me.ck1.TabStop = False
        Me.ck1.Text = "Marque si tuvo que pagar la contribución estatal solamente para Puerto Rico"
        Me.ck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.Location = New System.Drawing.Point(524, 125)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(236, 22)
        Me.ck2.TabIndex = 744
        Me.ck2.TabStop = False
        Me.ck2.Text = "Marque si es Patrono Sucesor"
        Me.ck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck2.UseVisualStyleBackColor = True
        '
        'un10
        '
        Appearance40.BackColor = System.Drawing.Color.LightGreen
        Me.un10.Appearance = Appearance40
        Me.un10.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un10.Location = New System.Drawing.Point(873, 323)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.ReadOnly = True
        Me.un10.Size = New System.Drawing.Size(85, 21)
        Me.un10.TabIndex = 752
        Me.un10.TabStop = False
        '
        'ck3
        '
        Me.ck3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.Location = New System.Drawing.Point(359, 148)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(401, 22)
        Me.ck3.TabIndex = 745
        Me.ck3.TabStop = False
        Me.ck3.Text = "Marque si no hizo pagos a empleados en el año en curso"
        Me.ck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck3.UseVisualStyleBackColor = True
        '
        'un09
        '
        Appearance41.BackColor = System.Drawing.Color.LightGreen
        Me.un09.Appearance = Appearance41
        Me.un09.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un09.Location = New System.Drawing.Point(873, 298)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.ReadOnly = True
        Me.un09.Size = New System.Drawing.Size(85, 21)
        Me.un09.TabIndex = 750
        Me.un09.TabStop = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(2, 43)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1487, 7)
        Me.Label38.TabIndex = 569
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(621, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 708
        Me.ComboBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label1.Location = New System.Drawing.Point(49, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 26)
        Me.Label1.TabIndex = 707
        Me.Label1.Text = "Planilla Desempleo Federal 940PR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 764.0R
        Me.ReSize1.InitialHostContainerWidth = 1497.0R
        Me.ReSize1.Tag = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Location = New System.Drawing.Point(12, 744)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(956, 634)
        Me.Panel6.TabIndex = 691
        Me.Panel6.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel8.Controls.Add(Me.ub14)
        Me.Panel8.Controls.Add(Me.ub13)
        Me.Panel8.Controls.Add(Me.Label31)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Label29)
        Me.Panel8.Location = New System.Drawing.Point(5, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(946, 625)
        Me.Panel8.TabIndex = 633
        '
        'ub14
        '
        Appearance42.BackColor = System.Drawing.Color.Gold
        Appearance42.BackColor2 = System.Drawing.Color.Yellow
        Appearance42.BackColorDisabled = System.Drawing.Color.Silver
        Appearance42.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance42.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance42.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance42.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub14.Appearance = Appearance42
        Me.ub14.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance43.BackColorDisabled = System.Drawing.Color.Silver
        Appearance43.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance43.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance43.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub14.HotTrackAppearance = Appearance43
        Me.ub14.Location = New System.Drawing.Point(821, 589)
        Me.ub14.Name = "ub14"
        Me.ub14.Size = New System.Drawing.Size(104, 28)
        Me.ub14.TabIndex = 622
        Me.ub14.TabStop = False
        Me.ub14.Text = "Salir"
        Me.ub14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub13
        '
        Appearance44.BackColor = System.Drawing.Color.Gold
        Appearance44.BackColor2 = System.Drawing.Color.Yellow
        Appearance44.BackColorDisabled = System.Drawing.Color.Silver
        Appearance44.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance44.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance44.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance44.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub13.Appearance = Appearance44
        Me.ub13.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance45.BackColorDisabled = System.Drawing.Color.Silver
        Appearance45.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance45.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance45.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub13.HotTrackAppearance = Appearance45
        Me.ub13.Location = New System.Drawing.Point(710, 589)
        Me.ub13.Name = "ub13"
        Me.ub13.Size = New System.Drawing.Size(104, 28)
        Me.ub13.TabIndex = 622
        Me.ub13.TabStop = False
        Me.ub13.Text = "Aceptar"
        Me.ub13.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Location = New System.Drawing.Point(-1, 60)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(932, 559)
        Me.Label31.TabIndex = 625
        Me.Label31.Text = resources.GetString("Label31.Text")
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label30.Location = New System.Drawing.Point(-9, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(947, 7)
        Me.Label30.TabIndex = 624
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Location = New System.Drawing.Point(775, 1384)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(677, 316)
        Me.Panel9.TabIndex = 698
        Me.Panel9.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel10.Controls.Add(Me.tbRuta)
        Me.Panel10.Controls.Add(Me.tbBanco)
        Me.Panel10.Controls.Add(Me.rb2)
        Me.Panel10.Controls.Add(Me.rb1)
        Me.Panel10.Controls.Add(Me.Label152)
        Me.Panel10.Controls.Add(Me.Label145)
        Me.Panel10.Controls.Add(Me.Label147)
        Me.Panel10.Controls.Add(Me.lbCant)
        Me.Panel10.Controls.Add(Me.Label151)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Label33)
        Me.Panel10.Controls.Add(Me.Label148)
        Me.Panel10.Controls.Add(Me.ub18)
        Me.Panel10.Controls.Add(Me.Label155)
        Me.Panel10.Controls.Add(Me.Label146)
        Me.Panel10.Controls.Add(Me.un76)
        Me.Panel10.Controls.Add(Me.ub19)
        Me.Panel10.Controls.Add(Me.ub16)
        Me.Panel10.Location = New System.Drawing.Point(5, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(667, 305)
        Me.Panel10.TabIndex = 630
        '
        'tbRuta
        '
        Me.tbRuta.BackColor = System.Drawing.Color.White
        Me.tbRuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRuta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbRuta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRuta.Location = New System.Drawing.Point(250, 97)
        Me.tbRuta.MaxLength = 25
        Me.tbRuta.Name = "tbRuta"
        Me.tbRuta.Size = New System.Drawing.Size(155, 22)
        Me.tbRuta.TabIndex = 627
        Me.tbRuta.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbBanco
        '
        Me.tbBanco.BackColor = System.Drawing.Color.White
        Me.tbBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBanco.Location = New System.Drawing.Point(250, 123)
        Me.tbBanco.MaxLength = 17
        Me.tbBanco.Name = "tbBanco"
        Me.tbBanco.Size = New System.Drawing.Size(155, 22)
        Me.tbBanco.TabIndex = 628
        Me.tbBanco.Tag = "Entre el nombre de la persona de contacto"
        '
        'rb2
        '
        Me.rb2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.Location = New System.Drawing.Point(53, 191)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(114, 16)
        Me.rb2.TabIndex = 626
        Me.rb2.Text = "Ahorros"
        Me.rb2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb1.Checked = True
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.Location = New System.Drawing.Point(53, 169)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(114, 16)
        Me.rb1.TabIndex = 626
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cheques"
        Me.rb1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb1.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Gold
        Me.Label152.Location = New System.Drawing.Point(1, 244)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(665, 15)
        Me.Label152.TabIndex = 625
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Gold
        Me.Label145.Location = New System.Drawing.Point(1, 46)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(665, 15)
        Me.Label145.TabIndex = 625
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label147.Location = New System.Drawing.Point(16, 125)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(229, 18)
        Me.Label147.TabIndex = 624
        Me.Label147.Text = "Entre la cuenta de Banco"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCant
        '
        Me.lbCant.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCant.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCant.Location = New System.Drawing.Point(340, 212)
        Me.lbCant.Name = "lbCant"
        Me.lbCant.Size = New System.Drawing.Size(53, 18)
        Me.lbCant.TabIndex = 624
        Me.lbCant.Text = "$"
        Me.lbCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label151.Location = New System.Drawing.Point(16, 212)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(229, 18)
        Me.Label151.TabIndex = 624
        Me.Label151.Text = "Cantidad del Pago"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(16, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(229, 18)
        Me.Label10.TabIndex = 624
        Me.Label10.Text = "Entre la Ruta"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Purple
        Me.Label148.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label148.Location = New System.Drawing.Point(68, 146)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(129, 20)
        Me.Label148.TabIndex = 625
        Me.Label148.Text = "Tipo de Cuenta"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label148.Visible = False
        '
        'ub18
        '
        Appearance46.BackColor = System.Drawing.Color.Gold
        Appearance46.BackColor2 = System.Drawing.Color.Yellow
        Appearance46.BackColorDisabled = System.Drawing.Color.Silver
        Appearance46.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance46.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance46.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance46.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub18.Appearance = Appearance46
        Me.ub18.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance47.BackColorDisabled = System.Drawing.Color.Silver
        Appearance47.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance47.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance47.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub18.HotTrackAppearance = Appearance47
        Me.ub18.Location = New System.Drawing.Point(559, 269)
        Me.ub18.Name = "ub18"
        Me.ub18.Size = New System.Drawing.Size(104, 28)
        Me.ub18.TabIndex = 622
        Me.ub18.TabStop = False
        Me.ub18.Text = "Cancelar y Salir"
        Me.ub18.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label155.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label155.Location = New System.Drawing.Point(398, 212)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(265, 18)
        Me.Label155.TabIndex = 625
        Me.Label155.Text = "<Balance adeudado según Planilla"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label146
        '
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label146.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label146.Location = New System.Drawing.Point(5, 63)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(318, 18)
        Me.Label146.TabIndex = 625
        Me.Label146.Text = "Información de la Cuenta de Banco"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label146.Visible = False
        '
        'un76
        '
        Appearance48.BackColor = System.Drawing.Color.White
        Me.un76.Appearance = Appearance48
        Me.un76.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.un76.Location = New System.Drawing.Point(250, 211)
        Me.un76.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un76.Name = "un76"
        Me.un76.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un76.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un76.Size = New System.Drawing.Size(85, 21)
        Me.un76.SpinIncrement = 0R
        Me.un76.TabIndex = 629
        Me.un76.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'ub19
        '
        Appearance49.BackColor = System.Drawing.Color.Gold
        Appearance49.BackColor2 = System.Drawing.Color.Yellow
        Appearance49.BackColorDisabled = System.Drawing.Color.Silver
        Appearance49.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance49.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance49.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub19.Appearance = Appearance49
        Me.ub19.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance50.BackColorDisabled = System.Drawing.Color.Silver
        Appearance50.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance50.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance50.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub19.HotTrackAppearance = Appearance50
        Me.ub19.Location = New System.Drawing.Point(341, 269)
        Me.ub19.Name = "ub19"
        Me.ub19.Size = New System.Drawing.Size(88, 28)
        Me.ub19.TabIndex = 622
        Me.ub19.TabStop = False
        Me.ub19.Text = "Limpiar"
        Me.ub19.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub16
        '
        Appearance51.BackColor = System.Drawing.Color.Gold
        Appearance51.BackColor2 = System.Drawing.Color.Yellow
        Appearance51.BackColorDisabled = System.Drawing.Color.Silver
        Appearance51.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance51.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance51.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance51.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub16.Appearance = Appearance51
        Me.ub16.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance52.BackColorDisabled = System.Drawing.Color.Silver
        Appearance52.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance52.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance52.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub16.HotTrackAppearance = Appearance52
        Me.ub16.Location = New System.Drawing.Point(438, 269)
        Me.ub16.Name = "ub16"
        Me.ub16.Size = New System.Drawing.Size(112, 28)
        Me.ub16.TabIndex = 622
        Me.ub16.TabStop = False
        Me.ub16.Text = "Salvar y Continuar"
        Me.ub16.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.BlueViolet
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(14, 1384)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(692, 458)
        Me.Panel3.TabIndex = 697
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lbSum2ID)
        Me.Panel4.Controls.Add(Me.lbSum2)
        Me.Panel4.Controls.Add(Me.LabelEspera7)
        Me.Panel4.Controls.Add(Me.lbSum1ID)
        Me.Panel4.Controls.Add(Me.lbImpPla)
        Me.Panel4.Controls.Add(Me.lbSum1)
        Me.Panel4.Controls.Add(Me.Label140)
        Me.Panel4.Controls.Add(Me.LabelEspera6)
        Me.Panel4.Controls.Add(Me.Label139)
        Me.Panel4.Controls.Add(Me.Label127)
        Me.Panel4.Controls.Add(Me.ub10)
        Me.Panel4.Controls.Add(Me.ub15)
        Me.Panel4.Controls.Add(Me.ub9)
        Me.Panel4.Controls.Add(Me.LabelEspera5)
        Me.Panel4.Controls.Add(Me.LabelEspera4)
        Me.Panel4.Controls.Add(Me.Label138)
        Me.Panel4.Controls.Add(Me.Label137)
        Me.Panel4.Controls.Add(Me.LabelEspera3)
        Me.Panel4.Controls.Add(Me.Label136)
        Me.Panel4.Controls.Add(Label129)
        Me.Panel4.Controls.Add(Label124)
        Me.Panel4.Controls.Add(Label150)
        Me.Panel4.Controls.Add(Label149)
        Me.Panel4.Location = New System.Drawing.Point(4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(684, 451)
        Me.Panel4.TabIndex = 624
        '
        'lbSum2ID
        '
        Me.lbSum2ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2ID.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2ID.Location = New System.Drawing.Point(526, 378)
        Me.lbSum2ID.Name = "lbSum2ID"
        Me.lbSum2ID.Size = New System.Drawing.Size(148, 18)
        Me.lbSum2ID.TabIndex = 626
        Me.lbSum2ID.Text = "00000000000000000000"
        Me.lbSum2ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum2ID.Visible = False
        '
        'lbSum2
        '
        Me.lbSum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lbSum2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2.Location = New System.Drawing.Point(327, 379)
        Me.lbSum2.Name = "lbSum2"
        Me.lbSum2.Size = New System.Drawing.Size(195, 18)
        Me.lbSum2.TabIndex = 627
        Me.lbSum2.Text = "Número de Confirmación"
        Me.lbSum2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2.Visible = False
        '
        'LabelEspera7
        '
        Me.LabelEspera7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera7.Location = New System.Drawing.Point(70, 331)
        Me.LabelEspera7.Name = "LabelEspera7"
        Me.LabelEspera7.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera7.TabIndex = 624
        Me.LabelEspera7.Text = "En Espera"
        Me.LabelEspera7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSum1ID
        '
        Me.lbSum1ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1ID.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1ID.Location = New System.Drawing.Point(526, 356)
        Me.lbSum1ID.Name = "lbSum1ID"
        Me.lbSum1ID.Size = New System.Drawing.Size(148, 18)
        Me.lbSum1ID.TabIndex = 625
        Me.lbSum1ID.Text = "00000000000000000000"
        Me.lbSum1ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum1ID.Visible = False
        '
        'lbImpPla
        '
        Me.lbImpPla.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImpPla.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbImpPla.Location = New System.Drawing.Point(69, 409)
        Me.lbImpPla.Name = "lbImpPla"
        Me.lbImpPla.Size = New System.Drawing.Size(257, 18)
        Me.lbImpPla.TabIndex = 625
        Me.lbImpPla.Text = "Imprimir Planilla Electrónica"
        Me.lbImpPla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbImpPla.Visible = False
        '
        'lbSum1
        '
        Me.lbSum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lbSum1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1.Location = New System.Drawing.Point(358, 356)
        Me.lbSum1.Name = "lbSum1"
        Me.lbSum1.Size = New System.Drawing.Size(164, 18)
        Me.lbSum1.TabIndex = 625
        Me.lbSum1.Text = "Número de Sumisión:"
        Me.lbSum1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1.Visible = False
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label140.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label140.Location = New System.Drawing.Point(178, 331)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(427, 18)
        Me.Label140.TabIndex = 625
        Me.Label140.Text = ": Planilla Sometida al IRS"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEspera6
        '
        Me.LabelEspera6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera6.Location = New System.Drawing.Point(70, 297)
        Me.LabelEspera6.Name = "LabelEspera6"
        Me.LabelEspera6.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera6.TabIndex = 624
        Me.LabelEspera6.Text = "En Espera"
        Me.LabelEspera6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label139.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label139.Location = New System.Drawing.Point(178, 297)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(427, 18)
        Me.Label139.TabIndex = 625
        Me.Label139.Text = ": Esperando el Resultado del IRS"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label127.Location = New System.Drawing.Point(-6, 55)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(686, 7)
        Me.Label127.TabIndex = 623
        '
        'ub10
        '
        Appearance53.BackColor = System.Drawing.Color.Gold
        Appearance53.BackColor2 = System.Drawing.Color.Yellow
        Appearance53.BackColorDisabled = System.Drawing.Color.Silver
        Appearance53.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance53.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance53.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance53.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub10.Appearance = Appearance53
        Me.ub10.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance54.BackColorDisabled = System.Drawing.Color.Silver
        Appearance54.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance54.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance54.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub10.HotTrackAppearance = Appearance54
        Me.ub10.Location = New System.Drawing.Point(511, 404)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(104, 28)
        Me.ub10.TabIndex = 622
        Me.ub10.TabStop = False
        Me.ub10.Text = "Salir"
        Me.ub10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub15
        '
        Appearance55.BackColor = System.Drawing.Color.Gold
        Appearance55.BackColor2 = System.Drawing.Color.Yellow
        Appearance55.BackColorDisabled = System.Drawing.Color.Silver
        Appearance55.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance55.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance55.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub15.Appearance = Appearance55
        Me.ub15.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance56.BackColorDisabled = System.Drawing.Color.Silver
        Appearance56.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance56.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance56.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub15.HotTrackAppearance = Appearance56
        Me.ub15.Location = New System.Drawing.Point(23, 404)
        Me.ub15.Name = "ub15"
        Me.ub15.Size = New System.Drawing.Size(44, 28)
        Me.ub15.TabIndex = 622
        Me.ub15.TabStop = False
        Me.ub15.Text = "Print"
        Me.ub15.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub15.Visible = False
        '
        'ub9
        '
        Appearance57.BackColor = System.Drawing.Color.Gold
        Appearance57.BackColor2 = System.Drawing.Color.Yellow
        Appearance57.BackColorDisabled = System.Drawing.Color.Silver
        Appearance57.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance57.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance57.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance57.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub9.Appearance = Appearance57
        Me.ub9.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance58.BackColorDisabled = System.Drawing.Color.Silver
        Appearance58.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance58.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance58.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub9.HotTrackAppearance = Appearance58
        Me.ub9.Location = New System.Drawing.Point(400, 404)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(104, 28)
        Me.ub9.TabIndex = 622
        Me.ub9.TabStop = False
        Me.ub9.Text = "Procesar"
        Me.ub9.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelEspera5
        '
        Me.LabelEspera5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera5.Location = New System.Drawing.Point(70, 264)
        Me.LabelEspera5.Name = "LabelEspera5"
        Me.LabelEspera5.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera5.TabIndex = 609
        Me.LabelEspera5.Text = "En Espera"
        Me.LabelEspera5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEspera4
        '
        Me.LabelEspera4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera4.Location = New System.Drawing.Point(70, 231)
        Me.LabelEspera4.Name = "LabelEspera4"
        Me.LabelEspera4.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera4.TabIndex = 609
        Me.LabelEspera4.Text = "En Espera"
        Me.LabelEspera4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label138.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label138.Location = New System.Drawing.Point(178, 264)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(427, 18)
        Me.Label138.TabIndex = 609
        Me.Label138.Text = ": Intentando la Transmisión al IRS"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label137.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label137.Location = New System.Drawing.Point(178, 231)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(427, 18)
        Me.Label137.TabIndex = 609
        Me.Label137.Text = ": Creando Archivo de Datos de Planilla a Transmitir"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEspera3
        '
        Me.LabelEspera3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera3.Location = New System.Drawing.Point(70, 197)
        Me.LabelEspera3.Name = "LabelEspera3"
        Me.LabelEspera3.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera3.TabIndex = 609
        Me.LabelEspera3.Text = "En Espera"
        Me.LabelEspera3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label136.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label136.Location = New System.Drawing.Point(178, 197)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(427, 18)
        Me.Label136.TabIndex = 609
        Me.Label136.Text = ": Creando Archivo de Manifiesto a Transmitir"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Contribuciones940
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 50)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1514, 764)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Contribuciones940"
        Me.ShowInTaskbar = False
        Me.Text = "Planilla Seguro Social"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.un76, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
