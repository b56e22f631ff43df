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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenvoDor))
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.lbMsg = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.PrimaryButton = New Infragistics.Win.Misc.UltraButton()
        Me.TertiaryButton = New Infragistics.Win.Misc.UltraButton()
        Me.SecondaryButton = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraPanel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraPanel1.Appearance = Appearance1
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblTitulo)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lbMsg)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.LinkLabel3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.PrimaryButton)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.TertiaryButton)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.SecondaryButton)
        Me.UltraPanel1.Location = New System.Drawing.Point(6, 6)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(820, 485)
        Me.UltraPanel1.TabIndex = 591
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.Color.DarkViolet
        Me.lblTitulo.Location = New System.Drawing.Point(11, 3)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(797, 37)
        Me.lblTitulo.TabIndex = 2
        Me.lblTitulo.Text = "M E N S A J E   I M P O R T A N T E"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbMsg
        '
        Me.lbMsg.BackColor = System.Drawing.Color.Transparent
        Me.lbMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMsg.ForeColor = System.Drawing.Color.Black
        Me.lbMsg.Location = New System.Drawing.Point(11, 40)
        Me.lbMsg.Name = "lbMsg"
        Me.lbMsg.Size = New System.Drawing.Size(797, 357)
        Me.lbMsg.TabIndex = 2
        Me.lbMsg.Text = "Label1"
        Me.lbMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(296, 354)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(327, 20)
        Me.LinkLabel3.TabIndex = 591
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Verificar si hay algo nuevo en Nuestra Página"
        Me.LinkLabel3.Visible = False
        '
        'PrimaryButton
        '
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Yellow
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.PrimaryButton.Appearance = Appearance2
        Me.PrimaryButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.PrimaryButton.Location = New System.Drawing.Point(727, 433)
        Me.PrimaryButton.Name = "PrimaryButton"
        Me.PrimaryButton.Size = New System.Drawing.Size(86, 30)
        Me.PrimaryButton.TabIndex = 586
        Me.PrimaryButton.TabStop = False
        Me.PrimaryButton.Text = "bt 0"
        Me.PrimaryButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.PrimaryButton.WrapText = False
        '
        'TertiaryButton
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.TertiaryButton.Appearance = Appearance3
        Me.TertiaryButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.TertiaryButton.Location = New System.Drawing.Point(523, 434)
        Me.TertiaryButton.Name = "TertiaryButton"
        Me.TertiaryButton.Size = New System.Drawing.Size(86, 30)
        Me.TertiaryButton.TabIndex = 588
        Me.TertiaryButton.TabStop = False
        Me.TertiaryButton.Text = "bt 2"
        Me.TertiaryButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.TertiaryButton.WrapText = False
        '
        'SecondaryButton
        '
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Yellow
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.SecondaryButton.Appearance = Appearance4
        Me.SecondaryButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.SecondaryButton.Location = New System.Drawing.Point(625, 433)
        Me.SecondaryButton.Name = "SecondaryButton"
        Me.SecondaryButton.Size = New System.Drawing.Size(86, 30)
        Me.SecondaryButton.TabIndex = 585
        Me.SecondaryButton.TabStop = False
        Me.SecondaryButton.Text = "bt 1"
        Me.SecondaryButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.SecondaryButton.WrapText = False
        '
        'RenvoDor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(831, 497)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RenvoDor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents lbMsg As Label
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents PrimaryButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TertiaryButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SecondaryButton As Infragistics.Win.Misc.UltraButton
End Class
