<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mantenimiento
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mantenimiento))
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.UP1 = New Infragistics.Win.Misc.UltraPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ProgressBar5 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.UP1.ClientArea.SuspendLayout()
        Me.UP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(257, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Verificando los Records de Empleados"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Crimson
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(793, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Utilidad de Verificación y Recálculo de Nóminas"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ub2
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance1.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance1.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub2.Appearance = Appearance1
        Me.ub2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub2.HotTrackAppearance = Appearance2
        Me.ub2.Location = New System.Drawing.Point(303, 426)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(108, 43)
        Me.ub2.TabIndex = 582
        Me.ub2.TabStop = False
        Me.ub2.Text = "Procesar"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        '
        'ub1
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance3.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance3.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub1.Appearance = Appearance3
        Me.ub1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub1.HotTrackAppearance = Appearance4
        Me.ub1.Location = New System.Drawing.Point(440, 426)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(108, 43)
        Me.ub1.TabIndex = 582
        Me.ub1.TabStop = False
        Me.ub1.Text = "Salir"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        Me.ub1.WrapText = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(183, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(437, 17)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Recalculando Bases Contributivas de las Nóminas"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.BackColor = System.Drawing.Color.Transparent
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.ForeColor = System.Drawing.Color.Crimson
        Me.ck2.Location = New System.Drawing.Point(193, 354)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(353, 20)
        Me.ck2.TabIndex = 0
        Me.ck2.TabStop = False
        Me.ck2.Text = "Recalcular Nóminas desde el año más antiguo:"
        Me.ck2.UseVisualStyleBackColor = False
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.BackColor = System.Drawing.Color.Transparent
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.ForeColor = System.Drawing.Color.Crimson
        Me.ck1.Location = New System.Drawing.Point(193, 302)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(212, 20)
        Me.ck1.TabIndex = 0
        Me.ck1.TabStop = False
        Me.ck1.Text = "Verificar Datos Empleados"
        Me.ck1.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label12.Location = New System.Drawing.Point(7, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(789, 119)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(2, 38)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(796, 7)
        Me.Label38.TabIndex = 575
        '
        'UP1
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UP1.Appearance = Appearance6
        Me.UP1.BorderStyle = CType(13, Infragistics.Win.UIElementBorderStyle)
        '
        'UP1.ClientArea
        '
        Me.UP1.ClientArea.Controls.Add(Me.Label8)
        Me.UP1.ClientArea.Controls.Add(Me.Label6)
        Me.UP1.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.UP1.ClientArea.Controls.Add(Me.ListBox1)
        Me.UP1.ClientArea.Controls.Add(Me.ub3)
        Me.UP1.ClientArea.Controls.Add(Me.ub4)
        Me.UP1.ClientArea.Controls.Add(Me.Label7)
        Me.UP1.Location = New System.Drawing.Point(768, 448)
        Me.UP1.Name = "UP1"
        Me.UP1.Size = New System.Drawing.Size(793, 478)
        Me.UP1.TabIndex = 591
        Me.UP1.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(131, 433)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 20)
        Me.Label8.TabIndex = 590
        Me.Label8.Text = "01"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Crimson
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(13, 433)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 590
        Me.Label6.Text = "Total Errores:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraLabel4
        '
        Appearance7.BackColor = System.Drawing.Color.DodgerBlue
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 47)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(784, 7)
        Me.UltraLabel4.TabIndex = 589
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.Cornsilk
        Me.ListBox1.CausesValidation = False
        Me.ListBox1.Location = New System.Drawing.Point(5, 58)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListBox1.Size = New System.Drawing.Size(777, 355)
        Me.ListBox1.TabIndex = 0
        Me.ListBox1.TabStop = False
        Me.ListBox1.UseTabStops = False
        '
        'ub3
        '
        Appearance8.BackColor = System.Drawing.Color.Gold
        Appearance8.BackColor2 = System.Drawing.Color.Yellow
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance8.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance8.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance8.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub3.Appearance = Appearance8
        Me.ub3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance9.BackColorDisabled = System.Drawing.Color.Silver
        Appearance9.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub3.HotTrackAppearance = Appearance9
        Me.ub3.Location = New System.Drawing.Point(600, 429)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(87, 30)
        Me.ub3.TabIndex = 582
        Me.ub3.TabStop = False
        Me.ub3.Text = "Imprimir"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        '
        'ub4
        '
        Appearance10.BackColor = System.Drawing.Color.Gold
        Appearance10.BackColor2 = System.Drawing.Color.Yellow
        Appearance10.BackColorDisabled = System.Drawing.Color.Silver
        Appearance10.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance10.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance10.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance10.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub4.Appearance = Appearance10
        Me.ub4.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance11.BackColorDisabled = System.Drawing.Color.Silver
        Appearance11.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub4.HotTrackAppearance = Appearance11
        Me.ub4.Location = New System.Drawing.Point(693, 428)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(87, 30)
        Me.ub4.TabIndex = 582
        Me.ub4.TabStop = False
        Me.ub4.Text = "Salir"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Crimson
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(47, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(688, 32)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Corregir los siguientes errores en los records de Empleados"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.Appearance = Appearance12
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.FillAppearance = Appearance13
        Me.ProgressBar1.Location = New System.Drawing.Point(53, 193)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(697, 19)
        Me.ProgressBar1.TabIndex = 592
        Me.ProgressBar1.Text = "[Formatted]"
        '
        'ProgressBar5
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar5.Appearance = Appearance14
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar5.FillAppearance = Appearance15
        Me.ProgressBar5.Location = New System.Drawing.Point(53, 261)
        Me.ProgressBar5.Name = "ProgressBar5"
        Me.ProgressBar5.Size = New System.Drawing.Size(697, 19)
        Me.ProgressBar5.TabIndex = 592
        Me.ProgressBar5.Text = "[Formatted]"
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.BackColor = System.Drawing.Color.Transparent
        Me.ck3.Checked = True
        Me.ck3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.ForeColor = System.Drawing.Color.Crimson
        Me.ck3.Location = New System.Drawing.Point(193, 377)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(265, 20)
        Me.ck3.TabIndex = 0
        Me.ck3.TabStop = False
        Me.ck3.Text = "Recalcular Nóminas desde el año:"
        Me.ck3.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(460, 377)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 593
        Me.ComboBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(549, 355)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 17)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "2000"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(61, 376)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 17)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Recomendado>>"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ck4
        '
        Me.ck4.BackColor = System.Drawing.Color.Transparent
        Me.ck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4.ForeColor = System.Drawing.Color.Blue
        Me.ck4.Location = New System.Drawing.Point(219, 323)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(549, 20)
        Me.ck4.TabIndex = 0
        Me.ck4.TabStop = False
        Me.ck4.Text = "Marcado para todos los empleados /  Sin marcar sólo año escogido abajo"
        Me.ck4.UseVisualStyleBackColor = False
        '
        'Mantenimiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(806, 498)
        Me.Controls.Add(Me.UP1)
        Me.Controls.Add(Me.ProgressBar5)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.ck3)
        Me.Controls.Add(Me.ck2)
        Me.Controls.Add(Me.ck4)
        Me.Controls.Add(Me.ck1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Mantenimiento"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UP1.ClientArea.ResumeLayout(False)
        Me.UP1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents UP1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressBar5 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ck4 As CheckBox
End Class
