Partial Class EditarTablaVacEnf
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label77 As System.Windows.Forms.Label
        Dim Label76 As System.Windows.Forms.Label
        Dim Label66 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label80 As System.Windows.Forms.Label
        Dim Label81 As System.Windows.Forms.Label
        Dim Label82 As System.Windows.Forms.Label
        Dim Label83 As System.Windows.Forms.Label
        Dim Label85 As System.Windows.Forms.Label
        Dim Label86 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditarTablaVacEnf))
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label54 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.tbEnf6D = New System.Windows.Forms.TextBox()
        Me.tbEnf6B = New System.Windows.Forms.TextBox()
        Me.tbVac6D = New System.Windows.Forms.TextBox()
        Me.tbEnf6C = New System.Windows.Forms.TextBox()
        Me.tbVac6B = New System.Windows.Forms.TextBox()
        Me.tbEnf6A = New System.Windows.Forms.TextBox()
        Me.tbVac6C = New System.Windows.Forms.TextBox()
        Me.tbEnf4D = New System.Windows.Forms.TextBox()
        Me.tbVac6A = New System.Windows.Forms.TextBox()
        Me.tbEnf4B = New System.Windows.Forms.TextBox()
        Me.tbVac4D = New System.Windows.Forms.TextBox()
        Me.tbEnf4C = New System.Windows.Forms.TextBox()
        Me.tbVac4B = New System.Windows.Forms.TextBox()
        Me.tbEnf4A = New System.Windows.Forms.TextBox()
        Me.tbVac4C = New System.Windows.Forms.TextBox()
        Me.tbEnf5D = New System.Windows.Forms.TextBox()
        Me.tbVac4A = New System.Windows.Forms.TextBox()
        Me.tbEnf5B = New System.Windows.Forms.TextBox()
        Me.tbVac5D = New System.Windows.Forms.TextBox()
        Me.tbEnf5C = New System.Windows.Forms.TextBox()
        Me.tbVac5B = New System.Windows.Forms.TextBox()
        Me.tbEnf5A = New System.Windows.Forms.TextBox()
        Me.tbVac5C = New System.Windows.Forms.TextBox()
        Me.tbEnf3D = New System.Windows.Forms.TextBox()
        Me.tbVac5A = New System.Windows.Forms.TextBox()
        Me.tbEnf3B = New System.Windows.Forms.TextBox()
        Me.tbVac3D = New System.Windows.Forms.TextBox()
        Me.tbEnf3C = New System.Windows.Forms.TextBox()
        Me.tbVac3B = New System.Windows.Forms.TextBox()
        Me.tbEnf3A = New System.Windows.Forms.TextBox()
        Me.tbVac3C = New System.Windows.Forms.TextBox()
        Me.tbEnf2D = New System.Windows.Forms.TextBox()
        Me.tbVac3A = New System.Windows.Forms.TextBox()
        Me.tbEnf2B = New System.Windows.Forms.TextBox()
        Me.tbVac2D = New System.Windows.Forms.TextBox()
        Me.tbEnf2C = New System.Windows.Forms.TextBox()
        Me.tbVac2B = New System.Windows.Forms.TextBox()
        Me.tbEnf2A = New System.Windows.Forms.TextBox()
        Me.tbVac2C = New System.Windows.Forms.TextBox()
        Me.tbEnf1D = New System.Windows.Forms.TextBox()
        Me.tbVac2A = New System.Windows.Forms.TextBox()
        Me.tbEnf1C = New System.Windows.Forms.TextBox()
        Me.tbVac1D = New System.Windows.Forms.TextBox()
        Me.tbEnf1B = New System.Windows.Forms.TextBox()
        Me.tbVac1C = New System.Windows.Forms.TextBox()
        Me.tbEnf1A = New System.Windows.Forms.TextBox()
        Me.tbVac1B = New System.Windows.Forms.TextBox()
        Me.tbVac1A = New System.Windows.Forms.TextBox()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tbVacF3B = New System.Windows.Forms.TextBox()
        Me.tbVacF3C = New System.Windows.Forms.TextBox()
        Me.tbVacF3A = New System.Windows.Forms.TextBox()
        Me.tbVacF5A = New System.Windows.Forms.TextBox()
        Me.tbVacF2C = New System.Windows.Forms.TextBox()
        Me.tbVacF5C = New System.Windows.Forms.TextBox()
        Me.tbVacF2B = New System.Windows.Forms.TextBox()
        Me.tbVacF5B = New System.Windows.Forms.TextBox()
        Me.tbVacF2A = New System.Windows.Forms.TextBox()
        Me.tbVacF4A = New System.Windows.Forms.TextBox()
        Me.tbVacF1C = New System.Windows.Forms.TextBox()
        Me.tbVacF4C = New System.Windows.Forms.TextBox()
        Me.tbVacF4B = New System.Windows.Forms.TextBox()
        Me.tbVacF1B = New System.Windows.Forms.TextBox()
        Me.tbVacF1A = New System.Windows.Forms.TextBox()
        Me.tbVacF6A = New System.Windows.Forms.TextBox()
        Me.tbVacF6C = New System.Windows.Forms.TextBox()
        Me.tbVacF6B = New System.Windows.Forms.TextBox()
        Me.tbVacF3D = New System.Windows.Forms.TextBox()
        Me.tbVacF2D = New System.Windows.Forms.TextBox()
        Me.tbVacF5D = New System.Windows.Forms.TextBox()
        Me.tbVacF1D = New System.Windows.Forms.TextBox()
        Me.tbVacF4D = New System.Windows.Forms.TextBox()
        Me.tbVacF6D = New System.Windows.Forms.TextBox()
        Me.tbEnfF3E = New System.Windows.Forms.TextBox()
        Me.tbEnfF5E = New System.Windows.Forms.TextBox()
        Me.tbEnfF2E = New System.Windows.Forms.TextBox()
        Me.tbEnfF4E = New System.Windows.Forms.TextBox()
        Me.tbEnfF1E = New System.Windows.Forms.TextBox()
        Me.tbEnfF6E = New System.Windows.Forms.TextBox()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Label77 = New System.Windows.Forms.Label()
        Label76 = New System.Windows.Forms.Label()
        Label66 = New System.Windows.Forms.Label()
        Label68 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label80 = New System.Windows.Forms.Label()
        Label81 = New System.Windows.Forms.Label()
        Label82 = New System.Windows.Forms.Label()
        Label83 = New System.Windows.Forms.Label()
        Label85 = New System.Windows.Forms.Label()
        Label86 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label3 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label54 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label77
        '
        Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label77.Location = New System.Drawing.Point(49, 691)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(320, 16)
        Label77.TabIndex = 9
        Label77.Text = "Máximo de horas acumuladas (6)"
        Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label76.Location = New System.Drawing.Point(76, 667)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(293, 16)
        Label76.TabIndex = 9
        Label76.Text = "Pero no ser empleado por más de (meses): (5)"
        Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label66.Location = New System.Drawing.Point(57, 473)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(310, 16)
        Label66.TabIndex = 9
        Label66.Text = "Máximo de horas acumuladas (6)"
        Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label68.Location = New System.Drawing.Point(76, 643)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(293, 16)
        Label68.TabIndex = 9
        Label68.Text = "Ser empleado igual o más de (meses): (4)"
        Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.Location = New System.Drawing.Point(74, 449)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(293, 16)
        Label67.TabIndex = 9
        Label67.Text = "Pero no ser empleado por más de (meses): (5)"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label80.Location = New System.Drawing.Point(76, 619)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(293, 16)
        Label80.TabIndex = 9
        Label80.Text = "Trabajar mensualmente no más de horas: (3)"
        Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label81.Location = New System.Drawing.Point(74, 425)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(293, 16)
        Label81.TabIndex = 9
        Label81.Text = "Ser empleado igual o más de (meses): (4)"
        Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label82.Location = New System.Drawing.Point(59, 595)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(310, 16)
        Label82.TabIndex = 9
        Label82.Text = "Trabajar mensualmente igual o más horas de: (2)"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label83
        '
        Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label83.Location = New System.Drawing.Point(74, 401)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(293, 16)
        Label83.TabIndex = 9
        Label83.Text = "Trabajar mensualmente no más de horas: (3)"
        Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label85.Location = New System.Drawing.Point(74, 377)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(293, 16)
        Label85.TabIndex = 9
        Label85.Text = "Trabajar mensualmente igual o más horas de: (2)"
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label86.Location = New System.Drawing.Point(74, 353)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(293, 16)
        Label86.TabIndex = 9
        Label86.Text = "Acumula por mes (1)"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(15, 11)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 588
        PictureBox2.TabStop = False
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(651, 353)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(266, 16)
        Label3.TabIndex = 9
        Label3.Text = "Días que acumula por mes"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(651, 377)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(266, 16)
        Label2.TabIndex = 9
        Label2.Text = "Horas mínimas trabajadas en el mes"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(651, 401)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(345, 16)
        Label4.TabIndex = 9
        Label4.Text = "Horas máximas del rango — Entre 0 para indicar sin límite"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label5.Location = New System.Drawing.Point(651, 425)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(302, 16)
        Label5.TabIndex = 9
        Label5.Text = "Meses de servicio desde"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(651, 449)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(360, 16)
        Label6.TabIndex = 9
        Label6.Text = "Meses de servicio hasta — Entre 999 para indicar sin límite"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(651, 473)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(332, 16)
        Label7.TabIndex = 9
        Label7.Text = "Máximo de horas acumuladas — Entre 0 para sin límite"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.Location = New System.Drawing.Point(651, 568)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(266, 16)
        Label17.TabIndex = 9
        Label17.Text = "Días que acumula por mes"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(651, 592)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(266, 16)
        Label18.TabIndex = 9
        Label18.Text = "Horas mínimas trabajadas en el mes"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.Location = New System.Drawing.Point(651, 640)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(302, 16)
        Label20.TabIndex = 9
        Label20.Text = "Meses de servicio desde"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(651, 688)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(332, 16)
        Label22.TabIndex = 9
        Label22.Text = "Máximo de horas acumuladas — Entre 0 para sin límite"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label23.Location = New System.Drawing.Point(74, 570)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(293, 16)
        Label23.TabIndex = 593
        Label23.Text = "Acumula por mes (1)"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label19.Location = New System.Drawing.Point(651, 618)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(345, 16)
        Label19.TabIndex = 9
        Label19.Text = "Horas máximas del rango — Entre 0 para indicar sin límite"
        Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(651, 666)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(360, 16)
        Label21.TabIndex = 9
        Label21.Text = "Meses de servicio hasta — Entre 999 para indicar sin límite"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(54, 237)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(310, 16)
        Label27.TabIndex = 9
        Label27.Text = "Máximo de horas acumuladas (6)"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(71, 213)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(293, 16)
        Label28.TabIndex = 9
        Label28.Text = "Pero no ser empleado por más de (meses): (5)"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(71, 189)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(293, 16)
        Label29.TabIndex = 9
        Label29.Text = "Ser empleado igual o más de (meses): (4)"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(71, 165)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(293, 16)
        Label30.TabIndex = 9
        Label30.Text = "Trabajar mensualmente no más de horas: (3)"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label31.Location = New System.Drawing.Point(71, 141)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(293, 16)
        Label31.TabIndex = 9
        Label31.Text = "Trabajar mensualmente igual o más horas de: (2)"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label32.Location = New System.Drawing.Point(71, 117)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(293, 16)
        Label32.TabIndex = 9
        Label32.Text = "Acumula por mes (1)"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(753, 115)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(266, 16)
        Label33.TabIndex = 9
        Label33.Text = "Días que acumula por mes"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label34.Location = New System.Drawing.Point(370, 96)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(63, 16)
        Label34.TabIndex = 9
        Label34.Text = "1 a 12"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label35.Location = New System.Drawing.Point(441, 96)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(63, 16)
        Label35.TabIndex = 9
        Label35.Text = "13 a 60"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label36.Location = New System.Drawing.Point(511, 96)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(63, 16)
        Label36.TabIndex = 9
        Label36.Text = "61 a 180"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(582, 96)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(66, 16)
        Label37.TabIndex = 9
        Label37.Text = "181 o más"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label39.Location = New System.Drawing.Point(753, 139)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(266, 16)
        Label39.TabIndex = 9
        Label39.Text = "Horas mínimas trabajadas en el mes"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(753, 163)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(345, 16)
        Label40.TabIndex = 9
        Label40.Text = "Horas máximas del rango — Entre 0 para indicar sin límite"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label41.Location = New System.Drawing.Point(753, 187)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(302, 16)
        Label41.TabIndex = 9
        Label41.Text = "Meses de servicio desde"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label42.Location = New System.Drawing.Point(753, 211)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(360, 16)
        Label42.TabIndex = 9
        Label42.Text = "Meses de servicio hasta — Entre 999 para indicar sin límite"
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label43.Location = New System.Drawing.Point(753, 235)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(332, 16)
        Label43.TabIndex = 9
        Label43.Text = "Máximo de horas acumuladas — Entre 0 para sin límite"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.Crimson
        Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label45.Location = New System.Drawing.Point(301, 96)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(69, 16)
        Label45.TabIndex = 9
        Label45.Text = "Meses >>"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.IndianRed
        Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label44.Location = New System.Drawing.Point(375, 78)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(269, 16)
        Label44.TabIndex = 9
        Label44.Text = "-------------- V A C A C I O N E S --------------"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(686, 97)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(63, 16)
        Label46.TabIndex = 9
        Label46.Text = "Una Sola"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.IndianRed
        Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label47.Location = New System.Drawing.Point(643, 78)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(166, 16)
        Label47.TabIndex = 9
        Label47.Text = "--- E N F E R M E D A D ---"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Location = New System.Drawing.Point(643, 118)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(45, 16)
        Label48.TabIndex = 9
        Label48.Text = "------------"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Location = New System.Drawing.Point(643, 141)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(45, 16)
        Label49.TabIndex = 9
        Label49.Text = "------------"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label50.Location = New System.Drawing.Point(643, 165)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(45, 16)
        Label50.TabIndex = 9
        Label50.Text = "------------"
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label51.Location = New System.Drawing.Point(643, 189)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(45, 16)
        Label51.TabIndex = 9
        Label51.Text = "------------"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label52.Location = New System.Drawing.Point(643, 213)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(45, 16)
        Label52.TabIndex = 9
        Label52.Text = "------------"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label53.Location = New System.Drawing.Point(643, 237)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(45, 16)
        Label53.TabIndex = 9
        Label53.Text = "------------"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(370, 332)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(63, 16)
        Label8.TabIndex = 9
        Label8.Text = "1 a 12"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Crimson
        Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label9.Location = New System.Drawing.Point(301, 332)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(69, 16)
        Label9.TabIndex = 9
        Label9.Text = "Meses >>"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label11.Location = New System.Drawing.Point(441, 332)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(63, 16)
        Label11.TabIndex = 9
        Label11.Text = "13 a 60"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(511, 332)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(63, 16)
        Label12.TabIndex = 9
        Label12.Text = "61 a 180"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(582, 332)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(66, 16)
        Label13.TabIndex = 9
        Label13.Text = "181 o más"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(370, 550)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(63, 16)
        Label14.TabIndex = 9
        Label14.Text = "1 a 12"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.Crimson
        Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label15.Location = New System.Drawing.Point(301, 550)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(69, 16)
        Label15.TabIndex = 9
        Label15.Text = "Meses >>"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label16.Location = New System.Drawing.Point(441, 550)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(63, 16)
        Label16.TabIndex = 9
        Label16.Text = "13 a 60"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(511, 550)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(63, 16)
        Label25.TabIndex = 9
        Label25.Text = "61 a 180"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label54.Location = New System.Drawing.Point(582, 550)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(66, 16)
        Label54.TabIndex = 9
        Label54.Text = "181 o más"
        Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Red
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(418, 296)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(522, 19)
        Label1.TabIndex = 9
        Label1.Text = "Presione para mostrar instrucciones detalladas de esta pantalla"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = True
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 803.0R
        Me.ReSize1.InitialHostContainerWidth = 1136.0R
        Me.ReSize1.Tag = Nothing
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.DarkOrange
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Yellow
        Me.Label78.Location = New System.Drawing.Point(30, 523)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(297, 24)
        Me.Label78.TabIndex = 583
        Me.Label78.Text = "Formula Adicional Calcular Enfermedad"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.DarkOrange
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Yellow
        Me.Label61.Location = New System.Drawing.Point(30, 294)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(297, 24)
        Me.Label61.TabIndex = 583
        Me.Label61.Text = "Formula Adicional Calcular Vacaciones"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label79.Location = New System.Drawing.Point(4, 506)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(1132, 7)
        Me.Label79.TabIndex = 569
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label63.Location = New System.Drawing.Point(4, 728)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(1132, 7)
        Me.Label63.TabIndex = 569
        '
        'tbEnf6D
        '
        Me.tbEnf6D.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf6D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf6D.Location = New System.Drawing.Point(582, 688)
        Me.tbEnf6D.MaxLength = 3
        Me.tbEnf6D.Name = "tbEnf6D"
        Me.tbEnf6D.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf6D.TabIndex = 47
        Me.tbEnf6D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf6B
        '
        Me.tbEnf6B.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf6B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf6B.Location = New System.Drawing.Point(441, 689)
        Me.tbEnf6B.MaxLength = 3
        Me.tbEnf6B.Name = "tbEnf6B"
        Me.tbEnf6B.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf6B.TabIndex = 35
        Me.tbEnf6B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac6D
        '
        Me.tbVac6D.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac6D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac6D.Location = New System.Drawing.Point(582, 471)
        Me.tbVac6D.MaxLength = 3
        Me.tbVac6D.Name = "tbVac6D"
        Me.tbVac6D.Size = New System.Drawing.Size(63, 20)
        Me.tbVac6D.TabIndex = 23
        Me.tbVac6D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf6C
        '
        Me.tbEnf6C.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf6C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf6C.Location = New System.Drawing.Point(511, 688)
        Me.tbEnf6C.MaxLength = 3
        Me.tbEnf6C.Name = "tbEnf6C"
        Me.tbEnf6C.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf6C.TabIndex = 41
        Me.tbEnf6C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac6B
        '
        Me.tbVac6B.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac6B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac6B.Location = New System.Drawing.Point(441, 471)
        Me.tbVac6B.MaxLength = 3
        Me.tbVac6B.Name = "tbVac6B"
        Me.tbVac6B.Size = New System.Drawing.Size(63, 20)
        Me.tbVac6B.TabIndex = 11
        Me.tbVac6B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf6A
        '
        Me.tbEnf6A.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf6A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf6A.Location = New System.Drawing.Point(370, 689)
        Me.tbEnf6A.MaxLength = 3
        Me.tbEnf6A.Name = "tbEnf6A"
        Me.tbEnf6A.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf6A.TabIndex = 29
        Me.tbEnf6A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac6C
        '
        Me.tbVac6C.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac6C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac6C.Location = New System.Drawing.Point(511, 471)
        Me.tbVac6C.MaxLength = 3
        Me.tbVac6C.Name = "tbVac6C"
        Me.tbVac6C.Size = New System.Drawing.Size(63, 20)
        Me.tbVac6C.TabIndex = 17
        Me.tbVac6C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf4D
        '
        Me.tbEnf4D.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf4D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf4D.Location = New System.Drawing.Point(582, 640)
        Me.tbEnf4D.MaxLength = 3
        Me.tbEnf4D.Name = "tbEnf4D"
        Me.tbEnf4D.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf4D.TabIndex = 45
        Me.tbEnf4D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac6A
        '
        Me.tbVac6A.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac6A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac6A.Location = New System.Drawing.Point(370, 471)
        Me.tbVac6A.MaxLength = 3
        Me.tbVac6A.Name = "tbVac6A"
        Me.tbVac6A.Size = New System.Drawing.Size(63, 20)
        Me.tbVac6A.TabIndex = 5
        Me.tbVac6A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf4B
        '
        Me.tbEnf4B.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf4B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf4B.Location = New System.Drawing.Point(441, 641)
        Me.tbEnf4B.MaxLength = 3
        Me.tbEnf4B.Name = "tbEnf4B"
        Me.tbEnf4B.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf4B.TabIndex = 33
        Me.tbEnf4B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac4D
        '
        Me.tbVac4D.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac4D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac4D.Location = New System.Drawing.Point(582, 423)
        Me.tbVac4D.MaxLength = 3
        Me.tbVac4D.Name = "tbVac4D"
        Me.tbVac4D.Size = New System.Drawing.Size(63, 20)
        Me.tbVac4D.TabIndex = 21
        Me.tbVac4D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf4C
        '
        Me.tbEnf4C.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf4C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf4C.Location = New System.Drawing.Point(511, 640)
        Me.tbEnf4C.MaxLength = 3
        Me.tbEnf4C.Name = "tbEnf4C"
        Me.tbEnf4C.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf4C.TabIndex = 39
        Me.tbEnf4C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac4B
        '
        Me.tbVac4B.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac4B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac4B.Location = New System.Drawing.Point(441, 423)
        Me.tbVac4B.MaxLength = 3
        Me.tbVac4B.Name = "tbVac4B"
        Me.tbVac4B.Size = New System.Drawing.Size(63, 20)
        Me.tbVac4B.TabIndex = 9
        Me.tbVac4B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf4A
        '
        Me.tbEnf4A.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf4A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf4A.Location = New System.Drawing.Point(370, 641)
        Me.tbEnf4A.MaxLength = 3
        Me.tbEnf4A.Name = "tbEnf4A"
        Me.tbEnf4A.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf4A.TabIndex = 27
        Me.tbEnf4A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac4C
        '
        Me.tbVac4C.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac4C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac4C.Location = New System.Drawing.Point(511, 423)
        Me.tbVac4C.MaxLength = 3
        Me.tbVac4C.Name = "tbVac4C"
        Me.tbVac4C.Size = New System.Drawing.Size(63, 20)
        Me.tbVac4C.TabIndex = 15
        Me.tbVac4C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf5D
        '
        Me.tbEnf5D.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf5D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf5D.Location = New System.Drawing.Point(582, 664)
        Me.tbEnf5D.MaxLength = 3
        Me.tbEnf5D.Name = "tbEnf5D"
        Me.tbEnf5D.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf5D.TabIndex = 46
        Me.tbEnf5D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac4A
        '
        Me.tbVac4A.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac4A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac4A.Location = New System.Drawing.Point(370, 423)
        Me.tbVac4A.MaxLength = 3
        Me.tbVac4A.Name = "tbVac4A"
        Me.tbVac4A.Size = New System.Drawing.Size(63, 20)
        Me.tbVac4A.TabIndex = 3
        Me.tbVac4A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf5B
        '
        Me.tbEnf5B.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf5B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf5B.Location = New System.Drawing.Point(441, 665)
        Me.tbEnf5B.MaxLength = 3
        Me.tbEnf5B.Name = "tbEnf5B"
        Me.tbEnf5B.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf5B.TabIndex = 34
        Me.tbEnf5B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac5D
        '
        Me.tbVac5D.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac5D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac5D.Location = New System.Drawing.Point(582, 447)
        Me.tbVac5D.MaxLength = 3
        Me.tbVac5D.Name = "tbVac5D"
        Me.tbVac5D.Size = New System.Drawing.Size(63, 20)
        Me.tbVac5D.TabIndex = 22
        Me.tbVac5D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf5C
        '
        Me.tbEnf5C.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf5C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf5C.Location = New System.Drawing.Point(511, 664)
        Me.tbEnf5C.MaxLength = 3
        Me.tbEnf5C.Name = "tbEnf5C"
        Me.tbEnf5C.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf5C.TabIndex = 40
        Me.tbEnf5C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac5B
        '
        Me.tbVac5B.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac5B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac5B.Location = New System.Drawing.Point(441, 447)
        Me.tbVac5B.MaxLength = 3
        Me.tbVac5B.Name = "tbVac5B"
        Me.tbVac5B.Size = New System.Drawing.Size(63, 20)
        Me.tbVac5B.TabIndex = 10
        Me.tbVac5B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf5A
        '
        Me.tbEnf5A.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf5A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf5A.Location = New System.Drawing.Point(370, 665)
        Me.tbEnf5A.MaxLength = 3
        Me.tbEnf5A.Name = "tbEnf5A"
        Me.tbEnf5A.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf5A.TabIndex = 28
        Me.tbEnf5A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac5C
        '
        Me.tbVac5C.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac5C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac5C.Location = New System.Drawing.Point(511, 447)
        Me.tbVac5C.MaxLength = 3
        Me.tbVac5C.Name = "tbVac5C"
        Me.tbVac5C.Size = New System.Drawing.Size(63, 20)
        Me.tbVac5C.TabIndex = 16
        Me.tbVac5C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf3D
        '
        Me.tbEnf3D.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf3D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf3D.Location = New System.Drawing.Point(582, 616)
        Me.tbEnf3D.MaxLength = 3
        Me.tbEnf3D.Name = "tbEnf3D"
        Me.tbEnf3D.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf3D.TabIndex = 44
        Me.tbEnf3D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac5A
        '
        Me.tbVac5A.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac5A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac5A.Location = New System.Drawing.Point(370, 447)
        Me.tbVac5A.MaxLength = 3
        Me.tbVac5A.Name = "tbVac5A"
        Me.tbVac5A.Size = New System.Drawing.Size(63, 20)
        Me.tbVac5A.TabIndex = 4
        Me.tbVac5A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf3B
        '
        Me.tbEnf3B.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf3B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf3B.Location = New System.Drawing.Point(441, 617)
        Me.tbEnf3B.MaxLength = 3
        Me.tbEnf3B.Name = "tbEnf3B"
        Me.tbEnf3B.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf3B.TabIndex = 32
        Me.tbEnf3B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac3D
        '
        Me.tbVac3D.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac3D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac3D.Location = New System.Drawing.Point(582, 399)
        Me.tbVac3D.MaxLength = 3
        Me.tbVac3D.Name = "tbVac3D"
        Me.tbVac3D.Size = New System.Drawing.Size(63, 20)
        Me.tbVac3D.TabIndex = 20
        Me.tbVac3D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf3C
        '
        Me.tbEnf3C.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf3C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf3C.Location = New System.Drawing.Point(511, 616)
        Me.tbEnf3C.MaxLength = 3
        Me.tbEnf3C.Name = "tbEnf3C"
        Me.tbEnf3C.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf3C.TabIndex = 38
        Me.tbEnf3C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac3B
        '
        Me.tbVac3B.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac3B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac3B.Location = New System.Drawing.Point(441, 399)
        Me.tbVac3B.MaxLength = 3
        Me.tbVac3B.Name = "tbVac3B"
        Me.tbVac3B.Size = New System.Drawing.Size(63, 20)
        Me.tbVac3B.TabIndex = 8
        Me.tbVac3B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf3A
        '
        Me.tbEnf3A.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf3A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf3A.Location = New System.Drawing.Point(370, 617)
        Me.tbEnf3A.MaxLength = 3
        Me.tbEnf3A.Name = "tbEnf3A"
        Me.tbEnf3A.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf3A.TabIndex = 26
        Me.tbEnf3A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac3C
        '
        Me.tbVac3C.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac3C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac3C.Location = New System.Drawing.Point(511, 399)
        Me.tbVac3C.MaxLength = 3
        Me.tbVac3C.Name = "tbVac3C"
        Me.tbVac3C.Size = New System.Drawing.Size(63, 20)
        Me.tbVac3C.TabIndex = 14
        Me.tbVac3C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf2D
        '
        Me.tbEnf2D.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf2D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf2D.Location = New System.Drawing.Point(582, 592)
        Me.tbEnf2D.MaxLength = 3
        Me.tbEnf2D.Name = "tbEnf2D"
        Me.tbEnf2D.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf2D.TabIndex = 43
        Me.tbEnf2D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac3A
        '
        Me.tbVac3A.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac3A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac3A.Location = New System.Drawing.Point(370, 399)
        Me.tbVac3A.MaxLength = 3
        Me.tbVac3A.Name = "tbVac3A"
        Me.tbVac3A.Size = New System.Drawing.Size(63, 20)
        Me.tbVac3A.TabIndex = 2
        Me.tbVac3A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf2B
        '
        Me.tbEnf2B.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf2B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf2B.Location = New System.Drawing.Point(441, 593)
        Me.tbEnf2B.MaxLength = 3
        Me.tbEnf2B.Name = "tbEnf2B"
        Me.tbEnf2B.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf2B.TabIndex = 31
        Me.tbEnf2B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac2D
        '
        Me.tbVac2D.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac2D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac2D.Location = New System.Drawing.Point(582, 375)
        Me.tbVac2D.MaxLength = 3
        Me.tbVac2D.Name = "tbVac2D"
        Me.tbVac2D.Size = New System.Drawing.Size(63, 20)
        Me.tbVac2D.TabIndex = 19
        Me.tbVac2D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf2C
        '
        Me.tbEnf2C.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf2C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf2C.Location = New System.Drawing.Point(511, 592)
        Me.tbEnf2C.MaxLength = 3
        Me.tbEnf2C.Name = "tbEnf2C"
        Me.tbEnf2C.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf2C.TabIndex = 37
        Me.tbEnf2C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac2B
        '
        Me.tbVac2B.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac2B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac2B.Location = New System.Drawing.Point(441, 375)
        Me.tbVac2B.MaxLength = 3
        Me.tbVac2B.Name = "tbVac2B"
        Me.tbVac2B.Size = New System.Drawing.Size(63, 20)
        Me.tbVac2B.TabIndex = 7
        Me.tbVac2B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf2A
        '
        Me.tbEnf2A.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf2A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf2A.Location = New System.Drawing.Point(370, 593)
        Me.tbEnf2A.MaxLength = 3
        Me.tbEnf2A.Name = "tbEnf2A"
        Me.tbEnf2A.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf2A.TabIndex = 25
        Me.tbEnf2A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac2C
        '
        Me.tbVac2C.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac2C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac2C.Location = New System.Drawing.Point(511, 375)
        Me.tbVac2C.MaxLength = 3
        Me.tbVac2C.Name = "tbVac2C"
        Me.tbVac2C.Size = New System.Drawing.Size(63, 20)
        Me.tbVac2C.TabIndex = 13
        Me.tbVac2C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf1D
        '
        Me.tbEnf1D.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf1D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf1D.Location = New System.Drawing.Point(582, 568)
        Me.tbEnf1D.MaxLength = 5
        Me.tbEnf1D.Name = "tbEnf1D"
        Me.tbEnf1D.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf1D.TabIndex = 42
        Me.tbEnf1D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac2A
        '
        Me.tbVac2A.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac2A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac2A.Location = New System.Drawing.Point(370, 375)
        Me.tbVac2A.MaxLength = 3
        Me.tbVac2A.Name = "tbVac2A"
        Me.tbVac2A.Size = New System.Drawing.Size(63, 20)
        Me.tbVac2A.TabIndex = 1
        Me.tbVac2A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf1C
        '
        Me.tbEnf1C.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf1C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf1C.Location = New System.Drawing.Point(511, 568)
        Me.tbEnf1C.MaxLength = 5
        Me.tbEnf1C.Name = "tbEnf1C"
        Me.tbEnf1C.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf1C.TabIndex = 36
        Me.tbEnf1C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac1D
        '
        Me.tbVac1D.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac1D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac1D.Location = New System.Drawing.Point(582, 351)
        Me.tbVac1D.MaxLength = 5
        Me.tbVac1D.Name = "tbVac1D"
        Me.tbVac1D.Size = New System.Drawing.Size(63, 20)
        Me.tbVac1D.TabIndex = 18
        Me.tbVac1D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf1B
        '
        Me.tbEnf1B.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf1B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf1B.Location = New System.Drawing.Point(441, 569)
        Me.tbEnf1B.MaxLength = 5
        Me.tbEnf1B.Name = "tbEnf1B"
        Me.tbEnf1B.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf1B.TabIndex = 30
        Me.tbEnf1B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac1C
        '
        Me.tbVac1C.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac1C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac1C.Location = New System.Drawing.Point(511, 351)
        Me.tbVac1C.MaxLength = 5
        Me.tbVac1C.Name = "tbVac1C"
        Me.tbVac1C.Size = New System.Drawing.Size(63, 20)
        Me.tbVac1C.TabIndex = 12
        Me.tbVac1C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnf1A
        '
        Me.tbEnf1A.BackColor = System.Drawing.Color.Honeydew
        Me.tbEnf1A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnf1A.Location = New System.Drawing.Point(370, 569)
        Me.tbEnf1A.MaxLength = 5
        Me.tbEnf1A.Name = "tbEnf1A"
        Me.tbEnf1A.Size = New System.Drawing.Size(63, 20)
        Me.tbEnf1A.TabIndex = 24
        Me.tbEnf1A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac1B
        '
        Me.tbVac1B.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac1B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVac1B.Location = New System.Drawing.Point(441, 351)
        Me.tbVac1B.MaxLength = 5
        Me.tbVac1B.Name = "tbVac1B"
        Me.tbVac1B.Size = New System.Drawing.Size(63, 20)
        Me.tbVac1B.TabIndex = 6
        Me.tbVac1B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVac1A
        '
        Me.tbVac1A.BackColor = System.Drawing.Color.Honeydew
        Me.tbVac1A.Location = New System.Drawing.Point(370, 351)
        Me.tbVac1A.MaxLength = 5
        Me.tbVac1A.Name = "tbVac1A"
        Me.tbVac1A.Size = New System.Drawing.Size(63, 20)
        Me.tbVac1A.TabIndex = 0
        Me.tbVac1A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'ub1
        '
        Appearance3.BackColor = System.Drawing.Color.LightGreen
        Appearance3.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance3.BackColorDisabled = System.Drawing.Color.DarkGray
        Appearance3.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance3
        Me.ub1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub1.Location = New System.Drawing.Point(878, 754)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(103, 30)
        Me.ub1.TabIndex = 582
        Me.ub1.TabStop = False
        Me.ub1.Text = "Salir"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(4, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1132, 7)
        Me.Label38.TabIndex = 589
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(58, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(471, 28)
        Me.Label10.TabIndex = 587
        Me.Label10.Text = "Editar Tabla Vacaciones y Enfermedad"
        '
        'ub2
        '
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Yellow
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance4.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance4.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance4
        Me.ub2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance5.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub2.HotTrackAppearance = Appearance5
        Me.ub2.Location = New System.Drawing.Point(15, 753)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(104, 32)
        Me.ub2.TabIndex = 591
        Me.ub2.TabStop = False
        Me.ub2.Text = "Reset Pantalla"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub3
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance6.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance6
        Me.ub3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub3.HotTrackAppearance = Appearance7
        Me.ub3.Location = New System.Drawing.Point(125, 753)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(104, 32)
        Me.ub3.TabIndex = 591
        Me.ub3.TabStop = False
        Me.ub3.Text = "Salvar"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub4
        '
        Appearance8.BackColor = System.Drawing.Color.Gold
        Appearance8.BackColor2 = System.Drawing.Color.Yellow
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance8.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance8.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance8
        Me.ub4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance9.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub4.HotTrackAppearance = Appearance9
        Me.ub4.Location = New System.Drawing.Point(235, 753)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(135, 32)
        Me.ub4.TabIndex = 592
        Me.ub4.TabStop = False
        Me.ub4.Text = "Traer Tabla Estándar"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub5
        '
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.BackColor2 = System.Drawing.Color.Yellow
        Appearance10.BackColorDisabled = System.Drawing.Color.Silver
        Appearance10.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance10.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance10.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance10.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance10
        Me.ub5.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance11.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance11.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub5.HotTrackAppearance = Appearance11
        Me.ub5.Location = New System.Drawing.Point(954, 60)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(170, 32)
        Me.ub5.TabIndex = 591
        Me.ub5.TabStop = False
        Me.ub5.Text = "Mostrar la Ley 180 en PDF"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label24.Location = New System.Drawing.Point(4, 271)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(1132, 2)
        Me.Label24.TabIndex = 589
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.DarkOrange
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Yellow
        Me.Label26.Location = New System.Drawing.Point(30, 62)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(319, 24)
        Me.Label26.TabIndex = 583
        Me.Label26.Text = "Formula Estándar Según Ley 180 Vigente"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbVacF3B
        '
        Me.tbVacF3B.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF3B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF3B.Location = New System.Drawing.Point(441, 163)
        Me.tbVacF3B.MaxLength = 3
        Me.tbVacF3B.Name = "tbVacF3B"
        Me.tbVacF3B.ReadOnly = True
        Me.tbVacF3B.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF3B.TabIndex = 8
        Me.tbVacF3B.TabStop = False
        Me.tbVacF3B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF3C
        '
        Me.tbVacF3C.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF3C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF3C.Location = New System.Drawing.Point(511, 163)
        Me.tbVacF3C.MaxLength = 3
        Me.tbVacF3C.Name = "tbVacF3C"
        Me.tbVacF3C.ReadOnly = True
        Me.tbVacF3C.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF3C.TabIndex = 14
        Me.tbVacF3C.TabStop = False
        Me.tbVacF3C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF3A
        '
        Me.tbVacF3A.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF3A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF3A.Location = New System.Drawing.Point(370, 163)
        Me.tbVacF3A.MaxLength = 3
        Me.tbVacF3A.Name = "tbVacF3A"
        Me.tbVacF3A.ReadOnly = True
        Me.tbVacF3A.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF3A.TabIndex = 2
        Me.tbVacF3A.TabStop = False
        Me.tbVacF3A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF5A
        '
        Me.tbVacF5A.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF5A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF5A.Location = New System.Drawing.Point(370, 211)
        Me.tbVacF5A.MaxLength = 3
        Me.tbVacF5A.Name = "tbVacF5A"
        Me.tbVacF5A.ReadOnly = True
        Me.tbVacF5A.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF5A.TabIndex = 4
        Me.tbVacF5A.TabStop = False
        Me.tbVacF5A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF2C
        '
        Me.tbVacF2C.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF2C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF2C.Location = New System.Drawing.Point(511, 139)
        Me.tbVacF2C.MaxLength = 3
        Me.tbVacF2C.Name = "tbVacF2C"
        Me.tbVacF2C.ReadOnly = True
        Me.tbVacF2C.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF2C.TabIndex = 19
        Me.tbVacF2C.TabStop = False
        Me.tbVacF2C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF5C
        '
        Me.tbVacF5C.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF5C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF5C.Location = New System.Drawing.Point(511, 211)
        Me.tbVacF5C.MaxLength = 3
        Me.tbVacF5C.Name = "tbVacF5C"
        Me.tbVacF5C.ReadOnly = True
        Me.tbVacF5C.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF5C.TabIndex = 16
        Me.tbVacF5C.TabStop = False
        Me.tbVacF5C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF2B
        '
        Me.tbVacF2B.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF2B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF2B.Location = New System.Drawing.Point(441, 139)
        Me.tbVacF2B.MaxLength = 3
        Me.tbVacF2B.Name = "tbVacF2B"
        Me.tbVacF2B.ReadOnly = True
        Me.tbVacF2B.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF2B.TabIndex = 7
        Me.tbVacF2B.TabStop = False
        Me.tbVacF2B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF5B
        '
        Me.tbVacF5B.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF5B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF5B.Location = New System.Drawing.Point(441, 211)
        Me.tbVacF5B.MaxLength = 3
        Me.tbVacF5B.Name = "tbVacF5B"
        Me.tbVacF5B.ReadOnly = True
        Me.tbVacF5B.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF5B.TabIndex = 10
        Me.tbVacF5B.TabStop = False
        Me.tbVacF5B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF2A
        '
        Me.tbVacF2A.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF2A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF2A.Location = New System.Drawing.Point(370, 139)
        Me.tbVacF2A.MaxLength = 3
        Me.tbVacF2A.Name = "tbVacF2A"
        Me.tbVacF2A.ReadOnly = True
        Me.tbVacF2A.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF2A.TabIndex = 1
        Me.tbVacF2A.TabStop = False
        Me.tbVacF2A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF4A
        '
        Me.tbVacF4A.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF4A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF4A.Location = New System.Drawing.Point(370, 187)
        Me.tbVacF4A.MaxLength = 3
        Me.tbVacF4A.Name = "tbVacF4A"
        Me.tbVacF4A.ReadOnly = True
        Me.tbVacF4A.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF4A.TabIndex = 3
        Me.tbVacF4A.TabStop = False
        Me.tbVacF4A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF1C
        '
        Me.tbVacF1C.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF1C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF1C.Location = New System.Drawing.Point(511, 115)
        Me.tbVacF1C.MaxLength = 5
        Me.tbVacF1C.Name = "tbVacF1C"
        Me.tbVacF1C.ReadOnly = True
        Me.tbVacF1C.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF1C.TabIndex = 18
        Me.tbVacF1C.TabStop = False
        Me.tbVacF1C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF4C
        '
        Me.tbVacF4C.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF4C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF4C.Location = New System.Drawing.Point(511, 187)
        Me.tbVacF4C.MaxLength = 3
        Me.tbVacF4C.Name = "tbVacF4C"
        Me.tbVacF4C.ReadOnly = True
        Me.tbVacF4C.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF4C.TabIndex = 15
        Me.tbVacF4C.TabStop = False
        Me.tbVacF4C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF4B
        '
        Me.tbVacF4B.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF4B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF4B.Location = New System.Drawing.Point(441, 187)
        Me.tbVacF4B.MaxLength = 3
        Me.tbVacF4B.Name = "tbVacF4B"
        Me.tbVacF4B.ReadOnly = True
        Me.tbVacF4B.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF4B.TabIndex = 9
        Me.tbVacF4B.TabStop = False
        Me.tbVacF4B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF1B
        '
        Me.tbVacF1B.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF1B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF1B.Location = New System.Drawing.Point(441, 115)
        Me.tbVacF1B.MaxLength = 5
        Me.tbVacF1B.Name = "tbVacF1B"
        Me.tbVacF1B.ReadOnly = True
        Me.tbVacF1B.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF1B.TabIndex = 6
        Me.tbVacF1B.TabStop = False
        Me.tbVacF1B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF1A
        '
        Me.tbVacF1A.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF1A.Location = New System.Drawing.Point(370, 115)
        Me.tbVacF1A.MaxLength = 5
        Me.tbVacF1A.Name = "tbVacF1A"
        Me.tbVacF1A.ReadOnly = True
        Me.tbVacF1A.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF1A.TabIndex = 0
        Me.tbVacF1A.TabStop = False
        Me.tbVacF1A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF6A
        '
        Me.tbVacF6A.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF6A.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF6A.Location = New System.Drawing.Point(370, 235)
        Me.tbVacF6A.MaxLength = 3
        Me.tbVacF6A.Name = "tbVacF6A"
        Me.tbVacF6A.ReadOnly = True
        Me.tbVacF6A.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF6A.TabIndex = 5
        Me.tbVacF6A.TabStop = False
        Me.tbVacF6A.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF6C
        '
        Me.tbVacF6C.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF6C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF6C.Location = New System.Drawing.Point(511, 235)
        Me.tbVacF6C.MaxLength = 3
        Me.tbVacF6C.Name = "tbVacF6C"
        Me.tbVacF6C.ReadOnly = True
        Me.tbVacF6C.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF6C.TabIndex = 17
        Me.tbVacF6C.TabStop = False
        Me.tbVacF6C.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF6B
        '
        Me.tbVacF6B.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF6B.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF6B.Location = New System.Drawing.Point(441, 235)
        Me.tbVacF6B.MaxLength = 3
        Me.tbVacF6B.Name = "tbVacF6B"
        Me.tbVacF6B.ReadOnly = True
        Me.tbVacF6B.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF6B.TabIndex = 11
        Me.tbVacF6B.TabStop = False
        Me.tbVacF6B.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF3D
        '
        Me.tbVacF3D.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF3D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF3D.Location = New System.Drawing.Point(582, 163)
        Me.tbVacF3D.MaxLength = 3
        Me.tbVacF3D.Name = "tbVacF3D"
        Me.tbVacF3D.ReadOnly = True
        Me.tbVacF3D.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF3D.TabIndex = 20
        Me.tbVacF3D.TabStop = False
        Me.tbVacF3D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF2D
        '
        Me.tbVacF2D.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF2D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF2D.Location = New System.Drawing.Point(582, 139)
        Me.tbVacF2D.MaxLength = 3
        Me.tbVacF2D.Name = "tbVacF2D"
        Me.tbVacF2D.ReadOnly = True
        Me.tbVacF2D.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF2D.TabIndex = 19
        Me.tbVacF2D.TabStop = False
        Me.tbVacF2D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF5D
        '
        Me.tbVacF5D.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF5D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF5D.Location = New System.Drawing.Point(582, 211)
        Me.tbVacF5D.MaxLength = 3
        Me.tbVacF5D.Name = "tbVacF5D"
        Me.tbVacF5D.ReadOnly = True
        Me.tbVacF5D.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF5D.TabIndex = 22
        Me.tbVacF5D.TabStop = False
        Me.tbVacF5D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF1D
        '
        Me.tbVacF1D.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF1D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF1D.Location = New System.Drawing.Point(582, 115)
        Me.tbVacF1D.MaxLength = 5
        Me.tbVacF1D.Name = "tbVacF1D"
        Me.tbVacF1D.ReadOnly = True
        Me.tbVacF1D.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF1D.TabIndex = 18
        Me.tbVacF1D.TabStop = False
        Me.tbVacF1D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF4D
        '
        Me.tbVacF4D.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF4D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF4D.Location = New System.Drawing.Point(582, 187)
        Me.tbVacF4D.MaxLength = 3
        Me.tbVacF4D.Name = "tbVacF4D"
        Me.tbVacF4D.ReadOnly = True
        Me.tbVacF4D.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF4D.TabIndex = 21
        Me.tbVacF4D.TabStop = False
        Me.tbVacF4D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbVacF6D
        '
        Me.tbVacF6D.BackColor = System.Drawing.SystemColors.Menu
        Me.tbVacF6D.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbVacF6D.Location = New System.Drawing.Point(582, 235)
        Me.tbVacF6D.MaxLength = 3
        Me.tbVacF6D.Name = "tbVacF6D"
        Me.tbVacF6D.ReadOnly = True
        Me.tbVacF6D.Size = New System.Drawing.Size(63, 20)
        Me.tbVacF6D.TabIndex = 23
        Me.tbVacF6D.TabStop = False
        Me.tbVacF6D.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnfF3E
        '
        Me.tbEnfF3E.BackColor = System.Drawing.SystemColors.Menu
        Me.tbEnfF3E.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnfF3E.Location = New System.Drawing.Point(686, 164)
        Me.tbEnfF3E.MaxLength = 3
        Me.tbEnfF3E.Name = "tbEnfF3E"
        Me.tbEnfF3E.ReadOnly = True
        Me.tbEnfF3E.Size = New System.Drawing.Size(63, 20)
        Me.tbEnfF3E.TabIndex = 2
        Me.tbEnfF3E.TabStop = False
        Me.tbEnfF3E.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnfF5E
        '
        Me.tbEnfF5E.BackColor = System.Drawing.SystemColors.Menu
        Me.tbEnfF5E.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnfF5E.Location = New System.Drawing.Point(686, 212)
        Me.tbEnfF5E.MaxLength = 3
        Me.tbEnfF5E.Name = "tbEnfF5E"
        Me.tbEnfF5E.ReadOnly = True
        Me.tbEnfF5E.Size = New System.Drawing.Size(63, 20)
        Me.tbEnfF5E.TabIndex = 4
        Me.tbEnfF5E.TabStop = False
        Me.tbEnfF5E.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnfF2E
        '
        Me.tbEnfF2E.BackColor = System.Drawing.SystemColors.Menu
        Me.tbEnfF2E.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnfF2E.Location = New System.Drawing.Point(686, 140)
        Me.tbEnfF2E.MaxLength = 3
        Me.tbEnfF2E.Name = "tbEnfF2E"
        Me.tbEnfF2E.ReadOnly = True
        Me.tbEnfF2E.Size = New System.Drawing.Size(63, 20)
        Me.tbEnfF2E.TabIndex = 1
        Me.tbEnfF2E.TabStop = False
        Me.tbEnfF2E.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnfF4E
        '
        Me.tbEnfF4E.BackColor = System.Drawing.SystemColors.Menu
        Me.tbEnfF4E.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnfF4E.Location = New System.Drawing.Point(686, 188)
        Me.tbEnfF4E.MaxLength = 3
        Me.tbEnfF4E.Name = "tbEnfF4E"
        Me.tbEnfF4E.ReadOnly = True
        Me.tbEnfF4E.Size = New System.Drawing.Size(63, 20)
        Me.tbEnfF4E.TabIndex = 3
        Me.tbEnfF4E.TabStop = False
        Me.tbEnfF4E.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnfF1E
        '
        Me.tbEnfF1E.BackColor = System.Drawing.SystemColors.Menu
        Me.tbEnfF1E.Location = New System.Drawing.Point(686, 116)
        Me.tbEnfF1E.MaxLength = 5
        Me.tbEnfF1E.Name = "tbEnfF1E"
        Me.tbEnfF1E.ReadOnly = True
        Me.tbEnfF1E.Size = New System.Drawing.Size(63, 20)
        Me.tbEnfF1E.TabIndex = 0
        Me.tbEnfF1E.TabStop = False
        Me.tbEnfF1E.Tag = "Entre el Código para Buscar al Contratado"
        '
        'tbEnfF6E
        '
        Me.tbEnfF6E.BackColor = System.Drawing.SystemColors.Menu
        Me.tbEnfF6E.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbEnfF6E.Location = New System.Drawing.Point(686, 236)
        Me.tbEnfF6E.MaxLength = 3
        Me.tbEnfF6E.Name = "tbEnfF6E"
        Me.tbEnfF6E.ReadOnly = True
        Me.tbEnfF6E.Size = New System.Drawing.Size(63, 20)
        Me.tbEnfF6E.TabIndex = 5
        Me.tbEnfF6E.TabStop = False
        Me.tbEnfF6E.Tag = "Entre el Código para Buscar al Contratado"
        '
        'ub6
        '
        Appearance1.BackColor = System.Drawing.Color.GreenYellow
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance1
        Me.ub6.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub6.Location = New System.Drawing.Point(355, 293)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(57, 26)
        Me.ub6.TabIndex = 600
        Me.ub6.TabStop = False
        Me.ub6.Text = "Mostrar"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'EditarTablaVacEnf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1136, 803)
        Me.Controls.Add(Me.ub6)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Label43)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label42)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label41)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label19)
        Me.Controls.Add(Label40)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Label39)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label54)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Label37)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label36)
        Me.Controls.Add(Label16)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label35)
        Me.Controls.Add(Label15)
        Me.Controls.Add(Label9)
        Me.Controls.Add(Label45)
        Me.Controls.Add(Label53)
        Me.Controls.Add(Label52)
        Me.Controls.Add(Label51)
        Me.Controls.Add(Label50)
        Me.Controls.Add(Label49)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label48)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label46)
        Me.Controls.Add(Label34)
        Me.Controls.Add(Label47)
        Me.Controls.Add(Label44)
        Me.Controls.Add(Label33)
        Me.Controls.Add(Label17)
        Me.Controls.Add(Label32)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label31)
        Me.Controls.Add(Label86)
        Me.Controls.Add(Label85)
        Me.Controls.Add(Label30)
        Me.Controls.Add(Me.tbEnf6D)
        Me.Controls.Add(Label83)
        Me.Controls.Add(Label82)
        Me.Controls.Add(Label29)
        Me.Controls.Add(Me.tbVacF6D)
        Me.Controls.Add(Me.tbEnf6B)
        Me.Controls.Add(Label81)
        Me.Controls.Add(Me.tbVac6D)
        Me.Controls.Add(Label80)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Me.tbEnf6C)
        Me.Controls.Add(Me.tbVacF6B)
        Me.Controls.Add(Label67)
        Me.Controls.Add(Me.tbVac6B)
        Me.Controls.Add(Label68)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Me.tbEnf6A)
        Me.Controls.Add(Me.tbVacF6C)
        Me.Controls.Add(Label66)
        Me.Controls.Add(Me.tbVac6C)
        Me.Controls.Add(Label76)
        Me.Controls.Add(Me.tbEnf4D)
        Me.Controls.Add(Me.tbEnfF6E)
        Me.Controls.Add(Me.tbVacF6A)
        Me.Controls.Add(Label77)
        Me.Controls.Add(Me.tbVac6A)
        Me.Controls.Add(Me.tbVacF4D)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.tbEnf4B)
        Me.Controls.Add(Me.tbEnfF1E)
        Me.Controls.Add(Me.tbVacF1A)
        Me.Controls.Add(Me.tbVac4D)
        Me.Controls.Add(Me.tbVac1A)
        Me.Controls.Add(Me.tbVacF1B)
        Me.Controls.Add(Me.tbEnf4C)
        Me.Controls.Add(Me.tbVacF4B)
        Me.Controls.Add(Me.tbVac1B)
        Me.Controls.Add(Me.tbVac4B)
        Me.Controls.Add(Me.tbEnf1A)
        Me.Controls.Add(Me.tbEnf4A)
        Me.Controls.Add(Me.tbVacF4C)
        Me.Controls.Add(Me.tbVac1C)
        Me.Controls.Add(Me.tbVac4C)
        Me.Controls.Add(Me.tbVacF1D)
        Me.Controls.Add(Me.tbEnf1B)
        Me.Controls.Add(Me.tbVacF1C)
        Me.Controls.Add(Me.tbEnfF4E)
        Me.Controls.Add(Me.tbEnf5D)
        Me.Controls.Add(Me.tbVacF4A)
        Me.Controls.Add(Me.tbVac1D)
        Me.Controls.Add(Me.tbVac4A)
        Me.Controls.Add(Me.tbEnfF2E)
        Me.Controls.Add(Me.tbEnf1C)
        Me.Controls.Add(Me.tbVacF2A)
        Me.Controls.Add(Me.tbVacF5D)
        Me.Controls.Add(Me.tbEnf5B)
        Me.Controls.Add(Me.tbVac2A)
        Me.Controls.Add(Me.tbVac5D)
        Me.Controls.Add(Me.tbEnf1D)
        Me.Controls.Add(Me.tbEnf5C)
        Me.Controls.Add(Me.tbVacF5B)
        Me.Controls.Add(Me.tbVac2C)
        Me.Controls.Add(Me.tbVac5B)
        Me.Controls.Add(Me.tbEnf2A)
        Me.Controls.Add(Me.tbVacF2B)
        Me.Controls.Add(Me.tbEnf5A)
        Me.Controls.Add(Me.tbVacF5C)
        Me.Controls.Add(Me.tbVac2B)
        Me.Controls.Add(Me.tbVac5C)
        Me.Controls.Add(Me.tbVacF2D)
        Me.Controls.Add(Me.tbEnf2C)
        Me.Controls.Add(Me.tbVacF2C)
        Me.Controls.Add(Me.tbEnfF5E)
        Me.Controls.Add(Me.tbEnf3D)
        Me.Controls.Add(Me.tbVacF5A)
        Me.Controls.Add(Me.tbVac2D)
        Me.Controls.Add(Me.tbVac5A)
        Me.Controls.Add(Me.tbEnfF3E)
        Me.Controls.Add(Me.tbEnf2B)
        Me.Controls.Add(Me.tbVacF3A)
        Me.Controls.Add(Me.tbVacF3D)
        Me.Controls.Add(Me.tbEnf3B)
        Me.Controls.Add(Me.tbVac3A)
        Me.Controls.Add(Me.tbVac3D)
        Me.Controls.Add(Me.tbEnf2D)
        Me.Controls.Add(Me.tbVacF3C)
        Me.Controls.Add(Me.tbEnf3C)
        Me.Controls.Add(Me.tbVacF3B)
        Me.Controls.Add(Me.tbVac3C)
        Me.Controls.Add(Me.tbVac3B)
        Me.Controls.Add(Me.tbEnf3A)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "EditarTablaVacEnf"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editar Tabla Vacaciones y Enfermedad"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
