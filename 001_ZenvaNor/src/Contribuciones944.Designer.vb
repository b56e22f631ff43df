Partial Class Contribuciones944
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contribuciones944))
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label41 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label66 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
        Dim Label69 As System.Windows.Forms.Label
        Dim Label70 As System.Windows.Forms.Label
        Dim Label73 As System.Windows.Forms.Label
        Dim Label74 As System.Windows.Forms.Label
        Dim Label78 As System.Windows.Forms.Label
        Dim Label81 As System.Windows.Forms.Label
        Dim Label82 As System.Windows.Forms.Label
        Dim Label84 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label34 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label39 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label45 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label129 As System.Windows.Forms.Label
        Dim Label124 As System.Windows.Forms.Label
        Dim Label150 As System.Windows.Forms.Label
        Dim Label149 As System.Windows.Forms.Label
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.mFechaOpe = New System.Windows.Forms.MaskedTextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.ck0 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un34 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un36 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un37 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un35 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.un38 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un39 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.rbA2 = New System.Windows.Forms.RadioButton()
        Me.rbA1 = New System.Windows.Forms.RadioButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.un31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un32 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un33 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un54 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un47 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un42 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un48 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un43 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un49 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un44 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un50 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un45 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un51 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un46 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un52 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un53 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.un41 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.un55 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un56 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un57 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.mFechaImp = New System.Windows.Forms.MaskedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.lbSometida = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbNumConf = New System.Windows.Forms.Label()
        Me.lbNumSomN = New System.Windows.Forms.Label()
        Me.lbNumSom = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbImpPla = New System.Windows.Forms.Label()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.LabelEspera7 = New System.Windows.Forms.Label()
        Me.lbSum2ID = New System.Windows.Forms.Label()
        Me.lbSum1ID = New System.Windows.Forms.Label()
        Me.lbSum2 = New System.Windows.Forms.Label()
        Me.lbSum1 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.LabelEspera6 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.LabelEspera5 = New System.Windows.Forms.Label()
        Me.LabelEspera4 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.LabelEspera3 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ck9 = New System.Windows.Forms.CheckBox()
        PictureBox2 = New System.Windows.Forms.PictureBox()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label41 = New System.Windows.Forms.Label()
        Label43 = New System.Windows.Forms.Label()
        Label65 = New System.Windows.Forms.Label()
        Label66 = New System.Windows.Forms.Label()
        Label67 = New System.Windows.Forms.Label()
        Label68 = New System.Windows.Forms.Label()
        Label69 = New System.Windows.Forms.Label()
        Label70 = New System.Windows.Forms.Label()
        Label73 = New System.Windows.Forms.Label()
        Label74 = New System.Windows.Forms.Label()
        Label78 = New System.Windows.Forms.Label()
        Label81 = New System.Windows.Forms.Label()
        Label82 = New System.Windows.Forms.Label()
        Label84 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        Label34 = New System.Windows.Forms.Label()
        Label35 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        Label37 = New System.Windows.Forms.Label()
        Label39 = New System.Windows.Forms.Label()
        Label40 = New System.Windows.Forms.Label()
        Label42 = New System.Windows.Forms.Label()
        Label44 = New System.Windows.Forms.Label()
        Label45 = New System.Windows.Forms.Label()
        Label46 = New System.Windows.Forms.Label()
        Label47 = New System.Windows.Forms.Label()
        Label48 = New System.Windows.Forms.Label()
        Label49 = New System.Windows.Forms.Label()
        Label50 = New System.Windows.Forms.Label()
        Label51 = New System.Windows.Forms.Label()
        Label52 = New System.Windows.Forms.Label()
        Label53 = New System.Windows.Forms.Label()
        Label55 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label57 = New System.Windows.Forms.Label()
        Label58 = New System.Windows.Forms.Label()
        Label59 = New System.Windows.Forms.Label()
        Label129 = New System.Windows.Forms.Label()
        Label124 = New System.Windows.Forms.Label()
        Label150 = New System.Windows.Forms.Label()
        Label149 = New System.Windows.Forms.Label()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un57, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(7, 5)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 115
        PictureBox2.TabStop = False
        '
        'Label3
        '
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.ForeColor = System.Drawing.Color.Crimson
        Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Location = New System.Drawing.Point(116, 169)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(23, 15)
        Label3.TabIndex = 9
        Label3.Text = "1"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.ForeColor = System.Drawing.Color.Crimson
        Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Location = New System.Drawing.Point(116, 196)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(23, 15)
        Label4.TabIndex = 9
        Label4.Text = "1"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Crimson
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(116, 223)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(23, 15)
        Label6.TabIndex = 9
        Label6.Text = "1"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(116, 250)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(23, 15)
        Label7.TabIndex = 9
        Label7.Text = "4"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Crimson
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(116, 277)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(23, 15)
        Label8.TabIndex = 9
        Label8.Text = "5"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Crimson
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(116, 304)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(23, 15)
        Label18.TabIndex = 9
        Label18.Text = "6"
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Crimson
        Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label23.Location = New System.Drawing.Point(116, 331)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(23, 15)
        Label23.TabIndex = 9
        Label23.Text = "7"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Crimson
        Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label24.Location = New System.Drawing.Point(116, 358)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(23, 15)
        Label24.TabIndex = 9
        Label24.Text = "8"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.Crimson
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(116, 385)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(23, 15)
        Label25.TabIndex = 9
        Label25.Text = "9"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.Crimson
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(116, 196)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(23, 15)
        Label28.TabIndex = 9
        Label28.Text = "2"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ForeColor = System.Drawing.Color.Crimson
        Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label31.Location = New System.Drawing.Point(116, 223)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(23, 15)
        Label31.TabIndex = 9
        Label31.Text = "3"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.Crimson
        Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label41.Location = New System.Drawing.Point(116, 412)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(23, 15)
        Label41.TabIndex = 9
        Label41.Text = "10"
        Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.Crimson
        Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label43.Location = New System.Drawing.Point(116, 439)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(23, 15)
        Label43.TabIndex = 9
        Label43.Text = "11"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Crimson
        Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label65.Location = New System.Drawing.Point(116, 466)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(23, 15)
        Label65.TabIndex = 9
        Label65.Text = "12"
        Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.ForeColor = System.Drawing.Color.Crimson
        Label66.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label66.Location = New System.Drawing.Point(116, 493)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(23, 15)
        Label66.TabIndex = 9
        Label66.Text = "13"
        Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ForeColor = System.Drawing.Color.Crimson
        Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.Location = New System.Drawing.Point(213, 169)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(23, 15)
        Label67.TabIndex = 9
        Label67.Text = "14"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ForeColor = System.Drawing.Color.Crimson
        Label68.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label68.Location = New System.Drawing.Point(213, 196)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(23, 15)
        Label68.TabIndex = 9
        Label68.Text = "15"
        Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.ForeColor = System.Drawing.Color.Crimson
        Label69.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label69.Location = New System.Drawing.Point(213, 223)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(23, 15)
        Label69.TabIndex = 9
        Label69.Text = "16"
        Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label70.Location = New System.Drawing.Point(565, 115)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(255, 15)
        Label70.TabIndex = 9
        Label70.Text = "Salarios Sujetos al Seguro Social"
        Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label73.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label73.Location = New System.Drawing.Point(651, 194)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(352, 15)
        Label73.TabIndex = 9
        Label73.Text = "Total Contribución Seguro Social y Medicare"
        Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label74.ForeColor = System.Drawing.Color.DarkOrchid
        Label74.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label74.Location = New System.Drawing.Point(791, 220)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(212, 15)
        Label74.TabIndex = 9
        Label74.Text = "Ajuste Año en Curso"
        Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label78
        '
        Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label78.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label78.Location = New System.Drawing.Point(722, 274)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(281, 15)
        Label78.TabIndex = 9
        Label78.Text = "Total de Depósitos del Año en Curso"
        Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ForeColor = System.Drawing.Color.DeepPink
        Label81.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label81.Location = New System.Drawing.Point(826, 301)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(179, 15)
        Label81.TabIndex = 9
        Label81.Text = "Balance Pendiente de Pago"
        Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.Color.DeepPink
        Label82.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label82.Location = New System.Drawing.Point(858, 328)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(145, 15)
        Label82.TabIndex = 9
        Label82.Text = "Pagada en Exceso"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.DarkOrchid
        Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label84.Location = New System.Drawing.Point(104, 520)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(130, 15)
        Label84.TabIndex = 9
        Label84.Text = "Total de Depósitos"
        Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(626, 247)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(377, 15)
        Label12.TabIndex = 9
        Label12.Text = "Total ajustado de Contribución Seguro Social y Medicare"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(17, 85)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(160, 15)
        Label13.TabIndex = 9
        Label13.Text = "Posición"
        Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(565, 142)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(255, 15)
        Label14.TabIndex = 9
        Label14.Text = "Salarios Sujetos a Medicare"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label15.Location = New System.Drawing.Point(184, 85)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(111, 15)
        Label15.TabIndex = 9
        Label15.Text = "Teléfono"
        Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label16
        '
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label16.Location = New System.Drawing.Point(17, 173)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(160, 15)
        Label16.TabIndex = 9
        Label16.Text = "Título"
        Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label17
        '
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.Location = New System.Drawing.Point(184, 173)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(111, 15)
        Label17.TabIndex = 9
        Label17.Text = "Teléfono"
        Label17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label19
        '
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label19.Location = New System.Drawing.Point(238, 37)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(55, 15)
        Label19.TabIndex = 9
        Label19.Text = "Pin"
        Label19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label11
        '
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Crimson
        Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label11.Location = New System.Drawing.Point(213, 250)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(23, 15)
        Label11.TabIndex = 9
        Label11.Text = "17"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ForeColor = System.Drawing.Color.Crimson
        Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.Location = New System.Drawing.Point(213, 277)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(23, 15)
        Label20.TabIndex = 9
        Label20.Text = "18"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ForeColor = System.Drawing.Color.Crimson
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(213, 304)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(23, 15)
        Label27.TabIndex = 9
        Label27.Text = "19"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.Crimson
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(213, 331)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(23, 15)
        Label29.TabIndex = 9
        Label29.Text = "20"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.Crimson
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(213, 358)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(23, 15)
        Label30.TabIndex = 9
        Label30.Text = "21"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = System.Drawing.Color.Crimson
        Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label32.Location = New System.Drawing.Point(213, 385)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(23, 15)
        Label32.TabIndex = 9
        Label32.Text = "22"
        Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.Crimson
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(213, 412)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(23, 15)
        Label33.TabIndex = 9
        Label33.Text = "23"
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Crimson
        Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label34.Location = New System.Drawing.Point(213, 439)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(23, 15)
        Label34.TabIndex = 9
        Label34.Text = "24"
        Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.Crimson
        Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label35.Location = New System.Drawing.Point(213, 466)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(23, 15)
        Label35.TabIndex = 9
        Label35.Text = "25"
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.Crimson
        Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label36.Location = New System.Drawing.Point(213, 493)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(23, 15)
        Label36.TabIndex = 9
        Label36.Text = "26"
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.Black
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(8, 169)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(31, 15)
        Label37.TabIndex = 9
        Label37.Text = "Ene"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.Color.Black
        Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label39.Location = New System.Drawing.Point(8, 197)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(31, 15)
        Label39.TabIndex = 9
        Label39.Text = "1"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.Black
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(8, 197)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(31, 15)
        Label40.TabIndex = 9
        Label40.Text = "Feb"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.Black
        Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label42.Location = New System.Drawing.Point(8, 224)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(31, 15)
        Label42.TabIndex = 9
        Label42.Text = "1"
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.Black
        Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label44.Location = New System.Drawing.Point(8, 224)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(31, 15)
        Label44.TabIndex = 9
        Label44.Text = "Mar"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.Black
        Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label45.Location = New System.Drawing.Point(8, 251)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(31, 15)
        Label45.TabIndex = 9
        Label45.Text = "Abr"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.Black
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(8, 278)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(31, 15)
        Label46.TabIndex = 9
        Label46.Text = "May"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.Black
        Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label47.Location = New System.Drawing.Point(8, 305)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(31, 15)
        Label47.TabIndex = 9
        Label47.Text = "Jun"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.Color.Black
        Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Location = New System.Drawing.Point(8, 332)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(31, 15)
        Label48.TabIndex = 9
        Label48.Text = "Jul"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.Color.Black
        Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Location = New System.Drawing.Point(8, 359)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(31, 15)
        Label49.TabIndex = 9
        Label49.Text = "Ago"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.Black
        Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label50.Location = New System.Drawing.Point(8, 386)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(31, 15)
        Label50.TabIndex = 9
        Label50.Text = "Sep"
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.Black
        Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label51.Location = New System.Drawing.Point(8, 413)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(31, 15)
        Label51.TabIndex = 9
        Label51.Text = "Oct"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.Color.Black
        Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label52.Location = New System.Drawing.Point(8, 440)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(31, 15)
        Label52.TabIndex = 9
        Label52.Text = "Nov"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ForeColor = System.Drawing.Color.Black
        Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label53.Location = New System.Drawing.Point(8, 467)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(31, 15)
        Label53.TabIndex = 9
        Label53.Text = "Dic"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label55.Location = New System.Drawing.Point(782, 78)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(226, 15)
        Label55.TabIndex = 9
        Label55.Text = "Total Empleados el 12 de Marzo"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(500, 15)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(103, 15)
        Label21.TabIndex = 649
        Label21.Text = "Escoja el año>>"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label57.Location = New System.Drawing.Point(310, 359)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(151, 17)
        Label57.TabIndex = 652
        Label57.Text = "Núm. Patronal Federal"
        Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label58.Location = New System.Drawing.Point(565, 168)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(255, 15)
        Label58.TabIndex = 9
        Label58.Text = "Salarios Sujetos a Medicare Adicional"
        Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.Color.DarkOrchid
        Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label59.Location = New System.Drawing.Point(1030, 389)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(79, 34)
        Label59.TabIndex = 9
        Label59.Text = "Fecha Imp Planilla"
        Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label129.ForeColor = System.Drawing.Color.Crimson
        Label129.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label129.Location = New System.Drawing.Point(7, 66)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(821, 185)
        Label129.TabIndex = 9
        Label129.Text = resources.GetString("Label129.Text")
        Label129.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label124
        '
        Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label124.ForeColor = System.Drawing.Color.DarkOrchid
        Label124.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label124.Location = New System.Drawing.Point(7, 5)
        Label124.Name = "Label124"
        Label124.Size = New System.Drawing.Size(821, 43)
        Label124.TabIndex = 9
        Label124.Text = "Proceso de Enviar Planilla 941PR por Medios Electrónicos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "De" & _
    "be tener un número de Etin registrado en el IRS (osea el número patronal)"
        Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label150.ForeColor = System.Drawing.Color.Navy
        Label150.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label150.Location = New System.Drawing.Point(200, 166)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(81, 19)
        Label150.TabIndex = 609
        Label150.Text = "Proceso"
        Label150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label149.ForeColor = System.Drawing.Color.Navy
        Label149.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label149.Location = New System.Drawing.Point(77, 166)
        Label149.Name = "Label149"
        Label149.Size = New System.Drawing.Size(81, 19)
        Label149.TabIndex = 609
        Label149.Text = "Indicador"
        Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(47, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(341, 26)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Planilla Seguro Social 944(SP)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(3, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1138, 7)
        Me.Label38.TabIndex = 569
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 696.0R
        Me.ReSize1.InitialHostContainerWidth = 1133.0R
        Me.ReSize1.Tag = Nothing
        '
        'ub1
        '
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Yellow
        Appearance5.BackColorDisabled = System.Drawing.Color.Silver
        Appearance5.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30P
        Appearance5.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance5
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance6.BackColorDisabled = System.Drawing.Color.Silver
        Appearance6.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub1.HotTrackAppearance = Appearance6
        Me.ub1.Location = New System.Drawing.Point(1014, 491)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(106, 28)
        Me.ub1.TabIndex = 590
        Me.ub1.TabStop = False
        Me.ub1.Text = "Imprimir Planilla"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Crimson
        Me.Label26.Location = New System.Drawing.Point(40, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 15)
        Me.Label26.TabIndex = 594
        Me.Label26.Text = "MM/DD/AAAA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mFechaOpe
        '
        Me.mFechaOpe.BackColor = System.Drawing.Color.Gainsboro
        Me.mFechaOpe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFechaOpe.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaOpe.Enabled = False
        Me.mFechaOpe.Location = New System.Drawing.Point(40, 72)
        Me.mFechaOpe.Mask = "##/##/####"
        Me.mFechaOpe.Name = "mFechaOpe"
        Me.mFechaOpe.Size = New System.Drawing.Size(85, 20)
        Me.mFechaOpe.TabIndex = 0
        Me.mFechaOpe.TabStop = False
        Me.mFechaOpe.Tag = "Entre la Fecha de Impresión"
        Me.mFechaOpe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaOpe.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(606, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox1.TabIndex = 586
        Me.ComboBox1.TabStop = False
        '
        'UltraButton4
        '
        Appearance7.BackColor = System.Drawing.Color.LightGreen
        Appearance7.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraButton4.Appearance = Appearance7
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.UltraButton4.Location = New System.Drawing.Point(289, 226)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(122, 29)
        Me.UltraButton4.TabIndex = 583
        Me.UltraButton4.TabStop = False
        Me.UltraButton4.Text = "Procesar Magnético"
        Me.UltraButton4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton4.WrapText = False
        '
        'ck0
        '
        Me.ck0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck0.Location = New System.Drawing.Point(130, 60)
        Me.ck0.Name = "ck0"
        Me.ck0.Size = New System.Drawing.Size(374, 44)
        Me.ck0.TabIndex = 585
        Me.ck0.TabStop = False
        Me.ck0.Text = "Marque si el negocio ha dejado de operar o dejó de pagar sueldos y salarios (entr" & _
    "e la última fecha que pago Salarios)"
        Me.ck0.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.Location = New System.Drawing.Point(141, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 36)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Depósitos y Excesos Años Anteriores"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'un01
        '
        Appearance8.BackColor = System.Drawing.Color.PowderBlue
        Me.un01.Appearance = Appearance8
        Me.un01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un01.Location = New System.Drawing.Point(144, 166)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(67, 21)
        Me.un01.SpinIncrement = 0R
        Me.un01.TabIndex = 1
        Me.un01.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un02
        '
        Appearance9.BackColor = System.Drawing.Color.PowderBlue
        Me.un02.Appearance = Appearance9
        Me.un02.Location = New System.Drawing.Point(144, 193)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(67, 21)
        Me.un02.SpinIncrement = 0R
        Me.un02.TabIndex = 2
        Me.un02.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un03
        '
        Appearance10.BackColor = System.Drawing.Color.PowderBlue
        Me.un03.Appearance = Appearance10
        Me.un03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un03.Location = New System.Drawing.Point(144, 220)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(67, 21)
        Me.un03.SpinIncrement = 0R
        Me.un03.TabIndex = 3
        Me.un03.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un04
        '
        Appearance11.BackColor = System.Drawing.Color.PowderBlue
        Me.un04.Appearance = Appearance11
        Me.un04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un04.Location = New System.Drawing.Point(144, 247)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(67, 21)
        Me.un04.SpinIncrement = 0R
        Me.un04.TabIndex = 4
        Me.un04.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un05
        '
        Appearance12.BackColor = System.Drawing.Color.PowderBlue
        Me.un05.Appearance = Appearance12
        Me.un05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un05.Location = New System.Drawing.Point(144, 274)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(67, 21)
        Me.un05.SpinIncrement = 0R
        Me.un05.TabIndex = 5
        Me.un05.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un06
        '
        Appearance13.BackColor = System.Drawing.Color.PowderBlue
        Me.un06.Appearance = Appearance13
        Me.un06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un06.Location = New System.Drawing.Point(144, 301)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(67, 21)
        Me.un06.SpinIncrement = 0R
        Me.un06.TabIndex = 6
        Me.un06.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un07
        '
        Appearance14.BackColor = System.Drawing.Color.PowderBlue
        Me.un07.Appearance = Appearance14
        Me.un07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un07.Location = New System.Drawing.Point(144, 328)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(67, 21)
        Me.un07.SpinIncrement = 0R
        Me.un07.TabIndex = 7
        Me.un07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un08
        '
        Appearance15.BackColor = System.Drawing.Color.PowderBlue
        Me.un08.Appearance = Appearance15
        Me.un08.Location = New System.Drawing.Point(144, 355)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(67, 21)
        Me.un08.SpinIncrement = 0R
        Me.un08.TabIndex = 8
        Me.un08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un09
        '
        Appearance16.BackColor = System.Drawing.Color.PowderBlue
        Me.un09.Appearance = Appearance16
        Me.un09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un09.Location = New System.Drawing.Point(144, 382)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(67, 21)
        Me.un09.SpinIncrement = 0R
        Me.un09.TabIndex = 9
        Me.un09.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un10
        '
        Appearance17.BackColor = System.Drawing.Color.PowderBlue
        Me.un10.Appearance = Appearance17
        Me.un10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un10.Location = New System.Drawing.Point(144, 409)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.Size = New System.Drawing.Size(67, 21)
        Me.un10.SpinIncrement = 0R
        Me.un10.TabIndex = 10
        Me.un10.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un11
        '
        Appearance18.BackColor = System.Drawing.Color.PowderBlue
        Me.un11.Appearance = Appearance18
        Me.un11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un11.Location = New System.Drawing.Point(144, 436)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.Size = New System.Drawing.Size(67, 21)
        Me.un11.SpinIncrement = 0R
        Me.un11.TabIndex = 11
        Me.un11.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un12
        '
        Appearance19.BackColor = System.Drawing.Color.PowderBlue
        Me.un12.Appearance = Appearance19
        Me.un12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un12.Location = New System.Drawing.Point(144, 463)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(67, 21)
        Me.un12.SpinIncrement = 0R
        Me.un12.TabIndex = 12
        Me.un12.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un13
        '
        Appearance20.BackColor = System.Drawing.Color.PowderBlue
        Me.un13.Appearance = Appearance20
        Me.un13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un13.Location = New System.Drawing.Point(144, 490)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(67, 21)
        Me.un13.SpinIncrement = 0R
        Me.un13.TabIndex = 13
        Me.un13.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un14
        '
        Appearance21.BackColor = System.Drawing.Color.PowderBlue
        Me.un14.Appearance = Appearance21
        Me.un14.Location = New System.Drawing.Point(237, 166)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(67, 21)
        Me.un14.SpinIncrement = 0R
        Me.un14.TabIndex = 14
        Me.un14.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un15
        '
        Appearance22.BackColor = System.Drawing.Color.PowderBlue
        Me.un15.Appearance = Appearance22
        Me.un15.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un15.Location = New System.Drawing.Point(237, 193)
        Me.un15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un15.Name = "un15"
        Me.un15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un15.Size = New System.Drawing.Size(67, 21)
        Me.un15.SpinIncrement = 0R
        Me.un15.TabIndex = 15
        Me.un15.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un16
        '
        Appearance23.BackColor = System.Drawing.Color.PowderBlue
        Me.un16.Appearance = Appearance23
        Me.un16.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un16.Location = New System.Drawing.Point(237, 220)
        Me.un16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un16.Name = "un16"
        Me.un16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un16.Size = New System.Drawing.Size(67, 21)
        Me.un16.SpinIncrement = 0R
        Me.un16.TabIndex = 16
        Me.un16.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un27
        '
        Appearance24.BackColor = System.Drawing.Color.LightGreen
        Me.un27.Appearance = Appearance24
        Me.un27.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un27.Location = New System.Drawing.Point(237, 517)
        Me.un27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un27.Name = "un27"
        Me.un27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un27.Size = New System.Drawing.Size(67, 21)
        Me.un27.TabIndex = 602
        Me.un27.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un27.TabStop = False
        '
        'un28
        '
        Appearance25.BackColor = System.Drawing.Color.Cornsilk
        Me.un28.Appearance = Appearance25
        Me.un28.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un28.Location = New System.Drawing.Point(826, 112)
        Me.un28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un28.Name = "un28"
        Me.un28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un28.ReadOnly = True
        Me.un28.Size = New System.Drawing.Size(85, 21)
        Me.un28.TabIndex = 602
        Me.un28.TabStop = False
        '
        'un29
        '
        Appearance26.BackColor = System.Drawing.Color.Cornsilk
        Me.un29.Appearance = Appearance26
        Me.un29.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un29.Location = New System.Drawing.Point(918, 112)
        Me.un29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un29.Name = "un29"
        Me.un29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un29.ReadOnly = True
        Me.un29.Size = New System.Drawing.Size(85, 21)
        Me.un29.TabIndex = 602
        Me.un29.TabStop = False
        '
        'un30
        '
        Appearance27.BackColor = System.Drawing.Color.LightGreen
        Me.un30.Appearance = Appearance27
        Me.un30.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un30.Location = New System.Drawing.Point(1009, 112)
        Me.un30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un30.Name = "un30"
        Me.un30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un30.ReadOnly = True
        Me.un30.Size = New System.Drawing.Size(85, 21)
        Me.un30.TabIndex = 602
        Me.un30.TabStop = False
        '
        'un34
        '
        Appearance28.BackColor = System.Drawing.Color.LightGreen
        Me.un34.Appearance = Appearance28
        Me.un34.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un34.Location = New System.Drawing.Point(1009, 191)
        Me.un34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un34.Name = "un34"
        Me.un34.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un34.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un34.ReadOnly = True
        Me.un34.Size = New System.Drawing.Size(85, 21)
        Me.un34.TabIndex = 602
        Me.un34.TabStop = False
        '
        'un36
        '
        Appearance29.BackColor = System.Drawing.Color.LightGreen
        Me.un36.Appearance = Appearance29
        Me.un36.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un36.Location = New System.Drawing.Point(1009, 244)
        Me.un36.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un36.MaskInput = "-nnnnnnnnn.nn"
        Me.un36.Name = "un36"
        Me.un36.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un36.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un36.ReadOnly = True
        Me.un36.Size = New System.Drawing.Size(85, 21)
        Me.un36.TabIndex = 602
        Me.un36.TabStop = False
        '
        'un37
        '
        Appearance30.BackColor = System.Drawing.Color.LightGreen
        Me.un37.Appearance = Appearance30
        Me.un37.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un37.Location = New System.Drawing.Point(1009, 271)
        Me.un37.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un37.Name = "un37"
        Me.un37.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un37.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un37.ReadOnly = True
        Me.un37.Size = New System.Drawing.Size(85, 21)
        Me.un37.TabIndex = 602
        Me.un37.TabStop = False
        '
        'un35
        '
        Me.un35.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un35.Location = New System.Drawing.Point(1009, 217)
        Me.un35.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un35.Name = "un35"
        Me.un35.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un35.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un35.Size = New System.Drawing.Size(85, 21)
        Me.un35.SpinIncrement = 0R
        Me.un35.TabIndex = 27
        Me.un35.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label77.Location = New System.Drawing.Point(308, 379)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(823, 5)
        Me.Label77.TabIndex = 583
        '
        'un38
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.un38.Appearance = Appearance31
        Me.un38.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un38.Location = New System.Drawing.Point(1009, 298)
        Me.un38.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un38.Name = "un38"
        Me.un38.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un38.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un38.ReadOnly = True
        Me.un38.Size = New System.Drawing.Size(85, 21)
        Me.un38.TabIndex = 602
        Me.un38.TabStop = False
        '
        'un39
        '
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.un39.Appearance = Appearance32
        Me.un39.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un39.Location = New System.Drawing.Point(1009, 325)
        Me.un39.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un39.Name = "un39"
        Me.un39.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un39.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un39.ReadOnly = True
        Me.un39.Size = New System.Drawing.Size(85, 21)
        Me.un39.TabIndex = 602
        Me.un39.TabStop = False
        '
        'ck1
        '
        Me.ck1.Checked = True
        Me.ck1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(312, 273)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(131, 22)
        Me.ck1.TabIndex = 585
        Me.ck1.TabStop = False
        Me.ck1.Text = "Imprimir 944"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ck3
        '
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.Location = New System.Drawing.Point(312, 299)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(293, 34)
        Me.ck3.TabIndex = 585
        Me.ck3.TabStop = False
        Me.ck3.Text = "Imprimir Persona a Discutir la Planilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(persona de contacto abajo)"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'UltraGroupBox3
        '
        Appearance33.BackColor = System.Drawing.Color.LightBlue
        Appearance33.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.WithinControl
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGroupBox3.Appearance = Appearance33
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDouble
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance34.BorderColor = System.Drawing.Color.White
        Appearance34.BorderColor2 = System.Drawing.Color.Transparent
        Appearance34.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox3.HeaderAppearance = Appearance34
        Me.UltraGroupBox3.Location = New System.Drawing.Point(629, 392)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(220, 131)
        Me.UltraGroupBox3.TabIndex = 585
        '
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Location = New System.Drawing.Point(8, 103)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(213, 20)
        Me.rbE3.TabIndex = 0
        Me.rbE3.Text = "No Imprimir datos Especialista"
        Me.rbE3.UseVisualStyleBackColor = False
        '
        'tbNumPtin
        '
        Me.tbNumPtin.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPtin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPtin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPtin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPtin.Location = New System.Drawing.Point(28, 79)
        Me.tbNumPtin.MaxLength = 25
        Me.tbNumPtin.Name = "tbNumPtin"
        Me.tbNumPtin.Size = New System.Drawing.Size(103, 22)
        Me.tbNumPtin.TabIndex = 27
        Me.tbNumPtin.Tag = "Entre el nombre de la persona de contacto"
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Location = New System.Drawing.Point(8, 59)
        Me.rbE2.Name = "rbE2"
        Me.rbE2.Size = New System.Drawing.Size(206, 20)
        Me.rbE2.TabIndex = 0
        Me.rbE2.Text = "Imprimir con número de PTIN"
        Me.rbE2.UseVisualStyleBackColor = False
        '
        'rbE1
        '
        Me.rbE1.BackColor = System.Drawing.Color.Transparent
        Me.rbE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE1.Location = New System.Drawing.Point(8, 37)
        Me.rbE1.Name = "rbE1"
        Me.rbE1.Size = New System.Drawing.Size(206, 20)
        Me.rbE1.TabIndex = 0
        Me.rbE1.Text = "Imprimir sin número de PTIN"
        Me.rbE1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label5.Location = New System.Drawing.Point(4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 27)
        Me.Label5.TabIndex = 594
        Me.Label5.Text = "Especialista"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbF1
        '
        Me.rbF1.BackColor = System.Drawing.Color.Transparent
        Me.rbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF1.Location = New System.Drawing.Point(4, 38)
        Me.rbF1.Name = "rbF1"
        Me.rbF1.Size = New System.Drawing.Size(228, 20)
        Me.rbF1.TabIndex = 0
        Me.rbF1.Text = "Imprimir Persona de Contacto"
        Me.rbF1.UseVisualStyleBackColor = False
        '
        'rbF2
        '
        Me.rbF2.BackColor = System.Drawing.Color.Transparent
        Me.rbF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF2.Location = New System.Drawing.Point(4, 128)
        Me.rbF2.Name = "rbF2"
        Me.rbF2.Size = New System.Drawing.Size(216, 20)
        Me.rbF2.TabIndex = 0
        Me.rbF2.Text = "Imprimir Dueño/Representante"
        Me.rbF2.UseVisualStyleBackColor = False
        '
        'UltraGroupBox4
        '
        Appearance35.BackColor = System.Drawing.Color.LightBlue
        Appearance35.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.WithinControl
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraGroupBox4.Appearance = Appearance35
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDouble
        Me.UltraGroupBox4.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.UltraGroupBox4.Controls.Add(Me.mPerPin)
        Me.UltraGroupBox4.Controls.Add(Me.mDuenoTel)
        Me.UltraGroupBox4.Controls.Add(Me.mTelPCont)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoRep)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoTit)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerPos)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerCont)
        Me.UltraGroupBox4.Controls.Add(Me.Label9)
        Me.UltraGroupBox4.Controls.Add(Me.rbF1)
        Me.UltraGroupBox4.Controls.Add(Label17)
        Me.UltraGroupBox4.Controls.Add(Label19)
        Me.UltraGroupBox4.Controls.Add(Label15)
        Me.UltraGroupBox4.Controls.Add(Me.rbF2)
        Me.UltraGroupBox4.Controls.Add(Label16)
        Me.UltraGroupBox4.Controls.Add(Label13)
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance36.BorderColor = System.Drawing.Color.White
        Appearance36.BorderColor2 = System.Drawing.Color.Transparent
        Appearance36.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance36
        Me.UltraGroupBox4.Location = New System.Drawing.Point(319, 392)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(300, 226)
        Me.UltraGroupBox4.TabIndex = 585
        '
        'mPerPin
        '
        Me.mPerPin.BackColor = System.Drawing.Color.PowderBlue
        Me.mPerPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mPerPin.Location = New System.Drawing.Point(238, 58)
        Me.mPerPin.Mask = "#####"
        Me.mPerPin.Name = "mPerPin"
        Me.mPerPin.Size = New System.Drawing.Size(55, 22)
        Me.mPerPin.TabIndex = 21
        Me.mPerPin.Tag = ""
        Me.mPerPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPerPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mDuenoTel
        '
        Me.mDuenoTel.BackColor = System.Drawing.Color.PowderBlue
        Me.mDuenoTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mDuenoTel.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mDuenoTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mDuenoTel.Location = New System.Drawing.Point(184, 190)
        Me.mDuenoTel.Mask = "(###)-###-####"
        Me.mDuenoTel.Name = "mDuenoTel"
        Me.mDuenoTel.Size = New System.Drawing.Size(111, 22)
        Me.mDuenoTel.TabIndex = 26
        Me.mDuenoTel.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mDuenoTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mDuenoTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mTelPCont
        '
        Me.mTelPCont.BackColor = System.Drawing.Color.PowderBlue
        Me.mTelPCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mTelPCont.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelPCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mTelPCont.Location = New System.Drawing.Point(184, 102)
        Me.mTelPCont.Mask = "(###)-###-####"
        Me.mTelPCont.Name = "mTelPCont"
        Me.mTelPCont.Size = New System.Drawing.Size(111, 22)
        Me.mTelPCont.TabIndex = 23
        Me.mTelPCont.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mTelPCont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelPCont.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbDuenoRep
        '
        Me.tbDuenoRep.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoRep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoRep.Location = New System.Drawing.Point(17, 148)
        Me.tbDuenoRep.MaxLength = 25
        Me.tbDuenoRep.Name = "tbDuenoRep"
        Me.tbDuenoRep.Size = New System.Drawing.Size(278, 22)
        Me.tbDuenoRep.TabIndex = 24
        Me.tbDuenoRep.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbDuenoTit
        '
        Me.tbDuenoTit.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoTit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoTit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoTit.Location = New System.Drawing.Point(17, 190)
        Me.tbDuenoTit.MaxLength = 20
        Me.tbDuenoTit.Name = "tbDuenoTit"
        Me.tbDuenoTit.Size = New System.Drawing.Size(160, 22)
        Me.tbDuenoTit.TabIndex = 25
        Me.tbDuenoTit.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerPos
        '
        Me.tbPerPos.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerPos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerPos.Location = New System.Drawing.Point(17, 102)
        Me.tbPerPos.MaxLength = 20
        Me.tbPerPos.Name = "tbPerPos"
        Me.tbPerPos.Size = New System.Drawing.Size(160, 22)
        Me.tbPerPos.TabIndex = 22
        Me.tbPerPos.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerCont
        '
        Me.tbPerCont.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerCont.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerCont.Location = New System.Drawing.Point(17, 58)
        Me.tbPerCont.MaxLength = 25
        Me.tbPerCont.Name = "tbPerCont"
        Me.tbPerCont.Size = New System.Drawing.Size(212, 22)
        Me.tbPerCont.TabIndex = 20
        Me.tbPerCont.Tag = "Entre el nombre de la persona de contacto"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label9.Location = New System.Drawing.Point(4, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(292, 27)
        Me.Label9.TabIndex = 594
        Me.Label9.Text = "En la Firma"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ub3
        '
        Appearance37.BackColor = System.Drawing.Color.LightGreen
        Appearance37.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance37
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.ub3.Location = New System.Drawing.Point(310, 167)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(115, 45)
        Me.ub3.TabIndex = 606
        Me.ub3.TabStop = False
        Me.ub3.Text = "Traer Pagos Pantalla de Pagos"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rbA2
        '
        Me.rbA2.BackColor = System.Drawing.Color.Transparent
        Me.rbA2.Enabled = False
        Me.rbA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA2.Location = New System.Drawing.Point(991, 352)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(103, 20)
        Me.rbA2.TabIndex = 0
        Me.rbA2.Text = "Reembolsar"
        Me.rbA2.UseVisualStyleBackColor = False
        '
        'rbA1
        '
        Me.rbA1.BackColor = System.Drawing.Color.Transparent
        Me.rbA1.Enabled = False
        Me.rbA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbA1.Location = New System.Drawing.Point(818, 352)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(172, 20)
        Me.rbA1.TabIndex = 0
        Me.rbA1.Text = "Aplicar Próxima Planilla"
        Me.rbA1.UseVisualStyleBackColor = False
        '
        'ub4
        '
        Appearance38.BackColor = System.Drawing.Color.LightGreen
        Appearance38.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance38.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance38.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance38
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance39.BackColorDisabled = System.Drawing.Color.Silver
        Appearance39.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub4.HotTrackAppearance = Appearance39
        Me.ub4.Location = New System.Drawing.Point(1014, 522)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(106, 28)
        Me.ub4.TabIndex = 590
        Me.ub4.TabStop = False
        Me.ub4.Text = "Cerrar Forma"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'un31
        '
        Appearance40.BackColor = System.Drawing.Color.Cornsilk
        Me.un31.Appearance = Appearance40
        Me.un31.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un31.Location = New System.Drawing.Point(826, 139)
        Me.un31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un31.Name = "un31"
        Me.un31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un31.ReadOnly = True
        Me.un31.Size = New System.Drawing.Size(85, 21)
        Me.un31.TabIndex = 602
        Me.un31.TabStop = False
        '
        'un32
        '
        Appearance41.BackColor = System.Drawing.Color.Cornsilk
        Me.un32.Appearance = Appearance41
        Me.un32.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un32.Location = New System.Drawing.Point(918, 139)
        Me.un32.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un32.Name = "un32"
        Me.un32.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un32.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un32.ReadOnly = True
        Me.un32.Size = New System.Drawing.Size(85, 21)
        Me.un32.TabIndex = 602
        Me.un32.TabStop = False
        '
        'un33
        '
        Appearance42.BackColor = System.Drawing.Color.LightGreen
        Me.un33.Appearance = Appearance42
        Me.un33.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un33.Location = New System.Drawing.Point(1009, 139)
        Me.un33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un33.Name = "un33"
        Me.un33.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un33.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un33.ReadOnly = True
        Me.un33.Size = New System.Drawing.Size(85, 21)
        Me.un33.TabIndex = 602
        Me.un33.TabStop = False
        '
        'un17
        '
        Appearance43.BackColor = System.Drawing.Color.PowderBlue
        Me.un17.Appearance = Appearance43
        Me.un17.Location = New System.Drawing.Point(237, 247)
        Me.un17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un17.Name = "un17"
        Me.un17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un17.Size = New System.Drawing.Size(67, 21)
        Me.un17.SpinIncrement = 0R
        Me.un17.TabIndex = 17
        Me.un17.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un18
        '
        Appearance44.BackColor = System.Drawing.Color.PowderBlue
        Me.un18.Appearance = Appearance44
        Me.un18.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un18.Location = New System.Drawing.Point(237, 274)
        Me.un18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un18.Name = "un18"
        Me.un18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un18.Size = New System.Drawing.Size(67, 21)
        Me.un18.SpinIncrement = 0R
        Me.un18.TabIndex = 18
        Me.un18.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un19
        '
        Appearance45.BackColor = System.Drawing.Color.PowderBlue
        Me.un19.Appearance = Appearance45
        Me.un19.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un19.Location = New System.Drawing.Point(237, 301)
        Me.un19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un19.Name = "un19"
        Me.un19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un19.Size = New System.Drawing.Size(67, 21)
        Me.un19.SpinIncrement = 0R
        Me.un19.TabIndex = 19
        Me.un19.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un20
        '
        Appearance46.BackColor = System.Drawing.Color.PowderBlue
        Me.un20.Appearance = Appearance46
        Me.un20.Location = New System.Drawing.Point(237, 328)
        Me.un20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un20.Name = "un20"
        Me.un20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un20.Size = New System.Drawing.Size(67, 21)
        Me.un20.SpinIncrement = 0R
        Me.un20.TabIndex = 20
        Me.un20.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un23
        '
        Appearance47.BackColor = System.Drawing.Color.PowderBlue
        Me.un23.Appearance = Appearance47
        Me.un23.Location = New System.Drawing.Point(237, 409)
        Me.un23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un23.Name = "un23"
        Me.un23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un23.Size = New System.Drawing.Size(67, 21)
        Me.un23.SpinIncrement = 0R
        Me.un23.TabIndex = 23
        Me.un23.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un21
        '
        Appearance48.BackColor = System.Drawing.Color.PowderBlue
        Me.un21.Appearance = Appearance48
        Me.un21.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un21.Location = New System.Drawing.Point(237, 355)
        Me.un21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un21.Name = "un21"
        Me.un21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un21.Size = New System.Drawing.Size(67, 21)
        Me.un21.SpinIncrement = 0R
        Me.un21.TabIndex = 21
        Me.un21.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un24
        '
        Appearance49.BackColor = System.Drawing.Color.PowderBlue
        Me.un24.Appearance = Appearance49
        Me.un24.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un24.Location = New System.Drawing.Point(237, 436)
        Me.un24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un24.Name = "un24"
        Me.un24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un24.Size = New System.Drawing.Size(67, 21)
        Me.un24.SpinIncrement = 0R
        Me.un24.TabIndex = 24
        Me.un24.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un22
        '
        Appearance50.BackColor = System.Drawing.Color.PowderBlue
        Me.un22.Appearance = Appearance50
        Me.un22.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un22.Location = New System.Drawing.Point(237, 382)
        Me.un22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un22.Name = "un22"
        Me.un22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un22.Size = New System.Drawing.Size(67, 21)
        Me.un22.SpinIncrement = 0R
        Me.un22.TabIndex = 22
        Me.un22.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un25
        '
        Appearance51.BackColor = System.Drawing.Color.PowderBlue
        Me.un25.Appearance = Appearance51
        Me.un25.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un25.Location = New System.Drawing.Point(237, 463)
        Me.un25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un25.Name = "un25"
        Me.un25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un25.Size = New System.Drawing.Size(67, 21)
        Me.un25.SpinIncrement = 0R
        Me.un25.TabIndex = 25
        Me.un25.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un26
        '
        Appearance52.BackColor = System.Drawing.Color.PowderBlue
        Me.un26.Appearance = Appearance52
        Me.un26.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un26.Location = New System.Drawing.Point(237, 490)
        Me.un26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un26.Name = "un26"
        Me.un26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un26.Size = New System.Drawing.Size(67, 21)
        Me.un26.SpinIncrement = 0R
        Me.un26.TabIndex = 26
        Me.un26.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un54
        '
        Appearance53.BackColor = System.Drawing.Color.PeachPuff
        Me.un54.Appearance = Appearance53
        Me.un54.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un54.Location = New System.Drawing.Point(1009, 75)
        Me.un54.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un54.Name = "un54"
        Me.un54.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un54.Size = New System.Drawing.Size(46, 21)
        Me.un54.SpinIncrement = 0R
        Me.un54.TabIndex = 150
        Me.un54.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un54.TabStop = False
        '
        'un47
        '
        Appearance54.BackColor = System.Drawing.Color.PeachPuff
        Me.un47.Appearance = Appearance54
        Me.un47.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un47.Location = New System.Drawing.Point(44, 329)
        Me.un47.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un47.Name = "un47"
        Me.un47.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un47.Size = New System.Drawing.Size(67, 21)
        Me.un47.SpinIncrement = 0R
        Me.un47.TabIndex = 506
        Me.un47.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un47.TabStop = False
        '
        'un42
        '
        Appearance55.BackColor = System.Drawing.Color.PeachPuff
        Me.un42.Appearance = Appearance55
        Me.un42.Location = New System.Drawing.Point(44, 194)
        Me.un42.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un42.Name = "un42"
        Me.un42.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un42.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un42.Size = New System.Drawing.Size(67, 21)
        Me.un42.SpinIncrement = 0R
        Me.un42.TabIndex = 250
        Me.un42.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un42.TabStop = False
        '
        'un48
        '
        Appearance56.BackColor = System.Drawing.Color.PeachPuff
        Me.un48.Appearance = Appearance56
        Me.un48.Location = New System.Drawing.Point(44, 356)
        Me.un48.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un48.Name = "un48"
        Me.un48.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un48.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un48.Size = New System.Drawing.Size(67, 21)
        Me.un48.SpinIncrement = 0R
        Me.un48.TabIndex = 509
        Me.un48.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un48.TabStop = False
        '
        'un43
        '
        Appearance57.BackColor = System.Drawing.Color.PeachPuff
        Me.un43.Appearance = Appearance57
        Me.un43.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un43.Location = New System.Drawing.Point(44, 221)
        Me.un43.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un43.Name = "un43"
        Me.un43.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un43.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un43.Size = New System.Drawing.Size(67, 21)
        Me.un43.SpinIncrement = 0R
        Me.un43.TabIndex = 350
        Me.un43.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un43.TabStop = False
        '
        'un49
        '
        Appearance58.BackColor = System.Drawing.Color.PeachPuff
        Me.un49.Appearance = Appearance58
        Me.un49.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un49.Location = New System.Drawing.Point(44, 383)
        Me.un49.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un49.Name = "un49"
        Me.un49.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un49.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un49.Size = New System.Drawing.Size(67, 21)
        Me.un49.SpinIncrement = 0R
        Me.un49.TabIndex = 600
        Me.un49.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un49.TabStop = False
        '
        'un44
        '
        Appearance59.BackColor = System.Drawing.Color.PeachPuff
        Me.un44.Appearance = Appearance59
        Me.un44.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un44.Location = New System.Drawing.Point(44, 248)
        Me.un44.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un44.Name = "un44"
        Me.un44.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un44.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un44.Size = New System.Drawing.Size(67, 21)
        Me.un44.SpinIncrement = 0R
        Me.un44.TabIndex = 450
        Me.un44.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un44.TabStop = False
        '
        'un50
        '
        Appearance60.BackColor = System.Drawing.Color.PeachPuff
        Me.un50.Appearance = Appearance60
        Me.un50.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un50.Location = New System.Drawing.Point(44, 410)
        Me.un50.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un50.Name = "un50"
        Me.un50.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un50.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un50.Size = New System.Drawing.Size(67, 21)
        Me.un50.SpinIncrement = 0R
        Me.un50.TabIndex = 601
        Me.un50.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un50.TabStop = False
        '
        'un45
        '
        Appearance61.BackColor = System.Drawing.Color.PeachPuff
        Me.un45.Appearance = Appearance61
        Me.un45.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un45.Location = New System.Drawing.Point(44, 275)
        Me.un45.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un45.Name = "un45"
        Me.un45.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un45.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un45.Size = New System.Drawing.Size(67, 21)
        Me.un45.SpinIncrement = 0R
        Me.un45.TabIndex = 500
        Me.un45.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un45.TabStop = False
        '
        'un51
        '
        Appearance62.BackColor = System.Drawing.Color.PeachPuff
        Me.un51.Appearance = Appearance62
        Me.un51.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un51.Location = New System.Drawing.Point(44, 437)
        Me.un51.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un51.Name = "un51"
        Me.un51.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un51.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un51.Size = New System.Drawing.Size(67, 21)
        Me.un51.SpinIncrement = 0R
        Me.un51.TabIndex = 602
        Me.un51.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un51.TabStop = False
        '
        'un46
        '
        Appearance63.BackColor = System.Drawing.Color.PeachPuff
        Me.un46.Appearance = Appearance63
        Me.un46.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un46.Location = New System.Drawing.Point(44, 302)
        Me.un46.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un46.Name = "un46"
        Me.un46.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un46.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un46.Size = New System.Drawing.Size(67, 21)
        Me.un46.SpinIncrement = 0R
        Me.un46.TabIndex = 501
        Me.un46.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un46.TabStop = False
        '
        'un52
        '
        Appearance64.BackColor = System.Drawing.Color.PeachPuff
        Me.un52.Appearance = Appearance64
        Me.un52.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un52.Location = New System.Drawing.Point(44, 464)
        Me.un52.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un52.Name = "un52"
        Me.un52.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un52.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un52.Size = New System.Drawing.Size(67, 21)
        Me.un52.SpinIncrement = 0R
        Me.un52.TabIndex = 645
        Me.un52.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un52.TabStop = False
        '
        'un53
        '
        Appearance65.BackColor = System.Drawing.Color.LightGreen
        Me.un53.Appearance = Appearance65
        Me.un53.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un53.Location = New System.Drawing.Point(44, 491)
        Me.un53.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un53.Name = "un53"
        Me.un53.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un53.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un53.Size = New System.Drawing.Size(67, 21)
        Me.un53.TabIndex = 602
        Me.un53.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un53.TabStop = False
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Crimson
        Me.Label54.Location = New System.Drawing.Point(32, 141)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(87, 18)
        Me.Label54.TabIndex = 47
        Me.Label54.Text = "Obligación"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'un41
        '
        Appearance66.BackColor = System.Drawing.Color.PeachPuff
        Me.un41.Appearance = Appearance66
        Me.un41.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un41.Location = New System.Drawing.Point(44, 166)
        Me.un41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un41.Name = "un41"
        Me.un41.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un41.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un41.Size = New System.Drawing.Size(67, 21)
        Me.un41.SpinIncrement = 0R
        Me.un41.TabIndex = 150
        Me.un41.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.un41.TabStop = False
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Crimson
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label56.Location = New System.Drawing.Point(28, 540)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(259, 94)
        Me.Label56.TabIndex = 646
        Me.Label56.Text = "Las líneas disponibles para mostrar los" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "depósitos son 26. Hay más pagos que" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "líneas disponible" & _
    "s; la línea 26 contiene el" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "total de los restantes sobre 25."
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label56.Visible = False
        '
        'lbNumFed
        '
        Me.lbNumFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumFed.ForeColor = System.Drawing.Color.Crimson
        Me.lbNumFed.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumFed.Location = New System.Drawing.Point(468, 360)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(90, 15)
        Me.lbNumFed.TabIndex = 651
        Me.lbNumFed.Text = "N"
        Me.lbNumFed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ck4
        '
        Me.ck4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4.Location = New System.Drawing.Point(858, 435)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(161, 32)
        Me.ck4.TabIndex = 653
        Me.ck4.TabStop = False
        Me.ck4.Text = "Imprimir esta fecha donde aplique"
        Me.ck4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck4.UseVisualStyleBackColor = True
        '
        'un55
        '
        Appearance67.BackColor = System.Drawing.Color.Cornsilk
        Me.un55.Appearance = Appearance67
        Me.un55.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un55.Location = New System.Drawing.Point(826, 165)
        Me.un55.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un55.Name = "un55"
        Me.un55.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un55.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un55.ReadOnly = True
        Me.un55.Size = New System.Drawing.Size(85, 21)
        Me.un55.TabIndex = 602
        Me.un55.TabStop = False
        '
        'un56
        '
        Appearance68.BackColor = System.Drawing.Color.Cornsilk
        Me.un56.Appearance = Appearance68
        Me.un56.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un56.Location = New System.Drawing.Point(918, 165)
        Me.un56.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un56.Name = "un56"
        Me.un56.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un56.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un56.ReadOnly = True
        Me.un56.Size = New System.Drawing.Size(85, 21)
        Me.un56.TabIndex = 602
        Me.un56.TabStop = False
        '
        'un57
        '
        Appearance69.BackColor = System.Drawing.Color.LightGreen
        Me.un57.Appearance = Appearance69
        Me.un57.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.un57.Location = New System.Drawing.Point(1009, 165)
        Me.un57.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.NoPromptOnEditInclude
        Me.un57.Name = "un57"
        Me.un57.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un57.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un57.ReadOnly = True
        Me.un57.Size = New System.Drawing.Size(85, 21)
        Me.un57.TabIndex = 602
        Me.un57.TabStop = False
        '
        'mFechaImp
        '
        Me.mFechaImp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mFechaImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFechaImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaImp.Location = New System.Drawing.Point(1027, 442)
        Me.mFechaImp.Mask = "##/##/####"
        Me.mFechaImp.Name = "mFechaImp"
        Me.mFechaImp.Size = New System.Drawing.Size(85, 20)
        Me.mFechaImp.TabIndex = 28
        Me.mFechaImp.TabStop = False
        Me.mFechaImp.Tag = "Entre la Fecha de Impresión"
        Me.mFechaImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Crimson
        Me.Label22.Location = New System.Drawing.Point(1027, 424)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 15)
        Me.Label22.TabIndex = 594
        Me.Label22.Text = "MM/DD/AAAA"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ck5
        '
        Me.ck5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5.Location = New System.Drawing.Point(407, 661)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(110, 22)
        Me.ck5.TabIndex = 654
        Me.ck5.TabStop = False
        Me.ck5.Text = "Solo XML"
        Me.ck5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck5.UseVisualStyleBackColor = True
        Me.ck5.Visible = False
        '
        'ub6
        '
        Appearance70.BackColor = System.Drawing.Color.Goldenrod
        Appearance70.BackColor2 = System.Drawing.SystemColors.ActiveBorder
        Appearance70.BackColorDisabled = System.Drawing.Color.Silver
        Appearance70.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance70.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30P
        Appearance70.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub6.Appearance = Appearance70
        Me.ub6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance71.BackColorDisabled = System.Drawing.Color.Silver
        Appearance71.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance71.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub6.HotTrackAppearance = Appearance71
        Me.ub6.Location = New System.Drawing.Point(350, 627)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(171, 28)
        Me.ub6.TabIndex = 655
        Me.ub6.TabStop = False
        Me.ub6.Text = "Someter PRUEBA TestEnv"
        Me.ub6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub6.Visible = False
        '
        'ub5
        '
        Appearance72.BackColor = System.Drawing.Color.Gold
        Appearance72.BackColor2 = System.Drawing.Color.Yellow
        Appearance72.BackColorDisabled = System.Drawing.Color.Silver
        Appearance72.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance72.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30P
        Appearance72.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub5.Appearance = Appearance72
        Me.ub5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance73.BackColorDisabled = System.Drawing.Color.Silver
        Appearance73.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance73.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub5.HotTrackAppearance = Appearance73
        Me.ub5.Location = New System.Drawing.Point(839, 565)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(151, 28)
        Me.ub5.TabIndex = 656
        Me.ub5.TabStop = False
        Me.ub5.Text = "Someter Electrónicamente"
        Me.ub5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbSometida
        '
        Me.lbSometida.BackColor = System.Drawing.Color.SpringGreen
        Me.lbSometida.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSometida.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbSometida.Location = New System.Drawing.Point(751, 598)
        Me.lbSometida.Name = "lbSometida"
        Me.lbSometida.Size = New System.Drawing.Size(326, 26)
        Me.lbSometida.TabIndex = 662
        Me.lbSometida.Text = "SOMETIDA ELETRONICAMENTE"
        Me.lbSometida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbSometida.Visible = False
        '
        'Label159
        '
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.DeepPink
        Me.Label159.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label159.Location = New System.Drawing.Point(817, 659)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(151, 15)
        Me.Label159.TabIndex = 657
        Me.Label159.Text = "Número Confirmación:"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.DeepPink
        Me.Label132.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label132.Location = New System.Drawing.Point(550, 633)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(300, 15)
        Me.Label132.TabIndex = 658
        Me.Label132.Text = "Sometida Electrónicamente con el número y fecha"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNumConf
        '
        Me.lbNumConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumConf.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumConf.Location = New System.Drawing.Point(974, 659)
        Me.lbNumConf.Name = "lbNumConf"
        Me.lbNumConf.Size = New System.Drawing.Size(93, 15)
        Me.lbNumConf.TabIndex = 659
        Me.lbNumConf.Text = "Ninguno"
        Me.lbNumConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbNumSomN
        '
        Me.lbNumSomN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumSomN.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumSomN.Location = New System.Drawing.Point(968, 633)
        Me.lbNumSomN.Name = "lbNumSomN"
        Me.lbNumSomN.Size = New System.Drawing.Size(104, 15)
        Me.lbNumSomN.TabIndex = 660
        Me.lbNumSomN.Text = "Fecha Sometida"
        Me.lbNumSomN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbNumSom
        '
        Me.lbNumSom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNumSom.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbNumSom.Location = New System.Drawing.Point(856, 633)
        Me.lbNumSom.Name = "lbNumSom"
        Me.lbNumSom.Size = New System.Drawing.Size(106, 15)
        Me.lbNumSom.TabIndex = 661
        Me.lbNumSom.Text = "No Sometida aún"
        Me.lbNumSom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label1.Location = New System.Drawing.Point(627, 555)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(506, 5)
        Me.Label1.TabIndex = 583
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lbImpPla)
        Me.Panel4.Controls.Add(Me.ub9)
        Me.Panel4.Controls.Add(Me.LabelEspera7)
        Me.Panel4.Controls.Add(Me.lbSum2ID)
        Me.Panel4.Controls.Add(Me.lbSum1ID)
        Me.Panel4.Controls.Add(Me.lbSum2)
        Me.Panel4.Controls.Add(Me.lbSum1)
        Me.Panel4.Controls.Add(Me.Label140)
        Me.Panel4.Controls.Add(Me.LabelEspera6)
        Me.Panel4.Controls.Add(Me.Label139)
        Me.Panel4.Controls.Add(Me.Label127)
        Me.Panel4.Controls.Add(Me.ub8)
        Me.Panel4.Controls.Add(Me.ub7)
        Me.Panel4.Controls.Add(Me.LabelEspera5)
        Me.Panel4.Controls.Add(Me.LabelEspera4)
        Me.Panel4.Controls.Add(Me.Label138)
        Me.Panel4.Controls.Add(Me.Label137)
        Me.Panel4.Controls.Add(Me.LabelEspera3)
        Me.Panel4.Controls.Add(Me.Label136)
        Me.Panel4.Controls.Add(Label129)
        Me.Panel4.Controls.Add(Label124)
        Me.Panel4.Controls.Add(Label150)
        Me.Panel4.Controls.Add(Label149)
        Me.Panel4.Location = New System.Drawing.Point(5, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(839, 539)
        Me.Panel4.TabIndex = 663
        '
        'lbImpPla
        '
        Me.lbImpPla.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImpPla.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbImpPla.Location = New System.Drawing.Point(89, 493)
        Me.lbImpPla.Name = "lbImpPla"
        Me.lbImpPla.Size = New System.Drawing.Size(257, 18)
        Me.lbImpPla.TabIndex = 627
        Me.lbImpPla.Text = "Imprimir Planilla Electrónica"
        Me.lbImpPla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbImpPla.Visible = False
        '
        'ub9
        '
        Appearance74.BackColor = System.Drawing.Color.Gold
        Appearance74.BackColor2 = System.Drawing.Color.Yellow
        Appearance74.BackColorDisabled = System.Drawing.Color.Silver
        Appearance74.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance74.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30P
        Appearance74.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub9.Appearance = Appearance74
        Me.ub9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance75.BackColorDisabled = System.Drawing.Color.Silver
        Appearance75.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub9.HotTrackAppearance = Appearance75
        Me.ub9.Location = New System.Drawing.Point(44, 488)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(44, 28)
        Me.ub9.TabIndex = 626
        Me.ub9.TabStop = False
        Me.ub9.Text = "Print"
        Me.ub9.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.ub9.Visible = False
        '
        'LabelEspera7
        '
        Me.LabelEspera7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera7.Location = New System.Drawing.Point(130, 412)
        Me.LabelEspera7.Name = "LabelEspera7"
        Me.LabelEspera7.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera7.TabIndex = 624
        Me.LabelEspera7.Text = "En Espera"
        Me.LabelEspera7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSum2ID
        '
        Me.lbSum2ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2ID.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2ID.Location = New System.Drawing.Point(650, 459)
        Me.lbSum2ID.Name = "lbSum2ID"
        Me.lbSum2ID.Size = New System.Drawing.Size(125, 18)
        Me.lbSum2ID.TabIndex = 625
        Me.lbSum2ID.Text = "00000000"
        Me.lbSum2ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum2ID.Visible = False
        '
        'lbSum1ID
        '
        Me.lbSum1ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1ID.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1ID.Location = New System.Drawing.Point(650, 436)
        Me.lbSum1ID.Name = "lbSum1ID"
        Me.lbSum1ID.Size = New System.Drawing.Size(182, 18)
        Me.lbSum1ID.TabIndex = 625
        Me.lbSum1ID.Text = "00000000"
        Me.lbSum1ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum1ID.Visible = False
        '
        'lbSum2
        '
        Me.lbSum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lbSum2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2.Location = New System.Drawing.Point(451, 459)
        Me.lbSum2.Name = "lbSum2"
        Me.lbSum2.Size = New System.Drawing.Size(195, 18)
        Me.lbSum2.TabIndex = 625
        Me.lbSum2.Text = "Número de Confirmación"
        Me.lbSum2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2.Visible = False
        '
        'lbSum1
        '
        Me.lbSum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lbSum1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1.Location = New System.Drawing.Point(451, 436)
        Me.lbSum1.Name = "lbSum1"
        Me.lbSum1.Size = New System.Drawing.Size(195, 18)
        Me.lbSum1.TabIndex = 625
        Me.lbSum1.Text = "Número de Sumisión:"
        Me.lbSum1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1.Visible = False
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label140.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label140.Location = New System.Drawing.Point(238, 412)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(427, 18)
        Me.Label140.TabIndex = 625
        Me.Label140.Text = ": Planilla Sometida al IRS"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEspera6
        '
        Me.LabelEspera6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera6.Location = New System.Drawing.Point(130, 381)
        Me.LabelEspera6.Name = "LabelEspera6"
        Me.LabelEspera6.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera6.TabIndex = 624
        Me.LabelEspera6.Text = "En Espera"
        Me.LabelEspera6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label139.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label139.Location = New System.Drawing.Point(238, 381)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(427, 18)
        Me.Label139.TabIndex = 625
        Me.Label139.Text = ": Esperando el Resultado del IRS"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label127.Location = New System.Drawing.Point(1, 55)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(890, 7)
        Me.Label127.TabIndex = 623
        '
        'ub8
        '
        Appearance76.BackColor = System.Drawing.Color.Gold
        Appearance76.BackColor2 = System.Drawing.Color.Yellow
        Appearance76.BackColorDisabled = System.Drawing.Color.Silver
        Appearance76.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance76.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30P
        Appearance76.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub8.Appearance = Appearance76
        Me.ub8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance77.BackColorDisabled = System.Drawing.Color.Silver
        Appearance77.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance77.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub8.HotTrackAppearance = Appearance77
        Me.ub8.Location = New System.Drawing.Point(640, 488)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(104, 28)
        Me.ub8.TabIndex = 622
        Me.ub8.TabStop = False
        Me.ub8.Text = "Salir"
        Me.ub8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub7
        '
        Appearance78.BackColor = System.Drawing.Color.Gold
        Appearance78.BackColor2 = System.Drawing.Color.Yellow
        Appearance78.BackColorDisabled = System.Drawing.Color.Silver
        Appearance78.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance78.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30P
        Appearance78.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub7.Appearance = Appearance78
        Me.ub7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Appearance79.BackColorDisabled = System.Drawing.Color.Silver
        Appearance79.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.BackHatchStyle = Infragistics.Win.BackHatchStyle.Weave
        Me.ub7.HotTrackAppearance = Appearance79
        Me.ub7.Location = New System.Drawing.Point(529, 488)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(104, 28)
        Me.ub7.TabIndex = 622
        Me.ub7.TabStop = False
        Me.ub7.Text = "Procesar"
        Me.ub7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelEspera5
        '
        Me.LabelEspera5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera5.Location = New System.Drawing.Point(130, 348)
        Me.LabelEspera5.Name = "LabelEspera5"
        Me.LabelEspera5.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera5.TabIndex = 609
        Me.LabelEspera5.Text = "En Espera"
        Me.LabelEspera5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelEspera4
        '
        Me.LabelEspera4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera4.Location = New System.Drawing.Point(130, 315)
        Me.LabelEspera4.Name = "LabelEspera4"
        Me.LabelEspera4.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera4.TabIndex = 609
        Me.LabelEspera4.Text = "En Espera"
        Me.LabelEspera4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label138.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label138.Location = New System.Drawing.Point(238, 348)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(427, 18)
        Me.Label138.TabIndex = 609
        Me.Label138.Text = ": Intentando la Transmisión al IRS"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label137.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label137.Location = New System.Drawing.Point(238, 315)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(427, 18)
        Me.Label137.TabIndex = 609
        Me.Label137.Text = ": Creando Archivo de Datos de Planilla a Transmitir"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEspera3
        '
        Me.LabelEspera3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelEspera3.Location = New System.Drawing.Point(130, 281)
        Me.LabelEspera3.Name = "LabelEspera3"
        Me.LabelEspera3.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera3.TabIndex = 609
        Me.LabelEspera3.Text = "En Espera"
        Me.LabelEspera3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label136.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label136.Location = New System.Drawing.Point(238, 281)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(427, 18)
        Me.Label136.TabIndex = 609
        Me.Label136.Text = ": Creando Archivo de Manifiesto a Transmitir"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Blue
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(21, 695)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(849, 549)
        Me.Panel3.TabIndex = 664
        '
        'ck9
        '
        Me.ck9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck9.ForeColor = System.Drawing.Color.Blue
        Me.ck9.Location = New System.Drawing.Point(955, 471)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(154, 16)
        Me.ck9.TabIndex = 788
        Me.ck9.TabStop = False
        Me.ck9.Text = "Imprimir en INGLES"
        Me.ck9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ck9.UseVisualStyleBackColor = True
        '
        'Contribuciones944
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1150, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.ck9)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lbSometida)
        Me.Controls.Add(Me.Label159)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.lbNumConf)
        Me.Controls.Add(Me.lbNumSomN)
        Me.Controls.Add(Me.lbNumSom)
        Me.Controls.Add(Me.ck5)
        Me.Controls.Add(Me.ub6)
        Me.Controls.Add(Me.ub5)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.ck4)
        Me.Controls.Add(Me.lbNumFed)
        Me.Controls.Add(Label57)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.un53)
        Me.Controls.Add(Me.un27)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.rbA1)
        Me.Controls.Add(Me.rbA2)
        Me.Controls.Add(Me.un52)
        Me.Controls.Add(Me.un12)
        Me.Controls.Add(Me.un46)
        Me.Controls.Add(Me.un06)
        Me.Controls.Add(Me.un51)
        Me.Controls.Add(Me.un11)
        Me.Controls.Add(Me.un45)
        Me.Controls.Add(Me.un05)
        Me.Controls.Add(Me.un26)
        Me.Controls.Add(Me.un25)
        Me.Controls.Add(Me.un19)
        Me.Controls.Add(Me.un22)
        Me.Controls.Add(Me.un16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.un50)
        Me.Controls.Add(Me.un10)
        Me.Controls.Add(Me.un44)
        Me.Controls.Add(Me.un04)
        Me.Controls.Add(Me.un24)
        Me.Controls.Add(Me.un18)
        Me.Controls.Add(Me.un21)
        Me.Controls.Add(Me.un15)
        Me.Controls.Add(Me.un49)
        Me.Controls.Add(Me.un09)
        Me.Controls.Add(Me.un43)
        Me.Controls.Add(Me.un03)
        Me.Controls.Add(Me.un23)
        Me.Controls.Add(Me.un17)
        Me.Controls.Add(Me.un20)
        Me.Controls.Add(Me.un14)
        Me.Controls.Add(Me.un48)
        Me.Controls.Add(Me.un08)
        Me.Controls.Add(Me.un42)
        Me.Controls.Add(Me.un02)
        Me.Controls.Add(Me.un13)
        Me.Controls.Add(Me.un47)
        Me.Controls.Add(Me.un07)
        Me.Controls.Add(Me.un39)
        Me.Controls.Add(Me.un38)
        Me.Controls.Add(Me.un37)
        Me.Controls.Add(Me.un57)
        Me.Controls.Add(Me.un56)
        Me.Controls.Add(Me.un33)
        Me.Controls.Add(Me.un55)
        Me.Controls.Add(Me.un32)
        Me.Controls.Add(Me.un31)
        Me.Controls.Add(Me.un36)
        Me.Controls.Add(Me.un35)
        Me.Controls.Add(Me.un34)
        Me.Controls.Add(Me.un30)
        Me.Controls.Add(Me.un29)
        Me.Controls.Add(Me.un28)
        Me.Controls.Add(Me.un41)
        Me.Controls.Add(Me.un54)
        Me.Controls.Add(Label58)
        Me.Controls.Add(Me.un01)
        Me.Controls.Add(Label14)
        Me.Controls.Add(Label82)
        Me.Controls.Add(Label81)
        Me.Controls.Add(Label59)
        Me.Controls.Add(Label74)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Label73)
        Me.Controls.Add(Label78)
        Me.Controls.Add(Label84)
        Me.Controls.Add(Label55)
        Me.Controls.Add(Label70)
        Me.Controls.Add(Me.ck3)
        Me.Controls.Add(Me.ck1)
        Me.Controls.Add(Me.ck0)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Label34)
        Me.Controls.Add(Label30)
        Me.Controls.Add(Label20)
        Me.Controls.Add(Label36)
        Me.Controls.Add(Label33)
        Me.Controls.Add(Label29)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Label35)
        Me.Controls.Add(Label32)
        Me.Controls.Add(Label27)
        Me.Controls.Add(Label69)
        Me.Controls.Add(Label68)
        Me.Controls.Add(Label67)
        Me.Controls.Add(Label53)
        Me.Controls.Add(Label66)
        Me.Controls.Add(Label52)
        Me.Controls.Add(Label65)
        Me.Controls.Add(Label51)
        Me.Controls.Add(Label43)
        Me.Controls.Add(Label50)
        Me.Controls.Add(Label41)
        Me.Controls.Add(Label49)
        Me.Controls.Add(Label25)
        Me.Controls.Add(Label48)
        Me.Controls.Add(Label24)
        Me.Controls.Add(Label47)
        Me.Controls.Add(Label23)
        Me.Controls.Add(Label46)
        Me.Controls.Add(Label18)
        Me.Controls.Add(Label45)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label44)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label42)
        Me.Controls.Add(Label31)
        Me.Controls.Add(Label40)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label39)
        Me.Controls.Add(Label28)
        Me.Controls.Add(Label37)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.mFechaImp)
        Me.Controls.Add(Me.mFechaOpe)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Contribuciones944"
        Me.ShowInTaskbar = False
        Me.Text = "Planilla Seguro Social"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un57, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
