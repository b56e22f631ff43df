<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatosEsp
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbNom = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbNomPatr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbSSPatr = New System.Windows.Forms.TextBox()
        Me.ckCProp = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbDir1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbDir2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbMun = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbPais = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbZip = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tbTel = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbPTIN = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbReg = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbPPrac = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbPers = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbPerTel = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbPerExt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbPerFax = New System.Windows.Forms.TextBox()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 14)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(480, 36)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Datos del Preparador / Especialista"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nombre del preparador:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbNom
        '
        Me.tbNom.Location = New System.Drawing.Point(208, 64)
        Me.tbNom.MaxLength = 60
        Me.tbNom.Name = "tbNom"
        Me.tbNom.Size = New System.Drawing.Size(280, 20)
        Me.tbNom.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nombre de la firma:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbNomPatr
        '
        Me.tbNomPatr.Location = New System.Drawing.Point(208, 90)
        Me.tbNomPatr.MaxLength = 30
        Me.tbNomPatr.Name = "tbNomPatr"
        Me.tbNomPatr.Size = New System.Drawing.Size(280, 20)
        Me.tbNomPatr.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Núm. patronal (EIN) de la firma:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbSSPatr
        '
        Me.tbSSPatr.Location = New System.Drawing.Point(208, 116)
        Me.tbSSPatr.MaxLength = 10
        Me.tbSSPatr.Name = "tbSSPatr"
        Me.tbSSPatr.Size = New System.Drawing.Size(280, 20)
        Me.tbSSPatr.TabIndex = 6
        '
        'ckCProp
        '
        Me.ckCProp.BackColor = System.Drawing.Color.Transparent
        Me.ckCProp.Location = New System.Drawing.Point(208, 142)
        Me.ckCProp.Name = "ckCProp"
        Me.ckCProp.Size = New System.Drawing.Size(280, 20)
        Me.ckCProp.TabIndex = 7
        Me.ckCProp.Text = "Preparador por cuenta propia"
        Me.ckCProp.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Dirección 1:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbDir1
        '
        Me.tbDir1.Location = New System.Drawing.Point(208, 168)
        Me.tbDir1.MaxLength = 40
        Me.tbDir1.Name = "tbDir1"
        Me.tbDir1.Size = New System.Drawing.Size(280, 20)
        Me.tbDir1.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Dirección 2:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbDir2
        '
        Me.tbDir2.Location = New System.Drawing.Point(208, 194)
        Me.tbDir2.MaxLength = 40
        Me.tbDir2.Name = "tbDir2"
        Me.tbDir2.Size = New System.Drawing.Size(280, 20)
        Me.tbDir2.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Municipio / Ciudad:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbMun
        '
        Me.tbMun.Location = New System.Drawing.Point(208, 220)
        Me.tbMun.MaxLength = 25
        Me.tbMun.Name = "tbMun"
        Me.tbMun.Size = New System.Drawing.Size(280, 20)
        Me.tbMun.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Estado:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPais
        '
        Me.tbPais.Location = New System.Drawing.Point(208, 246)
        Me.tbPais.MaxLength = 2
        Me.tbPais.Name = "tbPais"
        Me.tbPais.Size = New System.Drawing.Size(280, 20)
        Me.tbPais.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(12, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(190, 20)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Código postal:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbZip
        '
        Me.tbZip.Location = New System.Drawing.Point(208, 272)
        Me.tbZip.MaxLength = 10
        Me.tbZip.Name = "tbZip"
        Me.tbZip.Size = New System.Drawing.Size(280, 20)
        Me.tbZip.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(12, 298)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Teléfono:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbTel
        '
        Me.tbTel.Location = New System.Drawing.Point(208, 298)
        Me.tbTel.MaxLength = 14
        Me.tbTel.Name = "tbTel"
        Me.tbTel.Size = New System.Drawing.Size(280, 20)
        Me.tbTel.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(12, 324)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(190, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Email:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbEmail
        '
        Me.tbEmail.Location = New System.Drawing.Point(208, 324)
        Me.tbEmail.MaxLength = 60
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(280, 20)
        Me.tbEmail.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(12, 350)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(190, 20)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "PTIN:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPTIN
        '
        Me.tbPTIN.Location = New System.Drawing.Point(208, 350)
        Me.tbPTIN.MaxLength = 9
        Me.tbPTIN.Name = "tbPTIN"
        Me.tbPTIN.Size = New System.Drawing.Size(280, 20)
        Me.tbPTIN.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(12, 376)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(190, 20)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Núm. de registro (PIN):"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbReg
        '
        Me.tbReg.Location = New System.Drawing.Point(208, 376)
        Me.tbReg.MaxLength = 5
        Me.tbReg.Name = "tbReg"
        Me.tbReg.Size = New System.Drawing.Size(280, 20)
        Me.tbReg.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(12, 402)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(190, 20)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "PIN del practicante:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPPrac
        '
        Me.tbPPrac.Location = New System.Drawing.Point(208, 402)
        Me.tbPPrac.MaxLength = 5
        Me.tbPPrac.Name = "tbPPrac"
        Me.tbPPrac.Size = New System.Drawing.Size(280, 20)
        Me.tbPPrac.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(12, 428)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(190, 20)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Persona contacto:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPers
        '
        Me.tbPers.Location = New System.Drawing.Point(208, 428)
        Me.tbPers.MaxLength = 40
        Me.tbPers.Name = "tbPers"
        Me.tbPers.Size = New System.Drawing.Size(280, 20)
        Me.tbPers.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(12, 454)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(190, 20)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Teléfono contacto:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPerTel
        '
        Me.tbPerTel.Location = New System.Drawing.Point(208, 454)
        Me.tbPerTel.MaxLength = 14
        Me.tbPerTel.Name = "tbPerTel"
        Me.tbPerTel.Size = New System.Drawing.Size(280, 20)
        Me.tbPerTel.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(12, 480)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(190, 20)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Extensión:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPerExt
        '
        Me.tbPerExt.Location = New System.Drawing.Point(208, 480)
        Me.tbPerExt.MaxLength = 5
        Me.tbPerExt.Name = "tbPerExt"
        Me.tbPerExt.Size = New System.Drawing.Size(280, 20)
        Me.tbPerExt.TabIndex = 33
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(12, 506)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(190, 20)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Fax contacto:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbPerFax
        '
        Me.tbPerFax.Location = New System.Drawing.Point(208, 506)
        Me.tbPerFax.MaxLength = 14
        Me.tbPerFax.Name = "tbPerFax"
        Me.tbPerFax.Size = New System.Drawing.Size(280, 20)
        Me.tbPerFax.TabIndex = 35
        '
        'ub1
        '
        Appearance2.BackColor = System.Drawing.Color.GreenYellow
        Appearance2.BackColor2 = System.Drawing.Color.Green
        Appearance2.BackColorDisabled = System.Drawing.Color.DarkGray
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance2
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ub1.Location = New System.Drawing.Point(288, 544)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(96, 30)
        Me.ub1.TabIndex = 36
        Me.ub1.Text = "Grabar"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub2
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance3
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ub2.Location = New System.Drawing.Point(392, 544)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(96, 30)
        Me.ub2.TabIndex = 37
        Me.ub2.Text = "Cancelar"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel1
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.Bisque
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.GlassVertical2
        Me.UltraPanel1.Appearance = Appearance4
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbNom)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbNomPatr)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbSSPatr)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ckCProp)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbDir1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label5)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbDir2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label6)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbMun)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label7)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPais)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label8)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbZip)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label9)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbTel)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label10)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbEmail)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label11)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPTIN)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label12)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbReg)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label13)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPPrac)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label14)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPers)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label15)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPerTel)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label16)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPerExt)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label17)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbPerFax)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ub1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ub2)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(504, 588)
        Me.UltraPanel1.TabIndex = 0
        '
        'DatosEsp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ub2
        Me.ClientSize = New System.Drawing.Size(504, 588)
        Me.Controls.Add(Me.UltraPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DatosEsp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos del Especialista"
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbNom As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbNomPatr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbSSPatr As System.Windows.Forms.TextBox
    Friend WithEvents ckCProp As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbDir1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbDir2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbMun As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbPais As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbZip As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbTel As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbPTIN As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbReg As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbPPrac As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbPers As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbPerTel As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbPerExt As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tbPerFax As System.Windows.Forms.TextBox
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
End Class
