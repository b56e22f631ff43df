Partial Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmpleadosVacBono))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.lbExplic = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.UltraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbCodigo = New System.Windows.Forms.TextBox()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbCodigos = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(14, 1)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(45, 38)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox2.TabIndex = 115
        PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(57, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(460, 26)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Vacaciones y Enfermedad / Bono Navidad"
        '
        'ub3
        '
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Yellow
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance2
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.ub3.Location = New System.Drawing.Point(812, 641)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(102, 28)
        Me.ub3.TabIndex = 596
        Me.ub3.TabStop = False
        Me.ub3.Text = "Procesar"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub3.WrapText = False
        '
        'lbExplic
        '
        Me.lbExplic.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExplic.ForeColor = System.Drawing.Color.BlueViolet
        Me.lbExplic.Location = New System.Drawing.Point(238, 47)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(258, 22)
        Me.lbExplic.TabIndex = 11
        Me.lbExplic.Text = "<<Buscar Empleado Específico"
        Me.lbExplic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 701.0R
        Me.ReSize1.InitialHostContainerWidth = 1021.0R
        Me.ReSize1.Tag = Nothing
        '
        'UltraGridBagLayoutPanel1
        '
        Me.UltraGridBagLayoutPanel1.Location = New System.Drawing.Point(347, 513)
        Me.UltraGridBagLayoutPanel1.Name = "UltraGridBagLayoutPanel1"
        Me.UltraGridBagLayoutPanel1.Size = New System.Drawing.Size(52, 33)
        Me.UltraGridBagLayoutPanel1.TabIndex = 585
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance3
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Arial"
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 73)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1011, 515)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.TabStop = False
        '
        'tbCodigo
        '
        Me.tbCodigo.BackColor = System.Drawing.Color.Beige
        Me.tbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodigo.Enabled = False
        Me.tbCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCodigo.Location = New System.Drawing.Point(6, 47)
        Me.tbCodigo.MaxLength = 25
        Me.tbCodigo.Name = "tbCodigo"
        Me.tbCodigo.Size = New System.Drawing.Size(228, 22)
        Me.tbCodigo.TabIndex = 597
        Me.tbCodigo.TabStop = False
        Me.tbCodigo.Tag = ""
        '
        'ub1
        '
        Appearance13.BackColor = System.Drawing.Color.GreenYellow
        Appearance13.BackColor2 = System.Drawing.Color.Green
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance13
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Appearance16.BackColorDisabled = System.Drawing.Color.Silver
        Appearance16.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub1.HotTrackAppearance = Appearance16
        Me.ub1.Location = New System.Drawing.Point(920, 641)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(82, 28)
        Me.ub1.TabIndex = 598
        Me.ub1.TabStop = False
        Me.ub1.Text = "Cerrar Forma"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(507, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(352, 23)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "PRESIONE PARA INFORMACION IMPORTANTE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'lbCodigos
        '
        Me.lbCodigos.BackColor = System.Drawing.Color.Lavender
        Me.lbCodigos.CausesValidation = False
        Me.lbCodigos.ColumnWidth = 120
        Me.lbCodigos.IntegralHeight = False
        Me.lbCodigos.Location = New System.Drawing.Point(6, 70)
        Me.lbCodigos.Name = "lbCodigos"
        Me.lbCodigos.Size = New System.Drawing.Size(228, 30)
        Me.lbCodigos.TabIndex = 599
        Me.lbCodigos.TabStop = False
        Me.lbCodigos.UseTabStops = False
        Me.lbCodigos.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(222, 640)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(163, 31)
        Me.Panel1.TabIndex = 601
        Me.Panel1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(99, 5)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 602
        Me.ComboBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 17)
        Me.Label7.TabIndex = 600
        Me.Label7.Text = "Escoja el Año"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ck1
        '
        Me.ck1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(15, 592)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(187, 17)
        Me.ck1.TabIndex = 602
        Me.ck1.Text = "Mostrar sólo con derecho a bono"
        Me.ck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.UseVisualStyleBackColor = True
        Me.ck1.Visible = False
        '
        'ub2
        '
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Yellow
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance4
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.ub2.Location = New System.Drawing.Point(374, 668)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(102, 28)
        Me.ub2.TabIndex = 596
        Me.ub2.TabStop = False
        Me.ub2.Text = "Detener"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub2.Visible = False
        Me.ub2.WrapText = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(227, 658)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 36)
        Me.Label3.TabIndex = 600
        Me.Label3.Text = "Este boton va debajo de procesar, es para detener proceso>>"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'ub4
        '
        Appearance9.BackColor = System.Drawing.Color.Gold
        Appearance9.BackColor2 = System.Drawing.Color.Yellow
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance9
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.ub4.Location = New System.Drawing.Point(746, 641)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(61, 28)
        Me.ub4.TabIndex = 596
        Me.ub4.TabStop = False
        Me.ub4.Text = "Reset"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub4.WrapText = False
        '
        'ub5
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance1
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.ub5.Location = New System.Drawing.Point(526, 641)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(102, 28)
        Me.ub5.TabIndex = 596
        Me.ub5.TabStop = False
        Me.ub5.Text = "Mostrar PDF"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub5.Visible = False
        Me.ub5.WrapText = False
        '
        'ub7
        '
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassAsReflection
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance5
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub7.HotTrackAppearance = Appearance7
        Me.ub7.Location = New System.Drawing.Point(420, 641)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(101, 28)
        Me.ub7.TabIndex = 603
        Me.ub7.TabStop = False
        Me.ub7.Text = "Exportar Excel"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub7.Visible = False
        Me.ub7.WrapText = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(746, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(268, 16)
        Me.ProgressBar1.TabIndex = 609
        Me.ProgressBar1.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 608
        Me.Label8.Text = "Procesando"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'ub6
        '
        Appearance14.BackColor = System.Drawing.Color.Gold
        Appearance14.BackColor2 = System.Drawing.Color.Yellow
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance14
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.ub6.Location = New System.Drawing.Point(633, 641)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(108, 28)
        Me.ub6.TabIndex = 596
        Me.ub6.TabStop = False
        Me.ub6.Text = "Un Sólo Empleado"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub6.WrapText = False
        '
        'ck2
        '
        Me.ck2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.Location = New System.Drawing.Point(15, 609)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(187, 17)
        Me.ck2.TabIndex = 602
        Me.ck2.Text = "Mostrar Empleados con Sueldos"
        Me.ck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck2.UseVisualStyleBackColor = True
        Me.ck2.Visible = False
        '
        'ck3
        '
        Me.ck3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.Location = New System.Drawing.Point(39, 641)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(163, 17)
        Me.ck3.TabIndex = 602
        Me.ck3.Text = "Esta es una Entidad Pymes"
        Me.ck3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck3.UseVisualStyleBackColor = True
        Me.ck3.Visible = False
        '
        'ck4
        '
        Me.ck4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4.Location = New System.Drawing.Point(15, 625)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(187, 17)
        Me.ck4.TabIndex = 602
        Me.ck4.Text = "Incluir Empleados Inactivos"
        Me.ck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(502, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 600
        Me.Label4.Text = "Procesando a:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label5.Location = New System.Drawing.Point(624, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(349, 18)
        Me.Label5.TabIndex = 600
        Me.Label5.Text = "Nombre Empleado"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'ub8
        '
        Appearance15.BackColor = System.Drawing.Color.Gold
        Appearance15.BackColor2 = System.Drawing.Color.Yellow
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance15
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ToolbarButton
        Me.ub8.Location = New System.Drawing.Point(858, 22)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(29, 28)
        Me.ub8.TabIndex = 596
        Me.ub8.TabStop = False
        Me.ub8.Text = "ok"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub8.Visible = False
        Me.ub8.WrapText = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(516, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(480, 18)
        Me.Label2.TabIndex = 600
        Me.Label2.Text = "Primeras filas bono pagado, Resumen lo que le toca este año"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Crimson
        Me.Label9.Location = New System.Drawing.Point(208, 608)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(414, 18)
        Me.Label9.TabIndex = 610
        Me.Label9.Text = "<<Este cálculo depende del Rate que tenga el empleado en su récord "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(654, 593)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(355, 42)
        Me.Label6.TabIndex = 611
        Me.Label6.Text = "Empleados contratados antes del 26 de Enero del  2017:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mínimo 700 horas trabajadas." &
    " Contratados posteriormente:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mínimo 1,350 horas trabajadas."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EmpleadosVacBono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1021, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ub8)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ub7)
        Me.Controls.Add(Me.ck3)
        Me.Controls.Add(Me.ck4)
        Me.Controls.Add(Me.ck2)
        Me.Controls.Add(Me.ck1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbCodigos)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.tbCodigo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbExplic)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub6)
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "EmpleadosVacBono"
        Me.ShowInTaskbar = False
        Me.Text = "Vacaciones y Enfermedad"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
