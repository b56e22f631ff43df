<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Contrasena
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
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contrasena))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.up1 = New Infragistics.Win.Misc.UltraPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbCsna1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbMsjAbajo = New System.Windows.Forms.Label()
        Me.lbCsna1 = New System.Windows.Forms.Label()
        Me.up2 = New Infragistics.Win.Misc.UltraPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tbCsna4 = New System.Windows.Forms.TextBox()
        Me.tbCsna3 = New System.Windows.Forms.TextBox()
        Me.tbCsna2 = New System.Windows.Forms.TextBox()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.lbCsna4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbCsna3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbCsna2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.up3 = New Infragistics.Win.Misc.UltraPanel()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.up1.ClientArea.SuspendLayout()
        Me.up1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.up2.ClientArea.SuspendLayout()
        Me.up2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.up3.ClientArea.SuspendLayout()
        Me.up3.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGridBagLayoutPanel1
        '
        Me.UltraGridBagLayoutPanel1.Location = New System.Drawing.Point(347, 513)
        Me.UltraGridBagLayoutPanel1.Name = "UltraGridBagLayoutPanel1"
        Me.UltraGridBagLayoutPanel1.Size = New System.Drawing.Size(52, 33)
        Me.UltraGridBagLayoutPanel1.TabIndex = 585
        '
        'ub1
        '
        Appearance46.BackColor = System.Drawing.Color.Gold
        Appearance46.BackColor2 = System.Drawing.Color.Yellow
        Appearance46.BackColorDisabled = System.Drawing.Color.Silver
        Appearance46.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance46
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance48.BackColorDisabled = System.Drawing.Color.Silver
        Appearance48.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop40Percent
        Appearance48.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub1.HotTrackAppearance = Appearance48
        Me.ub1.Location = New System.Drawing.Point(451, 210)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(43, 22)
        Me.ub1.TabIndex = 582
        Me.ub1.TabStop = False
        Me.ub1.Text = "Salir"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Crimson
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(11, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(475, 24)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Módulo para Contraseña (password)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'up1
        '
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop40Percent
        Me.up1.Appearance = Appearance53
        Me.up1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '
        'up1.ClientArea
        '
        Me.up1.ClientArea.Controls.Add(Me.PictureBox2)
        Me.up1.ClientArea.Controls.Add(Me.ub3)
        Me.up1.ClientArea.Controls.Add(Me.Label4)
        Me.up1.ClientArea.Controls.Add(Me.tbCsna1)
        Me.up1.ClientArea.Controls.Add(Me.ub1)
        Me.up1.ClientArea.Controls.Add(Me.Label3)
        Me.up1.ClientArea.Controls.Add(Me.lbMsjAbajo)
        Me.up1.ClientArea.Controls.Add(Me.lbCsna1)
        Me.up1.ClientArea.Controls.Add(Me.Label7)
        Me.up1.Location = New System.Drawing.Point(3, 25)
        Me.up1.Name = "up1"
        Me.up1.Size = New System.Drawing.Size(504, 257)
        Me.up1.TabIndex = 591
        Me.up1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(310, 81)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 17)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1824
        Me.PictureBox2.TabStop = False
        '
        'ub3
        '
        Appearance7.BackColor = System.Drawing.Color.LightGreen
        Appearance7.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance7
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ub3.Location = New System.Drawing.Point(4, 200)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(75, 38)
        Me.ub3.TabIndex = 592
        Me.ub3.TabStop = False
        Me.ub3.Text = "Olvidé la Contraseña"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(123, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(251, 17)
        Me.Label4.TabIndex = 583
        Me.Label4.Text = "Utilice Enter en los encasillados"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbCsna1
        '
        Me.tbCsna1.BackColor = System.Drawing.Color.Khaki
        Me.tbCsna1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCsna1.Location = New System.Drawing.Point(173, 75)
        Me.tbCsna1.MaxLength = 16
        Me.tbCsna1.Name = "tbCsna1"
        Me.tbCsna1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbCsna1.Size = New System.Drawing.Size(127, 26)
        Me.tbCsna1.TabIndex = 0
        Me.tbCsna1.Tag = "Entre la Contraseña"
        Me.tbCsna1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbCsna1.WordWrap = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(344, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 22)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "< 16 Caracteres Máximo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbMsjAbajo
        '
        Me.lbMsjAbajo.BackColor = System.Drawing.Color.Transparent
        Me.lbMsjAbajo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMsjAbajo.ForeColor = System.Drawing.Color.Black
        Me.lbMsjAbajo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbMsjAbajo.Location = New System.Drawing.Point(105, 119)
        Me.lbMsjAbajo.Name = "lbMsjAbajo"
        Me.lbMsjAbajo.Size = New System.Drawing.Size(286, 62)
        Me.lbMsjAbajo.TabIndex = 9
        Me.lbMsjAbajo.Text = "Click arriba y entre la Contraseña" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "registrada originalmente, para pod" & _
            "er " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tener acceso a este programa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lbMsjAbajo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCsna1
        '
        Me.lbCsna1.BackColor = System.Drawing.Color.Transparent
        Me.lbCsna1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCsna1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbCsna1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCsna1.Location = New System.Drawing.Point(5, 77)
        Me.lbCsna1.Name = "lbCsna1"
        Me.lbCsna1.Size = New System.Drawing.Size(162, 22)
        Me.lbCsna1.TabIndex = 9
        Me.lbCsna1.Text = "Entre la Contraseña"
        Me.lbCsna1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'up2
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop40Percent
        Me.up2.Appearance = Appearance2
        Me.up2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '
        'up2.ClientArea
        '
        Me.up2.ClientArea.Controls.Add(Me.PictureBox1)
        Me.up2.ClientArea.Controls.Add(Me.tbCsna4)
        Me.up2.ClientArea.Controls.Add(Me.tbCsna3)
        Me.up2.ClientArea.Controls.Add(Me.tbCsna2)
        Me.up2.ClientArea.Controls.Add(Me.ub2)
        Me.up2.ClientArea.Controls.Add(Me.lbCsna4)
        Me.up2.ClientArea.Controls.Add(Me.Label1)
        Me.up2.ClientArea.Controls.Add(Me.Label2)
        Me.up2.ClientArea.Controls.Add(Me.lbCsna3)
        Me.up2.ClientArea.Controls.Add(Me.Label5)
        Me.up2.ClientArea.Controls.Add(Me.lbCsna2)
        Me.up2.ClientArea.Controls.Add(Me.Label8)
        Me.up2.Location = New System.Drawing.Point(451, 170)
        Me.up2.Name = "up2"
        Me.up2.Size = New System.Drawing.Size(504, 257)
        Me.up2.TabIndex = 591
        Me.up2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(326, 79)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1823
        Me.PictureBox1.TabStop = False
        '
        'tbCsna4
        '
        Me.tbCsna4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tbCsna4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCsna4.Location = New System.Drawing.Point(181, 139)
        Me.tbCsna4.MaxLength = 16
        Me.tbCsna4.Name = "tbCsna4"
        Me.tbCsna4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbCsna4.Size = New System.Drawing.Size(142, 26)
        Me.tbCsna4.TabIndex = 2
        Me.tbCsna4.TabStop = False
        Me.tbCsna4.Tag = "Entre la Contraseña"
        Me.tbCsna4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbCsna4.Visible = False
        Me.tbCsna4.WordWrap = False
        '
        'tbCsna3
        '
        Me.tbCsna3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tbCsna3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCsna3.Location = New System.Drawing.Point(181, 107)
        Me.tbCsna3.MaxLength = 16
        Me.tbCsna3.Name = "tbCsna3"
        Me.tbCsna3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbCsna3.Size = New System.Drawing.Size(142, 26)
        Me.tbCsna3.TabIndex = 1
        Me.tbCsna3.TabStop = False
        Me.tbCsna3.Tag = "Entre la Contraseña"
        Me.tbCsna3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbCsna3.WordWrap = False
        '
        'tbCsna2
        '
        Me.tbCsna2.BackColor = System.Drawing.Color.Khaki
        Me.tbCsna2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCsna2.Location = New System.Drawing.Point(181, 75)
        Me.tbCsna2.MaxLength = 16
        Me.tbCsna2.Name = "tbCsna2"
        Me.tbCsna2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbCsna2.Size = New System.Drawing.Size(142, 26)
        Me.tbCsna2.TabIndex = 0
        Me.tbCsna2.Tag = "Entre la Contraseña"
        Me.tbCsna2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbCsna2.WordWrap = False
        '
        'ub2
        '
        Appearance8.BackColor = System.Drawing.Color.Gold
        Appearance8.BackColor2 = System.Drawing.Color.Yellow
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance8
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop40Percent
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance9
        Me.ub2.Location = New System.Drawing.Point(451, 210)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(43, 22)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Salir"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub2.WrapText = False
        '
        'lbCsna4
        '
        Me.lbCsna4.BackColor = System.Drawing.Color.Transparent
        Me.lbCsna4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCsna4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbCsna4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCsna4.Location = New System.Drawing.Point(13, 141)
        Me.lbCsna4.Name = "lbCsna4"
        Me.lbCsna4.Size = New System.Drawing.Size(162, 22)
        Me.lbCsna4.TabIndex = 9
        Me.lbCsna4.Text = "Repita la Contraseña"
        Me.lbCsna4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCsna4.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(76, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 22)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Utilice ENTER para pasar los encasillados"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(353, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 22)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "< 16 Caracteres Máximo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCsna3
        '
        Me.lbCsna3.BackColor = System.Drawing.Color.Transparent
        Me.lbCsna3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCsna3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbCsna3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCsna3.Location = New System.Drawing.Point(13, 109)
        Me.lbCsna3.Name = "lbCsna3"
        Me.lbCsna3.Size = New System.Drawing.Size(162, 22)
        Me.lbCsna3.TabIndex = 9
        Me.lbCsna3.Text = "Nueva Contraseña"
        Me.lbCsna3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(7, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(372, 38)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Para eliminar la contraseña, entre la contraseña original" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y luego la segun" & _
            "da vez deje en blanco y presione ENTER"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCsna2
        '
        Me.lbCsna2.BackColor = System.Drawing.Color.Transparent
        Me.lbCsna2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCsna2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbCsna2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCsna2.Location = New System.Drawing.Point(13, 77)
        Me.lbCsna2.Name = "lbCsna2"
        Me.lbCsna2.Size = New System.Drawing.Size(162, 22)
        Me.lbCsna2.TabIndex = 9
        Me.lbCsna2.Text = "Contraseña Original"
        Me.lbCsna2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Crimson
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(6, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(475, 33)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Módulo para Contraseña (password)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'up3
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop40Percent
        Me.up3.Appearance = Appearance5
        Me.up3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '
        'up3.ClientArea
        '
        Me.up3.ClientArea.Controls.Add(Me.ub4)
        Me.up3.ClientArea.Controls.Add(Me.Label17)
        Me.up3.ClientArea.Controls.Add(Me.Label18)
        Me.up3.ClientArea.Controls.Add(Me.Label19)
        Me.up3.Location = New System.Drawing.Point(466, 4)
        Me.up3.Name = "up3"
        Me.up3.Size = New System.Drawing.Size(504, 257)
        Me.up3.TabIndex = 591
        Me.up3.Visible = False
        '
        'ub4
        '
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.BackColor2 = System.Drawing.Color.Yellow
        Appearance10.BackColorDisabled = System.Drawing.Color.Silver
        Appearance10.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance10
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop40Percent
        Appearance11.BackHatchStyle = Infragistics.Win.BackHatchStyle.DarkUpwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance11
        Me.ub4.Location = New System.Drawing.Point(434, 220)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(43, 22)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = False
        Me.ub4.Text = "Salir"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.WrapText = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(60, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(395, 108)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(52, 154)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(410, 63)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Crimson
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(20, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(475, 24)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Rescatar la Contraseña (password)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Contrasena
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCoral
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(511, 267)
        Me.ControlBox = False
        Me.Controls.Add(Me.up2)
        Me.Controls.Add(Me.up1)
        Me.Controls.Add(Me.up3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Contrasena"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.up1.ClientArea.ResumeLayout(False)
        Me.up1.ClientArea.PerformLayout()
        Me.up1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.up2.ClientArea.ResumeLayout(False)
        Me.up2.ClientArea.PerformLayout()
        Me.up2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.up3.ClientArea.ResumeLayout(False)
        Me.up3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGridBagLayoutPanel1 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents up1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents tbCsna1 As System.Windows.Forms.TextBox
    Friend WithEvents lbMsjAbajo As System.Windows.Forms.Label
    Friend WithEvents lbCsna1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents up2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents tbCsna4 As System.Windows.Forms.TextBox
    Friend WithEvents tbCsna3 As System.Windows.Forms.TextBox
    Friend WithEvents tbCsna2 As System.Windows.Forms.TextBox
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbCsna4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbCsna3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbCsna2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents up3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
