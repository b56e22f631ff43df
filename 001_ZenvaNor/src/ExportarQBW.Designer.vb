<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportarQBW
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportarQBW))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance237 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.mbFecImp = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbCheckNo = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Company1 = New nsoftware.InQB.Company(Me.components)
        Me.Account1 = New nsoftware.InQB.Account(Me.components)
        Me.Check1 = New nsoftware.InQB.Check(Me.components)
        Me.Employee1 = New nsoftware.InQB.Employee(Me.components)
        Me.Item1 = New nsoftware.InQB.Item(Me.components)
        Me.Journalentry1 = New nsoftware.InQB.Journalentry(Me.components)
        Me.Objsearch1 = New nsoftware.InQB.Objsearch(Me.components)
        Me.Qbobject1 = New nsoftware.InQB.Qbobject(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(17, 5)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 614
        PictureBox2.TabStop = False
        '
        'ub4
        '
        Appearance1.BackColor = System.Drawing.Color.GreenYellow
        Appearance1.BackColor2 = System.Drawing.Color.Green
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.ForwardDiagonal
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance1
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ub4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.Divot
        Me.ub4.HotTrackAppearance = Appearance4
        Me.ub4.Location = New System.Drawing.Point(868, 622)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(100, 28)
        Me.ub4.TabIndex = 630
        Me.ub4.TabStop = False
        Me.ub4.Text = "Cerrar Forma"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Thistle
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.UltraButton2)
        Me.Panel4.Controls.Add(Me.UltraButton1)
        Me.Panel4.Controls.Add(Me.ListBox2)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Location = New System.Drawing.Point(866, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(414, 560)
        Me.Panel4.TabIndex = 629
        Me.Panel4.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.ub2)
        Me.Panel1.Location = New System.Drawing.Point(4, 511)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 40)
        Me.Panel1.TabIndex = 585
        '
        'ub3
        '
        Appearance157.BackColor = System.Drawing.Color.LightGreen
        Appearance157.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance157.BackGradientAlignment = Infragistics.Win.GradientAlignment.ForwardDiagonal
        Appearance157.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance157
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance158.BackColorDisabled = System.Drawing.Color.Silver
        Appearance158.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance158.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance158.BackHatchStyle = Infragistics.Win.BackHatchStyle.Divot
        Me.ub3.HotTrackAppearance = Appearance158
        Me.ub3.Location = New System.Drawing.Point(327, 5)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(74, 30)
        Me.ub3.TabIndex = 607
        Me.ub3.TabStop = False
        Me.ub3.Text = "Cerrar"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub2
        '
        Appearance159.BackColor = System.Drawing.Color.Gold
        Appearance159.BackColor2 = System.Drawing.Color.Yellow
        Appearance159.BackColorDisabled = System.Drawing.Color.Silver
        Appearance159.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance159.BackGradientAlignment = Infragistics.Win.GradientAlignment.ForwardDiagonal
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Appearance159.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance159
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance160.BackColorDisabled = System.Drawing.Color.Silver
        Appearance160.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance160.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance160.BackHatchStyle = Infragistics.Win.BackHatchStyle.Divot
        Me.ub2.HotTrackAppearance = Appearance160
        Me.ub2.Location = New System.Drawing.Point(245, 5)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(74, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Imprimir"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'UltraButton2
        '
        Appearance236.BackColor = System.Drawing.Color.LightGreen
        Appearance236.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance236.BackGradientAlignment = Infragistics.Win.GradientAlignment.ForwardDiagonal
        Appearance236.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton2.Appearance = Appearance236
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraButton2.Location = New System.Drawing.Point(456, 515)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(51, 29)
        Me.UltraButton2.TabIndex = 583
        Me.UltraButton2.TabStop = False
        Me.UltraButton2.Text = "Salir"
        Me.UltraButton2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton2.WrapText = False
        '
        'UltraButton1
        '
        Appearance237.BackColor = System.Drawing.Color.LightGreen
        Appearance237.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance237.BackGradientAlignment = Infragistics.Win.GradientAlignment.ForwardDiagonal
        Appearance237.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton1.Appearance = Appearance237
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraButton1.Location = New System.Drawing.Point(512, 515)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(71, 29)
        Me.UltraButton1.TabIndex = 583
        Me.UltraButton1.TabStop = False
        Me.UltraButton1.Text = "Imprimir"
        Me.UltraButton1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton1.WrapText = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(4, 152)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(404, 355)
        Me.ListBox2.TabIndex = 584
        Me.ListBox2.TabStop = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(4, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(403, 137)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = resources.GetString("Label25.Text")
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.ForeColor = System.Drawing.Color.OrangeRed
        Me.rb2.Location = New System.Drawing.Point(625, 15)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(87, 17)
        Me.rb2.TabIndex = 628
        Me.rb2.Text = "PeachTree"
        Me.rb2.UseVisualStyleBackColor = True
        Me.rb2.Visible = False
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.ForeColor = System.Drawing.Color.OrangeRed
        Me.rb1.Location = New System.Drawing.Point(521, 15)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(93, 17)
        Me.rb1.TabIndex = 627
        Me.rb1.Text = "QuickBooks"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(22, 471)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(205, 21)
        Me.ComboBox1.TabIndex = 608
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.ForeColor = System.Drawing.Color.Green
        Me.ck3.Location = New System.Drawing.Point(22, 583)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(485, 17)
        Me.ck3.TabIndex = 626
        Me.ck3.TabStop = False
        Me.ck3.Text = "Marque para Exportar Sólo los que tienen números de Cheques en este programa"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.ck2.Location = New System.Drawing.Point(22, 560)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(720, 17)
        Me.ck2.TabIndex = 625
        Me.ck2.TabStop = False
        Me.ck2.Text = "Marque aquí para utilizar la palabra ""ToPrint"" en el número de cheque (luego puede" & _
            " imprimir directamente de Quickbooks)"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Location = New System.Drawing.Point(22, 438)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(401, 17)
        Me.ck1.TabIndex = 624
        Me.ck1.TabStop = False
        Me.ck1.Text = "Marque para verificar duplicación de Números de Cheques  (proceso más lento)"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(88, 522)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(556, 35)
        Me.Label5.TabIndex = 621
        Me.Label5.Text = "Si  los cheques de la Nómina a exportar ya se asignaron con este programa, el sis" & _
            "tema utilizará " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ese número de cheque del Récord del empleado, ó entre" & _
            " el primer número a utilizar, ó ..."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Crimson
        Me.Label8.Location = New System.Drawing.Point(21, 610)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(745, 13)
        Me.Label8.TabIndex = 620
        Me.Label8.Text = "Datos del Proceso"
        '
        'mbFecImp
        '
        Me.mbFecImp.BackColor = System.Drawing.Color.Honeydew
        Me.mbFecImp.Location = New System.Drawing.Point(461, 447)
        Me.mbFecImp.Mask = "00/00/0000"
        Me.mbFecImp.Name = "mbFecImp"
        Me.mbFecImp.Size = New System.Drawing.Size(65, 20)
        Me.mbFecImp.TabIndex = 609
        Me.mbFecImp.Tag = " Entre la fecha así: Día, Mes y Año "
        Me.mbFecImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mbFecImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbFecImp.ValidatingType = GetType(Date)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Crimson
        Me.Label7.Location = New System.Drawing.Point(235, 491)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(586, 13)
        Me.Label7.TabIndex = 622
        Me.Label7.Text = "Asegúrese de que el nombre de la cuenta existe en Quickbooks o el sistema creará " & _
            "esa nueva cuenta"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Crimson
        Me.Label6.Location = New System.Drawing.Point(528, 456)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(342, 13)
        Me.Label6.TabIndex = 623
        Me.Label6.Text = "(Si deja blanco se utilizará la fecha de la nómina escogida)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(230, 474)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(570, 15)
        Me.Label4.TabIndex = 619
        Me.Label4.Text = "Escoja el nombre de la cuenta de Banco (o entre un nuevo número de cuenta de banc" & _
            "o)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(527, 439)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(333, 15)
        Me.Label3.TabIndex = 618
        Me.Label3.Text = "Entre la fecha que las transacciones se registrarán"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Wheat
        Me.ProgressBar1.Location = New System.Drawing.Point(21, 627)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(741, 16)
        Me.ProgressBar1.TabIndex = 615
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.Location = New System.Drawing.Point(12, 407)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(703, 17)
        Me.Label2.TabIndex = 617
        Me.Label2.Text = "Escoja con un click del mouse la nómina que desea Exportar a QuickBooks y presione" & _
            " Procesar"
        '
        'ub1
        '
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Yellow
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.ForwardDiagonal
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance2
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.Divot
        Me.ub1.HotTrackAppearance = Appearance3
        Me.ub1.Location = New System.Drawing.Point(783, 622)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(74, 28)
        Me.ub1.TabIndex = 616
        Me.ub1.TabStop = False
        Me.ub1.Text = "Procesar"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox1.CausesValidation = False
        Me.ListBox1.ColumnWidth = 120
        Me.ListBox1.Location = New System.Drawing.Point(5, 57)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(975, 342)
        Me.ListBox1.TabIndex = 612
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Location = New System.Drawing.Point(58, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(417, 28)
        Me.Label10.TabIndex = 613
        Me.Label10.Text = "Exportar a Programa Contabilidad"
        '
        'tbCheckNo
        '
        Me.tbCheckNo.BackColor = System.Drawing.Color.Honeydew
        Me.tbCheckNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCheckNo.Location = New System.Drawing.Point(22, 520)
        Me.tbCheckNo.MaxLength = 30
        Me.tbCheckNo.Name = "tbCheckNo"
        Me.tbCheckNo.Size = New System.Drawing.Size(63, 20)
        Me.tbCheckNo.TabIndex = 610
        Me.tbCheckNo.Tag = "Entre la Dirección Postal 1"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(6, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(987, 7)
        Me.Label38.TabIndex = 611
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
        'Company1
        '
        Me.Company1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Account1
        '
        Me.Account1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Check1
        '
        Me.Check1.About = "QuickBooks Integrator 2020 [Build 7422]"
        Me.Check1.Address = "<Addr1></Addr1><Addr2></Addr2><Addr3></Addr3><Addr4></Addr4><City></City><State></S" & _
            "tate><PostalCode></PostalCode><Country></Country>"
        '
        'Employee1
        '
        Me.Employee1.About = "QuickBooks Integrator 2020 [Build 7422]"
        Me.Employee1.Address = "<Addr1></Addr1><Addr2></Addr2><City></City><State></State><PostalCode></PostalCode>"
        '
        'Item1
        '
        Me.Item1.About = "QuickBooks Integrator 2020 [Build 7422]"
        Me.Item1.InventoryTotalValue = "0.00"
        '
        'Journalentry1
        '
        Me.Journalentry1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Objsearch1
        '
        Me.Objsearch1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Qbobject1
        '
        Me.Qbobject1.About = "QuickBooks Integrator 2020 [Build 7422]"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 620
        Me.Label1.Text = "Verificando Cheque:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Crimson
        Me.Label9.Location = New System.Drawing.Point(133, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 620
        Me.Label9.Text = "0000001"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(378, 602)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(224, 21)
        Me.Panel2.TabIndex = 631
        '
        'ExportarQBW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(982, 662)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.rb2)
        Me.Controls.Add(Me.rb1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ck3)
        Me.Controls.Add(Me.ck2)
        Me.Controls.Add(Me.ck1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.mbFecImp)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbCheckNo)
        Me.Controls.Add(Me.Label38)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ExportarQBW"
        Me.Text = "ExportarQBW"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mbFecImp As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbCheckNo As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents Company1 As nsoftware.InQB.Company
    Friend WithEvents Account1 As nsoftware.InQB.Account
    Friend WithEvents Check1 As nsoftware.InQB.Check
    Friend WithEvents Employee1 As nsoftware.InQB.Employee
    Friend WithEvents Item1 As nsoftware.InQB.Item
    Friend WithEvents Journalentry1 As nsoftware.InQB.Journalentry
    Friend WithEvents Objsearch1 As nsoftware.InQB.Objsearch
    Friend WithEvents Qbobject1 As nsoftware.InQB.Qbobject
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
