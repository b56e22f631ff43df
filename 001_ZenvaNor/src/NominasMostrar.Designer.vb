Partial Class NominasMostrar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NominasMostrar))
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ub8 = New Infragistics.Win.Misc.UltraButton
        Me.ub6 = New Infragistics.Win.Misc.UltraButton
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbExplic = New System.Windows.Forms.Label
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.UltraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbCodigo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbCodigos = New System.Windows.Forms.ListBox
        Me.ub7 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ub1 = New Infragistics.Win.Misc.UltraButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.cb2 = New System.Windows.Forms.CheckBox
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.ub2 = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbP3 = New System.Windows.Forms.RadioButton
        Me.rbP1 = New System.Windows.Forms.RadioButton
        Me.rbP2 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rb6 = New System.Windows.Forms.RadioButton
        Me.rb5 = New System.Windows.Forms.RadioButton
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.ub5 = New Infragistics.Win.Misc.UltraButton
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ub4 = New Infragistics.Win.Misc.UltraButton
        Me.ub3 = New Infragistics.Win.Misc.UltraButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        PictureBox2 = New System.Windows.Forms.PictureBox
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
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
        Me.Label10.Location = New System.Drawing.Point(57, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(323, 26)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Mostrar Nóminas por Período"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ub8)
        Me.Panel1.Controls.Add(Me.ub6)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lbExplic)
        Me.Panel1.Location = New System.Drawing.Point(982, 542)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1018, 600)
        Me.Panel1.TabIndex = 582
        '
        'ub8
        '
        Me.ub8.AcceptsFocus = False
        Appearance27.BackColor = System.Drawing.Color.Gold
        Appearance27.BackColor2 = System.Drawing.Color.Yellow
        Appearance27.BackColorDisabled = System.Drawing.Color.Silver
        Appearance27.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLight75
        Appearance27.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance27
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance28.BackColorDisabled = System.Drawing.Color.Silver
        Appearance28.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance28.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub8.HotTrackAppearance = Appearance28
        Me.ub8.Location = New System.Drawing.Point(852, 557)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(30, 21)
        Me.ub8.TabIndex = 601
        Me.ub8.TabStop = False
        Me.ub8.Text = "ok"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub8.WrapText = False
        '
        'ub6
        '
        Appearance1.BackColor = System.Drawing.Color.GreenYellow
        Appearance1.BackColor2 = System.Drawing.Color.Green
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance1
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub6.HotTrackAppearance = Appearance2
        Me.ub6.Location = New System.Drawing.Point(905, 549)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(102, 30)
        Me.ub6.TabIndex = 600
        Me.ub6.TabStop = False
        Me.ub6.Text = "Cerrar Forma"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox1.CausesValidation = False
        Me.ListBox1.ColumnWidth = 120
        Me.ListBox1.Location = New System.Drawing.Point(4, 8)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(1008, 537)
        Me.ListBox1.TabIndex = 585
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(478, 548)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(371, 41)
        Me.Label9.TabIndex = 592
        Me.Label9.Text = "En la eventualidad de que la nomima no se" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "muestra,  presione aquí para Reset"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbExplic
        '
        Me.lbExplic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExplic.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbExplic.Location = New System.Drawing.Point(8, 549)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(458, 22)
        Me.lbExplic.TabIndex = 11
        Me.lbExplic.Text = "Presione un click sobre la nómina que desea Examinar"
        Me.lbExplic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 674.0#
        Me.ReSize1.InitialHostContainerWidth = 1028.0#
        Me.ReSize1.Tag = Nothing
        '
        'UltraGridBagLayoutPanel1
        '
        Me.UltraGridBagLayoutPanel1.Location = New System.Drawing.Point(347, 513)
        Me.UltraGridBagLayoutPanel1.Name = "UltraGridBagLayoutPanel1"
        Me.UltraGridBagLayoutPanel1.Size = New System.Drawing.Size(52, 33)
        Me.UltraGridBagLayoutPanel1.TabIndex = 585
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.tbCodigo)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.lbCodigos)
        Me.Panel2.Controls.Add(Me.ub7)
        Me.Panel2.Controls.Add(Me.UltraGrid1)
        Me.Panel2.Controls.Add(Me.ub1)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.ListBox2)
        Me.Panel2.Controls.Add(Me.cb2)
        Me.Panel2.Controls.Add(Me.cb1)
        Me.Panel2.Controls.Add(Me.ub2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.rb6)
        Me.Panel2.Controls.Add(Me.rb5)
        Me.Panel2.Controls.Add(Me.rb4)
        Me.Panel2.Controls.Add(Me.ub5)
        Me.Panel2.Controls.Add(Me.rb3)
        Me.Panel2.Controls.Add(Me.rb1)
        Me.Panel2.Controls.Add(Me.rb2)
        Me.Panel2.Location = New System.Drawing.Point(953, 609)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1023, 608)
        Me.Panel2.TabIndex = 582
        Me.Panel2.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(399, 585)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(245, 16)
        Me.ProgressBar1.TabIndex = 611
        Me.ProgressBar1.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(300, 587)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 610
        Me.Label8.Text = "Procesando"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'tbCodigo
        '
        Me.tbCodigo.BackColor = System.Drawing.Color.LightCyan
        Me.tbCodigo.Location = New System.Drawing.Point(8, 7)
        Me.tbCodigo.Name = "tbCodigo"
        Me.tbCodigo.Size = New System.Drawing.Size(216, 20)
        Me.tbCodigo.TabIndex = 612
        Me.tbCodigo.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(231, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(463, 13)
        Me.Label7.TabIndex = 610
        Me.Label7.Text = "<<Buscar Empleado (click para mostrar listado de códigos y escoger con mouse)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'lbCodigos
        '
        Me.lbCodigos.BackColor = System.Drawing.Color.Lavender
        Me.lbCodigos.CausesValidation = False
        Me.lbCodigos.ColumnWidth = 120
        Me.lbCodigos.IntegralHeight = False
        Me.lbCodigos.Location = New System.Drawing.Point(8, 27)
        Me.lbCodigos.Name = "lbCodigos"
        Me.lbCodigos.Size = New System.Drawing.Size(216, 453)
        Me.lbCodigos.TabIndex = 613
        Me.lbCodigos.TabStop = False
        Me.lbCodigos.UseTabStops = False
        Me.lbCodigos.Visible = False
        '
        'ub7
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLight75
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance3
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub7.HotTrackAppearance = Appearance4
        Me.ub7.Location = New System.Drawing.Point(904, 541)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(98, 26)
        Me.ub7.TabIndex = 611
        Me.ub7.TabStop = False
        Me.ub7.Text = "Exportar Excel"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub7.WrapText = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance5
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Arial"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.ExternalSortMulti
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 27)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1016, 469)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.TabStop = False
        '
        'ub1
        '
        Appearance11.BackColor = System.Drawing.Color.GreenYellow
        Appearance11.BackColor2 = System.Drawing.Color.Green
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance11
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance12.BackColorDisabled = System.Drawing.Color.Silver
        Appearance12.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance12.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub1.HotTrackAppearance = Appearance12
        Me.ub1.Location = New System.Drawing.Point(904, 573)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(98, 26)
        Me.ub1.TabIndex = 600
        Me.ub1.TabStop = False
        Me.ub1.Text = "Pantalla Anterior"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Regular Deds Fijas y Deds Adicionales", "Deduciones Fijas y Adicionales", "Por horas", "Para la Firma del empleado", "Pagos y Deducciones General"})
        Me.ComboBox1.Location = New System.Drawing.Point(8, 545)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(231, 21)
        Me.ComboBox1.TabIndex = 597
        '
        'ListBox2
        '
        Me.ListBox2.AllowDrop = True
        Me.ListBox2.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox2.CausesValidation = False
        Me.ListBox2.ColumnWidth = 120
        Me.ListBox2.Enabled = False
        Me.ListBox2.Location = New System.Drawing.Point(665, 580)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(218, 69)
        Me.ListBox2.TabIndex = 596
        Me.ListBox2.TabStop = False
        Me.ListBox2.UseTabStops = False
        Me.ListBox2.Visible = False
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Location = New System.Drawing.Point(275, 537)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(119, 17)
        Me.cb2.TabIndex = 595
        Me.cb2.Text = "Numeración de Cks"
        Me.cb2.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(398, 537)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(83, 17)
        Me.cb1.TabIndex = 594
        Me.cb1.Text = "Sub Totales"
        Me.cb1.UseVisualStyleBackColor = True
        '
        'ub2
        '
        Appearance13.BackColor = System.Drawing.Color.Gold
        Appearance13.BackColor2 = System.Drawing.Color.Yellow
        Appearance13.BackColorDisabled = System.Drawing.Color.Silver
        Appearance13.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLight75
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance13
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance14.BackColorDisabled = System.Drawing.Color.Silver
        Appearance14.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance14.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance14
        Me.ub2.Location = New System.Drawing.Point(904, 509)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(98, 26)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Mostrar PDF"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub2.WrapText = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.rbP3)
        Me.GroupBox1.Controls.Add(Me.rbP1)
        Me.GroupBox1.Controls.Add(Me.rbP2)
        Me.GroupBox1.Location = New System.Drawing.Point(273, 550)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(299, 36)
        Me.GroupBox1.TabIndex = 593
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 586
        Me.Label2.Text = "Empleados:"
        '
        'rbP3
        '
        Me.rbP3.AutoSize = True
        Me.rbP3.ForeColor = System.Drawing.Color.Crimson
        Me.rbP3.Location = New System.Drawing.Point(227, 12)
        Me.rbP3.Name = "rbP3"
        Me.rbP3.Size = New System.Drawing.Size(70, 17)
        Me.rbP3.TabIndex = 583
        Me.rbP3.Text = "Agrícolas"
        Me.rbP3.UseVisualStyleBackColor = True
        '
        'rbP1
        '
        Me.rbP1.AutoSize = True
        Me.rbP1.ForeColor = System.Drawing.Color.Crimson
        Me.rbP1.Location = New System.Drawing.Point(80, 12)
        Me.rbP1.Name = "rbP1"
        Me.rbP1.Size = New System.Drawing.Size(57, 17)
        Me.rbP1.TabIndex = 583
        Me.rbP1.Text = "Ambos"
        Me.rbP1.UseVisualStyleBackColor = True
        '
        'rbP2
        '
        Me.rbP2.AutoSize = True
        Me.rbP2.ForeColor = System.Drawing.Color.Crimson
        Me.rbP2.Location = New System.Drawing.Point(147, 12)
        Me.rbP2.Name = "rbP2"
        Me.rbP2.Size = New System.Drawing.Size(73, 17)
        Me.rbP2.TabIndex = 583
        Me.rbP2.Text = "Regulares"
        Me.rbP2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(649, 528)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(215, 49)
        Me.Label4.TabIndex = 592
        Me.Label4.Text = "Sin Sorteo las nóminas se muestran" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en el orden que se entraron"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(171, 512)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 592
        Me.Label1.Text = "Mostar por:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 529)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 592
        Me.Label3.Text = "Informe Deseado"
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(655, 510)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(95, 17)
        Me.rb6.TabIndex = 588
        Me.rb6.Text = "Según Archivo"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(580, 510)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(61, 17)
        Me.rb5.TabIndex = 588
        Me.rb5.Text = "Entidad"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(502, 510)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(70, 17)
        Me.rb4.TabIndex = 589
        Me.rb4.Text = "Categoria"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'ub5
        '
        Appearance48.BackColor = System.Drawing.Color.Gold
        Appearance48.BackColor2 = System.Drawing.Color.Yellow
        Appearance48.BackColorDisabled = System.Drawing.Color.Silver
        Appearance48.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLight75
        Appearance48.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance48
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance49.BackColorDisabled = System.Drawing.Color.Silver
        Appearance49.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance49.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub5.HotTrackAppearance = Appearance49
        Me.ub5.Location = New System.Drawing.Point(8, 572)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(113, 30)
        Me.ub5.TabIndex = 582
        Me.ub5.TabStop = False
        Me.ub5.Text = "Borrar esta Nómina"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub5.WrapText = False
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(427, 510)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(67, 17)
        Me.rb3.TabIndex = 590
        Me.rb3.Text = "Proyecto"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(245, 510)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(74, 17)
        Me.rb1.TabIndex = 591
        Me.rb1.Text = "Sin Sorteo"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(327, 510)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(92, 17)
        Me.rb2.TabIndex = 591
        Me.rb2.Text = "Departamento"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'UltraGrid2
        '
        Me.UltraGrid2.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance15
        Me.UltraGrid2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance16
        Me.UltraGrid2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Arial"
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.ExternalSortMulti
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid2.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Location = New System.Drawing.Point(7, 39)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(913, 505)
        Me.UltraGrid2.TabIndex = 0
        Me.UltraGrid2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.UltraGrid2)
        Me.Panel3.Controls.Add(Me.ub4)
        Me.Panel3.Controls.Add(Me.ub3)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(863, 642)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(931, 592)
        Me.Panel3.TabIndex = 583
        Me.Panel3.Visible = False
        '
        'ub4
        '
        Appearance21.BackColor = System.Drawing.Color.Gold
        Appearance21.BackColor2 = System.Drawing.Color.Yellow
        Appearance21.BackColorDisabled = System.Drawing.Color.Silver
        Appearance21.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLight75
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance21
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance22.BackColorDisabled = System.Drawing.Color.Silver
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance22.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance22
        Me.ub4.Location = New System.Drawing.Point(742, 550)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(86, 30)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = False
        Me.ub4.Text = "Mostrar PDF"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub4.WrapText = False
        '
        'ub3
        '
        Appearance23.BackColor = System.Drawing.Color.GreenYellow
        Appearance23.BackColor2 = System.Drawing.Color.Green
        Appearance23.BackColorDisabled = System.Drawing.Color.Silver
        Appearance23.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance23
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonCapsule
        Appearance24.BackColorDisabled = System.Drawing.Color.Silver
        Appearance24.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance24.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub3.HotTrackAppearance = Appearance24
        Me.ub3.Location = New System.Drawing.Point(834, 550)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(86, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Cerrar (Esc)"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub3.WrapText = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(8, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 26)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Detalle de:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(484, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(535, 17)
        Me.Label6.TabIndex = 592
        Me.Label6.Text = "Presione un Right Click sobre el empleado deseado para mostrar detalle"
        Me.Label6.Visible = False
        '
        'NominasMostrar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1028, 674)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "NominasMostrar"
        Me.ShowInTaskbar = False
        Me.Text = "Mostrar Pagos por Período"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
