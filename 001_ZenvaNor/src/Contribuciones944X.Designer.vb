Partial Class Contribuciones944X
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label27 As System.Windows.Forms.Label
        Dim Label92 As System.Windows.Forms.Label
        Dim Label88 As System.Windows.Forms.Label
        Dim Label105 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label101 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contribuciones944X))
        Dim Label45 As System.Windows.Forms.Label
        Dim Label99 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label94 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label90 As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label56 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label86 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim Label366 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label102 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label84 As System.Windows.Forms.Label
        Dim Label63 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label61 As System.Windows.Forms.Label
        Dim Label60 As System.Windows.Forms.Label
        Dim Label104 As System.Windows.Forms.Label
        Dim Label62 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim Label64 As System.Windows.Forms.Label
        Dim Label106 As System.Windows.Forms.Label
        Dim Label85 As System.Windows.Forms.Label
        Dim Label89 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label87 As System.Windows.Forms.Label
        Dim Label100 As System.Windows.Forms.Label
        Dim Label93 As System.Windows.Forms.Label
        Dim Label98 As System.Windows.Forms.Label
        Dim Label91 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.mFecImp = New System.Windows.Forms.MaskedTextBox()
        Me.mFecError = New System.Windows.Forms.MaskedTextBox()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ck4c = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ck4b = New System.Windows.Forms.CheckBox()
        Me.tbDet06 = New System.Windows.Forms.TextBox()
        Me.ck5a = New System.Windows.Forms.CheckBox()
        Me.tbDet05 = New System.Windows.Forms.TextBox()
        Me.ck4a = New System.Windows.Forms.CheckBox()
        Me.tbDet10 = New System.Windows.Forms.TextBox()
        Me.tbDet04 = New System.Windows.Forms.TextBox()
        Me.tbDet09 = New System.Windows.Forms.TextBox()
        Me.tbDet03 = New System.Windows.Forms.TextBox()
        Me.tbDet08 = New System.Windows.Forms.TextBox()
        Me.tbDet02 = New System.Windows.Forms.TextBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.tbDet07 = New System.Windows.Forms.TextBox()
        Me.tbDet01 = New System.Windows.Forms.TextBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.ck6 = New System.Windows.Forms.CheckBox()
        Me.ck5d = New System.Windows.Forms.CheckBox()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ck5c = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ck5b = New System.Windows.Forms.CheckBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.unE12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.unE08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.unD08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.unE07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.unD07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unE06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unD06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unE05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unD05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unE04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unD04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unE03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unC01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unD03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unE02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unD02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unD01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Label27 = New System.Windows.Forms.Label()
        Label92 = New System.Windows.Forms.Label()
        Label88 = New System.Windows.Forms.Label()
        Label105 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label101 = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label99 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label94 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label90 = New System.Windows.Forms.Label()
        Label65 = New System.Windows.Forms.Label()
        Label56 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label86 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label366 = New System.Windows.Forms.Label()
        Label57 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        Label102 = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label84 = New System.Windows.Forms.Label()
        Label63 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        Label61 = New System.Windows.Forms.Label()
        Label60 = New System.Windows.Forms.Label()
        Label104 = New System.Windows.Forms.Label()
        Label62 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        Label64 = New System.Windows.Forms.Label()
        Label106 = New System.Windows.Forms.Label()
        Label85 = New System.Windows.Forms.Label()
        Label89 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label87 = New System.Windows.Forms.Label()
        Label100 = New System.Windows.Forms.Label()
        Label93 = New System.Windows.Forms.Label()
        Label98 = New System.Windows.Forms.Label()
        Label91 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.unE12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.unE08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(814, 17)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(110, 15)
        Label27.TabIndex = 792
        Label27.Text = "Escoja el año"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label92.ForeColor = System.Drawing.Color.Black
        Label92.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label92.Location = New System.Drawing.Point(11, 1377)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(25, 15)
        Label92.TabIndex = 822
        Label92.Text = "14"
        Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label88.ForeColor = System.Drawing.Color.Black
        Label88.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label88.Location = New System.Drawing.Point(11, 1301)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(25, 15)
        Label88.TabIndex = 809
        Label88.Text = "12"
        Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label105
        '
        Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label105.ForeColor = System.Drawing.Color.Black
        Label105.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label105.Location = New System.Drawing.Point(26, 1804)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(25, 15)
        Label105.TabIndex = 810
        Label105.Text = "23"
        Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.DarkOrchid
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(66, 664)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(884, 17)
        Label46.TabIndex = 703
        Label46.Text = " El ajuste es por la contribución al Seguro Social y la contribución al Medicare q" & _
            "ue no retuve de los salarios del empleado."
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label101.ForeColor = System.Drawing.Color.Black
        Label101.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label101.Location = New System.Drawing.Point(11, 1491)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(25, 15)
        Label101.TabIndex = 811
        Label101.Text = "27"
        Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.Color.DarkOrchid
        Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Location = New System.Drawing.Point(66, 745)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(884, 47)
        Label49.TabIndex = 702
        Label49.Text = resources.GetString("Label49.Text")
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.DarkOrchid
        Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label45.Location = New System.Drawing.Point(66, 624)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(884, 43)
        Label45.TabIndex = 701
        Label45.Text = resources.GetString("Label45.Text")
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label99.ForeColor = System.Drawing.Color.Black
        Label99.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label99.Location = New System.Drawing.Point(11, 1463)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(25, 15)
        Label99.TabIndex = 812
        Label99.Text = "22"
        Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.MediumBlue
        Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label47.Location = New System.Drawing.Point(47, 701)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(796, 39)
        Label47.TabIndex = 700
        Label47.Text = resources.GetString("Label47.Text")
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.DarkOrchid
        Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label44.Location = New System.Drawing.Point(66, 537)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(596, 83)
        Label44.TabIndex = 699
        Label44.Text = resources.GetString("Label44.Text")
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.DarkOrchid
        Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label42.Location = New System.Drawing.Point(43, 498)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(596, 39)
        Label42.TabIndex = 698
        Label42.Text = "Si marcó la línea 1 porque está ajustando cantidades declaradas en exceso, marque " & _
            "todas las casillas que le correspondan. Tiene que marcar por lo menos una. Certif" & _
            "ico que:"
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.ForeColor = System.Drawing.Color.Black
        Label94.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label94.Location = New System.Drawing.Point(11, 1402)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(25, 15)
        Label94.TabIndex = 815
        Label94.Text = "15"
        Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.DarkOrchid
        Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label36.Location = New System.Drawing.Point(43, 304)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(596, 62)
        Label36.TabIndex = 697
        Label36.Text = resources.GetString("Label36.Text")
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.ForeColor = System.Drawing.Color.Black
        Label90.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label90.Location = New System.Drawing.Point(11, 1340)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(25, 15)
        Label90.TabIndex = 816
        Label90.Text = "13"
        Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Black
        Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label65.Location = New System.Drawing.Point(24, 697)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(20, 20)
        Label65.TabIndex = 696
        Label65.Text = "5"
        Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ForeColor = System.Drawing.Color.Black
        Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label56.Location = New System.Drawing.Point(24, 500)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(20, 20)
        Label56.TabIndex = 696
        Label56.Text = "4"
        Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.MediumBlue
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(43, 391)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(596, 47)
        Label37.TabIndex = 696
        Label37.Text = resources.GetString("Label37.Text")
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.Color.Black
        Label86.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label86.Location = New System.Drawing.Point(11, 1263)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(25, 15)
        Label86.TabIndex = 817
        Label86.Text = "11"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.MediumBlue
        Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label35.Location = New System.Drawing.Point(43, 191)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(596, 111)
        Label35.TabIndex = 693
        Label35.Text = resources.GetString("Label35.Text")
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.DarkOrchid
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(2, 54)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(726, 78)
        Label1.TabIndex = 694
        Label1.Text = resources.GetString("Label1.Text")
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.Location = New System.Drawing.Point(373, 139)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(363, 15)
        Label67.TabIndex = 711
        Label67.Text = "Indique la fecha de Impresión (en blanco imp la de hoy)"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.Location = New System.Drawing.Point(733, 190)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(259, 15)
        Label20.TabIndex = 711
        Label20.Text = "Indique la fecha que descubrió los errores"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(6, 369)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(53, 15)
        Label40.TabIndex = 713
        Label40.Text = "Parte II"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label39.Location = New System.Drawing.Point(6, 176)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(53, 15)
        Label39.TabIndex = 727
        Label39.Text = "Parte I"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(5, 6)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 746
        PictureBox2.TabStop = False
        '
        'Label366
        '
        Label366.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label366.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label366.Location = New System.Drawing.Point(422, 1050)
        Label366.Name = "Label366"
        Label366.Size = New System.Drawing.Size(109, 72)
        Label366.TabIndex = 793
        Label366.Text = "Total de la cantidad corregida (para TODOS los empleados)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label366.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label57
        '
        Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label57.Location = New System.Drawing.Point(529, 1025)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(113, 97)
        Label57.TabIndex = 791
        Label57.Text = "Cantidad declarada originalmente o como se corrigió previamente (para TODOS los e" & _
            "mpleados)"
        Label57.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label58
        '
        Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label58.Location = New System.Drawing.Point(640, 1034)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(98, 91)
        Label58.TabIndex = 790
        Label58.Text = "Diferencia (Si esta cantidad es una cifra negativa, use un signo de menos)."
        Label58.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label59
        '
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label59.Location = New System.Drawing.Point(801, 1053)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(105, 72)
        Label59.TabIndex = 789
        Label59.Text = "Corrección Contributiva"
        Label59.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label53
        '
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label53.Location = New System.Drawing.Point(3, 999)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(53, 15)
        Label53.TabIndex = 722
        Label53.Text = "Parte III"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label102.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label102.Location = New System.Drawing.Point(6, 1668)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(53, 15)
        Label102.TabIndex = 712
        Label102.Text = "Parte IV"
        Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.DarkOrchid
        Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label50.Location = New System.Drawing.Point(66, 801)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(884, 63)
        Label50.TabIndex = 704
        Label50.Text = resources.GetString("Label50.Text")
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.DarkOrchid
        Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label51.Location = New System.Drawing.Point(66, 871)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(884, 77)
        Label51.TabIndex = 705
        Label51.Text = resources.GetString("Label51.Text")
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.Black
        Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label84.Location = New System.Drawing.Point(11, 1226)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(25, 15)
        Label84.TabIndex = 818
        Label84.Text = "8"
        Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.Black
        Label63.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label63.Location = New System.Drawing.Point(11, 1175)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(25, 15)
        Label63.TabIndex = 819
        Label63.Text = "7"
        Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.Color.DarkOrchid
        Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label52.Location = New System.Drawing.Point(66, 954)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(884, 32)
        Label52.TabIndex = 706
        Label52.Text = "La reclamación es por la contribución al Seguro Social, la contribución al Medica" & _
            "re o la Contribución Adicional al Medicare que no retuve de los salarios del emp" & _
            "leado. Más abajo."
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.Black
        Label61.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label61.Location = New System.Drawing.Point(11, 1140)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(25, 15)
        Label61.TabIndex = 820
        Label61.Text = "6"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ForeColor = System.Drawing.Color.DarkOrchid
        Label60.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label60.Location = New System.Drawing.Point(39, 1135)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(389, 38)
        Label60.TabIndex = 707
        Label60.Text = "Salarios, propinas y otras remuneraciones " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "(línea 1 del Formulario 944(SP))"
        Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label104.ForeColor = System.Drawing.Color.Crimson
        Label104.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label104.Location = New System.Drawing.Point(218, 1681)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(601, 15)
        Label104.TabIndex = 823
        Label104.Text = "Anote las correcciones para este trimestre. Si una línea no le corresponde, déjela" & _
            " en blanco"
        Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label104.Visible = False
        '
        'Label62
        '
        Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.DarkOrchid
        Label62.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label62.Location = New System.Drawing.Point(39, 1174)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(389, 50)
        Label62.TabIndex = 708
        Label62.Text = "Impuesto federal sobre el ingreso retenido de salarios, propinas y otras remunera" & _
            "ciones (línea 2 del Formulario 944(SP))" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.Crimson
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(730, 1379)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(72, 15)
        Label25.TabIndex = 821
        Label25.Text = "----------->"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Crimson
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(736, 1350)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(72, 15)
        Label6.TabIndex = 821
        Label6.Text = "x 0.009 ="
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Crimson
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(736, 1309)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(72, 15)
        Label4.TabIndex = 821
        Label4.Text = "x 0.029 ="
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Crimson
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(736, 1271)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(72, 15)
        Label3.TabIndex = 821
        Label3.Text = "x 0.124 ="
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Crimson
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(522, 1271)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(16, 15)
        Label14.TabIndex = 821
        Label14.Text = "-"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label14.Visible = False
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Crimson
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(522, 1238)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(16, 15)
        Label12.TabIndex = 821
        Label12.Text = "-"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label12.Visible = False
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Crimson
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(522, 1185)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(16, 15)
        Label8.TabIndex = 821
        Label8.Text = "-"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label8.Visible = False
        '
        'Label24
        '
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Crimson
        Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label24.Location = New System.Drawing.Point(631, 1271)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(16, 15)
        Label24.TabIndex = 821
        Label24.Text = "="
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label24.Visible = False
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Crimson
        Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label23.Location = New System.Drawing.Point(631, 1238)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(16, 15)
        Label23.TabIndex = 821
        Label23.Text = "="
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label23.Visible = False
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ForeColor = System.Drawing.Color.Crimson
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(631, 1185)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(16, 15)
        Label21.TabIndex = 821
        Label21.Text = "="
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label21.Visible = False
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Crimson
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(631, 1147)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(16, 15)
        Label18.TabIndex = 821
        Label18.Text = "="
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label18.Visible = False
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(522, 1147)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(16, 15)
        Label7.TabIndex = 821
        Label7.Text = "-"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label7.Visible = False
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Crimson
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(736, 1238)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(72, 15)
        Label2.TabIndex = 821
        Label2.Text = "x 0.124 ="
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ForeColor = System.Drawing.Color.Crimson
        Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label55.Location = New System.Drawing.Point(215, 1008)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(601, 15)
        Label55.TabIndex = 821
        Label55.Text = "Anote las correcciones para este trimestre. Si una línea no le corresponde, déjela" & _
            " en blanco"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label55.Visible = False
        '
        'Label64
        '
        Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.ForeColor = System.Drawing.Color.DarkOrchid
        Label64.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label64.Location = New System.Drawing.Point(39, 1224)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(389, 31)
        Label64.TabIndex = 709
        Label64.Text = "Salarios sujetos al impuesto del Seguro Social " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "(Columna 1, línea 4a del Formulario 944(SP))" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label106.ForeColor = System.Drawing.Color.DarkOrchid
        Label106.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label106.Location = New System.Drawing.Point(55, 1802)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(764, 17)
        Label106.TabIndex = 695
        Label106.Text = "Tiene que proveer una explicación detallada sobre cómo determinó sus correcciones" & _
            ". Vea las instrucciones."
        Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ForeColor = System.Drawing.Color.DarkOrchid
        Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label85.Location = New System.Drawing.Point(39, 1261)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(389, 32)
        Label85.TabIndex = 710
        Label85.Text = "Propinas sujetas al impuesto del Seguro Social " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "(Columna 1, línea 4b del Formulario 944(SP))" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = System.Drawing.Color.DarkOrchid
        Label89.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label89.Location = New System.Drawing.Point(39, 1337)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(389, 35)
        Label89.TabIndex = 714
        Label89.Text = "Salarios y propinas sujetos a la retención del Impuesto Adicional del Medicare (l" & _
            "ínea 4d del Formulario 944(SP))"
        Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.Color.DarkOrchid
        Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Location = New System.Drawing.Point(55, 1768)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(852, 17)
        Label48.TabIndex = 715
        Label48.Text = "Marque aquí si alguna de las correcciones tiene que ver con trabajadores reclasif" & _
            "icados. Provea una explicación en la línea 23."
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.DarkOrchid
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(55, 1713)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(818, 51)
        Label33.TabIndex = 716
        Label33.Text = resources.GetString("Label33.Text")
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label87.ForeColor = System.Drawing.Color.DarkOrchid
        Label87.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label87.Location = New System.Drawing.Point(39, 1300)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(389, 37)
        Label87.TabIndex = 723
        Label87.Text = "Salarios y propinas sujetos al impuesto del Medicare " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "(Columna 1, línea 4c del Formulario 944(SP))" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label100.ForeColor = System.Drawing.Color.DarkOrchid
        Label100.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label100.Location = New System.Drawing.Point(39, 1489)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(716, 166)
        Label100.TabIndex = 717
        Label100.Text = resources.GetString("Label100.Text")
        Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label93.ForeColor = System.Drawing.Color.DarkOrchid
        Label93.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label93.Location = New System.Drawing.Point(39, 1394)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(389, 58)
        Label93.TabIndex = 725
        Label93.Text = "Crédito tributario sobre la nómina de pequeños negocios calificados por aumentar " & _
            "las actividades investigativas " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(línea 8 Formulario 944(SP); adju" & _
            "nte el Formulario 8974)"
        Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.ForeColor = System.Drawing.Color.DarkOrchid
        Label98.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label98.Location = New System.Drawing.Point(39, 1459)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(775, 22)
        Label98.TabIndex = 718
        Label98.Text = "Subtotal: Combine las cantidades de la Columna 4 de las líneas 7—17 . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . ."
        Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.ForeColor = System.Drawing.Color.DarkOrchid
        Label91.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label91.Location = New System.Drawing.Point(39, 1373)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(389, 20)
        Label91.TabIndex = 720
        Label91.Text = "Ajustes a los impuestos (línea 6 del Formulario 944(SP))"
        Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Crimson
        Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label11.Location = New System.Drawing.Point(43, 446)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(596, 47)
        Label11.TabIndex = 696
        Label11.Text = resources.GetString("Label11.Text")
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.Crimson
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(737, 1147)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(261, 29)
        Label30.TabIndex = 821
        Label30.Text = "<--- Use la cantidad en la Col 1 cuando " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      " & _
            " prepare sus Formularios W-2 o W-2c."
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Crimson
        Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label32.Location = New System.Drawing.Point(736, 1185)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(72, 15)
        Label32.TabIndex = 821
        Label32.Text = "----------->"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.mFecImp)
        Me.Panel1.Controls.Add(Me.mFecError)
        Me.Panel1.Controls.Add(Me.ub2)
        Me.Panel1.Controls.Add(Me.ub1)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.ck4c)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.ck4b)
        Me.Panel1.Controls.Add(Me.tbDet06)
        Me.Panel1.Controls.Add(Me.ck5a)
        Me.Panel1.Controls.Add(Me.tbDet05)
        Me.Panel1.Controls.Add(Me.ck4a)
        Me.Panel1.Controls.Add(Me.tbDet10)
        Me.Panel1.Controls.Add(Me.tbDet04)
        Me.Panel1.Controls.Add(Me.tbDet09)
        Me.Panel1.Controls.Add(Me.tbDet03)
        Me.Panel1.Controls.Add(Me.tbDet08)
        Me.Panel1.Controls.Add(Me.tbDet02)
        Me.Panel1.Controls.Add(Me.ck3)
        Me.Panel1.Controls.Add(Me.tbDet07)
        Me.Panel1.Controls.Add(Me.tbDet01)
        Me.Panel1.Controls.Add(Me.ck2)
        Me.Panel1.Controls.Add(Me.ck7)
        Me.Panel1.Controls.Add(Me.ck1)
        Me.Panel1.Controls.Add(Me.ck6)
        Me.Panel1.Controls.Add(Label27)
        Me.Panel1.Controls.Add(Me.ck5d)
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.ck5c)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.ck5b)
        Me.Panel1.Controls.Add(Label92)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Label88)
        Me.Panel1.Controls.Add(Label105)
        Me.Panel1.Controls.Add(Label46)
        Me.Panel1.Controls.Add(Label101)
        Me.Panel1.Controls.Add(Label49)
        Me.Panel1.Controls.Add(Label45)
        Me.Panel1.Controls.Add(Label99)
        Me.Panel1.Controls.Add(Label47)
        Me.Panel1.Controls.Add(Label44)
        Me.Panel1.Controls.Add(Label42)
        Me.Panel1.Controls.Add(Label94)
        Me.Panel1.Controls.Add(Label36)
        Me.Panel1.Controls.Add(Label90)
        Me.Panel1.Controls.Add(Label65)
        Me.Panel1.Controls.Add(Label56)
        Me.Panel1.Controls.Add(Label11)
        Me.Panel1.Controls.Add(Label37)
        Me.Panel1.Controls.Add(Label86)
        Me.Panel1.Controls.Add(Label35)
        Me.Panel1.Controls.Add(Me.unE12)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Label67)
        Me.Panel1.Controls.Add(Label20)
        Me.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.Panel1.Controls.Add(Label40)
        Me.Panel1.Controls.Add(Label39)
        Me.Panel1.Controls.Add(Me.unE08)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.unD08)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(PictureBox2)
        Me.Panel1.Controls.Add(Me.unE07)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.unD07)
        Me.Panel1.Controls.Add(Me.unE06)
        Me.Panel1.Controls.Add(Me.un08)
        Me.Panel1.Controls.Add(Me.unC08)
        Me.Panel1.Controls.Add(Me.unD06)
        Me.Panel1.Controls.Add(Me.un07)
        Me.Panel1.Controls.Add(Me.unC07)
        Me.Panel1.Controls.Add(Me.unE05)
        Me.Panel1.Controls.Add(Me.unC04)
        Me.Panel1.Controls.Add(Me.unD05)
        Me.Panel1.Controls.Add(Me.unC03)
        Me.Panel1.Controls.Add(Me.unC05)
        Me.Panel1.Controls.Add(Me.unE04)
        Me.Panel1.Controls.Add(Me.unC06)
        Me.Panel1.Controls.Add(Me.unD04)
        Me.Panel1.Controls.Add(Me.un04)
        Me.Panel1.Controls.Add(Me.unC02)
        Me.Panel1.Controls.Add(Me.unE03)
        Me.Panel1.Controls.Add(Me.unC01)
        Me.Panel1.Controls.Add(Me.unD03)
        Me.Panel1.Controls.Add(Label366)
        Me.Panel1.Controls.Add(Me.un06)
        Me.Panel1.Controls.Add(Me.un05)
        Me.Panel1.Controls.Add(Me.un03)
        Me.Panel1.Controls.Add(Label57)
        Me.Panel1.Controls.Add(Me.unE02)
        Me.Panel1.Controls.Add(Label58)
        Me.Panel1.Controls.Add(Me.unD02)
        Me.Panel1.Controls.Add(Label59)
        Me.Panel1.Controls.Add(Me.un02)
        Me.Panel1.Controls.Add(Label53)
        Me.Panel1.Controls.Add(Label102)
        Me.Panel1.Controls.Add(Me.unD01)
        Me.Panel1.Controls.Add(Label50)
        Me.Panel1.Controls.Add(Me.un01)
        Me.Panel1.Controls.Add(Label51)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Label84)
        Me.Panel1.Controls.Add(Me.Label103)
        Me.Panel1.Controls.Add(Label63)
        Me.Panel1.Controls.Add(Label52)
        Me.Panel1.Controls.Add(Label61)
        Me.Panel1.Controls.Add(Label60)
        Me.Panel1.Controls.Add(Label104)
        Me.Panel1.Controls.Add(Label62)
        Me.Panel1.Controls.Add(Label32)
        Me.Panel1.Controls.Add(Label25)
        Me.Panel1.Controls.Add(Label30)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Label4)
        Me.Panel1.Controls.Add(Label3)
        Me.Panel1.Controls.Add(Label14)
        Me.Panel1.Controls.Add(Label12)
        Me.Panel1.Controls.Add(Label8)
        Me.Panel1.Controls.Add(Label24)
        Me.Panel1.Controls.Add(Label23)
        Me.Panel1.Controls.Add(Label21)
        Me.Panel1.Controls.Add(Label18)
        Me.Panel1.Controls.Add(Label7)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Label55)
        Me.Panel1.Controls.Add(Label64)
        Me.Panel1.Controls.Add(Label106)
        Me.Panel1.Controls.Add(Label85)
        Me.Panel1.Controls.Add(Label89)
        Me.Panel1.Controls.Add(Label48)
        Me.Panel1.Controls.Add(Label33)
        Me.Panel1.Controls.Add(Label87)
        Me.Panel1.Controls.Add(Label100)
        Me.Panel1.Controls.Add(Label93)
        Me.Panel1.Controls.Add(Label98)
        Me.Panel1.Controls.Add(Label91)
        Me.Panel1.Location = New System.Drawing.Point(0, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(999, 2150)
        Me.Panel1.TabIndex = 825
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(752, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 824
        Me.ComboBox1.TabStop = False
        '
        'mFecImp
        '
        Me.mFecImp.BackColor = System.Drawing.Color.OldLace
        Me.mFecImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFecImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecImp.Location = New System.Drawing.Point(737, 136)
        Me.mFecImp.Mask = "##/##/####"
        Me.mFecImp.Name = "mFecImp"
        Me.mFecImp.Size = New System.Drawing.Size(85, 20)
        Me.mFecImp.TabIndex = 0
        Me.mFecImp.Tag = "Entre la Fecha de Impresión"
        Me.mFecImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFecError
        '
        Me.mFecError.BackColor = System.Drawing.Color.OldLace
        Me.mFecError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFecError.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecError.Location = New System.Drawing.Point(646, 188)
        Me.mFecError.Mask = "##/##/####"
        Me.mFecError.Name = "mFecError"
        Me.mFecError.Size = New System.Drawing.Size(85, 20)
        Me.mFecError.TabIndex = 1
        Me.mFecError.Tag = "Entre la Fecha de Impresión"
        Me.mFecError.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecError.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ub2
        '
        Appearance22.BackColor = System.Drawing.Color.Gold
        Appearance22.BackColor2 = System.Drawing.Color.Yellow
        Appearance22.BackColorDisabled = System.Drawing.Color.Silver
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyVertical
        Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance22
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.RoundedFlat
        Me.ub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance23.BackColorDisabled = System.Drawing.Color.Silver
        Appearance23.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ub2.HotTrackAppearance = Appearance23
        Me.ub2.Location = New System.Drawing.Point(833, 130)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(129, 26)
        Me.ub2.TabIndex = 757
        Me.ub2.TabStop = False
        Me.ub2.Text = "Imprimir Esta Forma"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub1
        '
        Appearance24.BackColor = System.Drawing.Color.Gold
        Appearance24.BackColor2 = System.Drawing.Color.Yellow
        Appearance24.BackColorDisabled = System.Drawing.Color.Silver
        Appearance24.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.GlossyVertical
        Appearance24.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance24
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.RoundedFlat
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance25.BackColorDisabled = System.Drawing.Color.Silver
        Appearance25.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ub1.HotTrackAppearance = Appearance25
        Me.ub1.Location = New System.Drawing.Point(833, 83)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(129, 26)
        Me.ub1.TabIndex = 757
        Me.ub1.TabStop = False
        Me.ub1.Text = "Imprimir Instrucciones"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.CausesValidation = False
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(928, 2085)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(44, 47)
        Me.Button3.TabIndex = 37
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button2.CausesValidation = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(929, 1583)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(44, 47)
        Me.Button2.TabIndex = 26
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ck4c
        '
        Me.ck4c.AutoSize = True
        Me.ck4c.Enabled = False
        Me.ck4c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4c.ForeColor = System.Drawing.Color.DimGray
        Me.ck4c.Location = New System.Drawing.Point(32, 667)
        Me.ck4c.Name = "ck4c"
        Me.ck4c.Size = New System.Drawing.Size(33, 17)
        Me.ck4c.TabIndex = 799
        Me.ck4c.Text = "c"
        Me.ck4c.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.CausesValidation = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(948, 942)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 47)
        Me.Button1.TabIndex = 9
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ck4b
        '
        Me.ck4b.AutoSize = True
        Me.ck4b.Enabled = False
        Me.ck4b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4b.ForeColor = System.Drawing.Color.DimGray
        Me.ck4b.Location = New System.Drawing.Point(32, 624)
        Me.ck4b.Name = "ck4b"
        Me.ck4b.Size = New System.Drawing.Size(33, 17)
        Me.ck4b.TabIndex = 797
        Me.ck4b.Text = "b"
        Me.ck4b.UseVisualStyleBackColor = True
        '
        'tbDet06
        '
        Me.tbDet06.BackColor = System.Drawing.Color.Beige
        Me.tbDet06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet06.Location = New System.Drawing.Point(58, 1975)
        Me.tbDet06.MaxLength = 84
        Me.tbDet06.Name = "tbDet06"
        Me.tbDet06.Size = New System.Drawing.Size(815, 22)
        Me.tbDet06.TabIndex = 32
        Me.tbDet06.Tag = ""
        '
        'ck5a
        '
        Me.ck5a.AutoSize = True
        Me.ck5a.Enabled = False
        Me.ck5a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5a.ForeColor = System.Drawing.Color.DimGray
        Me.ck5a.Location = New System.Drawing.Point(32, 746)
        Me.ck5a.Name = "ck5a"
        Me.ck5a.Size = New System.Drawing.Size(33, 17)
        Me.ck5a.TabIndex = 796
        Me.ck5a.Text = "a"
        Me.ck5a.UseVisualStyleBackColor = True
        '
        'tbDet05
        '
        Me.tbDet05.BackColor = System.Drawing.Color.Beige
        Me.tbDet05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet05.Location = New System.Drawing.Point(58, 1947)
        Me.tbDet05.MaxLength = 84
        Me.tbDet05.Name = "tbDet05"
        Me.tbDet05.Size = New System.Drawing.Size(815, 22)
        Me.tbDet05.TabIndex = 31
        Me.tbDet05.Tag = ""
        '
        'ck4a
        '
        Me.ck4a.AutoSize = True
        Me.ck4a.Enabled = False
        Me.ck4a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4a.ForeColor = System.Drawing.Color.DimGray
        Me.ck4a.Location = New System.Drawing.Point(32, 541)
        Me.ck4a.Name = "ck4a"
        Me.ck4a.Size = New System.Drawing.Size(33, 17)
        Me.ck4a.TabIndex = 795
        Me.ck4a.Text = "a"
        Me.ck4a.UseVisualStyleBackColor = True
        '
        'tbDet10
        '
        Me.tbDet10.BackColor = System.Drawing.Color.Beige
        Me.tbDet10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet10.Location = New System.Drawing.Point(57, 2087)
        Me.tbDet10.MaxLength = 84
        Me.tbDet10.Name = "tbDet10"
        Me.tbDet10.Size = New System.Drawing.Size(815, 22)
        Me.tbDet10.TabIndex = 36
        Me.tbDet10.Tag = ""
        '
        'tbDet04
        '
        Me.tbDet04.BackColor = System.Drawing.Color.Beige
        Me.tbDet04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet04.Location = New System.Drawing.Point(58, 1919)
        Me.tbDet04.MaxLength = 84
        Me.tbDet04.Name = "tbDet04"
        Me.tbDet04.Size = New System.Drawing.Size(815, 22)
        Me.tbDet04.TabIndex = 30
        Me.tbDet04.Tag = ""
        '
        'tbDet09
        '
        Me.tbDet09.BackColor = System.Drawing.Color.Beige
        Me.tbDet09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet09.Location = New System.Drawing.Point(57, 2058)
        Me.tbDet09.MaxLength = 84
        Me.tbDet09.Name = "tbDet09"
        Me.tbDet09.Size = New System.Drawing.Size(815, 22)
        Me.tbDet09.TabIndex = 35
        Me.tbDet09.Tag = ""
        '
        'tbDet03
        '
        Me.tbDet03.BackColor = System.Drawing.Color.Beige
        Me.tbDet03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet03.Location = New System.Drawing.Point(58, 1890)
        Me.tbDet03.MaxLength = 84
        Me.tbDet03.Name = "tbDet03"
        Me.tbDet03.Size = New System.Drawing.Size(815, 22)
        Me.tbDet03.TabIndex = 29
        Me.tbDet03.Tag = ""
        '
        'tbDet08
        '
        Me.tbDet08.BackColor = System.Drawing.Color.Beige
        Me.tbDet08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet08.Location = New System.Drawing.Point(57, 2030)
        Me.tbDet08.MaxLength = 84
        Me.tbDet08.Name = "tbDet08"
        Me.tbDet08.Size = New System.Drawing.Size(815, 22)
        Me.tbDet08.TabIndex = 34
        Me.tbDet08.Tag = ""
        '
        'tbDet02
        '
        Me.tbDet02.BackColor = System.Drawing.Color.Beige
        Me.tbDet02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet02.Location = New System.Drawing.Point(58, 1862)
        Me.tbDet02.MaxLength = 84
        Me.tbDet02.Name = "tbDet02"
        Me.tbDet02.Size = New System.Drawing.Size(815, 22)
        Me.tbDet02.TabIndex = 28
        Me.tbDet02.Tag = ""
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.Location = New System.Drawing.Point(9, 393)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(33, 17)
        Me.ck3.TabIndex = 805
        Me.ck3.Text = "3"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'tbDet07
        '
        Me.tbDet07.BackColor = System.Drawing.Color.Beige
        Me.tbDet07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet07.Location = New System.Drawing.Point(57, 2002)
        Me.tbDet07.MaxLength = 84
        Me.tbDet07.Name = "tbDet07"
        Me.tbDet07.Size = New System.Drawing.Size(815, 22)
        Me.tbDet07.TabIndex = 33
        Me.tbDet07.Tag = ""
        '
        'tbDet01
        '
        Me.tbDet01.BackColor = System.Drawing.Color.Beige
        Me.tbDet01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet01.Location = New System.Drawing.Point(58, 1834)
        Me.tbDet01.MaxLength = 84
        Me.tbDet01.Name = "tbDet01"
        Me.tbDet01.Size = New System.Drawing.Size(815, 22)
        Me.tbDet01.TabIndex = 27
        Me.tbDet01.Tag = ""
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.Location = New System.Drawing.Point(9, 306)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(33, 17)
        Me.ck2.TabIndex = 806
        Me.ck2.Text = "2"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ck7
        '
        Me.ck7.AutoSize = True
        Me.ck7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck7.Location = New System.Drawing.Point(14, 1768)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(40, 17)
        Me.ck7.TabIndex = 803
        Me.ck7.Text = "22"
        Me.ck7.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(9, 197)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(33, 17)
        Me.ck1.TabIndex = 802
        Me.ck1.Text = "1"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ck6
        '
        Me.ck6.AutoSize = True
        Me.ck6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck6.Location = New System.Drawing.Point(14, 1717)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(40, 17)
        Me.ck6.TabIndex = 807
        Me.ck6.Text = "21"
        Me.ck6.UseVisualStyleBackColor = True
        '
        'ck5d
        '
        Me.ck5d.AutoSize = True
        Me.ck5d.Enabled = False
        Me.ck5d.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5d.ForeColor = System.Drawing.Color.DimGray
        Me.ck5d.Location = New System.Drawing.Point(32, 955)
        Me.ck5d.Name = "ck5d"
        Me.ck5d.Size = New System.Drawing.Size(33, 17)
        Me.ck5d.TabIndex = 801
        Me.ck5d.Text = "d"
        Me.ck5d.UseVisualStyleBackColor = True
        '
        'UltraGroupBox3
        '
        Appearance77.BackColor = System.Drawing.Color.LightBlue
        Appearance77.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance77.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopLeftToBottomRight2
        Me.UltraGroupBox3.Appearance = Appearance77
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ApplicationItem
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance78.BorderColor = System.Drawing.Color.White
        Appearance78.BorderColor2 = System.Drawing.Color.Transparent
        Appearance78.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox3.HeaderAppearance = Appearance78
        Me.UltraGroupBox3.Location = New System.Drawing.Point(678, 446)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(222, 126)
        Me.UltraGroupBox3.TabIndex = 754
        '
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Location = New System.Drawing.Point(8, 100)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(213, 20)
        Me.rbE3.TabIndex = 2
        Me.rbE3.Text = "No Imprimir datos Especialista"
        Me.rbE3.UseVisualStyleBackColor = False
        '
        'tbNumPtin
        '
        Me.tbNumPtin.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPtin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPtin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPtin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPtin.Location = New System.Drawing.Point(28, 76)
        Me.tbNumPtin.MaxLength = 25
        Me.tbNumPtin.Name = "tbNumPtin"
        Me.tbNumPtin.Size = New System.Drawing.Size(103, 22)
        Me.tbNumPtin.TabIndex = 8
        Me.tbNumPtin.Tag = "Entre el nombre de la persona de contacto"
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Location = New System.Drawing.Point(8, 56)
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
        Me.rbE1.Location = New System.Drawing.Point(8, 34)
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
        'ck5c
        '
        Me.ck5c.AutoSize = True
        Me.ck5c.Enabled = False
        Me.ck5c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5c.ForeColor = System.Drawing.Color.DimGray
        Me.ck5c.Location = New System.Drawing.Point(32, 872)
        Me.ck5c.Name = "ck5c"
        Me.ck5c.Size = New System.Drawing.Size(33, 17)
        Me.ck5c.TabIndex = 800
        Me.ck5c.Text = "c"
        Me.ck5c.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label34.Location = New System.Drawing.Point(2, 165)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(1035, 4)
        Me.Label34.TabIndex = 748
        '
        'ck5b
        '
        Me.ck5b.AutoSize = True
        Me.ck5b.Enabled = False
        Me.ck5b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5b.ForeColor = System.Drawing.Color.DimGray
        Me.ck5b.Location = New System.Drawing.Point(32, 802)
        Me.ck5b.Name = "ck5b"
        Me.ck5b.Size = New System.Drawing.Size(33, 17)
        Me.ck5b.TabIndex = 798
        Me.ck5b.Text = "b"
        Me.ck5b.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label77.Location = New System.Drawing.Point(54, 376)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(611, 4)
        Me.Label77.TabIndex = 750
        '
        'unE12
        '
        Appearance81.BackColor = System.Drawing.Color.LightGreen
        Me.unE12.Appearance = Appearance81
        Me.unE12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE12.Location = New System.Drawing.Point(812, 1460)
        Me.unE12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE12.MinValue = -2147486348.0R
        Me.unE12.Name = "unE12"
        Me.unE12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE12.ReadOnly = True
        Me.unE12.Size = New System.Drawing.Size(85, 21)
        Me.unE12.TabIndex = 768
        Me.unE12.TabStop = False
        '
        'UltraGroupBox4
        '
        Appearance87.BackColor = System.Drawing.Color.LightBlue
        Appearance87.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance87.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTopLeftToBottomRight2
        Me.UltraGroupBox4.Appearance = Appearance87
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ApplicationItem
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
        Appearance88.BorderColor = System.Drawing.Color.White
        Appearance88.BorderColor2 = System.Drawing.Color.Transparent
        Appearance88.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance88
        Me.UltraGroupBox4.Location = New System.Drawing.Point(679, 215)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(300, 226)
        Me.UltraGroupBox4.TabIndex = 753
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
        Me.mDuenoTel.TabIndex = 7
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
        Me.mTelPCont.TabIndex = 4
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
        Me.tbDuenoRep.TabIndex = 5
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
        Me.tbDuenoTit.TabIndex = 6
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
        Me.tbPerPos.TabIndex = 3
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
        Me.tbPerCont.TabIndex = 2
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
        'unE08
        '
        Appearance115.BackColor = System.Drawing.Color.LightGreen
        Me.unE08.Appearance = Appearance115
        Me.unE08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE08.Location = New System.Drawing.Point(812, 1430)
        Me.unE08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE08.MinValue = -2147486348.0R
        Me.unE08.Name = "unE08"
        Me.unE08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE08.ReadOnly = True
        Me.unE08.Size = New System.Drawing.Size(85, 21)
        Me.unE08.TabIndex = 760
        Me.unE08.TabStop = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(1, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1035, 7)
        Me.Label38.TabIndex = 747
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Crimson
        Me.Label66.Location = New System.Drawing.Point(737, 118)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(85, 15)
        Me.Label66.TabIndex = 756
        Me.Label66.Text = "MM/DD/AAAA"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'unD08
        '
        Appearance116.BackColor = System.Drawing.Color.LightGreen
        Me.unD08.Appearance = Appearance116
        Me.unD08.CausesValidation = False
        Me.unD08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD08.Location = New System.Drawing.Point(649, 1430)
        Me.unD08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD08.MinValue = -2147486348.0R
        Me.unD08.Name = "unD08"
        Me.unD08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD08.ReadOnly = True
        Me.unD08.Size = New System.Drawing.Size(85, 21)
        Me.unD08.TabIndex = 759
        Me.unD08.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Crimson
        Me.Label26.Location = New System.Drawing.Point(646, 172)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 15)
        Me.Label26.TabIndex = 756
        Me.Label26.Text = "MM/DD/AAAA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'unE07
        '
        Appearance119.BackColor = System.Drawing.Color.LightGreen
        Me.unE07.Appearance = Appearance119
        Me.unE07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE07.Location = New System.Drawing.Point(812, 1376)
        Me.unE07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE07.MinValue = -2147486348.0R
        Me.unE07.Name = "unE07"
        Me.unE07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE07.ReadOnly = True
        Me.unE07.Size = New System.Drawing.Size(85, 21)
        Me.unE07.TabIndex = 763
        Me.unE07.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(45, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(546, 28)
        Me.Label10.TabIndex = 741
        Me.Label10.Text = "Planilla Seguro Social 944-PR-X (Corrección)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unD07
        '
        Appearance120.BackColor = System.Drawing.Color.LightGreen
        Me.unD07.Appearance = Appearance120
        Me.unD07.CausesValidation = False
        Me.unD07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD07.Location = New System.Drawing.Point(649, 1376)
        Me.unD07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD07.MinValue = -2147486348.0R
        Me.unD07.Name = "unD07"
        Me.unD07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD07.ReadOnly = True
        Me.unD07.Size = New System.Drawing.Size(85, 21)
        Me.unD07.TabIndex = 770
        Me.unD07.TabStop = False
        '
        'unE06
        '
        Appearance123.BackColor = System.Drawing.Color.LightGreen
        Me.unE06.Appearance = Appearance123
        Me.unE06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE06.Location = New System.Drawing.Point(812, 1347)
        Me.unE06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE06.MinValue = -2147486348.0R
        Me.unE06.Name = "unE06"
        Me.unE06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE06.ReadOnly = True
        Me.unE06.Size = New System.Drawing.Size(85, 21)
        Me.unE06.TabIndex = 772
        Me.unE06.TabStop = False
        '
        'un08
        '
        Me.un08.AlwaysInEditMode = True
        Appearance124.BackColor = System.Drawing.Color.PowderBlue
        Me.un08.Appearance = Appearance124
        Me.un08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un08.Location = New System.Drawing.Point(434, 1430)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(85, 21)
        Me.un08.SpinIncrement = 0.0R
        Me.un08.TabIndex = 20
        Me.un08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unC08
        '
        Me.unC08.AlwaysInEditMode = True
        Appearance125.BackColor = System.Drawing.Color.PowderBlue
        Me.unC08.Appearance = Appearance125
        Me.unC08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unC08.Location = New System.Drawing.Point(543, 1430)
        Me.unC08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC08.Name = "unC08"
        Me.unC08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC08.Size = New System.Drawing.Size(85, 21)
        Me.unC08.SpinIncrement = 0.0R
        Me.unC08.TabIndex = 21
        Me.unC08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unD06
        '
        Appearance126.BackColor = System.Drawing.Color.LightGreen
        Me.unD06.Appearance = Appearance126
        Me.unD06.CausesValidation = False
        Me.unD06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD06.Location = New System.Drawing.Point(649, 1347)
        Me.unD06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD06.MinValue = -2147486348.0R
        Me.unD06.Name = "unD06"
        Me.unD06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD06.ReadOnly = True
        Me.unD06.Size = New System.Drawing.Size(85, 21)
        Me.unD06.TabIndex = 784
        Me.unD06.TabStop = False
        '
        'un07
        '
        Me.un07.AlwaysInEditMode = True
        Appearance127.BackColor = System.Drawing.Color.PowderBlue
        Me.un07.Appearance = Appearance127
        Me.un07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un07.Location = New System.Drawing.Point(434, 1376)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(85, 21)
        Me.un07.SpinIncrement = 0.0R
        Me.un07.TabIndex = 18
        Me.un07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unC07
        '
        Me.unC07.AlwaysInEditMode = True
        Appearance128.BackColor = System.Drawing.Color.PowderBlue
        Me.unC07.Appearance = Appearance128
        Me.unC07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unC07.Location = New System.Drawing.Point(543, 1376)
        Me.unC07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC07.Name = "unC07"
        Me.unC07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC07.Size = New System.Drawing.Size(85, 21)
        Me.unC07.SpinIncrement = 0.0R
        Me.unC07.TabIndex = 19
        Me.unC07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unE05
        '
        Appearance129.BackColor = System.Drawing.Color.LightGreen
        Me.unE05.Appearance = Appearance129
        Me.unE05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE05.Location = New System.Drawing.Point(812, 1306)
        Me.unE05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE05.MinValue = -2147486348.0R
        Me.unE05.Name = "unE05"
        Me.unE05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE05.ReadOnly = True
        Me.unE05.Size = New System.Drawing.Size(85, 21)
        Me.unE05.TabIndex = 787
        Me.unE05.TabStop = False
        '
        'unC04
        '
        Me.unC04.AlwaysInEditMode = True
        Appearance130.BackColor = System.Drawing.Color.PowderBlue
        Me.unC04.Appearance = Appearance130
        Me.unC04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unC04.Location = New System.Drawing.Point(543, 1268)
        Me.unC04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC04.Name = "unC04"
        Me.unC04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC04.Size = New System.Drawing.Size(85, 21)
        Me.unC04.SpinIncrement = 0.0R
        Me.unC04.TabIndex = 13
        Me.unC04.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unD05
        '
        Appearance131.BackColor = System.Drawing.Color.LightGreen
        Me.unD05.Appearance = Appearance131
        Me.unD05.CausesValidation = False
        Me.unD05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD05.Location = New System.Drawing.Point(649, 1306)
        Me.unD05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD05.MinValue = -2147486348.0R
        Me.unD05.Name = "unD05"
        Me.unD05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD05.ReadOnly = True
        Me.unD05.Size = New System.Drawing.Size(85, 21)
        Me.unD05.TabIndex = 788
        Me.unD05.TabStop = False
        '
        'unC03
        '
        Me.unC03.AlwaysInEditMode = True
        Appearance132.BackColor = System.Drawing.Color.PowderBlue
        Me.unC03.Appearance = Appearance132
        Me.unC03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unC03.Location = New System.Drawing.Point(543, 1235)
        Me.unC03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC03.Name = "unC03"
        Me.unC03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC03.Size = New System.Drawing.Size(85, 21)
        Me.unC03.SpinIncrement = 0.0R
        Me.unC03.TabIndex = 12
        Me.unC03.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unC05
        '
        Me.unC05.AlwaysInEditMode = True
        Appearance133.BackColor = System.Drawing.Color.PowderBlue
        Me.unC05.Appearance = Appearance133
        Me.unC05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unC05.Location = New System.Drawing.Point(543, 1306)
        Me.unC05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC05.Name = "unC05"
        Me.unC05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC05.Size = New System.Drawing.Size(85, 21)
        Me.unC05.SpinIncrement = 0.0R
        Me.unC05.TabIndex = 15
        Me.unC05.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unE04
        '
        Appearance134.BackColor = System.Drawing.Color.LightGreen
        Me.unE04.Appearance = Appearance134
        Me.unE04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE04.Location = New System.Drawing.Point(812, 1268)
        Me.unE04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE04.MinValue = -2147486348.0R
        Me.unE04.Name = "unE04"
        Me.unE04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE04.ReadOnly = True
        Me.unE04.Size = New System.Drawing.Size(85, 21)
        Me.unE04.TabIndex = 785
        Me.unE04.TabStop = False
        '
        'unC06
        '
        Me.unC06.AlwaysInEditMode = True
        Appearance135.BackColor = System.Drawing.Color.PowderBlue
        Me.unC06.Appearance = Appearance135
        Me.unC06.Location = New System.Drawing.Point(543, 1347)
        Me.unC06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC06.Name = "unC06"
        Me.unC06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC06.Size = New System.Drawing.Size(85, 21)
        Me.unC06.SpinIncrement = 0.0R
        Me.unC06.TabIndex = 17
        Me.unC06.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unD04
        '
        Appearance136.BackColor = System.Drawing.Color.LightGreen
        Me.unD04.Appearance = Appearance136
        Me.unD04.CausesValidation = False
        Me.unD04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD04.Location = New System.Drawing.Point(649, 1268)
        Me.unD04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD04.MinValue = -2147486348.0R
        Me.unD04.Name = "unD04"
        Me.unD04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD04.ReadOnly = True
        Me.unD04.Size = New System.Drawing.Size(85, 21)
        Me.unD04.TabIndex = 783
        Me.unD04.TabStop = False
        '
        'un04
        '
        Appearance137.BackColor = System.Drawing.Color.LightGreen
        Me.un04.Appearance = Appearance137
        Me.un04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un04.Location = New System.Drawing.Point(434, 1268)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.ReadOnly = True
        Me.un04.Size = New System.Drawing.Size(85, 21)
        Me.un04.TabIndex = 781
        Me.un04.TabStop = False
        '
        'unC02
        '
        Me.unC02.AlwaysInEditMode = True
        Appearance138.BackColor = System.Drawing.Color.PowderBlue
        Me.unC02.Appearance = Appearance138
        Me.unC02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unC02.Location = New System.Drawing.Point(543, 1182)
        Me.unC02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC02.Name = "unC02"
        Me.unC02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC02.Size = New System.Drawing.Size(85, 21)
        Me.unC02.SpinIncrement = 0.0R
        Me.unC02.TabIndex = 11
        Me.unC02.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unE03
        '
        Appearance139.BackColor = System.Drawing.Color.LightGreen
        Me.unE03.Appearance = Appearance139
        Me.unE03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE03.Location = New System.Drawing.Point(812, 1235)
        Me.unE03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE03.MinValue = -2147486348.0R
        Me.unE03.Name = "unE03"
        Me.unE03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE03.ReadOnly = True
        Me.unE03.Size = New System.Drawing.Size(85, 21)
        Me.unE03.TabIndex = 780
        Me.unE03.TabStop = False
        '
        'unC01
        '
        Me.unC01.AlwaysInEditMode = True
        Appearance140.BackColor = System.Drawing.Color.PowderBlue
        Me.unC01.Appearance = Appearance140
        Me.unC01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.unC01.Location = New System.Drawing.Point(543, 1144)
        Me.unC01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC01.Name = "unC01"
        Me.unC01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unC01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC01.Size = New System.Drawing.Size(85, 21)
        Me.unC01.SpinIncrement = 0.0R
        Me.unC01.TabIndex = 10
        Me.unC01.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.Field
        '
        'unD03
        '
        Appearance141.BackColor = System.Drawing.Color.LightGreen
        Me.unD03.Appearance = Appearance141
        Me.unD03.CausesValidation = False
        Me.unD03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD03.Location = New System.Drawing.Point(649, 1235)
        Me.unD03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD03.MinValue = -2147486348.0R
        Me.unD03.Name = "unD03"
        Me.unD03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD03.ReadOnly = True
        Me.unD03.Size = New System.Drawing.Size(85, 21)
        Me.unD03.TabIndex = 778
        Me.unD03.TabStop = False
        '
        'un06
        '
        Appearance142.BackColor = System.Drawing.Color.LightGreen
        Me.un06.Appearance = Appearance142
        Me.un06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un06.Location = New System.Drawing.Point(434, 1347)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.ReadOnly = True
        Me.un06.Size = New System.Drawing.Size(85, 21)
        Me.un06.TabIndex = 769
        Me.un06.TabStop = False
        '
        'un05
        '
        Appearance143.BackColor = System.Drawing.Color.LightGreen
        Me.un05.Appearance = Appearance143
        Me.un05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un05.Location = New System.Drawing.Point(434, 1306)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.ReadOnly = True
        Me.un05.Size = New System.Drawing.Size(85, 21)
        Me.un05.TabIndex = 769
        Me.un05.TabStop = False
        '
        'un03
        '
        Appearance144.BackColor = System.Drawing.Color.LightGreen
        Me.un03.Appearance = Appearance144
        Me.un03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un03.Location = New System.Drawing.Point(434, 1235)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.ReadOnly = True
        Me.un03.Size = New System.Drawing.Size(85, 21)
        Me.un03.TabIndex = 769
        Me.un03.TabStop = False
        '
        'unE02
        '
        Appearance145.BackColor = System.Drawing.Color.LightGreen
        Me.unE02.Appearance = Appearance145
        Me.unE02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unE02.Location = New System.Drawing.Point(812, 1182)
        Me.unE02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE02.MinValue = -2147486348.0R
        Me.unE02.Name = "unE02"
        Me.unE02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unE02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE02.ReadOnly = True
        Me.unE02.Size = New System.Drawing.Size(85, 21)
        Me.unE02.TabIndex = 762
        Me.unE02.TabStop = False
        '
        'unD02
        '
        Appearance146.BackColor = System.Drawing.Color.LightGreen
        Me.unD02.Appearance = Appearance146
        Me.unD02.CausesValidation = False
        Me.unD02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD02.Location = New System.Drawing.Point(649, 1182)
        Me.unD02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD02.MinValue = -2147486348.0R
        Me.unD02.Name = "unD02"
        Me.unD02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD02.ReadOnly = True
        Me.unD02.Size = New System.Drawing.Size(85, 21)
        Me.unD02.TabIndex = 779
        Me.unD02.TabStop = False
        '
        'un02
        '
        Appearance79.BackColor = System.Drawing.Color.LightGreen
        Me.un02.Appearance = Appearance79
        Me.un02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un02.Location = New System.Drawing.Point(434, 1182)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.ReadOnly = True
        Me.un02.Size = New System.Drawing.Size(85, 21)
        Me.un02.TabIndex = 782
        Me.un02.TabStop = False
        '
        'unD01
        '
        Appearance80.BackColor = System.Drawing.Color.LightGreen
        Me.unD01.Appearance = Appearance80
        Me.unD01.CausesValidation = False
        Me.unD01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.unD01.Location = New System.Drawing.Point(649, 1144)
        Me.unD01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD01.MinValue = -2147486348.0R
        Me.unD01.Name = "unD01"
        Me.unD01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unD01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD01.ReadOnly = True
        Me.unD01.Size = New System.Drawing.Size(85, 21)
        Me.unD01.TabIndex = 773
        Me.unD01.TabStop = False
        '
        'un01
        '
        Appearance82.BackColor = System.Drawing.Color.LightGreen
        Me.un01.Appearance = Appearance82
        Me.un01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorderless
        Me.un01.Location = New System.Drawing.Point(434, 1144)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.ReadOnly = True
        Me.un01.Size = New System.Drawing.Size(85, 21)
        Me.un01.TabIndex = 774
        Me.un01.TabStop = False
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label54.Location = New System.Drawing.Point(61, 1001)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(970, 4)
        Me.Label54.TabIndex = 751
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label103.Location = New System.Drawing.Point(64, 1674)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(969, 4)
        Me.Label103.TabIndex = 749
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.InitialHostContainerHeight = 679.0R
        Me.ReSize1.InitialHostContainerWidth = 1016.0R
        Me.ReSize1.Tag = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'Contribuciones944X
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1033, 679)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Contribuciones944X"
        Me.Text = "Planilla 944-X (PR )"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.unE12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.unE08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
