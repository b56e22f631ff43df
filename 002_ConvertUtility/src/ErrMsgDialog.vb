<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ErrMsgDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out a fixed-size, always-on-top notice form with a bold message label under a title and
    ''' orange divider, five gold gradient buttons along the bottom, and checkboxes, links and an
    ''' email box that all start hidden inside one gradient panel.
    ''' </summary>
    Dim _errorSource As String
    ''' <summary>
    ''' Starts as an empty string, so a reader gets "" rather than Nothing if it is never set.
    ''' </summary>
    Public EmailEntered As String = "" 'Keep track of Email Address entered.

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it is
    ''' created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Dispose even if disposing the components container throws.
        Try
            ' The components container is assigned only in InitializeComponent, so it can still be
            ' Nothing if construction failed earlier.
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ErrMsgDialog))
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Lb1 = New System.Windows.Forms.Label
        Me.bt3 = New Infragistics.Win.Misc.UltraButton
        Me.ThirdButton = New Infragistics.Win.Misc.UltraButton
        Me.SecondButton = New Infragistics.Win.Misc.UltraButton
        Me.FirstButton = New Infragistics.Win.Misc.UltraButton
        Me.SkipTodayCheckBox = New System.Windows.Forms.CheckBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.ReleaseButton = New Infragistics.Win.Misc.UltraButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Dim ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.ConversionCheckBox = New System.Windows.Forms.CheckBox
        Me.tbEmail = New System.Windows.Forms.TextBox
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = CType(486, Double)
        Me.ReSize1.InitialHostContainerWidth = CType(888, Double)
        Me.ReSize1.Tag = Nothing
        '
        'Lb1
        '
        Me.Lb1.BackColor = System.Drawing.Color.Transparent
        Me.Lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.ForeColor = System.Drawing.Color.Black
        Me.Lb1.Location = New System.Drawing.Point(7, 40)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(867, 357)
        Me.Lb1.TabIndex = 2
        Me.Lb1.Text = "Label1"
        Me.Lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt3
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.CenterVertical
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.bt3.Appearance = Appearance1
        Me.bt3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.bt3.Location = New System.Drawing.Point(478, 434)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(86, 30)
        Me.bt3.TabIndex = 587
        Me.bt3.TabStop = False
        Me.bt3.Text = "bt 3"
        Me.bt3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.bt3.WrapText = False
        '
        'ThirdButton
        '
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Yellow
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.CenterVertical
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ThirdButton.Appearance = Appearance2
        Me.ThirdButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ThirdButton.Location = New System.Drawing.Point(580, 434)
        Me.ThirdButton.Name = "ThirdButton"
        Me.ThirdButton.Size = New System.Drawing.Size(86, 30)
        Me.ThirdButton.TabIndex = 588
        Me.ThirdButton.TabStop = False
        Me.ThirdButton.Text = "bt 2"
        Me.ThirdButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ThirdButton.WrapText = False
        '
        'SecondButton
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.CenterVertical
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.SecondButton.Appearance = Appearance3
        Me.SecondButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.SecondButton.Location = New System.Drawing.Point(682, 433)
        Me.SecondButton.Name = "SecondButton"
        Me.SecondButton.Size = New System.Drawing.Size(86, 30)
        Me.SecondButton.TabIndex = 585
        Me.SecondButton.TabStop = False
        Me.SecondButton.Text = "bt 1"
        Me.SecondButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.SecondButton.WrapText = False
        '
        'FirstButton
        '
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Yellow
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.CenterVertical
        Appearance4.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.FirstButton.Appearance = Appearance4
        Me.FirstButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.FirstButton.Location = New System.Drawing.Point(784, 433)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(86, 30)
        Me.FirstButton.TabIndex = 586
        Me.FirstButton.TabStop = False
        Me.FirstButton.Text = "bt 0"
        Me.FirstButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.FirstButton.WrapText = False
        '
        'SkipTodayCheckBox
        '
        Me.SkipTodayCheckBox.AutoSize = True
        Me.SkipTodayCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.SkipTodayCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkipTodayCheckBox.ForeColor = System.Drawing.Color.Black
        Me.SkipTodayCheckBox.Location = New System.Drawing.Point(182, 411)
        Me.SkipTodayCheckBox.Name = "SkipTodayCheckBox"
        Me.SkipTodayCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.SkipTodayCheckBox.TabIndex = 594
        Me.SkipTodayCheckBox.Text = "No Mostrar Más"
        Me.SkipTodayCheckBox.UseVisualStyleBackColor = False
        Me.SkipTodayCheckBox.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(178, 436)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(219, 20)
        Me.LinkLabel2.TabIndex = 593
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Ordenar una copia autorizada"
        Me.LinkLabel2.Visible = False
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
        'ReleaseButton
        '
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.CenterVertical
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ReleaseButton.Appearance = Appearance5
        Me.ReleaseButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ReleaseButton.Location = New System.Drawing.Point(10, 434)
        Me.ReleaseButton.Name = "ReleaseButton"
        Me.ReleaseButton.Size = New System.Drawing.Size(86, 30)
        Me.ReleaseButton.TabIndex = 587
        Me.ReleaseButton.TabStop = False
        Me.ReleaseButton.Text = "bt 4"
        Me.ReleaseButton.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ReleaseButton.WrapText = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(867, 37)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "M E N S A J E   I M P O R T A N T E"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.DarkOrange
        Me.LineShape1.BorderWidth = 2
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.SelectionColor = System.Drawing.SystemColors.HotTrack
        Me.LineShape1.X1 = 0
        Me.LineShape1.X2 = 876
        Me.LineShape1.Y1 = 40
        Me.LineShape1.Y2 = 40
        '
        'ShapeContainer1
        '
        ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        ShapeContainer1.Name = "ShapeContainer1"
        ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        ShapeContainer1.TabStop = False
        '
        'UltraPanel1
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraPanel1.Appearance = Appearance9
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.tbEmail)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.LinkLabel1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ConversionCheckBox)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.SkipTodayCheckBox)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.LinkLabel2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Lb1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.LinkLabel3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.FirstButton)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ThirdButton)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ReleaseButton)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.SecondButton)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.bt3)
        Me.UltraPanel1.ClientArea.Controls.Add(ShapeContainer1)
        Me.UltraPanel1.Location = New System.Drawing.Point(5, 7)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(878, 473)
        Me.UltraPanel1.TabIndex = 590
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(282, 334)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(327, 20)
        Me.LinkLabel1.TabIndex = 595
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Verificar si hay algo nuevo en Nuestra Página"
        Me.LinkLabel1.Visible = False
        '
        'ConversionCheckBox
        '
        Me.ConversionCheckBox.AutoSize = True
        Me.ConversionCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.ConversionCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConversionCheckBox.ForeColor = System.Drawing.Color.Black
        Me.ConversionCheckBox.Location = New System.Drawing.Point(750, 411)
        Me.ConversionCheckBox.Name = "ConversionCheckBox"
        Me.ConversionCheckBox.Size = New System.Drawing.Size(115, 17)
        Me.ConversionCheckBox.TabIndex = 594
        Me.ConversionCheckBox.Text = "No Mostrar Más"
        Me.ConversionCheckBox.UseVisualStyleBackColor = False
        Me.ConversionCheckBox.Visible = False
        '
        'tbEmail
        '
        Me.tbEmail.Location = New System.Drawing.Point(280, 301)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(343, 20)
        Me.tbEmail.TabIndex = 596
        Me.tbEmail.Visible = False
        '
        'ErrMsgDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(888, 486)
        Me.Controls.Add(Me.UltraPanel1)
        Me.ForeColor = System.Drawing.Color.DodgerBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ErrMsgDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Atención"
        Me.TopMost = True
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Created disabled, with initial size 888 x 486 matching ClientSize.
    ''' </summary>
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    ''' <summary>
    ''' This bold, centered label fills 867 x 357 under the title and reads "Label1" until a caller
    ''' replaces its Text.
    ''' </summary>
    Friend WithEvents Lb1 As System.Windows.Forms.Label
    ''' <summary>
    ''' bt3 sits at x 478, and each button to its right steps 102 pixels (86 wide plus a 16 gap):
    ''' 580, 682, then 784.
    ''' </summary>
    Friend WithEvents bt3 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Captions run right to left: FirstButton "bt 0", SecondButton "bt 1", ThirdButton "bt 2",
    ''' then bt3.
    ''' </summary>
    Friend WithEvents ThirdButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SecondButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FirstButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' ReleaseButton stands alone at x 10, apart from the four-button row, and shares tab index 587
    ''' with bt3.
    ''' </summary>
    Friend WithEvents ReleaseButton As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' SkipTodayCheckBox and ConversionCheckBox share a caption and tab index 594 but sit at
    ''' opposite sides, x 182 and x 750.
    ''' </summary>
    Friend WithEvents SkipTodayCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' LinkLabel3 and LinkLabel1 carry identical text, placed 20 pixels apart vertically at y 354
    ''' and 334.
    ''' </summary>
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ConversionCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' tbEmail.Text and EmailEntered are separate values, and neither updates the other by itself.
    ''' </summary>
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
End Class
