Partial Class Contribuciones
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label41 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contribuciones))
        Dim Label87 As System.Windows.Forms.Label
        Dim Label85 As System.Windows.Forms.Label
        Dim Label86 As System.Windows.Forms.Label
        Dim Label83 As System.Windows.Forms.Label
        Dim Label89 As System.Windows.Forms.Label
        Dim Label84 As System.Windows.Forms.Label
        Dim Label90 As System.Windows.Forms.Label
        Dim Label91 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim UltraButton6_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton6_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton4_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton4_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton8_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton8_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton3_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton7_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox3_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton9_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGrid1_DisplayLayout_Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim CaptionAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CardAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RowSelectorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SelectedRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton5_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton5_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton2_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton2_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGrid2_DisplayLayout_CaptionAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGrid2_DisplayLayout_Override_CardAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGrid2_DisplayLayout_Override_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGrid2_DisplayLayout_Override_RowSelectorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGrid2_DisplayLayout_Override_SelectedRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton10_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton10_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton11_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton11_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton13_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton13_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton12_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton12_Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ub14 = New Infragistics.Win.Misc.UltraButton
        Me.ub12 = New Infragistics.Win.Misc.UltraButton
        Me.ub04 = New Infragistics.Win.Misc.UltraButton
        Me.ub08 = New Infragistics.Win.Misc.UltraButton
        Me.ub03 = New Infragistics.Win.Misc.UltraButton
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rbD5 = New System.Windows.Forms.RadioButton
        Me.rbD4 = New System.Windows.Forms.RadioButton
        Me.rbD3 = New System.Windows.Forms.RadioButton
        Me.rbD2 = New System.Windows.Forms.RadioButton
        Me.rbD1 = New System.Windows.Forms.RadioButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rbT12 = New System.Windows.Forms.RadioButton
        Me.rbT11 = New System.Windows.Forms.RadioButton
        Me.rbT10 = New System.Windows.Forms.RadioButton
        Me.rbT9 = New System.Windows.Forms.RadioButton
        Me.rbT8 = New System.Windows.Forms.RadioButton
        Me.rbT7 = New System.Windows.Forms.RadioButton
        Me.rbT6 = New System.Windows.Forms.RadioButton
        Me.rbT5 = New System.Windows.Forms.RadioButton
        Me.rbT4 = New System.Windows.Forms.RadioButton
        Me.rbT3 = New System.Windows.Forms.RadioButton
        Me.rbT2 = New System.Windows.Forms.RadioButton
        Me.rbT1 = New System.Windows.Forms.RadioButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rbC12 = New System.Windows.Forms.RadioButton
        Me.rbC11 = New System.Windows.Forms.RadioButton
        Me.rbC10 = New System.Windows.Forms.RadioButton
        Me.rbC9 = New System.Windows.Forms.RadioButton
        Me.rbC8 = New System.Windows.Forms.RadioButton
        Me.rbC7 = New System.Windows.Forms.RadioButton
        Me.rbC6 = New System.Windows.Forms.RadioButton
        Me.rbC5 = New System.Windows.Forms.RadioButton
        Me.rbC4 = New System.Windows.Forms.RadioButton
        Me.rbC3 = New System.Windows.Forms.RadioButton
        Me.rbC2 = New System.Windows.Forms.RadioButton
        Me.rbC1 = New System.Windows.Forms.RadioButton
        Me.ub07 = New Infragistics.Win.Misc.UltraButton
        Me.lbPanPara = New System.Windows.Forms.Label
        Me.ug1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.lbFlechaLeft = New System.Windows.Forms.Label
        Me.FlechaLeft = New System.Windows.Forms.PictureBox
        Me.lbFlechaRight = New System.Windows.Forms.Label
        Me.FlechaRight = New System.Windows.Forms.PictureBox
        Me.lbPeriodo = New System.Windows.Forms.Label
        Me.ub06 = New Infragistics.Win.Misc.UltraButton
        Me.ub05 = New Infragistics.Win.Misc.UltraButton
        Me.ug2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.ListBox5 = New System.Windows.Forms.ListBox
        Me.tbNumber5 = New System.Windows.Forms.TextBox
        Me.tbNumber4 = New System.Windows.Forms.TextBox
        Me.tbNumber3 = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.tbNumber2 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.tbNumber1 = New System.Windows.Forms.TextBox
        Me.ub09 = New Infragistics.Win.Misc.UltraButton
        Me.ub10 = New Infragistics.Win.Misc.UltraButton
        Me.ub13 = New Infragistics.Win.Misc.UltraButton
        Me.ub11 = New Infragistics.Win.Misc.UltraButton
        Me.Label92 = New System.Windows.Forms.Label
        Label41 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        PictureBox2 = New System.Windows.Forms.PictureBox
        Label87 = New System.Windows.Forms.Label
        Label85 = New System.Windows.Forms.Label
        Label86 = New System.Windows.Forms.Label
        Label83 = New System.Windows.Forms.Label
        Label89 = New System.Windows.Forms.Label
        Label84 = New System.Windows.Forms.Label
        Label90 = New System.Windows.Forms.Label
        Label91 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ug1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlechaLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlechaRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ug2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.MediumVioletRed
        Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label41.Location = New System.Drawing.Point(50, 65)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(213, 100)
        Label41.TabIndex = 9
        Label41.Text = "Escoja el Año arriba, luego con el mouse, escoja el mes de comienzo y el mes de " & _
            "terminar, luego presione abajo el botón deseado"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.GreenYellow
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(16, 160)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(244, 142)
        Label2.TabIndex = 9
        Label2.Text = "Los Totales se mostrarán sin clasificar, un monto para cada encasillado, sin emba" & _
            "rgo usted puede indicar si desea por Departamento, Proyecto, Categoría o Entidad"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(274, 15)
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
        'Label87
        '
        Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label87.ForeColor = System.Drawing.Color.MediumBlue
        Label87.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label87.Location = New System.Drawing.Point(461, 509)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(162, 24)
        Label87.TabIndex = 9
        Label87.Text = "Income Tax a Pagar"
        Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label85.Location = New System.Drawing.Point(461, 443)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(186, 24)
        Label85.TabIndex = 9
        Label85.Text = "Medicare a Pagar"
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.Color.Crimson
        Label86.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label86.Location = New System.Drawing.Point(461, 486)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(246, 24)
        Label86.TabIndex = 9
        Label86.Text = "Total Seg Soc/Medicare a Pagar"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.Color.Crimson
        Label83.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label83.Location = New System.Drawing.Point(3, 10)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(704, 24)
        Label83.TabIndex = 9
        Label83.Text = "Calcular Pagos por Ciertas Nóminas"
        Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = System.Drawing.Color.Green
        Label89.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label89.Location = New System.Drawing.Point(12, 552)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(608, 23)
        Label89.TabIndex = 9
        Label89.Text = "El cálculo de este informe proviene de los meses que escoja en la pantalla previa" & _
            ""
        Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label84.Location = New System.Drawing.Point(461, 420)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(186, 24)
        Label84.TabIndex = 9
        Label84.Text = "Seguro Social a Pagar"
        Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.ForeColor = System.Drawing.Color.Purple
        Label90.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label90.Location = New System.Drawing.Point(461, 397)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(186, 24)
        Label90.TabIndex = 9
        Label90.Text = "Seguro Social Retenido"
        Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.ForeColor = System.Drawing.Color.Purple
        Label91.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label91.Location = New System.Drawing.Point(29, 430)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(282, 72)
        Label91.TabIndex = 9
        Label91.Text = "Puede escoger una o más nóminas para el cálculo.  Para más de una nómina, presion" & _
            "e Control y un Click del mouse en las nóminas deseadas."
        Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Blue
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(35, 326)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(248, 109)
        Label1.TabIndex = 9
        Label1.Text = "Si usted paga Bi-Semanal o Quincenal y desea saber cuánto es el pago de Seguro So" & _
            "cial y del Income Tax por ciertas nóminas, escoja los meses y luego presione aqu" & _
            "í abajo"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(47, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 26)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Contribuciones"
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ub14)
        Me.Panel1.Controls.Add(Me.ub12)
        Me.Panel1.Controls.Add(Me.ub04)
        Me.Panel1.Controls.Add(Me.ub08)
        Me.Panel1.Controls.Add(Me.ub03)
        Me.Panel1.Controls.Add(Me.ListBox3)
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Controls.Add(Me.ub07)
        Me.Panel1.Controls.Add(Me.lbPanPara)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Label41)
        Me.Panel1.Location = New System.Drawing.Point(6, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(976, 579)
        Me.Panel1.TabIndex = 583
        '
        'ub14
        '
        UltraButton6_Appearance2.BackColor = System.Drawing.Color.Gold
        UltraButton6_Appearance2.BackColor2 = System.Drawing.Color.Yellow
        UltraButton6_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton6_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton6_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton6_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton6_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub14.Appearance = UltraButton6_Appearance2
        Me.ub14.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ub14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraButton6_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton6_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton6_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton6_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub14.HotTrackAppearance = UltraButton6_Appearance
        Me.ub14.Location = New System.Drawing.Point(518, 446)
        Me.ub14.Name = "ub14"
        Me.ub14.Size = New System.Drawing.Size(119, 52)
        Me.ub14.TabIndex = 603
        Me.ub14.TabStop = False
        Me.ub14.Text = "Marcar y Procesar Año Completo"
        Me.ub14.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'ub12
        '
        UltraButton4_Appearance2.BackColor = System.Drawing.Color.GreenYellow
        UltraButton4_Appearance2.BackColor2 = System.Drawing.Color.Green
        UltraButton4_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton4_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub12.Appearance = UltraButton4_Appearance2
        Me.ub12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ub12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraButton4_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton4_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton4_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton4_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub12.HotTrackAppearance = UltraButton4_Appearance
        Me.ub12.Location = New System.Drawing.Point(782, 502)
        Me.ub12.Name = "ub12"
        Me.ub12.Size = New System.Drawing.Size(119, 52)
        Me.ub12.TabIndex = 603
        Me.ub12.TabStop = False
        Me.ub12.Text = "Cerrar Forma"
        Me.ub12.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'ub04
        '
        UltraButton8_Appearance2.BackColor = System.Drawing.Color.Gold
        UltraButton8_Appearance2.BackColor2 = System.Drawing.Color.Yellow
        UltraButton8_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton8_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton8_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton8_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton8_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub04.Appearance = UltraButton8_Appearance2
        Me.ub04.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton8_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton8_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton8_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton8_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub04.HotTrackAppearance = UltraButton8_Appearance
        Me.ub04.Location = New System.Drawing.Point(650, 445)
        Me.ub04.Name = "ub04"
        Me.ub04.Size = New System.Drawing.Size(119, 52)
        Me.ub04.TabIndex = 591
        Me.ub04.TabStop = False
        Me.ub04.Text = "Procesar Totales"
        Me.ub04.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        '
        'ub08
        '
        UltraButton3_Appearance2.BackColor = System.Drawing.Color.Gold
        UltraButton3_Appearance2.BackColor2 = System.Drawing.Color.Yellow
        UltraButton3_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton3_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton3_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton3_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton3_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub08.Appearance = UltraButton3_Appearance2
        Me.ub08.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton3_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton3_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton3_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton3_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub08.HotTrackAppearance = UltraButton3_Appearance
        Me.ub08.Location = New System.Drawing.Point(650, 502)
        Me.ub08.Name = "ub08"
        Me.ub08.Size = New System.Drawing.Size(119, 52)
        Me.ub08.TabIndex = 591
        Me.ub08.TabStop = False
        Me.ub08.Text = "Mostrar Deducciones" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adicionales y F" & _
            "ijas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ub08.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        '
        'ub03
        '
        Appearance27.BackColor = System.Drawing.Color.Gold
        Appearance27.BackColor2 = System.Drawing.Color.Yellow
        Appearance27.BackColorDisabled = System.Drawing.Color.Silver
        Appearance27.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance27.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub03.Appearance = Appearance27
        Me.ub03.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton7_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton7_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton7_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton7_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub03.HotTrackAppearance = UltraButton7_Appearance
        Me.ub03.Location = New System.Drawing.Point(782, 445)
        Me.ub03.Name = "ub03"
        Me.ub03.Size = New System.Drawing.Size(119, 52)
        Me.ub03.TabIndex = 591
        Me.ub03.TabStop = False
        Me.ub03.Text = "Presione para Mostrar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ajuste de Nómina" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ún" & _
            "icamente"
        Me.ub03.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        '
        'ListBox3
        '
        Me.ListBox3.BackColor = System.Drawing.Color.PowderBlue
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(499, 561)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(259, 82)
        Me.ListBox3.TabIndex = 584
        Me.ListBox3.Visible = False
        '
        'UltraGroupBox3
        '
        UltraGroupBox3_Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraGroupBox3_Appearance.BackColor2 = System.Drawing.Color.DodgerBlue
        UltraGroupBox3_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGroupBox3_Appearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        UltraGroupBox3_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox3.Appearance = UltraGroupBox3_Appearance
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRectangle
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox3.Controls.Add(Me.ListBox2)
        Me.UltraGroupBox3.Controls.Add(Me.Label4)
        Me.UltraGroupBox3.Controls.Add(Me.Label3)
        Me.UltraGroupBox3.Controls.Add(Me.rbD5)
        Me.UltraGroupBox3.Controls.Add(Me.rbD4)
        Me.UltraGroupBox3.Controls.Add(Me.rbD3)
        Me.UltraGroupBox3.Controls.Add(Me.rbD2)
        Me.UltraGroupBox3.Controls.Add(Me.rbD1)
        Me.UltraGroupBox3.Controls.Add(Label2)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HeaderAppearance.ForeColor = System.Drawing.Color.SeaShell
        Me.UltraGroupBox3.HeaderAppearance = HeaderAppearance
        Me.UltraGroupBox3.Location = New System.Drawing.Point(630, 49)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(275, 390)
        Me.UltraGroupBox3.TabIndex = 585
        Me.UltraGroupBox3.Text = "¿Cómo desea los Totales?"
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(10, 137)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(259, 226)
        Me.ListBox2.TabIndex = 584
        Me.ListBox2.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(21, 318)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(237, 2)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(237, 2)
        Me.Label3.TabIndex = 115
        Me.Label3.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'rbD5
        '
        Me.rbD5.BackColor = System.Drawing.Color.Transparent
        Me.rbD5.Location = New System.Drawing.Point(13, 111)
        Me.rbD5.Name = "rbD5"
        Me.rbD5.Size = New System.Drawing.Size(139, 20)
        Me.rbD5.TabIndex = 0
        Me.rbD5.TabStop = True
        Me.rbD5.Text = "Por Entidad"
        Me.rbD5.UseVisualStyleBackColor = False
        '
        'rbD4
        '
        Me.rbD4.BackColor = System.Drawing.Color.Transparent
        Me.rbD4.Location = New System.Drawing.Point(13, 89)
        Me.rbD4.Name = "rbD4"
        Me.rbD4.Size = New System.Drawing.Size(139, 20)
        Me.rbD4.TabIndex = 0
        Me.rbD4.TabStop = True
        Me.rbD4.Text = "Por Categoria"
        Me.rbD4.UseVisualStyleBackColor = False
        '
        'rbD3
        '
        Me.rbD3.BackColor = System.Drawing.Color.Transparent
        Me.rbD3.Location = New System.Drawing.Point(13, 67)
        Me.rbD3.Name = "rbD3"
        Me.rbD3.Size = New System.Drawing.Size(139, 20)
        Me.rbD3.TabIndex = 0
        Me.rbD3.TabStop = True
        Me.rbD3.Text = "Por Proyecto"
        Me.rbD3.UseVisualStyleBackColor = False
        '
        'rbD2
        '
        Me.rbD2.BackColor = System.Drawing.Color.Transparent
        Me.rbD2.Location = New System.Drawing.Point(13, 45)
        Me.rbD2.Name = "rbD2"
        Me.rbD2.Size = New System.Drawing.Size(157, 20)
        Me.rbD2.TabIndex = 0
        Me.rbD2.TabStop = True
        Me.rbD2.Text = "Por Departamento"
        Me.rbD2.UseVisualStyleBackColor = False
        '
        'rbD1
        '
        Me.rbD1.BackColor = System.Drawing.Color.Transparent
        Me.rbD1.Location = New System.Drawing.Point(13, 23)
        Me.rbD1.Name = "rbD1"
        Me.rbD1.Size = New System.Drawing.Size(172, 20)
        Me.rbD1.TabIndex = 0
        Me.rbD1.TabStop = True
        Me.rbD1.Text = "Normal (Sin Sorteo)"
        Me.rbD1.UseVisualStyleBackColor = False
        '
        'UltraGroupBox2
        '
        UltraGroupBox2_Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraGroupBox2_Appearance.BackColor2 = System.Drawing.Color.DodgerBlue
        UltraGroupBox2_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGroupBox2_Appearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        UltraGroupBox2_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = UltraGroupBox2_Appearance
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRectangle
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox2.Controls.Add(Me.rbT12)
        Me.UltraGroupBox2.Controls.Add(Me.rbT11)
        Me.UltraGroupBox2.Controls.Add(Me.rbT10)
        Me.UltraGroupBox2.Controls.Add(Me.rbT9)
        Me.UltraGroupBox2.Controls.Add(Me.rbT8)
        Me.UltraGroupBox2.Controls.Add(Me.rbT7)
        Me.UltraGroupBox2.Controls.Add(Me.rbT6)
        Me.UltraGroupBox2.Controls.Add(Me.rbT5)
        Me.UltraGroupBox2.Controls.Add(Me.rbT4)
        Me.UltraGroupBox2.Controls.Add(Me.rbT3)
        Me.UltraGroupBox2.Controls.Add(Me.rbT2)
        Me.UltraGroupBox2.Controls.Add(Me.rbT1)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HeaderAppearance4.ForeColor = System.Drawing.Color.SeaShell
        Me.UltraGroupBox2.HeaderAppearance = HeaderAppearance4
        Me.UltraGroupBox2.Location = New System.Drawing.Point(460, 49)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(151, 391)
        Me.UltraGroupBox2.TabIndex = 585
        Me.UltraGroupBox2.Text = "Terminar con"
        '
        'rbT12
        '
        Me.rbT12.BackColor = System.Drawing.Color.Transparent
        Me.rbT12.Location = New System.Drawing.Point(16, 358)
        Me.rbT12.Name = "rbT12"
        Me.rbT12.Size = New System.Drawing.Size(114, 20)
        Me.rbT12.TabIndex = 0
        Me.rbT12.TabStop = True
        Me.rbT12.Text = "Diciembre"
        Me.rbT12.UseVisualStyleBackColor = False
        '
        'rbT11
        '
        Me.rbT11.BackColor = System.Drawing.Color.Transparent
        Me.rbT11.Location = New System.Drawing.Point(17, 328)
        Me.rbT11.Name = "rbT11"
        Me.rbT11.Size = New System.Drawing.Size(114, 20)
        Me.rbT11.TabIndex = 0
        Me.rbT11.TabStop = True
        Me.rbT11.Text = "Noviembre"
        Me.rbT11.UseVisualStyleBackColor = False
        '
        'rbT10
        '
        Me.rbT10.BackColor = System.Drawing.Color.Transparent
        Me.rbT10.Location = New System.Drawing.Point(16, 298)
        Me.rbT10.Name = "rbT10"
        Me.rbT10.Size = New System.Drawing.Size(114, 20)
        Me.rbT10.TabIndex = 0
        Me.rbT10.TabStop = True
        Me.rbT10.Text = "Octubre"
        Me.rbT10.UseVisualStyleBackColor = False
        '
        'rbT9
        '
        Me.rbT9.BackColor = System.Drawing.Color.Transparent
        Me.rbT9.Location = New System.Drawing.Point(16, 268)
        Me.rbT9.Name = "rbT9"
        Me.rbT9.Size = New System.Drawing.Size(114, 20)
        Me.rbT9.TabIndex = 0
        Me.rbT9.TabStop = True
        Me.rbT9.Text = "Septiembre"
        Me.rbT9.UseVisualStyleBackColor = False
        '
        'rbT8
        '
        Me.rbT8.BackColor = System.Drawing.Color.Transparent
        Me.rbT8.Location = New System.Drawing.Point(16, 238)
        Me.rbT8.Name = "rbT8"
        Me.rbT8.Size = New System.Drawing.Size(114, 20)
        Me.rbT8.TabIndex = 0
        Me.rbT8.TabStop = True
        Me.rbT8.Text = "Agosto"
        Me.rbT8.UseVisualStyleBackColor = False
        '
        'rbT7
        '
        Me.rbT7.BackColor = System.Drawing.Color.Transparent
        Me.rbT7.Location = New System.Drawing.Point(16, 208)
        Me.rbT7.Name = "rbT7"
        Me.rbT7.Size = New System.Drawing.Size(114, 20)
        Me.rbT7.TabIndex = 0
        Me.rbT7.TabStop = True
        Me.rbT7.Text = "Julio"
        Me.rbT7.UseVisualStyleBackColor = False
        '
        'rbT6
        '
        Me.rbT6.BackColor = System.Drawing.Color.Transparent
        Me.rbT6.Location = New System.Drawing.Point(16, 178)
        Me.rbT6.Name = "rbT6"
        Me.rbT6.Size = New System.Drawing.Size(114, 20)
        Me.rbT6.TabIndex = 0
        Me.rbT6.TabStop = True
        Me.rbT6.Text = "Junio"
        Me.rbT6.UseVisualStyleBackColor = False
        '
        'rbT5
        '
        Me.rbT5.BackColor = System.Drawing.Color.Transparent
        Me.rbT5.Location = New System.Drawing.Point(16, 148)
        Me.rbT5.Name = "rbT5"
        Me.rbT5.Size = New System.Drawing.Size(114, 20)
        Me.rbT5.TabIndex = 0
        Me.rbT5.TabStop = True
        Me.rbT5.Text = "Mayo"
        Me.rbT5.UseVisualStyleBackColor = False
        '
        'rbT4
        '
        Me.rbT4.BackColor = System.Drawing.Color.Transparent
        Me.rbT4.Location = New System.Drawing.Point(16, 118)
        Me.rbT4.Name = "rbT4"
        Me.rbT4.Size = New System.Drawing.Size(114, 20)
        Me.rbT4.TabIndex = 0
        Me.rbT4.TabStop = True
        Me.rbT4.Text = "Abril"
        Me.rbT4.UseVisualStyleBackColor = False
        '
        'rbT3
        '
        Me.rbT3.BackColor = System.Drawing.Color.Transparent
        Me.rbT3.Location = New System.Drawing.Point(16, 88)
        Me.rbT3.Name = "rbT3"
        Me.rbT3.Size = New System.Drawing.Size(114, 20)
        Me.rbT3.TabIndex = 0
        Me.rbT3.TabStop = True
        Me.rbT3.Text = "Marzo"
        Me.rbT3.UseVisualStyleBackColor = False
        '
        'rbT2
        '
        Me.rbT2.BackColor = System.Drawing.Color.Transparent
        Me.rbT2.Location = New System.Drawing.Point(16, 58)
        Me.rbT2.Name = "rbT2"
        Me.rbT2.Size = New System.Drawing.Size(114, 20)
        Me.rbT2.TabIndex = 0
        Me.rbT2.TabStop = True
        Me.rbT2.Text = "Febrero"
        Me.rbT2.UseVisualStyleBackColor = False
        '
        'rbT1
        '
        Me.rbT1.BackColor = System.Drawing.Color.Transparent
        Me.rbT1.Location = New System.Drawing.Point(16, 28)
        Me.rbT1.Name = "rbT1"
        Me.rbT1.Size = New System.Drawing.Size(74, 20)
        Me.rbT1.TabIndex = 0
        Me.rbT1.TabStop = True
        Me.rbT1.Text = "Enero"
        Me.rbT1.UseVisualStyleBackColor = False
        '
        'UltraGroupBox1
        '
        UltraGroupBox1_Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraGroupBox1_Appearance.BackColor2 = System.Drawing.Color.DodgerBlue
        UltraGroupBox1_Appearance.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        UltraGroupBox1_Appearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        UltraGroupBox1_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.UltraGroupBox1.Appearance = UltraGroupBox1_Appearance
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRectangle
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox1.Controls.Add(Me.rbC12)
        Me.UltraGroupBox1.Controls.Add(Me.rbC11)
        Me.UltraGroupBox1.Controls.Add(Me.rbC10)
        Me.UltraGroupBox1.Controls.Add(Me.rbC9)
        Me.UltraGroupBox1.Controls.Add(Me.rbC8)
        Me.UltraGroupBox1.Controls.Add(Me.rbC7)
        Me.UltraGroupBox1.Controls.Add(Me.rbC6)
        Me.UltraGroupBox1.Controls.Add(Me.rbC5)
        Me.UltraGroupBox1.Controls.Add(Me.rbC4)
        Me.UltraGroupBox1.Controls.Add(Me.rbC3)
        Me.UltraGroupBox1.Controls.Add(Me.rbC2)
        Me.UltraGroupBox1.Controls.Add(Me.rbC1)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HeaderAppearance2.ForeColor = System.Drawing.Color.SeaShell
        Me.UltraGroupBox1.HeaderAppearance = HeaderAppearance2
        Me.UltraGroupBox1.Location = New System.Drawing.Point(291, 49)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(151, 391)
        Me.UltraGroupBox1.TabIndex = 585
        Me.UltraGroupBox1.Text = "Comenzar con"
        '
        'rbC12
        '
        Me.rbC12.BackColor = System.Drawing.Color.Transparent
        Me.rbC12.Location = New System.Drawing.Point(16, 356)
        Me.rbC12.Name = "rbC12"
        Me.rbC12.Size = New System.Drawing.Size(114, 20)
        Me.rbC12.TabIndex = 0
        Me.rbC12.TabStop = True
        Me.rbC12.Text = "Diciembre"
        Me.rbC12.UseVisualStyleBackColor = False
        '
        'rbC11
        '
        Me.rbC11.BackColor = System.Drawing.Color.Transparent
        Me.rbC11.Location = New System.Drawing.Point(17, 326)
        Me.rbC11.Name = "rbC11"
        Me.rbC11.Size = New System.Drawing.Size(114, 20)
        Me.rbC11.TabIndex = 0
        Me.rbC11.TabStop = True
        Me.rbC11.Text = "Noviembre"
        Me.rbC11.UseVisualStyleBackColor = False
        '
        'rbC10
        '
        Me.rbC10.BackColor = System.Drawing.Color.Transparent
        Me.rbC10.Location = New System.Drawing.Point(16, 296)
        Me.rbC10.Name = "rbC10"
        Me.rbC10.Size = New System.Drawing.Size(114, 20)
        Me.rbC10.TabIndex = 0
        Me.rbC10.TabStop = True
        Me.rbC10.Text = "Octubre"
        Me.rbC10.UseVisualStyleBackColor = False
        '
        'rbC9
        '
        Me.rbC9.BackColor = System.Drawing.Color.Transparent
        Me.rbC9.Location = New System.Drawing.Point(16, 266)
        Me.rbC9.Name = "rbC9"
        Me.rbC9.Size = New System.Drawing.Size(114, 20)
        Me.rbC9.TabIndex = 0
        Me.rbC9.TabStop = True
        Me.rbC9.Text = "Septiembre"
        Me.rbC9.UseVisualStyleBackColor = False
        '
        'rbC8
        '
        Me.rbC8.BackColor = System.Drawing.Color.Transparent
        Me.rbC8.Location = New System.Drawing.Point(16, 236)
        Me.rbC8.Name = "rbC8"
        Me.rbC8.Size = New System.Drawing.Size(114, 20)
        Me.rbC8.TabIndex = 0
        Me.rbC8.TabStop = True
        Me.rbC8.Text = "Agosto"
        Me.rbC8.UseVisualStyleBackColor = False
        '
        'rbC7
        '
        Me.rbC7.BackColor = System.Drawing.Color.Transparent
        Me.rbC7.Location = New System.Drawing.Point(16, 206)
        Me.rbC7.Name = "rbC7"
        Me.rbC7.Size = New System.Drawing.Size(114, 20)
        Me.rbC7.TabIndex = 0
        Me.rbC7.TabStop = True
        Me.rbC7.Text = "Julio"
        Me.rbC7.UseVisualStyleBackColor = False
        '
        'rbC6
        '
        Me.rbC6.BackColor = System.Drawing.Color.Transparent
        Me.rbC6.Location = New System.Drawing.Point(16, 176)
        Me.rbC6.Name = "rbC6"
        Me.rbC6.Size = New System.Drawing.Size(114, 20)
        Me.rbC6.TabIndex = 0
        Me.rbC6.TabStop = True
        Me.rbC6.Text = "Junio"
        Me.rbC6.UseVisualStyleBackColor = False
        '
        'rbC5
        '
        Me.rbC5.BackColor = System.Drawing.Color.Transparent
        Me.rbC5.Location = New System.Drawing.Point(16, 146)
        Me.rbC5.Name = "rbC5"
        Me.rbC5.Size = New System.Drawing.Size(114, 20)
        Me.rbC5.TabIndex = 0
        Me.rbC5.TabStop = True
        Me.rbC5.Text = "Mayo"
        Me.rbC5.UseVisualStyleBackColor = False
        '
        'rbC4
        '
        Me.rbC4.BackColor = System.Drawing.Color.Transparent
        Me.rbC4.Location = New System.Drawing.Point(16, 116)
        Me.rbC4.Name = "rbC4"
        Me.rbC4.Size = New System.Drawing.Size(114, 20)
        Me.rbC4.TabIndex = 0
        Me.rbC4.TabStop = True
        Me.rbC4.Text = "Abril"
        Me.rbC4.UseVisualStyleBackColor = False
        '
        'rbC3
        '
        Me.rbC3.BackColor = System.Drawing.Color.Transparent
        Me.rbC3.Location = New System.Drawing.Point(16, 86)
        Me.rbC3.Name = "rbC3"
        Me.rbC3.Size = New System.Drawing.Size(114, 20)
        Me.rbC3.TabIndex = 0
        Me.rbC3.TabStop = True
        Me.rbC3.Text = "Marzo"
        Me.rbC3.UseVisualStyleBackColor = False
        '
        'rbC2
        '
        Me.rbC2.BackColor = System.Drawing.Color.Transparent
        Me.rbC2.Location = New System.Drawing.Point(16, 56)
        Me.rbC2.Name = "rbC2"
        Me.rbC2.Size = New System.Drawing.Size(114, 20)
        Me.rbC2.TabIndex = 0
        Me.rbC2.TabStop = True
        Me.rbC2.Text = "Febrero"
        Me.rbC2.UseVisualStyleBackColor = False
        '
        'rbC1
        '
        Me.rbC1.BackColor = System.Drawing.Color.Transparent
        Me.rbC1.Location = New System.Drawing.Point(16, 26)
        Me.rbC1.Name = "rbC1"
        Me.rbC1.Size = New System.Drawing.Size(74, 20)
        Me.rbC1.TabIndex = 0
        Me.rbC1.TabStop = True
        Me.rbC1.Text = "Enero"
        Me.rbC1.UseVisualStyleBackColor = False
        '
        'ub07
        '
        UltraButton9_Appearance2.BackColor = System.Drawing.Color.GreenYellow
        UltraButton9_Appearance2.BackColor2 = System.Drawing.Color.Green
        UltraButton9_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton9_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub07.Appearance = UltraButton9_Appearance2
        Me.ub07.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ub07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub07.Location = New System.Drawing.Point(105, 433)
        Me.ub07.Name = "ub07"
        Me.ub07.Size = New System.Drawing.Size(103, 43)
        Me.ub07.TabIndex = 583
        Me.ub07.TabStop = False
        Me.ub07.Text = "Muestráme"
        Me.ub07.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'lbPanPara
        '
        Me.lbPanPara.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPanPara.ForeColor = System.Drawing.Color.Crimson
        Me.lbPanPara.Location = New System.Drawing.Point(6, 4)
        Me.lbPanPara.Name = "lbPanPara"
        Me.lbPanPara.Size = New System.Drawing.Size(234, 18)
        Me.lbPanPara.TabIndex = 47
        Me.lbPanPara.Text = "Contribuciones por Período"
        Me.lbPanPara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ug1
        '
        Me.ug1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.ug1.DisplayLayout.Appearance = Appearance8
        Me.ug1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGrid1_DisplayLayout_Band0.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ug1.DisplayLayout.BandsSerializer.Add(UltraGrid1_DisplayLayout_Band0)
        CaptionAppearance.ForeColor = System.Drawing.Color.Black
        Me.ug1.DisplayLayout.CaptionAppearance = CaptionAppearance
        Me.ug1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ug1.DisplayLayout.MaxColScrollRegions = 1
        Me.ug1.DisplayLayout.MaxRowScrollRegions = 1
        CardAreaAppearance.BackColor = System.Drawing.Color.Transparent
        Me.ug1.DisplayLayout.Override.CardAreaAppearance = CardAreaAppearance
        Me.ug1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        HeaderAppearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        HeaderAppearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        HeaderAppearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        HeaderAppearance6.FontData.BoldAsString = "True"
        HeaderAppearance6.FontData.Name = "Arial"
        HeaderAppearance6.FontData.SizeInPoints = 10.0!
        HeaderAppearance6.ForeColor = System.Drawing.Color.Black
        HeaderAppearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ug1.DisplayLayout.Override.HeaderAppearance = HeaderAppearance6
        Me.ug1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        RowSelectorAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        RowSelectorAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        RowSelectorAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug1.DisplayLayout.Override.RowSelectorAppearance = RowSelectorAppearance
        SelectedRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        SelectedRowAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug1.DisplayLayout.Override.SelectedRowAppearance = SelectedRowAppearance
        Me.ug1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ug1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ug1.Location = New System.Drawing.Point(6, 637)
        Me.ug1.Name = "ug1"
        Me.ug1.Size = New System.Drawing.Size(976, 524)
        Me.ug1.TabIndex = 584
        Me.ug1.TabStop = False
        Me.ug1.Visible = False
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.InitialHostContainerHeight = 1046.0R
        Me.ReSize1.InitialHostContainerWidth = 1014.0R
        Me.ReSize1.Tag = Nothing
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(306, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 586
        Me.ComboBox1.TabStop = False
        '
        'lbFlechaLeft
        '
        Me.lbFlechaLeft.AutoSize = True
        Me.lbFlechaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFlechaLeft.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbFlechaLeft.Location = New System.Drawing.Point(654, 594)
        Me.lbFlechaLeft.Name = "lbFlechaLeft"
        Me.lbFlechaLeft.Size = New System.Drawing.Size(74, 13)
        Me.lbFlechaLeft.TabIndex = 591
        Me.lbFlechaLeft.Text = "Data Previa"
        Me.lbFlechaLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbFlechaLeft.Visible = False
        '
        'FlechaLeft
        '
        Me.FlechaLeft.BackColor = System.Drawing.Color.Transparent
        Me.FlechaLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FlechaLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlechaLeft.Image = CType(resources.GetObject("FlechaLeft.Image"), System.Drawing.Image)
        Me.FlechaLeft.Location = New System.Drawing.Point(621, 591)
        Me.FlechaLeft.Name = "FlechaLeft"
        Me.FlechaLeft.Size = New System.Drawing.Size(31, 18)
        Me.FlechaLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FlechaLeft.TabIndex = 593
        Me.FlechaLeft.TabStop = False
        Me.FlechaLeft.Visible = False
        '
        'lbFlechaRight
        '
        Me.lbFlechaRight.AutoSize = True
        Me.lbFlechaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFlechaRight.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbFlechaRight.Location = New System.Drawing.Point(737, 594)
        Me.lbFlechaRight.Name = "lbFlechaRight"
        Me.lbFlechaRight.Size = New System.Drawing.Size(82, 13)
        Me.lbFlechaRight.TabIndex = 599
        Me.lbFlechaRight.Text = "Data Próxima"
        Me.lbFlechaRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbFlechaRight.Visible = False
        '
        'FlechaRight
        '
        Me.FlechaRight.BackColor = System.Drawing.Color.Transparent
        Me.FlechaRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FlechaRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlechaRight.Image = My.Resources.Resources.FlechaHaciaDerechaN
        Me.FlechaRight.Location = New System.Drawing.Point(823, 592)
        Me.FlechaRight.Name = "FlechaRight"
        Me.FlechaRight.Size = New System.Drawing.Size(31, 18)
        Me.FlechaRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FlechaRight.TabIndex = 600
        Me.FlechaRight.TabStop = False
        Me.FlechaRight.Visible = False
        '
        'lbPeriodo
        '
        Me.lbPeriodo.AutoSize = True
        Me.lbPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPeriodo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPeriodo.Location = New System.Drawing.Point(228, 592)
        Me.lbPeriodo.Name = "lbPeriodo"
        Me.lbPeriodo.Size = New System.Drawing.Size(93, 13)
        Me.lbPeriodo.TabIndex = 9
        Me.lbPeriodo.Text = "Cubre de hasta"
        Me.lbPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbPeriodo.Visible = False
        '
        'ub06
        '
        UltraButton5_Appearance2.BackColor = System.Drawing.Color.Gold
        UltraButton5_Appearance2.BackColor2 = System.Drawing.Color.Yellow
        UltraButton5_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton5_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton5_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton5_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton5_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub06.Appearance = UltraButton5_Appearance2
        Me.ub06.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton5_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton5_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton5_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton5_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub06.HotTrackAppearance = UltraButton5_Appearance
        Me.ub06.Location = New System.Drawing.Point(123, 585)
        Me.ub06.Name = "ub06"
        Me.ub06.Size = New System.Drawing.Size(99, 28)
        Me.ub06.TabIndex = 582
        Me.ub06.TabStop = False
        Me.ub06.Text = "Mostrar PDF"
        Me.ub06.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.ub06.Visible = False
        Me.ub06.WrapText = False
        '
        'ub05
        '
        UltraButton2_Appearance2.BackColor = System.Drawing.Color.LimeGreen
        UltraButton2_Appearance2.BackColor2 = System.Drawing.Color.PowderBlue
        UltraButton2_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton2_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub05.Appearance = UltraButton2_Appearance2
        Me.ub05.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton2_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton2_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton2_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton2_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub05.HotTrackAppearance = UltraButton2_Appearance
        Me.ub05.Location = New System.Drawing.Point(13, 585)
        Me.ub05.Name = "ub05"
        Me.ub05.Size = New System.Drawing.Size(104, 28)
        Me.ub05.TabIndex = 590
        Me.ub05.TabStop = False
        Me.ub05.Text = "Pantalla Anterior"
        Me.ub05.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'ug2
        '
        Me.ug2.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.ug2.DisplayLayout.Appearance = Appearance7
        Me.ug2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGrid2_DisplayLayout_CaptionAppearance.ForeColor = System.Drawing.Color.Black
        Me.ug2.DisplayLayout.CaptionAppearance = UltraGrid2_DisplayLayout_CaptionAppearance
        Me.ug2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ug2.DisplayLayout.MaxColScrollRegions = 1
        Me.ug2.DisplayLayout.MaxRowScrollRegions = 1
        UltraGrid2_DisplayLayout_Override_CardAreaAppearance.BackColor = System.Drawing.Color.Transparent
        Me.ug2.DisplayLayout.Override.CardAreaAppearance = UltraGrid2_DisplayLayout_Override_CardAreaAppearance
        Me.ug2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.FontData.BoldAsString = "True"
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.FontData.Name = "Arial"
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.FontData.SizeInPoints = 10.0!
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.ForeColor = System.Drawing.Color.Black
        UltraGrid2_DisplayLayout_Override_HeaderAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ug2.DisplayLayout.Override.HeaderAppearance = UltraGrid2_DisplayLayout_Override_HeaderAppearance
        Me.ug2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        UltraGrid2_DisplayLayout_Override_RowSelectorAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        UltraGrid2_DisplayLayout_Override_RowSelectorAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        UltraGrid2_DisplayLayout_Override_RowSelectorAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug2.DisplayLayout.Override.RowSelectorAppearance = UltraGrid2_DisplayLayout_Override_RowSelectorAppearance
        UltraGrid2_DisplayLayout_Override_SelectedRowAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        UltraGrid2_DisplayLayout_Override_SelectedRowAppearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        UltraGrid2_DisplayLayout_Override_SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug2.DisplayLayout.Override.SelectedRowAppearance = UltraGrid2_DisplayLayout_Override_SelectedRowAppearance
        Me.ug2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ug2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ug2.Location = New System.Drawing.Point(5, 1168)
        Me.ug2.Name = "ug2"
        Me.ug2.Size = New System.Drawing.Size(976, 524)
        Me.ug2.TabIndex = 603
        Me.ug2.TabStop = False
        Me.ug2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Tomato
        Me.Panel3.Controls.Add(Me.Panel12)
        Me.Panel3.Location = New System.Drawing.Point(28, 1696)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(725, 601)
        Me.Panel3.TabIndex = 604
        Me.Panel3.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.ListBox5)
        Me.Panel12.Controls.Add(Me.tbNumber5)
        Me.Panel12.Controls.Add(Me.tbNumber4)
        Me.Panel12.Controls.Add(Me.tbNumber3)
        Me.Panel12.Controls.Add(Label87)
        Me.Panel12.Controls.Add(Me.Label88)
        Me.Panel12.Controls.Add(Me.tbNumber2)
        Me.Panel12.Controls.Add(Me.Label93)
        Me.Panel12.Controls.Add(Me.Label82)
        Me.Panel12.Controls.Add(Me.tbNumber1)
        Me.Panel12.Controls.Add(Label85)
        Me.Panel12.Controls.Add(Me.ub09)
        Me.Panel12.Controls.Add(Label86)
        Me.Panel12.Controls.Add(Label83)
        Me.Panel12.Controls.Add(Me.ub10)
        Me.Panel12.Controls.Add(Label89)
        Me.Panel12.Controls.Add(Label84)
        Me.Panel12.Controls.Add(Me.ub13)
        Me.Panel12.Controls.Add(Me.ub11)
        Me.Panel12.Controls.Add(Me.Label92)
        Me.Panel12.Controls.Add(Label90)
        Me.Panel12.Controls.Add(Label91)
        Me.Panel12.Location = New System.Drawing.Point(5, 7)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(715, 584)
        Me.Panel12.TabIndex = 597
        '
        'ListBox5
        '
        Me.ListBox5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ListBox5.Location = New System.Drawing.Point(3, 49)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox5.Size = New System.Drawing.Size(706, 342)
        Me.ListBox5.TabIndex = 591
        '
        'tbNumber5
        '
        Me.tbNumber5.BackColor = System.Drawing.Color.Beige
        Me.tbNumber5.Location = New System.Drawing.Point(356, 511)
        Me.tbNumber5.Name = "tbNumber5"
        Me.tbNumber5.Size = New System.Drawing.Size(99, 20)
        Me.tbNumber5.TabIndex = 585
        Me.tbNumber5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbNumber4
        '
        Me.tbNumber4.BackColor = System.Drawing.Color.Beige
        Me.tbNumber4.Location = New System.Drawing.Point(356, 488)
        Me.tbNumber4.Name = "tbNumber4"
        Me.tbNumber4.Size = New System.Drawing.Size(99, 20)
        Me.tbNumber4.TabIndex = 585
        Me.tbNumber4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbNumber3
        '
        Me.tbNumber3.BackColor = System.Drawing.Color.Beige
        Me.tbNumber3.Location = New System.Drawing.Point(356, 445)
        Me.tbNumber3.Name = "tbNumber3"
        Me.tbNumber3.Size = New System.Drawing.Size(99, 20)
        Me.tbNumber3.TabIndex = 585
        Me.tbNumber3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label88.Location = New System.Drawing.Point(333, 474)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(379, 7)
        Me.Label88.TabIndex = 583
        '
        'tbNumber2
        '
        Me.tbNumber2.BackColor = System.Drawing.Color.Beige
        Me.tbNumber2.Location = New System.Drawing.Point(356, 422)
        Me.tbNumber2.Name = "tbNumber2"
        Me.tbNumber2.Size = New System.Drawing.Size(99, 20)
        Me.tbNumber2.TabIndex = 585
        Me.tbNumber2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label93.Location = New System.Drawing.Point(2, 539)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(709, 7)
        Me.Label93.TabIndex = 583
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label82.Location = New System.Drawing.Point(2, 39)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(709, 7)
        Me.Label82.TabIndex = 583
        '
        'tbNumber1
        '
        Me.tbNumber1.BackColor = System.Drawing.Color.Beige
        Me.tbNumber1.Location = New System.Drawing.Point(356, 399)
        Me.tbNumber1.Name = "tbNumber1"
        Me.tbNumber1.Size = New System.Drawing.Size(99, 20)
        Me.tbNumber1.TabIndex = 585
        Me.tbNumber1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ub09
        '
        UltraButton10_Appearance2.BackColor = System.Drawing.Color.GreenYellow
        UltraButton10_Appearance2.BackColor2 = System.Drawing.Color.Green
        UltraButton10_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton10_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton10_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton10_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub09.Appearance = UltraButton10_Appearance2
        Me.ub09.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton10_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton10_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton10_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton10_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub09.HotTrackAppearance = UltraButton10_Appearance
        Me.ub09.Location = New System.Drawing.Point(654, 550)
        Me.ub09.Name = "ub09"
        Me.ub09.Size = New System.Drawing.Size(53, 26)
        Me.ub09.TabIndex = 582
        Me.ub09.TabStop = False
        Me.ub09.Text = "Salir"
        Me.ub09.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.ub09.WrapText = False
        '
        'ub10
        '
        UltraButton11_Appearance2.BackColor = System.Drawing.Color.Gold
        UltraButton11_Appearance2.BackColor2 = System.Drawing.Color.Yellow
        UltraButton11_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton11_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton11_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton11_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton11_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub10.Appearance = UltraButton11_Appearance2
        Me.ub10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton11_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton11_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton11_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton11_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub10.HotTrackAppearance = UltraButton11_Appearance
        Me.ub10.Location = New System.Drawing.Point(104, 506)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(120, 28)
        Me.ub10.TabIndex = 590
        Me.ub10.TabStop = False
        Me.ub10.Text = "Muéstrame"
        Me.ub10.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'ub13
        '
        UltraButton13_Appearance2.BackColor = System.Drawing.Color.Gold
        UltraButton13_Appearance2.BackColor2 = System.Drawing.Color.Yellow
        UltraButton13_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton13_Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton13_Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton13_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton13_Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub13.Appearance = UltraButton13_Appearance2
        Me.ub13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton13_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton13_Appearance.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton13_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton13_Appearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub13.HotTrackAppearance = UltraButton13_Appearance
        Me.ub13.Location = New System.Drawing.Point(198, 398)
        Me.ub13.Name = "ub13"
        Me.ub13.Size = New System.Drawing.Size(103, 28)
        Me.ub13.TabIndex = 590
        Me.ub13.TabStop = False
        Me.ub13.Text = "Deseleccionar"
        Me.ub13.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'ub11
        '
        UltraButton12_Appearance.BackColor = System.Drawing.Color.Gold
        UltraButton12_Appearance.BackColor2 = System.Drawing.Color.Yellow
        UltraButton12_Appearance.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton12_Appearance.BackColorDisabled2 = System.Drawing.Color.Silver
        UltraButton12_Appearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButton12_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        UltraButton12_Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub11.Appearance = UltraButton12_Appearance
        Me.ub11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        UltraButton12_Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        UltraButton12_Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        UltraButton12_Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraButton12_Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub11.HotTrackAppearance = UltraButton12_Appearance2
        Me.ub11.Location = New System.Drawing.Point(49, 398)
        Me.ub11.Name = "ub11"
        Me.ub11.Size = New System.Drawing.Size(103, 28)
        Me.ub11.TabIndex = 590
        Me.ub11.TabStop = False
        Me.ub11.Text = "Seleccionar Todas"
        Me.ub11.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label92.Location = New System.Drawing.Point(331, 382)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(6, 160)
        Me.Label92.TabIndex = 583
        '
        'Contribuciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1014, 1046)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ug2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ug1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.ub06)
        Me.Controls.Add(Me.lbPeriodo)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.FlechaRight)
        Me.Controls.Add(Me.lbFlechaRight)
        Me.Controls.Add(Me.FlechaLeft)
        Me.Controls.Add(Me.lbFlechaLeft)
        Me.Controls.Add(Me.ub05)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Contribuciones"
        Me.ShowInTaskbar = False
        Me.Text = "Contribuciones"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.ug1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlechaLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlechaRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ug2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
