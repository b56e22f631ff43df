<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MensajeEmpAgricola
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MensajeEmpAgricola))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ub02 = New Infragistics.Win.Misc.UltraButton()
        Me.ub01 = New Infragistics.Win.Misc.UltraButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ub02)
        Me.Panel1.Controls.Add(Me.ub01)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.Label122)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 545)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(42, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(488, 50)
        Me.Label2.TabIndex = 624
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub02
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.BackgroundBounds
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub02.Appearance = Appearance1
        Me.ub02.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.Plaid
        Me.ub02.HotTrackAppearance = Appearance2
        Me.ub02.Location = New System.Drawing.Point(305, 497)
        Me.ub02.Name = "ub02"
        Me.ub02.Size = New System.Drawing.Size(139, 32)
        Me.ub02.TabIndex = 623
        Me.ub02.TabStop = False
        Me.ub02.Text = "Mostrar PDF Para Revisar"
        Me.ub02.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub01
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.BackgroundBounds
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.ub01.Appearance = Appearance3
        Me.ub01.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.Plaid
        Me.ub01.HotTrackAppearance = Appearance4
        Me.ub01.Location = New System.Drawing.Point(144, 497)
        Me.ub01.Name = "ub01"
        Me.ub01.Size = New System.Drawing.Size(140, 32)
        Me.ub01.TabIndex = 623
        Me.ub01.TabStop = False
        Me.ub01.Text = "Continuar con Cálculo 941"
        Me.ub01.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.Beige
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(14, 110)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(548, 368)
        Me.ListBox1.TabIndex = 585
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label122.Location = New System.Drawing.Point(9, 98)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(556, 3)
        Me.Label122.TabIndex = 584
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(486, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Advertencia Nóminas Agricolas"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MensajeEmpAgricola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(601, 569)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MensajeEmpAgricola"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents ub01 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub02 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
