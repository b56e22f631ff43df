<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImprimirCkComp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirCkComp))
        Dim Label2 As System.Windows.Forms.Label
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbd1 = New System.Windows.Forms.RadioButton()
        Me.rbd2 = New System.Windows.Forms.RadioButton()
        Me.rbd4 = New System.Windows.Forms.RadioButton()
        Me.rbd3 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.mTime = New System.Windows.Forms.MaskedTextBox()
        Me.rbt2 = New System.Windows.Forms.RadioButton()
        Me.rbt1 = New System.Windows.Forms.RadioButton()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.tbCodigoS = New System.Windows.Forms.TextBox()
        Me.mbFecha = New System.Windows.Forms.MaskedTextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbUCk = New System.Windows.Forms.TextBox()
        Me.mNumCk = New System.Windows.Forms.MaskedTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbExplic = New System.Windows.Forms.Label()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.ub09 = New Infragistics.Win.Misc.UltraButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.tbSubject = New System.Windows.Forms.TextBox()
        Me.tbEmailFrom = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label2 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(14, 3)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 115
        PictureBox2.TabStop = False
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(732, 115)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(189, 15)
        Label2.TabIndex = 9
        Label2.Text = "<< Buscar un Contratado"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Location = New System.Drawing.Point(57, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(429, 28)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Imprimir Cheques o Comprobantes"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label38.Location = New System.Drawing.Point(3, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(996, 7)
        Me.Label38.TabIndex = 569
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.ck2)
        Me.Panel1.Controls.Add(Me.ck1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ub5)
        Me.Panel1.Controls.Add(Me.ub1)
        Me.Panel1.Controls.Add(Me.ub2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ListBox4)
        Me.Panel1.Controls.Add(Me.ListBox3)
        Me.Panel1.Controls.Add(Label2)
        Me.Panel1.Controls.Add(Me.ListBox2)
        Me.Panel1.Controls.Add(Me.tbCodigoS)
        Me.Panel1.Controls.Add(Me.mbFecha)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.lbExplic)
        Me.Panel1.Controls.Add(Me.ub4)
        Me.Panel1.Controls.Add(Me.ub8)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(6, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 588)
        Me.Panel1.TabIndex = 582
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.SandyBrown
        Me.Panel9.Controls.Add(Me.Panel2)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Location = New System.Drawing.Point(316, 233)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(158, 117)
        Me.Panel9.TabIndex = 596
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.rbd1)
        Me.Panel2.Controls.Add(Me.rbd2)
        Me.Panel2.Controls.Add(Me.rbd4)
        Me.Panel2.Controls.Add(Me.rbd3)
        Me.Panel2.Location = New System.Drawing.Point(6, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(147, 87)
        Me.Panel2.TabIndex = 593
        '
        'rbd1
        '
        Me.rbd1.CausesValidation = False
        Me.rbd1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbd1.ForeColor = System.Drawing.Color.DarkViolet
        Me.rbd1.Location = New System.Drawing.Point(11, 6)
        Me.rbd1.Name = "rbd1"
        Me.rbd1.Size = New System.Drawing.Size(124, 17)
        Me.rbd1.TabIndex = 586
        Me.rbd1.Text = "Todos"
        Me.rbd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd1.UseVisualStyleBackColor = True
        '
        'rbd2
        '
        Me.rbd2.CausesValidation = False
        Me.rbd2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbd2.ForeColor = System.Drawing.Color.DarkViolet
        Me.rbd2.Location = New System.Drawing.Point(11, 26)
        Me.rbd2.Name = "rbd2"
        Me.rbd2.Size = New System.Drawing.Size(124, 17)
        Me.rbd2.TabIndex = 586
        Me.rbd2.Text = "Un Departamento"
        Me.rbd2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd2.UseVisualStyleBackColor = True
        '
        'rbd4
        '
        Me.rbd4.CausesValidation = False
        Me.rbd4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbd4.ForeColor = System.Drawing.Color.DarkViolet
        Me.rbd4.Location = New System.Drawing.Point(11, 66)
        Me.rbd4.Name = "rbd4"
        Me.rbd4.Size = New System.Drawing.Size(124, 17)
        Me.rbd4.TabIndex = 586
        Me.rbd4.Text = "Una Categoria"
        Me.rbd4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd4.UseVisualStyleBackColor = True
        '
        'rbd3
        '
        Me.rbd3.CausesValidation = False
        Me.rbd3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbd3.ForeColor = System.Drawing.Color.DarkViolet
        Me.rbd3.Location = New System.Drawing.Point(11, 46)
        Me.rbd3.Name = "rbd3"
        Me.rbd3.Size = New System.Drawing.Size(124, 17)
        Me.rbd3.TabIndex = 586
        Me.rbd3.Text = "Un Proyecto"
        Me.rbd3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbd3.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(5, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(151, 15)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Impresión debe incluir"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.SandyBrown
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Location = New System.Drawing.Point(316, 76)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(158, 153)
        Me.Panel8.TabIndex = 596
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel11.Controls.Add(Me.rb1)
        Me.Panel11.Controls.Add(Me.rb2)
        Me.Panel11.Controls.Add(Me.rb6)
        Me.Panel11.Controls.Add(Me.rb5)
        Me.Panel11.Controls.Add(Me.rb4)
        Me.Panel11.Controls.Add(Me.rb3)
        Me.Panel11.Location = New System.Drawing.Point(6, 19)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(147, 128)
        Me.Panel11.TabIndex = 593
        '
        'rb1
        '
        Me.rb1.CausesValidation = False
        Me.rb1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.ForeColor = System.Drawing.Color.DarkViolet
        Me.rb1.Location = New System.Drawing.Point(9, 6)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(127, 17)
        Me.rb1.TabIndex = 586
        Me.rb1.Text = "Orden Entrado"
        Me.rb1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.CausesValidation = False
        Me.rb2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.ForeColor = System.Drawing.Color.DarkViolet
        Me.rb2.Location = New System.Drawing.Point(9, 63)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(127, 17)
        Me.rb2.TabIndex = 586
        Me.rb2.Text = "Por Departamento"
        Me.rb2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb6
        '
        Me.rb6.CausesValidation = False
        Me.rb6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb6.ForeColor = System.Drawing.Color.DarkViolet
        Me.rb6.Location = New System.Drawing.Point(9, 44)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(127, 17)
        Me.rb6.TabIndex = 586
        Me.rb6.Text = "Orden Alfabético"
        Me.rb6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.CausesValidation = False
        Me.rb5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb5.ForeColor = System.Drawing.Color.DarkViolet
        Me.rb5.Location = New System.Drawing.Point(9, 25)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(127, 17)
        Me.rb5.TabIndex = 586
        Me.rb5.Text = "Orden Original"
        Me.rb5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.CausesValidation = False
        Me.rb4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb4.ForeColor = System.Drawing.Color.DarkViolet
        Me.rb4.Location = New System.Drawing.Point(9, 101)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(127, 17)
        Me.rb4.TabIndex = 586
        Me.rb4.Text = "Por Categoria"
        Me.rb4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.CausesValidation = False
        Me.rb3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb3.ForeColor = System.Drawing.Color.DarkViolet
        Me.rb3.Location = New System.Drawing.Point(9, 82)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(127, 17)
        Me.rb3.TabIndex = 586
        Me.rb3.Text = "Por Proyecto"
        Me.rb3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(95, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Sorteo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.mTime)
        Me.GroupBox1.Controls.Add(Me.rbt2)
        Me.GroupBox1.Controls.Add(Me.rbt1)
        Me.GroupBox1.Location = New System.Drawing.Point(742, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 58)
        Me.GroupBox1.TabIndex = 595
        Me.GroupBox1.TabStop = False
        '
        'mTime
        '
        Me.mTime.BackColor = System.Drawing.Color.LemonChiffon
        Me.mTime.Enabled = False
        Me.mTime.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.mTime.Location = New System.Drawing.Point(164, 11)
        Me.mTime.Mask = "####"
        Me.mTime.Name = "mTime"
        Me.mTime.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mTime.ShortcutsEnabled = False
        Me.mTime.Size = New System.Drawing.Size(34, 20)
        Me.mTime.TabIndex = 589
        Me.mTime.TabStop = False
        Me.mTime.Tag = ""
        Me.mTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTime.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mTime.ValidatingType = GetType(Date)
        '
        'rbt2
        '
        Me.rbt2.CausesValidation = False
        Me.rbt2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbt2.Checked = True
        Me.rbt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt2.ForeColor = System.Drawing.Color.DeepPink
        Me.rbt2.Location = New System.Drawing.Point(115, 32)
        Me.rbt2.Name = "rbt2"
        Me.rbt2.Size = New System.Drawing.Size(43, 22)
        Me.rbt2.TabIndex = 586
        Me.rbt2.TabStop = True
        Me.rbt2.Text = "No"
        Me.rbt2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbt2.UseVisualStyleBackColor = True
        '
        'rbt1
        '
        Me.rbt1.CausesValidation = False
        Me.rbt1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt1.ForeColor = System.Drawing.Color.DeepPink
        Me.rbt1.Location = New System.Drawing.Point(0, 5)
        Me.rbt1.Name = "rbt1"
        Me.rbt1.Size = New System.Drawing.Size(158, 30)
        Me.rbt1.TabIndex = 586
        Me.rbt1.Text = "Imprimir con Delay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Trate primero con 100)"
        Me.rbt1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbt1.UseVisualStyleBackColor = True
        '
        'ck2
        '
        Me.ck2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.ForeColor = System.Drawing.Color.DeepPink
        Me.ck2.Location = New System.Drawing.Point(166, 540)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(509, 39)
        Me.ck2.TabIndex = 594
        Me.ck2.TabStop = False
        Me.ck2.Text = "Sin marcar muestra los Empleados sin dirección de Email al final." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Marc" & _
            "ado salta esos empleados sin avisar"
        Me.ck2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.ForeColor = System.Drawing.Color.Crimson
        Me.ck1.Location = New System.Drawing.Point(278, 510)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(352, 22)
        Me.ck1.TabIndex = 594
        Me.ck1.TabStop = False
        Me.ck1.Text = "Imprimir un sólo Comprobante por Página"
        Me.ck1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck1.UseVisualStyleBackColor = True
        Me.ck1.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkOrange
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(737, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(235, 21)
        Me.Label6.TabIndex = 583
        Me.Label6.Text = "Terminar con el Contratado"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkOrange
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(490, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 21)
        Me.Label1.TabIndex = 583
        Me.Label1.Text = "Comenzar con el Contratado"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub5
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance1
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance15.BackColorDisabled = System.Drawing.Color.Silver
        Appearance15.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance15.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub5.HotTrackAppearance = Appearance15
        Me.ub5.Location = New System.Drawing.Point(681, 544)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(97, 30)
        Me.ub5.TabIndex = 582
        Me.ub5.TabStop = False
        Me.ub5.Text = "Enviar por Email"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub5.Visible = False
        Me.ub5.WrapText = False
        '
        'ub1
        '
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Yellow
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance2
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance16.BackColorDisabled = System.Drawing.Color.Silver
        Appearance16.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance16.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub1.HotTrackAppearance = Appearance16
        Me.ub1.Location = New System.Drawing.Point(635, 506)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(127, 30)
        Me.ub1.TabIndex = 582
        Me.ub1.TabStop = False
        Me.ub1.Text = "Mostrar PDF Cheques"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'ub2
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance3
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance17.BackColorDisabled = System.Drawing.Color.Silver
        Appearance17.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub2.HotTrackAppearance = Appearance17
        Me.ub2.Location = New System.Drawing.Point(773, 506)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(195, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Configurar Cheques/Comprobantes"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label3.Location = New System.Drawing.Point(2, 493)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(988, 7)
        Me.Label3.TabIndex = 569
        '
        'ListBox4
        '
        Me.ListBox4.AllowDrop = True
        Me.ListBox4.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox4.CausesValidation = False
        Me.ListBox4.ColumnWidth = 120
        Me.ListBox4.Location = New System.Drawing.Point(287, 363)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(185, 121)
        Me.ListBox4.TabIndex = 0
        Me.ListBox4.TabStop = False
        Me.ListBox4.UseTabStops = False
        Me.ListBox4.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox3.CausesValidation = False
        Me.ListBox3.ColumnWidth = 120
        Me.ListBox3.Location = New System.Drawing.Point(737, 157)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(236, 329)
        Me.ListBox3.TabIndex = 0
        Me.ListBox3.TabStop = False
        Me.ListBox3.UseTabStops = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox2.CausesValidation = False
        Me.ListBox2.ColumnWidth = 120
        Me.ListBox2.Location = New System.Drawing.Point(490, 157)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(236, 329)
        Me.ListBox2.TabIndex = 0
        Me.ListBox2.TabStop = False
        Me.ListBox2.UseTabStops = False
        '
        'tbCodigoS
        '
        Me.tbCodigoS.BackColor = System.Drawing.Color.AliceBlue
        Me.tbCodigoS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodigoS.Location = New System.Drawing.Point(490, 113)
        Me.tbCodigoS.MaxLength = 50
        Me.tbCodigoS.Name = "tbCodigoS"
        Me.tbCodigoS.Size = New System.Drawing.Size(235, 20)
        Me.tbCodigoS.TabIndex = 0
        Me.tbCodigoS.Tag = "Entre el Código para Buscar al Contratado"
        '
        'mbFecha
        '
        Me.mbFecha.BackColor = System.Drawing.Color.LemonChiffon
        Me.mbFecha.Location = New System.Drawing.Point(499, 64)
        Me.mbFecha.Mask = "00/00/0000"
        Me.mbFecha.Name = "mbFecha"
        Me.mbFecha.Size = New System.Drawing.Size(72, 20)
        Me.mbFecha.TabIndex = 589
        Me.mbFecha.TabStop = False
        Me.mbFecha.Tag = " Entre la fecha así: Día, Mes y Año "
        Me.mbFecha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mbFecha.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mbFecha.ValidatingType = GetType(Date)
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox1.CausesValidation = False
        Me.ListBox1.ColumnWidth = 70
        Me.ListBox1.Location = New System.Drawing.Point(9, 88)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(268, 394)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.tbUCk)
        Me.Panel3.Controls.Add(Me.mNumCk)
        Me.Panel3.Location = New System.Drawing.Point(493, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(339, 52)
        Me.Panel3.TabIndex = 593
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(77, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(248, 20)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Primer número de Cheque a Imprimir"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(77, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(210, 20)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Número más reciente utilizado"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbUCk
        '
        Me.tbUCk.BackColor = System.Drawing.Color.LightPink
        Me.tbUCk.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbUCk.Location = New System.Drawing.Point(4, 30)
        Me.tbUCk.MaxLength = 50
        Me.tbUCk.Name = "tbUCk"
        Me.tbUCk.Size = New System.Drawing.Size(72, 20)
        Me.tbUCk.TabIndex = 0
        Me.tbUCk.TabStop = False
        Me.tbUCk.Tag = "Entre el Código para Buscar al Contratado"
        Me.tbUCk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mNumCk
        '
        Me.mNumCk.BackColor = System.Drawing.Color.LemonChiffon
        Me.mNumCk.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.mNumCk.Location = New System.Drawing.Point(4, 7)
        Me.mNumCk.Mask = "##########"
        Me.mNumCk.Name = "mNumCk"
        Me.mNumCk.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mNumCk.ShortcutsEnabled = False
        Me.mNumCk.Size = New System.Drawing.Size(72, 20)
        Me.mNumCk.TabIndex = 589
        Me.mNumCk.TabStop = False
        Me.mNumCk.Tag = ""
        Me.mNumCk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mNumCk.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mNumCk.ValidatingType = GetType(Date)
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label23.Location = New System.Drawing.Point(313, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(159, 31)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Escoja Tipo Sorteo y qué" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "debe incluir la impresión"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbExplic
        '
        Me.lbExplic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbExplic.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.lbExplic.Location = New System.Drawing.Point(9, 68)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(268, 17)
        Me.lbExplic.TabIndex = 11
        Me.lbExplic.Text = "Un Click sobre la fecha de Pagos"
        Me.lbExplic.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ub4
        '
        Appearance4.BackColor = System.Drawing.Color.LightGreen
        Appearance4.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance4.BackColorDisabled = System.Drawing.Color.DarkGray
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance4
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ub4.Location = New System.Drawing.Point(737, 80)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(93, 30)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = False
        Me.ub4.Text = "Escoger Todos"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.WrapText = False
        '
        'ub8
        '
        Appearance5.BackColor = System.Drawing.Color.LightGreen
        Appearance5.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance5.BackColorDisabled = System.Drawing.Color.DarkGray
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance5
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ub8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub8.Location = New System.Drawing.Point(874, 548)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(97, 30)
        Me.ub8.TabIndex = 582
        Me.ub8.TabStop = False
        Me.ub8.Text = "Cerrar Forma"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub8.WrapText = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkOrchid
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Location = New System.Drawing.Point(490, 92)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 18)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Buscar Empleado"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(574, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 18)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Fecha de Impresión"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ub3
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance6
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance22.BackColorDisabled = System.Drawing.Color.Silver
        Appearance22.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance22.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub3.HotTrackAppearance = Appearance22
        Me.ub3.Location = New System.Drawing.Point(746, 9)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(151, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Reset para Cheques"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub3.WrapText = False
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 731.0R
        Me.ReSize1.InitialHostContainerWidth = 995.0R
        Me.ReSize1.Tag = Nothing
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.DeepPink
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Location = New System.Drawing.Point(632, 664)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(364, 591)
        Me.Panel6.TabIndex = 612
        Me.Panel6.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.ub10)
        Me.Panel7.Controls.Add(Me.ub09)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.ListBox5)
        Me.Panel7.Location = New System.Drawing.Point(4, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(355, 578)
        Me.Panel7.TabIndex = 612
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label21.Location = New System.Drawing.Point(4, 519)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(340, 2)
        Me.Label21.TabIndex = 616
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label19.Location = New System.Drawing.Point(3, 58)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(340, 2)
        Me.Label19.TabIndex = 616
        '
        'ub10
        '
        Appearance7.BackColor = System.Drawing.Color.Gold
        Appearance7.BackColor2 = System.Drawing.Color.Yellow
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub10.Appearance = Appearance7
        Me.ub10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance32.BackColorDisabled = System.Drawing.Color.Silver
        Appearance32.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance32.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub10.HotTrackAppearance = Appearance32
        Me.ub10.Location = New System.Drawing.Point(262, 540)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(81, 26)
        Me.ub10.TabIndex = 611
        Me.ub10.TabStop = False
        Me.ub10.Text = "Salir"
        Me.ub10.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub10.WrapText = False
        '
        'ub09
        '
        Appearance8.BackColor = System.Drawing.Color.Gold
        Appearance8.BackColor2 = System.Drawing.Color.Yellow
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub09.Appearance = Appearance8
        Me.ub09.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub09.HotTrackAppearance = Appearance9
        Me.ub09.Location = New System.Drawing.Point(172, 540)
        Me.ub09.Name = "ub09"
        Me.ub09.Size = New System.Drawing.Size(81, 26)
        Me.ub09.TabIndex = 611
        Me.ub09.TabStop = False
        Me.ub09.Text = "Imprimir"
        Me.ub09.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub09.WrapText = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Crimson
        Me.Label20.Location = New System.Drawing.Point(5, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(338, 45)
        Me.Label20.TabIndex = 592
        Me.Label20.Text = "Código de Empleados que no tienen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dirección de Email en su Récord "
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox5
        '
        Me.ListBox5.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox5.CausesValidation = False
        Me.ListBox5.ColumnWidth = 70
        Me.ListBox5.Location = New System.Drawing.Point(23, 78)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(302, 420)
        Me.ListBox5.TabIndex = 0
        Me.ListBox5.TabStop = False
        Me.ListBox5.UseTabStops = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Location = New System.Drawing.Point(11, 657)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(580, 376)
        Me.Panel5.TabIndex = 613
        Me.Panel5.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ProgressBar1)
        Me.Panel4.Controls.Add(Me.tbSubject)
        Me.Panel4.Controls.Add(Me.tbEmailFrom)
        Me.Panel4.Controls.Add(Me.RichTextBox1)
        Me.Panel4.Controls.Add(Me.ub7)
        Me.Panel4.Controls.Add(Me.ub6)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Location = New System.Drawing.Point(4, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(569, 362)
        Me.Panel4.TabIndex = 612
        '
        'ProgressBar1
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.Appearance = Appearance10
        Me.ProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.FillAppearance = Appearance20
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 330)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(423, 19)
        Me.ProgressBar1.TabIndex = 615
        Me.ProgressBar1.Text = "[Formatted]"
        Me.ProgressBar1.Visible = False
        '
        'tbSubject
        '
        Me.tbSubject.Location = New System.Drawing.Point(119, 82)
        Me.tbSubject.Name = "tbSubject"
        Me.tbSubject.Size = New System.Drawing.Size(235, 20)
        Me.tbSubject.TabIndex = 613
        Me.tbSubject.Text = "Comprobante de Nómina"
        '
        'tbEmailFrom
        '
        Me.tbEmailFrom.Location = New System.Drawing.Point(119, 35)
        Me.tbEmailFrom.Name = "tbEmailFrom"
        Me.tbEmailFrom.Size = New System.Drawing.Size(235, 20)
        Me.tbEmailFrom.TabIndex = 612
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(15, 125)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(535, 160)
        Me.RichTextBox1.TabIndex = 614
        Me.RichTextBox1.Text = ""
        '
        'ub7
        '
        Appearance11.BackColor = System.Drawing.Color.Gold
        Appearance11.BackColor2 = System.Drawing.Color.Yellow
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance11
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance25.BackColorDisabled = System.Drawing.Color.Silver
        Appearance25.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance25.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub7.HotTrackAppearance = Appearance25
        Me.ub7.Location = New System.Drawing.Point(468, 329)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(81, 26)
        Me.ub7.TabIndex = 611
        Me.ub7.TabStop = False
        Me.ub7.Text = "Salir"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub7.WrapText = False
        '
        'ub6
        '
        Appearance12.BackColor = System.Drawing.Color.Gold
        Appearance12.BackColor2 = System.Drawing.Color.Yellow
        Appearance12.BackColorDisabled = System.Drawing.Color.Silver
        Appearance12.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance12
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance13.BackColorDisabled = System.Drawing.Color.Silver
        Appearance13.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.PlusDark
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.SmallCheckerBoard
        Me.ub6.HotTrackAppearance = Appearance13
        Me.ub6.Location = New System.Drawing.Point(468, 298)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(81, 26)
        Me.ub6.TabIndex = 611
        Me.ub6.TabStop = False
        Me.ub6.Text = "Enviar Ahora"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.WrapText = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 592
        Me.Label5.Text = "Tema (Subject):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Crimson
        Me.Label11.Location = New System.Drawing.Point(3, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(227, 20)
        Me.Label11.TabIndex = 592
        Me.Label11.Text = "Enviar Talonarios por Email"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 13)
        Me.Label13.TabIndex = 592
        Me.Label13.Text = "Email de (From):"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Crimson
        Me.Label18.Location = New System.Drawing.Point(122, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(422, 13)
        Me.Label18.TabIndex = 592
        Me.Label18.Text = "^^Puede entrar su Email Default en el menú de Agregar/Editar Compañía"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(360, 86)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 13)
        Me.Label22.TabIndex = 592
        Me.Label22.Text = "<< Puede Cambiar el Texto"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(357, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(161, 13)
        Me.Label17.TabIndex = 592
        Me.Label17.Text = "<< Entre su Email por favor"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label14.Location = New System.Drawing.Point(16, 303)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 592
        Me.Label14.Text = "Nota:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(55, 303)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(385, 13)
        Me.Label15.TabIndex = 592
        Me.Label15.Text = "Todos los Empleados que incluya tienen que tener Direccion Email"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(14, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(157, 13)
        Me.Label16.TabIndex = 592
        Me.Label16.Text = "Entre el Mensaje del Email"
        '
        'ImprimirCkComp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(995, 731)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "ImprimirCkComp"
        Me.ShowInTaskbar = False
        Me.Text = "Imprimir Cheques o Comprobantes"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents tbCodigoS As System.Windows.Forms.TextBox
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mbFecha As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbUCk As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbd1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbd2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbd4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbd3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents mNumCk As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents rbt1 As System.Windows.Forms.RadioButton
    Friend WithEvents mTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ub10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub09 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents tbSubject As System.Windows.Forms.TextBox
    Friend WithEvents tbEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
