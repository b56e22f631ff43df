Partial Class ContribucionesDesInc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Label22 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContribucionesDesInc))
        Dim Label70 As System.Windows.Forms.Label
        Dim Label73 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub1 = New Infragistics.Win.Misc.UltraButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rbT4 = New System.Windows.Forms.RadioButton
        Me.rbT3 = New System.Windows.Forms.RadioButton
        Me.rbT2 = New System.Windows.Forms.RadioButton
        Me.rbT1 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label77 = New System.Windows.Forms.Label
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ck2 = New System.Windows.Forms.CheckBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rbE3 = New System.Windows.Forms.RadioButton
        Me.tbNumPtin = New System.Windows.Forms.TextBox
        Me.rbE2 = New System.Windows.Forms.RadioButton
        Me.rbE1 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbF1 = New System.Windows.Forms.RadioButton
        Me.rbF2 = New System.Windows.Forms.RadioButton
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox
        Me.tbDuenoRep = New System.Windows.Forms.TextBox
        Me.tbDuenoTit = New System.Windows.Forms.TextBox
        Me.tbPerPos = New System.Windows.Forms.TextBox
        Me.tbPerCont = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ck1 = New System.Windows.Forms.CheckBox
        Me.ub4 = New Infragistics.Win.Misc.UltraButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rbA4 = New System.Windows.Forms.RadioButton
        Me.rbA3 = New System.Windows.Forms.RadioButton
        Me.rbA2 = New System.Windows.Forms.RadioButton
        Me.rbA1 = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.mNum1 = New System.Windows.Forms.MaskedTextBox
        Me.mNum2 = New System.Windows.Forms.MaskedTextBox
        Me.mNum3 = New System.Windows.Forms.MaskedTextBox
        Me.mNum4 = New System.Windows.Forms.MaskedTextBox
        Me.ck3 = New System.Windows.Forms.CheckBox
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ck4 = New System.Windows.Forms.CheckBox
        Me.ck5 = New System.Windows.Forms.CheckBox
        Me.ck6 = New System.Windows.Forms.CheckBox
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ub2 = New Infragistics.Win.Misc.UltraButton
        Me.lbNumFed = New System.Windows.Forms.Label
        Me.lbNumEst = New System.Windows.Forms.Label
        Me.ck7 = New System.Windows.Forms.CheckBox
        Me.ck8 = New System.Windows.Forms.CheckBox
        Me.mNum5 = New System.Windows.Forms.MaskedTextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.ck9 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label42 = New System.Windows.Forms.Label
        Me.ub5 = New Infragistics.Win.Misc.UltraButton
        Me.ub6 = New Infragistics.Win.Misc.UltraButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.tbNumPol = New System.Windows.Forms.TextBox
        Me.un09 = New System.Windows.Forms.TextBox
        Me.un08 = New System.Windows.Forms.TextBox
        Me.unb3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unb2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unb1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ck10 = New System.Windows.Forms.CheckBox
        Me.ub8 = New Infragistics.Win.Misc.UltraButton
        Me.ub7 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Label22 = New System.Windows.Forms.Label
        PictureBox2 = New System.Windows.Forms.PictureBox
        Label70 = New System.Windows.Forms.Label
        Label73 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label27 = New System.Windows.Forms.Label
        Label29 = New System.Windows.Forms.Label
        Label26 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label28 = New System.Windows.Forms.Label
        Label31 = New System.Windows.Forms.Label
        Label32 = New System.Windows.Forms.Label
        Label34 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        Label33 = New System.Windows.Forms.Label
        Label30 = New System.Windows.Forms.Label
        Label36 = New System.Windows.Forms.Label
        Label41 = New System.Windows.Forms.Label
        Label46 = New System.Windows.Forms.Label
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.unb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(478, 16)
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
        'Label70
        '
        Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label70.Location = New System.Drawing.Point(41, 29)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(55, 15)
        Label70.TabIndex = 9
        Label70.Text = "1er Mes"
        Label70.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label73
        '
        Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label73.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label73.Location = New System.Drawing.Point(702, 151)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(179, 15)
        Label73.TabIndex = 9
        Label73.Text = "Total de Salarios Pagados"
        Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.DarkOrchid
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(613, 269)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(135, 15)
        Label1.TabIndex = 9
        Label1.Text = "Aportación Especial"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(17, 85)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(160, 15)
        Label13.TabIndex = 9
        Label13.Text = "Posición"
        Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label15
        '
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label15.Location = New System.Drawing.Point(184, 85)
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
        Label16.Location = New System.Drawing.Point(17, 173)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(160, 15)
        Label16.TabIndex = 9
        Label16.Text = "Título"
        Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label17
        '
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.Location = New System.Drawing.Point(184, 173)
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
        Label19.Location = New System.Drawing.Point(238, 37)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(55, 15)
        Label19.TabIndex = 9
        Label19.Text = "Pin"
        Label19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(102, 29)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(55, 15)
        Label21.TabIndex = 9
        Label21.Text = "2do Mes"
        Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(164, 29)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(55, 15)
        Label27.TabIndex = 9
        Label27.Text = "3er Mes"
        Label27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(523, 110)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(85, 15)
        Label29.TabIndex = 9
        Label29.Text = "Columna A"
        Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label26
        '
        Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label26.Location = New System.Drawing.Point(223, 29)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(85, 15)
        Label26.TabIndex = 9
        Label26.Text = "PROMEDIO"
        Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(614, 110)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(85, 15)
        Label2.TabIndex = 9
        Label2.Text = "Columna B"
        Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Crimson
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(523, 128)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(85, 15)
        Label3.TabIndex = 9
        Label3.Text = "Desempleo"
        Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Crimson
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(614, 128)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(85, 15)
        Label4.TabIndex = 9
        Label4.Text = "Incapacidad"
        Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(702, 178)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(262, 15)
        Label6.TabIndex = 9
        Label6.Text = "Salarios Pagados Sujetos a Contribución"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(523, 206)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(85, 27)
        Label7.TabIndex = 9
        Label7.Text = "Contribución Desempleo"
        Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.Crimson
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(614, 206)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(85, 27)
        Label28.TabIndex = 9
        Label28.Text = "Contribución Incapacidad"
        Label28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label31.Location = New System.Drawing.Point(705, 321)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(137, 15)
        Label31.TabIndex = 9
        Label31.Text = "Contribución a Pagar"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Crimson
        Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label32.Location = New System.Drawing.Point(366, 199)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(73, 34)
        Label32.TabIndex = 9
        Label32.Text = "Porciento Desempleo"
        Label32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Crimson
        Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label34.Location = New System.Drawing.Point(439, 199)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(79, 34)
        Label34.TabIndex = 9
        Label34.Text = "Porciento Incapacidad"
        Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(705, 295)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(262, 15)
        Label8.TabIndex = 9
        Label8.Text = "Crédito Aprobado por el Departamento"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(548, 547)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(310, 37)
        Label12.TabIndex = 603
        Label12.Text = "Nota: El usuario puede someter la planilla de su compañía privada en PDF y nosotr" & _
            "os la programamos"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(248, 111)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(158, 17)
        Label25.TabIndex = 9
        Label25.Text = "Número Patronal Federal:"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(248, 133)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(158, 17)
        Label33.TabIndex = 9
        Label33.Text = "Número Patronal Estatal:"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(309, 13)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(62, 30)
        Label30.TabIndex = 9
        Label30.Text = "Total Emp Mag"
        Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label36.Location = New System.Drawing.Point(165, 254)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(201, 17)
        Label36.TabIndex = 9
        Label36.Text = "Puede Editar estos porcientos>>"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.DarkRed
        Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label41.Location = New System.Drawing.Point(39, 0)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(613, 55)
        Label41.TabIndex = 603
        Label41.Text = "Haga los cambios necesarios" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(las cantidades se retienen si no cambia" & _
            " de trimestre o no sale de la planilla)"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(146, 190)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(201, 17)
        Label46.TabIndex = 9
        Label46.Text = "este es un listview"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(47, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(412, 28)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Planilla Desempleo e Incapacidad"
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
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance1
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub1.HotTrackAppearance = Appearance2
        Me.ub1.Location = New System.Drawing.Point(863, 433)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(104, 32)
        Me.ub1.TabIndex = 590
        Me.ub1.TabStop = False
        Me.ub1.Text = "Mostrar PDF"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(513, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 586
        Me.ComboBox1.TabStop = False
        '
        'UltraButton4
        '
        Appearance3.BackColor = System.Drawing.Color.LightGreen
        Appearance3.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton4.Appearance = Appearance3
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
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
        Appearance4.BackColor = System.Drawing.Color.LightBlue
        Appearance4.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraGroupBox2.Appearance = Appearance4
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.File
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox2.Controls.Add(Me.rbT4)
        Me.UltraGroupBox2.Controls.Add(Me.rbT3)
        Me.UltraGroupBox2.Controls.Add(Me.rbT2)
        Me.UltraGroupBox2.Controls.Add(Me.rbT1)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance5.BorderColor = System.Drawing.Color.White
        Appearance5.BorderColor2 = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox2.HeaderAppearance = Appearance5
        Me.UltraGroupBox2.Location = New System.Drawing.Point(752, 7)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(220, 93)
        Me.UltraGroupBox2.TabIndex = 585
        '
        'rbT4
        '
        Me.rbT4.BackColor = System.Drawing.Color.Transparent
        Me.rbT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT4.ForeColor = System.Drawing.Color.Black
        Me.rbT4.Location = New System.Drawing.Point(109, 62)
        Me.rbT4.Name = "rbT4"
        Me.rbT4.Size = New System.Drawing.Size(102, 20)
        Me.rbT4.TabIndex = 0
        Me.rbT4.Text = "Diciembre"
        Me.rbT4.UseVisualStyleBackColor = False
        '
        'rbT3
        '
        Me.rbT3.BackColor = System.Drawing.Color.Transparent
        Me.rbT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT3.ForeColor = System.Drawing.Color.Black
        Me.rbT3.Location = New System.Drawing.Point(109, 36)
        Me.rbT3.Name = "rbT3"
        Me.rbT3.Size = New System.Drawing.Size(102, 20)
        Me.rbT3.TabIndex = 0
        Me.rbT3.Text = "Septiembre"
        Me.rbT3.UseVisualStyleBackColor = False
        '
        'rbT2
        '
        Me.rbT2.BackColor = System.Drawing.Color.Transparent
        Me.rbT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT2.ForeColor = System.Drawing.Color.Black
        Me.rbT2.Location = New System.Drawing.Point(18, 62)
        Me.rbT2.Name = "rbT2"
        Me.rbT2.Size = New System.Drawing.Size(88, 20)
        Me.rbT2.TabIndex = 0
        Me.rbT2.Text = "Junio"
        Me.rbT2.UseVisualStyleBackColor = False
        '
        'rbT1
        '
        Me.rbT1.BackColor = System.Drawing.Color.Transparent
        Me.rbT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT1.ForeColor = System.Drawing.Color.Black
        Me.rbT1.Location = New System.Drawing.Point(18, 36)
        Me.rbT1.Name = "rbT1"
        Me.rbT1.Size = New System.Drawing.Size(88, 20)
        Me.rbT1.TabIndex = 0
        Me.rbT1.Text = "Marzo"
        Me.rbT1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label11.Location = New System.Drawing.Point(5, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(210, 27)
        Me.Label11.TabIndex = 594
        Me.Label11.Text = "Escoja Trimestre"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'un02
        '
        Appearance6.BackColor = System.Drawing.Color.LightGreen
        Me.un02.Appearance = Appearance6
        Me.un02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un02.Location = New System.Drawing.Point(523, 175)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.ReadOnly = True
        Me.un02.Size = New System.Drawing.Size(85, 21)
        Me.un02.TabIndex = 1
        Me.un02.TabStop = False
        '
        'un06
        '
        Appearance7.BackColor = System.Drawing.Color.LightGreen
        Me.un06.Appearance = Appearance7
        Me.un06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un06.Location = New System.Drawing.Point(614, 175)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.ReadOnly = True
        Me.un06.Size = New System.Drawing.Size(85, 21)
        Me.un06.TabIndex = 3
        Me.un06.TabStop = False
        '
        'un07
        '
        Appearance8.BackColor = System.Drawing.Color.LightGreen
        Me.un07.Appearance = Appearance8
        Me.un07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un07.Location = New System.Drawing.Point(614, 239)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.ReadOnly = True
        Me.un07.Size = New System.Drawing.Size(85, 21)
        Me.un07.TabIndex = 602
        Me.un07.TabStop = False
        '
        'un10
        '
        Appearance9.BackColor = System.Drawing.Color.LightGreen
        Me.un10.Appearance = Appearance9
        Me.un10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un10.Location = New System.Drawing.Point(448, 239)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.MinValue = CType(-100000.0R, Double)
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.ReadOnly = True
        Me.un10.Size = New System.Drawing.Size(60, 21)
        Me.un10.TabIndex = 6
        Me.un10.TabStop = False
        '
        'un01
        '
        Appearance10.BackColor = System.Drawing.Color.LightGreen
        Me.un01.Appearance = Appearance10
        Me.un01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un01.Location = New System.Drawing.Point(523, 148)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.ReadOnly = True
        Me.un01.Size = New System.Drawing.Size(85, 21)
        Me.un01.TabIndex = 0
        Me.un01.TabStop = False
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label77.Location = New System.Drawing.Point(3, 351)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(968, 4)
        Me.Label77.TabIndex = 583
        '
        'un05
        '
        Appearance11.BackColor = System.Drawing.Color.LightGreen
        Me.un05.Appearance = Appearance11
        Me.un05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un05.Location = New System.Drawing.Point(614, 148)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.ReadOnly = True
        Me.un05.Size = New System.Drawing.Size(85, 21)
        Me.un05.TabIndex = 2
        Me.un05.TabStop = False
        '
        'un03
        '
        Appearance12.BackColor = System.Drawing.Color.LightGreen
        Me.un03.Appearance = Appearance12
        Me.un03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un03.Location = New System.Drawing.Point(523, 239)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.ReadOnly = True
        Me.un03.Size = New System.Drawing.Size(85, 21)
        Me.un03.TabIndex = 602
        Me.un03.TabStop = False
        '
        'ck2
        '
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck2.Location = New System.Drawing.Point(41, 87)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(153, 17)
        Me.ck2.TabIndex = 585
        Me.ck2.TabStop = False
        Me.ck2.Text = "Planilla Enmendada"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'UltraGroupBox3
        '
        Appearance13.BackColor = System.Drawing.Color.LightBlue
        Appearance13.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraGroupBox3.Appearance = Appearance13
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.File
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance14.BorderColor = System.Drawing.Color.White
        Appearance14.BorderColor2 = System.Drawing.Color.Transparent
        Appearance14.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox3.HeaderAppearance = Appearance14
        Me.UltraGroupBox3.Location = New System.Drawing.Point(319, 359)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(220, 131)
        Me.UltraGroupBox3.TabIndex = 585
        '
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Location = New System.Drawing.Point(8, 103)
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
        Me.tbNumPtin.Location = New System.Drawing.Point(28, 79)
        Me.tbNumPtin.MaxLength = 25
        Me.tbNumPtin.Name = "tbNumPtin"
        Me.tbNumPtin.Size = New System.Drawing.Size(103, 22)
        Me.tbNumPtin.TabIndex = 0
        Me.tbNumPtin.Tag = "Entre el nombre de la persona de contacto"
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Location = New System.Drawing.Point(8, 59)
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
        Me.rbE1.Location = New System.Drawing.Point(8, 37)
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
        Me.Label5.Location = New System.Drawing.Point(4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 27)
        Me.Label5.TabIndex = 594
        Me.Label5.Text = "Especialista"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbF1
        '
        Me.rbF1.BackColor = System.Drawing.Color.Transparent
        Me.rbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF1.Location = New System.Drawing.Point(4, 38)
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
        Me.rbF2.Location = New System.Drawing.Point(4, 128)
        Me.rbF2.Name = "rbF2"
        Me.rbF2.Size = New System.Drawing.Size(216, 20)
        Me.rbF2.TabIndex = 0
        Me.rbF2.Text = "Imprimir Dueño/Representante"
        Me.rbF2.UseVisualStyleBackColor = False
        '
        'UltraGroupBox4
        '
        Appearance15.BackColor = System.Drawing.Color.LightBlue
        Appearance15.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraGroupBox4.Appearance = Appearance15
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.File
        Me.UltraGroupBox4.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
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
        Appearance16.BorderColor = System.Drawing.Color.White
        Appearance16.BorderColor2 = System.Drawing.Color.Transparent
        Appearance16.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance16
        Me.UltraGroupBox4.Location = New System.Drawing.Point(10, 359)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(300, 226)
        Me.UltraGroupBox4.TabIndex = 585
        '
        'mPerPin
        '
        Me.mPerPin.BackColor = System.Drawing.Color.PowderBlue
        Me.mPerPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mPerPin.Location = New System.Drawing.Point(238, 58)
        Me.mPerPin.Mask = "#####"
        Me.mPerPin.Name = "mPerPin"
        Me.mPerPin.Size = New System.Drawing.Size(55, 22)
        Me.mPerPin.TabIndex = 5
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
        Me.mDuenoTel.Location = New System.Drawing.Point(184, 190)
        Me.mDuenoTel.Mask = "(###)-###-####"
        Me.mDuenoTel.Name = "mDuenoTel"
        Me.mDuenoTel.Size = New System.Drawing.Size(111, 22)
        Me.mDuenoTel.TabIndex = 10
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
        Me.mTelPCont.Location = New System.Drawing.Point(184, 102)
        Me.mTelPCont.Mask = "(###)-###-####"
        Me.mTelPCont.Name = "mTelPCont"
        Me.mTelPCont.Size = New System.Drawing.Size(111, 22)
        Me.mTelPCont.TabIndex = 7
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
        Me.tbDuenoRep.Location = New System.Drawing.Point(17, 148)
        Me.tbDuenoRep.MaxLength = 25
        Me.tbDuenoRep.Name = "tbDuenoRep"
        Me.tbDuenoRep.Size = New System.Drawing.Size(278, 22)
        Me.tbDuenoRep.TabIndex = 8
        Me.tbDuenoRep.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbDuenoTit
        '
        Me.tbDuenoTit.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoTit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoTit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoTit.Location = New System.Drawing.Point(17, 190)
        Me.tbDuenoTit.MaxLength = 20
        Me.tbDuenoTit.Name = "tbDuenoTit"
        Me.tbDuenoTit.Size = New System.Drawing.Size(160, 22)
        Me.tbDuenoTit.TabIndex = 9
        Me.tbDuenoTit.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerPos
        '
        Me.tbPerPos.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerPos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerPos.Location = New System.Drawing.Point(17, 102)
        Me.tbPerPos.MaxLength = 20
        Me.tbPerPos.Name = "tbPerPos"
        Me.tbPerPos.Size = New System.Drawing.Size(160, 22)
        Me.tbPerPos.TabIndex = 6
        Me.tbPerPos.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerCont
        '
        Me.tbPerCont.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerCont.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerCont.Location = New System.Drawing.Point(17, 58)
        Me.tbPerCont.MaxLength = 25
        Me.tbPerCont.Name = "tbPerCont"
        Me.tbPerCont.Size = New System.Drawing.Size(212, 22)
        Me.tbPerCont.TabIndex = 4
        Me.tbPerCont.Tag = "Entre el nombre de la persona de contacto"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label9.Location = New System.Drawing.Point(4, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(292, 27)
        Me.Label9.TabIndex = 594
        Me.Label9.Text = "En la Firma"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ck1
        '
        Me.ck1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(688, 409)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(254, 19)
        Me.ck1.TabIndex = 585
        Me.ck1.TabStop = False
        Me.ck1.Text = "No Añadir Listado de Empleados"
        Me.ck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ub4
        '
        Appearance17.BackColor = System.Drawing.Color.GreenYellow
        Appearance17.BackColor2 = System.Drawing.Color.Green
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance17
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance18.BackColorDisabled = System.Drawing.Color.Silver
        Appearance18.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance18
        Me.ub4.Location = New System.Drawing.Point(863, 544)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(104, 32)
        Me.ub4.TabIndex = 590
        Me.ub4.TabStop = False
        Me.ub4.Text = "Cerrar Forma"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'un04
        '
        Appearance19.BackColor = System.Drawing.Color.LightGreen
        Me.un04.Appearance = Appearance19
        Me.un04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un04.Location = New System.Drawing.Point(523, 266)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.MinValue = CType(-100000.0R, Double)
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.ReadOnly = True
        Me.un04.Size = New System.Drawing.Size(85, 21)
        Me.un04.TabIndex = 602
        Me.un04.TabStop = False
        '
        'UltraGroupBox6
        '
        Appearance20.BackColor = System.Drawing.Color.LightBlue
        Appearance20.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraGroupBox6.Appearance = Appearance20
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.File
        Me.UltraGroupBox6.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox6.Controls.Add(Me.rbA4)
        Me.UltraGroupBox6.Controls.Add(Me.rbA3)
        Me.UltraGroupBox6.Controls.Add(Me.rbA2)
        Me.UltraGroupBox6.Controls.Add(Me.rbA1)
        Me.UltraGroupBox6.Controls.Add(Me.Label23)
        Me.UltraGroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance21.BorderColor = System.Drawing.Color.White
        Appearance21.BorderColor2 = System.Drawing.Color.Transparent
        Appearance21.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox6.HeaderAppearance = Appearance21
        Me.UltraGroupBox6.Location = New System.Drawing.Point(435, 7)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(310, 93)
        Me.UltraGroupBox6.TabIndex = 585
        '
        'rbA4
        '
        Me.rbA4.BackColor = System.Drawing.Color.Transparent
        Me.rbA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA4.ForeColor = System.Drawing.Color.Black
        Me.rbA4.Location = New System.Drawing.Point(163, 61)
        Me.rbA4.Name = "rbA4"
        Me.rbA4.Size = New System.Drawing.Size(119, 20)
        Me.rbA4.TabIndex = 1
        Me.rbA4.Text = "No Aplica"
        Me.rbA4.UseVisualStyleBackColor = False
        '
        'rbA3
        '
        Me.rbA3.BackColor = System.Drawing.Color.Transparent
        Me.rbA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA3.ForeColor = System.Drawing.Color.Black
        Me.rbA3.Location = New System.Drawing.Point(163, 35)
        Me.rbA3.Name = "rbA3"
        Me.rbA3.Size = New System.Drawing.Size(143, 20)
        Me.rbA3.TabIndex = 0
        Me.rbA3.Text = "Cambio Ambas Dir"
        Me.rbA3.UseVisualStyleBackColor = False
        '
        'rbA2
        '
        Me.rbA2.BackColor = System.Drawing.Color.Transparent
        Me.rbA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA2.ForeColor = System.Drawing.Color.Black
        Me.rbA2.Location = New System.Drawing.Point(11, 62)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(142, 20)
        Me.rbA2.TabIndex = 0
        Me.rbA2.Text = "Cambio Dir Postal"
        Me.rbA2.UseVisualStyleBackColor = False
        '
        'rbA1
        '
        Me.rbA1.BackColor = System.Drawing.Color.Transparent
        Me.rbA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA1.ForeColor = System.Drawing.Color.Black
        Me.rbA1.Location = New System.Drawing.Point(11, 36)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(142, 20)
        Me.rbA1.TabIndex = 0
        Me.rbA1.Text = "Cambio Dir Física"
        Me.rbA1.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label23.Location = New System.Drawing.Point(4, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(302, 27)
        Me.Label23.TabIndex = 594
        Me.Label23.Text = "Dirección"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Crimson
        Me.Label20.Location = New System.Drawing.Point(44, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(255, 17)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Número de Empleados en Nómina"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'mNum1
        '
        Me.mNum1.BackColor = System.Drawing.Color.PowderBlue
        Me.mNum1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNum1.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNum1.Location = New System.Drawing.Point(41, 49)
        Me.mNum1.Mask = "####"
        Me.mNum1.Name = "mNum1"
        Me.mNum1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNum1.ReadOnly = True
        Me.mNum1.Size = New System.Drawing.Size(55, 22)
        Me.mNum1.TabIndex = 9
        Me.mNum1.TabStop = False
        Me.mNum1.Tag = ""
        Me.mNum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNum1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mNum2
        '
        Me.mNum2.BackColor = System.Drawing.Color.PowderBlue
        Me.mNum2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNum2.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNum2.Location = New System.Drawing.Point(102, 49)
        Me.mNum2.Mask = "####"
        Me.mNum2.Name = "mNum2"
        Me.mNum2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNum2.ReadOnly = True
        Me.mNum2.Size = New System.Drawing.Size(55, 22)
        Me.mNum2.TabIndex = 10
        Me.mNum2.TabStop = False
        Me.mNum2.Tag = ""
        Me.mNum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNum2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mNum3
        '
        Me.mNum3.BackColor = System.Drawing.Color.PowderBlue
        Me.mNum3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNum3.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNum3.Location = New System.Drawing.Point(164, 49)
        Me.mNum3.Mask = "####"
        Me.mNum3.Name = "mNum3"
        Me.mNum3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNum3.ReadOnly = True
        Me.mNum3.Size = New System.Drawing.Size(55, 22)
        Me.mNum3.TabIndex = 11
        Me.mNum3.TabStop = False
        Me.mNum3.Tag = ""
        Me.mNum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNum3.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mNum4
        '
        Me.mNum4.BackColor = System.Drawing.Color.PowderBlue
        Me.mNum4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNum4.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNum4.Location = New System.Drawing.Point(237, 49)
        Me.mNum4.Mask = "####"
        Me.mNum4.Name = "mNum4"
        Me.mNum4.ReadOnly = True
        Me.mNum4.Size = New System.Drawing.Size(55, 22)
        Me.mNum4.TabIndex = 100
        Me.mNum4.TabStop = False
        Me.mNum4.Tag = ""
        Me.mNum4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNum4.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ck3
        '
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck3.Location = New System.Drawing.Point(41, 110)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(153, 17)
        Me.ck3.TabIndex = 585
        Me.ck3.TabStop = False
        Me.ck3.Text = "Planilla Suplementaria"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'un11
        '
        Appearance22.BackColor = System.Drawing.Color.LightGreen
        Me.un11.Appearance = Appearance22
        Me.un11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un11.Location = New System.Drawing.Point(523, 318)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.MinValue = CType(-100000.0R, Double)
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.ReadOnly = True
        Me.un11.Size = New System.Drawing.Size(85, 21)
        Me.un11.TabIndex = 602
        Me.un11.TabStop = False
        '
        'un12
        '
        Appearance23.BackColor = System.Drawing.Color.LightGreen
        Me.un12.Appearance = Appearance23
        Me.un12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un12.Location = New System.Drawing.Point(616, 318)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.ReadOnly = True
        Me.un12.Size = New System.Drawing.Size(85, 21)
        Me.un12.TabIndex = 602
        Me.un12.TabStop = False
        '
        'ck4
        '
        Me.ck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck4.Location = New System.Drawing.Point(41, 133)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(195, 17)
        Me.ck4.TabIndex = 585
        Me.ck4.TabStop = False
        Me.ck4.Text = "Negocio Descontinuado"
        Me.ck4.UseVisualStyleBackColor = True
        '
        'ck5
        '
        Me.ck5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck5.Location = New System.Drawing.Point(41, 156)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(153, 17)
        Me.ck5.TabIndex = 585
        Me.ck5.TabStop = False
        Me.ck5.Text = "Negocio Vendido"
        Me.ck5.UseVisualStyleBackColor = True
        '
        'ck6
        '
        Me.ck6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck6.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck6.Location = New System.Drawing.Point(41, 179)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(82, 17)
        Me.ck6.TabIndex = 585
        Me.ck6.TabStop = False
        Me.ck6.Text = "Otra"
        Me.ck6.UseVisualStyleBackColor = True
        '
        'un13
        '
        Appearance24.BackColor = System.Drawing.Color.PowderBlue
        Me.un13.Appearance = Appearance24
        Me.un13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un13.Location = New System.Drawing.Point(523, 292)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(85, 21)
        Me.un13.SpinIncrement = CType(0.0R, Double)
        Me.un13.TabIndex = 2
        Me.un13.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un14
        '
        Appearance25.BackColor = System.Drawing.Color.PowderBlue
        Me.un14.Appearance = Appearance25
        Me.un14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.un14.Location = New System.Drawing.Point(614, 292)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(85, 21)
        Me.un14.SpinIncrement = CType(0.0R, Double)
        Me.un14.TabIndex = 3
        Me.un14.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'ub2
        '
        Appearance26.BackColor = System.Drawing.Color.Gold
        Appearance26.BackColor2 = System.Drawing.Color.Yellow
        Appearance26.BackColorDisabled = System.Drawing.Color.Silver
        Appearance26.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance26
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance27.BackColorDisabled = System.Drawing.Color.Silver
        Appearance27.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance27
        Me.ub2.Location = New System.Drawing.Point(754, 494)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(104, 35)
        Me.ub2.TabIndex = 590
        Me.ub2.TabStop = False
        Me.ub2.Text = "Procesar Archivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Texto"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbNumFed
        '
        Me.lbNumFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumFed.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumFed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumFed.Location = New System.Drawing.Point(408, 112)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(90, 15)
        Me.lbNumFed.TabIndex = 9
        Me.lbNumFed.Text = "N"
        Me.lbNumFed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbNumEst
        '
        Me.lbNumEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumEst.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumEst.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumEst.Location = New System.Drawing.Point(408, 134)
        Me.lbNumEst.Name = "lbNumEst"
        Me.lbNumEst.Size = New System.Drawing.Size(90, 15)
        Me.lbNumEst.TabIndex = 9
        Me.lbNumEst.Text = "N"
        Me.lbNumEst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ck7
        '
        Me.ck7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ck7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck7.Location = New System.Drawing.Point(674, 384)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(268, 19)
        Me.ck7.TabIndex = 585
        Me.ck7.TabStop = False
        Me.ck7.Text = "No Imprimir Planilla Desempleo (1er Pág)"
        Me.ck7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck7.UseVisualStyleBackColor = True
        '
        'ck8
        '
        Me.ck8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck8.ForeColor = System.Drawing.Color.Firebrick
        Me.ck8.Location = New System.Drawing.Point(706, 241)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(231, 17)
        Me.ck8.TabIndex = 585
        Me.ck8.TabStop = False
        Me.ck8.Text = "Calcular Cero en Incapacidad"
        Me.ck8.UseVisualStyleBackColor = True
        '
        'mNum5
        '
        Me.mNum5.BackColor = System.Drawing.Color.PowderBlue
        Me.mNum5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNum5.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNum5.Location = New System.Drawing.Point(313, 49)
        Me.mNum5.Mask = "####"
        Me.mNum5.Name = "mNum5"
        Me.mNum5.ReadOnly = True
        Me.mNum5.Size = New System.Drawing.Size(55, 22)
        Me.mNum5.TabIndex = 110
        Me.mNum5.TabStop = False
        Me.mNum5.Tag = ""
        Me.mNum5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNum5.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(24, 252)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(118, 56)
        Me.ListBox1.TabIndex = 604
        Me.ListBox1.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label35.Location = New System.Drawing.Point(20, 219)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 38)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "List box de emp procesados es invisible"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.Visible = False
        '
        'ck9
        '
        Me.ck9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck9.ForeColor = System.Drawing.Color.Blue
        Me.ck9.Location = New System.Drawing.Point(848, 15)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(128, 17)
        Me.ck9.TabIndex = 614
        Me.ck9.TabStop = False
        Me.ck9.Text = "Forzar Planilla"
        Me.ck9.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(885, 629)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(714, 609)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Panel2.Controls.Add(Me.UltraGrid1)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.ub5)
        Me.Panel2.Controls.Add(Label41)
        Me.Panel2.Location = New System.Drawing.Point(3, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(702, 591)
        Me.Panel2.TabIndex = 610
        '
        'UltraGrid1
        '
        Me.UltraGrid1.CausesValidation = False
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance28
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance29.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance29
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Arial"
        Appearance31.FontData.SizeInPoints = 10.0!
        Appearance31.ForeColor = System.Drawing.Color.Black
        Appearance31.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance33
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 64)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(696, 486)
        Me.UltraGrid1.TabIndex = 609
        Me.UltraGrid1.TabStop = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Goldenrod
        Me.Label42.Location = New System.Drawing.Point(4, 57)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(698, 3)
        Me.Label42.TabIndex = 605
        '
        'ub5
        '
        Appearance34.BackColor = System.Drawing.Color.Gold
        Appearance34.BackColor2 = System.Drawing.Color.Yellow
        Appearance34.BackColorDisabled = System.Drawing.Color.Silver
        Appearance34.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance34.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance34
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance35.BackColorDisabled = System.Drawing.Color.Silver
        Appearance35.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub5.HotTrackAppearance = Appearance35
        Me.ub5.Location = New System.Drawing.Point(591, 553)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(106, 28)
        Me.ub5.TabIndex = 604
        Me.ub5.TabStop = False
        Me.ub5.Text = "Salir"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub6
        '
        Appearance36.BackColor = System.Drawing.Color.Gold
        Appearance36.BackColor2 = System.Drawing.Color.Yellow
        Appearance36.BackColorDisabled = System.Drawing.Color.Silver
        Appearance36.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance36.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance36
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance37.BackColorDisabled = System.Drawing.Color.Silver
        Appearance37.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub6.HotTrackAppearance = Appearance37
        Me.ub6.Location = New System.Drawing.Point(576, 409)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(106, 50)
        Me.ub6.TabIndex = 590
        Me.ub6.TabStop = False
        Me.ub6.Text = "Llenar Manualmente Datos Emp"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.ub6)
        Me.Panel3.Controls.Add(Me.tbNumPol)
        Me.Panel3.Controls.Add(Me.ListBox1)
        Me.Panel3.Controls.Add(Label12)
        Me.Panel3.Controls.Add(Me.un09)
        Me.Panel3.Controls.Add(Me.un08)
        Me.Panel3.Controls.Add(Me.mNum5)
        Me.Panel3.Controls.Add(Me.mNum4)
        Me.Panel3.Controls.Add(Me.UltraGroupBox6)
        Me.Panel3.Controls.Add(Me.UltraGroupBox2)
        Me.Panel3.Controls.Add(Me.mNum3)
        Me.Panel3.Controls.Add(Me.mNum2)
        Me.Panel3.Controls.Add(Me.mNum1)
        Me.Panel3.Controls.Add(Me.UltraGroupBox3)
        Me.Panel3.Controls.Add(Me.un14)
        Me.Panel3.Controls.Add(Me.un13)
        Me.Panel3.Controls.Add(Me.Label35)
        Me.Panel3.Controls.Add(Me.Label77)
        Me.Panel3.Controls.Add(Me.un03)
        Me.Panel3.Controls.Add(Me.un05)
        Me.Panel3.Controls.Add(Me.un01)
        Me.Panel3.Controls.Add(Me.un11)
        Me.Panel3.Controls.Add(Me.un04)
        Me.Panel3.Controls.Add(Me.un12)
        Me.Panel3.Controls.Add(Me.un07)
        Me.Panel3.Controls.Add(Me.unb3)
        Me.Panel3.Controls.Add(Me.unb2)
        Me.Panel3.Controls.Add(Me.unb1)
        Me.Panel3.Controls.Add(Me.un06)
        Me.Panel3.Controls.Add(Me.un10)
        Me.Panel3.Controls.Add(Me.un02)
        Me.Panel3.Controls.Add(Label1)
        Me.Panel3.Controls.Add(Label4)
        Me.Panel3.Controls.Add(Label28)
        Me.Panel3.Controls.Add(Label34)
        Me.Panel3.Controls.Add(Label32)
        Me.Panel3.Controls.Add(Label7)
        Me.Panel3.Controls.Add(Me.lbNumEst)
        Me.Panel3.Controls.Add(Me.lbNumFed)
        Me.Panel3.Controls.Add(Label3)
        Me.Panel3.Controls.Add(Label2)
        Me.Panel3.Controls.Add(Label29)
        Me.Panel3.Controls.Add(Label31)
        Me.Panel3.Controls.Add(Label8)
        Me.Panel3.Controls.Add(Label6)
        Me.Panel3.Controls.Add(Label33)
        Me.Panel3.Controls.Add(Label73)
        Me.Panel3.Controls.Add(Label25)
        Me.Panel3.Controls.Add(Label26)
        Me.Panel3.Controls.Add(Label30)
        Me.Panel3.Controls.Add(Label27)
        Me.Panel3.Controls.Add(Label21)
        Me.Panel3.Controls.Add(Label70)
        Me.Panel3.Controls.Add(Me.UltraGroupBox4)
        Me.Panel3.Controls.Add(Me.ck6)
        Me.Panel3.Controls.Add(Me.ck5)
        Me.Panel3.Controls.Add(Me.ck4)
        Me.Panel3.Controls.Add(Me.ck3)
        Me.Panel3.Controls.Add(Me.ck8)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.ck10)
        Me.Panel3.Controls.Add(Me.ck2)
        Me.Panel3.Controls.Add(Me.ck7)
        Me.Panel3.Controls.Add(Me.ck1)
        Me.Panel3.Controls.Add(Me.ub4)
        Me.Panel3.Controls.Add(Me.ub8)
        Me.Panel3.Controls.Add(Me.ub2)
        Me.Panel3.Controls.Add(Me.ub7)
        Me.Panel3.Controls.Add(Me.ub1)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Label46)
        Me.Panel3.Controls.Add(Label36)
        Me.Panel3.Location = New System.Drawing.Point(2, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(979, 590)
        Me.Panel3.TabIndex = 615
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Location = New System.Drawing.Point(433, 538)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 15)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Número Póliza"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label37.Visible = False
        '
        'tbNumPol
        '
        Me.tbNumPol.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPol.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPol.Location = New System.Drawing.Point(429, 556)
        Me.tbNumPol.MaxLength = 25
        Me.tbNumPol.Name = "tbNumPol"
        Me.tbNumPol.Size = New System.Drawing.Size(113, 22)
        Me.tbNumPol.TabIndex = 37
        Me.tbNumPol.TabStop = False
        Me.tbNumPol.Tag = "Entre el nombre de la persona de contacto"
        '
        'un09
        '
        Me.un09.BackColor = System.Drawing.Color.PowderBlue
        Me.un09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.un09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.un09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.un09.Location = New System.Drawing.Point(372, 265)
        Me.un09.MaxLength = 4
        Me.un09.Name = "un09"
        Me.un09.Size = New System.Drawing.Size(60, 22)
        Me.un09.TabIndex = 1
        Me.un09.Tag = ""
        Me.un09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'un08
        '
        Me.un08.BackColor = System.Drawing.Color.PowderBlue
        Me.un08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.un08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.un08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.un08.Location = New System.Drawing.Point(372, 238)
        Me.un08.MaxLength = 4
        Me.un08.Name = "un08"
        Me.un08.Size = New System.Drawing.Size(60, 22)
        Me.un08.TabIndex = 0
        Me.un08.Tag = ""
        Me.un08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'unb3
        '
        Appearance38.BackColor = System.Drawing.Color.LightGreen
        Me.unb3.Appearance = Appearance38
        Me.unb3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.unb3.Location = New System.Drawing.Point(879, 325)
        Me.unb3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unb3.Name = "unb3"
        Me.unb3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unb3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unb3.ReadOnly = True
        Me.unb3.Size = New System.Drawing.Size(85, 21)
        Me.unb3.TabIndex = 3
        Me.unb3.TabStop = False
        Me.unb3.Visible = False
        '
        'unb2
        '
        Appearance39.BackColor = System.Drawing.Color.LightGreen
        Me.unb2.Appearance = Appearance39
        Me.unb2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.unb2.Location = New System.Drawing.Point(879, 202)
        Me.unb2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unb2.Name = "unb2"
        Me.unb2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unb2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unb2.ReadOnly = True
        Me.unb2.Size = New System.Drawing.Size(85, 21)
        Me.unb2.TabIndex = 3
        Me.unb2.TabStop = False
        Me.unb2.Visible = False
        '
        'unb1
        '
        Appearance40.BackColor = System.Drawing.Color.LightGreen
        Me.unb1.Appearance = Appearance40
        Me.unb1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.UltraFlat
        Me.unb1.Location = New System.Drawing.Point(879, 175)
        Me.unb1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unb1.Name = "unb1"
        Me.unb1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unb1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unb1.ReadOnly = True
        Me.unb1.Size = New System.Drawing.Size(85, 21)
        Me.unb1.TabIndex = 3
        Me.unb1.TabStop = False
        Me.unb1.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.DarkGreen
        Me.CheckBox2.Location = New System.Drawing.Point(327, 518)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox2.TabIndex = 585
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Otra"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ck10
        '
        Me.ck10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck10.ForeColor = System.Drawing.Color.DarkGreen
        Me.ck10.Location = New System.Drawing.Point(327, 499)
        Me.ck10.Name = "ck10"
        Me.ck10.Size = New System.Drawing.Size(107, 17)
        Me.ck10.TabIndex = 585
        Me.ck10.TabStop = False
        Me.ck10.Text = "MultiNational"
        Me.ck10.UseVisualStyleBackColor = True
        '
        'ub8
        '
        Appearance41.BackColor = System.Drawing.Color.Gold
        Appearance41.BackColor2 = System.Drawing.Color.Yellow
        Appearance41.BackColorDisabled = System.Drawing.Color.Silver
        Appearance41.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance41.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance41
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance42.BackColorDisabled = System.Drawing.Color.Silver
        Appearance42.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub8.HotTrackAppearance = Appearance42
        Me.ub8.Location = New System.Drawing.Point(864, 494)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(104, 35)
        Me.ub8.TabIndex = 590
        Me.ub8.TabStop = False
        Me.ub8.Text = "Procesar Archivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & "CSV"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub7
        '
        Appearance43.BackColor = System.Drawing.Color.Gold
        Appearance43.BackColor2 = System.Drawing.Color.Yellow
        Appearance43.BackColorDisabled = System.Drawing.Color.Silver
        Appearance43.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance43.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance43
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance44.BackColorDisabled = System.Drawing.Color.Silver
        Appearance44.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub7.HotTrackAppearance = Appearance44
        Me.ub7.Location = New System.Drawing.Point(323, 538)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(104, 40)
        Me.ub7.TabIndex = 590
        Me.ub7.TabStop = False
        Me.ub7.Text = "Mostrar Planilla Marcada"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid2
        '
        Me.UltraGrid2.CausesValidation = False
        Me.UltraGrid2.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance45
        Me.UltraGrid2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance46.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance46
        Me.UltraGrid2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance47
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance48.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.FontData.BoldAsString = "True"
        Appearance48.FontData.Name = "Arial"
        Appearance48.FontData.SizeInPoints = 10.0!
        Appearance48.ForeColor = System.Drawing.Color.Black
        Appearance48.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance49.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance50.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid2.DisplayLayout.Override.SelectedRowAppearance = Appearance50
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Location = New System.Drawing.Point(928, 598)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(696, 486)
        Me.UltraGrid2.TabIndex = 616
        Me.UltraGrid2.TabStop = False
        Me.UltraGrid2.Visible = False
        '
        'ContribucionesDesInc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(982, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraGrid2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ck9)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ContribucionesDesInc"
        Me.ShowInTaskbar = False
        Me.Text = "Planilla Desempleo e Incapacidad"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.unb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
