<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Administracion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label2 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim Label9 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Administracion))
        Dim UltraButtonAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButtonAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButtonAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButtonAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButtonAppearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButtonAppearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraButtonAppearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ub04 = New Infragistics.Win.Misc.UltraButton()
        Me.ub01 = New Infragistics.Win.Misc.UltraButton()
        Me.lblAdminName = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.tbCodigoS = New System.Windows.Forms.TextBox()
        Me.ck01 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ub03 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ub02 = New Infragistics.Win.Misc.UltraButton()
        Me.tbContrasena = New System.Windows.Forms.TextBox()
        Me.tbConfirmar = New System.Windows.Forms.TextBox()
        Me.tbUserName = New System.Windows.Forms.TextBox()
        Me.tbMUser = New System.Windows.Forms.TextBox()
        Me.ub05 = New Infragistics.Win.Misc.UltraButton()
        Me.ub06 = New Infragistics.Win.Misc.UltraButton()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.tbCompDisp = New System.Windows.Forms.TextBox()
        Me.ub07 = New Infragistics.Win.Misc.UltraButton()
        Me.clbCompanias = New System.Windows.Forms.CheckedListBox()
        Me.ck02 = New System.Windows.Forms.CheckBox()
        Me.ck03 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ck04 = New System.Windows.Forms.CheckBox()
        Me.ck05 = New System.Windows.Forms.CheckBox()
        Me.tbFullName = New System.Windows.Forms.TextBox()
        Label2 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label9 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Dim Label7 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Location = New System.Drawing.Point(18, 240)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(319, 24)
        Label2.TabIndex = 9
        Label2.Text = "Nombre de Usuario (username)"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(46, 274)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(291, 24)
        Label6.TabIndex = 9
        Label6.Text = "Contraseña (password)"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label9.Location = New System.Drawing.Point(227, 31)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(157, 15)
        Label9.TabIndex = 9
        Label9.Text = "<< Buscar Usuario"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(46, 309)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(291, 24)
        Label4.TabIndex = 9
        Label4.Text = "Confirmar Contraseña"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label5.Location = New System.Drawing.Point(18, 342)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(319, 24)
        Label5.TabIndex = 9
        Label5.Text = "Usuarios Disponibles"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(18, 382)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(319, 24)
        Label8.TabIndex = 9
        Label8.Text = "Compañías Disponibles"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label11.Location = New System.Drawing.Point(418, 417)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(319, 24)
        Label11.TabIndex = 9
        Label11.Text = "Permitir o Restringir"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Red
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(420, 448)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(157, 15)
        Label13.TabIndex = 9
        Label13.Text = "Marcado se Permite"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label39.Location = New System.Drawing.Point(14, 56)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(1154, 47)
        Me.Label39.TabIndex = 11
        Me.Label39.Text = "Pantalla para crear usuarios que pueden trabajar compañías de:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS Reference Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Location = New System.Drawing.Point(57, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(220, 28)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "ADMINISTRADOR"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label38.Location = New System.Drawing.Point(3, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1183, 7)
        Me.Label38.TabIndex = 569
        '
        'ub04
        '
        UltraButtonAppearance1.BackColor = System.Drawing.Color.MediumAquamarine
        UltraButtonAppearance1.BackColor2 = System.Drawing.Color.PowderBlue
        UltraButtonAppearance1.BackColorDisabled = System.Drawing.Color.DarkGray
        UltraButtonAppearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub04.Appearance = UltraButtonAppearance1
        Me.ub04.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub04.Location = New System.Drawing.Point(1015, 695)
        Me.ub04.Name = "ub04"
        Me.ub04.Size = New System.Drawing.Size(163, 48)
        Me.ub04.TabIndex = 589
        Me.ub04.TabStop = False
        Me.ub04.Text = "Pantalla Principal"
        Me.ub04.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub04.WrapText = False
        '
        'ub01
        '
        UltraButtonAppearance2.BackColor = System.Drawing.Color.LimeGreen
        UltraButtonAppearance2.BackColor2 = System.Drawing.Color.PowderBlue
        UltraButtonAppearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub01.Appearance = UltraButtonAppearance2
        Me.ub01.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub01.Location = New System.Drawing.Point(675, 694)
        Me.ub01.Name = "ub01"
        Me.ub01.Size = New System.Drawing.Size(163, 48)
        Me.ub01.TabIndex = 582
        Me.ub01.TabStop = False
        Me.ub01.Text = "Limpiar Pantalla"
        Me.ub01.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub01.WrapText = False
        '
        'lblAdminName
        '
        Me.lblAdminName.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdminName.ForeColor = System.Drawing.Color.Crimson
        Me.lblAdminName.Location = New System.Drawing.Point(14, 103)
        Me.lblAdminName.Name = "lblAdminName"
        Me.lblAdminName.Size = New System.Drawing.Size(1154, 47)
        Me.lblAdminName.TabIndex = 11
        Me.lblAdminName.Text = "Administrador Name"
        Me.lblAdminName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.ListBox1)
        Me.Panel3.Controls.Add(Me.tbCodigoS)
        Me.Panel3.Controls.Add(Label9)
        Me.Panel3.Location = New System.Drawing.Point(762, 162)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(393, 406)
        Me.Panel3.TabIndex = 583
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(7, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(377, 21)
        Me.Label3.TabIndex = 583
        Me.Label3.Text = "Listado de Usuarios"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ListBox1
        '
        Me.ListBox1.AllowDrop = True
        Me.ListBox1.BackColor = System.Drawing.Color.LightCyan
        Me.ListBox1.CausesValidation = False
        Me.ListBox1.ColumnWidth = 120
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(7, 51)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(377, 340)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'tbCodigoS
        '
        Me.tbCodigoS.BackColor = System.Drawing.Color.LightCyan
        Me.tbCodigoS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodigoS.Location = New System.Drawing.Point(7, 29)
        Me.tbCodigoS.MaxLength = 50
        Me.tbCodigoS.Name = "tbCodigoS"
        Me.tbCodigoS.Size = New System.Drawing.Size(219, 20)
        Me.tbCodigoS.TabIndex = 4
        Me.tbCodigoS.TabStop = False
        Me.tbCodigoS.Tag = "Entre el Código para Buscar al Contratado"
        '
        'ck01
        '
        Me.ck01.AutoSize = True
        Me.ck01.Checked = True
        Me.ck01.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ck01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck01.Location = New System.Drawing.Point(556, 242)
        Me.ck01.Name = "ck01"
        Me.ck01.Size = New System.Drawing.Size(71, 21)
        Me.ck01.TabIndex = 590
        Me.ck01.Text = "Activo"
        Me.ck01.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(552, 297)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1826
        Me.PictureBox1.TabStop = False
        '
        'ub03
        '
        UltraButtonAppearance3.BackColor = System.Drawing.Color.LimeGreen
        UltraButtonAppearance3.BackColor2 = System.Drawing.Color.PowderBlue
        UltraButtonAppearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub03.Appearance = UltraButtonAppearance3
        Me.ub03.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub03.Location = New System.Drawing.Point(844, 695)
        Me.ub03.Name = "ub03"
        Me.ub03.Size = New System.Drawing.Size(163, 48)
        Me.ub03.TabIndex = 582
        Me.ub03.TabStop = False
        Me.ub03.Text = "Cerrar el Programa"
        Me.ub03.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label1.Location = New System.Drawing.Point(7, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1183, 2)
        Me.Label1.TabIndex = 569
        '
        'ub02
        '
        UltraButtonAppearance4.BackColor = System.Drawing.Color.GreenYellow
        UltraButtonAppearance4.BackColor2 = System.Drawing.Color.PowderBlue
        UltraButtonAppearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub02.Appearance = UltraButtonAppearance4
        Me.ub02.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub02.Location = New System.Drawing.Point(415, 592)
        Me.ub02.Name = "ub02"
        Me.ub02.Size = New System.Drawing.Size(163, 48)
        Me.ub02.TabIndex = 582
        Me.ub02.TabStop = False
        Me.ub02.Text = "Procesar"
        Me.ub02.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbContrasena
        '
        Me.tbContrasena.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbContrasena.Location = New System.Drawing.Point(343, 275)
        Me.tbContrasena.Name = "tbContrasena"
        Me.tbContrasena.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbContrasena.Size = New System.Drawing.Size(203, 23)
        Me.tbContrasena.TabIndex = 2
        '
        'tbConfirmar
        '
        Me.tbConfirmar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbConfirmar.Location = New System.Drawing.Point(343, 310)
        Me.tbConfirmar.Name = "tbConfirmar"
        Me.tbConfirmar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbConfirmar.Size = New System.Drawing.Size(203, 23)
        Me.tbConfirmar.TabIndex = 3
        '
        'tbUserName
        '
        Me.tbUserName.BackColor = System.Drawing.SystemColors.Window
        Me.tbUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUserName.Location = New System.Drawing.Point(343, 241)
        Me.tbUserName.Name = "tbUserName"
        Me.tbUserName.ShortcutsEnabled = False
        Me.tbUserName.Size = New System.Drawing.Size(203, 23)
        Me.tbUserName.TabIndex = 1
        '
        'tbMUser
        '
        Me.tbMUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.tbMUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMUser.Location = New System.Drawing.Point(343, 343)
        Me.tbMUser.Name = "tbMUser"
        Me.tbMUser.ReadOnly = True
        Me.tbMUser.ShortcutsEnabled = False
        Me.tbMUser.Size = New System.Drawing.Size(34, 23)
        Me.tbMUser.TabIndex = 4
        Me.tbMUser.TabStop = False
        '
        'ub05
        '
        UltraButtonAppearance5.BackColor = System.Drawing.Color.Yellow
        UltraButtonAppearance5.BackColor2 = System.Drawing.Color.DarkSlateGray
        UltraButtonAppearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub05.Appearance = UltraButtonAppearance5
        Me.ub05.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub05.Location = New System.Drawing.Point(415, 711)
        Me.ub05.Name = "ub05"
        Me.ub05.Size = New System.Drawing.Size(185, 32)
        Me.ub05.TabIndex = 582
        Me.ub05.TabStop = False
        Me.ub05.Text = "Desactivar Login perpetuo"
        Me.ub05.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub06
        '
        UltraButtonAppearance6.BackColor = System.Drawing.Color.LimeGreen
        UltraButtonAppearance6.BackColor2 = System.Drawing.Color.PowderBlue
        UltraButtonAppearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub06.Appearance = UltraButtonAppearance6
        Me.ub06.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub06.Location = New System.Drawing.Point(655, 238)
        Me.ub06.Name = "ub06"
        Me.ub06.Size = New System.Drawing.Size(101, 28)
        Me.ub06.TabIndex = 582
        Me.ub06.TabStop = False
        Me.ub06.Text = "Borra Usuario"
        Me.ub06.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub06.Visible = False
        Me.ub06.WrapText = False
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 761.0R
        Me.ReSize1.InitialHostContainerWidth = 1190.0R
        Me.ReSize1.Tag = Nothing
        '
        'tbCompDisp
        '
        Me.tbCompDisp.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.tbCompDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCompDisp.Location = New System.Drawing.Point(343, 383)
        Me.tbCompDisp.Name = "tbCompDisp"
        Me.tbCompDisp.ReadOnly = True
        Me.tbCompDisp.ShortcutsEnabled = False
        Me.tbCompDisp.Size = New System.Drawing.Size(34, 23)
        Me.tbCompDisp.TabIndex = 5
        Me.tbCompDisp.TabStop = False
        '
        'ub07
        '
        UltraButtonAppearance7.BackColor = System.Drawing.Color.Yellow
        UltraButtonAppearance7.BackColor2 = System.Drawing.Color.DarkSlateGray
        UltraButtonAppearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        UltraButtonAppearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub07.Appearance = UltraButtonAppearance7
        Me.ub07.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ub07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ub07.Location = New System.Drawing.Point(383, 360)
        Me.ub07.Name = "ub07"
        Me.ub07.Size = New System.Drawing.Size(194, 32)
        Me.ub07.TabIndex = 582
        Me.ub07.TabStop = False
        Me.ub07.Text = "Ordenar Usuarios / Compañías"
        Me.ub07.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'clbCompanias
        '
        Me.clbCompanias.BackColor = System.Drawing.Color.WhiteSmoke
        Me.clbCompanias.CheckOnClick = True
        Me.clbCompanias.ForeColor = System.Drawing.Color.Black
        Me.clbCompanias.FormattingEnabled = True
        Me.clbCompanias.Location = New System.Drawing.Point(122, 424)
        Me.clbCompanias.Name = "clbCompanias"
        Me.clbCompanias.Size = New System.Drawing.Size(274, 319)
        Me.clbCompanias.TabIndex = 1827
        '
        'ck02
        '
        Me.ck02.AutoSize = True
        Me.ck02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck02.Location = New System.Drawing.Point(422, 466)
        Me.ck02.Name = "ck02"
        Me.ck02.Size = New System.Drawing.Size(259, 21)
        Me.ck02.TabIndex = 590
        Me.ck02.TabStop = False
        Me.ck02.Text = "Planillas Trimestrales y Anuales"
        Me.ck02.UseVisualStyleBackColor = True
        '
        'ck03
        '
        Me.ck03.AutoSize = True
        Me.ck03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck03.Location = New System.Drawing.Point(422, 520)
        Me.ck03.Name = "ck03"
        Me.ck03.Size = New System.Drawing.Size(230, 21)
        Me.ck03.TabIndex = 590
        Me.ck03.TabStop = False
        Me.ck03.Text = "Agregar y Editar Companias"
        Me.ck03.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label12.Location = New System.Drawing.Point(412, 442)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(325, 1)
        Me.Label12.TabIndex = 569
        '
        'ck04
        '
        Me.ck04.AutoSize = True
        Me.ck04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck04.Location = New System.Drawing.Point(423, 547)
        Me.ck04.Name = "ck04"
        Me.ck04.Size = New System.Drawing.Size(155, 21)
        Me.ck04.TabIndex = 590
        Me.ck04.TabStop = False
        Me.ck04.Text = "Backup y Restore"
        Me.ck04.UseVisualStyleBackColor = True
        '
        'ck05
        '
        Me.ck05.AutoSize = True
        Me.ck05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck05.Location = New System.Drawing.Point(422, 493)
        Me.ck05.Name = "ck05"
        Me.ck05.Size = New System.Drawing.Size(205, 21)
        Me.ck05.TabIndex = 590
        Me.ck05.TabStop = False
        Me.ck05.Text = "Preparar y Someter W2s"
        Me.ck05.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(18, 207)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(319, 24)
        Label7.TabIndex = 9
        Label7.Text = "Nombre Completo con Apellidos"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbFullName
        '
        Me.tbFullName.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.tbFullName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFullName.Location = New System.Drawing.Point(343, 208)
        Me.tbFullName.Name = "tbFullName"
        Me.tbFullName.ShortcutsEnabled = False
        Me.tbFullName.Size = New System.Drawing.Size(338, 23)
        Me.tbFullName.TabIndex = 0
        '
        'Administracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1190, 761)
        Me.Controls.Add(Me.clbCompanias)
        Me.Controls.Add(Me.tbConfirmar)
        Me.Controls.Add(Me.tbCompDisp)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.tbMUser)
        Me.Controls.Add(Me.tbFullName)
        Me.Controls.Add(Me.tbUserName)
        Me.Controls.Add(Me.tbContrasena)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ck05)
        Me.Controls.Add(Me.ck04)
        Me.Controls.Add(Me.ck03)
        Me.Controls.Add(Me.ck02)
        Me.Controls.Add(Me.ck01)
        Me.Controls.Add(Me.ub04)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ub02)
        Me.Controls.Add(Me.ub03)
        Me.Controls.Add(Me.ub07)
        Me.Controls.Add(Me.ub05)
        Me.Controls.Add(Me.ub06)
        Me.Controls.Add(Me.ub01)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblAdminName)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Administracion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblAdminName As System.Windows.Forms.Label
    Friend WithEvents ub04 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents tbCodigoS As System.Windows.Forms.TextBox
    Friend WithEvents ub01 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck01 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ub03 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ub02 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbContrasena As System.Windows.Forms.TextBox
    Friend WithEvents tbConfirmar As System.Windows.Forms.TextBox
    Friend WithEvents tbUserName As System.Windows.Forms.TextBox
    Friend WithEvents tbMUser As System.Windows.Forms.TextBox
    Friend WithEvents ub05 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub06 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents tbCompDisp As System.Windows.Forms.TextBox
    Friend WithEvents ub07 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents clbCompanias As System.Windows.Forms.CheckedListBox
    Friend WithEvents ck02 As System.Windows.Forms.CheckBox
    Friend WithEvents ck03 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ck04 As System.Windows.Forms.CheckBox
    Friend WithEvents ck05 As System.Windows.Forms.CheckBox
    Friend WithEvents tbFullName As System.Windows.Forms.TextBox
End Class
