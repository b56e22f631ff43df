<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConvertScr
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConvertScr))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ck01 = New System.Windows.Forms.CheckBox()
        Me.lbConvTer2 = New System.Windows.Forms.Label()
        Me.lbConvTer3 = New System.Windows.Forms.Label()
        Me.lbConvTer1 = New System.Windows.Forms.Label()
        Me.ProgressBar4 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ProgressBar3 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ProgressBar2 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UP2 = New Infragistics.Win.Misc.UltraPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbNombreUsar = New System.Windows.Forms.Label()
        Me.lbCompConvert = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel1.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.UP2.ClientArea.SuspendLayout
        Me.UP2.SuspendLayout
        Me.SuspendLayout
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.ProgressBar4)
        Me.Panel1.Controls.Add(Me.ProgressBar3)
        Me.Panel1.Controls.Add(Me.ProgressBar2)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.ub4)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(814, 385)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1022, 446)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Visible = false
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Location = New System.Drawing.Point(178, 252)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(660, 108)
        Me.Panel3.TabIndex = 585
        Me.Panel3.Visible = false
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = true
        Me.CheckBox1.Enabled = false
        Me.CheckBox1.Location = New System.Drawing.Point(578, 100)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.UseVisualStyleBackColor = true
        Me.CheckBox1.Visible = false
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(654, 52)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "PROCESANDO LA CONVERSION"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ck01)
        Me.Panel2.Controls.Add(Me.lbConvTer2)
        Me.Panel2.Controls.Add(Me.lbConvTer3)
        Me.Panel2.Controls.Add(Me.lbConvTer1)
        Me.Panel2.Location = New System.Drawing.Point(178, 233)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(660, 131)
        Me.Panel2.TabIndex = 585
        Me.Panel2.Visible = false
        '
        'ck01
        '
        Me.ck01.AutoSize = true
        Me.ck01.Enabled = false
        Me.ck01.Location = New System.Drawing.Point(578, 100)
        Me.ck01.Name = "ck01"
        Me.ck01.Size = New System.Drawing.Size(15, 14)
        Me.ck01.TabIndex = 2
        Me.ck01.UseVisualStyleBackColor = true
        '
        'lbConvTer2
        '
        Me.lbConvTer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbConvTer2.ForeColor = System.Drawing.Color.Black
        Me.lbConvTer2.Location = New System.Drawing.Point(3, 53)
        Me.lbConvTer2.Name = "lbConvTer2"
        Me.lbConvTer2.Size = New System.Drawing.Size(654, 20)
        Me.lbConvTer2.TabIndex = 1
        Me.lbConvTer2.Text = "Los Datos de Especiliastas deben ser entrados nuevamente"
        Me.lbConvTer2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbConvTer3
        '
        Me.lbConvTer3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbConvTer3.ForeColor = System.Drawing.Color.Black
        Me.lbConvTer3.Location = New System.Drawing.Point(3, 94)
        Me.lbConvTer3.Name = "lbConvTer3"
        Me.lbConvTer3.Size = New System.Drawing.Size(654, 20)
        Me.lbConvTer3.TabIndex = 1
        Me.lbConvTer3.Text = "Marque si desea abrir el archivo recién convertido"
        Me.lbConvTer3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbConvTer1
        '
        Me.lbConvTer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbConvTer1.ForeColor = System.Drawing.Color.Black
        Me.lbConvTer1.Location = New System.Drawing.Point(3, 15)
        Me.lbConvTer1.Name = "lbConvTer1"
        Me.lbConvTer1.Size = New System.Drawing.Size(654, 20)
        Me.lbConvTer1.TabIndex = 1
        Me.lbConvTer1.Text = "Conversión Terminada - Puntos Adicionales"
        Me.lbConvTer1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ProgressBar4
        '
        Me.ProgressBar4.Location = New System.Drawing.Point(21, 171)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(975, 17)
        Me.ProgressBar4.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.ProgressBar4.TabIndex = 584
        Me.ProgressBar4.Text = "[Formatted]"
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(21, 125)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(975, 17)
        Me.ProgressBar3.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.ProgressBar3.TabIndex = 584
        Me.ProgressBar3.Text = "[Formatted]"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(21, 77)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(975, 17)
        Me.ProgressBar2.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 584
        Me.ProgressBar2.Text = "[Formatted]"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(21, 30)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(975, 17)
        Me.ProgressBar1.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 584
        Me.ProgressBar1.Text = "[Formatted]"
        '
        'ub4
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalArrowWide
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance1
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.ub4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.WideUpwardDiagonal
        Me.ub4.HotTrackAppearance = Appearance2
        Me.ub4.Location = New System.Drawing.Point(449, 386)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(147, 39)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = false
        Me.ub4.Text = "Detener Conversión"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub4.WrapText = false
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(390, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(236, 17)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Convirtiendo Datos de Nóminas"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(382, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(253, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Convirtiendo Datos de Empleados"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label5.Location = New System.Drawing.Point(-12, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(1038, 2)
        Me.Label5.TabIndex = 575
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(395, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Convirtiendo Datos Generales"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(393, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Procesando Datos del Sistema"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ub2
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalArrowWide
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance3
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.WideUpwardDiagonal
        Me.ub2.HotTrackAppearance = Appearance4
        Me.ub2.Location = New System.Drawing.Point(498, 385)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(87, 30)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = false
        Me.ub2.Text = "Convertir"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1012, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "U t i l i d a d   d e   C o n v e r s i ó n"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UP2
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216,Byte),Integer), CType(CType(233,Byte),Integer), CType(CType(235,Byte),Integer))
        Appearance5.BackColor2 = System.Drawing.Color.SkyBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UP2.Appearance = Appearance5
        '
        'UP2.ClientArea
        '
        Me.UP2.ClientArea.Controls.Add(Me.Panel1)
        Me.UP2.ClientArea.Controls.Add(Me.Label7)
        Me.UP2.ClientArea.Controls.Add(Me.Label12)
        Me.UP2.ClientArea.Controls.Add(Me.Label38)
        Me.UP2.ClientArea.Controls.Add(Me.Label1)
        Me.UP2.ClientArea.Controls.Add(Me.Label8)
        Me.UP2.ClientArea.Controls.Add(Me.lbNombreUsar)
        Me.UP2.ClientArea.Controls.Add(Me.lbCompConvert)
        Me.UP2.ClientArea.Controls.Add(Me.ub2)
        Me.UP2.ClientArea.Controls.Add(Me.ub3)
        Me.UP2.ClientArea.Controls.Add(Me.ub1)
        Me.UP2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(216,Byte),Integer), CType(CType(233,Byte),Integer), CType(CType(235,Byte),Integer))
        Me.UP2.Location = New System.Drawing.Point(0, 3)
        Me.UP2.Name = "UP2"
        Me.UP2.Size = New System.Drawing.Size(1029, 498)
        Me.UP2.TabIndex = 592
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.DeepPink
        Me.Label7.Location = New System.Drawing.Point(1, 338)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1017, 2)
        Me.Label7.TabIndex = 575
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(5, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(1013, 270)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DeepPink
        Me.Label38.Location = New System.Drawing.Point(3, 41)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1022, 7)
        Me.Label38.TabIndex = 575
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Brown
        Me.Label8.Location = New System.Drawing.Point(165, 427)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Convertiremos a:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNombreUsar
        '
        Me.lbNombreUsar.BackColor = System.Drawing.Color.Transparent
        Me.lbNombreUsar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbNombreUsar.ForeColor = System.Drawing.Color.Black
        Me.lbNombreUsar.Location = New System.Drawing.Point(118, 450)
        Me.lbNombreUsar.Name = "lbNombreUsar"
        Me.lbNombreUsar.Size = New System.Drawing.Size(417, 17)
        Me.lbNombreUsar.TabIndex = 1
        Me.lbNombreUsar.Text = "Nombre interno que usaremos  ES INVISIBLE ESTE LABEL"
        Me.lbNombreUsar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbNombreUsar.Visible = false
        '
        'lbCompConvert
        '
        Me.lbCompConvert.BackColor = System.Drawing.Color.Transparent
        Me.lbCompConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbCompConvert.ForeColor = System.Drawing.Color.Black
        Me.lbCompConvert.Location = New System.Drawing.Point(315, 428)
        Me.lbCompConvert.Name = "lbCompConvert"
        Me.lbCompConvert.Size = New System.Drawing.Size(686, 17)
        Me.lbCompConvert.TabIndex = 1
        Me.lbCompConvert.Text = "Nombre Compañía a Convertir"
        Me.lbCompConvert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ub3
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalArrowWide
        Appearance6.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance6
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BackHatchStyle = Infragistics.Win.BackHatchStyle.WideUpwardDiagonal
        Me.ub3.HotTrackAppearance = Appearance7
        Me.ub3.Location = New System.Drawing.Point(163, 385)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(139, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = false
        Me.ub3.Text = "Seleccionar Compañía "
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub1
        '
        Appearance8.BackColor = System.Drawing.Color.LimeGreen
        Appearance8.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance8
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ub1.Location = New System.Drawing.Point(607, 385)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(87, 30)
        Me.ub1.TabIndex = 583
        Me.ub1.TabStop = false
        Me.ub1.Text = "Cancelar"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub1.WrapText = false
        '
        'ConvertScr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196,Byte),Integer), CType(CType(232,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = false
        Me.ClientSize = New System.Drawing.Size(1032, 504)
        Me.Controls.Add(Me.UP2)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "ConvertScr"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.UP2.ClientArea.ResumeLayout(false)
        Me.UP2.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UP2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbCompConvert As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck01 As System.Windows.Forms.CheckBox
    Friend WithEvents lbConvTer2 As System.Windows.Forms.Label
    Friend WithEvents lbConvTer3 As System.Windows.Forms.Label
    Friend WithEvents lbConvTer1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbNombreUsar As System.Windows.Forms.Label
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar3 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressBar2 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar4 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
