<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nominas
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
        Me.components = New System.ComponentModel.Container()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbComentario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lbExplic = New System.Windows.Forms.Label()
        Me.lbNombre = New System.Windows.Forms.Label()
        Me.tbCodigo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbTipo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbHoras = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.unHrsS0 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.unHrsS1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.unHrsD0 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.unHrsD1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.unHrsM0 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.unHrsM1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.unHrsVac = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.unHrsEnf = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.unHrsMat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.unTH1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.unTH1a = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.unTH2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.unTH2a = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.unTH3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.unTH3a = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.gbPagos = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.unSueldo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.unComisiones = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.unConcesiones = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.unPropinas = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.unPropinasNS = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.unVacaciones = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.unEnfermedad = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.unMaternidad = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.unBono = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.unPT1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.unPT2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.unPT3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.unPNT1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.unPNT2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.unGastos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.gbReten = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.unSegSoc = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.unMedicare = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.unIncTax = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.unIncap = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.unSegChof = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.unDA1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.unDA2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.unDA3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.unPrest1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.unPrest2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.gbDeduc = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.unDF1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.unDF2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.unDF3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.unFondo = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.unPC1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.unPC2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.unPNC = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.unAhorra = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.unCubSalud = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.unDonativos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lbTotPagos = New System.Windows.Forms.Label()
        Me.lbTotDed = New System.Windows.Forms.Label()
        Me.lbNetoNom = New System.Windows.Forms.Label()
        Me.lbNeto = New System.Windows.Forms.Label()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbHoras.SuspendLayout()
        Me.gbPagos.SuspendLayout()
        Me.gbReten.SuspendLayout()
        Me.gbDeduc.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtFecha)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cbTipo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.tbCodigo)
        Me.Panel1.Controls.Add(Me.lbNombre)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 40)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 20)
        Me.Label1.Text = "Fecha de Pago:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtFecha
        '
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFecha.CustomFormat = "MM/dd/yyyy"
        Me.dtFecha.Location = New System.Drawing.Point(105, 9)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(100, 20)
        Me.dtFecha.TabIndex = 1
        Me.dtFecha.Tag = "Entre la fecha del pago (fecha de la nómina)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(220, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Tipo de Nómina:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipo
        '
        Me.cbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipo.Items.AddRange(New Object() {"Semanal", "Bi-Semanal", "Quincenal", "Mensual"})
        Me.cbTipo.Location = New System.Drawing.Point(322, 9)
        Me.cbTipo.Name = "cbTipo"
        Me.cbTipo.Size = New System.Drawing.Size(110, 21)
        Me.cbTipo.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(450, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 20)
        Me.Label3.Text = "Código:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCodigo
        '
        Me.tbCodigo.BackColor = System.Drawing.Color.Beige
        Me.tbCodigo.Location = New System.Drawing.Point(507, 9)
        Me.tbCodigo.Name = "tbCodigo"
        Me.tbCodigo.Size = New System.Drawing.Size(90, 20)
        Me.tbCodigo.TabIndex = 3
        Me.tbCodigo.Tag = "Entre el código del empleado y presione Enter"
        '
        'lbNombre
        '
        Me.lbNombre.Location = New System.Drawing.Point(610, 10)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(400, 20)
        Me.lbNombre.Text = ""
        Me.lbNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ListBox1.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Location = New System.Drawing.Point(0, 40)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(230, 470)
        Me.ListBox1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gbHoras)
        Me.Panel2.Controls.Add(Me.gbPagos)
        Me.Panel2.Controls.Add(Me.gbReten)
        Me.Panel2.Controls.Add(Me.gbDeduc)
        Me.Panel2.Controls.Add(Me.lbTotPagos)
        Me.Panel2.Controls.Add(Me.lbTotDed)
        Me.Panel2.Controls.Add(Me.lbNetoNom)
        Me.Panel2.Controls.Add(Me.lbNeto)
        Me.Panel2.Controls.Add(Me.ub1)
        Me.Panel2.Controls.Add(Me.ub2)
        Me.Panel2.Controls.Add(Me.ub3)
        Me.Panel2.Controls.Add(Me.ub4)
        Me.Panel2.Controls.Add(Me.ub5)
        Me.Panel2.Controls.Add(Me.ub6)
        Me.Panel2.Controls.Add(Me.ub7)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.tbComentario)
        Me.Panel2.Controls.Add(Me.lbExplic)
        Me.Panel2.AutoScroll = True
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(230, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(954, 470)
        Me.Panel2.TabIndex = 5
        '
        'gbHoras
        '
        Me.gbHoras.Controls.Add(Me.Label11)
        Me.gbHoras.Controls.Add(Me.unHrsS0)
        Me.gbHoras.Controls.Add(Me.Label12)
        Me.gbHoras.Controls.Add(Me.unHrsS1)
        Me.gbHoras.Controls.Add(Me.Label13)
        Me.gbHoras.Controls.Add(Me.unHrsD0)
        Me.gbHoras.Controls.Add(Me.Label14)
        Me.gbHoras.Controls.Add(Me.unHrsD1)
        Me.gbHoras.Controls.Add(Me.Label15)
        Me.gbHoras.Controls.Add(Me.unHrsM0)
        Me.gbHoras.Controls.Add(Me.Label16)
        Me.gbHoras.Controls.Add(Me.unHrsM1)
        Me.gbHoras.Controls.Add(Me.Label17)
        Me.gbHoras.Controls.Add(Me.unHrsVac)
        Me.gbHoras.Controls.Add(Me.Label18)
        Me.gbHoras.Controls.Add(Me.unHrsEnf)
        Me.gbHoras.Controls.Add(Me.Label19)
        Me.gbHoras.Controls.Add(Me.unHrsMat)
        Me.gbHoras.Controls.Add(Me.Label20)
        Me.gbHoras.Controls.Add(Me.unTH1)
        Me.gbHoras.Controls.Add(Me.Label21)
        Me.gbHoras.Controls.Add(Me.unTH1a)
        Me.gbHoras.Controls.Add(Me.Label22)
        Me.gbHoras.Controls.Add(Me.unTH2)
        Me.gbHoras.Controls.Add(Me.Label23)
        Me.gbHoras.Controls.Add(Me.unTH2a)
        Me.gbHoras.Controls.Add(Me.Label24)
        Me.gbHoras.Controls.Add(Me.unTH3)
        Me.gbHoras.Controls.Add(Me.Label25)
        Me.gbHoras.Controls.Add(Me.unTH3a)
        Me.gbHoras.Location = New System.Drawing.Point(8, 6)
        Me.gbHoras.Name = "gbHoras"
        Me.gbHoras.Size = New System.Drawing.Size(230, 399)
        Me.gbHoras.TabIndex = 10
        Me.gbHoras.TabStop = False
        Me.gbHoras.Text = "Horas"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 20)
        Me.Label11.Text = "Horas Sencillas A"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsS0
        '
        Me.unHrsS0.BackColor = System.Drawing.Color.Beige
        Me.unHrsS0.Location = New System.Drawing.Point(126, 20)
        Me.unHrsS0.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsS0.Name = "unHrsS0"
        Me.unHrsS0.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsS0.Size = New System.Drawing.Size(96, 21)
        Me.unHrsS0.TabIndex = 0
        Me.unHrsS0.Tag = "Horas Sencillas A"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(118, 20)
        Me.Label12.Text = "Horas Sencillas B"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsS1
        '
        Me.unHrsS1.BackColor = System.Drawing.Color.Beige
        Me.unHrsS1.Location = New System.Drawing.Point(126, 45)
        Me.unHrsS1.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsS1.Name = "unHrsS1"
        Me.unHrsS1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsS1.Size = New System.Drawing.Size(96, 21)
        Me.unHrsS1.TabIndex = 1
        Me.unHrsS1.Tag = "Horas Sencillas B"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 20)
        Me.Label13.Text = "Horas Dobles A"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsD0
        '
        Me.unHrsD0.BackColor = System.Drawing.Color.Beige
        Me.unHrsD0.Location = New System.Drawing.Point(126, 70)
        Me.unHrsD0.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsD0.Name = "unHrsD0"
        Me.unHrsD0.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsD0.Size = New System.Drawing.Size(96, 21)
        Me.unHrsD0.TabIndex = 2
        Me.unHrsD0.Tag = "Horas Dobles A"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(118, 20)
        Me.Label14.Text = "Horas Dobles B"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsD1
        '
        Me.unHrsD1.BackColor = System.Drawing.Color.Beige
        Me.unHrsD1.Location = New System.Drawing.Point(126, 95)
        Me.unHrsD1.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsD1.Name = "unHrsD1"
        Me.unHrsD1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsD1.Size = New System.Drawing.Size(96, 21)
        Me.unHrsD1.TabIndex = 3
        Me.unHrsD1.Tag = "Horas Dobles B"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 122)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 20)
        Me.Label15.Text = "Horas Tiempo ½ A"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsM0
        '
        Me.unHrsM0.BackColor = System.Drawing.Color.Beige
        Me.unHrsM0.Location = New System.Drawing.Point(126, 120)
        Me.unHrsM0.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsM0.Name = "unHrsM0"
        Me.unHrsM0.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsM0.Size = New System.Drawing.Size(96, 21)
        Me.unHrsM0.TabIndex = 4
        Me.unHrsM0.Tag = "Horas Tiempo ½ A"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 20)
        Me.Label16.Text = "Horas Tiempo ½ B"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsM1
        '
        Me.unHrsM1.BackColor = System.Drawing.Color.Beige
        Me.unHrsM1.Location = New System.Drawing.Point(126, 145)
        Me.unHrsM1.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsM1.Name = "unHrsM1"
        Me.unHrsM1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsM1.Size = New System.Drawing.Size(96, 21)
        Me.unHrsM1.TabIndex = 5
        Me.unHrsM1.Tag = "Horas Tiempo ½ B"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 20)
        Me.Label17.Text = "Horas Vacaciones"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsVac
        '
        Me.unHrsVac.BackColor = System.Drawing.Color.Beige
        Me.unHrsVac.Location = New System.Drawing.Point(126, 170)
        Me.unHrsVac.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsVac.Name = "unHrsVac"
        Me.unHrsVac.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsVac.Size = New System.Drawing.Size(96, 21)
        Me.unHrsVac.TabIndex = 6
        Me.unHrsVac.Tag = "Horas Vacaciones"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(6, 197)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(118, 20)
        Me.Label18.Text = "Horas Enfermedad"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsEnf
        '
        Me.unHrsEnf.BackColor = System.Drawing.Color.Beige
        Me.unHrsEnf.Location = New System.Drawing.Point(126, 195)
        Me.unHrsEnf.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsEnf.Name = "unHrsEnf"
        Me.unHrsEnf.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsEnf.Size = New System.Drawing.Size(96, 21)
        Me.unHrsEnf.TabIndex = 7
        Me.unHrsEnf.Tag = "Horas Enfermedad"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(6, 222)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 20)
        Me.Label19.Text = "Horas Maternidad"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unHrsMat
        '
        Me.unHrsMat.BackColor = System.Drawing.Color.Beige
        Me.unHrsMat.Location = New System.Drawing.Point(126, 220)
        Me.unHrsMat.MaskInput = "-nnnnnnnnn.nn"
        Me.unHrsMat.Name = "unHrsMat"
        Me.unHrsMat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unHrsMat.Size = New System.Drawing.Size(96, 21)
        Me.unHrsMat.TabIndex = 8
        Me.unHrsMat.Tag = "Horas Maternidad"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(6, 247)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(118, 20)
        Me.Label20.Text = "Tipo p/Hora 1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unTH1
        '
        Me.unTH1.BackColor = System.Drawing.Color.Beige
        Me.unTH1.Location = New System.Drawing.Point(126, 245)
        Me.unTH1.MaskInput = "nnnnnn.nnnn"
        Me.unTH1.Name = "unTH1"
        Me.unTH1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTH1.Size = New System.Drawing.Size(96, 21)
        Me.unTH1.TabIndex = 9
        Me.unTH1.Tag = "Tipo p/Hora 1"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 272)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(118, 20)
        Me.Label21.Text = "Tipo p/Hora 1a"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unTH1a
        '
        Me.unTH1a.BackColor = System.Drawing.Color.Beige
        Me.unTH1a.Location = New System.Drawing.Point(126, 270)
        Me.unTH1a.MaskInput = "nnnnnn.nnnn"
        Me.unTH1a.Name = "unTH1a"
        Me.unTH1a.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTH1a.Size = New System.Drawing.Size(96, 21)
        Me.unTH1a.TabIndex = 10
        Me.unTH1a.Tag = "Tipo p/Hora 1a"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 297)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(118, 20)
        Me.Label22.Text = "Tipo p/Hora 2"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unTH2
        '
        Me.unTH2.BackColor = System.Drawing.Color.Beige
        Me.unTH2.Location = New System.Drawing.Point(126, 295)
        Me.unTH2.MaskInput = "nnnnnn.nnnn"
        Me.unTH2.Name = "unTH2"
        Me.unTH2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTH2.Size = New System.Drawing.Size(96, 21)
        Me.unTH2.TabIndex = 11
        Me.unTH2.Tag = "Tipo p/Hora 2"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 322)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 20)
        Me.Label23.Text = "Tipo p/Hora 2a"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unTH2a
        '
        Me.unTH2a.BackColor = System.Drawing.Color.Beige
        Me.unTH2a.Location = New System.Drawing.Point(126, 320)
        Me.unTH2a.MaskInput = "nnnnnn.nnnn"
        Me.unTH2a.Name = "unTH2a"
        Me.unTH2a.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTH2a.Size = New System.Drawing.Size(96, 21)
        Me.unTH2a.TabIndex = 12
        Me.unTH2a.Tag = "Tipo p/Hora 2a"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 347)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(118, 20)
        Me.Label24.Text = "Tipo p/Hora 3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unTH3
        '
        Me.unTH3.BackColor = System.Drawing.Color.Beige
        Me.unTH3.Location = New System.Drawing.Point(126, 345)
        Me.unTH3.MaskInput = "nnnnnn.nnnn"
        Me.unTH3.Name = "unTH3"
        Me.unTH3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTH3.Size = New System.Drawing.Size(96, 21)
        Me.unTH3.TabIndex = 13
        Me.unTH3.Tag = "Tipo p/Hora 3"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 372)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(118, 20)
        Me.Label25.Text = "Tipo p/Hora 3a"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unTH3a
        '
        Me.unTH3a.BackColor = System.Drawing.Color.Beige
        Me.unTH3a.Location = New System.Drawing.Point(126, 370)
        Me.unTH3a.MaskInput = "nnnnnn.nnnn"
        Me.unTH3a.Name = "unTH3a"
        Me.unTH3a.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTH3a.Size = New System.Drawing.Size(96, 21)
        Me.unTH3a.TabIndex = 14
        Me.unTH3a.Tag = "Tipo p/Hora 3a"
        '
        'gbPagos
        '
        Me.gbPagos.Controls.Add(Me.Label26)
        Me.gbPagos.Controls.Add(Me.unSueldo)
        Me.gbPagos.Controls.Add(Me.Label27)
        Me.gbPagos.Controls.Add(Me.unComisiones)
        Me.gbPagos.Controls.Add(Me.Label28)
        Me.gbPagos.Controls.Add(Me.unConcesiones)
        Me.gbPagos.Controls.Add(Me.Label29)
        Me.gbPagos.Controls.Add(Me.unPropinas)
        Me.gbPagos.Controls.Add(Me.Label30)
        Me.gbPagos.Controls.Add(Me.unPropinasNS)
        Me.gbPagos.Controls.Add(Me.Label31)
        Me.gbPagos.Controls.Add(Me.unVacaciones)
        Me.gbPagos.Controls.Add(Me.Label32)
        Me.gbPagos.Controls.Add(Me.unEnfermedad)
        Me.gbPagos.Controls.Add(Me.Label33)
        Me.gbPagos.Controls.Add(Me.unMaternidad)
        Me.gbPagos.Controls.Add(Me.Label34)
        Me.gbPagos.Controls.Add(Me.unBono)
        Me.gbPagos.Controls.Add(Me.Label35)
        Me.gbPagos.Controls.Add(Me.unPT1)
        Me.gbPagos.Controls.Add(Me.Label36)
        Me.gbPagos.Controls.Add(Me.unPT2)
        Me.gbPagos.Controls.Add(Me.Label37)
        Me.gbPagos.Controls.Add(Me.unPT3)
        Me.gbPagos.Controls.Add(Me.Label38)
        Me.gbPagos.Controls.Add(Me.unPNT1)
        Me.gbPagos.Controls.Add(Me.Label39)
        Me.gbPagos.Controls.Add(Me.unPNT2)
        Me.gbPagos.Controls.Add(Me.Label40)
        Me.gbPagos.Controls.Add(Me.unGastos)
        Me.gbPagos.Location = New System.Drawing.Point(244, 6)
        Me.gbPagos.Name = "gbPagos"
        Me.gbPagos.Size = New System.Drawing.Size(230, 399)
        Me.gbPagos.TabIndex = 11
        Me.gbPagos.TabStop = False
        Me.gbPagos.Text = "Pagos"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(118, 20)
        Me.Label26.Text = "Sueldo"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unSueldo
        '
        Me.unSueldo.BackColor = System.Drawing.Color.Beige
        Me.unSueldo.Location = New System.Drawing.Point(126, 20)
        Me.unSueldo.MaskInput = "-nnnnnnnnn.nn"
        Me.unSueldo.Name = "unSueldo"
        Me.unSueldo.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unSueldo.Size = New System.Drawing.Size(96, 21)
        Me.unSueldo.TabIndex = 0
        Me.unSueldo.Tag = "Sueldo"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(118, 20)
        Me.Label27.Text = "Comisiones"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unComisiones
        '
        Me.unComisiones.BackColor = System.Drawing.Color.Beige
        Me.unComisiones.Location = New System.Drawing.Point(126, 45)
        Me.unComisiones.MaskInput = "-nnnnnnnnn.nn"
        Me.unComisiones.Name = "unComisiones"
        Me.unComisiones.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unComisiones.Size = New System.Drawing.Size(96, 21)
        Me.unComisiones.TabIndex = 1
        Me.unComisiones.Tag = "Comisiones"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(118, 20)
        Me.Label28.Text = "Concesiones"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unConcesiones
        '
        Me.unConcesiones.BackColor = System.Drawing.Color.Beige
        Me.unConcesiones.Location = New System.Drawing.Point(126, 70)
        Me.unConcesiones.MaskInput = "-nnnnnnnnn.nn"
        Me.unConcesiones.Name = "unConcesiones"
        Me.unConcesiones.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unConcesiones.Size = New System.Drawing.Size(96, 21)
        Me.unConcesiones.TabIndex = 2
        Me.unConcesiones.Tag = "Concesiones"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 97)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(118, 20)
        Me.Label29.Text = "Propinas"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPropinas
        '
        Me.unPropinas.BackColor = System.Drawing.Color.Beige
        Me.unPropinas.Location = New System.Drawing.Point(126, 95)
        Me.unPropinas.MaskInput = "-nnnnnnnnn.nn"
        Me.unPropinas.Name = "unPropinas"
        Me.unPropinas.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPropinas.Size = New System.Drawing.Size(96, 21)
        Me.unPropinas.TabIndex = 3
        Me.unPropinas.Tag = "Propinas"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 122)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(118, 20)
        Me.Label30.Text = "Prop. No Sumadas"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPropinasNS
        '
        Me.unPropinasNS.BackColor = System.Drawing.Color.Beige
        Me.unPropinasNS.Location = New System.Drawing.Point(126, 120)
        Me.unPropinasNS.MaskInput = "-nnnnnnnnn.nn"
        Me.unPropinasNS.Name = "unPropinasNS"
        Me.unPropinasNS.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPropinasNS.Size = New System.Drawing.Size(96, 21)
        Me.unPropinasNS.TabIndex = 4
        Me.unPropinasNS.Tag = "Prop. No Sumadas"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 147)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(118, 20)
        Me.Label31.Text = "Vacaciones"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unVacaciones
        '
        Me.unVacaciones.BackColor = System.Drawing.Color.Beige
        Me.unVacaciones.Location = New System.Drawing.Point(126, 145)
        Me.unVacaciones.MaskInput = "-nnnnnnnnn.nn"
        Me.unVacaciones.Name = "unVacaciones"
        Me.unVacaciones.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unVacaciones.Size = New System.Drawing.Size(96, 21)
        Me.unVacaciones.TabIndex = 5
        Me.unVacaciones.Tag = "Vacaciones"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(6, 172)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 20)
        Me.Label32.Text = "Enfermedad"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unEnfermedad
        '
        Me.unEnfermedad.BackColor = System.Drawing.Color.Beige
        Me.unEnfermedad.Location = New System.Drawing.Point(126, 170)
        Me.unEnfermedad.MaskInput = "-nnnnnnnnn.nn"
        Me.unEnfermedad.Name = "unEnfermedad"
        Me.unEnfermedad.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unEnfermedad.Size = New System.Drawing.Size(96, 21)
        Me.unEnfermedad.TabIndex = 6
        Me.unEnfermedad.Tag = "Enfermedad"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(6, 197)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(118, 20)
        Me.Label33.Text = "Maternidad"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unMaternidad
        '
        Me.unMaternidad.BackColor = System.Drawing.Color.Beige
        Me.unMaternidad.Location = New System.Drawing.Point(126, 195)
        Me.unMaternidad.MaskInput = "-nnnnnnnnn.nn"
        Me.unMaternidad.Name = "unMaternidad"
        Me.unMaternidad.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unMaternidad.Size = New System.Drawing.Size(96, 21)
        Me.unMaternidad.TabIndex = 7
        Me.unMaternidad.Tag = "Maternidad"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 222)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(118, 20)
        Me.Label34.Text = "Bono Navidad"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unBono
        '
        Me.unBono.BackColor = System.Drawing.Color.Beige
        Me.unBono.Location = New System.Drawing.Point(126, 220)
        Me.unBono.MaskInput = "-nnnnnnnnn.nn"
        Me.unBono.Name = "unBono"
        Me.unBono.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unBono.Size = New System.Drawing.Size(96, 21)
        Me.unBono.TabIndex = 8
        Me.unBono.Tag = "Bono Navidad"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(6, 247)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(118, 20)
        Me.Label35.Text = "Pago Tributable 1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPT1
        '
        Me.unPT1.BackColor = System.Drawing.Color.Beige
        Me.unPT1.Location = New System.Drawing.Point(126, 245)
        Me.unPT1.MaskInput = "-nnnnnnnnn.nn"
        Me.unPT1.Name = "unPT1"
        Me.unPT1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPT1.Size = New System.Drawing.Size(96, 21)
        Me.unPT1.TabIndex = 9
        Me.unPT1.Tag = "Pago Tributable 1"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 272)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(118, 20)
        Me.Label36.Text = "Pago Tributable 2"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPT2
        '
        Me.unPT2.BackColor = System.Drawing.Color.Beige
        Me.unPT2.Location = New System.Drawing.Point(126, 270)
        Me.unPT2.MaskInput = "-nnnnnnnnn.nn"
        Me.unPT2.Name = "unPT2"
        Me.unPT2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPT2.Size = New System.Drawing.Size(96, 21)
        Me.unPT2.TabIndex = 10
        Me.unPT2.Tag = "Pago Tributable 2"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(6, 297)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(118, 20)
        Me.Label37.Text = "Pago Tributable 3"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPT3
        '
        Me.unPT3.BackColor = System.Drawing.Color.Beige
        Me.unPT3.Location = New System.Drawing.Point(126, 295)
        Me.unPT3.MaskInput = "-nnnnnnnnn.nn"
        Me.unPT3.Name = "unPT3"
        Me.unPT3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPT3.Size = New System.Drawing.Size(96, 21)
        Me.unPT3.TabIndex = 11
        Me.unPT3.Tag = "Pago Tributable 3"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(6, 322)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(118, 20)
        Me.Label38.Text = "Pago No Tributable 1"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPNT1
        '
        Me.unPNT1.BackColor = System.Drawing.Color.Beige
        Me.unPNT1.Location = New System.Drawing.Point(126, 320)
        Me.unPNT1.MaskInput = "-nnnnnnnnn.nn"
        Me.unPNT1.Name = "unPNT1"
        Me.unPNT1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPNT1.Size = New System.Drawing.Size(96, 21)
        Me.unPNT1.TabIndex = 12
        Me.unPNT1.Tag = "Pago No Tributable 1"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(6, 347)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(118, 20)
        Me.Label39.Text = "Pago No Tributable 2"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPNT2
        '
        Me.unPNT2.BackColor = System.Drawing.Color.Beige
        Me.unPNT2.Location = New System.Drawing.Point(126, 345)
        Me.unPNT2.MaskInput = "-nnnnnnnnn.nn"
        Me.unPNT2.Name = "unPNT2"
        Me.unPNT2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPNT2.Size = New System.Drawing.Size(96, 21)
        Me.unPNT2.TabIndex = 13
        Me.unPNT2.Tag = "Pago No Tributable 2"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(6, 372)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(118, 20)
        Me.Label40.Text = "Gastos Reembolsables"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unGastos
        '
        Me.unGastos.BackColor = System.Drawing.Color.Beige
        Me.unGastos.Location = New System.Drawing.Point(126, 370)
        Me.unGastos.MaskInput = "-nnnnnnnnn.nn"
        Me.unGastos.Name = "unGastos"
        Me.unGastos.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unGastos.Size = New System.Drawing.Size(96, 21)
        Me.unGastos.TabIndex = 14
        Me.unGastos.Tag = "Gastos Reembolsables"
        '
        'gbReten
        '
        Me.gbReten.Controls.Add(Me.Label41)
        Me.gbReten.Controls.Add(Me.unSegSoc)
        Me.gbReten.Controls.Add(Me.Label42)
        Me.gbReten.Controls.Add(Me.unMedicare)
        Me.gbReten.Controls.Add(Me.Label43)
        Me.gbReten.Controls.Add(Me.unIncTax)
        Me.gbReten.Controls.Add(Me.Label44)
        Me.gbReten.Controls.Add(Me.unIncap)
        Me.gbReten.Controls.Add(Me.Label45)
        Me.gbReten.Controls.Add(Me.unSegChof)
        Me.gbReten.Controls.Add(Me.Label46)
        Me.gbReten.Controls.Add(Me.unDA1)
        Me.gbReten.Controls.Add(Me.Label47)
        Me.gbReten.Controls.Add(Me.unDA2)
        Me.gbReten.Controls.Add(Me.Label48)
        Me.gbReten.Controls.Add(Me.unDA3)
        Me.gbReten.Controls.Add(Me.Label49)
        Me.gbReten.Controls.Add(Me.unPrest1)
        Me.gbReten.Controls.Add(Me.Label50)
        Me.gbReten.Controls.Add(Me.unPrest2)
        Me.gbReten.Location = New System.Drawing.Point(480, 6)
        Me.gbReten.Name = "gbReten"
        Me.gbReten.Size = New System.Drawing.Size(230, 274)
        Me.gbReten.TabIndex = 12
        Me.gbReten.TabStop = False
        Me.gbReten.Text = "Retenciones"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(118, 20)
        Me.Label41.Text = "Seguro Social"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unSegSoc
        '
        Me.unSegSoc.BackColor = System.Drawing.Color.Beige
        Me.unSegSoc.Location = New System.Drawing.Point(126, 20)
        Me.unSegSoc.MaskInput = "-nnnnnnnnn.nn"
        Me.unSegSoc.Name = "unSegSoc"
        Me.unSegSoc.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unSegSoc.Size = New System.Drawing.Size(96, 21)
        Me.unSegSoc.TabIndex = 0
        Me.unSegSoc.Tag = "Seguro Social"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(6, 47)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 20)
        Me.Label42.Text = "Medicare"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unMedicare
        '
        Me.unMedicare.BackColor = System.Drawing.Color.Beige
        Me.unMedicare.Location = New System.Drawing.Point(126, 45)
        Me.unMedicare.MaskInput = "-nnnnnnnnn.nn"
        Me.unMedicare.Name = "unMedicare"
        Me.unMedicare.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unMedicare.Size = New System.Drawing.Size(96, 21)
        Me.unMedicare.TabIndex = 1
        Me.unMedicare.Tag = "Medicare"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(6, 72)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(118, 20)
        Me.Label43.Text = "Income Tax"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unIncTax
        '
        Me.unIncTax.BackColor = System.Drawing.Color.Beige
        Me.unIncTax.Location = New System.Drawing.Point(126, 70)
        Me.unIncTax.MaskInput = "-nnnnnnnnn.nn"
        Me.unIncTax.Name = "unIncTax"
        Me.unIncTax.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unIncTax.Size = New System.Drawing.Size(96, 21)
        Me.unIncTax.TabIndex = 2
        Me.unIncTax.Tag = "Income Tax"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(6, 97)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(118, 20)
        Me.Label44.Text = "Incapacidad"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unIncap
        '
        Me.unIncap.BackColor = System.Drawing.Color.Beige
        Me.unIncap.Location = New System.Drawing.Point(126, 95)
        Me.unIncap.MaskInput = "-nnnnnnnnn.nn"
        Me.unIncap.Name = "unIncap"
        Me.unIncap.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unIncap.Size = New System.Drawing.Size(96, 21)
        Me.unIncap.TabIndex = 3
        Me.unIncap.Tag = "Incapacidad"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(6, 122)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(118, 20)
        Me.Label45.Text = "Seguro Choferil"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unSegChof
        '
        Me.unSegChof.BackColor = System.Drawing.Color.Beige
        Me.unSegChof.Location = New System.Drawing.Point(126, 120)
        Me.unSegChof.MaskInput = "-nnnnnnnnn.nn"
        Me.unSegChof.Name = "unSegChof"
        Me.unSegChof.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unSegChof.Size = New System.Drawing.Size(96, 21)
        Me.unSegChof.TabIndex = 4
        Me.unSegChof.Tag = "Seguro Choferil"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(6, 147)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(118, 20)
        Me.Label46.Text = "Ded Adicional 1"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDA1
        '
        Me.unDA1.BackColor = System.Drawing.Color.Beige
        Me.unDA1.Location = New System.Drawing.Point(126, 145)
        Me.unDA1.MaskInput = "-nnnnnnnnn.nn"
        Me.unDA1.Name = "unDA1"
        Me.unDA1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDA1.Size = New System.Drawing.Size(96, 21)
        Me.unDA1.TabIndex = 5
        Me.unDA1.Tag = "Ded Adicional 1"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(6, 172)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(118, 20)
        Me.Label47.Text = "Ded Adicional 2"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDA2
        '
        Me.unDA2.BackColor = System.Drawing.Color.Beige
        Me.unDA2.Location = New System.Drawing.Point(126, 170)
        Me.unDA2.MaskInput = "-nnnnnnnnn.nn"
        Me.unDA2.Name = "unDA2"
        Me.unDA2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDA2.Size = New System.Drawing.Size(96, 21)
        Me.unDA2.TabIndex = 6
        Me.unDA2.Tag = "Ded Adicional 2"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(6, 197)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(118, 20)
        Me.Label48.Text = "Ded Adicional 3"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDA3
        '
        Me.unDA3.BackColor = System.Drawing.Color.Beige
        Me.unDA3.Location = New System.Drawing.Point(126, 195)
        Me.unDA3.MaskInput = "-nnnnnnnnn.nn"
        Me.unDA3.Name = "unDA3"
        Me.unDA3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDA3.Size = New System.Drawing.Size(96, 21)
        Me.unDA3.TabIndex = 7
        Me.unDA3.Tag = "Ded Adicional 3"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(6, 222)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(118, 20)
        Me.Label49.Text = "Préstamo 1"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPrest1
        '
        Me.unPrest1.BackColor = System.Drawing.Color.Beige
        Me.unPrest1.Location = New System.Drawing.Point(126, 220)
        Me.unPrest1.MaskInput = "-nnnnnnnnn.nn"
        Me.unPrest1.Name = "unPrest1"
        Me.unPrest1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPrest1.Size = New System.Drawing.Size(96, 21)
        Me.unPrest1.TabIndex = 8
        Me.unPrest1.Tag = "Préstamo 1"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 247)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(118, 20)
        Me.Label50.Text = "Préstamo 2"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPrest2
        '
        Me.unPrest2.BackColor = System.Drawing.Color.Beige
        Me.unPrest2.Location = New System.Drawing.Point(126, 245)
        Me.unPrest2.MaskInput = "-nnnnnnnnn.nn"
        Me.unPrest2.Name = "unPrest2"
        Me.unPrest2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPrest2.Size = New System.Drawing.Size(96, 21)
        Me.unPrest2.TabIndex = 9
        Me.unPrest2.Tag = "Préstamo 2"
        '
        'gbDeduc
        '
        Me.gbDeduc.Controls.Add(Me.Label51)
        Me.gbDeduc.Controls.Add(Me.unDF1)
        Me.gbDeduc.Controls.Add(Me.Label52)
        Me.gbDeduc.Controls.Add(Me.unDF2)
        Me.gbDeduc.Controls.Add(Me.Label53)
        Me.gbDeduc.Controls.Add(Me.unDF3)
        Me.gbDeduc.Controls.Add(Me.Label54)
        Me.gbDeduc.Controls.Add(Me.unFondo)
        Me.gbDeduc.Controls.Add(Me.Label55)
        Me.gbDeduc.Controls.Add(Me.unPC1)
        Me.gbDeduc.Controls.Add(Me.Label56)
        Me.gbDeduc.Controls.Add(Me.unPC2)
        Me.gbDeduc.Controls.Add(Me.Label57)
        Me.gbDeduc.Controls.Add(Me.unPNC)
        Me.gbDeduc.Controls.Add(Me.Label58)
        Me.gbDeduc.Controls.Add(Me.unAhorra)
        Me.gbDeduc.Controls.Add(Me.Label59)
        Me.gbDeduc.Controls.Add(Me.unCubSalud)
        Me.gbDeduc.Controls.Add(Me.Label60)
        Me.gbDeduc.Controls.Add(Me.unDonativos)
        Me.gbDeduc.Location = New System.Drawing.Point(716, 6)
        Me.gbDeduc.Name = "gbDeduc"
        Me.gbDeduc.Size = New System.Drawing.Size(230, 274)
        Me.gbDeduc.TabIndex = 13
        Me.gbDeduc.TabStop = False
        Me.gbDeduc.Text = "Deducciones"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(6, 22)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(118, 20)
        Me.Label51.Text = "Deducción Fija 1"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDF1
        '
        Me.unDF1.BackColor = System.Drawing.Color.Beige
        Me.unDF1.Location = New System.Drawing.Point(126, 20)
        Me.unDF1.MaskInput = "-nnnnnnnnn.nn"
        Me.unDF1.Name = "unDF1"
        Me.unDF1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDF1.Size = New System.Drawing.Size(96, 21)
        Me.unDF1.TabIndex = 0
        Me.unDF1.Tag = "Deducción Fija 1"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(6, 47)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(118, 20)
        Me.Label52.Text = "Deducción Fija 2"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDF2
        '
        Me.unDF2.BackColor = System.Drawing.Color.Beige
        Me.unDF2.Location = New System.Drawing.Point(126, 45)
        Me.unDF2.MaskInput = "-nnnnnnnnn.nn"
        Me.unDF2.Name = "unDF2"
        Me.unDF2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDF2.Size = New System.Drawing.Size(96, 21)
        Me.unDF2.TabIndex = 1
        Me.unDF2.Tag = "Deducción Fija 2"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(6, 72)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(118, 20)
        Me.Label53.Text = "Deducción Fija 3"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDF3
        '
        Me.unDF3.BackColor = System.Drawing.Color.Beige
        Me.unDF3.Location = New System.Drawing.Point(126, 70)
        Me.unDF3.MaskInput = "-nnnnnnnnn.nn"
        Me.unDF3.Name = "unDF3"
        Me.unDF3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDF3.Size = New System.Drawing.Size(96, 21)
        Me.unDF3.TabIndex = 2
        Me.unDF3.Tag = "Deducción Fija 3"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(6, 97)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(118, 20)
        Me.Label54.Text = "Fondo de Retiro"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unFondo
        '
        Me.unFondo.BackColor = System.Drawing.Color.Beige
        Me.unFondo.Location = New System.Drawing.Point(126, 95)
        Me.unFondo.MaskInput = "-nnnnnnnnn.nn"
        Me.unFondo.Name = "unFondo"
        Me.unFondo.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unFondo.Size = New System.Drawing.Size(96, 21)
        Me.unFondo.TabIndex = 3
        Me.unFondo.Tag = "Fondo de Retiro"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(6, 122)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(118, 20)
        Me.Label55.Text = "Plan Cualificado 1"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPC1
        '
        Me.unPC1.BackColor = System.Drawing.Color.Beige
        Me.unPC1.Location = New System.Drawing.Point(126, 120)
        Me.unPC1.MaskInput = "-nnnnnnnnn.nn"
        Me.unPC1.Name = "unPC1"
        Me.unPC1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPC1.Size = New System.Drawing.Size(96, 21)
        Me.unPC1.TabIndex = 4
        Me.unPC1.Tag = "Plan Cualificado 1"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(6, 147)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(118, 20)
        Me.Label56.Text = "Plan Cualificado 2"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPC2
        '
        Me.unPC2.BackColor = System.Drawing.Color.Beige
        Me.unPC2.Location = New System.Drawing.Point(126, 145)
        Me.unPC2.MaskInput = "-nnnnnnnnn.nn"
        Me.unPC2.Name = "unPC2"
        Me.unPC2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPC2.Size = New System.Drawing.Size(96, 21)
        Me.unPC2.TabIndex = 5
        Me.unPC2.Tag = "Plan Cualificado 2"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(6, 172)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(118, 20)
        Me.Label57.Text = "Plan No Cualificado"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unPNC
        '
        Me.unPNC.BackColor = System.Drawing.Color.Beige
        Me.unPNC.Location = New System.Drawing.Point(126, 170)
        Me.unPNC.MaskInput = "-nnnnnnnnn.nn"
        Me.unPNC.Name = "unPNC"
        Me.unPNC.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPNC.Size = New System.Drawing.Size(96, 21)
        Me.unPNC.TabIndex = 6
        Me.unPNC.Tag = "Plan No Cualificado"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(6, 197)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(118, 20)
        Me.Label58.Text = "Ahorra y Dup Dinero"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unAhorra
        '
        Me.unAhorra.BackColor = System.Drawing.Color.Beige
        Me.unAhorra.Location = New System.Drawing.Point(126, 195)
        Me.unAhorra.MaskInput = "-nnnnnnnnn.nn"
        Me.unAhorra.Name = "unAhorra"
        Me.unAhorra.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unAhorra.Size = New System.Drawing.Size(96, 21)
        Me.unAhorra.TabIndex = 7
        Me.unAhorra.Tag = "Ahorra y Dup Dinero"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(6, 222)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(118, 20)
        Me.Label59.Text = "Cubierta Salud Pat"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unCubSalud
        '
        Me.unCubSalud.BackColor = System.Drawing.Color.Beige
        Me.unCubSalud.Location = New System.Drawing.Point(126, 220)
        Me.unCubSalud.MaskInput = "-nnnnnnnnn.nn"
        Me.unCubSalud.Name = "unCubSalud"
        Me.unCubSalud.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unCubSalud.Size = New System.Drawing.Size(96, 21)
        Me.unCubSalud.TabIndex = 8
        Me.unCubSalud.Tag = "Cubierta Salud Pat"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(6, 247)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(118, 20)
        Me.Label60.Text = "Donativos"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unDonativos
        '
        Me.unDonativos.BackColor = System.Drawing.Color.Beige
        Me.unDonativos.Location = New System.Drawing.Point(126, 245)
        Me.unDonativos.MaskInput = "-nnnnnnnnn.nn"
        Me.unDonativos.Name = "unDonativos"
        Me.unDonativos.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unDonativos.Size = New System.Drawing.Size(96, 21)
        Me.unDonativos.TabIndex = 9
        Me.unDonativos.Tag = "Donativos"
        '
        'lbTotPagos
        '
        Me.lbTotPagos.Location = New System.Drawing.Point(480, 290)
        Me.lbTotPagos.Name = "lbTotPagos"
        Me.lbTotPagos.Size = New System.Drawing.Size(460, 20)
        Me.lbTotPagos.Text = "Total Pagos: 0.00"
        Me.lbTotPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbTotPagos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTotDed
        '
        Me.lbTotDed.Location = New System.Drawing.Point(480, 314)
        Me.lbTotDed.Name = "lbTotDed"
        Me.lbTotDed.Size = New System.Drawing.Size(460, 20)
        Me.lbTotDed.Text = "Total Deducciones: 0.00"
        Me.lbTotDed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbTotDed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbNetoNom
        '
        Me.lbNetoNom.Location = New System.Drawing.Point(480, 338)
        Me.lbNetoNom.Name = "lbNetoNom"
        Me.lbNetoNom.Size = New System.Drawing.Size(460, 20)
        Me.lbNetoNom.Text = "Total Neto Nómina: 0.00"
        Me.lbNetoNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbNetoNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbNeto
        '
        Me.lbNeto.Location = New System.Drawing.Point(480, 362)
        Me.lbNeto.Name = "lbNeto"
        Me.lbNeto.Size = New System.Drawing.Size(460, 20)
        Me.lbNeto.Text = "Total Neto: 0.00"
        Me.lbNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ub1
        '
        Me.ub1.Location = New System.Drawing.Point(8, 420)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(126, 30)
        Me.ub1.TabIndex = 14
        Me.ub1.Text = "Calculadora"
        '
        'ub2
        '
        Me.ub2.Location = New System.Drawing.Point(140, 420)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(126, 30)
        Me.ub2.TabIndex = 15
        Me.ub2.Text = "Calcular"
        '
        'ub3
        '
        Me.ub3.Location = New System.Drawing.Point(272, 420)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(126, 30)
        Me.ub3.TabIndex = 16
        Me.ub3.Text = "Salvar"
        '
        'ub4
        '
        Me.ub4.Location = New System.Drawing.Point(404, 420)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(126, 30)
        Me.ub4.TabIndex = 17
        Me.ub4.Text = "Borrar Línea"
        '
        'ub5
        '
        Me.ub5.Location = New System.Drawing.Point(536, 420)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(126, 30)
        Me.ub5.TabIndex = 18
        Me.ub5.Text = "Siguiente"
        '
        'ub6
        '
        Me.ub6.Location = New System.Drawing.Point(668, 420)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(126, 30)
        Me.ub6.TabIndex = 19
        Me.ub6.Text = "Imprimir Ck"
        '
        'ub7
        '
        Me.ub7.Location = New System.Drawing.Point(800, 420)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(126, 30)
        Me.ub7.TabIndex = 20
        Me.ub7.Text = "Salir"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(480, 390)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 20)
        Me.Label4.Text = "Comentario Adicional:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbComentario
        '
        Me.tbComentario.Location = New System.Drawing.Point(612, 390)
        Me.tbComentario.MaxLength = 100
        Me.tbComentario.Name = "tbComentario"
        Me.tbComentario.Size = New System.Drawing.Size(326, 20)
        Me.tbComentario.TabIndex = 21
        '
        'lbExplic
        '
        Me.lbExplic.Location = New System.Drawing.Point(8, 456)
        Me.lbExplic.Name = "lbExplic"
        Me.lbExplic.Size = New System.Drawing.Size(930, 20)
        Me.lbExplic.Text = ""
        Me.lbExplic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 510)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(1184, 190)
        Me.UltraGrid1.TabIndex = 22
        '
        'Nominas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 700)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "Nominas"
        Me.Text = "Trabajar con Nóminas"
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHoras.ResumeLayout(False)
        Me.gbPagos.ResumeLayout(False)
        Me.gbReten.ResumeLayout(False)
        Me.gbDeduc.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbHoras As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents unHrsS0 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents unHrsS1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents unHrsD0 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents unHrsD1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents unHrsM0 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents unHrsM1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents unHrsVac As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents unHrsEnf As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents unHrsMat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents unTH1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents unTH1a As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents unTH2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents unTH2a As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents unTH3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents unTH3a As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents gbPagos As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents unSueldo As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents unComisiones As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents unConcesiones As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents unPropinas As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents unPropinasNS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents unVacaciones As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents unEnfermedad As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents unMaternidad As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents unBono As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents unPT1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents unPT2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents unPT3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents unPNT1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents unPNT2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents unGastos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents gbReten As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents unSegSoc As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents unMedicare As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents unIncTax As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents unIncap As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents unSegChof As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents unDA1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents unDA2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents unDA3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents unPrest1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents unPrest2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents gbDeduc As System.Windows.Forms.GroupBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents unDF1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents unDF2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents unDF3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents unFondo As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents unPC1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents unPC2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents unPNC As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents unAhorra As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents unCubSalud As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents unDonativos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lbTotPagos As System.Windows.Forms.Label
    Friend WithEvents lbTotDed As System.Windows.Forms.Label
    Friend WithEvents lbNetoNom As System.Windows.Forms.Label
    Friend WithEvents lbNeto As System.Windows.Forms.Label
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents lbNombre As System.Windows.Forms.Label
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbComentario As System.Windows.Forms.TextBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
