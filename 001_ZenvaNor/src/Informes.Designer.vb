Partial Class Informes
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Informes))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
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
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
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
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbP3 = New System.Windows.Forms.RadioButton()
        Me.rbP1 = New System.Windows.Forms.RadioButton()
        Me.rbP2 = New System.Windows.Forms.RadioButton()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.lbCodigos = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbBuscar = New System.Windows.Forms.Label()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(15, 550)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 15)
        Me.Label4.TabIndex = 602
        Me.Label4.Text = "Año"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(306, 591)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 15)
        Me.Label2.TabIndex = 602
        Me.Label2.Text = "Comienzo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(455, 591)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 602
        Me.Label3.Text = "Terminar"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.InitialHostContainerHeight = 662.0R
        Me.ReSize1.InitialHostContainerWidth = 1021.0R
        Me.ReSize1.Tag = Nothing
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(50, 547)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 586
        '
        'UltraGroupBox2
        '
        Appearance1.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.Appearance = Appearance1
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
        Me.UltraGroupBox2.Location = New System.Drawing.Point(467, 543)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(149, 107)
        Me.UltraGroupBox2.TabIndex = 604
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
        Me.rbt01.Checked = True
        Me.rbt01.Location = New System.Drawing.Point(6, 22)
        Me.rbt01.Name = "rbt01"
        Me.rbt01.Size = New System.Drawing.Size(37, 17)
        Me.rbt01.TabIndex = 591
        Me.rbt01.TabStop = True
        Me.rbt01.Text = "01"
        Me.rbt01.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(532, 588)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox3.TabIndex = 586
        Me.ComboBox3.Visible = False
        '
        'UltraGroupBox1
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox1.Appearance = Appearance2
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
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox1.Location = New System.Drawing.Point(312, 543)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(149, 107)
        Me.UltraGroupBox1.TabIndex = 605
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
        Me.rbc01.Checked = True
        Me.rbc01.Location = New System.Drawing.Point(6, 22)
        Me.rbc01.Name = "rbc01"
        Me.rbc01.Size = New System.Drawing.Size(37, 17)
        Me.rbc01.TabIndex = 591
        Me.rbc01.TabStop = True
        Me.rbc01.Text = "01"
        Me.rbc01.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(383, 588)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox2.TabIndex = 586
        Me.ComboBox2.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.rbP3)
        Me.GroupBox1.Controls.Add(Me.rbP1)
        Me.GroupBox1.Controls.Add(Me.rbP2)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 576)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(299, 36)
        Me.GroupBox1.TabIndex = 601
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 586
        Me.Label8.Text = "Empleados:"
        '
        'rbP3
        '
        Me.rbP3.AutoSize = True
        Me.rbP3.ForeColor = System.Drawing.Color.Crimson
        Me.rbP3.Location = New System.Drawing.Point(161, 12)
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
        Me.rbP1.Location = New System.Drawing.Point(236, 12)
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
        Me.rbP2.Location = New System.Drawing.Point(84, 12)
        Me.rbP2.Name = "rbP2"
        Me.rbP2.Size = New System.Drawing.Size(60, 17)
        Me.rbP2.TabIndex = 583
        Me.rbP2.Text = "Activos"
        Me.rbP2.UseVisualStyleBackColor = True
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance16
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Arial"
        Appearance19.FontData.SizeInPoints = 10.0!
        Appearance19.ForeColor = System.Drawing.Color.Black
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1013, 520)
        Me.UltraGrid1.TabIndex = 606
        Me.UltraGrid1.TabStop = False
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Location = New System.Drawing.Point(121, 552)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(76, 17)
        Me.ck1.TabIndex = 607
        Me.ck1.Text = "Gran Total"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Location = New System.Drawing.Point(207, 552)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(93, 17)
        Me.ck2.TabIndex = 607
        Me.ck2.Text = "Total Mensual"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ub1
        '
        Appearance3.BackColor = System.Drawing.Color.LightGreen
        Appearance3.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance3
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub1.HotTrackAppearance = Appearance4
        Me.ub1.Location = New System.Drawing.Point(928, 614)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(82, 28)
        Me.ub1.TabIndex = 609
        Me.ub1.TabStop = False
        Me.ub1.Text = "Cerrar Forma"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub2
        '
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance5
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance6
        Me.ub2.Location = New System.Drawing.Point(832, 614)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(88, 28)
        Me.ub2.TabIndex = 608
        Me.ub2.TabStop = False
        Me.ub2.Text = "Procesar"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'ub3
        '
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackColor2 = System.Drawing.Color.Yellow
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance7
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub3.HotTrackAppearance = Appearance8
        Me.ub3.Location = New System.Drawing.Point(739, 614)
        Me.ub3.Name = "ub3"
        Me.ub3.ShowFocusRect = False
        Me.ub3.Size = New System.Drawing.Size(88, 28)
        Me.ub3.TabIndex = 608
        Me.ub3.TabStop = False
        Me.ub3.Text = "Mostrar PDF"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.Visible = False
        Me.ub3.WrapText = False
        '
        'ub4
        '
        Appearance9.BackColor = System.Drawing.Color.Gold
        Appearance9.BackColor2 = System.Drawing.Color.Yellow
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance9.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance9
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance10.BackColorDisabled = System.Drawing.Color.Silver
        Appearance10.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance10
        Me.ub4.Location = New System.Drawing.Point(928, 577)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(82, 30)
        Me.ub4.TabIndex = 608
        Me.ub4.TabStop = False
        Me.ub4.Text = "Detener"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.Visible = False
        Me.ub4.WrapText = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(659, 543)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(351, 18)
        Me.Label1.TabIndex = 610
        Me.Label1.Text = "Mostrando de noviembre 2017 a diciembre 2017"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'ub5
        '
        Appearance11.BackColor = System.Drawing.Color.Gold
        Appearance11.BackColor2 = System.Drawing.Color.Yellow
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance11
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance12.BackColorDisabled = System.Drawing.Color.Silver
        Appearance12.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub5.HotTrackAppearance = Appearance12
        Me.ub5.Location = New System.Drawing.Point(832, 578)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(88, 28)
        Me.ub5.TabIndex = 608
        Me.ub5.TabStop = False
        Me.ub5.Text = "Reset"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.Visible = False
        Me.ub5.WrapText = False
        '
        'lbCodigos
        '
        Me.lbCodigos.BackColor = System.Drawing.Color.Lavender
        Me.lbCodigos.CausesValidation = False
        Me.lbCodigos.ColumnWidth = 120
        Me.lbCodigos.IntegralHeight = False
        Me.lbCodigos.Location = New System.Drawing.Point(361, 652)
        Me.lbCodigos.Name = "lbCodigos"
        Me.lbCodigos.Size = New System.Drawing.Size(228, 30)
        Me.lbCodigos.TabIndex = 611
        Me.lbCodigos.TabStop = False
        Me.lbCodigos.UseTabStops = False
        Me.lbCodigos.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.rbE3)
        Me.GroupBox2.Controls.Add(Me.rbE2)
        Me.GroupBox2.Controls.Add(Me.rbE1)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 618)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(299, 36)
        Me.GroupBox2.TabIndex = 601
        Me.GroupBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 586
        Me.Label5.Text = "Empleados:"
        '
        'rbE3
        '
        Me.rbE3.AutoSize = True
        Me.rbE3.ForeColor = System.Drawing.Color.Purple
        Me.rbE3.Location = New System.Drawing.Point(235, 12)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(57, 17)
        Me.rbE3.TabIndex = 583
        Me.rbE3.Text = "Ambos"
        Me.rbE3.UseVisualStyleBackColor = True
        '
        'rbE2
        '
        Me.rbE2.AutoSize = True
        Me.rbE2.ForeColor = System.Drawing.Color.Purple
        Me.rbE2.Location = New System.Drawing.Point(161, 12)
        Me.rbE2.Name = "rbE2"
        Me.rbE2.Size = New System.Drawing.Size(70, 17)
        Me.rbE2.TabIndex = 583
        Me.rbE2.Text = "Agrícolas"
        Me.rbE2.UseVisualStyleBackColor = True
        '
        'rbE1
        '
        Me.rbE1.AutoSize = True
        Me.rbE1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.rbE1.Location = New System.Drawing.Point(84, 12)
        Me.rbE1.Name = "rbE1"
        Me.rbE1.Size = New System.Drawing.Size(73, 17)
        Me.rbE1.TabIndex = 583
        Me.rbE1.Text = "Regulares"
        Me.rbE1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(700, 535)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(309, 16)
        Me.ProgressBar1.TabIndex = 613
        Me.ProgressBar1.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(601, 538)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 612
        Me.Label6.Text = "Procesando"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'ub6
        '
        Appearance13.BackColor = System.Drawing.Color.Gold
        Appearance13.BackColor2 = System.Drawing.Color.Yellow
        Appearance13.BackColorDisabled = System.Drawing.Color.Silver
        Appearance13.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance13.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance13
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance14.BackColorDisabled = System.Drawing.Color.Silver
        Appearance14.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub6.HotTrackAppearance = Appearance14
        Me.ub6.Location = New System.Drawing.Point(739, 578)
        Me.ub6.Name = "ub6"
        Me.ub6.ShowFocusRect = False
        Me.ub6.Size = New System.Drawing.Size(88, 28)
        Me.ub6.TabIndex = 614
        Me.ub6.TabStop = False
        Me.ub6.Text = "Exportar Excel"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.Visible = False
        Me.ub6.WrapText = False
        '
        'ub7
        '
        Appearance15.BackColor = System.Drawing.Color.Gold
        Appearance15.BackColor2 = System.Drawing.Color.Yellow
        Appearance15.BackColorDisabled = System.Drawing.Color.Silver
        Appearance15.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance15.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance15
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance22.BackColorDisabled = System.Drawing.Color.Silver
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub7.HotTrackAppearance = Appearance22
        Me.ub7.Location = New System.Drawing.Point(596, 585)
        Me.ub7.Name = "ub7"
        Me.ub7.ShowFocusRect = False
        Me.ub7.Size = New System.Drawing.Size(37, 28)
        Me.ub7.TabIndex = 614
        Me.ub7.TabStop = False
        Me.ub7.Text = "Todos"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub7.Visible = False
        Me.ub7.WrapText = False
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Location = New System.Drawing.Point(16, 522)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(247, 21)
        Me.UltraTextEditor1.TabIndex = 615
        Me.UltraTextEditor1.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(439, 529)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 13)
        Me.Label7.TabIndex = 612
        Me.Label7.Text = "<<UltraTextEditor Invisible"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'lbBuscar
        '
        Me.lbBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbBuscar.Location = New System.Drawing.Point(261, 526)
        Me.lbBuscar.Name = "lbBuscar"
        Me.lbBuscar.Size = New System.Drawing.Size(130, 13)
        Me.lbBuscar.TabIndex = 612
        Me.lbBuscar.Text = "<<Buscar Empleados"
        Me.lbBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbBuscar.Visible = False
        '
        'ub8
        '
        Appearance23.BackColor = System.Drawing.Color.Gold
        Appearance23.BackColor2 = System.Drawing.Color.Yellow
        Appearance23.BackColorDisabled = System.Drawing.Color.Silver
        Appearance23.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance23.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance23.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance23
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance24.BackColorDisabled = System.Drawing.Color.Silver
        Appearance24.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
        Me.ub8.HotTrackAppearance = Appearance24
        Me.ub8.Location = New System.Drawing.Point(639, 541)
        Me.ub8.Name = "ub8"
        Me.ub8.ShowFocusRect = False
        Me.ub8.Size = New System.Drawing.Size(31, 23)
        Me.ub8.TabIndex = 614
        Me.ub8.TabStop = False
        Me.ub8.Text = "Back"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub8.Visible = False
        Me.ub8.WrapText = False
        '
        'Informes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1021, 662)
        Me.Controls.Add(Me.ub8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.UltraTextEditor1)
        Me.Controls.Add(Me.ub7)
        Me.Controls.Add(Me.ub6)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lbBuscar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.lbCodigos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.ck2)
        Me.Controls.Add(Me.ck1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Informes"
        Me.ShowInTaskbar = False
        Me.Text = "Informes"
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
