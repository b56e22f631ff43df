Partial Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label2 As System.Windows.Forms.Label
        Dim PictureBox1 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmpleadosMostrarNom))
        Dim Label12 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.lbExplic = New System.Windows.Forms.Label()
        Me.tbCodigoS = New System.Windows.Forms.TextBox()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ub12 = New Infragistics.Win.Misc.UltraButton()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.mFechaI = New System.Windows.Forms.MaskedTextBox()
        Me.mFechaT = New System.Windows.Forms.MaskedTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ck10 = New System.Windows.Forms.CheckBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cb2 = New System.Windows.Forms.ComboBox()
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cb1 = New System.Windows.Forms.ComboBox()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub11 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ck03 = New System.Windows.Forms.CheckBox()
        Me.ck09 = New System.Windows.Forms.CheckBox()
        Me.ck08 = New System.Windows.Forms.CheckBox()
        Me.ck07 = New System.Windows.Forms.CheckBox()
        Me.ck06 = New System.Windows.Forms.CheckBox()
        Me.ck05 = New System.Windows.Forms.CheckBox()
        Me.ck04 = New System.Windows.Forms.CheckBox()
        Me.ck02 = New System.Windows.Forms.CheckBox()
        Me.ck01 = New System.Windows.Forms.CheckBox()
        Me.ub13 = New Infragistics.Win.Misc.UltraButton()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Label2 = New System.Windows.Forms.Label()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        Label12 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(223, 7)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(148, 15)
        Label2.TabIndex = 9
        Label2.Text = "<< Buscar un Empleado"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(7, 3)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(45, 38)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 585
        PictureBox1.TabStop = False
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(237, 542)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(105, 15)
        Label12.TabIndex = 603
        Label12.Text = "Fecha Termina"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(233, 515)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(109, 15)
        Label6.TabIndex = 603
        Label6.Text = "Fecha Comienzo"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(6, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(996, 7)
        Me.Label38.TabIndex = 569
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ub10)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.lbExplic)
        Me.Panel1.Controls.Add(Me.tbCodigoS)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Location = New System.Drawing.Point(5, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(995, 568)
        Me.Panel1.TabIndex = 582
        '
        'ub10
        '
        Appearance5.BackColor = System.Drawing.Color.GreenYellow
        Appearance5.BackColor2 = System.Drawing.Color.Green
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub10.Appearance = Appearance5
        Me.ub10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.ub10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub10.Location = New System.Drawing.Point(872, 521)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(102, 30)
        Me.ub10.TabIndex = 606
        Me.ub10.TabStop = False
        Me.ub10.Text = "Cerar Forma"
        Me.ub10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub10.WrapText = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Peru
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Info
        Me.Label1.Location = New System.Drawing.Point(399, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 21)
        Me.Label1.TabIndex = 583
        Me.Label1.Text = "Listado de Empleados Activos"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label3.Location = New System.Drawing.Point(2, 504)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(988, 7)
        Me.Label3.TabIndex = 569
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox1.CausesValidation = False
        Me.ListBox1.ColumnWidth = 120
        Me.ListBox1.Location = New System.Drawing.Point(5, 27)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(986, 433)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'ub3
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance3
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.ub3.Location = New System.Drawing.Point(12, 521)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(182, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Listado de Empleados Inactivos"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.WrapText = False
        '
        'lbExplic
        '
        Me.lbExplic.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExplic.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbExplic.Location = New System.Drawing.Point(135, 465)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(722, 35)
        Me.lbExplic.TabIndex = 11
        Me.lbExplic.Text = "Para mostrar nóminas de un Empleado presione click sobre su código ó entre el nom" & _
    "bre en el encasillado arriba y presione ENTER"
        Me.lbExplic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbCodigoS
        '
        Me.tbCodigoS.BackColor = System.Drawing.Color.LightCyan
        Me.tbCodigoS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodigoS.Location = New System.Drawing.Point(3, 5)
        Me.tbCodigoS.MaxLength = 50
        Me.tbCodigoS.Name = "tbCodigoS"
        Me.tbCodigoS.Size = New System.Drawing.Size(219, 20)
        Me.tbCodigoS.TabIndex = 0
        Me.tbCodigoS.Tag = "Entre el Código para Buscar al Contratado"
        Me.tbCodigoS.WordWrap = False
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = True
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 639.0R
        Me.ReSize1.InitialHostContainerWidth = 985.0R
        Me.ReSize1.Tag = Nothing
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ub12)
        Me.Panel2.Controls.Add(Me.ub5)
        Me.Panel2.Controls.Add(Me.ProgressBar2)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.UltraGroupBox1)
        Me.Panel2.Controls.Add(Me.mFechaI)
        Me.Panel2.Controls.Add(Label6)
        Me.Panel2.Controls.Add(Me.mFechaT)
        Me.Panel2.Controls.Add(Label12)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label82)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.ck10)
        Me.Panel2.Controls.Add(Me.ck2)
        Me.Panel2.Controls.Add(Me.ck1)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cb2)
        Me.Panel2.Controls.Add(Me.UltraGrid3)
        Me.Panel2.Controls.Add(Me.cb1)
        Me.Panel2.Controls.Add(Me.UltraGrid1)
        Me.Panel2.Controls.Add(Me.ub1)
        Me.Panel2.Controls.Add(Me.ub11)
        Me.Panel2.Controls.Add(Me.ub4)
        Me.Panel2.Controls.Add(Me.ub2)
        Me.Panel2.Location = New System.Drawing.Point(5, 624)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1012, 612)
        Me.Panel2.TabIndex = 583
        Me.Panel2.Visible = False
        '
        'ub12
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub12.Appearance = Appearance6
        Me.ub12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub12.HotTrackAppearance = Appearance7
        Me.ub12.Location = New System.Drawing.Point(686, 491)
        Me.ub12.Name = "ub12"
        Me.ub12.Size = New System.Drawing.Size(112, 27)
        Me.ub12.TabIndex = 608
        Me.ub12.TabStop = False
        Me.ub12.Text = "Reset línea totales"
        Me.ub12.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar2.Location = New System.Drawing.Point(697, 637)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(286, 10)
        Me.ProgressBar2.TabIndex = 607
        Me.ProgressBar2.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(696, 579)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(286, 16)
        Me.ProgressBar1.TabIndex = 607
        Me.ProgressBar1.Visible = False
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Default]
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance4
        Me.UltraGroupBox1.Controls.Add(Me.rb1)
        Me.UltraGroupBox1.Controls.Add(Me.rb2)
        Me.UltraGroupBox1.Controls.Add(Me.rb3)
        Me.UltraGroupBox1.Controls.Add(Me.rb4)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance46.FontData.BoldAsString = "True"
        Me.UltraGroupBox1.HeaderAppearance = Appearance46
        Me.UltraGroupBox1.Location = New System.Drawing.Point(11, 489)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(200, 59)
        Me.UltraGroupBox1.TabIndex = 606
        Me.UltraGroupBox1.Text = "Mostrar por:"
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(13, 17)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(92, 17)
        Me.rb1.TabIndex = 600
        Me.rb1.TabStop = True
        Me.rb1.Text = "Departamento"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(121, 17)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(67, 17)
        Me.rb2.TabIndex = 598
        Me.rb2.Text = "Proyecto"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(14, 37)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(70, 17)
        Me.rb3.TabIndex = 597
        Me.rb3.Text = "Categoria"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(122, 37)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(61, 17)
        Me.rb4.TabIndex = 596
        Me.rb4.Text = "Entidad"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'mFechaI
        '
        Me.mFechaI.BackColor = System.Drawing.Color.Honeydew
        Me.mFechaI.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaI.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mFechaI.Location = New System.Drawing.Point(342, 512)
        Me.mFechaI.Mask = "##/##/####"
        Me.mFechaI.Name = "mFechaI"
        Me.mFechaI.Size = New System.Drawing.Size(72, 20)
        Me.mFechaI.TabIndex = 604
        Me.mFechaI.Tag = "Entre la Fecha de Ingreso"
        Me.mFechaI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mFechaT
        '
        Me.mFechaT.BackColor = System.Drawing.Color.Honeydew
        Me.mFechaT.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaT.Location = New System.Drawing.Point(342, 539)
        Me.mFechaT.Mask = "##/##/####"
        Me.mFechaT.Name = "mFechaT"
        Me.mFechaT.Size = New System.Drawing.Size(72, 20)
        Me.mFechaT.TabIndex = 604
        Me.mFechaT.Tag = "Entre la Fecha de Ingreso"
        Me.mFechaT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label17.Location = New System.Drawing.Point(433, 491)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(158, 13)
        Me.Label17.TabIndex = 585
        Me.Label17.Text = "Por Año (o rango de años)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label82.Location = New System.Drawing.Point(238, 491)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(180, 13)
        Me.Label82.TabIndex = 585
        Me.Label82.Text = "----Por Período Específico----"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(429, 543)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 585
        Me.Label5.Text = "Terminar Año"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ck10
        '
        Me.ck10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck10.ForeColor = System.Drawing.Color.Crimson
        Me.ck10.Location = New System.Drawing.Point(286, 566)
        Me.ck10.Name = "ck10"
        Me.ck10.Size = New System.Drawing.Size(297, 17)
        Me.ck10.TabIndex = 602
        Me.ck10.Text = "Fijar (sólo mostrar año escogido próximo emp)"
        Me.ck10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck10.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.ForeColor = System.Drawing.Color.Crimson
        Me.ck2.Location = New System.Drawing.Point(691, 558)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(104, 17)
        Me.ck2.TabIndex = 602
        Me.ck2.Text = "Total por Mes"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.ForeColor = System.Drawing.Color.Crimson
        Me.ck1.Location = New System.Drawing.Point(11, 552)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(214, 17)
        Me.ck1.TabIndex = 602
        Me.ck1.Text = "Sub Totales Según Mostrar por..."
        Me.ck1.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(603, 486)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 91)
        Me.Label18.TabIndex = 585
        Me.Label18.Text = "Escoja con el mouse botón izquierdo presionado para mostrar totales de las escogi" & _
    "das"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(591, 582)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 13)
        Me.Label8.TabIndex = 585
        Me.Label8.Text = "Procesando"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(420, 516)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 585
        Me.Label4.Text = "Comienzar Año"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cb2
        '
        Me.cb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb2.FormattingEnabled = True
        Me.cb2.Location = New System.Drawing.Point(530, 539)
        Me.cb2.MaxDropDownItems = 12
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(53, 21)
        Me.cb2.TabIndex = 584
        '
        'UltraGrid3
        '
        Me.UltraGrid3.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid3.DisplayLayout.Appearance = Appearance8
        Me.UltraGrid3.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid3.DisplayLayout.CaptionAppearance = Appearance15
        Me.UltraGrid3.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid3.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid3.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid3.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Me.UltraGrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Arial"
        Appearance11.FontData.SizeInPoints = 10.0!
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid3.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid3.DisplayLayout.Override.RowSelectorAppearance = Appearance12
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid3.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.UltraGrid3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid3.Location = New System.Drawing.Point(4, 417)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(999, 66)
        Me.UltraGrid3.TabIndex = 0
        Me.UltraGrid3.TabStop = False
        '
        'cb1
        '
        Me.cb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb1.FormattingEnabled = True
        Me.cb1.Location = New System.Drawing.Point(530, 512)
        Me.cb1.MaxDropDownItems = 12
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(53, 21)
        Me.cb1.TabIndex = 584
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance18
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance23
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Arial"
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(4, 5)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(985, 407)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.TabStop = False
        '
        'ub5
        '
        Appearance25.BackColor = System.Drawing.Color.Gold
        Appearance25.BackColor2 = System.Drawing.Color.Yellow
        Appearance25.BackColorDisabled = System.Drawing.Color.Silver
        Appearance25.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance25
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance27.BackColorDisabled = System.Drawing.Color.Silver
        Appearance27.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub5.HotTrackAppearance = Appearance27
        Me.ub5.Location = New System.Drawing.Point(685, 525)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(112, 30)
        Me.ub5.TabIndex = 582
        Me.ub5.TabStop = False
        Me.ub5.Text = "Mostrar Años Todos "
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.WrapText = False
        '
        'ub1
        '
        Appearance28.BackColor = System.Drawing.Color.LightGreen
        Appearance28.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance28
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.ub1.Location = New System.Drawing.Point(900, 525)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(86, 30)
        Me.ub1.TabIndex = 605
        Me.ub1.TabStop = False
        Me.ub1.Text = "Pantalla Anterior (Esc)"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'ub11
        '
        Appearance29.BackColor = System.Drawing.Color.Gold
        Appearance29.BackColor2 = System.Drawing.Color.Yellow
        Appearance29.BackColorDisabled = System.Drawing.Color.Silver
        Appearance29.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub11.Appearance = Appearance29
        Me.ub11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance31.BackColorDisabled = System.Drawing.Color.Silver
        Appearance31.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub11.HotTrackAppearance = Appearance31
        Me.ub11.Location = New System.Drawing.Point(804, 491)
        Me.ub11.Name = "ub11"
        Me.ub11.Size = New System.Drawing.Size(90, 30)
        Me.ub11.TabIndex = 582
        Me.ub11.TabStop = False
        Me.ub11.Text = "Exportar Excel"
        Me.ub11.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub11.Visible = False
        Me.ub11.WrapText = False
        '
        'ub4
        '
        Appearance30.BackColor = System.Drawing.Color.Gold
        Appearance30.BackColor2 = System.Drawing.Color.Yellow
        Appearance30.BackColorDisabled = System.Drawing.Color.Silver
        Appearance30.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance30.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance30
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance33.BackColorDisabled = System.Drawing.Color.Silver
        Appearance33.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance33
        Me.ub4.Location = New System.Drawing.Point(804, 525)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(90, 30)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = False
        Me.ub4.Text = "Editar Columnas"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.WrapText = False
        '
        'ub2
        '
        Appearance36.BackColor = System.Drawing.Color.Gold
        Appearance36.BackColor2 = System.Drawing.Color.Yellow
        Appearance36.BackColorDisabled = System.Drawing.Color.Silver
        Appearance36.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance36.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance36
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance32.BackColorDisabled = System.Drawing.Color.Silver
        Appearance32.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance32
        Me.ub2.Location = New System.Drawing.Point(900, 491)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(85, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Mostrar PDF"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Peru
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Location = New System.Drawing.Point(168, 1843)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(461, 424)
        Me.Panel5.TabIndex = 583
        Me.Panel5.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.PowderBlue
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ck03)
        Me.Panel4.Controls.Add(Me.ck09)
        Me.Panel4.Controls.Add(Me.ck08)
        Me.Panel4.Controls.Add(Me.ck07)
        Me.Panel4.Controls.Add(Me.ck06)
        Me.Panel4.Controls.Add(Me.ck05)
        Me.Panel4.Controls.Add(Me.ck04)
        Me.Panel4.Controls.Add(Me.ck02)
        Me.Panel4.Controls.Add(Me.ck01)
        Me.Panel4.Controls.Add(Me.ub13)
        Me.Panel4.Controls.Add(Me.ub8)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.ub9)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(8, 9)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(445, 404)
        Me.Panel4.TabIndex = 586
        '
        'ck03
        '
        Me.ck03.AutoSize = True
        Me.ck03.BackColor = System.Drawing.Color.Transparent
        Me.ck03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck03.ForeColor = System.Drawing.Color.Blue
        Me.ck03.Location = New System.Drawing.Point(28, 124)
        Me.ck03.Name = "ck03"
        Me.ck03.Size = New System.Drawing.Size(91, 21)
        Me.ck03.TabIndex = 583
        Me.ck03.Text = "Propinas"
        Me.ck03.UseVisualStyleBackColor = False
        '
        'ck09
        '
        Me.ck09.AutoSize = True
        Me.ck09.BackColor = System.Drawing.Color.Transparent
        Me.ck09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck09.ForeColor = System.Drawing.Color.Blue
        Me.ck09.Location = New System.Drawing.Point(28, 298)
        Me.ck09.Name = "ck09"
        Me.ck09.Size = New System.Drawing.Size(165, 21)
        Me.ck09.TabIndex = 583
        Me.ck09.Text = "Otras Deducciones"
        Me.ck09.UseVisualStyleBackColor = False
        '
        'ck08
        '
        Me.ck08.AutoSize = True
        Me.ck08.BackColor = System.Drawing.Color.Transparent
        Me.ck08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck08.ForeColor = System.Drawing.Color.Blue
        Me.ck08.Location = New System.Drawing.Point(28, 269)
        Me.ck08.Name = "ck08"
        Me.ck08.Size = New System.Drawing.Size(131, 21)
        Me.ck08.TabIndex = 583
        Me.ck08.Text = "Pagos No Trib"
        Me.ck08.UseVisualStyleBackColor = False
        '
        'ck07
        '
        Me.ck07.AutoSize = True
        Me.ck07.BackColor = System.Drawing.Color.Transparent
        Me.ck07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck07.ForeColor = System.Drawing.Color.Blue
        Me.ck07.Location = New System.Drawing.Point(28, 240)
        Me.ck07.Name = "ck07"
        Me.ck07.Size = New System.Drawing.Size(151, 21)
        Me.ck07.TabIndex = 583
        Me.ck07.Text = "Pago Tributables"
        Me.ck07.UseVisualStyleBackColor = False
        '
        'ck06
        '
        Me.ck06.AutoSize = True
        Me.ck06.BackColor = System.Drawing.Color.Transparent
        Me.ck06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck06.ForeColor = System.Drawing.Color.Blue
        Me.ck06.Location = New System.Drawing.Point(28, 211)
        Me.ck06.Name = "ck06"
        Me.ck06.Size = New System.Drawing.Size(174, 21)
        Me.ck06.TabIndex = 583
        Me.ck06.Text = "Deducción Adicional"
        Me.ck06.UseVisualStyleBackColor = False
        '
        'ck05
        '
        Me.ck05.AutoSize = True
        Me.ck05.BackColor = System.Drawing.Color.Transparent
        Me.ck05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck05.ForeColor = System.Drawing.Color.Blue
        Me.ck05.Location = New System.Drawing.Point(28, 182)
        Me.ck05.Name = "ck05"
        Me.ck05.Size = New System.Drawing.Size(134, 21)
        Me.ck05.TabIndex = 583
        Me.ck05.Text = "Deducción Fija"
        Me.ck05.UseVisualStyleBackColor = False
        '
        'ck04
        '
        Me.ck04.AutoSize = True
        Me.ck04.BackColor = System.Drawing.Color.Transparent
        Me.ck04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck04.ForeColor = System.Drawing.Color.Blue
        Me.ck04.Location = New System.Drawing.Point(28, 153)
        Me.ck04.Name = "ck04"
        Me.ck04.Size = New System.Drawing.Size(113, 21)
        Me.ck04.TabIndex = 583
        Me.ck04.Text = "User Define"
        Me.ck04.UseVisualStyleBackColor = False
        '
        'ck02
        '
        Me.ck02.AutoSize = True
        Me.ck02.BackColor = System.Drawing.Color.Transparent
        Me.ck02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck02.ForeColor = System.Drawing.Color.Blue
        Me.ck02.Location = New System.Drawing.Point(28, 95)
        Me.ck02.Name = "ck02"
        Me.ck02.Size = New System.Drawing.Size(119, 21)
        Me.ck02.TabIndex = 583
        Me.ck02.Text = "Concesiones"
        Me.ck02.UseVisualStyleBackColor = False
        '
        'ck01
        '
        Me.ck01.AutoSize = True
        Me.ck01.BackColor = System.Drawing.Color.Transparent
        Me.ck01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck01.ForeColor = System.Drawing.Color.Blue
        Me.ck01.Location = New System.Drawing.Point(28, 66)
        Me.ck01.Name = "ck01"
        Me.ck01.Size = New System.Drawing.Size(109, 21)
        Me.ck01.TabIndex = 583
        Me.ck01.Text = "Comisiones"
        Me.ck01.UseVisualStyleBackColor = False
        '
        'ub13
        '
        Appearance41.BackColor = System.Drawing.Color.Gold
        Appearance41.BackColor2 = System.Drawing.Color.Yellow
        Appearance41.BackColorDisabled = System.Drawing.Color.Silver
        Appearance41.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance41.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub13.Appearance = Appearance41
        Me.ub13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance42.BackColorDisabled = System.Drawing.Color.Silver
        Appearance42.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub13.HotTrackAppearance = Appearance42
        Me.ub13.Location = New System.Drawing.Point(343, 356)
        Me.ub13.Name = "ub13"
        Me.ub13.Size = New System.Drawing.Size(75, 32)
        Me.ub13.TabIndex = 582
        Me.ub13.TabStop = False
        Me.ub13.Text = "Reset Todas"
        Me.ub13.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub13.WrapText = False
        '
        'ub8
        '
        Appearance39.BackColor = System.Drawing.Color.Gold
        Appearance39.BackColor2 = System.Drawing.Color.Yellow
        Appearance39.BackColorDisabled = System.Drawing.Color.Silver
        Appearance39.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance39.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance39
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance40.BackColorDisabled = System.Drawing.Color.Silver
        Appearance40.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub8.HotTrackAppearance = Appearance40
        Me.ub8.Location = New System.Drawing.Point(80, 356)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(56, 32)
        Me.ub8.TabIndex = 582
        Me.ub8.TabStop = False
        Me.ub8.Text = "Salir"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub8.WrapText = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Green
        Me.Label15.Location = New System.Drawing.Point(208, 209)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(205, 93)
        Me.Label15.TabIndex = 585
        Me.Label15.Text = "Note que mientras más columnas añada, más pequeño es el espacio de las columnas a" & _
    "l mostrarse el informe."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(208, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(205, 126)
        Me.Label16.TabIndex = 585
        Me.Label16.Text = "El informe estándard tiene una serie de columnas ya pre-asignadas, usted puede aña" & _
    "dir Columnas o eliminar las previamente añadidas"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub9
        '
        Appearance38.BackColor = System.Drawing.Color.Gold
        Appearance38.BackColor2 = System.Drawing.Color.Yellow
        Appearance38.BackColorDisabled = System.Drawing.Color.Silver
        Appearance38.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance38.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub9.Appearance = Appearance38
        Me.ub9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance37.BackColorDisabled = System.Drawing.Color.Silver
        Appearance37.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance37.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub9.HotTrackAppearance = Appearance37
        Me.ub9.Location = New System.Drawing.Point(16, 356)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(56, 32)
        Me.ub9.TabIndex = 582
        Me.ub9.TabStop = False
        Me.ub9.Text = "Salvar"
        Me.ub9.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub9.WrapText = False
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(11, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(408, 28)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Añadir / Eliminar Columnas"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Peru
        Me.Label14.Location = New System.Drawing.Point(3, 334)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(435, 7)
        Me.Label14.TabIndex = 569
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Peru
        Me.Label13.Location = New System.Drawing.Point(3, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(435, 7)
        Me.Label13.TabIndex = 569
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.UltraGrid2)
        Me.Panel3.Controls.Add(Me.ub7)
        Me.Panel3.Controls.Add(Me.ub6)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(5, 1245)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(931, 592)
        Me.Panel3.TabIndex = 586
        Me.Panel3.Visible = False
        '
        'UltraGrid2
        '
        Me.UltraGrid2.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance43
        Me.UltraGrid2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance44
        Me.UltraGrid2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Arial"
        Appearance22.FontData.SizeInPoints = 10.0!
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid2.DisplayLayout.Override.SelectedRowAppearance = Appearance26
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Location = New System.Drawing.Point(7, 39)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(913, 505)
        Me.UltraGrid2.TabIndex = 0
        Me.UltraGrid2.TabStop = False
        '
        'ub7
        '
        Appearance34.BackColor = System.Drawing.Color.Gold
        Appearance34.BackColor2 = System.Drawing.Color.Yellow
        Appearance34.BackColorDisabled = System.Drawing.Color.Silver
        Appearance34.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance34.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance34
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance35.BackColorDisabled = System.Drawing.Color.Silver
        Appearance35.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub7.HotTrackAppearance = Appearance35
        Me.ub7.Location = New System.Drawing.Point(742, 552)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(86, 30)
        Me.ub7.TabIndex = 582
        Me.ub7.TabStop = False
        Me.ub7.Text = "Mostrar PDF"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub7.WrapText = False
        '
        'ub6
        '
        Appearance45.BackColor = System.Drawing.Color.Gold
        Appearance45.BackColor2 = System.Drawing.Color.Yellow
        Appearance45.BackColorDisabled = System.Drawing.Color.Silver
        Appearance45.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance45
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Appearance24.BackColorDisabled = System.Drawing.Color.Silver
        Appearance24.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Me.ub6.HotTrackAppearance = Appearance24
        Me.ub6.Location = New System.Drawing.Point(834, 552)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(86, 30)
        Me.ub6.TabIndex = 582
        Me.ub6.TabStop = False
        Me.ub6.Text = "Cerrar (Esc)"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.WrapText = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(8, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 26)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Nómina de: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label7.Location = New System.Drawing.Point(50, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(360, 26)
        Me.Label7.TabIndex = 584
        Me.Label7.Text = "Mostrar Nóminas por Empleados"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(446, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(553, 17)
        Me.Label10.TabIndex = 593
        Me.Label10.Text = "Presione un right-click sobre una entrada para mostrar detalle de la misma"
        Me.Label10.Visible = False
        '
        'EmpleadosMostrarNom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1002, 656)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "EmpleadosMostrarNom"
        Me.ShowInTaskbar = False
        Me.Text = "Mostrar Nóminas por Empleados"
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
