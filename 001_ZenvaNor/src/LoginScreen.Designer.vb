<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginScreen))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ub01 = New Infragistics.Win.Misc.UltraButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ck01 = New System.Windows.Forms.CheckBox()
        Me.ub04 = New Infragistics.Win.Misc.UltraButton()
        Me.ub02 = New Infragistics.Win.Misc.UltraButton()
        Me.ub03 = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tbContrasena = New System.Windows.Forms.TextBox()
        Me.tbUser = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblChooseCompany = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Menu
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ub01)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.ck01)
        Me.Panel1.Controls.Add(Me.ub04)
        Me.Panel1.Controls.Add(Me.ub02)
        Me.Panel1.Controls.Add(Me.ub03)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.tbContrasena)
        Me.Panel1.Controls.Add(Me.tbUser)
        Me.Panel1.Location = New System.Drawing.Point(5, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(543, 299)
        Me.Panel1.TabIndex = 1
        Me.Panel1.TabStop = True
        '
        'ub01
        '
        Appearance1.BackColor = System.Drawing.Color.GreenYellow
        Appearance1.BackColor2 = System.Drawing.Color.Green
        Appearance1.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance1.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub01.Appearance = Appearance1
        Me.ub01.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ub01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance2.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub01.HotTrackAppearance = Appearance2
        Me.ub01.Location = New System.Drawing.Point(455, 243)
        Me.ub01.Name = "ub01"
        Me.ub01.Size = New System.Drawing.Size(75, 30)
        Me.ub01.TabIndex = 1831
        Me.ub01.TabStop = False
        Me.ub01.Text = "Cancelar"
        Me.ub01.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(516, 82)
        Me.Label1.TabIndex = 1830
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkOrchid
        Me.Label6.Location = New System.Drawing.Point(65, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 39)
        Me.Label6.TabIndex = 1829
        Me.Label6.Text = "Presione Enter para" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "login o presione aquí"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DeepPink
        Me.Label3.Location = New System.Drawing.Point(287, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 21)
        Me.Label3.TabIndex = 1829
        Me.Label3.Text = "Olvidé mi Contraseña"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkOrchid
        Me.Label4.Location = New System.Drawing.Point(21, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(225, 21)
        Me.Label4.TabIndex = 1829
        Me.Label4.Text = "Contraseña (Password)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkOrchid
        Me.Label5.Location = New System.Drawing.Point(21, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(225, 21)
        Me.Label5.TabIndex = 1829
        Me.Label5.Text = "Nombre Usuario (Username):"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(379, 21)
        Me.Label2.TabIndex = 1829
        Me.Label2.Text = "Entre las credenciales para acceder al programa"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"7 Días", "30 Días", "60 Días", "90 Días"})
        Me.ComboBox1.Location = New System.Drawing.Point(261, 257)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(124, 21)
        Me.ComboBox1.TabIndex = 1828
        '
        'ck01
        '
        Me.ck01.AutoSize = True
        Me.ck01.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck01.ForeColor = System.Drawing.Color.DarkViolet
        Me.ck01.Location = New System.Drawing.Point(108, 259)
        Me.ck01.Name = "ck01"
        Me.ck01.Size = New System.Drawing.Size(144, 17)
        Me.ck01.TabIndex = 1827
        Me.ck01.Text = "Mantenerme Logging"
        Me.ck01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck01.UseVisualStyleBackColor = True
        '
        'ub04
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance3.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance3.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub04.Appearance = Appearance3
        Me.ub04.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance4.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub04.HotTrackAppearance = Appearance4
        Me.ub04.Location = New System.Drawing.Point(474, 116)
        Me.ub04.Name = "ub04"
        Me.ub04.Size = New System.Drawing.Size(35, 28)
        Me.ub04.TabIndex = 1826
        Me.ub04.TabStop = False
        Me.ub04.Text = "OK"
        Me.ub04.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub02
        '
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance5.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance5.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance5.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub02.Appearance = Appearance5
        Me.ub02.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance8.BackColorDisabled = System.Drawing.Color.Silver
        Appearance8.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance8.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub02.HotTrackAppearance = Appearance8
        Me.ub02.Location = New System.Drawing.Point(241, 116)
        Me.ub02.Name = "ub02"
        Me.ub02.Size = New System.Drawing.Size(35, 28)
        Me.ub02.TabIndex = 1826
        Me.ub02.TabStop = False
        Me.ub02.Text = "OK"
        Me.ub02.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub03
        '
        Appearance6.BackColor = System.Drawing.Color.Gold
        Appearance6.BackColor2 = System.Drawing.Color.Yellow
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance6.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance6.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance6.ThemedElementAlpha = CType(3, Infragistics.Win.Alpha)
        Me.ub03.Appearance = Appearance6
        Me.ub03.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance7.BackColorDisabled = System.Drawing.Color.Silver
        Appearance7.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.BackHatchStyle = CType(2, Infragistics.Win.BackHatchStyle)
        Me.ub03.HotTrackAppearance = Appearance7
        Me.ub03.Location = New System.Drawing.Point(474, 9)
        Me.ub03.Name = "ub03"
        Me.ub03.Size = New System.Drawing.Size(54, 35)
        Me.ub03.TabIndex = 1826
        Me.ub03.TabStop = False
        Me.ub03.Text = "Login"
        Me.ub03.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub03.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(447, 81)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 17)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1825
        Me.PictureBox1.TabStop = False
        '
        'tbContrasena
        '
        Me.tbContrasena.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbContrasena.Location = New System.Drawing.Point(251, 78)
        Me.tbContrasena.Name = "tbContrasena"
        Me.tbContrasena.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbContrasena.Size = New System.Drawing.Size(190, 23)
        Me.tbContrasena.TabIndex = 1
        '
        'tbUser
        '
        Me.tbUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUser.Location = New System.Drawing.Point(251, 47)
        Me.tbUser.Name = "tbUser"
        Me.tbUser.Size = New System.Drawing.Size(190, 23)
        Me.tbUser.TabIndex = 0
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Khaki
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(5, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(555, 311)
        Me.Panel2.TabIndex = 2
        Me.Panel2.TabStop = True
        '
        'lblChooseCompany
        '
        Me.lblChooseCompany.AutoSize = True
        Me.lblChooseCompany.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblChooseCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChooseCompany.Location = New System.Drawing.Point(20, 7)
        Me.lblChooseCompany.Name = "lblChooseCompany"
        Me.lblChooseCompany.Size = New System.Drawing.Size(65, 15)
        Me.lblChooseCompany.TabIndex = 0
        Me.lblChooseCompany.Text = "L O G I N"
        Me.lblChooseCompany.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LoginScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(566, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblChooseCompany)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Backup / Restore"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tbContrasena As System.Windows.Forms.TextBox
    Friend WithEvents tbUser As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ub03 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ck01 As System.Windows.Forms.CheckBox
    Friend WithEvents ub02 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ub04 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub01 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblChooseCompany As System.Windows.Forms.Label
End Class
