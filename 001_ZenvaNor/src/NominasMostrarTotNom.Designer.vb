Partial Class NominasMostrarTotNom
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label22 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NominasMostrarTotNom))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn1_appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2_appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.UltraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbP1 = New System.Windows.Forms.RadioButton()
        Me.rbP2 = New System.Windows.Forms.RadioButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbTrans = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbCta4 = New System.Windows.Forms.Label()
        Me.lbCta3 = New System.Windows.Forms.Label()
        Me.lbCta2 = New System.Windows.Forms.Label()
        Me.lbCta1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbAj13 = New System.Windows.Forms.Label()
        Me.lbAj12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbAj11 = New System.Windows.Forms.Label()
        Me.lbAj09 = New System.Windows.Forms.Label()
        Me.lbAj05 = New System.Windows.Forms.Label()
        Me.lbAj10 = New System.Windows.Forms.Label()
        Me.lbAj08 = New System.Windows.Forms.Label()
        Me.lbAj04 = New System.Windows.Forms.Label()
        Me.lbAj07 = New System.Windows.Forms.Label()
        Me.lbAj02 = New System.Windows.Forms.Label()
        Me.lbAj03 = New System.Windows.Forms.Label()
        Me.lbAj06 = New System.Windows.Forms.Label()
        Me.lbAj14 = New System.Windows.Forms.Label()
        Me.lbAj01 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Account1 = New nsoftware.InQB.Account(Me.components)
        Me.Company1 = New nsoftware.InQB.Company(Me.components)
        Me.Journalentry1 = New nsoftware.InQB.Journalentry(Me.components)
        Me.Objsearch1 = New nsoftware.InQB.Objsearch(Me.components)
        Label22 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(613, 18)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(29, 15)
        Label22.TabIndex = 597
        Label22.Text = "Año"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label10.Size = New System.Drawing.Size(477, 26)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Mostrar Totales de Cada Nómina Por Fecha"
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 662.0R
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
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(643, 15)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 598
        Me.ComboBox1.TabStop = False
        '
        'ub2
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance3
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance2
        Me.ub2.Location = New System.Drawing.Point(815, 41)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(91, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Mostrar PDF"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.Visible = False
        Me.ub2.WrapText = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbP1)
        Me.GroupBox1.Controls.Add(Me.rbP2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(377, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(221, 38)
        Me.GroupBox1.TabIndex = 593
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sortear"
        '
        'rbP1
        '
        Me.rbP1.AutoSize = True
        Me.rbP1.ForeColor = System.Drawing.Color.Crimson
        Me.rbP1.Location = New System.Drawing.Point(8, 16)
        Me.rbP1.Name = "rbP1"
        Me.rbP1.Size = New System.Drawing.Size(92, 17)
        Me.rbP1.TabIndex = 583
        Me.rbP1.Text = "Ascendente"
        Me.rbP1.UseVisualStyleBackColor = True
        '
        'rbP2
        '
        Me.rbP2.AutoSize = True
        Me.rbP2.ForeColor = System.Drawing.Color.Crimson
        Me.rbP2.Location = New System.Drawing.Point(107, 16)
        Me.rbP2.Name = "rbP2"
        Me.rbP2.Size = New System.Drawing.Size(100, 17)
        Me.rbP2.TabIndex = 583
        Me.rbP2.Text = "Descendente"
        Me.rbP2.UseVisualStyleBackColor = True
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1_appearance.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = UltraGridColumn1_appearance
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Arial"
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance6
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance5
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(4, 53)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1011, 451)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.TabStop = False
        '
        'ub1
        '
        Appearance4.BackColor = System.Drawing.Color.GreenYellow
        Appearance4.BackColor2 = System.Drawing.Color.Green
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance4
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance13.BackColorDisabled = System.Drawing.Color.Silver
        Appearance13.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub1.HotTrackAppearance = Appearance13
        Me.ub1.Location = New System.Drawing.Point(918, 43)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(91, 28)
        Me.ub1.TabIndex = 599
        Me.ub1.TabStop = False
        Me.ub1.Text = "Cerrar Forma"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(1, 570)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1022, 7)
        Me.Label1.TabIndex = 569
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label3.Location = New System.Drawing.Point(7, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(364, 51)
        Me.Label3.TabIndex = 586
        Me.Label3.Text = "Click sobre una o más nóminas para sumar abajo:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use Shift y Cick para escoger múltiples consecuentes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use Ctrl y Cick para" & _
            " escoger salteadas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGrid2
        '
        Me.UltraGrid2.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance12
        Me.UltraGrid2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn2_appearance.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = UltraGridColumn2_appearance
        Me.UltraGrid2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Arial"
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorAppearance = Appearance15
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid2.DisplayLayout.Override.SelectedRowAppearance = Appearance14
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Location = New System.Drawing.Point(4, 502)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(1011, 65)
        Me.UltraGrid2.TabIndex = 0
        Me.UltraGrid2.TabStop = False
        '
        'ub3
        '
        Appearance18.BackColor = System.Drawing.Color.Gold
        Appearance18.BackColor2 = System.Drawing.Color.Yellow
        Appearance18.BackColorDisabled = System.Drawing.Color.Silver
        Appearance18.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance18
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance20.BackColorDisabled = System.Drawing.Color.Silver
        Appearance20.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub3.HotTrackAppearance = Appearance20
        Me.ub3.Location = New System.Drawing.Point(815, 4)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(91, 35)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Reset" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(línea totales)"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Timer
        '
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(707, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(306, 16)
        Me.ProgressBar1.TabIndex = 613
        Me.ProgressBar1.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(605, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 612
        Me.Label8.Text = "Procesando"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'ub4
        '
        Appearance24.BackColor = System.Drawing.Color.Gold
        Appearance24.BackColor2 = System.Drawing.Color.Yellow
        Appearance24.BackColorDisabled = System.Drawing.Color.Silver
        Appearance24.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance24.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance24
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance26.BackColorDisabled = System.Drawing.Color.Silver
        Appearance26.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance26
        Me.ub4.Location = New System.Drawing.Point(918, 7)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(91, 30)
        Me.ub4.TabIndex = 614
        Me.ub4.TabStop = False
        Me.ub4.Text = "Exportar Excel"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.WrapText = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(316, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(455, 18)
        Me.Label2.TabIndex = 612
        Me.Label2.Text = "Presione para Exportar el ajuste de Nóminas a Quickbooks"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ub5
        '
        Appearance11.BackColor = System.Drawing.Color.Gold
        Appearance11.BackColor2 = System.Drawing.Color.Yellow
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance11
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance23.BackColorDisabled = System.Drawing.Color.Silver
        Appearance23.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub5.HotTrackAppearance = Appearance23
        Me.ub5.Location = New System.Drawing.Point(775, 44)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(27, 25)
        Me.ub5.TabIndex = 614
        Me.ub5.TabStop = False
        Me.ub5.Text = "ok"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.WrapText = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGreen
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.UltraButton3)
        Me.Panel4.Controls.Add(Me.UltraButton4)
        Me.Panel4.Location = New System.Drawing.Point(272, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(414, 608)
        Me.Panel4.TabIndex = 615
        Me.Panel4.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Khaki
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.tbTrans)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lbCta4)
        Me.Panel2.Controls.Add(Me.lbCta3)
        Me.Panel2.Controls.Add(Me.lbCta2)
        Me.Panel2.Controls.Add(Me.lbCta1)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.lbAj13)
        Me.Panel2.Controls.Add(Me.lbAj12)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lbAj11)
        Me.Panel2.Controls.Add(Me.lbAj09)
        Me.Panel2.Controls.Add(Me.lbAj05)
        Me.Panel2.Controls.Add(Me.lbAj10)
        Me.Panel2.Controls.Add(Me.lbAj08)
        Me.Panel2.Controls.Add(Me.lbAj04)
        Me.Panel2.Controls.Add(Me.lbAj07)
        Me.Panel2.Controls.Add(Me.lbAj02)
        Me.Panel2.Controls.Add(Me.lbAj03)
        Me.Panel2.Controls.Add(Me.lbAj06)
        Me.Panel2.Controls.Add(Me.lbAj14)
        Me.Panel2.Controls.Add(Me.lbAj01)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Location = New System.Drawing.Point(5, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(402, 595)
        Me.Panel2.TabIndex = 598
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(89, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(208, 18)
        Me.Label7.TabIndex = 612
        Me.Label7.Text = "Salarios y Sueldos: $"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(141, 494)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 18)
        Me.Label14.TabIndex = 612
        Me.Label14.Text = "Total Neto: $"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbTrans
        '
        Me.tbTrans.Location = New System.Drawing.Point(261, 523)
        Me.tbTrans.Name = "tbTrans"
        Me.tbTrans.Size = New System.Drawing.Size(87, 20)
        Me.tbTrans.TabIndex = 613
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ub7)
        Me.Panel1.Controls.Add(Me.ub6)
        Me.Panel1.Controls.Add(Me.ProgressBar2)
        Me.Panel1.Location = New System.Drawing.Point(2, 550)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 40)
        Me.Panel1.TabIndex = 585
        '
        'ub7
        '
        Appearance22.BackColor = System.Drawing.Color.LightGreen
        Appearance22.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance22
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance21.BackColorDisabled = System.Drawing.Color.Silver
        Appearance21.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub7.HotTrackAppearance = Appearance21
        Me.ub7.Location = New System.Drawing.Point(332, 5)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(57, 30)
        Me.ub7.TabIndex = 607
        Me.ub7.TabStop = False
        Me.ub7.Text = "Cerrar"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub6
        '
        Appearance25.BackColor = System.Drawing.Color.Gold
        Appearance25.BackColor2 = System.Drawing.Color.Yellow
        Appearance25.BackColorDisabled = System.Drawing.Color.Silver
        Appearance25.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance25.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance25
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance17.BackColorDisabled = System.Drawing.Color.Silver
        Appearance17.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkDownwardDiagonal
        Me.ub6.HotTrackAppearance = Appearance17
        Me.ub6.Location = New System.Drawing.Point(264, 5)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(66, 30)
        Me.ub6.TabIndex = 582
        Me.ub6.TabStop = False
        Me.ub6.Text = "Exportar"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.WrapText = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar2.Location = New System.Drawing.Point(7, 11)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(253, 16)
        Me.ProgressBar2.TabIndex = 613
        Me.ProgressBar2.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(8, 95)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(385, 21)
        Me.ComboBox2.TabIndex = 586
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(64, 275)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(219, 18)
        Me.Label12.TabIndex = 612
        Me.Label12.Text = "Seg Incapacidad Retenido:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCta4
        '
        Me.lbCta4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCta4.Location = New System.Drawing.Point(75, 395)
        Me.lbCta4.Name = "lbCta4"
        Me.lbCta4.Size = New System.Drawing.Size(208, 18)
        Me.lbCta4.TabIndex = 612
        Me.lbCta4.Text = "Plan Cualificado:"
        Me.lbCta4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCta3
        '
        Me.lbCta3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCta3.Location = New System.Drawing.Point(75, 371)
        Me.lbCta3.Name = "lbCta3"
        Me.lbCta3.Size = New System.Drawing.Size(208, 18)
        Me.lbCta3.TabIndex = 612
        Me.lbCta3.Text = "Fondo del Retiro:"
        Me.lbCta3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCta2
        '
        Me.lbCta2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCta2.Location = New System.Drawing.Point(75, 347)
        Me.lbCta2.Name = "lbCta2"
        Me.lbCta2.Size = New System.Drawing.Size(208, 18)
        Me.lbCta2.TabIndex = 612
        Me.lbCta2.Text = "Deducción Fija:"
        Me.lbCta2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCta1
        '
        Me.lbCta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCta1.Location = New System.Drawing.Point(75, 323)
        Me.lbCta1.Name = "lbCta1"
        Me.lbCta1.Size = New System.Drawing.Size(208, 18)
        Me.lbCta1.TabIndex = 612
        Me.lbCta1.Text = "Deducción Adicional:"
        Me.lbCta1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 468)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(277, 18)
        Me.Label21.TabIndex = 612
        Me.Label21.Text = "Gastos Reembolsables (se suma):"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(34, 444)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(249, 18)
        Me.Label19.TabIndex = 612
        Me.Label19.Text = "Pago No Tributable (se suma):"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(75, 420)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(208, 18)
        Me.Label18.TabIndex = 612
        Me.Label18.Text = "Otras Deducciones:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(75, 299)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(208, 18)
        Me.Label13.TabIndex = 612
        Me.Label13.Text = "Seguro Choferil Retenido:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(75, 251)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 18)
        Me.Label11.TabIndex = 612
        Me.Label11.Text = "Income Tax Retenido:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj13
        '
        Me.lbAj13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj13.Location = New System.Drawing.Point(288, 468)
        Me.lbAj13.Name = "lbAj13"
        Me.lbAj13.Size = New System.Drawing.Size(100, 18)
        Me.lbAj13.TabIndex = 612
        Me.lbAj13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj12
        '
        Me.lbAj12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj12.Location = New System.Drawing.Point(288, 444)
        Me.lbAj12.Name = "lbAj12"
        Me.lbAj12.Size = New System.Drawing.Size(100, 18)
        Me.lbAj12.TabIndex = 612
        Me.lbAj12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(75, 227)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 18)
        Me.Label9.TabIndex = 612
        Me.Label9.Text = "Seguro Social Retenido:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj11
        '
        Me.lbAj11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj11.Location = New System.Drawing.Point(288, 420)
        Me.lbAj11.Name = "lbAj11"
        Me.lbAj11.Size = New System.Drawing.Size(100, 18)
        Me.lbAj11.TabIndex = 612
        Me.lbAj11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj09
        '
        Me.lbAj09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj09.Location = New System.Drawing.Point(288, 371)
        Me.lbAj09.Name = "lbAj09"
        Me.lbAj09.Size = New System.Drawing.Size(100, 18)
        Me.lbAj09.TabIndex = 612
        Me.lbAj09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj05
        '
        Me.lbAj05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj05.Location = New System.Drawing.Point(288, 275)
        Me.lbAj05.Name = "lbAj05"
        Me.lbAj05.Size = New System.Drawing.Size(100, 18)
        Me.lbAj05.TabIndex = 612
        Me.lbAj05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj10
        '
        Me.lbAj10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj10.Location = New System.Drawing.Point(288, 395)
        Me.lbAj10.Name = "lbAj10"
        Me.lbAj10.Size = New System.Drawing.Size(100, 18)
        Me.lbAj10.TabIndex = 612
        Me.lbAj10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj08
        '
        Me.lbAj08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj08.Location = New System.Drawing.Point(288, 347)
        Me.lbAj08.Name = "lbAj08"
        Me.lbAj08.Size = New System.Drawing.Size(100, 18)
        Me.lbAj08.TabIndex = 612
        Me.lbAj08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj04
        '
        Me.lbAj04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj04.Location = New System.Drawing.Point(288, 251)
        Me.lbAj04.Name = "lbAj04"
        Me.lbAj04.Size = New System.Drawing.Size(100, 18)
        Me.lbAj04.TabIndex = 612
        Me.lbAj04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj07
        '
        Me.lbAj07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj07.Location = New System.Drawing.Point(288, 323)
        Me.lbAj07.Name = "lbAj07"
        Me.lbAj07.Size = New System.Drawing.Size(100, 18)
        Me.lbAj07.TabIndex = 612
        Me.lbAj07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj02
        '
        Me.lbAj02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj02.Location = New System.Drawing.Point(288, 203)
        Me.lbAj02.Name = "lbAj02"
        Me.lbAj02.Size = New System.Drawing.Size(100, 18)
        Me.lbAj02.TabIndex = 612
        Me.lbAj02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj03
        '
        Me.lbAj03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj03.Location = New System.Drawing.Point(288, 227)
        Me.lbAj03.Name = "lbAj03"
        Me.lbAj03.Size = New System.Drawing.Size(100, 18)
        Me.lbAj03.TabIndex = 612
        Me.lbAj03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj06
        '
        Me.lbAj06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj06.Location = New System.Drawing.Point(288, 299)
        Me.lbAj06.Name = "lbAj06"
        Me.lbAj06.Size = New System.Drawing.Size(100, 18)
        Me.lbAj06.TabIndex = 612
        Me.lbAj06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj14
        '
        Me.lbAj14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj14.Location = New System.Drawing.Point(288, 494)
        Me.lbAj14.Name = "lbAj14"
        Me.lbAj14.Size = New System.Drawing.Size(100, 18)
        Me.lbAj14.TabIndex = 612
        Me.lbAj14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbAj01
        '
        Me.lbAj01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAj01.Location = New System.Drawing.Point(288, 179)
        Me.lbAj01.Name = "lbAj01"
        Me.lbAj01.Size = New System.Drawing.Size(100, 18)
        Me.lbAj01.TabIndex = 612
        Me.lbAj01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(75, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(208, 18)
        Me.Label4.TabIndex = 612
        Me.Label4.Text = "Fecha del Ajuste:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 524)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(254, 18)
        Me.Label24.TabIndex = 612
        Me.Label24.Text = "Número Transacción (adic): N"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(2, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(398, 33)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "El ajuste es el siguiente:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(2, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(398, 83)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Escoja la cuenta de Banco para el siguiente ajuste, o presione Exportar para util" & _
            "izar la que aparece aquí abajo:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton3
        '
        Appearance28.BackColor = System.Drawing.Color.LightGreen
        Appearance28.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton3.Appearance = Appearance28
        Me.UltraButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton3.Location = New System.Drawing.Point(456, 515)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(51, 29)
        Me.UltraButton3.TabIndex = 583
        Me.UltraButton3.TabStop = False
        Me.UltraButton3.Text = "Salir"
        Me.UltraButton3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton3.WrapText = False
        '
        'UltraButton4
        '
        Appearance29.BackColor = System.Drawing.Color.LightGreen
        Appearance29.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton4.Appearance = Appearance29
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton4.Location = New System.Drawing.Point(512, 515)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(71, 29)
        Me.UltraButton4.TabIndex = 583
        Me.UltraButton4.TabStop = False
        Me.UltraButton4.Text = "Imprimir"
        Me.UltraButton4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton4.WrapText = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ub5)
        Me.Panel3.Controls.Add(Me.ub4)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.ub1)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Label22)
        Me.Panel3.Controls.Add(Me.ub3)
        Me.Panel3.Controls.Add(Me.ub2)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Location = New System.Drawing.Point(1, 581)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1025, 79)
        Me.Panel3.TabIndex = 620
        '
        'Account1
        '
        Me.Account1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Company1
        '
        Me.Company1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Journalentry1
        '
        Me.Journalentry1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Objsearch1
        '
        Me.Objsearch1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'NominasMostrarTotNom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1021, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UltraGrid2)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "NominasMostrarTotNom"
        Me.ShowInTaskbar = False
        Me.Text = "Mostrar Pagos por Período"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
