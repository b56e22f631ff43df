<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContribucionesSChof
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label22 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContribucionesSChof))
        Dim Label70 As System.Windows.Forms.Label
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
        Dim Label6 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbT4 = New System.Windows.Forms.RadioButton()
        Me.rbT3 = New System.Windows.Forms.RadioButton()
        Me.rbT2 = New System.Windows.Forms.RadioButton()
        Me.rbT1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.mNum1 = New System.Windows.Forms.MaskedTextBox()
        Me.mNum2 = New System.Windows.Forms.MaskedTextBox()
        Me.mNum3 = New System.Windows.Forms.MaskedTextBox()
        Me.mNum4 = New System.Windows.Forms.MaskedTextBox()
        Me.lbNumSChof = New System.Windows.Forms.Label()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.mSem = New System.Windows.Forms.MaskedTextBox()
        Me.tbNumPatEst = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.mNom = New System.Windows.Forms.MaskedTextBox()
        Me.tbRefe = New System.Windows.Forms.TextBox()
        Label22 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label70 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(366, 15)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(29, 15)
        Label22.TabIndex = 9
        Label22.Text = "Año"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(Resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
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
        Label70.Location = New System.Drawing.Point(41, 86)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(55, 15)
        Label70.TabIndex = 9
        Label70.Text = "1er Mes"
        Label70.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.DarkOrchid
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(630, 200)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(218, 15)
        Label1.TabIndex = 9
        Label1.Text = "Total de Semanas Trabajadas"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Label21.Location = New System.Drawing.Point(102, 86)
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
        Label27.Location = New System.Drawing.Point(164, 86)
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
        Label29.Location = New System.Drawing.Point(725, 225)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(106, 15)
        Label29.TabIndex = 9
        Label29.Text = "Total Retenido"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label26.Location = New System.Drawing.Point(223, 86)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(85, 15)
        Label26.TabIndex = 9
        Label26.Text = "PROMEDIO"
        Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.DarkMagenta
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(91, 219)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(498, 64)
        Label6.TabIndex = 9
        Label6.Text = " Para poder preparar esta planilla correctamente, entre el número de licencia en " & _
            "el récord del empleado; luego escoja la opción abajo en esa pantalla Seguro Chofe" & _
            "ril, en lugar de Incapacidad."
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.Crimson
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(245, 195)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(191, 22)
        Label28.TabIndex = 9
        Label28.Text = "I M P O R T A N T E"
        Label28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(690, 249)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(141, 15)
        Label8.TabIndex = 9
        Label8.Text = "Importe a Pagar"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Crimson
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(30, 332)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(941, 23)
        Label2.TabIndex = 9
        Label2.Text = "Nota:  La impresión de esta planilla puede tardar bastante si tiene una gran can" & _
            "tidad de empleados; sea paciente."
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(464, 15)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(226, 15)
        Label3.TabIndex = 603
        Label3.Text = "Escoja el año y luego el trimestre"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(257, 375)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(180, 17)
        Label33.TabIndex = 606
        Label33.Text = "Núm. Patronal Seg Choferil"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(24, 375)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(151, 17)
        Label25.TabIndex = 607
        Label25.Text = "Núm. Patronal Federal"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.DarkMagenta
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(590, 406)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(380, 101)
        Label4.TabIndex = 9
        Label4.Text = "Desde el año 2019 esta planilla tiene que someterse electrónicamente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Abra el portal del Seguro Choferil e Importe es" & _
            "ta planilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Usualmente este folder está en:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\Su folder de data\ExcelSegChof"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(560, 373)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(290, 17)
        Label18.TabIndex = 606
        Label18.Text = "Entrar/Cambiar el Núm. Patronal Seg Choferil"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(464, 92)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(267, 47)
        Label7.TabIndex = 9
        Label7.Text = "Escoja el Año y el Trimestre para Recalcular la Cantidad"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.DarkOrchid
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(630, 172)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(218, 15)
        Label12.TabIndex = 9
        Label12.Text = "Cantidad Nóminas del Trimestre"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(599, 286)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(251, 36)
        Label14.TabIndex = 606
        Label14.Text = "Si desea entre la Referencia (viene del portal del Seg Choferil) para Impresión"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(47, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(291, 28)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Planilla Seguro Choferil"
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
        Appearance73.BackColor = System.Drawing.Color.Gold
        Appearance73.BackColor2 = System.Drawing.Color.Yellow
        Appearance73.BackColorDisabled = System.Drawing.Color.Silver
        Appearance73.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance73.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopBottom
        Appearance73.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance73
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance74.BackColorDisabled = System.Drawing.Color.Silver
        Appearance74.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance74.BackHatchStyle = Infragistics.Win.BackHatchStyle.Fill
        Me.ub1.HotTrackAppearance = Appearance74
        Me.ub1.Location = New System.Drawing.Point(856, 554)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(114, 43)
        Me.ub1.TabIndex = 590
        Me.ub1.TabStop = False
        Me.ub1.Text = "Imprimir Planilla"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(400, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 586
        Me.ComboBox1.TabStop = False
        '
        'UltraButton4
        '
        Appearance21.BackColor = System.Drawing.Color.LightGreen
        Appearance21.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton4.Appearance = Appearance21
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
        Appearance22.BackColor = System.Drawing.Color.LightBlue
        Appearance22.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance22
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UltraGroupBox2.Controls.Add(Me.rbT4)
        Me.UltraGroupBox2.Controls.Add(Me.rbT3)
        Me.UltraGroupBox2.Controls.Add(Me.rbT2)
        Me.UltraGroupBox2.Controls.Add(Me.rbT1)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance23.BorderColor = System.Drawing.Color.White
        Appearance23.BorderColor2 = System.Drawing.Color.Transparent
        Appearance23.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox2.HeaderAppearance = Appearance23
        Me.UltraGroupBox2.Location = New System.Drawing.Point(737, 54)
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
        Appearance31.BackColor = System.Drawing.Color.LightGreen
        Me.un02.Appearance = Appearance31
        Me.un02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatThin
        Me.un02.Location = New System.Drawing.Point(837, 249)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.ReadOnly = True
        Me.un02.Size = New System.Drawing.Size(85, 21)
        Me.un02.TabIndex = 2
        Me.un02.TabStop = False
        '
        'un01
        '
        Appearance32.BackColor = System.Drawing.Color.LightGreen
        Me.un01.Appearance = Appearance32
        Me.un01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatThin
        Me.un01.Location = New System.Drawing.Point(837, 222)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.ReadOnly = True
        Me.un01.Size = New System.Drawing.Size(85, 21)
        Me.un01.TabIndex = 1
        Me.un01.TabStop = False
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label77.Location = New System.Drawing.Point(3, 398)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(968, 4)
        Me.Label77.TabIndex = 583
        '
        'ck3
        '
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck3.Location = New System.Drawing.Point(41, 144)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(428, 17)
        Me.ck3.TabIndex = 585
        Me.ck3.TabStop = False
        Me.ck3.Text = "Marque si hay cambios en su dirección o condición de Patrono"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'UltraGroupBox3
        '
        Appearance24.BackColor = System.Drawing.Color.LightBlue
        Appearance24.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox3.Appearance = Appearance24
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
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
        Me.UltraGroupBox3.Location = New System.Drawing.Point(351, 406)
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
        Me.tbNumPtin.TabIndex = 27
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
        Appearance26.BackColor = System.Drawing.Color.LightBlue
        Appearance26.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox4.Appearance = Appearance26
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
        Me.UltraGroupBox4.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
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
        Appearance27.BorderColor = System.Drawing.Color.White
        Appearance27.BorderColor2 = System.Drawing.Color.Transparent
        Appearance27.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance27
        Me.UltraGroupBox4.Location = New System.Drawing.Point(42, 406)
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
        Me.mDuenoTel.Location = New System.Drawing.Point(184, 190)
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
        Me.mTelPCont.Location = New System.Drawing.Point(184, 102)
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
        Me.tbDuenoRep.Location = New System.Drawing.Point(17, 148)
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
        Me.tbDuenoTit.Location = New System.Drawing.Point(17, 190)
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
        Me.tbPerPos.Location = New System.Drawing.Point(17, 102)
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
        Me.tbPerCont.Location = New System.Drawing.Point(17, 58)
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
        Me.Label9.Location = New System.Drawing.Point(4, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(292, 27)
        Me.Label9.TabIndex = 594
        Me.Label9.Text = "En la Firma"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub4
        '
        Appearance28.BackColor = System.Drawing.Color.GreenYellow
        Appearance28.BackColor2 = System.Drawing.Color.Green
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance28.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance28
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance29.BackColorDisabled = System.Drawing.Color.Silver
        Appearance29.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BackHatchStyle = Infragistics.Win.BackHatchStyle.Fill
        Me.ub4.HotTrackAppearance = Appearance29
        Me.ub4.Location = New System.Drawing.Point(856, 604)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(114, 43)
        Me.ub4.TabIndex = 590
        Me.ub4.TabStop = False
        Me.ub4.Text = "Cerrar Forma"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Crimson
        Me.Label20.Location = New System.Drawing.Point(44, 64)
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
        Me.mNum1.Location = New System.Drawing.Point(41, 105)
        Me.mNum1.Mask = "####"
        Me.mNum1.Name = "mNum1"
        Me.mNum1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNum1.ReadOnly = True
        Me.mNum1.Size = New System.Drawing.Size(55, 22)
        Me.mNum1.TabIndex = 3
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
        Me.mNum2.Location = New System.Drawing.Point(102, 105)
        Me.mNum2.Mask = "####"
        Me.mNum2.Name = "mNum2"
        Me.mNum2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNum2.ReadOnly = True
        Me.mNum2.Size = New System.Drawing.Size(55, 22)
        Me.mNum2.TabIndex = 4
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
        Me.mNum3.Location = New System.Drawing.Point(164, 105)
        Me.mNum3.Mask = "####"
        Me.mNum3.Name = "mNum3"
        Me.mNum3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNum3.ReadOnly = True
        Me.mNum3.Size = New System.Drawing.Size(55, 22)
        Me.mNum3.TabIndex = 5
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
        Me.mNum4.Location = New System.Drawing.Point(237, 105)
        Me.mNum4.Mask = "####"
        Me.mNum4.Name = "mNum4"
        Me.mNum4.ReadOnly = True
        Me.mNum4.Size = New System.Drawing.Size(55, 22)
        Me.mNum4.TabIndex = 21
        Me.mNum4.TabStop = False
        Me.mNum4.Tag = ""
        Me.mNum4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNum4.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lbNumSChof
        '
        Me.lbNumSChof.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumSChof.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumSChof.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumSChof.Location = New System.Drawing.Point(443, 376)
        Me.lbNumSChof.Name = "lbNumSChof"
        Me.lbNumSChof.Size = New System.Drawing.Size(90, 15)
        Me.lbNumSChof.TabIndex = 604
        Me.lbNumSChof.Text = "N"
        Me.lbNumSChof.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbNumFed
        '
        Me.lbNumFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumFed.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumFed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumFed.Location = New System.Drawing.Point(182, 376)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(90, 15)
        Me.lbNumFed.TabIndex = 605
        Me.lbNumFed.Text = "N"
        Me.lbNumFed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ck4
        '
        Me.ck4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4.Location = New System.Drawing.Point(579, 565)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(271, 16)
        Me.ck4.TabIndex = 615
        Me.ck4.TabStop = False
        Me.ck4.Text = "Imprimir la fecha de hoy en la planilla"
        Me.ck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.UseVisualStyleBackColor = True
        '
        'ck5
        '
        Me.ck5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5.ForeColor = System.Drawing.Color.Blue
        Me.ck5.Location = New System.Drawing.Point(823, 14)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(128, 17)
        Me.ck5.TabIndex = 616
        Me.ck5.TabStop = False
        Me.ck5.Text = "Forzar Planilla"
        Me.ck5.UseVisualStyleBackColor = True
        '
        'mSem
        '
        Me.mSem.BackColor = System.Drawing.Color.PowderBlue
        Me.mSem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mSem.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mSem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mSem.Location = New System.Drawing.Point(851, 195)
        Me.mSem.Mask = "####"
        Me.mSem.Name = "mSem"
        Me.mSem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mSem.ReadOnly = True
        Me.mSem.Size = New System.Drawing.Size(48, 22)
        Me.mSem.TabIndex = 0
        Me.mSem.TabStop = False
        Me.mSem.Tag = ""
        Me.mSem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mSem.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbNumPatEst
        '
        Me.tbNumPatEst.BackColor = System.Drawing.Color.Honeydew
        Me.tbNumPatEst.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPatEst.Location = New System.Drawing.Point(853, 372)
        Me.tbNumPatEst.MaxLength = 10
        Me.tbNumPatEst.Name = "tbNumPatEst"
        Me.tbNumPatEst.Size = New System.Drawing.Size(82, 20)
        Me.tbNumPatEst.TabIndex = 617
        Me.tbNumPatEst.Tag = "Entre el número de Seguro Social Estatal"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(595, 517)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(363, 20)
        Me.LinkLabel1.TabIndex = 619
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.trabajo.pr.gov/PSSCH/Identity/Account/Login"
        '
        'mNom
        '
        Me.mNom.BackColor = System.Drawing.Color.PowderBlue
        Me.mNom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mNom.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mNom.Location = New System.Drawing.Point(851, 167)
        Me.mNom.Mask = "####"
        Me.mNom.Name = "mNom"
        Me.mNom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNom.ReadOnly = True
        Me.mNom.Size = New System.Drawing.Size(48, 22)
        Me.mNom.TabIndex = 0
        Me.mNom.TabStop = False
        Me.mNom.Tag = ""
        Me.mNom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mNom.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbRefe
        '
        Me.tbRefe.BackColor = System.Drawing.Color.Honeydew
        Me.tbRefe.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbRefe.Location = New System.Drawing.Point(853, 295)
        Me.tbRefe.MaxLength = 10
        Me.tbRefe.Name = "tbRefe"
        Me.tbRefe.Size = New System.Drawing.Size(82, 20)
        Me.tbRefe.TabIndex = 617
        Me.tbRefe.Tag = "Entre el número de Seguro Social Estatal"
        '
        'ContribucionesSChof
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(982, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.tbRefe)
        Me.Controls.Add(Me.tbNumPatEst)
        Me.Controls.Add(Me.ck5)
        Me.Controls.Add(Me.ck4)
        Me.Controls.Add(Me.lbNumSChof)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Me.lbNumFed)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Label33)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.mNom)
        Me.Controls.Add(Me.mSem)
        Me.Controls.Add(Me.mNum4)
        Me.Controls.Add(Me.mNum3)
        Me.Controls.Add(Me.mNum2)
        Me.Controls.Add(Me.mNum1)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.un01)
        Me.Controls.Add(Me.un02)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label29)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label26)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Label70)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.ck3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label20)
        Me.Icon = CType(Resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ContribucionesSChof"
        Me.ShowInTaskbar = False
        Me.Text = "Planilla Income Tax"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents UltraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbT4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbF1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbF2 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbE3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbDuenoRep As System.Windows.Forms.TextBox
    Friend WithEvents tbPerCont As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tbPerPos As System.Windows.Forms.TextBox
    Friend WithEvents tbNumPtin As System.Windows.Forms.TextBox
    Friend WithEvents mTelPCont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mDuenoTel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDuenoTit As System.Windows.Forms.TextBox
    Friend WithEvents mPerPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbNumSChof As System.Windows.Forms.Label
    Friend WithEvents lbNumFed As System.Windows.Forms.Label
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents mSem As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbNumPatEst As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents mNom As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbRefe As System.Windows.Forms.TextBox
End Class
