<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainScreen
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
        Dim PictureBox8 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainScreen))
        Dim PictureBox4 As System.Windows.Forms.PictureBox
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim PictureBox3 As System.Windows.Forms.PictureBox
        Dim PictureBox7 As System.Windows.Forms.PictureBox
        Dim PictureBox6 As System.Windows.Forms.PictureBox
        Dim PictureBox5 As System.Windows.Forms.PictureBox
        Dim PictureBox1 As System.Windows.Forms.PictureBox
        Dim PictureBox9 As System.Windows.Forms.PictureBox
        Dim PictureBox10 As System.Windows.Forms.PictureBox
        Dim PictureBox11 As System.Windows.Forms.PictureBox
        Dim PictureBox12 As System.Windows.Forms.PictureBox
        Dim PictureBox13 As System.Windows.Forms.PictureBox
        Dim PictureBox15 As System.Windows.Forms.PictureBox
        Dim PictureBox18 As System.Windows.Forms.PictureBox
        Dim PictureBox14 As System.Windows.Forms.PictureBox
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ug2 = New Infragistics.Win.Misc.UltraPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.ug1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lb01 = New System.Windows.Forms.Label()
        Me.lb02 = New System.Windows.Forms.Label()
        Me.lb03 = New System.Windows.Forms.Label()
        Me.lb04 = New System.Windows.Forms.Label()
        Me.lb06 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lb07 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lb08 = New System.Windows.Forms.Label()
        Me.lbVersion = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbPrueba = New System.Windows.Forms.Label()
        PictureBox8 = New System.Windows.Forms.PictureBox()
        PictureBox4 = New System.Windows.Forms.PictureBox()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        PictureBox3 = New System.Windows.Forms.PictureBox()
        PictureBox7 = New System.Windows.Forms.PictureBox()
        PictureBox6 = New System.Windows.Forms.PictureBox()
        PictureBox5 = New System.Windows.Forms.PictureBox()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        PictureBox9 = New System.Windows.Forms.PictureBox()
        PictureBox10 = New System.Windows.Forms.PictureBox()
        PictureBox11 = New System.Windows.Forms.PictureBox()
        PictureBox12 = New System.Windows.Forms.PictureBox()
        PictureBox13 = New System.Windows.Forms.PictureBox()
        PictureBox15 = New System.Windows.Forms.PictureBox()
        PictureBox18 = New System.Windows.Forms.PictureBox()
        PictureBox14 = New System.Windows.Forms.PictureBox()
        CType(PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ug2.ClientArea.SuspendLayout()
        Me.ug2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        CType(Me.ug1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox8
        '
        PictureBox8.BackColor = System.Drawing.Color.Transparent
        PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        PictureBox8.Location = New System.Drawing.Point(873, 42)
        PictureBox8.Name = "PictureBox8"
        PictureBox8.Size = New System.Drawing.Size(77, 60)
        PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox8.TabIndex = 573
        PictureBox8.TabStop = False
        AddHandler PictureBox8.Click, AddressOf Me.PictureBox8_Click
        AddHandler PictureBox8.MouseEnter, AddressOf Me.PictureBox8_MouseEnter
        AddHandler PictureBox8.MouseLeave, AddressOf Me.PictureBox8_MouseLeave
        '
        'PictureBox4
        '
        PictureBox4.BackColor = System.Drawing.Color.Transparent
        PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        PictureBox4.Location = New System.Drawing.Point(527, 151)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New System.Drawing.Size(77, 60)
        PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox4.TabIndex = 573
        PictureBox4.TabStop = False
        AddHandler PictureBox4.Click, AddressOf Me.PictureBox4_Click
        AddHandler PictureBox4.MouseEnter, AddressOf Me.PictureBox4_MouseEnter
        AddHandler PictureBox4.MouseLeave, AddressOf Me.PictureBox4_MouseLeave
        '
        'PictureBox2
        '
        PictureBox2.BackColor = System.Drawing.Color.Transparent
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(527, 42)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(77, 60)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox2.TabIndex = 573
        PictureBox2.TabStop = False
        AddHandler PictureBox2.Click, AddressOf Me.PictureBox2_Click
        AddHandler PictureBox2.MouseEnter, AddressOf Me.PictureBox2_MouseEnter
        AddHandler PictureBox2.MouseLeave, AddressOf Me.PictureBox2_MouseLeave
        '
        'PictureBox3
        '
        PictureBox3.BackColor = System.Drawing.Color.Transparent
        PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        PictureBox3.Location = New System.Drawing.Point(354, 42)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(77, 60)
        PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox3.TabIndex = 573
        PictureBox3.TabStop = False
        AddHandler PictureBox3.Click, AddressOf Me.PictureBox3_Click
        AddHandler PictureBox3.MouseEnter, AddressOf Me.PictureBox3_MouseEnter
        AddHandler PictureBox3.MouseLeave, AddressOf Me.PictureBox3_MouseLeave
        '
        'PictureBox7
        '
        PictureBox7.BackColor = System.Drawing.Color.Transparent
        PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        PictureBox7.Location = New System.Drawing.Point(1046, 151)
        PictureBox7.Name = "PictureBox7"
        PictureBox7.Size = New System.Drawing.Size(77, 60)
        PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox7.TabIndex = 573
        PictureBox7.TabStop = False
        AddHandler PictureBox7.Click, AddressOf Me.PictureBox7_Click
        AddHandler PictureBox7.MouseEnter, AddressOf Me.PictureBox7_MouseEnter
        AddHandler PictureBox7.MouseLeave, AddressOf Me.PictureBox7_MouseLeave
        '
        'PictureBox6
        '
        PictureBox6.BackColor = System.Drawing.Color.Transparent
        PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        PictureBox6.Location = New System.Drawing.Point(700, 42)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New System.Drawing.Size(77, 60)
        PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox6.TabIndex = 573
        PictureBox6.TabStop = False
        AddHandler PictureBox6.Click, AddressOf Me.PictureBox6_Click
        AddHandler PictureBox6.MouseEnter, AddressOf Me.PictureBox6_MouseEnter
        AddHandler PictureBox6.MouseLeave, AddressOf Me.PictureBox6_MouseLeave
        '
        'PictureBox5
        '
        PictureBox5.BackColor = System.Drawing.Color.Transparent
        PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        PictureBox5.Location = New System.Drawing.Point(873, 151)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New System.Drawing.Size(77, 60)
        PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox5.TabIndex = 573
        PictureBox5.TabStop = False
        AddHandler PictureBox5.Click, AddressOf Me.PictureBox5_Click
        AddHandler PictureBox5.MouseEnter, AddressOf Me.PictureBox5_MouseEnter
        AddHandler PictureBox5.MouseLeave, AddressOf Me.PictureBox5_MouseLeave
        '
        'PictureBox1
        '
        PictureBox1.BackColor = System.Drawing.Color.Transparent
        PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(354, 151)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(77, 60)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 573
        PictureBox1.TabStop = False
        AddHandler PictureBox1.Click, AddressOf Me.PictureBox1_Click
        AddHandler PictureBox1.MouseEnter, AddressOf Me.PictureBox1_MouseEnter
        AddHandler PictureBox1.MouseLeave, AddressOf Me.PictureBox1_MouseLeave
        '
        'PictureBox9
        '
        PictureBox9.BackColor = System.Drawing.Color.Transparent
        PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        PictureBox9.Location = New System.Drawing.Point(1219, 151)
        PictureBox9.Name = "PictureBox9"
        PictureBox9.Size = New System.Drawing.Size(77, 60)
        PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox9.TabIndex = 573
        PictureBox9.TabStop = False
        AddHandler PictureBox9.Click, AddressOf Me.PictureBox9_Click
        AddHandler PictureBox9.MouseEnter, AddressOf Me.PictureBox9_MouseEnter
        AddHandler PictureBox9.MouseLeave, AddressOf Me.PictureBox9_MouseLeave
        '
        'PictureBox10
        '
        PictureBox10.BackColor = System.Drawing.Color.Transparent
        PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        PictureBox10.Location = New System.Drawing.Point(700, 151)
        PictureBox10.Name = "PictureBox10"
        PictureBox10.Size = New System.Drawing.Size(77, 60)
        PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox10.TabIndex = 573
        PictureBox10.TabStop = False
        AddHandler PictureBox10.Click, AddressOf Me.PictureBox10_Click
        AddHandler PictureBox10.MouseEnter, AddressOf Me.PictureBox10_MouseEnter
        AddHandler PictureBox10.MouseLeave, AddressOf Me.PictureBox10_MouseLeave
        '
        'PictureBox11
        '
        PictureBox11.BackColor = System.Drawing.Color.Transparent
        PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        PictureBox11.Location = New System.Drawing.Point(455, 271)
        PictureBox11.Name = "PictureBox11"
        PictureBox11.Size = New System.Drawing.Size(77, 60)
        PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox11.TabIndex = 573
        PictureBox11.TabStop = False
        AddHandler PictureBox11.Click, AddressOf Me.PictureBox11_Click
        AddHandler PictureBox11.MouseEnter, AddressOf Me.PictureBox11_MouseEnter
        AddHandler PictureBox11.MouseLeave, AddressOf Me.PictureBox11_MouseLeave
        '
        'PictureBox12
        '
        PictureBox12.BackColor = System.Drawing.Color.Transparent
        PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        PictureBox12.Location = New System.Drawing.Point(659, 271)
        PictureBox12.Name = "PictureBox12"
        PictureBox12.Size = New System.Drawing.Size(77, 60)
        PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox12.TabIndex = 573
        PictureBox12.TabStop = False
        AddHandler PictureBox12.Click, AddressOf Me.PictureBox12_Click
        AddHandler PictureBox12.MouseEnter, AddressOf Me.PictureBox12_MouseEnter
        AddHandler PictureBox12.MouseLeave, AddressOf Me.PictureBox12_MouseLeave
        '
        'PictureBox13
        '
        PictureBox13.BackColor = System.Drawing.Color.Transparent
        PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        PictureBox13.Location = New System.Drawing.Point(881, 271)
        PictureBox13.Name = "PictureBox13"
        PictureBox13.Size = New System.Drawing.Size(77, 60)
        PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox13.TabIndex = 573
        PictureBox13.TabStop = False
        AddHandler PictureBox13.Click, AddressOf Me.PictureBox13_Click
        AddHandler PictureBox13.MouseEnter, AddressOf Me.PictureBox10_MouseEnter
        AddHandler PictureBox13.MouseLeave, AddressOf Me.PictureBox10_MouseLeave
        '
        'PictureBox15
        '
        PictureBox15.BackColor = System.Drawing.Color.Transparent
        PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        PictureBox15.Location = New System.Drawing.Point(1046, 42)
        PictureBox15.Name = "PictureBox15"
        PictureBox15.Size = New System.Drawing.Size(77, 60)
        PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox15.TabIndex = 573
        PictureBox15.TabStop = False
        AddHandler PictureBox15.Click, AddressOf Me.PictureBox15_Click
        AddHandler PictureBox15.MouseEnter, AddressOf Me.PictureBox15_MouseEnter
        AddHandler PictureBox15.MouseLeave, AddressOf Me.PictureBox15_MouseLeave
        '
        'PictureBox18
        '
        PictureBox18.BackColor = System.Drawing.Color.Transparent
        PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox18.Image = CType(My.Resources.Resources.Tutoriales, System.Drawing.Image)
        PictureBox18.Location = New System.Drawing.Point(1219, 42)
        PictureBox18.Name = "PictureBox18"
        PictureBox18.Size = New System.Drawing.Size(77, 60)
        PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox18.TabIndex = 573
        PictureBox18.TabStop = False
        AddHandler PictureBox18.Click, AddressOf Me.PictureBox18_Click
        AddHandler PictureBox18.MouseEnter, AddressOf Me.PictureBox15_MouseEnter
        AddHandler PictureBox18.MouseLeave, AddressOf Me.PictureBox15_MouseLeave
        '
        'PictureBox14
        '
        PictureBox14.BackColor = System.Drawing.Color.Transparent
        PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        PictureBox14.Location = New System.Drawing.Point(1094, 271)
        PictureBox14.Name = "PictureBox14"
        PictureBox14.Size = New System.Drawing.Size(77, 60)
        PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox14.TabIndex = 573
        PictureBox14.TabStop = False
        AddHandler PictureBox14.Click, AddressOf Me.PictureBox14_Click
        AddHandler PictureBox14.MouseEnter, AddressOf Me.PictureBox14_MouseEnter
        AddHandler PictureBox14.MouseLeave, AddressOf Me.PictureBox14_MouseLeave
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(5, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 628)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Controls.Add(Me.ug2)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Location = New System.Drawing.Point(4, 411)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(280, 210)
        Me.Panel3.TabIndex = 0
        '
        'ug2
        '
        Appearance1.BackColor = System.Drawing.Color.SkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug2.Appearance = Appearance1
        '
        'ug2.ClientArea
        '
        Me.ug2.ClientArea.Controls.Add(Me.Label22)
        Me.ug2.ClientArea.Controls.Add(Me.lb3)
        Me.ug2.ClientArea.Controls.Add(Me.Label20)
        Me.ug2.ClientArea.Controls.Add(Me.lb2)
        Me.ug2.ClientArea.Controls.Add(Me.Label16)
        Me.ug2.ClientArea.Controls.Add(Me.lb1)
        Me.ug2.Location = New System.Drawing.Point(5, 34)
        Me.ug2.Name = "ug2"
        Me.ug2.Size = New System.Drawing.Size(268, 174)
        Me.ug2.TabIndex = 576
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label22.Location = New System.Drawing.Point(10, 116)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(249, 22)
        Me.Label22.TabIndex = 575
        Me.Label22.Text = "Empleados Inactivos"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.ForeColor = System.Drawing.Color.Black
        Me.lb3.Location = New System.Drawing.Point(8, 142)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(237, 22)
        Me.lb3.TabIndex = 575
        Me.lb3.Text = "."
        Me.lb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label20.Location = New System.Drawing.Point(10, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(249, 22)
        Me.Label20.TabIndex = 575
        Me.Label20.Text = "Empleados Activos"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.Color.Black
        Me.lb2.Location = New System.Drawing.Point(8, 91)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(237, 22)
        Me.lb2.TabIndex = 575
        Me.lb2.Text = "."
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SlateBlue
        Me.Label16.Location = New System.Drawing.Point(10, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(249, 22)
        Me.Label16.TabIndex = 575
        Me.Label16.Text = "Ultima Nómina Trabajada"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.Color.Black
        Me.lb1.Location = New System.Drawing.Point(8, 42)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(237, 22)
        Me.lb1.TabIndex = 575
        Me.lb1.Text = "."
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraLabel3
        '
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.Lavender
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.CausesValidation = False
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.ImageTransparentColor = System.Drawing.Color.Empty
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(280, 29)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Información General"
        Me.UltraLabel3.UseAppStyling = False
        '
        'Panel2
        '
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.UltraPanel3)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(4, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(280, 397)
        Me.Panel2.TabIndex = 0
        '
        'UltraPanel3
        '
        Appearance15.BackColor = System.Drawing.Color.SkyBlue
        Appearance15.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraPanel3.Appearance = Appearance15
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.ug1)
        Me.UltraPanel3.Location = New System.Drawing.Point(5, 35)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(269, 315)
        Me.UltraPanel3.TabIndex = 576
        '
        'ug1
        '
        Me.ug1.CausesValidation = False
        Appearance16.BackColor = System.Drawing.Color.SkyBlue
        Appearance16.BackColor2 = System.Drawing.Color.SkyBlue
        Appearance16.BorderColor = System.Drawing.Color.SkyBlue
        Appearance16.BorderColor2 = System.Drawing.Color.SkyBlue
        Appearance16.ForeColor = System.Drawing.Color.SkyBlue
        Appearance16.ForeColorDisabled = System.Drawing.Color.SkyBlue
        Me.ug1.DisplayLayout.AddNewBox.Appearance = Appearance16
        Me.ug1.DisplayLayout.AddNewBox.ButtonConnectorColor = System.Drawing.Color.SkyBlue
        Me.ug1.DisplayLayout.AddNewBox.Tag = "SkyBlue"
        Me.ug1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Me.ug1.DisplayLayout.AllowCancelAsyncExport = False
        Appearance17.BackColor = System.Drawing.Color.SkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ug1.DisplayLayout.Appearance = Appearance17
        Me.ug1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.ug1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ug1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance3.BackColor = System.Drawing.Color.SkyBlue
        Appearance3.FontData.Name = "skyblue"
        Appearance3.FontData.Tag = "SkyBlue"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.Tag = "SkyBlue"
        Me.ug1.DisplayLayout.CaptionAppearance = Appearance3
        Me.ug1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ug1.DisplayLayout.DefaultSelectedForeColor = System.Drawing.Color.SkyBlue
        Appearance13.BackColor = System.Drawing.Color.SkyBlue
        Me.ug1.DisplayLayout.EmptyRowSettings.CellAppearance = Appearance13
        Me.ug1.DisplayLayout.MaxColScrollRegions = 1
        Me.ug1.DisplayLayout.MaxRowScrollRegions = 1
        Me.ug1.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.[True]
        Appearance18.BackColor = System.Drawing.Color.SkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug1.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.ug1.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Me.ug1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Arial"
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.ug1.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.ug1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug1.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ug1.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Me.ug1.DisplayLayout.RowConnectorColor = System.Drawing.Color.SkyBlue
        Me.ug1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.ug1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ug1.DisplayLayout.SelectionOverlayBorderColor = System.Drawing.Color.SkyBlue
        Me.ug1.DisplayLayout.SelectionOverlayColor = System.Drawing.Color.SkyBlue
        Me.ug1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ug1.Location = New System.Drawing.Point(6, 8)
        Me.ug1.Name = "ug1"
        Me.ug1.Size = New System.Drawing.Size(256, 301)
        Me.ug1.TabIndex = 596
        Me.ug1.TabStop = False
        Me.ug1.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.ug1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance12.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance12.BackColor2 = System.Drawing.Color.Lavender
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.CausesValidation = False
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.ImageTransparentColor = System.Drawing.Color.Empty
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(280, 29)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Abrir Compañías Utilizadas Previamente"
        Me.UltraLabel1.UseAppStyling = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Firebrick
        Me.Label7.Location = New System.Drawing.Point(11, 355)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(256, 35)
        Me.Label7.TabIndex = 572
        Me.Label7.Text = "Escoja la compañía con un click del Mouse" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o Right Click para b" & _
    "orrarlo de la lista"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = True
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 662.0R
        Me.ReSize1.InitialHostContainerWidth = 1367.0R
        Me.ReSize1.Tag = Nothing
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DeepPink
        Me.Label38.Location = New System.Drawing.Point(276, 395)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1087, 24)
        Me.Label38.TabIndex = 571
        '
        'lb01
        '
        Me.lb01.BackColor = System.Drawing.Color.Transparent
        Me.lb01.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb01.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb01.Location = New System.Drawing.Point(512, 471)
        Me.lb01.Name = "lb01"
        Me.lb01.Size = New System.Drawing.Size(633, 24)
        Me.lb01.TabIndex = 570
        Me.lb01.Text = "Ninguna"
        Me.lb01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb02
        '
        Me.lb02.BackColor = System.Drawing.Color.Transparent
        Me.lb02.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb02.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb02.Location = New System.Drawing.Point(512, 501)
        Me.lb02.Name = "lb02"
        Me.lb02.Size = New System.Drawing.Size(633, 24)
        Me.lb02.TabIndex = 570
        Me.lb02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb03
        '
        Me.lb03.BackColor = System.Drawing.Color.Transparent
        Me.lb03.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb03.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb03.Location = New System.Drawing.Point(512, 531)
        Me.lb03.Name = "lb03"
        Me.lb03.Size = New System.Drawing.Size(633, 24)
        Me.lb03.TabIndex = 570
        Me.lb03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb04
        '
        Me.lb04.BackColor = System.Drawing.Color.Transparent
        Me.lb04.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb04.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb04.Location = New System.Drawing.Point(512, 561)
        Me.lb04.Name = "lb04"
        Me.lb04.Size = New System.Drawing.Size(633, 24)
        Me.lb04.TabIndex = 570
        Me.lb04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb06
        '
        Me.lb06.BackColor = System.Drawing.Color.Transparent
        Me.lb06.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb06.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb06.Location = New System.Drawing.Point(512, 591)
        Me.lb06.Name = "lb06"
        Me.lb06.Size = New System.Drawing.Size(633, 24)
        Me.lb06.TabIndex = 570
        Me.lb06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DeepPink
        Me.Label10.Location = New System.Drawing.Point(348, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 53)
        Me.Label10.TabIndex = 572
        Me.Label10.Text = "Mostrar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nóminas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Empleados"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Magenta
        Me.Label1.Location = New System.Drawing.Point(518, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 34)
        Me.Label1.TabIndex = 572
        Me.Label1.Text = "Trabajar con " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nóminas"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Magenta
        Me.Label8.Location = New System.Drawing.Point(348, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 34)
        Me.Label8.TabIndex = 572
        Me.Label8.Text = "Trabajar con Empleados"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DeepPink
        Me.Label9.Location = New System.Drawing.Point(518, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 53)
        Me.Label9.TabIndex = 572
        Me.Label9.Text = "Mostrar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nóminas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Trabajadas"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UltraPanel1
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.SkyBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraPanel1.Appearance = Appearance7
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lbPrueba)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb07)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label17)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label5)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label6)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label28)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label15)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.LinkLabel4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label38)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox13)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox10)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox18)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox15)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox8)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox12)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox4)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb04)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label19)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label14)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb03)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label26)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label12)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label11)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label24)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label10)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb06)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox9)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label8)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox7)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb02)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox14)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox6)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox5)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox11)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label23)
        Me.UltraPanel1.ClientArea.Controls.Add(PictureBox1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label32)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label18)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label25)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb08)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lbVersion)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lb01)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label13)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label21)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label9)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.ForeColor = System.Drawing.Color.Crimson
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(1367, 662)
        Me.UltraPanel1.TabIndex = 574
        Me.UltraPanel1.TabStop = False
        '
        'lb07
        '
        Me.lb07.BackColor = System.Drawing.Color.Transparent
        Me.lb07.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb07.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb07.Location = New System.Drawing.Point(512, 618)
        Me.lb07.Name = "lb07"
        Me.lb07.Size = New System.Drawing.Size(633, 24)
        Me.lb07.TabIndex = 570
        Me.lb07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(332, 619)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(175, 22)
        Me.Label17.TabIndex = 575
        Me.Label17.Text = "Nombre Interno DB..:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(331, 562)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(181, 22)
        Me.Label5.TabIndex = 575
        Me.Label5.Text = "Ciudad, País y Zip  : "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(331, 532)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(181, 22)
        Me.Label4.TabIndex = 575
        Me.Label4.Text = "Dirección Línea 2 . : "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(331, 502)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 22)
        Me.Label3.TabIndex = 575
        Me.Label3.Text = "Dirección Línea 1.. : "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(331, 592)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 22)
        Me.Label6.TabIndex = 575
        Me.Label6.Text = "Teléfono .............. : "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(323, 429)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(189, 22)
        Me.Label28.TabIndex = 575
        Me.Label28.Text = "Usuario Autorizado..:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(331, 471)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(181, 22)
        Me.Label2.TabIndex = 575
        Me.Label2.Text = "Nombre Compañía.. : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.DeepPink
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(629, 396)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(291, 20)
        Me.Label15.TabIndex = 575
        Me.Label15.Text = "< < C o m p a ñ í a    e n    U s o > >"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkColor = System.Drawing.Color.Crimson
        Me.LinkLabel4.Location = New System.Drawing.Point(303, 6)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(422, 24)
        Me.LinkLabel4.TabIndex = 574
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Ordenar una Versión completa de este programa"
        Me.LinkLabel4.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DeepPink
        Me.Label19.Location = New System.Drawing.Point(1202, 215)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 53)
        Me.Label19.TabIndex = 572
        Me.Label19.Text = "Restaurar Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Compañías"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DeepPink
        Me.Label14.Location = New System.Drawing.Point(1015, 215)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(138, 53)
        Me.Label14.TabIndex = 572
        Me.Label14.Text = "Ordenar Usuarios, Compañías y Backups"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Magenta
        Me.Label26.Location = New System.Drawing.Point(1081, 335)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 53)
        Me.Label26.TabIndex = 572
        Me.Label26.Text = "Verificar y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reparar tablas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Nóminas"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Magenta
        Me.Label12.Location = New System.Drawing.Point(670, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 34)
        Me.Label12.TabIndex = 572
        Me.Label12.Text = "Imprimir Cheques o " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comprobantes"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DeepPink
        Me.Label11.Location = New System.Drawing.Point(857, 214)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 53)
        Me.Label11.TabIndex = 572
        Me.Label11.Text = "Informes de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nómina"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Magenta
        Me.Label24.Location = New System.Drawing.Point(441, 335)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 37)
        Me.Label24.TabIndex = 572
        Me.Label24.Text = "Visitar Nuestra " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Página Internet"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Magenta
        Me.Label23.Location = New System.Drawing.Point(870, 335)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(98, 53)
        Me.Label23.TabIndex = 572
        Me.Label23.Text = "¿Qué hay de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nuevo en esta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Versión?"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Magenta
        Me.Label32.Location = New System.Drawing.Point(1210, 106)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 34)
        Me.Label32.TabIndex = 572
        Me.Label32.Text = "Tutoriales de Nóminas"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DeepPink
        Me.Label18.Location = New System.Drawing.Point(691, 214)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 53)
        Me.Label18.TabIndex = 572
        Me.Label18.Text = "Mostrar Totales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nóminas"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Magenta
        Me.Label25.Location = New System.Drawing.Point(1037, 106)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 34)
        Me.Label25.TabIndex = 572
        Me.Label25.Text = "Interface " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Prog Externo"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lb08
        '
        Me.lb08.BackColor = System.Drawing.Color.Transparent
        Me.lb08.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lb08.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb08.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lb08.Location = New System.Drawing.Point(513, 428)
        Me.lb08.Name = "lb08"
        Me.lb08.Size = New System.Drawing.Size(322, 24)
        Me.lb08.TabIndex = 570
        Me.lb08.Text = "Ninguna"
        Me.lb08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbVersion
        '
        Me.lbVersion.BackColor = System.Drawing.Color.Transparent
        Me.lbVersion.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lbVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbVersion.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbVersion.Location = New System.Drawing.Point(1139, 5)
        Me.lbVersion.Name = "lbVersion"
        Me.lbVersion.Size = New System.Drawing.Size(196, 21)
        Me.lbVersion.TabIndex = 570
        Me.lbVersion.Text = "Versión Completa"
        Me.lbVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Magenta
        Me.Label13.Location = New System.Drawing.Point(860, 106)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 34)
        Me.Label13.TabIndex = 572
        Me.Label13.Text = "Contribuciones" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mensuales"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Magenta
        Me.Label21.Location = New System.Drawing.Point(650, 335)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 53)
        Me.Label21.TabIndex = 572
        Me.Label21.Text = "Ver Página " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Máximos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seg Social"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2013
        Me.UltraToolTipManager1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'lbPrueba
        '
        Me.lbPrueba.BackColor = System.Drawing.Color.AntiqueWhite
        Me.lbPrueba.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lbPrueba.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPrueba.ForeColor = System.Drawing.Color.Black
        Me.lbPrueba.Location = New System.Drawing.Point(630, 385)
        Me.lbPrueba.Name = "lbPrueba"
        Me.lbPrueba.Size = New System.Drawing.Size(322, 45)
        Me.lbPrueba.TabIndex = 570
        Me.lbPrueba.Text = "COMPANIA DE PRUEBA"
        Me.lbPrueba.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbPrueba.Visible = False
        '
        'MainScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1367, 662)
        Me.Controls.Add(Me.UltraPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainScreen"
        Me.ShowIcon = False
        Me.Text = "Pantala Principal"
        CType(PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ug2.ClientArea.ResumeLayout(False)
        Me.ug2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        CType(Me.ug1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lb04 As System.Windows.Forms.Label
    Friend WithEvents lb03 As System.Windows.Forms.Label
    Friend WithEvents lb06 As System.Windows.Forms.Label
    Friend WithEvents lb02 As System.Windows.Forms.Label
    Friend WithEvents lb01 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lb07 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ug2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ug1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbVersion As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lb08 As System.Windows.Forms.Label
    Friend WithEvents lbPrueba As System.Windows.Forms.Label
End Class
