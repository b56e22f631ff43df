<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalculateHoursDay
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
      Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculateHoursDay))
      Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
      Me.panel2 = New System.Windows.Forms.Panel()
      Me.grpMode = New System.Windows.Forms.GroupBox()
      Me.rdDecimal = New System.Windows.Forms.RadioButton()
      Me.rdMinutes = New System.Windows.Forms.RadioButton()
      Me.rbBiweekly_1 = New System.Windows.Forms.RadioButton()
      Me.grpPayrollType = New System.Windows.Forms.GroupBox()
      Me.rbMonthly = New System.Windows.Forms.RadioButton()
      Me.rbBiweekly = New System.Windows.Forms.RadioButton()
      Me.rbWeekly = New System.Windows.Forms.RadioButton()
      Me.dtDate = New System.Windows.Forms.DateTimePicker()
      Me.lblDate = New System.Windows.Forms.Label()
      Me.chkTime = New System.Windows.Forms.CheckBox()
      Me.txtHalfTime = New System.Windows.Forms.TextBox()
      Me.txtDouble = New System.Windows.Forms.TextBox()
      Me.txtSimple = New System.Windows.Forms.TextBox()
      Me.panel5 = New System.Windows.Forms.Panel()
      Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
      Me.btnPrint = New Infragistics.Win.Misc.UltraButton()
      Me.btnClean = New Infragistics.Win.Misc.UltraButton()
      Me.btnAccept = New Infragistics.Win.Misc.UltraButton()
      Me.btnExit = New Infragistics.Win.Misc.UltraButton()
      Me.lblTime = New System.Windows.Forms.Label()
      Me.lblDouble = New System.Windows.Forms.Label()
      Me.lblSimple = New System.Windows.Forms.Label()
      Me.txt2ndMeal = New System.Windows.Forms.TextBox()
      Me.txt2ndExtra = New System.Windows.Forms.TextBox()
      Me.txt2ndRegular = New System.Windows.Forms.TextBox()
      Me.txt1stMeal = New System.Windows.Forms.TextBox()
      Me.printDocument1 = New System.Drawing.Printing.PrintDocument()
      Me.txt1stExtra = New System.Windows.Forms.TextBox()
      Me.txt1stRegular = New System.Windows.Forms.TextBox()
      Me.lbl2ndSen = New System.Windows.Forms.Label()
      Me.lbl1StSen = New System.Windows.Forms.Label()
      Me.lblMeal_Plty = New System.Windows.Forms.Label()
      Me.lblRegular = New System.Windows.Forms.Label()
      Me.printPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
      Me.panel3 = New System.Windows.Forms.Panel()
      Me.lblExtra = New System.Windows.Forms.Label()
      Me.label2 = New System.Windows.Forms.Label()
      Me.label1 = New System.Windows.Forms.Label()
      Me.panel4 = New System.Windows.Forms.Panel()
      Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
      Me.lblHeader = New System.Windows.Forms.Label()
      Me.panel1 = New System.Windows.Forms.Panel()
      Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
      Me.dgvCalculateHrs = New System.Windows.Forms.DataGridView()
      Me.panel2.SuspendLayout()
      Me.grpMode.SuspendLayout()
      Me.grpPayrollType.SuspendLayout()
      Me.panel5.SuspendLayout()
      CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.panel3.SuspendLayout()
      Me.panel4.SuspendLayout()
      Me.tableLayoutPanel1.SuspendLayout()
      Me.panel1.SuspendLayout()
      Me.tblMain.SuspendLayout()
      CType(Me.dgvCalculateHrs, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'panel2
      '
      Me.panel2.Controls.Add(Me.grpMode)
      Me.panel2.Controls.Add(Me.rbBiweekly_1)
      Me.panel2.Controls.Add(Me.grpPayrollType)
      Me.panel2.Controls.Add(Me.dtDate)
      Me.panel2.Controls.Add(Me.lblDate)
      Me.panel2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.panel2.Location = New System.Drawing.Point(3, 3)
      Me.panel2.Name = "panel2"
      Me.panel2.Size = New System.Drawing.Size(285, 167)
      Me.panel2.TabIndex = 0
      '
      'grpMode
      '
      Me.grpMode.Controls.Add(Me.rdDecimal)
      Me.grpMode.Controls.Add(Me.rdMinutes)
      Me.grpMode.Location = New System.Drawing.Point(75, 119)
      Me.grpMode.Name = "grpMode"
      Me.grpMode.Size = New System.Drawing.Size(155, 37)
      Me.grpMode.TabIndex = 5
      Me.grpMode.TabStop = False
      '
      'rdDecimal
      '
      Me.rdDecimal.AutoSize = True
      Me.rdDecimal.Location = New System.Drawing.Point(80, 20)
      Me.rdDecimal.Name = "rdDecimal"
      Me.rdDecimal.Size = New System.Drawing.Size(63, 17)
      Me.rdDecimal.TabIndex = 1
      Me.rdDecimal.TabStop = True
      Me.rdDecimal.Text = "Decimal"
      Me.rdDecimal.UseVisualStyleBackColor = True
      '
      'rdMinutes
      '
      Me.rdMinutes.AutoSize = True
      Me.rdMinutes.Checked = True
      Me.rdMinutes.Location = New System.Drawing.Point(11, 20)
      Me.rdMinutes.Name = "rdMinutes"
      Me.rdMinutes.Size = New System.Drawing.Size(62, 17)
      Me.rdMinutes.TabIndex = 0
      Me.rdMinutes.TabStop = True
      Me.rdMinutes.Text = "Minutos"
      Me.rdMinutes.UseVisualStyleBackColor = True
      '
      'rbBiweekly_1
      '
      Me.rbBiweekly_1.AutoSize = True
      Me.rbBiweekly_1.Location = New System.Drawing.Point(246, 28)
      Me.rbBiweekly_1.Name = "rbBiweekly_1"
      Me.rbBiweekly_1.Size = New System.Drawing.Size(67, 17)
      Me.rbBiweekly_1.TabIndex = 4
      Me.rbBiweekly_1.Text = "Biweekly"
      Me.rbBiweekly_1.UseVisualStyleBackColor = True
      Me.rbBiweekly_1.Visible = False
      '
      'grpPayrollType
      '
      Me.grpPayrollType.Controls.Add(Me.rbMonthly)
      Me.grpPayrollType.Controls.Add(Me.rbBiweekly)
      Me.grpPayrollType.Controls.Add(Me.rbWeekly)
      Me.grpPayrollType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.grpPayrollType.Location = New System.Drawing.Point(20, 61)
      Me.grpPayrollType.Name = "grpPayrollType"
      Me.grpPayrollType.Size = New System.Drawing.Size(263, 57)
      Me.grpPayrollType.TabIndex = 3
      Me.grpPayrollType.TabStop = False
      Me.grpPayrollType.Text = "Escoja el Período"
      '
      'rbMonthly
      '
      Me.rbMonthly.AutoSize = True
      Me.rbMonthly.Location = New System.Drawing.Point(185, 34)
      Me.rbMonthly.Name = "rbMonthly"
      Me.rbMonthly.Size = New System.Drawing.Size(76, 20)
      Me.rbMonthly.TabIndex = 13
      Me.rbMonthly.Text = "Mensual"
      Me.rbMonthly.UseVisualStyleBackColor = True
      '
      'rbBiweekly
      '
      Me.rbBiweekly.AutoSize = True
      Me.rbBiweekly.Location = New System.Drawing.Point(87, 26)
      Me.rbBiweekly.Name = "rbBiweekly"
      Me.rbBiweekly.Size = New System.Drawing.Size(95, 36)
      Me.rbBiweekly.TabIndex = 11
      Me.rbBiweekly.Text = "Bi-Semanal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quincenal"
      Me.rbBiweekly.UseVisualStyleBackColor = True
      '
      'rbWeekly
      '
      Me.rbWeekly.AutoSize = True
      Me.rbWeekly.Checked = True
      Me.rbWeekly.Location = New System.Drawing.Point(5, 34)
      Me.rbWeekly.Name = "rbWeekly"
      Me.rbWeekly.Size = New System.Drawing.Size(79, 20)
      Me.rbWeekly.TabIndex = 10
      Me.rbWeekly.TabStop = True
      Me.rbWeekly.Text = "Semanal"
      Me.rbWeekly.UseVisualStyleBackColor = True
      '
      'dtDate
      '
      Me.dtDate.CustomFormat = "MM/dd/yyyy"
      Me.dtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
      Me.dtDate.Location = New System.Drawing.Point(88, 28)
      Me.dtDate.Name = "dtDate"
      Me.dtDate.Size = New System.Drawing.Size(126, 26)
      Me.dtDate.TabIndex = 0
      '
      'lblDate
      '
      Me.lblDate.AutoSize = True
      Me.lblDate.ForeColor = System.Drawing.Color.Red
      Me.lblDate.Location = New System.Drawing.Point(107, 12)
      Me.lblDate.Name = "lblDate"
      Me.lblDate.Size = New System.Drawing.Size(79, 13)
      Me.lblDate.TabIndex = 0
      Me.lblDate.Text = "MM/DD/YYYY"
      '
      'chkTime
      '
      Me.chkTime.AutoSize = True
      Me.chkTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkTime.Location = New System.Drawing.Point(195, 145)
      Me.chkTime.Name = "chkTime"
      Me.chkTime.Size = New System.Drawing.Size(94, 20)
      Me.chkTime.TabIndex = 18
      Me.chkTime.Text = "1/2 Tiempo"
      Me.chkTime.UseVisualStyleBackColor = True
      '
      'txtHalfTime
      '
      Me.txtHalfTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txtHalfTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txtHalfTime.Location = New System.Drawing.Point(303, 115)
      Me.txtHalfTime.Multiline = True
      Me.txtHalfTime.Name = "txtHalfTime"
      Me.txtHalfTime.ReadOnly = True
      Me.txtHalfTime.Size = New System.Drawing.Size(109, 25)
      Me.txtHalfTime.TabIndex = 17
      '
      'txtDouble
      '
      Me.txtDouble.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txtDouble.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txtDouble.Location = New System.Drawing.Point(188, 115)
      Me.txtDouble.Multiline = True
      Me.txtDouble.Name = "txtDouble"
      Me.txtDouble.ReadOnly = True
      Me.txtDouble.Size = New System.Drawing.Size(109, 25)
      Me.txtDouble.TabIndex = 16
      '
      'txtSimple
      '
      Me.txtSimple.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txtSimple.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txtSimple.Location = New System.Drawing.Point(73, 115)
      Me.txtSimple.Multiline = True
      Me.txtSimple.Name = "txtSimple"
      Me.txtSimple.ReadOnly = True
      Me.txtSimple.Size = New System.Drawing.Size(109, 25)
      Me.txtSimple.TabIndex = 15
      '
      'panel5
      '
      Me.panel5.Controls.Add(Me.UltraGrid1)
      Me.panel5.Controls.Add(Me.btnPrint)
      Me.panel5.Controls.Add(Me.btnClean)
      Me.panel5.Controls.Add(Me.btnAccept)
      Me.panel5.Controls.Add(Me.btnExit)
      Me.panel5.Dock = System.Windows.Forms.DockStyle.Fill
      Me.panel5.Location = New System.Drawing.Point(3, 521)
      Me.panel5.Name = "panel5"
      Me.panel5.Size = New System.Drawing.Size(1145, 53)
      Me.panel5.TabIndex = 3
      '
      'UltraGrid1
      '
      Me.UltraGrid1.DisplayLayout.AllowAutoScrollOnMouseActivation = True
      Appearance28.BackColor = System.Drawing.Color.Transparent
      Me.UltraGrid1.DisplayLayout.Appearance = Appearance28
      Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
      Appearance16.ForeColor = System.Drawing.Color.Black
      Me.UltraGrid1.DisplayLayout.CaptionAppearance = Appearance16
      Me.UltraGrid1.DisplayLayout.DefaultSelectedBackColor = System.Drawing.SystemColors.GradientInactiveCaption
      Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
      Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
      Appearance25.BackColor = System.Drawing.Color.Transparent
      Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance25
      Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
      Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(236, Byte), Integer))
      Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
      Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
      Appearance29.FontData.BoldAsString = "True"
      Appearance29.FontData.Name = "Arial"
      Appearance29.FontData.SizeInPoints = 10.0!
      Appearance29.ForeColor = System.Drawing.Color.Black
      Appearance29.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
      Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance29
      Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
      Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
      Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Me.UltraGrid1.DisplayLayout.Override.RowSelectorAppearance = Appearance24
      Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(148, Byte), Integer))
      Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(21, Byte), Integer))
      Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Me.UltraGrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance26
      Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
      Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
      Me.UltraGrid1.Location = New System.Drawing.Point(-385, -37)
      Me.UltraGrid1.Name = "UltraGrid1"
      Me.UltraGrid1.Size = New System.Drawing.Size(1016, 580)
      Me.UltraGrid1.TabIndex = 2
      Me.UltraGrid1.TabStop = False
      Me.UltraGrid1.Visible = False
      '
      'btnPrint
      '
      Appearance18.BackColor = System.Drawing.Color.Gold
      Appearance18.BackColor2 = System.Drawing.Color.Yellow
      Appearance18.BackColorDisabled = System.Drawing.Color.Silver
      Appearance18.BackColorDisabled2 = System.Drawing.Color.Silver
      Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
      Appearance18.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
      Me.btnPrint.Appearance = Appearance18
      Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
      Appearance19.BackColorDisabled = System.Drawing.Color.Silver
      Appearance19.BackColorDisabled2 = System.Drawing.Color.Gainsboro
      Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance19.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
      Me.btnPrint.HotTrackAppearance = Appearance19
      Me.btnPrint.Location = New System.Drawing.Point(645, 13)
      Me.btnPrint.Name = "btnPrint"
      Me.btnPrint.Size = New System.Drawing.Size(101, 30)
      Me.btnPrint.TabIndex = 584
      Me.btnPrint.TabStop = False
      Me.btnPrint.Text = "Mostrar PDF"
      Me.btnPrint.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
      Me.btnPrint.WrapText = False
      '
      'btnClean
      '
      Appearance20.BackColor = System.Drawing.Color.Gold
      Appearance20.BackColor2 = System.Drawing.Color.Yellow
      Appearance20.BackColorDisabled = System.Drawing.Color.Silver
      Appearance20.BackColorDisabled2 = System.Drawing.Color.Silver
      Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
      Appearance20.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
      Me.btnClean.Appearance = Appearance20
      Me.btnClean.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
      Appearance21.BackColorDisabled = System.Drawing.Color.Silver
      Appearance21.BackColorDisabled2 = System.Drawing.Color.Gainsboro
      Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance21.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
      Me.btnClean.HotTrackAppearance = Appearance21
      Me.btnClean.Location = New System.Drawing.Point(754, 13)
      Me.btnClean.Name = "btnClean"
      Me.btnClean.Size = New System.Drawing.Size(101, 30)
      Me.btnClean.TabIndex = 584
      Me.btnClean.TabStop = False
      Me.btnClean.Text = "Limpiar"
      Me.btnClean.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
      Me.btnClean.WrapText = False
      '
      'btnAccept
      '
      Appearance22.BackColor = System.Drawing.Color.Gold
      Appearance22.BackColor2 = System.Drawing.Color.Yellow
      Appearance22.BackColorDisabled = System.Drawing.Color.Silver
      Appearance22.BackColorDisabled2 = System.Drawing.Color.Silver
      Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
      Appearance22.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
      Me.btnAccept.Appearance = Appearance22
      Me.btnAccept.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
      Appearance23.BackColorDisabled = System.Drawing.Color.Silver
      Appearance23.BackColorDisabled2 = System.Drawing.Color.Gainsboro
      Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
      Appearance23.BackHatchStyle = Infragistics.Win.BackHatchStyle.BackwardDiagonal
      Me.btnAccept.HotTrackAppearance = Appearance23
      Me.btnAccept.Location = New System.Drawing.Point(863, 13)
      Me.btnAccept.Name = "btnAccept"
      Me.btnAccept.Size = New System.Drawing.Size(101, 30)
      Me.btnAccept.TabIndex = 584
      Me.btnAccept.TabStop = False
      Me.btnAccept.Text = "Aceptar y Salir"
      Me.btnAccept.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
      Me.btnAccept.WrapText = False
      '
      'btnExit
      '
      Appearance3.BackColor = System.Drawing.Color.LightGreen
      Appearance3.BackColor2 = System.Drawing.Color.PowderBlue
      Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
      Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
      Me.btnExit.Appearance = Appearance3
      Me.btnExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
      Me.btnExit.Location = New System.Drawing.Point(985, 13)
      Me.btnExit.Name = "btnExit"
      Me.btnExit.Size = New System.Drawing.Size(130, 30)
      Me.btnExit.TabIndex = 583
      Me.btnExit.TabStop = False
      Me.btnExit.Text = "Salir sin Actualizar (Esc)"
      Me.btnExit.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
      Me.btnExit.WrapText = False
      '
      'lblTime
      '
      Me.lblTime.AutoSize = True
      Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTime.ForeColor = System.Drawing.Color.Red
      Me.lblTime.Location = New System.Drawing.Point(319, 97)
      Me.lblTime.Name = "lblTime"
      Me.lblTime.Size = New System.Drawing.Size(75, 16)
      Me.lblTime.TabIndex = 14
      Me.lblTime.Text = "Tiempo 1/2"
      '
      'lblDouble
      '
      Me.lblDouble.AutoSize = True
      Me.lblDouble.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDouble.ForeColor = System.Drawing.Color.Red
      Me.lblDouble.Location = New System.Drawing.Point(216, 97)
      Me.lblDouble.Name = "lblDouble"
      Me.lblDouble.Size = New System.Drawing.Size(51, 16)
      Me.lblDouble.TabIndex = 13
      Me.lblDouble.Text = "Dobles"
      '
      'lblSimple
      '
      Me.lblSimple.AutoSize = True
      Me.lblSimple.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblSimple.ForeColor = System.Drawing.Color.Red
      Me.lblSimple.Location = New System.Drawing.Point(96, 97)
      Me.lblSimple.Name = "lblSimple"
      Me.lblSimple.Size = New System.Drawing.Size(62, 16)
      Me.lblSimple.TabIndex = 12
      Me.lblSimple.Text = "Sencillas"
      '
      'txt2ndMeal
      '
      Me.txt2ndMeal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txt2ndMeal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txt2ndMeal.Location = New System.Drawing.Point(303, 58)
      Me.txt2ndMeal.Multiline = True
      Me.txt2ndMeal.Name = "txt2ndMeal"
      Me.txt2ndMeal.ReadOnly = True
      Me.txt2ndMeal.Size = New System.Drawing.Size(109, 25)
      Me.txt2ndMeal.TabIndex = 11
      '
      'txt2ndExtra
      '
      Me.txt2ndExtra.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txt2ndExtra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txt2ndExtra.Location = New System.Drawing.Point(188, 58)
      Me.txt2ndExtra.Multiline = True
      Me.txt2ndExtra.Name = "txt2ndExtra"
      Me.txt2ndExtra.ReadOnly = True
      Me.txt2ndExtra.Size = New System.Drawing.Size(109, 25)
      Me.txt2ndExtra.TabIndex = 10
      '
      'txt2ndRegular
      '
      Me.txt2ndRegular.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txt2ndRegular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txt2ndRegular.Location = New System.Drawing.Point(73, 58)
      Me.txt2ndRegular.Multiline = True
      Me.txt2ndRegular.Name = "txt2ndRegular"
      Me.txt2ndRegular.ReadOnly = True
      Me.txt2ndRegular.Size = New System.Drawing.Size(109, 25)
      Me.txt2ndRegular.TabIndex = 9
      '
      'txt1stMeal
      '
      Me.txt1stMeal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txt1stMeal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txt1stMeal.Location = New System.Drawing.Point(303, 27)
      Me.txt1stMeal.Multiline = True
      Me.txt1stMeal.Name = "txt1stMeal"
      Me.txt1stMeal.ReadOnly = True
      Me.txt1stMeal.Size = New System.Drawing.Size(109, 25)
      Me.txt1stMeal.TabIndex = 8
      '
      'txt1stExtra
      '
      Me.txt1stExtra.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txt1stExtra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txt1stExtra.Location = New System.Drawing.Point(188, 27)
      Me.txt1stExtra.Multiline = True
      Me.txt1stExtra.Name = "txt1stExtra"
      Me.txt1stExtra.ReadOnly = True
      Me.txt1stExtra.Size = New System.Drawing.Size(109, 25)
      Me.txt1stExtra.TabIndex = 7
      '
      'txt1stRegular
      '
      Me.txt1stRegular.AcceptsTab = True
      Me.txt1stRegular.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
      Me.txt1stRegular.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.txt1stRegular.Location = New System.Drawing.Point(73, 27)
      Me.txt1stRegular.Multiline = True
      Me.txt1stRegular.Name = "txt1stRegular"
      Me.txt1stRegular.ReadOnly = True
      Me.txt1stRegular.Size = New System.Drawing.Size(109, 25)
      Me.txt1stRegular.TabIndex = 6
      '
      'lbl2ndSen
      '
      Me.lbl2ndSen.AutoSize = True
      Me.lbl2ndSen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lbl2ndSen.ForeColor = System.Drawing.Color.Black
      Me.lbl2ndSen.Location = New System.Drawing.Point(10, 59)
      Me.lbl2ndSen.Name = "lbl2ndSen"
      Me.lbl2ndSen.Size = New System.Drawing.Size(60, 16)
      Me.lbl2ndSen.TabIndex = 5
      Me.lbl2ndSen.Text = "2nd Sem"
      '
      'lbl1StSen
      '
      Me.lbl1StSen.AutoSize = True
      Me.lbl1StSen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lbl1StSen.ForeColor = System.Drawing.Color.Black
      Me.lbl1StSen.Location = New System.Drawing.Point(10, 28)
      Me.lbl1StSen.Name = "lbl1StSen"
      Me.lbl1StSen.Size = New System.Drawing.Size(55, 16)
      Me.lbl1StSen.TabIndex = 4
      Me.lbl1StSen.Text = "1st Sem"
      '
      'lblMeal_Plty
      '
      Me.lblMeal_Plty.AutoSize = True
      Me.lblMeal_Plty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblMeal_Plty.ForeColor = System.Drawing.Color.Black
      Me.lblMeal_Plty.Location = New System.Drawing.Point(314, 9)
      Me.lblMeal_Plty.Name = "lblMeal_Plty"
      Me.lblMeal_Plty.Size = New System.Drawing.Size(85, 16)
      Me.lblMeal_Plty.TabIndex = 3
      Me.lblMeal_Plty.Text = "Meal Penalty"
      '
      'lblRegular
      '
      Me.lblRegular.AutoSize = True
      Me.lblRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblRegular.ForeColor = System.Drawing.Color.Black
      Me.lblRegular.Location = New System.Drawing.Point(99, 8)
      Me.lblRegular.Name = "lblRegular"
      Me.lblRegular.Size = New System.Drawing.Size(55, 16)
      Me.lblRegular.TabIndex = 1
      Me.lblRegular.Text = "Regular"
      '
      'printPreviewDialog1
      '
      Me.printPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
      Me.printPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
      Me.printPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
      Me.printPreviewDialog1.Enabled = True
      Me.printPreviewDialog1.Icon = CType(resources.GetObject("printPreviewDialog1.Icon"), System.Drawing.Icon)
      Me.printPreviewDialog1.Name = "printPreviewDialog1"
      Me.printPreviewDialog1.Visible = False
      '
      'panel3
      '
      Me.panel3.Controls.Add(Me.chkTime)
      Me.panel3.Controls.Add(Me.txtHalfTime)
      Me.panel3.Controls.Add(Me.txtDouble)
      Me.panel3.Controls.Add(Me.txtSimple)
      Me.panel3.Controls.Add(Me.lblTime)
      Me.panel3.Controls.Add(Me.lblDouble)
      Me.panel3.Controls.Add(Me.lblSimple)
      Me.panel3.Controls.Add(Me.txt2ndMeal)
      Me.panel3.Controls.Add(Me.txt2ndExtra)
      Me.panel3.Controls.Add(Me.txt2ndRegular)
      Me.panel3.Controls.Add(Me.txt1stMeal)
      Me.panel3.Controls.Add(Me.txt1stExtra)
      Me.panel3.Controls.Add(Me.txt1stRegular)
      Me.panel3.Controls.Add(Me.lbl2ndSen)
      Me.panel3.Controls.Add(Me.lbl1StSen)
      Me.panel3.Controls.Add(Me.lblMeal_Plty)
      Me.panel3.Controls.Add(Me.lblExtra)
      Me.panel3.Controls.Add(Me.lblRegular)
      Me.panel3.Dock = System.Windows.Forms.DockStyle.Fill
      Me.panel3.Location = New System.Drawing.Point(294, 3)
      Me.panel3.Name = "panel3"
      Me.panel3.Size = New System.Drawing.Size(445, 167)
      Me.panel3.TabIndex = 1
      '
      'lblExtra
      '
      Me.lblExtra.AutoSize = True
      Me.lblExtra.BackColor = System.Drawing.SystemColors.Control
      Me.lblExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblExtra.ForeColor = System.Drawing.Color.Black
      Me.lblExtra.Location = New System.Drawing.Point(223, 8)
      Me.lblExtra.Name = "lblExtra"
      Me.lblExtra.Size = New System.Drawing.Size(37, 16)
      Me.lblExtra.TabIndex = 2
      Me.lblExtra.Text = "Extra"
      '
      'label2
      '
      Me.label2.AutoSize = True
      Me.label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.label2.ForeColor = System.Drawing.Color.Black
      Me.label2.Location = New System.Drawing.Point(40, 133)
      Me.label2.Name = "label2"
      Me.label2.Size = New System.Drawing.Size(323, 16)
      Me.label2.TabIndex = 3
      Me.label2.Text = "Para limpiar una línea, entre '0' en la primera columna"
      '
      'label1
      '
      Me.label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
      Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.label1.ForeColor = System.Drawing.Color.Black
      Me.label1.Location = New System.Drawing.Point(19, 10)
      Me.label1.Name = "label1"
      Me.label1.Size = New System.Drawing.Size(349, 113)
      Me.label1.TabIndex = 2
      Me.label1.Text = resources.GetString("label1.Text")
      Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'panel4
      '
      Me.panel4.Controls.Add(Me.label2)
      Me.panel4.Controls.Add(Me.label1)
      Me.panel4.Dock = System.Windows.Forms.DockStyle.Fill
      Me.panel4.Location = New System.Drawing.Point(745, 3)
      Me.panel4.Name = "panel4"
      Me.panel4.Size = New System.Drawing.Size(397, 167)
      Me.panel4.TabIndex = 2
      '
      'tableLayoutPanel1
      '
      Me.tableLayoutPanel1.ColumnCount = 3
      Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.18758!))
      Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.81242!))
      Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 402.0!))
      Me.tableLayoutPanel1.Controls.Add(Me.panel4, 2, 0)
      Me.tableLayoutPanel1.Controls.Add(Me.panel3, 1, 0)
      Me.tableLayoutPanel1.Controls.Add(Me.panel2, 0, 0)
      Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tableLayoutPanel1.Location = New System.Drawing.Point(3, 342)
      Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
      Me.tableLayoutPanel1.RowCount = 1
      Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.tableLayoutPanel1.Size = New System.Drawing.Size(1145, 173)
      Me.tableLayoutPanel1.TabIndex = 2
      '
      'lblHeader
      '
      Me.lblHeader.AutoSize = True
      Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblHeader.Location = New System.Drawing.Point(330, 4)
      Me.lblHeader.Name = "lblHeader"
      Me.lblHeader.Size = New System.Drawing.Size(404, 26)
      Me.lblHeader.TabIndex = 0
      Me.lblHeader.Text = "Calculador de Horas de Solvanta Group"
      '
      'panel1
      '
      Me.panel1.BackColor = System.Drawing.SystemColors.Control
      Me.panel1.Controls.Add(Me.lblHeader)
      Me.panel1.Location = New System.Drawing.Point(3, 3)
      Me.panel1.Name = "panel1"
      Me.panel1.Size = New System.Drawing.Size(1145, 29)
      Me.panel1.TabIndex = 1
      '
      'tblMain
      '
      Me.tblMain.ColumnCount = 1
      Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.tblMain.Controls.Add(Me.dgvCalculateHrs, 0, 1)
      Me.tblMain.Controls.Add(Me.tableLayoutPanel1, 0, 2)
      Me.tblMain.Controls.Add(Me.panel5, 0, 3)
      Me.tblMain.Controls.Add(Me.panel1, 0, 0)
      Me.tblMain.Location = New System.Drawing.Point(22, 12)
      Me.tblMain.Name = "tblMain"
      Me.tblMain.RowCount = 5
      Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.46931!))
      Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 89.53069!))
      Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
      Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
      Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
      Me.tblMain.Size = New System.Drawing.Size(1151, 598)
      Me.tblMain.TabIndex = 1
      '
      'dgvCalculateHrs
      '
      Me.dgvCalculateHrs.AllowUserToAddRows = False
      Me.dgvCalculateHrs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
      DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
      DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
      DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
      DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
      DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
      DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
      Me.dgvCalculateHrs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
      Me.dgvCalculateHrs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
      Me.dgvCalculateHrs.Dock = System.Windows.Forms.DockStyle.Fill
      Me.dgvCalculateHrs.Location = New System.Drawing.Point(3, 38)
      Me.dgvCalculateHrs.Name = "dgvCalculateHrs"
      Me.dgvCalculateHrs.RowHeadersVisible = False
      Me.dgvCalculateHrs.Size = New System.Drawing.Size(1145, 298)
      Me.dgvCalculateHrs.TabIndex = 0
      '
      'CalculateHoursDay
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(1151, 598)
      Me.Controls.Add(Me.tblMain)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "CalculateHoursDay"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Calcular Horas"
      Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
      Me.panel2.ResumeLayout(False)
      Me.panel2.PerformLayout()
      Me.grpMode.ResumeLayout(False)
      Me.grpMode.PerformLayout()
      Me.grpPayrollType.ResumeLayout(False)
      Me.grpPayrollType.PerformLayout()
      Me.panel5.ResumeLayout(False)
      CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.panel3.ResumeLayout(False)
      Me.panel3.PerformLayout()
      Me.panel4.ResumeLayout(False)
      Me.panel4.PerformLayout()
      Me.tableLayoutPanel1.ResumeLayout(False)
      Me.panel1.ResumeLayout(False)
      Me.panel1.PerformLayout()
      Me.tblMain.ResumeLayout(False)
      CType(Me.dgvCalculateHrs, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents panel2 As System.Windows.Forms.Panel
   Friend WithEvents grpPayrollType As System.Windows.Forms.GroupBox
   Friend WithEvents rbBiweekly_1 As System.Windows.Forms.RadioButton
   Friend WithEvents rbMonthly As System.Windows.Forms.RadioButton
   Friend WithEvents rbBiweekly As System.Windows.Forms.RadioButton
   Friend WithEvents rbWeekly As System.Windows.Forms.RadioButton
   Friend WithEvents dtDate As System.Windows.Forms.DateTimePicker
   Friend WithEvents lblDate As System.Windows.Forms.Label
   Friend WithEvents chkTime As System.Windows.Forms.CheckBox
   Friend WithEvents txtHalfTime As System.Windows.Forms.TextBox
   Friend WithEvents txtDouble As System.Windows.Forms.TextBox
   Friend WithEvents txtSimple As System.Windows.Forms.TextBox
   Friend WithEvents panel5 As System.Windows.Forms.Panel
   Friend WithEvents lblTime As System.Windows.Forms.Label
   Friend WithEvents lblDouble As System.Windows.Forms.Label
   Friend WithEvents lblSimple As System.Windows.Forms.Label
   Friend WithEvents txt2ndMeal As System.Windows.Forms.TextBox
   Friend WithEvents txt2ndExtra As System.Windows.Forms.TextBox
   Friend WithEvents txt2ndRegular As System.Windows.Forms.TextBox
   Friend WithEvents txt1stMeal As System.Windows.Forms.TextBox
   Friend WithEvents printDocument1 As System.Drawing.Printing.PrintDocument
   Friend WithEvents txt1stExtra As System.Windows.Forms.TextBox
   Friend WithEvents txt1stRegular As System.Windows.Forms.TextBox
   Friend WithEvents lbl2ndSen As System.Windows.Forms.Label
   Friend WithEvents lbl1StSen As System.Windows.Forms.Label
   Friend WithEvents lblMeal_Plty As System.Windows.Forms.Label
   Friend WithEvents lblRegular As System.Windows.Forms.Label
   Friend WithEvents printPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
   Friend WithEvents panel3 As System.Windows.Forms.Panel
   Friend WithEvents lblExtra As System.Windows.Forms.Label
   Friend WithEvents label2 As System.Windows.Forms.Label
   Friend WithEvents label1 As System.Windows.Forms.Label
   Friend WithEvents panel4 As System.Windows.Forms.Panel
   Friend WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents lblHeader As System.Windows.Forms.Label
   Friend WithEvents panel1 As System.Windows.Forms.Panel
   Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents dgvCalculateHrs As System.Windows.Forms.DataGridView
   Friend WithEvents grpMode As System.Windows.Forms.GroupBox
   Friend WithEvents rdDecimal As System.Windows.Forms.RadioButton
   Friend WithEvents rdMinutes As System.Windows.Forms.RadioButton
   Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
   Friend WithEvents btnPrint As Infragistics.Win.Misc.UltraButton
   Friend WithEvents btnClean As Infragistics.Win.Misc.UltraButton
   Friend WithEvents btnAccept As Infragistics.Win.Misc.UltraButton
   Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

End Class
