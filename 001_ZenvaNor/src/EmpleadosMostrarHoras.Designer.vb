<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmpleadosMostrarHoras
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
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmpleadosMostrarHoras))
        Dim Label22 As System.Windows.Forms.Label
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.UltraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbt12 = New System.Windows.Forms.RadioButton()
        Me.rbt08 = New System.Windows.Forms.RadioButton()
        Me.rbt04 = New System.Windows.Forms.RadioButton()
        Me.rbt11 = New System.Windows.Forms.RadioButton()
        Me.rbt07 = New System.Windows.Forms.RadioButton()
        Me.rbt03 = New System.Windows.Forms.RadioButton()
        Me.rbt10 = New System.Windows.Forms.RadioButton()
        Me.rbt06 = New System.Windows.Forms.RadioButton()
        Me.rbt02 = New System.Windows.Forms.RadioButton()
        Me.rbt09 = New System.Windows.Forms.RadioButton()
        Me.rbt05 = New System.Windows.Forms.RadioButton()
        Me.rbt01 = New System.Windows.Forms.RadioButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbc12 = New System.Windows.Forms.RadioButton()
        Me.rbc08 = New System.Windows.Forms.RadioButton()
        Me.rbc04 = New System.Windows.Forms.RadioButton()
        Me.rbc11 = New System.Windows.Forms.RadioButton()
        Me.rbc07 = New System.Windows.Forms.RadioButton()
        Me.rbc03 = New System.Windows.Forms.RadioButton()
        Me.rbc10 = New System.Windows.Forms.RadioButton()
        Me.rbc06 = New System.Windows.Forms.RadioButton()
        Me.rbc02 = New System.Windows.Forms.RadioButton()
        Me.rbc09 = New System.Windows.Forms.RadioButton()
        Me.rbc05 = New System.Windows.Forms.RadioButton()
        Me.rbc01 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbP3 = New System.Windows.Forms.RadioButton()
        Me.rbP1 = New System.Windows.Forms.RadioButton()
        Me.rbP2 = New System.Windows.Forms.RadioButton()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbCodigos = New System.Windows.Forms.ListBox()
        Me.tbCodigo = New System.Windows.Forms.TextBox()
        Me.lbExplic = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label22 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(30, 552)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(29, 15)
        Label22.TabIndex = 597
        Label22.Text = "Año"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(57, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(505, 28)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Mostrar Horas Trabajadas por Empleados"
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
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.rbt12)
        Me.UltraGroupBox2.Controls.Add(Me.rbt08)
        Me.UltraGroupBox2.Controls.Add(Me.rbt04)
        Me.UltraGroupBox2.Controls.Add(Me.rbt11)
        Me.UltraGroupBox2.Controls.Add(Me.rbt07)
        Me.UltraGroupBox2.Controls.Add(Me.rbt03)
        Me.UltraGroupBox2.Controls.Add(Me.rbt10)
        Me.UltraGroupBox2.Controls.Add(Me.rbt06)
        Me.UltraGroupBox2.Controls.Add(Me.rbt02)
        Me.UltraGroupBox2.Controls.Add(Me.rbt09)
        Me.UltraGroupBox2.Controls.Add(Me.rbt05)
        Me.UltraGroupBox2.Controls.Add(Me.rbt01)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(482, 545)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(149, 107)
        Me.UltraGroupBox2.TabIndex = 600
        Me.UltraGroupBox2.Text = "Terminar"
        '
        'rbt12
        '
        Me.rbt12.AutoSize = True
        Me.rbt12.Location = New System.Drawing.Point(92, 76)
        Me.rbt12.Name = "rbt12"
        Me.rbt12.Size = New System.Drawing.Size(37, 17)
        Me.rbt12.TabIndex = 591
        Me.rbt12.Text = "12"
        Me.rbt12.UseVisualStyleBackColor = True
        '
        'rbt08
        '
        Me.rbt08.AutoSize = True
        Me.rbt08.Location = New System.Drawing.Point(49, 76)
        Me.rbt08.Name = "rbt08"
        Me.rbt08.Size = New System.Drawing.Size(37, 17)
        Me.rbt08.TabIndex = 591
        Me.rbt08.Text = "08"
        Me.rbt08.UseVisualStyleBackColor = True
        '
        'rbt04
        '
        Me.rbt04.AutoSize = True
        Me.rbt04.Location = New System.Drawing.Point(6, 76)
        Me.rbt04.Name = "rbt04"
        Me.rbt04.Size = New System.Drawing.Size(37, 17)
        Me.rbt04.TabIndex = 591
        Me.rbt04.Text = "04"
        Me.rbt04.UseVisualStyleBackColor = True
        '
        'rbt11
        '
        Me.rbt11.AutoSize = True
        Me.rbt11.Location = New System.Drawing.Point(92, 58)
        Me.rbt11.Name = "rbt11"
        Me.rbt11.Size = New System.Drawing.Size(37, 17)
        Me.rbt11.TabIndex = 591
        Me.rbt11.Text = "11"
        Me.rbt11.UseVisualStyleBackColor = True
        '
        'rbt07
        '
        Me.rbt07.AutoSize = True
        Me.rbt07.Location = New System.Drawing.Point(49, 58)
        Me.rbt07.Name = "rbt07"
        Me.rbt07.Size = New System.Drawing.Size(37, 17)
        Me.rbt07.TabIndex = 591
        Me.rbt07.Text = "07"
        Me.rbt07.UseVisualStyleBackColor = True
        '
        'rbt03
        '
        Me.rbt03.AutoSize = True
        Me.rbt03.Location = New System.Drawing.Point(6, 58)
        Me.rbt03.Name = "rbt03"
        Me.rbt03.Size = New System.Drawing.Size(37, 17)
        Me.rbt03.TabIndex = 591
        Me.rbt03.Text = "03"
        Me.rbt03.UseVisualStyleBackColor = True
        '
        'rbt10
        '
        Me.rbt10.AutoSize = True
        Me.rbt10.Location = New System.Drawing.Point(92, 40)
        Me.rbt10.Name = "rbt10"
        Me.rbt10.Size = New System.Drawing.Size(37, 17)
        Me.rbt10.TabIndex = 591
        Me.rbt10.Text = "10"
        Me.rbt10.UseVisualStyleBackColor = True
        '
        'rbt06
        '
        Me.rbt06.AutoSize = True
        Me.rbt06.Location = New System.Drawing.Point(49, 40)
        Me.rbt06.Name = "rbt06"
        Me.rbt06.Size = New System.Drawing.Size(37, 17)
        Me.rbt06.TabIndex = 591
        Me.rbt06.Text = "06"
        Me.rbt06.UseVisualStyleBackColor = True
        '
        'rbt02
        '
        Me.rbt02.AutoSize = True
        Me.rbt02.Location = New System.Drawing.Point(6, 40)
        Me.rbt02.Name = "rbt02"
        Me.rbt02.Size = New System.Drawing.Size(37, 17)
        Me.rbt02.TabIndex = 591
        Me.rbt02.Text = "02"
        Me.rbt02.UseVisualStyleBackColor = True
        '
        'rbt09
        '
        Me.rbt09.AutoSize = True
        Me.rbt09.Location = New System.Drawing.Point(92, 22)
        Me.rbt09.Name = "rbt09"
        Me.rbt09.Size = New System.Drawing.Size(37, 17)
        Me.rbt09.TabIndex = 591
        Me.rbt09.Text = "09"
        Me.rbt09.UseVisualStyleBackColor = True
        '
        'rbt05
        '
        Me.rbt05.AccessibleDescription = ""
        Me.rbt05.AutoSize = True
        Me.rbt05.Location = New System.Drawing.Point(49, 22)
        Me.rbt05.Name = "rbt05"
        Me.rbt05.Size = New System.Drawing.Size(37, 17)
        Me.rbt05.TabIndex = 591
        Me.rbt05.Text = "05"
        Me.rbt05.UseVisualStyleBackColor = True
        '
        'rbt01
        '
        Me.rbt01.AutoSize = True
        Me.rbt01.Location = New System.Drawing.Point(6, 22)
        Me.rbt01.Name = "rbt01"
        Me.rbt01.Size = New System.Drawing.Size(37, 17)
        Me.rbt01.TabIndex = 591
        Me.rbt01.Text = "01"
        Me.rbt01.UseVisualStyleBackColor = True
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.rbc12)
        Me.UltraGroupBox1.Controls.Add(Me.rbc08)
        Me.UltraGroupBox1.Controls.Add(Me.rbc04)
        Me.UltraGroupBox1.Controls.Add(Me.rbc11)
        Me.UltraGroupBox1.Controls.Add(Me.rbc07)
        Me.UltraGroupBox1.Controls.Add(Me.rbc03)
        Me.UltraGroupBox1.Controls.Add(Me.rbc10)
        Me.UltraGroupBox1.Controls.Add(Me.rbc06)
        Me.UltraGroupBox1.Controls.Add(Me.rbc02)
        Me.UltraGroupBox1.Controls.Add(Me.rbc09)
        Me.UltraGroupBox1.Controls.Add(Me.rbc05)
        Me.UltraGroupBox1.Controls.Add(Me.rbc01)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(327, 545)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(149, 107)
        Me.UltraGroupBox1.TabIndex = 600
        Me.UltraGroupBox1.Text = "Comenzar"
        '
        'rbc12
        '
        Me.rbc12.AutoSize = True
        Me.rbc12.Location = New System.Drawing.Point(92, 76)
        Me.rbc12.Name = "rbc12"
        Me.rbc12.Size = New System.Drawing.Size(37, 17)
        Me.rbc12.TabIndex = 591
        Me.rbc12.Text = "12"
        Me.rbc12.UseVisualStyleBackColor = True
        '
        'rbc08
        '
        Me.rbc08.AutoSize = True
        Me.rbc08.Location = New System.Drawing.Point(49, 76)
        Me.rbc08.Name = "rbc08"
        Me.rbc08.Size = New System.Drawing.Size(37, 17)
        Me.rbc08.TabIndex = 591
        Me.rbc08.Text = "08"
        Me.rbc08.UseVisualStyleBackColor = True
        '
        'rbc04
        '
        Me.rbc04.AutoSize = True
        Me.rbc04.Location = New System.Drawing.Point(6, 76)
        Me.rbc04.Name = "rbc04"
        Me.rbc04.Size = New System.Drawing.Size(37, 17)
        Me.rbc04.TabIndex = 591
        Me.rbc04.Text = "04"
        Me.rbc04.UseVisualStyleBackColor = True
        '
        'rbc11
        '
        Me.rbc11.AutoSize = True
        Me.rbc11.Location = New System.Drawing.Point(92, 58)
        Me.rbc11.Name = "rbc11"
        Me.rbc11.Size = New System.Drawing.Size(37, 17)
        Me.rbc11.TabIndex = 591
        Me.rbc11.Text = "11"
        Me.rbc11.UseVisualStyleBackColor = True
        '
        'rbc07
        '
        Me.rbc07.AutoSize = True
        Me.rbc07.Location = New System.Drawing.Point(49, 58)
        Me.rbc07.Name = "rbc07"
        Me.rbc07.Size = New System.Drawing.Size(37, 17)
        Me.rbc07.TabIndex = 591
        Me.rbc07.Text = "07"
        Me.rbc07.UseVisualStyleBackColor = True
        '
        'rbc03
        '
        Me.rbc03.AutoSize = True
        Me.rbc03.Location = New System.Drawing.Point(6, 58)
        Me.rbc03.Name = "rbc03"
        Me.rbc03.Size = New System.Drawing.Size(37, 17)
        Me.rbc03.TabIndex = 591
        Me.rbc03.Text = "03"
        Me.rbc03.UseVisualStyleBackColor = True
        '
        'rbc10
        '
        Me.rbc10.AutoSize = True
        Me.rbc10.Location = New System.Drawing.Point(92, 40)
        Me.rbc10.Name = "rbc10"
        Me.rbc10.Size = New System.Drawing.Size(37, 17)
        Me.rbc10.TabIndex = 591
        Me.rbc10.Text = "10"
        Me.rbc10.UseVisualStyleBackColor = True
        '
        'rbc06
        '
        Me.rbc06.AutoSize = True
        Me.rbc06.Location = New System.Drawing.Point(49, 40)
        Me.rbc06.Name = "rbc06"
        Me.rbc06.Size = New System.Drawing.Size(37, 17)
        Me.rbc06.TabIndex = 591
        Me.rbc06.Text = "06"
        Me.rbc06.UseVisualStyleBackColor = True
        '
        'rbc02
        '
        Me.rbc02.AutoSize = True
        Me.rbc02.Location = New System.Drawing.Point(6, 40)
        Me.rbc02.Name = "rbc02"
        Me.rbc02.Size = New System.Drawing.Size(37, 17)
        Me.rbc02.TabIndex = 591
        Me.rbc02.Text = "02"
        Me.rbc02.UseVisualStyleBackColor = True
        '
        'rbc09
        '
        Me.rbc09.AutoSize = True
        Me.rbc09.Location = New System.Drawing.Point(92, 22)
        Me.rbc09.Name = "rbc09"
        Me.rbc09.Size = New System.Drawing.Size(37, 17)
        Me.rbc09.TabIndex = 591
        Me.rbc09.Text = "09"
        Me.rbc09.UseVisualStyleBackColor = True
        '
        'rbc05
        '
        Me.rbc05.AutoSize = True
        Me.rbc05.Location = New System.Drawing.Point(49, 22)
        Me.rbc05.Name = "rbc05"
        Me.rbc05.Size = New System.Drawing.Size(37, 17)
        Me.rbc05.TabIndex = 591
        Me.rbc05.Text = "05"
        Me.rbc05.UseVisualStyleBackColor = True
        '
        'rbc01
        '
        Me.rbc01.AutoSize = True
        Me.rbc01.Location = New System.Drawing.Point(6, 22)
        Me.rbc01.Name = "rbc01"
        Me.rbc01.Size = New System.Drawing.Size(37, 17)
        Me.rbc01.TabIndex = 591
        Me.rbc01.Text = "01"
        Me.rbc01.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(65, 548)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 598
        Me.ComboBox1.TabStop = False
        '
        'ub4
        '
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Yellow
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance4.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance4.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance4.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub4.Appearance = Appearance4
        Me.ub4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance5.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub4.HotTrackAppearance = Appearance5
        Me.ub4.Location = New System.Drawing.Point(732, 624)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(73, 30)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = False
        Me.ub4.Text = "Mostrar PDF"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.Visible = False
        Me.ub4.WrapText = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.rbP3)
        Me.GroupBox1.Controls.Add(Me.rbP1)
        Me.GroupBox1.Controls.Add(Me.rbP2)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 578)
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
        Me.rbP3.Size = New System.Drawing.Size(68, 17)
        Me.rbP3.TabIndex = 583
        Me.rbP3.Text = "Inactivos"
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
        Me.rbP2.Size = New System.Drawing.Size(60, 17)
        Me.rbP2.TabIndex = 583
        Me.rbP2.Text = "Activos"
        Me.rbP2.UseVisualStyleBackColor = True
        '
        'ub3
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance6.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance6.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub3.Appearance = Appearance6
        Me.ub3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub3.HotTrackAppearance = Appearance7
        Me.ub3.Location = New System.Drawing.Point(810, 624)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(55, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Procesar"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.WrapText = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance2
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance1
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance17.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Arial"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = CType(3, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance19
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance28.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance28
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(6, 76)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1011, 449)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.TabStop = False
        '
        'ub2
        '
        Appearance29.BackColor = System.Drawing.Color.Gold
        Appearance29.BackColor2 = System.Drawing.Color.Yellow
        Appearance29.BackColorDisabled = System.Drawing.Color.Silver
        Appearance29.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance29.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance29.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance29.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub2.Appearance = Appearance29
        Me.ub2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance30.BackColorDisabled = System.Drawing.Color.Silver
        Appearance30.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance30.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance30.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub2.HotTrackAppearance = Appearance30
        Me.ub2.Location = New System.Drawing.Point(921, 588)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(76, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Detener"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.Visible = False
        Me.ub2.WrapText = False
        '
        'ub1
        '
        Appearance67.BackColor = System.Drawing.Color.GreenYellow
        Appearance67.BackColor2 = System.Drawing.Color.Green
        Appearance67.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance67.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub1.Appearance = Appearance67
        Me.ub1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance8.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub1.HotTrackAppearance = Appearance8
        Me.ub1.Location = New System.Drawing.Point(939, 625)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(76, 28)
        Me.ub1.TabIndex = 599
        Me.ub1.TabStop = False
        Me.ub1.Text = "Cerrar Forma"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(2, 533)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1020, 7)
        Me.Label1.TabIndex = 569
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(625, 597)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 13)
        Me.Label3.TabIndex = 586
        Me.Label3.Text = "Este boton va debajo de procesar, es para detener proceso>>"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Crimson
        Me.Label4.Location = New System.Drawing.Point(635, 562)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(380, 18)
        Me.Label4.TabIndex = 586
        Me.Label4.Text = "Mostrando de noviembre 2017 a diciembre 2017"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'lbCodigos
        '
        Me.lbCodigos.BackColor = System.Drawing.Color.Lavender
        Me.lbCodigos.CausesValidation = False
        Me.lbCodigos.ColumnWidth = 120
        Me.lbCodigos.IntegralHeight = False
        Me.lbCodigos.Location = New System.Drawing.Point(10, 73)
        Me.lbCodigos.Name = "lbCodigos"
        Me.lbCodigos.Size = New System.Drawing.Size(228, 30)
        Me.lbCodigos.TabIndex = 602
        Me.lbCodigos.TabStop = False
        Me.lbCodigos.UseTabStops = False
        Me.lbCodigos.Visible = False
        '
        'tbCodigo
        '
        Me.tbCodigo.BackColor = System.Drawing.Color.Beige
        Me.tbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodigo.Enabled = False
        Me.tbCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCodigo.Location = New System.Drawing.Point(10, 50)
        Me.tbCodigo.MaxLength = 25
        Me.tbCodigo.Name = "tbCodigo"
        Me.tbCodigo.Size = New System.Drawing.Size(228, 22)
        Me.tbCodigo.TabIndex = 601
        Me.tbCodigo.TabStop = False
        Me.tbCodigo.Tag = ""
        '
        'lbExplic
        '
        Me.lbExplic.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExplic.ForeColor = System.Drawing.Color.BlueViolet
        Me.lbExplic.Location = New System.Drawing.Point(244, 49)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(337, 22)
        Me.lbExplic.TabIndex = 603
        Me.lbExplic.Text = "<<Buscar Empleado Específico (Click aquí)"
        Me.lbExplic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(676, 52)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(339, 16)
        Me.ProgressBar1.TabIndex = 609
        Me.ProgressBar1.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(573, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 608
        Me.Label8.Text = "Procesando"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'ub5
        '
        Appearance9.BackColor = System.Drawing.Color.Gold
        Appearance9.BackColor2 = System.Drawing.Color.Yellow
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance9.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance9.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance9.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub5.Appearance = Appearance9
        Me.ub5.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance10.BackColorDisabled = System.Drawing.Color.Silver
        Appearance10.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance10.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance10.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub5.HotTrackAppearance = Appearance10
        Me.ub5.Location = New System.Drawing.Point(644, 624)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(82, 30)
        Me.ub5.TabIndex = 610
        Me.ub5.TabStop = False
        Me.ub5.Text = "Exportar Excel"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.Visible = False
        Me.ub5.WrapText = False
        '
        'ub6
        '
        Appearance11.BackColor = System.Drawing.Color.Gold
        Appearance11.BackColor2 = System.Drawing.Color.Yellow
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance11.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance11.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance11.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub6.Appearance = Appearance11
        Me.ub6.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance12.BackColorDisabled = System.Drawing.Color.Silver
        Appearance12.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance12.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance12.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub6.HotTrackAppearance = Appearance12
        Me.ub6.Location = New System.Drawing.Point(871, 624)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(55, 30)
        Me.ub6.TabIndex = 582
        Me.ub6.TabStop = False
        Me.ub6.Text = "Reset"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.WrapText = False
        '
        'EmpleadosMostrarHoras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1021, 662)
        Me.ControlBox = False
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbExplic)
        Me.Controls.Add(Me.lbCodigos)
        Me.Controls.Add(Me.tbCodigo)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Label22)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub6)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "EmpleadosMostrarHoras"
        Me.ShowInTaskbar = False
        Me.Text = "Mostrar Pagos por Período"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents UltraGridBagLayoutPanel1 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbP3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc01 As System.Windows.Forms.RadioButton
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbt12 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt08 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt04 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt07 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt03 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt06 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt02 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt09 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt05 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt01 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbc12 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc08 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc04 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc07 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc03 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc06 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc02 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc09 As System.Windows.Forms.RadioButton
    Friend WithEvents rbc05 As System.Windows.Forms.RadioButton
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbCodigos As System.Windows.Forms.ListBox
    Friend WithEvents tbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
End Class
