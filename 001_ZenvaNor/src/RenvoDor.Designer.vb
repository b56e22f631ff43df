<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenvoDor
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
        Dim Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 = New Infragistics.Win.Appearance()
        Dim Appearance3 = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenvoDor))
        UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        lblTitulo = New System.Windows.Forms.Label()
        lbMsg = New System.Windows.Forms.Label()
        LinkLabel3 = New System.Windows.Forms.LinkLabel()
        bt0 = New Infragistics.Win.Misc.UltraButton()
        bt2 = New Infragistics.Win.Misc.UltraButton()
        bt1 = New Infragistics.Win.Misc.UltraButton()
        UltraPanel1.ClientArea.SuspendLayout()
        UltraPanel1.SuspendLayout()
        SuspendLayout()
        '
        'UltraPanel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        UltraPanel1.Appearance = Appearance1
        '
        'UltraPanel1.ClientArea
        '
        UltraPanel1.ClientArea.Controls.Add(lblTitulo)
        UltraPanel1.ClientArea.Controls.Add(lbMsg)
        UltraPanel1.ClientArea.Controls.Add(LinkLabel3)
        UltraPanel1.ClientArea.Controls.Add(bt0)
        UltraPanel1.ClientArea.Controls.Add(bt2)
        UltraPanel1.ClientArea.Controls.Add(bt1)
        UltraPanel1.Location = New System.Drawing.Point(6, 6)
        UltraPanel1.Name = "UltraPanel1"
        UltraPanel1.Size = New System.Drawing.Size(820, 485)
        UltraPanel1.TabIndex = 591
        '
        'lblTitulo
        '
        lblTitulo.BackColor = System.Drawing.Color.Transparent
        lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTitulo.ForeColor = System.Drawing.Color.DarkViolet
        lblTitulo.Location = New System.Drawing.Point(11, 3)
        lblTitulo.Name = "lblTitulo"
        lblTitulo.Size = New System.Drawing.Size(797, 37)
        lblTitulo.TabIndex = 2
        lblTitulo.Text = "M E N S A J E   I M P O R T A N T E"
        lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMsg
        '
        lbMsg.BackColor = System.Drawing.Color.Transparent
        lbMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbMsg.ForeColor = System.Drawing.Color.Black
        lbMsg.Location = New System.Drawing.Point(11, 40)
        lbMsg.Name = "lbMsg"
        lbMsg.Size = New System.Drawing.Size(797, 357)
        lbMsg.TabIndex = 2
        lbMsg.Text = "Label1"
        lbMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel3
        '
        LinkLabel3.AutoSize = True
        LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LinkLabel3.Location = New System.Drawing.Point(296, 354)
        LinkLabel3.Name = "LinkLabel3"
        LinkLabel3.Size = New System.Drawing.Size(327, 20)
        LinkLabel3.TabIndex = 591
        LinkLabel3.TabStop = True
        LinkLabel3.Text = "Verificar si hay algo nuevo en Nuestra Página"
        LinkLabel3.Visible = False
        '
        'bt0
        '
        Appearance.BackColor = System.Drawing.Color.Gold
        Appearance.BackColor2 = System.Drawing.Color.Yellow
        Appearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        bt0.Appearance = Appearance
        bt0.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        bt0.Location = New System.Drawing.Point(727, 433)
        bt0.Name = "bt0"
        bt0.Size = New System.Drawing.Size(86, 30)
        bt0.TabIndex = 586
        bt0.TabStop = False
        bt0.Text = "bt 0"
        bt0.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        bt0.WrapText = False
        '
        'bt2
        '
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Yellow
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        bt2.Appearance = Appearance2
        bt2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        bt2.Location = New System.Drawing.Point(523, 434)
        bt2.Name = "bt2"
        bt2.Size = New System.Drawing.Size(86, 30)
        bt2.TabIndex = 588
        bt2.TabStop = False
        bt2.Text = "bt 2"
        bt2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        bt2.WrapText = False
        '
        'bt1
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        bt1.Appearance = Appearance3
        bt1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        bt1.Location = New System.Drawing.Point(625, 433)
        bt1.Name = "bt1"
        bt1.Size = New System.Drawing.Size(86, 30)
        bt1.TabIndex = 585
        bt1.TabStop = False
        bt1.Text = "bt 1"
        bt1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        bt1.WrapText = False
        '
        'RenvoDor
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        BackColor = System.Drawing.Color.DarkOrange
        ClientSize = New System.Drawing.Size(831, 497)
        Controls.Add(UltraPanel1)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "RenvoDor"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        UltraPanel1.ClientArea.ResumeLayout(False)
        UltraPanel1.ClientArea.PerformLayout()
        UltraPanel1.ResumeLayout(False)
        ResumeLayout(False)

    End Sub

    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents lbMsg As Label
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents bt0 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bt2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bt1 As Infragistics.Win.Misc.UltraButton
End Class
