Partial Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label22 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContribucionesPagMen))
        Dim Label3 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label66 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
        Dim Label69 As System.Windows.Forms.Label
        Dim Label84 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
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
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbT4 = New System.Windows.Forms.RadioButton()
        Me.rbT5 = New System.Windows.Forms.RadioButton()
        Me.rbT3 = New System.Windows.Forms.RadioButton()
        Me.rbT2 = New System.Windows.Forms.RadioButton()
        Me.rbT1 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbNB01 = New System.Windows.Forms.TextBox()
        Me.tbCk01 = New System.Windows.Forms.TextBox()
        Me.tbNB02 = New System.Windows.Forms.TextBox()
        Me.tbCk02 = New System.Windows.Forms.TextBox()
        Me.tbNB03 = New System.Windows.Forms.TextBox()
        Me.tbCk03 = New System.Windows.Forms.TextBox()
        Me.tbNB04 = New System.Windows.Forms.TextBox()
        Me.tbCk04 = New System.Windows.Forms.TextBox()
        Me.tbNB05 = New System.Windows.Forms.TextBox()
        Me.tbCk05 = New System.Windows.Forms.TextBox()
        Me.tbNB06 = New System.Windows.Forms.TextBox()
        Me.tbCk06 = New System.Windows.Forms.TextBox()
        Me.tbNB07 = New System.Windows.Forms.TextBox()
        Me.tbNB08 = New System.Windows.Forms.TextBox()
        Me.tbNB09 = New System.Windows.Forms.TextBox()
        Me.tbNB10 = New System.Windows.Forms.TextBox()
        Me.tbNB11 = New System.Windows.Forms.TextBox()
        Me.tbNB12 = New System.Windows.Forms.TextBox()
        Me.tbCk07 = New System.Windows.Forms.TextBox()
        Me.tbCk08 = New System.Windows.Forms.TextBox()
        Me.tbCk09 = New System.Windows.Forms.TextBox()
        Me.tbCk10 = New System.Windows.Forms.TextBox()
        Me.tbCk11 = New System.Windows.Forms.TextBox()
        Me.tbCk12 = New System.Windows.Forms.TextBox()
        Me.tbNB13 = New System.Windows.Forms.TextBox()
        Me.tbNB14 = New System.Windows.Forms.TextBox()
        Me.tbNB15 = New System.Windows.Forms.TextBox()
        Me.tbNB16 = New System.Windows.Forms.TextBox()
        Me.tbCk13 = New System.Windows.Forms.TextBox()
        Me.tbCk14 = New System.Windows.Forms.TextBox()
        Me.tbCk15 = New System.Windows.Forms.TextBox()
        Me.tbCk16 = New System.Windows.Forms.TextBox()
        Me.cb01 = New System.Windows.Forms.ComboBox()
        Me.cb02 = New System.Windows.Forms.ComboBox()
        Me.cb03 = New System.Windows.Forms.ComboBox()
        Me.cb04 = New System.Windows.Forms.ComboBox()
        Me.cb05 = New System.Windows.Forms.ComboBox()
        Me.cb06 = New System.Windows.Forms.ComboBox()
        Me.cb07 = New System.Windows.Forms.ComboBox()
        Me.cb08 = New System.Windows.Forms.ComboBox()
        Me.cb09 = New System.Windows.Forms.ComboBox()
        Me.cb10 = New System.Windows.Forms.ComboBox()
        Me.cb11 = New System.Windows.Forms.ComboBox()
        Me.cb12 = New System.Windows.Forms.ComboBox()
        Me.cb13 = New System.Windows.Forms.ComboBox()
        Me.cb14 = New System.Windows.Forms.ComboBox()
        Me.cb15 = New System.Windows.Forms.ComboBox()
        Me.cb16 = New System.Windows.Forms.ComboBox()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.mFec01 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec02 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec03 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec04 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec05 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec06 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec07 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec08 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec09 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec10 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec11 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec12 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec13 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec14 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec15 = New System.Windows.Forms.MaskedTextBox()
        Me.mFec16 = New System.Windows.Forms.MaskedTextBox()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.ub21 = New Infragistics.Win.Misc.UltraButton()
        Me.ub22 = New Infragistics.Win.Misc.UltraButton()
        Me.ub23 = New Infragistics.Win.Misc.UltraButton()
        Me.ub24 = New Infragistics.Win.Misc.UltraButton()
        Me.ub25 = New Infragistics.Win.Misc.UltraButton()
        Me.ub26 = New Infragistics.Win.Misc.UltraButton()
        Me.ub27 = New Infragistics.Win.Misc.UltraButton()
        Me.ub28 = New Infragistics.Win.Misc.UltraButton()
        Me.ub29 = New Infragistics.Win.Misc.UltraButton()
        Me.ub30 = New Infragistics.Win.Misc.UltraButton()
        Me.ub31 = New Infragistics.Win.Misc.UltraButton()
        Me.ub32 = New Infragistics.Win.Misc.UltraButton()
        Me.ub33 = New Infragistics.Win.Misc.UltraButton()
        Me.ub34 = New Infragistics.Win.Misc.UltraButton()
        Me.ub35 = New Infragistics.Win.Misc.UltraButton()
        Me.ub40 = New Infragistics.Win.Misc.UltraButton()
        Me.ub45 = New Infragistics.Win.Misc.UltraButton()
        Me.ub36 = New Infragistics.Win.Misc.UltraButton()
        Me.ub41 = New Infragistics.Win.Misc.UltraButton()
        Me.ub46 = New Infragistics.Win.Misc.UltraButton()
        Me.ub37 = New Infragistics.Win.Misc.UltraButton()
        Me.ub42 = New Infragistics.Win.Misc.UltraButton()
        Me.ub47 = New Infragistics.Win.Misc.UltraButton()
        Me.ub38 = New Infragistics.Win.Misc.UltraButton()
        Me.ub43 = New Infragistics.Win.Misc.UltraButton()
        Me.ub48 = New Infragistics.Win.Misc.UltraButton()
        Me.ub39 = New Infragistics.Win.Misc.UltraButton()
        Me.ub44 = New Infragistics.Win.Misc.UltraButton()
        Me.ub49 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Label22 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label3 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label65 = New System.Windows.Forms.Label()
        Label66 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label68 = New System.Windows.Forms.Label()
        Label69 = New System.Windows.Forms.Label()
        Label84 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(416, 16)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(29, 15)
        Label22.TabIndex = 9
        Label22.Text = "Año"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Crimson
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(58, 43)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(23, 15)
        Label3.TabIndex = 9
        Label3.Text = "1"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(58, 124)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(23, 15)
        Label7.TabIndex = 9
        Label7.Text = "4"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Crimson
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(58, 151)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(23, 15)
        Label8.TabIndex = 9
        Label8.Text = "5"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Crimson
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(58, 178)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(23, 15)
        Label18.TabIndex = 9
        Label18.Text = "6"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Crimson
        Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label23.Location = New System.Drawing.Point(58, 205)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(23, 15)
        Label23.TabIndex = 9
        Label23.Text = "7"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Crimson
        Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label24.Location = New System.Drawing.Point(58, 232)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(23, 15)
        Label24.TabIndex = 9
        Label24.Text = "8"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.Crimson
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(58, 259)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(23, 15)
        Label25.TabIndex = 9
        Label25.Text = "9"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.Crimson
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(58, 71)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(23, 15)
        Label28.TabIndex = 9
        Label28.Text = "2"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ForeColor = System.Drawing.Color.Crimson
        Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label31.Location = New System.Drawing.Point(58, 99)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(23, 15)
        Label31.TabIndex = 9
        Label31.Text = "3"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.Crimson
        Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label41.Location = New System.Drawing.Point(58, 286)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(23, 15)
        Label41.TabIndex = 9
        Label41.Text = "10"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.Crimson
        Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label43.Location = New System.Drawing.Point(58, 313)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(23, 15)
        Label43.TabIndex = 9
        Label43.Text = "11"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Crimson
        Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label65.Location = New System.Drawing.Point(58, 340)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(23, 15)
        Label65.TabIndex = 9
        Label65.Text = "12"
        Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.ForeColor = System.Drawing.Color.Crimson
        Label66.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label66.Location = New System.Drawing.Point(58, 367)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(23, 15)
        Label66.TabIndex = 9
        Label66.Text = "13"
        Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ForeColor = System.Drawing.Color.Crimson
        Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.Location = New System.Drawing.Point(58, 394)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(23, 15)
        Label67.TabIndex = 9
        Label67.Text = "14"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ForeColor = System.Drawing.Color.Crimson
        Label68.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label68.Location = New System.Drawing.Point(58, 421)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(23, 15)
        Label68.TabIndex = 9
        Label68.Text = "15"
        Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.ForeColor = System.Drawing.Color.Crimson
        Label69.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label69.Location = New System.Drawing.Point(58, 448)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(23, 15)
        Label69.TabIndex = 9
        Label69.Text = "16"
        Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.DarkOrchid
        Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label84.Location = New System.Drawing.Point(668, 475)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(38, 15)
        Label84.TabIndex = 9
        Label84.Text = "Total"
        Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(509, 16)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(226, 15)
        Label21.TabIndex = 607
        Label21.Text = "Escoja el año"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.Location = New System.Drawing.Point(282, 18)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(300, 18)
        Label5.TabIndex = 613
        Label5.Text = "Nombre del Banco del que Paga"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.Location = New System.Drawing.Point(706, 4)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(85, 33)
        Label9.TabIndex = 615
        Label9.Text = "Cantidad Pagada"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Black
        Label13.Location = New System.Drawing.Point(179, 18)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(97, 19)
        Label13.TabIndex = 616
        Label13.Text = "Cubre Mes"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.Black
        Label15.Location = New System.Drawing.Point(83, 4)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(96, 19)
        Label15.TabIndex = 617
        Label15.Text = "Fecha de Pago"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Black
        Label16.Location = New System.Drawing.Point(589, 4)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(108, 33)
        Label16.TabIndex = 616
        Label16.Text = "Cheque" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Trans Núm."
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Crimson
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(83, 22)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(96, 15)
        Label1.TabIndex = 9
        Label1.Text = "mm/dd/aaaa"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Black
        Label2.Location = New System.Drawing.Point(854, 187)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(124, 65)
        Label2.TabIndex = 615
        Label2.Text = "Botón Amarillo con" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OK se usa para" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Borrar o Mover línea" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hacia arriba"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(8, 29)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(61, 32)
        Label12.TabIndex = 615
        Label12.Text = "Insertar Línea"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.DarkRed
        Label4.Location = New System.Drawing.Point(861, 303)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(117, 145)
        Label4.TabIndex = 615
        Label4.Text = "La impresión de pagos se ejecuta aunque no tenga ningún pago mostrado en esta pant" & _
            "alla, pero si tiene en el año, estos se imprimen"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(47, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(320, 28)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Registro Pagos Mensuales"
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
        Me.ReSize1.InitialHostContainerHeight = 662.0R
        Me.ReSize1.InitialHostContainerWidth = 982.0R
        Me.ReSize1.Tag = Nothing
        '
        'ub1
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance1
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub1.HotTrackAppearance = Appearance2
        Me.ub1.Location = New System.Drawing.Point(866, 549)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(104, 44)
        Me.ub1.TabIndex = 590
        Me.ub1.TabStop = False
        Me.ub1.Text = "Borrar Pagos en esta Pantalla"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance3.BackColor = System.Drawing.Color.LightBlue
        Appearance3.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.UltraGroupBox1.Appearance = Appearance3
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UltraGroupBox1.Controls.Add(Me.rbT4)
        Me.UltraGroupBox1.Controls.Add(Me.rbT5)
        Me.UltraGroupBox1.Controls.Add(Me.rbT3)
        Me.UltraGroupBox1.Controls.Add(Me.rbT2)
        Me.UltraGroupBox1.Controls.Add(Me.rbT1)
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BorderColor = System.Drawing.Color.White
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox1.HeaderAppearance = Appearance4
        Me.UltraGroupBox1.Location = New System.Drawing.Point(173, 52)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(386, 93)
        Me.UltraGroupBox1.TabIndex = 585
        '
        'rbT4
        '
        Me.rbT4.BackColor = System.Drawing.Color.Transparent
        Me.rbT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT4.Location = New System.Drawing.Point(41, 61)
        Me.rbT4.Name = "rbT4"
        Me.rbT4.Size = New System.Drawing.Size(183, 20)
        Me.rbT4.TabIndex = 595
        Me.rbT4.Text = "Desempleo/Incapacidad"
        Me.rbT4.UseVisualStyleBackColor = False
        '
        'rbT5
        '
        Me.rbT5.BackColor = System.Drawing.Color.Transparent
        Me.rbT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT5.Location = New System.Drawing.Point(230, 61)
        Me.rbT5.Name = "rbT5"
        Me.rbT5.Size = New System.Drawing.Size(105, 20)
        Me.rbT5.TabIndex = 0
        Me.rbT5.Text = "943PR Futa"
        Me.rbT5.UseVisualStyleBackColor = False
        '
        'rbT3
        '
        Me.rbT3.BackColor = System.Drawing.Color.Transparent
        Me.rbT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT3.Location = New System.Drawing.Point(276, 38)
        Me.rbT3.Name = "rbT3"
        Me.rbT3.Size = New System.Drawing.Size(102, 20)
        Me.rbT3.TabIndex = 0
        Me.rbT3.Text = "940PR Futa"
        Me.rbT3.UseVisualStyleBackColor = False
        '
        'rbT2
        '
        Me.rbT2.BackColor = System.Drawing.Color.Transparent
        Me.rbT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT2.Location = New System.Drawing.Point(140, 38)
        Me.rbT2.Name = "rbT2"
        Me.rbT2.Size = New System.Drawing.Size(132, 20)
        Me.rbT2.TabIndex = 0
        Me.rbT2.Text = "499-R2 (Inc Tax)"
        Me.rbT2.UseVisualStyleBackColor = False
        '
        'rbT1
        '
        Me.rbT1.BackColor = System.Drawing.Color.Transparent
        Me.rbT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT1.Location = New System.Drawing.Point(14, 38)
        Me.rbT1.Name = "rbT1"
        Me.rbT1.Size = New System.Drawing.Size(120, 20)
        Me.rbT1.TabIndex = 0
        Me.rbT1.Text = "941PR / 944PR"
        Me.rbT1.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label20.Location = New System.Drawing.Point(4, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(378, 27)
        Me.Label20.TabIndex = 594
        Me.Label20.Text = "Escoja el Tipo Pago"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(448, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 586
        Me.ComboBox1.TabStop = False
        '
        'UltraButton4
        '
        Appearance5.BackColor = System.Drawing.Color.LightGreen
        Appearance5.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton4.Appearance = Appearance5
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.UltraButton4.Location = New System.Drawing.Point(289, 226)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(122, 29)
        Me.UltraButton4.TabIndex = 583
        Me.UltraButton4.TabStop = False
        Me.UltraButton4.Text = "Procesar Magnético"
        Me.UltraButton4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton4.WrapText = False
        '
        'UltraGroupBox2
        '
        Appearance6.BackColor = System.Drawing.Color.LightBlue
        Appearance6.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.UltraGroupBox2.Appearance = Appearance6
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UltraGroupBox2.Controls.Add(Me.rb4)
        Me.UltraGroupBox2.Controls.Add(Me.rb3)
        Me.UltraGroupBox2.Controls.Add(Me.rb2)
        Me.UltraGroupBox2.Controls.Add(Me.rb1)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance7.BorderColor = System.Drawing.Color.White
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox2.HeaderAppearance = Appearance7
        Me.UltraGroupBox2.Location = New System.Drawing.Point(564, 52)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(220, 93)
        Me.UltraGroupBox2.TabIndex = 585
        '
        'rb4
        '
        Me.rb4.BackColor = System.Drawing.Color.Transparent
        Me.rb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb4.ForeColor = System.Drawing.Color.Black
        Me.rb4.Location = New System.Drawing.Point(109, 62)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(102, 20)
        Me.rb4.TabIndex = 0
        Me.rb4.Text = "Diciembre"
        Me.rb4.UseVisualStyleBackColor = False
        '
        'rb3
        '
        Me.rb3.BackColor = System.Drawing.Color.Transparent
        Me.rb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb3.ForeColor = System.Drawing.Color.Black
        Me.rb3.Location = New System.Drawing.Point(109, 36)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(104, 20)
        Me.rb3.TabIndex = 0
        Me.rb3.Text = "Septiembre"
        Me.rb3.UseVisualStyleBackColor = False
        '
        'rb2
        '
        Me.rb2.BackColor = System.Drawing.Color.Transparent
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.ForeColor = System.Drawing.Color.Black
        Me.rb2.Location = New System.Drawing.Point(18, 62)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(88, 20)
        Me.rb2.TabIndex = 0
        Me.rb2.Text = "Junio"
        Me.rb2.UseVisualStyleBackColor = False
        '
        'rb1
        '
        Me.rb1.BackColor = System.Drawing.Color.Transparent
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.ForeColor = System.Drawing.Color.Black
        Me.rb1.Location = New System.Drawing.Point(18, 36)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(88, 20)
        Me.rb1.TabIndex = 0
        Me.rb1.Text = "Marzo"
        Me.rb1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label11.Location = New System.Drawing.Point(4, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(210, 27)
        Me.Label11.TabIndex = 594
        Me.Label11.Text = "Escoja Trimestre"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'un01
        '
        Appearance8.BackColor = System.Drawing.Color.PowderBlue
        Me.un01.Appearance = Appearance8
        Me.un01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un01.Location = New System.Drawing.Point(706, 40)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(85, 21)
        Me.un01.SpinIncrement = 0R
        Me.un01.TabIndex = 4
        Me.un01.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un02
        '
        Appearance9.BackColor = System.Drawing.Color.PowderBlue
        Me.un02.Appearance = Appearance9
        Me.un02.Location = New System.Drawing.Point(706, 67)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(85, 21)
        Me.un02.SpinIncrement = 0R
        Me.un02.TabIndex = 9
        Me.un02.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un03
        '
        Appearance10.BackColor = System.Drawing.Color.PowderBlue
        Me.un03.Appearance = Appearance10
        Me.un03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un03.Location = New System.Drawing.Point(706, 94)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(85, 21)
        Me.un03.SpinIncrement = 0R
        Me.un03.TabIndex = 14
        Me.un03.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un04
        '
        Appearance11.BackColor = System.Drawing.Color.PowderBlue
        Me.un04.Appearance = Appearance11
        Me.un04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un04.Location = New System.Drawing.Point(706, 121)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(85, 21)
        Me.un04.SpinIncrement = 0R
        Me.un04.TabIndex = 19
        Me.un04.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un05
        '
        Appearance12.BackColor = System.Drawing.Color.PowderBlue
        Me.un05.Appearance = Appearance12
        Me.un05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un05.Location = New System.Drawing.Point(706, 148)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(85, 21)
        Me.un05.SpinIncrement = 0R
        Me.un05.TabIndex = 24
        Me.un05.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un06
        '
        Appearance13.BackColor = System.Drawing.Color.PowderBlue
        Me.un06.Appearance = Appearance13
        Me.un06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un06.Location = New System.Drawing.Point(706, 175)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(85, 21)
        Me.un06.SpinIncrement = 0R
        Me.un06.TabIndex = 29
        Me.un06.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un07
        '
        Appearance14.BackColor = System.Drawing.Color.PowderBlue
        Me.un07.Appearance = Appearance14
        Me.un07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un07.Location = New System.Drawing.Point(706, 202)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(85, 21)
        Me.un07.SpinIncrement = 0R
        Me.un07.TabIndex = 34
        Me.un07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un08
        '
        Appearance15.BackColor = System.Drawing.Color.PowderBlue
        Me.un08.Appearance = Appearance15
        Me.un08.Location = New System.Drawing.Point(706, 229)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(85, 21)
        Me.un08.SpinIncrement = 0R
        Me.un08.TabIndex = 39
        Me.un08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un09
        '
        Appearance16.BackColor = System.Drawing.Color.PowderBlue
        Me.un09.Appearance = Appearance16
        Me.un09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un09.Location = New System.Drawing.Point(706, 256)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(85, 21)
        Me.un09.SpinIncrement = 0R
        Me.un09.TabIndex = 44
        Me.un09.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un10
        '
        Appearance17.BackColor = System.Drawing.Color.PowderBlue
        Me.un10.Appearance = Appearance17
        Me.un10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un10.Location = New System.Drawing.Point(706, 283)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.Size = New System.Drawing.Size(85, 21)
        Me.un10.SpinIncrement = 0R
        Me.un10.TabIndex = 49
        Me.un10.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un11
        '
        Appearance18.BackColor = System.Drawing.Color.PowderBlue
        Me.un11.Appearance = Appearance18
        Me.un11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un11.Location = New System.Drawing.Point(706, 310)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.Size = New System.Drawing.Size(85, 21)
        Me.un11.SpinIncrement = 0R
        Me.un11.TabIndex = 54
        Me.un11.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un12
        '
        Appearance19.BackColor = System.Drawing.Color.PowderBlue
        Me.un12.Appearance = Appearance19
        Me.un12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un12.Location = New System.Drawing.Point(706, 337)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(85, 21)
        Me.un12.SpinIncrement = 0R
        Me.un12.TabIndex = 59
        Me.un12.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un13
        '
        Appearance20.BackColor = System.Drawing.Color.PowderBlue
        Me.un13.Appearance = Appearance20
        Me.un13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un13.Location = New System.Drawing.Point(706, 364)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(85, 21)
        Me.un13.SpinIncrement = 0R
        Me.un13.TabIndex = 64
        Me.un13.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un14
        '
        Appearance21.BackColor = System.Drawing.Color.PowderBlue
        Me.un14.Appearance = Appearance21
        Me.un14.Location = New System.Drawing.Point(706, 391)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(85, 21)
        Me.un14.SpinIncrement = 0R
        Me.un14.TabIndex = 69
        Me.un14.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un15
        '
        Appearance22.BackColor = System.Drawing.Color.PowderBlue
        Me.un15.Appearance = Appearance22
        Me.un15.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un15.Location = New System.Drawing.Point(706, 418)
        Me.un15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un15.Name = "un15"
        Me.un15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un15.Size = New System.Drawing.Size(85, 21)
        Me.un15.SpinIncrement = 0R
        Me.un15.TabIndex = 74
        Me.un15.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un16
        '
        Appearance23.BackColor = System.Drawing.Color.PowderBlue
        Me.un16.Appearance = Appearance23
        Me.un16.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un16.Location = New System.Drawing.Point(706, 445)
        Me.un16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un16.Name = "un16"
        Me.un16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un16.Size = New System.Drawing.Size(85, 21)
        Me.un16.SpinIncrement = 0R
        Me.un16.TabIndex = 79
        Me.un16.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un17
        '
        Appearance24.BackColor = System.Drawing.Color.LightGreen
        Me.un17.Appearance = Appearance24
        Me.un17.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.ScenicRibbon
        Me.un17.Location = New System.Drawing.Point(706, 472)
        Me.un17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un17.Name = "un17"
        Me.un17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.un17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un17.Size = New System.Drawing.Size(85, 21)
        Me.un17.TabIndex = 602
        Me.un17.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un17.TabStop = False
        '
        'ub2
        '
        Appearance25.BackColor = System.Drawing.Color.GreenYellow
        Appearance25.BackColor2 = System.Drawing.Color.Green
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance25.FontData.BoldAsString = "False"
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance25
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.ub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance26.BackColorDisabled = System.Drawing.Color.Silver
        Appearance26.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub2.HotTrackAppearance = Appearance26
        Me.ub2.Location = New System.Drawing.Point(866, 622)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(104, 32)
        Me.ub2.TabIndex = 590
        Me.ub2.TabStop = False
        Me.ub2.Text = "Cerrar Forma"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'tbNB01
        '
        Me.tbNB01.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB01.Location = New System.Drawing.Point(282, 39)
        Me.tbNB01.MaxLength = 30
        Me.tbNB01.Name = "tbNB01"
        Me.tbNB01.Size = New System.Drawing.Size(300, 22)
        Me.tbNB01.TabIndex = 2
        Me.tbNB01.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk01
        '
        Me.tbCk01.BackColor = System.Drawing.Color.Beige
        Me.tbCk01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk01.Location = New System.Drawing.Point(589, 39)
        Me.tbCk01.MaxLength = 25
        Me.tbCk01.Name = "tbCk01"
        Me.tbCk01.Size = New System.Drawing.Size(108, 22)
        Me.tbCk01.TabIndex = 3
        Me.tbCk01.Tag = ""
        Me.tbCk01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB02
        '
        Me.tbNB02.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB02.Location = New System.Drawing.Point(282, 66)
        Me.tbNB02.MaxLength = 30
        Me.tbNB02.Name = "tbNB02"
        Me.tbNB02.Size = New System.Drawing.Size(300, 22)
        Me.tbNB02.TabIndex = 7
        Me.tbNB02.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk02
        '
        Me.tbCk02.BackColor = System.Drawing.Color.Beige
        Me.tbCk02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk02.Location = New System.Drawing.Point(589, 66)
        Me.tbCk02.MaxLength = 25
        Me.tbCk02.Name = "tbCk02"
        Me.tbCk02.Size = New System.Drawing.Size(108, 22)
        Me.tbCk02.TabIndex = 8
        Me.tbCk02.Tag = ""
        Me.tbCk02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB03
        '
        Me.tbNB03.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB03.Location = New System.Drawing.Point(282, 93)
        Me.tbNB03.MaxLength = 30
        Me.tbNB03.Name = "tbNB03"
        Me.tbNB03.Size = New System.Drawing.Size(300, 22)
        Me.tbNB03.TabIndex = 12
        Me.tbNB03.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk03
        '
        Me.tbCk03.BackColor = System.Drawing.Color.Beige
        Me.tbCk03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk03.Location = New System.Drawing.Point(589, 93)
        Me.tbCk03.MaxLength = 25
        Me.tbCk03.Name = "tbCk03"
        Me.tbCk03.Size = New System.Drawing.Size(108, 22)
        Me.tbCk03.TabIndex = 13
        Me.tbCk03.Tag = ""
        Me.tbCk03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB04
        '
        Me.tbNB04.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB04.Location = New System.Drawing.Point(282, 120)
        Me.tbNB04.MaxLength = 30
        Me.tbNB04.Name = "tbNB04"
        Me.tbNB04.Size = New System.Drawing.Size(300, 22)
        Me.tbNB04.TabIndex = 17
        Me.tbNB04.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk04
        '
        Me.tbCk04.BackColor = System.Drawing.Color.Beige
        Me.tbCk04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk04.Location = New System.Drawing.Point(589, 120)
        Me.tbCk04.MaxLength = 25
        Me.tbCk04.Name = "tbCk04"
        Me.tbCk04.Size = New System.Drawing.Size(108, 22)
        Me.tbCk04.TabIndex = 18
        Me.tbCk04.Tag = ""
        Me.tbCk04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB05
        '
        Me.tbNB05.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB05.Location = New System.Drawing.Point(282, 147)
        Me.tbNB05.MaxLength = 30
        Me.tbNB05.Name = "tbNB05"
        Me.tbNB05.Size = New System.Drawing.Size(300, 22)
        Me.tbNB05.TabIndex = 22
        Me.tbNB05.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk05
        '
        Me.tbCk05.BackColor = System.Drawing.Color.Beige
        Me.tbCk05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk05.Location = New System.Drawing.Point(589, 147)
        Me.tbCk05.MaxLength = 25
        Me.tbCk05.Name = "tbCk05"
        Me.tbCk05.Size = New System.Drawing.Size(108, 22)
        Me.tbCk05.TabIndex = 23
        Me.tbCk05.Tag = ""
        Me.tbCk05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB06
        '
        Me.tbNB06.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB06.Location = New System.Drawing.Point(282, 174)
        Me.tbNB06.MaxLength = 30
        Me.tbNB06.Name = "tbNB06"
        Me.tbNB06.Size = New System.Drawing.Size(300, 22)
        Me.tbNB06.TabIndex = 27
        Me.tbNB06.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk06
        '
        Me.tbCk06.BackColor = System.Drawing.Color.Beige
        Me.tbCk06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk06.Location = New System.Drawing.Point(589, 174)
        Me.tbCk06.MaxLength = 25
        Me.tbCk06.Name = "tbCk06"
        Me.tbCk06.Size = New System.Drawing.Size(108, 22)
        Me.tbCk06.TabIndex = 28
        Me.tbCk06.Tag = ""
        Me.tbCk06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB07
        '
        Me.tbNB07.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB07.Location = New System.Drawing.Point(282, 201)
        Me.tbNB07.MaxLength = 30
        Me.tbNB07.Name = "tbNB07"
        Me.tbNB07.Size = New System.Drawing.Size(300, 22)
        Me.tbNB07.TabIndex = 32
        Me.tbNB07.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB08
        '
        Me.tbNB08.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB08.Location = New System.Drawing.Point(282, 228)
        Me.tbNB08.MaxLength = 30
        Me.tbNB08.Name = "tbNB08"
        Me.tbNB08.Size = New System.Drawing.Size(300, 22)
        Me.tbNB08.TabIndex = 37
        Me.tbNB08.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB09
        '
        Me.tbNB09.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB09.Location = New System.Drawing.Point(282, 255)
        Me.tbNB09.MaxLength = 30
        Me.tbNB09.Name = "tbNB09"
        Me.tbNB09.Size = New System.Drawing.Size(300, 22)
        Me.tbNB09.TabIndex = 42
        Me.tbNB09.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB10
        '
        Me.tbNB10.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB10.Location = New System.Drawing.Point(282, 282)
        Me.tbNB10.MaxLength = 30
        Me.tbNB10.Name = "tbNB10"
        Me.tbNB10.Size = New System.Drawing.Size(300, 22)
        Me.tbNB10.TabIndex = 47
        Me.tbNB10.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB11
        '
        Me.tbNB11.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB11.Location = New System.Drawing.Point(282, 309)
        Me.tbNB11.MaxLength = 30
        Me.tbNB11.Name = "tbNB11"
        Me.tbNB11.Size = New System.Drawing.Size(300, 22)
        Me.tbNB11.TabIndex = 52
        Me.tbNB11.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB12
        '
        Me.tbNB12.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB12.Location = New System.Drawing.Point(282, 336)
        Me.tbNB12.MaxLength = 30
        Me.tbNB12.Name = "tbNB12"
        Me.tbNB12.Size = New System.Drawing.Size(300, 22)
        Me.tbNB12.TabIndex = 57
        Me.tbNB12.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk07
        '
        Me.tbCk07.BackColor = System.Drawing.Color.Beige
        Me.tbCk07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk07.Location = New System.Drawing.Point(589, 201)
        Me.tbCk07.MaxLength = 25
        Me.tbCk07.Name = "tbCk07"
        Me.tbCk07.Size = New System.Drawing.Size(108, 22)
        Me.tbCk07.TabIndex = 33
        Me.tbCk07.Tag = ""
        Me.tbCk07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk08
        '
        Me.tbCk08.BackColor = System.Drawing.Color.Beige
        Me.tbCk08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk08.Location = New System.Drawing.Point(589, 228)
        Me.tbCk08.MaxLength = 25
        Me.tbCk08.Name = "tbCk08"
        Me.tbCk08.Size = New System.Drawing.Size(108, 22)
        Me.tbCk08.TabIndex = 38
        Me.tbCk08.Tag = ""
        Me.tbCk08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk09
        '
        Me.tbCk09.BackColor = System.Drawing.Color.Beige
        Me.tbCk09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk09.Location = New System.Drawing.Point(589, 255)
        Me.tbCk09.MaxLength = 25
        Me.tbCk09.Name = "tbCk09"
        Me.tbCk09.Size = New System.Drawing.Size(108, 22)
        Me.tbCk09.TabIndex = 43
        Me.tbCk09.Tag = ""
        Me.tbCk09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk10
        '
        Me.tbCk10.BackColor = System.Drawing.Color.Beige
        Me.tbCk10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk10.Location = New System.Drawing.Point(589, 282)
        Me.tbCk10.MaxLength = 25
        Me.tbCk10.Name = "tbCk10"
        Me.tbCk10.Size = New System.Drawing.Size(108, 22)
        Me.tbCk10.TabIndex = 48
        Me.tbCk10.Tag = ""
        Me.tbCk10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk11
        '
        Me.tbCk11.BackColor = System.Drawing.Color.Beige
        Me.tbCk11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk11.Location = New System.Drawing.Point(589, 309)
        Me.tbCk11.MaxLength = 25
        Me.tbCk11.Name = "tbCk11"
        Me.tbCk11.Size = New System.Drawing.Size(108, 22)
        Me.tbCk11.TabIndex = 53
        Me.tbCk11.Tag = ""
        Me.tbCk11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk12
        '
        Me.tbCk12.BackColor = System.Drawing.Color.Beige
        Me.tbCk12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk12.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk12.Location = New System.Drawing.Point(589, 336)
        Me.tbCk12.MaxLength = 25
        Me.tbCk12.Name = "tbCk12"
        Me.tbCk12.Size = New System.Drawing.Size(108, 22)
        Me.tbCk12.TabIndex = 58
        Me.tbCk12.Tag = ""
        Me.tbCk12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbNB13
        '
        Me.tbNB13.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB13.Location = New System.Drawing.Point(282, 363)
        Me.tbNB13.MaxLength = 30
        Me.tbNB13.Name = "tbNB13"
        Me.tbNB13.Size = New System.Drawing.Size(300, 22)
        Me.tbNB13.TabIndex = 62
        Me.tbNB13.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB14
        '
        Me.tbNB14.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB14.Location = New System.Drawing.Point(282, 390)
        Me.tbNB14.MaxLength = 30
        Me.tbNB14.Name = "tbNB14"
        Me.tbNB14.Size = New System.Drawing.Size(300, 22)
        Me.tbNB14.TabIndex = 67
        Me.tbNB14.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB15
        '
        Me.tbNB15.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB15.Location = New System.Drawing.Point(282, 417)
        Me.tbNB15.MaxLength = 30
        Me.tbNB15.Name = "tbNB15"
        Me.tbNB15.Size = New System.Drawing.Size(300, 22)
        Me.tbNB15.TabIndex = 72
        Me.tbNB15.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbNB16
        '
        Me.tbNB16.BackColor = System.Drawing.Color.FloralWhite
        Me.tbNB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNB16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNB16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNB16.Location = New System.Drawing.Point(282, 444)
        Me.tbNB16.MaxLength = 30
        Me.tbNB16.Name = "tbNB16"
        Me.tbNB16.Size = New System.Drawing.Size(300, 22)
        Me.tbNB16.TabIndex = 77
        Me.tbNB16.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbCk13
        '
        Me.tbCk13.BackColor = System.Drawing.Color.Beige
        Me.tbCk13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk13.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk13.Location = New System.Drawing.Point(589, 363)
        Me.tbCk13.MaxLength = 25
        Me.tbCk13.Name = "tbCk13"
        Me.tbCk13.Size = New System.Drawing.Size(108, 22)
        Me.tbCk13.TabIndex = 63
        Me.tbCk13.Tag = ""
        Me.tbCk13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk14
        '
        Me.tbCk14.BackColor = System.Drawing.Color.Beige
        Me.tbCk14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk14.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk14.Location = New System.Drawing.Point(589, 390)
        Me.tbCk14.MaxLength = 25
        Me.tbCk14.Name = "tbCk14"
        Me.tbCk14.Size = New System.Drawing.Size(108, 22)
        Me.tbCk14.TabIndex = 68
        Me.tbCk14.Tag = ""
        Me.tbCk14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk15
        '
        Me.tbCk15.BackColor = System.Drawing.Color.Beige
        Me.tbCk15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk15.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk15.Location = New System.Drawing.Point(589, 417)
        Me.tbCk15.MaxLength = 25
        Me.tbCk15.Name = "tbCk15"
        Me.tbCk15.Size = New System.Drawing.Size(108, 22)
        Me.tbCk15.TabIndex = 73
        Me.tbCk15.Tag = ""
        Me.tbCk15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbCk16
        '
        Me.tbCk16.BackColor = System.Drawing.Color.Beige
        Me.tbCk16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCk16.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCk16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCk16.Location = New System.Drawing.Point(589, 444)
        Me.tbCk16.MaxLength = 25
        Me.tbCk16.Name = "tbCk16"
        Me.tbCk16.Size = New System.Drawing.Size(108, 22)
        Me.tbCk16.TabIndex = 78
        Me.tbCk16.Tag = ""
        Me.tbCk16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cb01
        '
        Me.cb01.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb01.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb01.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb01.BackColor = System.Drawing.Color.Beige
        Me.cb01.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb01.Location = New System.Drawing.Point(179, 40)
        Me.cb01.MaxDropDownItems = 12
        Me.cb01.MaxLength = 10
        Me.cb01.Name = "cb01"
        Me.cb01.Size = New System.Drawing.Size(97, 21)
        Me.cb01.TabIndex = 1
        '
        'cb02
        '
        Me.cb02.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb02.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb02.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb02.BackColor = System.Drawing.Color.Beige
        Me.cb02.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb02.Location = New System.Drawing.Point(179, 67)
        Me.cb02.MaxDropDownItems = 12
        Me.cb02.MaxLength = 10
        Me.cb02.Name = "cb02"
        Me.cb02.Size = New System.Drawing.Size(97, 21)
        Me.cb02.TabIndex = 6
        '
        'cb03
        '
        Me.cb03.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb03.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb03.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb03.BackColor = System.Drawing.Color.Beige
        Me.cb03.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb03.Location = New System.Drawing.Point(179, 94)
        Me.cb03.MaxDropDownItems = 12
        Me.cb03.MaxLength = 10
        Me.cb03.Name = "cb03"
        Me.cb03.Size = New System.Drawing.Size(97, 21)
        Me.cb03.TabIndex = 11
        '
        'cb04
        '
        Me.cb04.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb04.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb04.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb04.BackColor = System.Drawing.Color.Beige
        Me.cb04.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb04.Location = New System.Drawing.Point(179, 121)
        Me.cb04.MaxDropDownItems = 12
        Me.cb04.MaxLength = 10
        Me.cb04.Name = "cb04"
        Me.cb04.Size = New System.Drawing.Size(97, 21)
        Me.cb04.TabIndex = 16
        '
        'cb05
        '
        Me.cb05.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb05.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb05.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb05.BackColor = System.Drawing.Color.Beige
        Me.cb05.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb05.Location = New System.Drawing.Point(179, 148)
        Me.cb05.MaxDropDownItems = 12
        Me.cb05.MaxLength = 10
        Me.cb05.Name = "cb05"
        Me.cb05.Size = New System.Drawing.Size(97, 21)
        Me.cb05.TabIndex = 21
        '
        'cb06
        '
        Me.cb06.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb06.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb06.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb06.BackColor = System.Drawing.Color.Beige
        Me.cb06.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb06.Location = New System.Drawing.Point(179, 175)
        Me.cb06.MaxDropDownItems = 12
        Me.cb06.MaxLength = 10
        Me.cb06.Name = "cb06"
        Me.cb06.Size = New System.Drawing.Size(97, 21)
        Me.cb06.TabIndex = 26
        '
        'cb07
        '
        Me.cb07.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb07.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb07.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb07.BackColor = System.Drawing.Color.Beige
        Me.cb07.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb07.Location = New System.Drawing.Point(179, 202)
        Me.cb07.MaxDropDownItems = 12
        Me.cb07.MaxLength = 10
        Me.cb07.Name = "cb07"
        Me.cb07.Size = New System.Drawing.Size(97, 21)
        Me.cb07.TabIndex = 31
        '
        'cb08
        '
        Me.cb08.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb08.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb08.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb08.BackColor = System.Drawing.Color.Beige
        Me.cb08.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb08.Location = New System.Drawing.Point(179, 229)
        Me.cb08.MaxDropDownItems = 12
        Me.cb08.MaxLength = 10
        Me.cb08.Name = "cb08"
        Me.cb08.Size = New System.Drawing.Size(97, 21)
        Me.cb08.TabIndex = 36
        '
        'cb09
        '
        Me.cb09.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb09.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb09.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb09.BackColor = System.Drawing.Color.Beige
        Me.cb09.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb09.Location = New System.Drawing.Point(179, 256)
        Me.cb09.MaxDropDownItems = 12
        Me.cb09.MaxLength = 10
        Me.cb09.Name = "cb09"
        Me.cb09.Size = New System.Drawing.Size(97, 21)
        Me.cb09.TabIndex = 41
        '
        'cb10
        '
        Me.cb10.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb10.BackColor = System.Drawing.Color.Beige
        Me.cb10.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb10.Location = New System.Drawing.Point(179, 283)
        Me.cb10.MaxDropDownItems = 12
        Me.cb10.MaxLength = 10
        Me.cb10.Name = "cb10"
        Me.cb10.Size = New System.Drawing.Size(97, 21)
        Me.cb10.TabIndex = 46
        '
        'cb11
        '
        Me.cb11.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb11.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb11.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb11.BackColor = System.Drawing.Color.Beige
        Me.cb11.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb11.Location = New System.Drawing.Point(179, 310)
        Me.cb11.MaxDropDownItems = 12
        Me.cb11.MaxLength = 10
        Me.cb11.Name = "cb11"
        Me.cb11.Size = New System.Drawing.Size(97, 21)
        Me.cb11.TabIndex = 51
        '
        'cb12
        '
        Me.cb12.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb12.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb12.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb12.BackColor = System.Drawing.Color.Beige
        Me.cb12.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb12.Location = New System.Drawing.Point(179, 337)
        Me.cb12.MaxDropDownItems = 12
        Me.cb12.MaxLength = 10
        Me.cb12.Name = "cb12"
        Me.cb12.Size = New System.Drawing.Size(97, 21)
        Me.cb12.TabIndex = 56
        '
        'cb13
        '
        Me.cb13.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb13.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb13.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb13.BackColor = System.Drawing.Color.Beige
        Me.cb13.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb13.Location = New System.Drawing.Point(179, 364)
        Me.cb13.MaxDropDownItems = 12
        Me.cb13.MaxLength = 10
        Me.cb13.Name = "cb13"
        Me.cb13.Size = New System.Drawing.Size(97, 21)
        Me.cb13.TabIndex = 61
        '
        'cb14
        '
        Me.cb14.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb14.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb14.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb14.BackColor = System.Drawing.Color.Beige
        Me.cb14.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb14.Location = New System.Drawing.Point(179, 391)
        Me.cb14.MaxDropDownItems = 12
        Me.cb14.MaxLength = 10
        Me.cb14.Name = "cb14"
        Me.cb14.Size = New System.Drawing.Size(97, 21)
        Me.cb14.TabIndex = 66
        '
        'cb15
        '
        Me.cb15.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb15.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb15.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb15.BackColor = System.Drawing.Color.Beige
        Me.cb15.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb15.Location = New System.Drawing.Point(179, 418)
        Me.cb15.MaxDropDownItems = 12
        Me.cb15.MaxLength = 10
        Me.cb15.Name = "cb15"
        Me.cb15.Size = New System.Drawing.Size(97, 21)
        Me.cb15.TabIndex = 71
        '
        'cb16
        '
        Me.cb16.AutoCompleteCustomSource.AddRange(New String() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb16.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cb16.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cb16.BackColor = System.Drawing.Color.Beige
        Me.cb16.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.cb16.Location = New System.Drawing.Point(179, 445)
        Me.cb16.MaxDropDownItems = 12
        Me.cb16.MaxLength = 10
        Me.cb16.Name = "cb16"
        Me.cb16.Size = New System.Drawing.Size(97, 21)
        Me.cb16.TabIndex = 76
        '
        'ub3
        '
        Appearance27.BackColor = System.Drawing.Color.Gold
        Appearance27.BackColor2 = System.Drawing.Color.Yellow
        Appearance27.BackColorDisabled = System.Drawing.Color.Silver
        Appearance27.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance27.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance27
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance28.BackColorDisabled = System.Drawing.Color.Silver
        Appearance28.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub3.HotTrackAppearance = Appearance28
        Me.ub3.Location = New System.Drawing.Point(866, 113)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(104, 32)
        Me.ub3.TabIndex = 590
        Me.ub3.TabStop = False
        Me.ub3.Text = "Reset Pantalla"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub4
        '
        Appearance29.BackColor = System.Drawing.Color.Gold
        Appearance29.BackColor2 = System.Drawing.Color.Yellow
        Appearance29.BackColorDisabled = System.Drawing.Color.Silver
        Appearance29.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance29
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance30.BackColorDisabled = System.Drawing.Color.Silver
        Appearance30.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub4.HotTrackAppearance = Appearance30
        Me.ub4.Location = New System.Drawing.Point(866, 496)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(104, 44)
        Me.ub4.TabIndex = 590
        Me.ub4.TabStop = False
        Me.ub4.Text = "Salvar Pagos Entrados"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'mFec01
        '
        Me.mFec01.BackColor = System.Drawing.Color.Beige
        Me.mFec01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec01.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec01.Location = New System.Drawing.Point(88, 40)
        Me.mFec01.Mask = "##/##/####"
        Me.mFec01.Name = "mFec01"
        Me.mFec01.Size = New System.Drawing.Size(85, 20)
        Me.mFec01.TabIndex = 0
        Me.mFec01.Tag = "Entre la Fecha de Impresión"
        Me.mFec01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec01.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec02
        '
        Me.mFec02.BackColor = System.Drawing.Color.Beige
        Me.mFec02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec02.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec02.Location = New System.Drawing.Point(88, 67)
        Me.mFec02.Mask = "##/##/####"
        Me.mFec02.Name = "mFec02"
        Me.mFec02.Size = New System.Drawing.Size(85, 20)
        Me.mFec02.TabIndex = 5
        Me.mFec02.Tag = "Entre la Fecha de Impresión"
        Me.mFec02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec02.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec03
        '
        Me.mFec03.BackColor = System.Drawing.Color.Beige
        Me.mFec03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec03.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec03.Location = New System.Drawing.Point(88, 94)
        Me.mFec03.Mask = "##/##/####"
        Me.mFec03.Name = "mFec03"
        Me.mFec03.Size = New System.Drawing.Size(85, 20)
        Me.mFec03.TabIndex = 10
        Me.mFec03.Tag = "Entre la Fecha de Impresión"
        Me.mFec03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec03.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec04
        '
        Me.mFec04.BackColor = System.Drawing.Color.Beige
        Me.mFec04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec04.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec04.Location = New System.Drawing.Point(88, 121)
        Me.mFec04.Mask = "##/##/####"
        Me.mFec04.Name = "mFec04"
        Me.mFec04.Size = New System.Drawing.Size(85, 20)
        Me.mFec04.TabIndex = 15
        Me.mFec04.Tag = "Entre la Fecha de Impresión"
        Me.mFec04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec04.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec05
        '
        Me.mFec05.BackColor = System.Drawing.Color.Beige
        Me.mFec05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec05.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec05.Location = New System.Drawing.Point(88, 148)
        Me.mFec05.Mask = "##/##/####"
        Me.mFec05.Name = "mFec05"
        Me.mFec05.Size = New System.Drawing.Size(85, 20)
        Me.mFec05.TabIndex = 20
        Me.mFec05.Tag = "Entre la Fecha de Impresión"
        Me.mFec05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec05.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec06
        '
        Me.mFec06.BackColor = System.Drawing.Color.Beige
        Me.mFec06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec06.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec06.Location = New System.Drawing.Point(88, 175)
        Me.mFec06.Mask = "##/##/####"
        Me.mFec06.Name = "mFec06"
        Me.mFec06.Size = New System.Drawing.Size(85, 20)
        Me.mFec06.TabIndex = 25
        Me.mFec06.Tag = "Entre la Fecha de Impresión"
        Me.mFec06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec06.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec07
        '
        Me.mFec07.BackColor = System.Drawing.Color.Beige
        Me.mFec07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec07.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec07.Location = New System.Drawing.Point(88, 202)
        Me.mFec07.Mask = "##/##/####"
        Me.mFec07.Name = "mFec07"
        Me.mFec07.Size = New System.Drawing.Size(85, 20)
        Me.mFec07.TabIndex = 30
        Me.mFec07.Tag = "Entre la Fecha de Impresión"
        Me.mFec07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec07.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec08
        '
        Me.mFec08.BackColor = System.Drawing.Color.Beige
        Me.mFec08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec08.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec08.Location = New System.Drawing.Point(88, 229)
        Me.mFec08.Mask = "##/##/####"
        Me.mFec08.Name = "mFec08"
        Me.mFec08.Size = New System.Drawing.Size(85, 20)
        Me.mFec08.TabIndex = 35
        Me.mFec08.Tag = "Entre la Fecha de Impresión"
        Me.mFec08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec08.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec09
        '
        Me.mFec09.BackColor = System.Drawing.Color.Beige
        Me.mFec09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec09.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec09.Location = New System.Drawing.Point(88, 256)
        Me.mFec09.Mask = "##/##/####"
        Me.mFec09.Name = "mFec09"
        Me.mFec09.Size = New System.Drawing.Size(85, 20)
        Me.mFec09.TabIndex = 40
        Me.mFec09.Tag = "Entre la Fecha de Impresión"
        Me.mFec09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec09.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec10
        '
        Me.mFec10.BackColor = System.Drawing.Color.Beige
        Me.mFec10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec10.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec10.Location = New System.Drawing.Point(88, 283)
        Me.mFec10.Mask = "##/##/####"
        Me.mFec10.Name = "mFec10"
        Me.mFec10.Size = New System.Drawing.Size(85, 20)
        Me.mFec10.TabIndex = 45
        Me.mFec10.Tag = "Entre la Fecha de Impresión"
        Me.mFec10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec10.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec11
        '
        Me.mFec11.BackColor = System.Drawing.Color.Beige
        Me.mFec11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec11.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec11.Location = New System.Drawing.Point(88, 310)
        Me.mFec11.Mask = "##/##/####"
        Me.mFec11.Name = "mFec11"
        Me.mFec11.Size = New System.Drawing.Size(85, 20)
        Me.mFec11.TabIndex = 50
        Me.mFec11.Tag = "Entre la Fecha de Impresión"
        Me.mFec11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec11.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec12
        '
        Me.mFec12.BackColor = System.Drawing.Color.Beige
        Me.mFec12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec12.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec12.Location = New System.Drawing.Point(88, 337)
        Me.mFec12.Mask = "##/##/####"
        Me.mFec12.Name = "mFec12"
        Me.mFec12.Size = New System.Drawing.Size(85, 20)
        Me.mFec12.TabIndex = 55
        Me.mFec12.Tag = "Entre la Fecha de Impresión"
        Me.mFec12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec12.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec13
        '
        Me.mFec13.BackColor = System.Drawing.Color.Beige
        Me.mFec13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec13.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec13.Location = New System.Drawing.Point(88, 364)
        Me.mFec13.Mask = "##/##/####"
        Me.mFec13.Name = "mFec13"
        Me.mFec13.Size = New System.Drawing.Size(85, 20)
        Me.mFec13.TabIndex = 60
        Me.mFec13.Tag = "Entre la Fecha de Impresión"
        Me.mFec13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec13.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec14
        '
        Me.mFec14.BackColor = System.Drawing.Color.Beige
        Me.mFec14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec14.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec14.Location = New System.Drawing.Point(88, 391)
        Me.mFec14.Mask = "##/##/####"
        Me.mFec14.Name = "mFec14"
        Me.mFec14.Size = New System.Drawing.Size(85, 20)
        Me.mFec14.TabIndex = 65
        Me.mFec14.Tag = "Entre la Fecha de Impresión"
        Me.mFec14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec14.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec15
        '
        Me.mFec15.BackColor = System.Drawing.Color.Beige
        Me.mFec15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec15.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec15.Location = New System.Drawing.Point(88, 418)
        Me.mFec15.Mask = "##/##/####"
        Me.mFec15.Name = "mFec15"
        Me.mFec15.Size = New System.Drawing.Size(85, 20)
        Me.mFec15.TabIndex = 70
        Me.mFec15.Tag = "Entre la Fecha de Impresión"
        Me.mFec15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec15.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFec16
        '
        Me.mFec16.BackColor = System.Drawing.Color.Beige
        Me.mFec16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFec16.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFec16.Location = New System.Drawing.Point(88, 445)
        Me.mFec16.Mask = "##/##/####"
        Me.mFec16.Name = "mFec16"
        Me.mFec16.Size = New System.Drawing.Size(85, 20)
        Me.mFec16.TabIndex = 75
        Me.mFec16.Tag = "Entre la Fecha de Impresión"
        Me.mFec16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFec16.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ub20
        '
        Appearance31.BackColor = System.Drawing.Color.Gold
        Appearance31.BackColor2 = System.Drawing.Color.Yellow
        Appearance31.BackColorDisabled = System.Drawing.Color.Silver
        Appearance31.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance31.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance31.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub20.Appearance = Appearance31
        Me.ub20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance32.BackColorDisabled = System.Drawing.Color.Silver
        Appearance32.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub20.HotTrackAppearance = Appearance32
        Me.ub20.Location = New System.Drawing.Point(797, 39)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(26, 22)
        Me.ub20.TabIndex = 590
        Me.ub20.TabStop = False
        Me.ub20.Text = "ok"
        Me.ub20.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub21
        '
        Appearance33.BackColor = System.Drawing.Color.Gold
        Appearance33.BackColor2 = System.Drawing.Color.Yellow
        Appearance33.BackColorDisabled = System.Drawing.Color.Silver
        Appearance33.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance33.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub21.Appearance = Appearance33
        Me.ub21.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance34.BackColorDisabled = System.Drawing.Color.Silver
        Appearance34.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance34.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub21.HotTrackAppearance = Appearance34
        Me.ub21.Location = New System.Drawing.Point(797, 66)
        Me.ub21.Name = "ub21"
        Me.ub21.Size = New System.Drawing.Size(26, 22)
        Me.ub21.TabIndex = 590
        Me.ub21.TabStop = False
        Me.ub21.Text = "ok"
        Me.ub21.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub22
        '
        Appearance35.BackColor = System.Drawing.Color.Gold
        Appearance35.BackColor2 = System.Drawing.Color.Yellow
        Appearance35.BackColorDisabled = System.Drawing.Color.Silver
        Appearance35.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance35.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub22.Appearance = Appearance35
        Me.ub22.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance36.BackColorDisabled = System.Drawing.Color.Silver
        Appearance36.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub22.HotTrackAppearance = Appearance36
        Me.ub22.Location = New System.Drawing.Point(797, 93)
        Me.ub22.Name = "ub22"
        Me.ub22.Size = New System.Drawing.Size(26, 22)
        Me.ub22.TabIndex = 590
        Me.ub22.TabStop = False
        Me.ub22.Text = "ok"
        Me.ub22.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub23
        '
        Appearance37.BackColor = System.Drawing.Color.Gold
        Appearance37.BackColor2 = System.Drawing.Color.Yellow
        Appearance37.BackColorDisabled = System.Drawing.Color.Silver
        Appearance37.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub23.Appearance = Appearance37
        Me.ub23.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance38.BackColorDisabled = System.Drawing.Color.Silver
        Appearance38.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub23.HotTrackAppearance = Appearance38
        Me.ub23.Location = New System.Drawing.Point(797, 120)
        Me.ub23.Name = "ub23"
        Me.ub23.Size = New System.Drawing.Size(26, 22)
        Me.ub23.TabIndex = 590
        Me.ub23.TabStop = False
        Me.ub23.Text = "ok"
        Me.ub23.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub24
        '
        Appearance39.BackColor = System.Drawing.Color.Gold
        Appearance39.BackColor2 = System.Drawing.Color.Yellow
        Appearance39.BackColorDisabled = System.Drawing.Color.Silver
        Appearance39.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance39.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub24.Appearance = Appearance39
        Me.ub24.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance40.BackColorDisabled = System.Drawing.Color.Silver
        Appearance40.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub24.HotTrackAppearance = Appearance40
        Me.ub24.Location = New System.Drawing.Point(797, 147)
        Me.ub24.Name = "ub24"
        Me.ub24.Size = New System.Drawing.Size(26, 22)
        Me.ub24.TabIndex = 590
        Me.ub24.TabStop = False
        Me.ub24.Text = "ok"
        Me.ub24.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub25
        '
        Appearance41.BackColor = System.Drawing.Color.Gold
        Appearance41.BackColor2 = System.Drawing.Color.Yellow
        Appearance41.BackColorDisabled = System.Drawing.Color.Silver
        Appearance41.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance41.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub25.Appearance = Appearance41
        Me.ub25.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance42.BackColorDisabled = System.Drawing.Color.Silver
        Appearance42.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub25.HotTrackAppearance = Appearance42
        Me.ub25.Location = New System.Drawing.Point(797, 174)
        Me.ub25.Name = "ub25"
        Me.ub25.Size = New System.Drawing.Size(26, 22)
        Me.ub25.TabIndex = 590
        Me.ub25.TabStop = False
        Me.ub25.Text = "ok"
        Me.ub25.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub26
        '
        Appearance43.BackColor = System.Drawing.Color.Gold
        Appearance43.BackColor2 = System.Drawing.Color.Yellow
        Appearance43.BackColorDisabled = System.Drawing.Color.Silver
        Appearance43.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub26.Appearance = Appearance43
        Me.ub26.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance44.BackColorDisabled = System.Drawing.Color.Silver
        Appearance44.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub26.HotTrackAppearance = Appearance44
        Me.ub26.Location = New System.Drawing.Point(797, 201)
        Me.ub26.Name = "ub26"
        Me.ub26.Size = New System.Drawing.Size(26, 22)
        Me.ub26.TabIndex = 590
        Me.ub26.TabStop = False
        Me.ub26.Text = "ok"
        Me.ub26.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub27
        '
        Appearance45.BackColor = System.Drawing.Color.Gold
        Appearance45.BackColor2 = System.Drawing.Color.Yellow
        Appearance45.BackColorDisabled = System.Drawing.Color.Silver
        Appearance45.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub27.Appearance = Appearance45
        Me.ub27.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance46.BackColorDisabled = System.Drawing.Color.Silver
        Appearance46.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub27.HotTrackAppearance = Appearance46
        Me.ub27.Location = New System.Drawing.Point(797, 228)
        Me.ub27.Name = "ub27"
        Me.ub27.Size = New System.Drawing.Size(26, 22)
        Me.ub27.TabIndex = 590
        Me.ub27.TabStop = False
        Me.ub27.Text = "ok"
        Me.ub27.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub28
        '
        Appearance47.BackColor = System.Drawing.Color.Gold
        Appearance47.BackColor2 = System.Drawing.Color.Yellow
        Appearance47.BackColorDisabled = System.Drawing.Color.Silver
        Appearance47.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance47.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance47.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub28.Appearance = Appearance47
        Me.ub28.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance48.BackColorDisabled = System.Drawing.Color.Silver
        Appearance48.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance48.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub28.HotTrackAppearance = Appearance48
        Me.ub28.Location = New System.Drawing.Point(797, 255)
        Me.ub28.Name = "ub28"
        Me.ub28.Size = New System.Drawing.Size(26, 22)
        Me.ub28.TabIndex = 590
        Me.ub28.TabStop = False
        Me.ub28.Text = "ok"
        Me.ub28.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub29
        '
        Appearance49.BackColor = System.Drawing.Color.Gold
        Appearance49.BackColor2 = System.Drawing.Color.Yellow
        Appearance49.BackColorDisabled = System.Drawing.Color.Silver
        Appearance49.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance49.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance49.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub29.Appearance = Appearance49
        Me.ub29.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance50.BackColorDisabled = System.Drawing.Color.Silver
        Appearance50.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub29.HotTrackAppearance = Appearance50
        Me.ub29.Location = New System.Drawing.Point(797, 282)
        Me.ub29.Name = "ub29"
        Me.ub29.Size = New System.Drawing.Size(26, 22)
        Me.ub29.TabIndex = 590
        Me.ub29.TabStop = False
        Me.ub29.Text = "ok"
        Me.ub29.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub30
        '
        Appearance51.BackColor = System.Drawing.Color.Gold
        Appearance51.BackColor2 = System.Drawing.Color.Yellow
        Appearance51.BackColorDisabled = System.Drawing.Color.Silver
        Appearance51.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance51.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub30.Appearance = Appearance51
        Me.ub30.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance52.BackColorDisabled = System.Drawing.Color.Silver
        Appearance52.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub30.HotTrackAppearance = Appearance52
        Me.ub30.Location = New System.Drawing.Point(797, 309)
        Me.ub30.Name = "ub30"
        Me.ub30.Size = New System.Drawing.Size(26, 22)
        Me.ub30.TabIndex = 590
        Me.ub30.TabStop = False
        Me.ub30.Text = "ok"
        Me.ub30.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub31
        '
        Appearance53.BackColor = System.Drawing.Color.Gold
        Appearance53.BackColor2 = System.Drawing.Color.Yellow
        Appearance53.BackColorDisabled = System.Drawing.Color.Silver
        Appearance53.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance53.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance53.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub31.Appearance = Appearance53
        Me.ub31.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance54.BackColorDisabled = System.Drawing.Color.Silver
        Appearance54.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance54.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub31.HotTrackAppearance = Appearance54
        Me.ub31.Location = New System.Drawing.Point(797, 336)
        Me.ub31.Name = "ub31"
        Me.ub31.Size = New System.Drawing.Size(26, 22)
        Me.ub31.TabIndex = 590
        Me.ub31.TabStop = False
        Me.ub31.Text = "ok"
        Me.ub31.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub32
        '
        Appearance55.BackColor = System.Drawing.Color.Gold
        Appearance55.BackColor2 = System.Drawing.Color.Yellow
        Appearance55.BackColorDisabled = System.Drawing.Color.Silver
        Appearance55.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance55.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance55.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub32.Appearance = Appearance55
        Me.ub32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance56.BackColorDisabled = System.Drawing.Color.Silver
        Appearance56.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub32.HotTrackAppearance = Appearance56
        Me.ub32.Location = New System.Drawing.Point(797, 363)
        Me.ub32.Name = "ub32"
        Me.ub32.Size = New System.Drawing.Size(26, 22)
        Me.ub32.TabIndex = 590
        Me.ub32.TabStop = False
        Me.ub32.Text = "ok"
        Me.ub32.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub33
        '
        Appearance57.BackColor = System.Drawing.Color.Gold
        Appearance57.BackColor2 = System.Drawing.Color.Yellow
        Appearance57.BackColorDisabled = System.Drawing.Color.Silver
        Appearance57.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance57.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub33.Appearance = Appearance57
        Me.ub33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance58.BackColorDisabled = System.Drawing.Color.Silver
        Appearance58.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance58.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub33.HotTrackAppearance = Appearance58
        Me.ub33.Location = New System.Drawing.Point(797, 390)
        Me.ub33.Name = "ub33"
        Me.ub33.Size = New System.Drawing.Size(26, 22)
        Me.ub33.TabIndex = 590
        Me.ub33.TabStop = False
        Me.ub33.Text = "ok"
        Me.ub33.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub34
        '
        Appearance59.BackColor = System.Drawing.Color.Gold
        Appearance59.BackColor2 = System.Drawing.Color.Yellow
        Appearance59.BackColorDisabled = System.Drawing.Color.Silver
        Appearance59.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance59.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance59.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub34.Appearance = Appearance59
        Me.ub34.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance60.BackColorDisabled = System.Drawing.Color.Silver
        Appearance60.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub34.HotTrackAppearance = Appearance60
        Me.ub34.Location = New System.Drawing.Point(797, 417)
        Me.ub34.Name = "ub34"
        Me.ub34.Size = New System.Drawing.Size(26, 22)
        Me.ub34.TabIndex = 590
        Me.ub34.TabStop = False
        Me.ub34.Text = "ok"
        Me.ub34.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub35
        '
        Appearance61.BackColor = System.Drawing.Color.Gold
        Appearance61.BackColor2 = System.Drawing.Color.Yellow
        Appearance61.BackColorDisabled = System.Drawing.Color.Silver
        Appearance61.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance61.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub35.Appearance = Appearance61
        Me.ub35.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance62.BackColorDisabled = System.Drawing.Color.Silver
        Appearance62.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub35.HotTrackAppearance = Appearance62
        Me.ub35.Location = New System.Drawing.Point(797, 444)
        Me.ub35.Name = "ub35"
        Me.ub35.Size = New System.Drawing.Size(26, 22)
        Me.ub35.TabIndex = 590
        Me.ub35.TabStop = False
        Me.ub35.Text = "ok"
        Me.ub35.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub40
        '
        Appearance63.BackColor = System.Drawing.Color.Gold
        Appearance63.BackColor2 = System.Drawing.Color.Yellow
        Appearance63.BackColorDisabled = System.Drawing.Color.Silver
        Appearance63.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance63.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance63.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub40.Appearance = Appearance63
        Me.ub40.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance64.BackColorDisabled = System.Drawing.Color.Silver
        Appearance64.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub40.HotTrackAppearance = Appearance64
        Me.ub40.Location = New System.Drawing.Point(27, 174)
        Me.ub40.Name = "ub40"
        Me.ub40.Size = New System.Drawing.Size(26, 22)
        Me.ub40.TabIndex = 590
        Me.ub40.TabStop = False
        Me.ub40.Text = "ok"
        Me.ub40.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub45
        '
        Appearance65.BackColor = System.Drawing.Color.Gold
        Appearance65.BackColor2 = System.Drawing.Color.Yellow
        Appearance65.BackColorDisabled = System.Drawing.Color.Silver
        Appearance65.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance65.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance65.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub45.Appearance = Appearance65
        Me.ub45.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance66.BackColorDisabled = System.Drawing.Color.Silver
        Appearance66.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance66.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub45.HotTrackAppearance = Appearance66
        Me.ub45.Location = New System.Drawing.Point(27, 309)
        Me.ub45.Name = "ub45"
        Me.ub45.Size = New System.Drawing.Size(26, 22)
        Me.ub45.TabIndex = 590
        Me.ub45.TabStop = False
        Me.ub45.Text = "ok"
        Me.ub45.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub36
        '
        Appearance67.BackColor = System.Drawing.Color.Gold
        Appearance67.BackColor2 = System.Drawing.Color.Yellow
        Appearance67.BackColorDisabled = System.Drawing.Color.Silver
        Appearance67.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance67.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance67.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub36.Appearance = Appearance67
        Me.ub36.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance68.BackColorDisabled = System.Drawing.Color.Silver
        Appearance68.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub36.HotTrackAppearance = Appearance68
        Me.ub36.Location = New System.Drawing.Point(27, 66)
        Me.ub36.Name = "ub36"
        Me.ub36.Size = New System.Drawing.Size(26, 22)
        Me.ub36.TabIndex = 590
        Me.ub36.TabStop = False
        Me.ub36.Text = "ok"
        Me.ub36.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub41
        '
        Appearance69.BackColor = System.Drawing.Color.Gold
        Appearance69.BackColor2 = System.Drawing.Color.Yellow
        Appearance69.BackColorDisabled = System.Drawing.Color.Silver
        Appearance69.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance69.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub41.Appearance = Appearance69
        Me.ub41.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance70.BackColorDisabled = System.Drawing.Color.Silver
        Appearance70.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance70.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub41.HotTrackAppearance = Appearance70
        Me.ub41.Location = New System.Drawing.Point(27, 201)
        Me.ub41.Name = "ub41"
        Me.ub41.Size = New System.Drawing.Size(26, 22)
        Me.ub41.TabIndex = 590
        Me.ub41.TabStop = False
        Me.ub41.Text = "ok"
        Me.ub41.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub46
        '
        Appearance71.BackColor = System.Drawing.Color.Gold
        Appearance71.BackColor2 = System.Drawing.Color.Yellow
        Appearance71.BackColorDisabled = System.Drawing.Color.Silver
        Appearance71.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance71.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance71.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub46.Appearance = Appearance71
        Me.ub46.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance72.BackColorDisabled = System.Drawing.Color.Silver
        Appearance72.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance72.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub46.HotTrackAppearance = Appearance72
        Me.ub46.Location = New System.Drawing.Point(27, 336)
        Me.ub46.Name = "ub46"
        Me.ub46.Size = New System.Drawing.Size(26, 22)
        Me.ub46.TabIndex = 590
        Me.ub46.TabStop = False
        Me.ub46.Text = "ok"
        Me.ub46.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub37
        '
        Appearance73.BackColor = System.Drawing.Color.Gold
        Appearance73.BackColor2 = System.Drawing.Color.Yellow
        Appearance73.BackColorDisabled = System.Drawing.Color.Silver
        Appearance73.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance73.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance73.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub37.Appearance = Appearance73
        Me.ub37.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance74.BackColorDisabled = System.Drawing.Color.Silver
        Appearance74.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub37.HotTrackAppearance = Appearance74
        Me.ub37.Location = New System.Drawing.Point(27, 93)
        Me.ub37.Name = "ub37"
        Me.ub37.Size = New System.Drawing.Size(26, 22)
        Me.ub37.TabIndex = 590
        Me.ub37.TabStop = False
        Me.ub37.Text = "ok"
        Me.ub37.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub42
        '
        Appearance75.BackColor = System.Drawing.Color.Gold
        Appearance75.BackColor2 = System.Drawing.Color.Yellow
        Appearance75.BackColorDisabled = System.Drawing.Color.Silver
        Appearance75.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance75.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub42.Appearance = Appearance75
        Me.ub42.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance76.BackColorDisabled = System.Drawing.Color.Silver
        Appearance76.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance76.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub42.HotTrackAppearance = Appearance76
        Me.ub42.Location = New System.Drawing.Point(27, 228)
        Me.ub42.Name = "ub42"
        Me.ub42.Size = New System.Drawing.Size(26, 22)
        Me.ub42.TabIndex = 590
        Me.ub42.TabStop = False
        Me.ub42.Text = "ok"
        Me.ub42.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub47
        '
        Appearance77.BackColor = System.Drawing.Color.Gold
        Appearance77.BackColor2 = System.Drawing.Color.Yellow
        Appearance77.BackColorDisabled = System.Drawing.Color.Silver
        Appearance77.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance77.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance77.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub47.Appearance = Appearance77
        Me.ub47.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance78.BackColorDisabled = System.Drawing.Color.Silver
        Appearance78.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance78.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub47.HotTrackAppearance = Appearance78
        Me.ub47.Location = New System.Drawing.Point(27, 363)
        Me.ub47.Name = "ub47"
        Me.ub47.Size = New System.Drawing.Size(26, 22)
        Me.ub47.TabIndex = 590
        Me.ub47.TabStop = False
        Me.ub47.Text = "ok"
        Me.ub47.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub38
        '
        Appearance79.BackColor = System.Drawing.Color.Gold
        Appearance79.BackColor2 = System.Drawing.Color.Yellow
        Appearance79.BackColorDisabled = System.Drawing.Color.Silver
        Appearance79.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance79.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance79.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub38.Appearance = Appearance79
        Me.ub38.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance80.BackColorDisabled = System.Drawing.Color.Silver
        Appearance80.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance80.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub38.HotTrackAppearance = Appearance80
        Me.ub38.Location = New System.Drawing.Point(27, 120)
        Me.ub38.Name = "ub38"
        Me.ub38.Size = New System.Drawing.Size(26, 22)
        Me.ub38.TabIndex = 590
        Me.ub38.TabStop = False
        Me.ub38.Text = "ok"
        Me.ub38.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub43
        '
        Appearance81.BackColor = System.Drawing.Color.Gold
        Appearance81.BackColor2 = System.Drawing.Color.Yellow
        Appearance81.BackColorDisabled = System.Drawing.Color.Silver
        Appearance81.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance81.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance81.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub43.Appearance = Appearance81
        Me.ub43.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance82.BackColorDisabled = System.Drawing.Color.Silver
        Appearance82.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub43.HotTrackAppearance = Appearance82
        Me.ub43.Location = New System.Drawing.Point(27, 255)
        Me.ub43.Name = "ub43"
        Me.ub43.Size = New System.Drawing.Size(26, 22)
        Me.ub43.TabIndex = 590
        Me.ub43.TabStop = False
        Me.ub43.Text = "ok"
        Me.ub43.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub48
        '
        Appearance83.BackColor = System.Drawing.Color.Gold
        Appearance83.BackColor2 = System.Drawing.Color.Yellow
        Appearance83.BackColorDisabled = System.Drawing.Color.Silver
        Appearance83.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance83.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance83.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub48.Appearance = Appearance83
        Me.ub48.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance84.BackColorDisabled = System.Drawing.Color.Silver
        Appearance84.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub48.HotTrackAppearance = Appearance84
        Me.ub48.Location = New System.Drawing.Point(27, 390)
        Me.ub48.Name = "ub48"
        Me.ub48.Size = New System.Drawing.Size(26, 22)
        Me.ub48.TabIndex = 590
        Me.ub48.TabStop = False
        Me.ub48.Text = "ok"
        Me.ub48.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub39
        '
        Appearance85.BackColor = System.Drawing.Color.Gold
        Appearance85.BackColor2 = System.Drawing.Color.Yellow
        Appearance85.BackColorDisabled = System.Drawing.Color.Silver
        Appearance85.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance85.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance85.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub39.Appearance = Appearance85
        Me.ub39.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance86.BackColorDisabled = System.Drawing.Color.Silver
        Appearance86.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub39.HotTrackAppearance = Appearance86
        Me.ub39.Location = New System.Drawing.Point(27, 147)
        Me.ub39.Name = "ub39"
        Me.ub39.Size = New System.Drawing.Size(26, 22)
        Me.ub39.TabIndex = 590
        Me.ub39.TabStop = False
        Me.ub39.Text = "ok"
        Me.ub39.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub44
        '
        Appearance87.BackColor = System.Drawing.Color.Gold
        Appearance87.BackColor2 = System.Drawing.Color.Yellow
        Appearance87.BackColorDisabled = System.Drawing.Color.Silver
        Appearance87.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance87.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance87.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub44.Appearance = Appearance87
        Me.ub44.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance88.BackColorDisabled = System.Drawing.Color.Silver
        Appearance88.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub44.HotTrackAppearance = Appearance88
        Me.ub44.Location = New System.Drawing.Point(27, 282)
        Me.ub44.Name = "ub44"
        Me.ub44.Size = New System.Drawing.Size(26, 22)
        Me.ub44.TabIndex = 590
        Me.ub44.TabStop = False
        Me.ub44.Text = "ok"
        Me.ub44.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub49
        '
        Appearance89.BackColor = System.Drawing.Color.Gold
        Appearance89.BackColor2 = System.Drawing.Color.Yellow
        Appearance89.BackColorDisabled = System.Drawing.Color.Silver
        Appearance89.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance89.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance89.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub49.Appearance = Appearance89
        Me.ub49.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance90.BackColorDisabled = System.Drawing.Color.Silver
        Appearance90.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub49.HotTrackAppearance = Appearance90
        Me.ub49.Location = New System.Drawing.Point(27, 417)
        Me.ub49.Name = "ub49"
        Me.ub49.Size = New System.Drawing.Size(26, 22)
        Me.ub49.TabIndex = 590
        Me.ub49.TabStop = False
        Me.ub49.Text = "ok"
        Me.ub49.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Me.mFec16)
        Me.Panel1.Controls.Add(Me.mFec12)
        Me.Panel1.Controls.Add(Me.mFec15)
        Me.Panel1.Controls.Add(Me.mFec11)
        Me.Panel1.Controls.Add(Me.mFec14)
        Me.Panel1.Controls.Add(Me.mFec10)
        Me.Panel1.Controls.Add(Me.mFec13)
        Me.Panel1.Controls.Add(Me.mFec09)
        Me.Panel1.Controls.Add(Me.mFec08)
        Me.Panel1.Controls.Add(Me.mFec07)
        Me.Panel1.Controls.Add(Me.mFec06)
        Me.Panel1.Controls.Add(Me.mFec05)
        Me.Panel1.Controls.Add(Me.mFec04)
        Me.Panel1.Controls.Add(Me.mFec03)
        Me.Panel1.Controls.Add(Me.mFec02)
        Me.Panel1.Controls.Add(Me.mFec01)
        Me.Panel1.Controls.Add(Me.cb16)
        Me.Panel1.Controls.Add(Me.cb12)
        Me.Panel1.Controls.Add(Me.cb08)
        Me.Panel1.Controls.Add(Me.cb04)
        Me.Panel1.Controls.Add(Me.cb15)
        Me.Panel1.Controls.Add(Me.cb11)
        Me.Panel1.Controls.Add(Me.cb07)
        Me.Panel1.Controls.Add(Me.cb03)
        Me.Panel1.Controls.Add(Me.cb14)
        Me.Panel1.Controls.Add(Me.cb10)
        Me.Panel1.Controls.Add(Me.cb06)
        Me.Panel1.Controls.Add(Me.cb02)
        Me.Panel1.Controls.Add(Me.cb13)
        Me.Panel1.Controls.Add(Me.cb09)
        Me.Panel1.Controls.Add(Me.cb05)
        Me.Panel1.Controls.Add(Me.cb01)
        Me.Panel1.Controls.Add(Me.tbCk16)
        Me.Panel1.Controls.Add(Me.tbCk12)
        Me.Panel1.Controls.Add(Me.tbCk06)
        Me.Panel1.Controls.Add(Me.tbCk15)
        Me.Panel1.Controls.Add(Me.tbCk11)
        Me.Panel1.Controls.Add(Me.tbCk05)
        Me.Panel1.Controls.Add(Me.tbCk14)
        Me.Panel1.Controls.Add(Me.tbCk10)
        Me.Panel1.Controls.Add(Me.tbCk04)
        Me.Panel1.Controls.Add(Me.tbCk13)
        Me.Panel1.Controls.Add(Me.tbCk09)
        Me.Panel1.Controls.Add(Me.tbCk03)
        Me.Panel1.Controls.Add(Me.tbCk08)
        Me.Panel1.Controls.Add(Me.tbCk02)
        Me.Panel1.Controls.Add(Me.tbCk07)
        Me.Panel1.Controls.Add(Me.tbCk01)
        Me.Panel1.Controls.Add(Me.tbNB16)
        Me.Panel1.Controls.Add(Me.tbNB12)
        Me.Panel1.Controls.Add(Me.tbNB06)
        Me.Panel1.Controls.Add(Me.tbNB15)
        Me.Panel1.Controls.Add(Me.tbNB11)
        Me.Panel1.Controls.Add(Me.tbNB05)
        Me.Panel1.Controls.Add(Me.tbNB14)
        Me.Panel1.Controls.Add(Me.tbNB10)
        Me.Panel1.Controls.Add(Me.tbNB04)
        Me.Panel1.Controls.Add(Me.tbNB13)
        Me.Panel1.Controls.Add(Me.tbNB09)
        Me.Panel1.Controls.Add(Me.tbNB03)
        Me.Panel1.Controls.Add(Me.tbNB08)
        Me.Panel1.Controls.Add(Me.tbNB02)
        Me.Panel1.Controls.Add(Me.tbNB07)
        Me.Panel1.Controls.Add(Me.tbNB01)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Label12)
        Me.Panel1.Controls.Add(Label9)
        Me.Panel1.Controls.Add(Label16)
        Me.Panel1.Controls.Add(Label13)
        Me.Panel1.Controls.Add(Label15)
        Me.Panel1.Controls.Add(Me.un17)
        Me.Panel1.Controls.Add(Me.un12)
        Me.Panel1.Controls.Add(Me.un06)
        Me.Panel1.Controls.Add(Me.un11)
        Me.Panel1.Controls.Add(Me.un05)
        Me.Panel1.Controls.Add(Me.un16)
        Me.Panel1.Controls.Add(Me.un10)
        Me.Panel1.Controls.Add(Me.un04)
        Me.Panel1.Controls.Add(Me.un15)
        Me.Panel1.Controls.Add(Me.un09)
        Me.Panel1.Controls.Add(Me.un03)
        Me.Panel1.Controls.Add(Me.un14)
        Me.Panel1.Controls.Add(Me.un08)
        Me.Panel1.Controls.Add(Me.un02)
        Me.Panel1.Controls.Add(Me.un13)
        Me.Panel1.Controls.Add(Me.un07)
        Me.Panel1.Controls.Add(Me.un01)
        Me.Panel1.Controls.Add(Label84)
        Me.Panel1.Controls.Add(Me.ub35)
        Me.Panel1.Controls.Add(Me.ub49)
        Me.Panel1.Controls.Add(Me.ub34)
        Me.Panel1.Controls.Add(Me.ub44)
        Me.Panel1.Controls.Add(Me.ub29)
        Me.Panel1.Controls.Add(Me.ub39)
        Me.Panel1.Controls.Add(Me.ub24)
        Me.Panel1.Controls.Add(Me.ub48)
        Me.Panel1.Controls.Add(Me.ub33)
        Me.Panel1.Controls.Add(Me.ub43)
        Me.Panel1.Controls.Add(Me.ub28)
        Me.Panel1.Controls.Add(Me.ub38)
        Me.Panel1.Controls.Add(Me.ub23)
        Me.Panel1.Controls.Add(Me.ub47)
        Me.Panel1.Controls.Add(Me.ub32)
        Me.Panel1.Controls.Add(Me.ub42)
        Me.Panel1.Controls.Add(Me.ub27)
        Me.Panel1.Controls.Add(Me.ub37)
        Me.Panel1.Controls.Add(Me.ub22)
        Me.Panel1.Controls.Add(Me.ub46)
        Me.Panel1.Controls.Add(Me.ub31)
        Me.Panel1.Controls.Add(Me.ub41)
        Me.Panel1.Controls.Add(Me.ub26)
        Me.Panel1.Controls.Add(Me.ub36)
        Me.Panel1.Controls.Add(Me.ub21)
        Me.Panel1.Controls.Add(Me.ub45)
        Me.Panel1.Controls.Add(Me.ub30)
        Me.Panel1.Controls.Add(Me.ub40)
        Me.Panel1.Controls.Add(Me.ub25)
        Me.Panel1.Controls.Add(Me.ub20)
        Me.Panel1.Controls.Add(Label69)
        Me.Panel1.Controls.Add(Label68)
        Me.Panel1.Controls.Add(Label67)
        Me.Panel1.Controls.Add(Label66)
        Me.Panel1.Controls.Add(Label65)
        Me.Panel1.Controls.Add(Label43)
        Me.Panel1.Controls.Add(Label41)
        Me.Panel1.Controls.Add(Label25)
        Me.Panel1.Controls.Add(Label24)
        Me.Panel1.Controls.Add(Label23)
        Me.Panel1.Controls.Add(Label18)
        Me.Panel1.Controls.Add(Label8)
        Me.Panel1.Controls.Add(Label7)
        Me.Panel1.Controls.Add(Label31)
        Me.Panel1.Controls.Add(Label28)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(28, 155)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(830, 503)
        Me.Panel1.TabIndex = 618
        '
        'ub5
        '
        Appearance91.BackColor = System.Drawing.Color.Gold
        Appearance91.BackColor2 = System.Drawing.Color.Yellow
        Appearance91.BackColorDisabled = System.Drawing.Color.Silver
        Appearance91.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance91.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance91.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance91
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance92.BackColorDisabled = System.Drawing.Color.Silver
        Appearance92.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.BackHatchStyle = Infragistics.Win.BackHatchStyle.Horizontal
        Me.ub5.HotTrackAppearance = Appearance92
        Me.ub5.Location = New System.Drawing.Point(866, 278)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(104, 32)
        Me.ub5.TabIndex = 590
        Me.ub5.TabStop = False
        Me.ub5.Text = "Imprimir Pagos"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ContribucionesPagMen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(982, 662)
        Me.ControlBox = False
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ContribucionesPagMen"
        Me.ShowInTaskbar = False
        Me.Text = "Pagos Mensuales"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
