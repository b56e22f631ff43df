Partial Public Class EmpleadosMostrarDatos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PictureBox1 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmpleadosMostrarDatos))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ck03 = New System.Windows.Forms.CheckBox()
        Me.ck20 = New System.Windows.Forms.CheckBox()
        Me.ck13 = New System.Windows.Forms.CheckBox()
        Me.ck16 = New System.Windows.Forms.CheckBox()
        Me.ck09 = New System.Windows.Forms.CheckBox()
        Me.ck19 = New System.Windows.Forms.CheckBox()
        Me.ck12 = New System.Windows.Forms.CheckBox()
        Me.ck15 = New System.Windows.Forms.CheckBox()
        Me.ck08 = New System.Windows.Forms.CheckBox()
        Me.ck18 = New System.Windows.Forms.CheckBox()
        Me.ck11 = New System.Windows.Forms.CheckBox()
        Me.ck14 = New System.Windows.Forms.CheckBox()
        Me.ck07 = New System.Windows.Forms.CheckBox()
        Me.ck17 = New System.Windows.Forms.CheckBox()
        Me.ck10 = New System.Windows.Forms.CheckBox()
        Me.ck06 = New System.Windows.Forms.CheckBox()
        Me.ck05 = New System.Windows.Forms.CheckBox()
        Me.ck04 = New System.Windows.Forms.CheckBox()
        Me.ck02 = New System.Windows.Forms.CheckBox()
        Me.ck01 = New System.Windows.Forms.CheckBox()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ub21 = New Infragistics.Win.Misc.UltraButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbCodigos = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.lbCodigos = New System.Windows.Forms.ListBox()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(3, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(996, 7)
        Me.Label38.TabIndex = 569
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = True
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 658.0R
        Me.ReSize1.InitialHostContainerWidth = 995.0R
        Me.ReSize1.Tag = Nothing
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label7.Location = New System.Drawing.Point(50, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(354, 28)
        Me.Label7.TabIndex = 584
        Me.Label7.Text = "Mostrar Datos de Empleados"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SaddleBrown
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ck03)
        Me.Panel4.Controls.Add(Me.ck20)
        Me.Panel4.Controls.Add(Me.ck13)
        Me.Panel4.Controls.Add(Me.ck16)
        Me.Panel4.Controls.Add(Me.ck09)
        Me.Panel4.Controls.Add(Me.ck19)
        Me.Panel4.Controls.Add(Me.ck12)
        Me.Panel4.Controls.Add(Me.ck15)
        Me.Panel4.Controls.Add(Me.ck08)
        Me.Panel4.Controls.Add(Me.ck18)
        Me.Panel4.Controls.Add(Me.ck11)
        Me.Panel4.Controls.Add(Me.ck14)
        Me.Panel4.Controls.Add(Me.ck07)
        Me.Panel4.Controls.Add(Me.ck17)
        Me.Panel4.Controls.Add(Me.ck10)
        Me.Panel4.Controls.Add(Me.ck06)
        Me.Panel4.Controls.Add(Me.ck05)
        Me.Panel4.Controls.Add(Me.ck04)
        Me.Panel4.Controls.Add(Me.ck02)
        Me.Panel4.Controls.Add(Me.ck01)
        Me.Panel4.Controls.Add(Me.ub20)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.ub21)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(8, 9)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(570, 524)
        Me.Panel4.TabIndex = 586
        '
        'ck03
        '
        Me.ck03.AutoSize = True
        Me.ck03.BackColor = System.Drawing.Color.Transparent
        Me.ck03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck03.ForeColor = System.Drawing.Color.Gold
        Me.ck03.Location = New System.Drawing.Point(28, 124)
        Me.ck03.Name = "ck03"
        Me.ck03.Size = New System.Drawing.Size(101, 21)
        Me.ck03.TabIndex = 583
        Me.ck03.Text = "Ded Fija 3"
        Me.ck03.UseVisualStyleBackColor = False
        '
        'ck20
        '
        Me.ck20.AutoSize = True
        Me.ck20.BackColor = System.Drawing.Color.Transparent
        Me.ck20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck20.ForeColor = System.Drawing.Color.Gold
        Me.ck20.Location = New System.Drawing.Point(241, 238)
        Me.ck20.Name = "ck20"
        Me.ck20.Size = New System.Drawing.Size(245, 21)
        Me.ck20.TabIndex = 583
        Me.ck20.Text = "Retener Seg Choferil (Sí / No)"
        Me.ck20.UseVisualStyleBackColor = False
        '
        'ck13
        '
        Me.ck13.AutoSize = True
        Me.ck13.BackColor = System.Drawing.Color.Transparent
        Me.ck13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck13.ForeColor = System.Drawing.Color.Gold
        Me.ck13.Location = New System.Drawing.Point(28, 412)
        Me.ck13.Name = "ck13"
        Me.ck13.Size = New System.Drawing.Size(224, 21)
        Me.ck13.TabIndex = 583
        Me.ck13.Text = "Horas Enf Establecida Orig"
        Me.ck13.UseVisualStyleBackColor = False
        '
        'ck16
        '
        Me.ck16.AutoSize = True
        Me.ck16.BackColor = System.Drawing.Color.Transparent
        Me.ck16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck16.ForeColor = System.Drawing.Color.Gold
        Me.ck16.Location = New System.Drawing.Point(241, 124)
        Me.ck16.Name = "ck16"
        Me.ck16.Size = New System.Drawing.Size(188, 21)
        Me.ck16.TabIndex = 583
        Me.ck16.Text = "Emp Agrícola (Sí / No)"
        Me.ck16.UseVisualStyleBackColor = False
        '
        'ck09
        '
        Me.ck09.AutoSize = True
        Me.ck09.BackColor = System.Drawing.Color.Transparent
        Me.ck09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck09.ForeColor = System.Drawing.Color.Gold
        Me.ck09.Location = New System.Drawing.Point(28, 298)
        Me.ck09.Name = "ck09"
        Me.ck09.Size = New System.Drawing.Size(158, 21)
        Me.ck09.TabIndex = 583
        Me.ck09.Text = "Plan Cualificado 2"
        Me.ck09.UseVisualStyleBackColor = False
        '
        'ck19
        '
        Me.ck19.AutoSize = True
        Me.ck19.BackColor = System.Drawing.Color.Transparent
        Me.ck19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck19.ForeColor = System.Drawing.Color.Gold
        Me.ck19.Location = New System.Drawing.Point(241, 209)
        Me.ck19.Name = "ck19"
        Me.ck19.Size = New System.Drawing.Size(159, 21)
        Me.ck19.TabIndex = 583
        Me.ck19.Text = "Veterano (Sí / No)"
        Me.ck19.UseVisualStyleBackColor = False
        '
        'ck12
        '
        Me.ck12.AutoSize = True
        Me.ck12.BackColor = System.Drawing.Color.Transparent
        Me.ck12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck12.ForeColor = System.Drawing.Color.Gold
        Me.ck12.Location = New System.Drawing.Point(28, 383)
        Me.ck12.Name = "ck12"
        Me.ck12.Size = New System.Drawing.Size(227, 21)
        Me.ck12.TabIndex = 583
        Me.ck12.Text = "Horas Vac Establecida Orig"
        Me.ck12.UseVisualStyleBackColor = False
        '
        'ck15
        '
        Me.ck15.AutoSize = True
        Me.ck15.BackColor = System.Drawing.Color.Transparent
        Me.ck15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck15.ForeColor = System.Drawing.Color.Gold
        Me.ck15.Location = New System.Drawing.Point(241, 95)
        Me.ck15.Name = "ck15"
        Me.ck15.Size = New System.Drawing.Size(295, 21)
        Me.ck15.TabIndex = 583
        Me.ck15.Text = "Cantidad a Retener adicional Inc Tax"
        Me.ck15.UseVisualStyleBackColor = False
        '
        'ck08
        '
        Me.ck08.AutoSize = True
        Me.ck08.BackColor = System.Drawing.Color.Transparent
        Me.ck08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck08.ForeColor = System.Drawing.Color.Gold
        Me.ck08.Location = New System.Drawing.Point(28, 269)
        Me.ck08.Name = "ck08"
        Me.ck08.Size = New System.Drawing.Size(158, 21)
        Me.ck08.TabIndex = 583
        Me.ck08.Text = "Plan Cualificado 1"
        Me.ck08.UseVisualStyleBackColor = False
        '
        'ck18
        '
        Me.ck18.AutoSize = True
        Me.ck18.BackColor = System.Drawing.Color.Transparent
        Me.ck18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck18.ForeColor = System.Drawing.Color.Gold
        Me.ck18.Location = New System.Drawing.Point(241, 180)
        Me.ck18.Name = "ck18"
        Me.ck18.Size = New System.Drawing.Size(243, 21)
        Me.ck18.TabIndex = 583
        Me.ck18.Text = "Custodia Compartida (Sí / No)"
        Me.ck18.UseVisualStyleBackColor = False
        '
        'ck11
        '
        Me.ck11.AutoSize = True
        Me.ck11.BackColor = System.Drawing.Color.Transparent
        Me.ck11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck11.ForeColor = System.Drawing.Color.Gold
        Me.ck11.Location = New System.Drawing.Point(28, 354)
        Me.ck11.Name = "ck11"
        Me.ck11.Size = New System.Drawing.Size(202, 21)
        Me.ck11.TabIndex = 583
        Me.ck11.Text = "Exención y Concesiones"
        Me.ck11.UseVisualStyleBackColor = False
        '
        'ck14
        '
        Me.ck14.AutoSize = True
        Me.ck14.BackColor = System.Drawing.Color.Transparent
        Me.ck14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck14.ForeColor = System.Drawing.Color.Gold
        Me.ck14.Location = New System.Drawing.Point(241, 66)
        Me.ck14.Name = "ck14"
        Me.ck14.Size = New System.Drawing.Size(216, 21)
        Me.ck14.TabIndex = 583
        Me.ck14.Text = "Porciento Retener Inc Tax"
        Me.ck14.UseVisualStyleBackColor = False
        '
        'ck07
        '
        Me.ck07.AutoSize = True
        Me.ck07.BackColor = System.Drawing.Color.Transparent
        Me.ck07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck07.ForeColor = System.Drawing.Color.Gold
        Me.ck07.Location = New System.Drawing.Point(28, 240)
        Me.ck07.Name = "ck07"
        Me.ck07.Size = New System.Drawing.Size(182, 21)
        Me.ck07.TabIndex = 583
        Me.ck07.Text = "Pago No Tributable 3"
        Me.ck07.UseVisualStyleBackColor = False
        '
        'ck17
        '
        Me.ck17.AutoSize = True
        Me.ck17.BackColor = System.Drawing.Color.Transparent
        Me.ck17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck17.ForeColor = System.Drawing.Color.Gold
        Me.ck17.Location = New System.Drawing.Point(241, 151)
        Me.ck17.Name = "ck17"
        Me.ck17.Size = New System.Drawing.Size(219, 21)
        Me.ck17.TabIndex = 583
        Me.ck17.Text = "Empleado Parcial (Sí / No)"
        Me.ck17.UseVisualStyleBackColor = False
        '
        'ck10
        '
        Me.ck10.AutoSize = True
        Me.ck10.BackColor = System.Drawing.Color.Transparent
        Me.ck10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck10.ForeColor = System.Drawing.Color.Gold
        Me.ck10.Location = New System.Drawing.Point(28, 325)
        Me.ck10.Name = "ck10"
        Me.ck10.Size = New System.Drawing.Size(174, 21)
        Me.ck10.TabIndex = 583
        Me.ck10.Text = "Plan No Cualificado "
        Me.ck10.UseVisualStyleBackColor = False
        '
        'ck06
        '
        Me.ck06.AutoSize = True
        Me.ck06.BackColor = System.Drawing.Color.Transparent
        Me.ck06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck06.ForeColor = System.Drawing.Color.Gold
        Me.ck06.Location = New System.Drawing.Point(28, 211)
        Me.ck06.Name = "ck06"
        Me.ck06.Size = New System.Drawing.Size(182, 21)
        Me.ck06.TabIndex = 583
        Me.ck06.Text = "Pago No Tributable 2"
        Me.ck06.UseVisualStyleBackColor = False
        '
        'ck05
        '
        Me.ck05.AutoSize = True
        Me.ck05.BackColor = System.Drawing.Color.Transparent
        Me.ck05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck05.ForeColor = System.Drawing.Color.Gold
        Me.ck05.Location = New System.Drawing.Point(28, 182)
        Me.ck05.Name = "ck05"
        Me.ck05.Size = New System.Drawing.Size(157, 21)
        Me.ck05.TabIndex = 583
        Me.ck05.Text = "Pago Tributable 3"
        Me.ck05.UseVisualStyleBackColor = False
        '
        'ck04
        '
        Me.ck04.AutoSize = True
        Me.ck04.BackColor = System.Drawing.Color.Transparent
        Me.ck04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck04.ForeColor = System.Drawing.Color.Gold
        Me.ck04.Location = New System.Drawing.Point(28, 153)
        Me.ck04.Name = "ck04"
        Me.ck04.Size = New System.Drawing.Size(157, 21)
        Me.ck04.TabIndex = 583
        Me.ck04.Text = "Pago Tributable 2"
        Me.ck04.UseVisualStyleBackColor = False
        '
        'ck02
        '
        Me.ck02.AutoSize = True
        Me.ck02.BackColor = System.Drawing.Color.Transparent
        Me.ck02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck02.ForeColor = System.Drawing.Color.Gold
        Me.ck02.Location = New System.Drawing.Point(28, 95)
        Me.ck02.Name = "ck02"
        Me.ck02.Size = New System.Drawing.Size(101, 21)
        Me.ck02.TabIndex = 583
        Me.ck02.Text = "Ded Fija 2"
        Me.ck02.UseVisualStyleBackColor = False
        '
        'ck01
        '
        Me.ck01.AutoSize = True
        Me.ck01.BackColor = System.Drawing.Color.Transparent
        Me.ck01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck01.ForeColor = System.Drawing.Color.Gold
        Me.ck01.Location = New System.Drawing.Point(28, 66)
        Me.ck01.Name = "ck01"
        Me.ck01.Size = New System.Drawing.Size(113, 21)
        Me.ck01.TabIndex = 583
        Me.ck01.Text = "Tipo Hora 3"
        Me.ck01.UseVisualStyleBackColor = False
        '
        'ub20
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub20.Appearance = Appearance1
        Me.ub20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub20.HotTrackAppearance = Appearance2
        Me.ub20.Location = New System.Drawing.Point(490, 479)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(62, 32)
        Me.ub20.TabIndex = 582
        Me.ub20.TabStop = False
        Me.ub20.Text = "Salir"
        Me.ub20.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub20.WrapText = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label15.Location = New System.Drawing.Point(261, 352)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(275, 88)
        Me.Label15.TabIndex = 585
        Me.Label15.Text = "Note que mientras más columnas añada, más largo es el informe hacia abajo, puede " & _
            "usar los scroll bar para ver los campos ocultos"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label16.Location = New System.Drawing.Point(261, 262)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(275, 95)
        Me.Label16.TabIndex = 585
        Me.Label16.Text = "El informe estándard tiene una serie de campos ya pre-asignados, usted puede añad" & _
            "ir campos o eliminarlos"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub21
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub21.Appearance = Appearance3
        Me.ub21.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub21.HotTrackAppearance = Appearance9
        Me.ub21.Location = New System.Drawing.Point(16, 479)
        Me.ub21.Name = "ub21"
        Me.ub21.Size = New System.Drawing.Size(88, 32)
        Me.ub21.TabIndex = 582
        Me.ub21.TabStop = False
        Me.ub21.Text = "Deseleccionar"
        Me.ub21.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub21.WrapText = False
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.MenuBar
        Me.Label11.Location = New System.Drawing.Point(11, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(541, 28)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Añadir / Eliminar Campos"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Gold
        Me.Label14.Location = New System.Drawing.Point(3, 457)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(562, 7)
        Me.Label14.TabIndex = 569
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gold
        Me.Label13.Location = New System.Drawing.Point(3, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(562, 7)
        Me.Label13.TabIndex = 569
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Peru
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Location = New System.Drawing.Point(976, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(586, 540)
        Me.Panel5.TabIndex = 583
        Me.Panel5.Visible = False
        '
        'ub2
        '
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Yellow
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance4
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance5
        Me.ub2.Location = New System.Drawing.Point(9, 558)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(187, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Mostrar PDF Empleados Mostrados"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(227, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(721, 17)
        Me.Label10.TabIndex = 593
        Me.Label10.Text = "<<Buscar Empleado (click para mostrar  o esconder listado de códigos - Enter o Ta" & _
            "b para buscar)"
        '
        'tbCodigos
        '
        Me.tbCodigos.BackColor = System.Drawing.Color.NavajoWhite
        Me.tbCodigos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCodigos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodigos.Location = New System.Drawing.Point(8, 5)
        Me.tbCodigos.MaxLength = 30
        Me.tbCodigos.Name = "tbCodigos"
        Me.tbCodigos.Size = New System.Drawing.Size(216, 20)
        Me.tbCodigos.TabIndex = 606
        Me.tbCodigos.TabStop = False
        Me.tbCodigos.Tag = "Entre el Nombre del Contratado"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ub6)
        Me.Panel1.Controls.Add(Me.ub5)
        Me.Panel1.Controls.Add(Me.ub7)
        Me.Panel1.Controls.Add(Me.ub4)
        Me.Panel1.Controls.Add(Me.lbCodigos)
        Me.Panel1.Controls.Add(Me.tbCodigos)
        Me.Panel1.Controls.Add(Me.ub1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.ub8)
        Me.Panel1.Controls.Add(Me.ub2)
        Me.Panel1.Controls.Add(Me.UltraGrid1)
        Me.Panel1.Location = New System.Drawing.Point(3, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 602)
        Me.Panel1.TabIndex = 583
        '
        'ub6
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance6.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ub6.Appearance = Appearance6
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.ub6.ImageSize = New System.Drawing.Size(30, 30)
        Me.ub6.Location = New System.Drawing.Point(777, 558)
        Me.ub6.Name = "ub6"
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ub6.PressedAppearance = Appearance7
        Me.ub6.ShowFocusRect = False
        Me.ub6.ShowOutline = False
        Me.ub6.Size = New System.Drawing.Size(46, 41)
        Me.ub6.TabIndex = 607
        Me.ub6.TabStop = False
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub5
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance8.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ub5.Appearance = Appearance8
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.ub5.ImageSize = New System.Drawing.Size(30, 30)
        Me.ub5.Location = New System.Drawing.Point(831, 558)
        Me.ub5.Name = "ub5"
        Me.ub5.ShowFocusRect = False
        Me.ub5.ShowOutline = False
        Me.ub5.Size = New System.Drawing.Size(46, 41)
        Me.ub5.TabIndex = 607
        Me.ub5.TabStop = False
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub7
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ub7.Appearance = Appearance10
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.ub7.ImageSize = New System.Drawing.Size(30, 30)
        Me.ub7.Location = New System.Drawing.Point(931, 558)
        Me.ub7.Name = "ub7"
        Me.ub7.ShowFocusRect = False
        Me.ub7.ShowOutline = False
        Me.ub7.Size = New System.Drawing.Size(46, 41)
        Me.ub7.TabIndex = 607
        Me.ub7.TabStop = False
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub4
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance11.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ub4.Appearance = Appearance11
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.ub4.ImageSize = New System.Drawing.Size(30, 30)
        Me.ub4.Location = New System.Drawing.Point(877, 558)
        Me.ub4.Name = "ub4"
        Me.ub4.ShowFocusRect = False
        Me.ub4.ShowOutline = False
        Me.ub4.Size = New System.Drawing.Size(46, 41)
        Me.ub4.TabIndex = 607
        Me.ub4.TabStop = False
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.ub4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbCodigos
        '
        Me.lbCodigos.BackColor = System.Drawing.Color.Lavender
        Me.lbCodigos.CausesValidation = False
        Me.lbCodigos.ColumnWidth = 120
        Me.lbCodigos.IntegralHeight = False
        Me.lbCodigos.Location = New System.Drawing.Point(8, 21)
        Me.lbCodigos.Name = "lbCodigos"
        Me.lbCodigos.Size = New System.Drawing.Size(216, 30)
        Me.lbCodigos.TabIndex = 587
        Me.lbCodigos.TabStop = False
        Me.lbCodigos.UseTabStops = False
        Me.lbCodigos.Visible = False
        '
        'ub1
        '
        Appearance12.BackColor = System.Drawing.Color.GreenYellow
        Appearance12.BackColor2 = System.Drawing.Color.Green
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance12
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.ub1.Location = New System.Drawing.Point(568, 558)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(117, 30)
        Me.ub1.TabIndex = 605
        Me.ub1.TabStop = False
        Me.ub1.Text = "Cerrar Forma"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'ub3
        '
        Appearance13.BackColor = System.Drawing.Color.Gold
        Appearance13.BackColor2 = System.Drawing.Color.Yellow
        Appearance13.BackColorDisabled = System.Drawing.Color.Silver
        Appearance13.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance13
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance14.BackColorDisabled = System.Drawing.Color.Silver
        Appearance14.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub3.HotTrackAppearance = Appearance14
        Me.ub3.Location = New System.Drawing.Point(424, 558)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(117, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Añadir/Quitar Líneas"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.WrapText = False
        '
        'ub8
        '
        Appearance15.BackColor = System.Drawing.Color.Gold
        Appearance15.BackColor2 = System.Drawing.Color.Yellow
        Appearance15.BackColorDisabled = System.Drawing.Color.Silver
        Appearance15.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance15
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance18.BackColorDisabled = System.Drawing.Color.Silver
        Appearance18.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub8.HotTrackAppearance = Appearance18
        Me.ub8.Location = New System.Drawing.Point(217, 558)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(187, 30)
        Me.ub8.TabIndex = 582
        Me.ub8.TabStop = False
        Me.ub8.Text = "Mostra PDF Todos los Empleados"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub8.WrapText = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.CausesValidation = False
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance19
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance20.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance20
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Arial"
        Appearance22.FontData.SizeInPoints = 10.0!
        Appearance22.ForeColor = System.Drawing.Color.Black
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(4, 28)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(989, 515)
        Me.UltraGrid1.TabIndex = 608
        Me.UltraGrid1.TabStop = False
        '
        'UltraGrid2
        '
        Me.UltraGrid2.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance23
        Me.UltraGrid2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance24.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid2.DisplayLayout.CaptionAppearance = Appearance24
        Me.UltraGrid2.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.Name = "Arial"
        Appearance26.FontData.SizeInPoints = 10.0!
        Appearance26.ForeColor = System.Drawing.Color.Black
        Appearance26.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance27.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid2.DisplayLayout.Override.RowSelectorAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGrid2.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Location = New System.Drawing.Point(893, 16)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(1006, 498)
        Me.UltraGrid2.TabIndex = 608
        Me.UltraGrid2.TabStop = False
        Me.UltraGrid2.Visible = False
        '
        'EmpleadosMostrarDatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(995, 658)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.UltraGrid2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "EmpleadosMostrarDatos"
        Me.ShowInTaskbar = False
        Me.Text = "Mostrar Nóminas por Empleados"
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
