Partial Class Contribuciones941
	Inherits System.Windows.Forms.Form

	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
	Friend WithEvents Label83 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents rbT4 As System.Windows.Forms.RadioButton
	Friend WithEvents rbT3 As System.Windows.Forms.RadioButton
	Friend WithEvents rbT2 As System.Windows.Forms.RadioButton
	Friend WithEvents rbT1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents mImpPla As System.Windows.Forms.MaskedTextBox
	Friend WithEvents ck5 As System.Windows.Forms.CheckBox
	Friend WithEvents lbNumFed As System.Windows.Forms.Label
	Friend WithEvents Label56 As System.Windows.Forms.Label
	Friend WithEvents un17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents rbE3 As System.Windows.Forms.RadioButton
	Friend WithEvents rbE2 As System.Windows.Forms.RadioButton
	Friend WithEvents rbE1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents rbA1 As System.Windows.Forms.RadioButton
	Friend WithEvents rbA2 As System.Windows.Forms.RadioButton
	Friend WithEvents un12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un41 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents Label77 As System.Windows.Forms.Label
	Friend WithEvents un10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    'NOTE: the Windows Form Designer requires the following procedure
    'It can be modified in the Windows Form Designer.
    'Do not modify it in the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Lbl001 As System.Windows.Forms.Label
        Dim Lbl002 As System.Windows.Forms.Label
        Dim Lbl003 As System.Windows.Forms.Label
        Dim Lbl004 As System.Windows.Forms.Label
        Dim Lbl005 As System.Windows.Forms.Label
        Dim Lbl006 As System.Windows.Forms.Label
        Dim Lbl007 As System.Windows.Forms.Label
        Dim Lbl008 As System.Windows.Forms.Label
        Dim Lbl009 As System.Windows.Forms.Label
        Dim Lbl010 As System.Windows.Forms.Label
        Dim Lbl011 As System.Windows.Forms.Label
        Dim Lbl012 As System.Windows.Forms.Label
        Dim Lbl013 As System.Windows.Forms.Label
        Dim Lbl014 As System.Windows.Forms.Label
        Dim Lbl015 As System.Windows.Forms.Label
        Dim Lbl016 As System.Windows.Forms.Label
        Dim Lbl017 As System.Windows.Forms.Label
        Dim Lbl018 As System.Windows.Forms.Label
        Dim Lbl019 As System.Windows.Forms.Label
        Dim Lbl020 As System.Windows.Forms.Label
        Dim Lbl021 As System.Windows.Forms.Label
        Dim Lbl022 As System.Windows.Forms.Label
        Dim Lbl023 As System.Windows.Forms.Label
        Dim Lbl024 As System.Windows.Forms.Label
        Dim Lbl025 As System.Windows.Forms.Label
        Dim Lbl026 As System.Windows.Forms.Label
        Dim Lbl027 As System.Windows.Forms.Label
        Dim Lbl028 As System.Windows.Forms.Label
        Dim Lbl029 As System.Windows.Forms.Label
        Dim Lbl030 As System.Windows.Forms.Label
        Dim Lbl031 As System.Windows.Forms.Label
        Dim Lbl032 As System.Windows.Forms.Label
        Dim Lbl033 As System.Windows.Forms.Label
        Dim Lbl034 As System.Windows.Forms.Label
        Dim Lbl035 As System.Windows.Forms.Label
        Dim Lbl036 As System.Windows.Forms.Label
        Dim Lbl037 As System.Windows.Forms.Label
        Dim Lbl038 As System.Windows.Forms.Label
        Dim Lbl039 As System.Windows.Forms.Label
        Dim Lbl040 As System.Windows.Forms.Label
        Dim Lbl041 As System.Windows.Forms.Label
        Dim Lbl042 As System.Windows.Forms.Label
        Dim Lbl043 As System.Windows.Forms.Label
        Dim Lbl044 As System.Windows.Forms.Label
        Dim Lbl045 As System.Windows.Forms.Label
        Dim Lbl046 As System.Windows.Forms.Label
        Dim Lbl047 As System.Windows.Forms.Label
        Dim Lbl048 As System.Windows.Forms.Label
        Dim Lbl049 As System.Windows.Forms.Label
        Dim Lbl050 As System.Windows.Forms.Label
        Dim Lbl051 As System.Windows.Forms.Label
        Dim Lbl052 As System.Windows.Forms.Label
        Dim Lbl053 As System.Windows.Forms.Label
        Dim Lbl054 As System.Windows.Forms.Label
        Dim Lbl055 As System.Windows.Forms.Label
        Dim Lbl056 As System.Windows.Forms.Label
        Dim Lbl057 As System.Windows.Forms.Label
        Dim Lbl058 As System.Windows.Forms.Label
        Dim Lbl059 As System.Windows.Forms.Label
        Dim Lbl060 As System.Windows.Forms.Label
        Dim Lbl061 As System.Windows.Forms.Label
        Dim Lbl062 As System.Windows.Forms.Label
        Dim Lbl063 As System.Windows.Forms.Label
        Dim Lbl064 As System.Windows.Forms.Label
        Dim Lbl065 As System.Windows.Forms.Label
        Dim Lbl066 As System.Windows.Forms.Label
        Dim Lbl067 As System.Windows.Forms.Label
        Dim Lbl068 As System.Windows.Forms.Label
        Dim Lbl069 As System.Windows.Forms.Label
        Dim Lbl070 As System.Windows.Forms.Label
        Dim Lbl071 As System.Windows.Forms.Label
        Dim Lbl072 As System.Windows.Forms.Label
        Dim Lbl073 As System.Windows.Forms.Label
        Dim Lbl074 As System.Windows.Forms.Label
        Dim Lbl075 As System.Windows.Forms.Label
        Dim Lbl076 As System.Windows.Forms.Label
        Dim Lbl077 As System.Windows.Forms.Label
        Dim Lbl078 As System.Windows.Forms.Label
        Dim Lbl079 As System.Windows.Forms.Label
        Dim Lbl080 As System.Windows.Forms.Label
        Dim Lbl081 As System.Windows.Forms.Label
        Dim Lbl082 As System.Windows.Forms.Label
        Dim Lbl083 As System.Windows.Forms.Label
        Dim Lbl084 As System.Windows.Forms.Label
        Dim Lbl085 As System.Windows.Forms.Label
        Dim Lbl086 As System.Windows.Forms.Label
        Dim Lbl087 As System.Windows.Forms.Label
        Dim Lbl088 As System.Windows.Forms.Label
        Dim Lbl089 As System.Windows.Forms.Label
        Dim Lbl090 As System.Windows.Forms.Label
        Dim Lbl091 As System.Windows.Forms.Label
        Dim Lbl092 As System.Windows.Forms.Label
        Dim Lbl093 As System.Windows.Forms.Label
        Dim Lbl094 As System.Windows.Forms.Label
        Dim Lbl095 As System.Windows.Forms.Label
        Dim Lbl096 As System.Windows.Forms.Label
        Dim Lbl097 As System.Windows.Forms.Label
        Dim Lbl098 As System.Windows.Forms.Label
        Dim Lbl099 As System.Windows.Forms.Label
        Dim Lbl100 As System.Windows.Forms.Label
        Dim Lbl101 As System.Windows.Forms.Label
        Dim Lbl102 As System.Windows.Forms.Label
        Dim Lbl103 As System.Windows.Forms.Label
        Dim Lbl104 As System.Windows.Forms.Label
        Dim Lbl105 As System.Windows.Forms.Label
        Dim Lbl106 As System.Windows.Forms.Label
        Dim Lbl107 As System.Windows.Forms.Label
        Dim Lbl108 As System.Windows.Forms.Label
        Dim Lbl109 As System.Windows.Forms.Label
        Dim Lbl110 As System.Windows.Forms.Label
        Dim Lbl111 As System.Windows.Forms.Label
        Dim Lbl112 As System.Windows.Forms.Label
        Dim Lbl113 As System.Windows.Forms.Label
        Dim Lbl114 As System.Windows.Forms.Label
        Dim Lbl115 As System.Windows.Forms.Label
        Dim Lbl116 As System.Windows.Forms.Label
        Dim Lbl117 As System.Windows.Forms.Label
        Dim Lbl118 As System.Windows.Forms.Label
        Dim Lbl119 As System.Windows.Forms.Label
        Dim Lbl120 As System.Windows.Forms.Label
        Dim Lbl121 As System.Windows.Forms.Label
        Dim Lbl122 As System.Windows.Forms.Label
        Dim Lbl123 As System.Windows.Forms.Label
        Dim Lbl124 As System.Windows.Forms.Label
        Dim Lbl125 As System.Windows.Forms.Label
        Dim Lbl126 As System.Windows.Forms.Label
        Dim Lbl127 As System.Windows.Forms.Label
        Dim Lbl128 As System.Windows.Forms.Label
        Dim Lbl129 As System.Windows.Forms.Label
        Dim Lbl130 As System.Windows.Forms.Label
        Dim Lbl131 As System.Windows.Forms.Label
        Dim Lbl132 As System.Windows.Forms.Label
        Dim Lbl133 As System.Windows.Forms.Label
        Dim Lbl134 As System.Windows.Forms.Label
        Dim Lbl135 As System.Windows.Forms.Label
        Dim Lbl136 As System.Windows.Forms.Label
        Dim Lbl137 As System.Windows.Forms.Label
        Dim Lbl138 As System.Windows.Forms.Label
        Dim Lbl139 As System.Windows.Forms.Label
        Dim Lbl140 As System.Windows.Forms.Label
        Dim Lbl141 As System.Windows.Forms.Label
        Dim Lbl142 As System.Windows.Forms.Label
        Dim Lbl143 As System.Windows.Forms.Label
        Dim Lbl144 As System.Windows.Forms.Label
        Dim Lbl145 As System.Windows.Forms.Label
        Dim Lbl146 As System.Windows.Forms.Label
        Dim Lbl147 As System.Windows.Forms.Label
        Dim Lbl148 As System.Windows.Forms.Label
        Dim Lbl149 As System.Windows.Forms.Label
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un36 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un35 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un34 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un33 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un32 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un39 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un38 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un37 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbD3 = New System.Windows.Forms.RadioButton()
        Me.rbD2 = New System.Windows.Forms.RadioButton()
        Me.rbD1 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.ck0 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mFecImp = New System.Windows.Forms.MaskedTextBox()
        Me.un53 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.un52 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.un72 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.un74 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un73 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.LabelEspera4 = New System.Windows.Forms.Label()
        Me.LabelEspera3 = New System.Windows.Forms.Label()
        Me.LabelEspera5 = New System.Windows.Forms.Label()
        Me.LabelEspera6 = New System.Windows.Forms.Label()
        Me.LabelEspera7 = New System.Windows.Forms.Label()
        Me.ub12 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.ub14 = New Infragistics.Win.Misc.UltraButton()
        Me.ub13 = New Infragistics.Win.Misc.UltraButton()
        Me.lbSum1 = New System.Windows.Forms.Label()
        Me.lbSum1ID = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbNumSom = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lbNumSomN = New System.Windows.Forms.Label()
        Me.Label140a = New System.Windows.Forms.Label()
        Me.ck8 = New System.Windows.Forms.CheckBox()
        Me.un75 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.tbBanco = New System.Windows.Forms.TextBox()
        Me.tbRuta = New System.Windows.Forms.TextBox()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.un76 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub19 = New Infragistics.Win.Misc.UltraButton()
        Me.ub16 = New Infragistics.Win.Misc.UltraButton()
        Me.ub18 = New Infragistics.Win.Misc.UltraButton()
        Me.lbCant = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.lbSum2ID = New System.Windows.Forms.Label()
        Me.lbSum2 = New System.Windows.Forms.Label()
        Me.lbImpPla = New System.Windows.Forms.Label()
        Me.ub15 = New Infragistics.Win.Misc.UltraButton()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.ub21 = New Infragistics.Win.Misc.UltraButton()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.un40 = New Infragistics.Win.Misc.UltraButton()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.ub24 = New Infragistics.Win.Misc.UltraButton()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.rbPd1 = New System.Windows.Forms.RadioButton()
        Me.rbPd2 = New System.Windows.Forms.RadioButton()
        Me.tbNumEmp = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.un77 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.un79 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un78 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.un49 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.unPrimPag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.un3M01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unTrimTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3MTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unObM3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unObM2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unObM1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1MTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2MTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.un2M05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbT4 = New System.Windows.Forms.RadioButton()
        Me.rbT3 = New System.Windows.Forms.RadioButton()
        Me.rbT2 = New System.Windows.Forms.RadioButton()
        Me.rbT1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.mImpPla = New System.Windows.Forms.MaskedTextBox()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.un17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbA1 = New System.Windows.Forms.RadioButton()
        Me.rbA2 = New System.Windows.Forms.RadioButton()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un41 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un60 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un54 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un51 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un50 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un44 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un43 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.un68 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un67 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un66 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un65 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un63 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un61 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un64 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un62 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un71 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un70 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un69 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub25 = New Infragistics.Win.Misc.UltraButton()
        Me.ck9 = New System.Windows.Forms.CheckBox()
        Me.tbCtaRem = New System.Windows.Forms.TextBox()
        Me.tbRutaRem = New System.Windows.Forms.TextBox()
        Me.rbR02 = New System.Windows.Forms.RadioButton()
        Me.rbR01 = New System.Windows.Forms.RadioButton()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.un18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.tbNumTran = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.ub23 = New Infragistics.Win.Misc.UltraButton()
        Me.ub22 = New Infragistics.Win.Misc.UltraButton()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.lbSometida = New System.Windows.Forms.Label()
        Lbl001 = New System.Windows.Forms.Label()
        Lbl002 = New System.Windows.Forms.Label()
        Lbl003 = New System.Windows.Forms.Label()
        Lbl004 = New System.Windows.Forms.Label()
        Lbl005 = New System.Windows.Forms.Label()
        Lbl006 = New System.Windows.Forms.Label()
        Lbl007 = New System.Windows.Forms.Label()
        Lbl008 = New System.Windows.Forms.Label()
        Lbl009 = New System.Windows.Forms.Label()
        Lbl010 = New System.Windows.Forms.Label()
        Lbl011 = New System.Windows.Forms.Label()
        Lbl012 = New System.Windows.Forms.Label()
        Lbl013 = New System.Windows.Forms.Label()
        Lbl014 = New System.Windows.Forms.Label()
        Lbl015 = New System.Windows.Forms.Label()
        Lbl016 = New System.Windows.Forms.Label()
        Lbl017 = New System.Windows.Forms.Label()
        Lbl018 = New System.Windows.Forms.Label()
        Lbl019 = New System.Windows.Forms.Label()
        Lbl020 = New System.Windows.Forms.Label()
        Lbl021 = New System.Windows.Forms.Label()
        Lbl022 = New System.Windows.Forms.Label()
        Lbl023 = New System.Windows.Forms.Label()
        Lbl024 = New System.Windows.Forms.Label()
        Lbl025 = New System.Windows.Forms.Label()
        Lbl026 = New System.Windows.Forms.Label()
        Lbl027 = New System.Windows.Forms.Label()
        Lbl028 = New System.Windows.Forms.Label()
        Lbl029 = New System.Windows.Forms.Label()
        Lbl030 = New System.Windows.Forms.Label()
        Lbl031 = New System.Windows.Forms.Label()
        Lbl032 = New System.Windows.Forms.Label()
        Lbl033 = New System.Windows.Forms.Label()
        Lbl034 = New System.Windows.Forms.Label()
        Lbl035 = New System.Windows.Forms.Label()
        Lbl036 = New System.Windows.Forms.Label()
        Lbl037 = New System.Windows.Forms.Label()
        Lbl038 = New System.Windows.Forms.Label()
        Lbl039 = New System.Windows.Forms.Label()
        Lbl040 = New System.Windows.Forms.Label()
        Lbl041 = New System.Windows.Forms.Label()
        Lbl042 = New System.Windows.Forms.Label()
        Lbl043 = New System.Windows.Forms.Label()
        Lbl044 = New System.Windows.Forms.Label()
        Lbl045 = New System.Windows.Forms.Label()
        Lbl046 = New System.Windows.Forms.Label()
        Lbl047 = New System.Windows.Forms.Label()
        Lbl048 = New System.Windows.Forms.Label()
        Lbl049 = New System.Windows.Forms.Label()
        Lbl050 = New System.Windows.Forms.Label()
        Lbl051 = New System.Windows.Forms.Label()
        Lbl052 = New System.Windows.Forms.Label()
        Lbl053 = New System.Windows.Forms.Label()
        Lbl054 = New System.Windows.Forms.Label()
        Lbl055 = New System.Windows.Forms.Label()
        Lbl056 = New System.Windows.Forms.Label()
        Lbl057 = New System.Windows.Forms.Label()
        Lbl058 = New System.Windows.Forms.Label()
        Lbl059 = New System.Windows.Forms.Label()
        Lbl060 = New System.Windows.Forms.Label()
        Lbl061 = New System.Windows.Forms.Label()
        Lbl062 = New System.Windows.Forms.Label()
        Lbl063 = New System.Windows.Forms.Label()
        Lbl064 = New System.Windows.Forms.Label()
        Lbl065 = New System.Windows.Forms.Label()
        Lbl066 = New System.Windows.Forms.Label()
        Lbl067 = New System.Windows.Forms.Label()
        Lbl068 = New System.Windows.Forms.Label()
        Lbl069 = New System.Windows.Forms.Label()
        Lbl070 = New System.Windows.Forms.Label()
        Lbl071 = New System.Windows.Forms.Label()
        Lbl072 = New System.Windows.Forms.Label()
        Lbl073 = New System.Windows.Forms.Label()
        Lbl074 = New System.Windows.Forms.Label()
        Lbl075 = New System.Windows.Forms.Label()
        Lbl076 = New System.Windows.Forms.Label()
        Lbl077 = New System.Windows.Forms.Label()
        Lbl078 = New System.Windows.Forms.Label()
        Lbl079 = New System.Windows.Forms.Label()
        Lbl080 = New System.Windows.Forms.Label()
        Lbl081 = New System.Windows.Forms.Label()
        Lbl082 = New System.Windows.Forms.Label()
        Lbl083 = New System.Windows.Forms.Label()
        Lbl084 = New System.Windows.Forms.Label()
        Lbl085 = New System.Windows.Forms.Label()
        Lbl086 = New System.Windows.Forms.Label()
        Lbl087 = New System.Windows.Forms.Label()
        Lbl088 = New System.Windows.Forms.Label()
        Lbl089 = New System.Windows.Forms.Label()
        Lbl090 = New System.Windows.Forms.Label()
        Lbl091 = New System.Windows.Forms.Label()
        Lbl092 = New System.Windows.Forms.Label()
        Lbl093 = New System.Windows.Forms.Label()
        Lbl094 = New System.Windows.Forms.Label()
        Lbl095 = New System.Windows.Forms.Label()
        Lbl096 = New System.Windows.Forms.Label()
        Lbl097 = New System.Windows.Forms.Label()
        Lbl098 = New System.Windows.Forms.Label()
        Lbl099 = New System.Windows.Forms.Label()
        Lbl100 = New System.Windows.Forms.Label()
        Lbl101 = New System.Windows.Forms.Label()
        Lbl102 = New System.Windows.Forms.Label()
        Lbl103 = New System.Windows.Forms.Label()
        Lbl104 = New System.Windows.Forms.Label()
        Lbl105 = New System.Windows.Forms.Label()
        Lbl106 = New System.Windows.Forms.Label()
        Lbl107 = New System.Windows.Forms.Label()
        Lbl108 = New System.Windows.Forms.Label()
        Lbl109 = New System.Windows.Forms.Label()
        Lbl110 = New System.Windows.Forms.Label()
        Lbl111 = New System.Windows.Forms.Label()
        Lbl112 = New System.Windows.Forms.Label()
        Lbl113 = New System.Windows.Forms.Label()
        Lbl114 = New System.Windows.Forms.Label()
        Lbl115 = New System.Windows.Forms.Label()
        Lbl116 = New System.Windows.Forms.Label()
        Lbl117 = New System.Windows.Forms.Label()
        Lbl118 = New System.Windows.Forms.Label()
        Lbl119 = New System.Windows.Forms.Label()
        Lbl120 = New System.Windows.Forms.Label()
        Lbl121 = New System.Windows.Forms.Label()
        Lbl122 = New System.Windows.Forms.Label()
        Lbl123 = New System.Windows.Forms.Label()
        Lbl124 = New System.Windows.Forms.Label()
        Lbl125 = New System.Windows.Forms.Label()
        Lbl126 = New System.Windows.Forms.Label()
        Lbl127 = New System.Windows.Forms.Label()
        Lbl128 = New System.Windows.Forms.Label()
        Lbl129 = New System.Windows.Forms.Label()
        Lbl130 = New System.Windows.Forms.Label()
        Lbl131 = New System.Windows.Forms.Label()
        Lbl132 = New System.Windows.Forms.Label()
        Lbl133 = New System.Windows.Forms.Label()
        Lbl134 = New System.Windows.Forms.Label()
        Lbl135 = New System.Windows.Forms.Label()
        Lbl136 = New System.Windows.Forms.Label()
        Lbl137 = New System.Windows.Forms.Label()
        Lbl138 = New System.Windows.Forms.Label()
        Lbl139 = New System.Windows.Forms.Label()
        Lbl140 = New System.Windows.Forms.Label()
        Lbl141 = New System.Windows.Forms.Label()
        Lbl142 = New System.Windows.Forms.Label()
        Lbl143 = New System.Windows.Forms.Label()
        Lbl144 = New System.Windows.Forms.Label()
        Lbl145 = New System.Windows.Forms.Label()
        Lbl146 = New System.Windows.Forms.Label()
        Lbl147 = New System.Windows.Forms.Label()
        Lbl148 = New System.Windows.Forms.Label()
        Lbl149 = New System.Windows.Forms.Label()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.un77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un71, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.un1M01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1M31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un1MTot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.un2M01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2M31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un2MTot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.un3M01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3M31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un3MTot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.unObM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unObM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unObM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unPrimPag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unTrimTot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.un76, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Lbl001)
        Me.Panel5.Controls.Add(Me.Label83)
        Me.Panel5.Controls.Add(Me.ComboBox1)
        Me.Panel5.Controls.Add(Me.UltraGroupBox2)
        Me.Panel5.Controls.Add(Lbl002)
        Me.Panel5.Controls.Add(Me.lbNumFed)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Lbl003)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.tbNumEmp)
        Me.Panel5.Controls.Add(Me.Label82)
        Me.Panel5.Controls.Add(Me.un77)
        Me.Panel5.Controls.Add(Me.Label81)
        Me.Panel5.Controls.Add(Me.un78)
        Me.Panel5.Controls.Add(Lbl004)
        Me.Panel5.Controls.Add(Lbl005)
        Me.Panel5.Controls.Add(Lbl006)
        Me.Panel5.Controls.Add(Lbl007)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.un18)
        Me.Panel5.Controls.Add(Me.un21)
        Me.Panel5.Controls.Add(Me.un24)
        Me.Panel5.Controls.Add(Me.Label53)
        Me.Panel5.Controls.Add(Me.un19)
        Me.Panel5.Controls.Add(Me.un22)
        Me.Panel5.Controls.Add(Me.un25)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.un20)
        Me.Panel5.Controls.Add(Me.un23)
        Me.Panel5.Controls.Add(Me.un26)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Controls.Add(Me.un37)
        Me.Panel5.Controls.Add(Me.un38)
        Me.Panel5.Controls.Add(Me.un39)
        Me.Panel5.Controls.Add(Me.Label47)
        Me.Panel5.Controls.Add(Me.un73)
        Me.Panel5.Controls.Add(Me.Label45)
        Me.Panel5.Controls.Add(Me.un74)
        Me.Panel5.Controls.Add(Me.Label108)
        Me.Panel5.Controls.Add(Me.un27)
        Me.Panel5.Controls.Add(Me.Label111)
        Me.Panel5.Controls.Add(Me.un28)
        Me.Panel5.Controls.Add(Me.Label110)
        Me.Panel5.Controls.Add(Me.un29)
        Me.Panel5.Controls.Add(Me.Label117)
        Me.Panel5.Controls.Add(Me.un30)
        Me.Panel5.Controls.Add(Me.Label116)
        Me.Panel5.Controls.Add(Me.un31)
        Me.Panel5.Controls.Add(Me.Label115)
        Me.Panel5.Controls.Add(Me.un49)
        Me.Panel5.Controls.Add(Me.ub25)
        Me.Panel5.Controls.Add(Me.Label112)
        Me.Panel5.Controls.Add(Me.un79)
        Me.Panel5.Controls.Add(Me.Label119)
        Me.Panel5.Controls.Add(Me.un72)
        Me.Panel5.Controls.Add(Me.Label121)
        Me.Panel5.Controls.Add(Me.un35)
        Me.Panel5.Controls.Add(Me.un52)
        Me.Panel5.Controls.Add(Me.Label122)
        Me.Panel5.Controls.Add(Me.un36)
        Me.Panel5.Controls.Add(Me.un53)
        Me.Panel5.Controls.Add(Me.rbA1)
        Me.Panel5.Controls.Add(Me.rbA2)
        Me.Panel5.Controls.Add(Me.Label123)
        Me.Panel5.Controls.Add(Me.tbRutaRem)
        Me.Panel5.Controls.Add(Me.Label125)
        Me.Panel5.Controls.Add(Me.tbCtaRem)
        Me.Panel5.Controls.Add(Me.rbR01)
        Me.Panel5.Controls.Add(Me.rbR02)
        Me.Panel5.Controls.Add(Me.UltraGroupBox1)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.un32)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.un33)
        Me.Panel5.Controls.Add(Me.Label52)
        Me.Panel5.Controls.Add(Me.un34)
        Me.Panel5.Controls.Add(Me.Label88)
        Me.Panel5.Controls.Add(Me.un75)
        Me.Panel5.Controls.Add(Me.Label87)
        Me.Panel5.Controls.Add(Lbl008)
        Me.Panel5.Controls.Add(Me.un43)
        Me.Panel5.Controls.Add(Lbl009)
        Me.Panel5.Controls.Add(Me.un44)
        Me.Panel5.Controls.Add(Lbl010)
        Me.Panel5.Controls.Add(Me.un50)
        Me.Panel5.Controls.Add(Lbl011)
        Me.Panel5.Controls.Add(Me.un51)
        Me.Panel5.Controls.Add(Lbl012)
        Me.Panel5.Controls.Add(Me.un54)
        Me.Panel5.Controls.Add(Lbl013)
        Me.Panel5.Controls.Add(Me.un60)
        Me.Panel5.Controls.Add(Lbl014)
        Me.Panel5.Controls.Add(Me.un61)
        Me.Panel5.Controls.Add(Lbl015)
        Me.Panel5.Controls.Add(Me.un62)
        Me.Panel5.Controls.Add(Lbl016)
        Me.Panel5.Controls.Add(Me.un63)
        Me.Panel5.Controls.Add(Lbl017)
        Me.Panel5.Controls.Add(Me.un64)
        Me.Panel5.Controls.Add(Lbl018)
        Me.Panel5.Controls.Add(Me.un65)
        Me.Panel5.Controls.Add(Lbl019)
        Me.Panel5.Controls.Add(Me.un66)
        Me.Panel5.Controls.Add(Lbl020)
        Me.Panel5.Controls.Add(Me.un67)
        Me.Panel5.Controls.Add(Lbl021)
        Me.Panel5.Controls.Add(Me.un68)
        Me.Panel5.Controls.Add(Lbl022)
        Me.Panel5.Controls.Add(Me.un69)
        Me.Panel5.Controls.Add(Lbl023)
        Me.Panel5.Controls.Add(Me.un70)
        Me.Panel5.Controls.Add(Lbl024)
        Me.Panel5.Controls.Add(Me.un71)
        Me.Panel5.Controls.Add(Me.ck0)
        Me.Panel5.Controls.Add(Me.Label40)
        Me.Panel5.Controls.Add(Me.mFecImp)
        Me.Panel5.Controls.Add(Me.ck4)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Label51)
        Me.Panel5.Controls.Add(Lbl025)
        Me.Panel5.Controls.Add(Me.un01)
        Me.Panel5.Controls.Add(Lbl026)
        Me.Panel5.Controls.Add(Me.un09)
        Me.Panel5.Controls.Add(Lbl027)
        Me.Panel5.Controls.Add(Me.un02)
        Me.Panel5.Controls.Add(Lbl028)
        Me.Panel5.Controls.Add(Me.un10)
        Me.Panel5.Controls.Add(Lbl029)
        Me.Panel5.Controls.Add(Me.un03)
        Me.Panel5.Controls.Add(Lbl030)
        Me.Panel5.Controls.Add(Me.un11)
        Me.Panel5.Controls.Add(Lbl031)
        Me.Panel5.Controls.Add(Me.un04)
        Me.Panel5.Controls.Add(Lbl032)
        Me.Panel5.Controls.Add(Me.un12)
        Me.Panel5.Controls.Add(Lbl033)
        Me.Panel5.Controls.Add(Me.un05)
        Me.Panel5.Controls.Add(Lbl034)
        Me.Panel5.Controls.Add(Me.un13)
        Me.Panel5.Controls.Add(Lbl035)
        Me.Panel5.Controls.Add(Me.un06)
        Me.Panel5.Controls.Add(Lbl036)
        Me.Panel5.Controls.Add(Me.un14)
        Me.Panel5.Controls.Add(Lbl037)
        Me.Panel5.Controls.Add(Me.un07)
        Me.Panel5.Controls.Add(Lbl038)
        Me.Panel5.Controls.Add(Me.un15)
        Me.Panel5.Controls.Add(Lbl039)
        Me.Panel5.Controls.Add(Me.un08)
        Me.Panel5.Controls.Add(Lbl040)
        Me.Panel5.Controls.Add(Me.un16)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.un17)
        Me.Panel5.Controls.Add(Me.ub3)
        Me.Panel5.Controls.Add(Me.Label56)
        Me.Panel5.Controls.Add(Me.Label58)
        Me.Panel5.Controls.Add(Me.un41)
        Me.Panel5.Controls.Add(Me.Label62)
        Me.Panel5.Controls.Add(Me.mImpPla)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.ck1)
        Me.Panel5.Controls.Add(Me.ck2)
        Me.Panel5.Controls.Add(Me.ck3)
        Me.Panel5.Controls.Add(Me.ck5)
        Me.Panel5.Controls.Add(Me.ck8)
        Me.Panel5.Controls.Add(Me.ck9)
        Me.Panel5.Controls.Add(Me.ck7)
        Me.Panel5.Controls.Add(Me.Label77)
        Me.Panel5.Controls.Add(Me.UltraGroupBox4)
        Me.Panel5.Controls.Add(Me.UltraGroupBox3)
        Me.Panel5.Controls.Add(Me.UltraGroupBox6)
        Me.Panel5.Controls.Add(Me.UltraGroupBox5)
        Me.Panel5.Controls.Add(Me.ub1)
        Me.Panel5.Controls.Add(Me.ub2)
        Me.Panel5.Controls.Add(Me.ub21)
        Me.Panel5.Controls.Add(Me.ub24)
        Me.Panel5.Controls.Add(Me.ub5)
        Me.Panel5.Controls.Add(Me.ub12)
        Me.Panel5.Controls.Add(Me.ub4)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1494, 1689)
        Me.Panel5.TabIndex = 0
        '
        'Lbl001
        '
        Lbl001.Location = New System.Drawing.Point(8, 8)
        Lbl001.Name = "Lbl001"
        Lbl001.Size = New System.Drawing.Size(169, 20)
        Lbl001.TabIndex = 0
        Lbl001.Text = "Planilla Trimestral 941-PR"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(183, 8)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(110, 20)
        Me.Label83.TabIndex = 1
        Me.Label83.Text = "Escoja el año>>"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(299, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.TabStop = False
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.rbT4)
        Me.UltraGroupBox2.Controls.Add(Me.rbT3)
        Me.UltraGroupBox2.Controls.Add(Me.rbT2)
        Me.UltraGroupBox2.Controls.Add(Me.rbT1)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(405, 8)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(229, 94)
        Me.UltraGroupBox2.TabIndex = 3
        '
        'rbT4
        '
        Me.rbT4.BackColor = System.Drawing.Color.Transparent
        Me.rbT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT4.ForeColor = System.Drawing.Color.Black
        Me.rbT4.Text = "Diciembre"
        Me.rbT4.Location = New System.Drawing.Point(115, 64)
        Me.rbT4.Name = "rbT4"
        Me.rbT4.Size = New System.Drawing.Size(102, 20)
        Me.rbT4.TabIndex = 0
        '
        'rbT3
        '
        Me.rbT3.BackColor = System.Drawing.Color.Transparent
        Me.rbT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT3.ForeColor = System.Drawing.Color.Black
        Me.rbT3.Text = "Septiembre"
        Me.rbT3.Location = New System.Drawing.Point(115, 38)
        Me.rbT3.Name = "rbT3"
        Me.rbT3.Size = New System.Drawing.Size(104, 20)
        Me.rbT3.TabIndex = 1
        '
        'rbT2
        '
        Me.rbT2.BackColor = System.Drawing.Color.Transparent
        Me.rbT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT2.ForeColor = System.Drawing.Color.Black
        Me.rbT2.Text = "Junio"
        Me.rbT2.Location = New System.Drawing.Point(24, 64)
        Me.rbT2.Name = "rbT2"
        Me.rbT2.Size = New System.Drawing.Size(88, 20)
        Me.rbT2.TabIndex = 2
        '
        'rbT1
        '
        Me.rbT1.BackColor = System.Drawing.Color.Transparent
        Me.rbT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT1.ForeColor = System.Drawing.Color.Black
        Me.rbT1.Text = "Marzo"
        Me.rbT1.Location = New System.Drawing.Point(24, 38)
        Me.rbT1.Name = "rbT1"
        Me.rbT1.Size = New System.Drawing.Size(88, 20)
        Me.rbT1.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label11.Text = "Escoja Trimestre"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Location = New System.Drawing.Point(7, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(206, 27)
        Me.Label11.TabIndex = 4
        '
        'Lbl002
        '
        Lbl002.Location = New System.Drawing.Point(670, 8)
        Lbl002.Name = "Lbl002"
        Lbl002.Size = New System.Drawing.Size(138, 20)
        Lbl002.TabIndex = 4
        Lbl002.Text = "Núm. Patronal Federal"
        '
        'lbNumFed
        '
        Me.lbNumFed.Location = New System.Drawing.Point(814, 8)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(150, 20)
        Me.lbNumFed.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(8, 108)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1470, 6)
        Me.Label38.TabIndex = 6
        '
        'Lbl003
        '
        Lbl003.Location = New System.Drawing.Point(8, 120)
        Lbl003.Name = "Lbl003"
        Lbl003.Size = New System.Drawing.Size(50, 20)
        Lbl003.TabIndex = 7
        Lbl003.Text = "Parte 1"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 146)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(330, 20)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "1. Número de empleados"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbNumEmp
        '
        Me.tbNumEmp.Location = New System.Drawing.Point(344, 146)
        Me.tbNumEmp.Name = "tbNumEmp"
        Me.tbNumEmp.Size = New System.Drawing.Size(80, 20)
        Me.tbNumEmp.TabIndex = 9
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(8, 172)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(330, 20)
        Me.Label82.TabIndex = 10
        Me.Label82.Text = "2. Salarios, propinas y otra compensación"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un77
        '
        Me.un77.Location = New System.Drawing.Point(344, 172)
        Me.un77.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un77.MaskInput = "-nnnnnnnnn.nn"
        Me.un77.Name = "un77"
        Me.un77.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un77.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un77.Size = New System.Drawing.Size(100, 21)
        Me.un77.TabIndex = 11
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(8, 199)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(330, 20)
        Me.Label81.TabIndex = 12
        Me.Label81.Text = "3. Contribución federal retenida"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un78
        '
        Me.un78.Location = New System.Drawing.Point(344, 199)
        Me.un78.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un78.MaskInput = "-nnnnnnnnn.nn"
        Me.un78.Name = "un78"
        Me.un78.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un78.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un78.Size = New System.Drawing.Size(100, 21)
        Me.un78.TabIndex = 13
        '
        'Lbl004
        '
        Lbl004.Location = New System.Drawing.Point(8, 226)
        Lbl004.Name = "Lbl004"
        Lbl004.Size = New System.Drawing.Size(330, 20)
        Lbl004.TabIndex = 14
        Lbl004.Text = ""
        '
        'Lbl005
        '
        Lbl005.Location = New System.Drawing.Point(344, 226)
        Lbl005.Name = "Lbl005"
        Lbl005.Size = New System.Drawing.Size(100, 20)
        Lbl005.TabIndex = 15
        Lbl005.Text = "Salarios"
        '
        'Lbl006
        '
        Lbl006.Location = New System.Drawing.Point(450, 226)
        Lbl006.Name = "Lbl006"
        Lbl006.Size = New System.Drawing.Size(100, 20)
        Lbl006.TabIndex = 16
        Lbl006.Text = "Tasa %"
        '
        'Lbl007
        '
        Lbl007.Location = New System.Drawing.Point(556, 226)
        Lbl007.Name = "Lbl007"
        Lbl007.Size = New System.Drawing.Size(100, 20)
        Lbl007.TabIndex = 17
        Lbl007.Text = "Contribución"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(8, 252)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(330, 20)
        Me.Label46.TabIndex = 18
        Me.Label46.Text = "5a. Salarios sujetos a Seguro Social"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un18
        '
        Me.un18.Location = New System.Drawing.Point(344, 252)
        Me.un18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un18.MaskInput = "-nnnnnnnnn.nn"
        Me.un18.Name = "un18"
        Me.un18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un18.Size = New System.Drawing.Size(100, 21)
        Me.un18.TabIndex = 19
        '
        'un21
        '
        Me.un21.Location = New System.Drawing.Point(450, 252)
        Me.un21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un21.MaskInput = "nnn.nn"
        Me.un21.Name = "un21"
        Me.un21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un21.Size = New System.Drawing.Size(100, 21)
        Me.un21.TabIndex = 20
        '
        'un24
        '
        Me.un24.Location = New System.Drawing.Point(556, 252)
        Me.un24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un24.MaskInput = "-nnnnnnnnn.nn"
        Me.un24.Name = "un24"
        Me.un24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un24.Size = New System.Drawing.Size(100, 21)
        Me.un24.TabIndex = 21
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 279)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(330, 20)
        Me.Label53.TabIndex = 22
        Me.Label53.Text = "5b. Propinas sujetas a Seguro Social"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un19
        '
        Me.un19.Location = New System.Drawing.Point(344, 279)
        Me.un19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un19.MaskInput = "-nnnnnnnnn.nn"
        Me.un19.Name = "un19"
        Me.un19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un19.Size = New System.Drawing.Size(100, 21)
        Me.un19.TabIndex = 23
        '
        'un22
        '
        Me.un22.Location = New System.Drawing.Point(450, 279)
        Me.un22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un22.MaskInput = "nnn.nn"
        Me.un22.Name = "un22"
        Me.un22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un22.Size = New System.Drawing.Size(100, 21)
        Me.un22.TabIndex = 24
        '
        'un25
        '
        Me.un25.Location = New System.Drawing.Point(556, 279)
        Me.un25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un25.MaskInput = "-nnnnnnnnn.nn"
        Me.un25.Name = "un25"
        Me.un25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un25.Size = New System.Drawing.Size(100, 21)
        Me.un25.TabIndex = 25
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 306)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(330, 20)
        Me.Label49.TabIndex = 26
        Me.Label49.Text = "5c. Salarios y propinas sujetos a Medicare"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un20
        '
        Me.un20.Location = New System.Drawing.Point(344, 306)
        Me.un20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un20.MaskInput = "-nnnnnnnnn.nn"
        Me.un20.Name = "un20"
        Me.un20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un20.Size = New System.Drawing.Size(100, 21)
        Me.un20.TabIndex = 27
        '
        'un23
        '
        Me.un23.Location = New System.Drawing.Point(450, 306)
        Me.un23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un23.MaskInput = "nnn.nn"
        Me.un23.Name = "un23"
        Me.un23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un23.Size = New System.Drawing.Size(100, 21)
        Me.un23.TabIndex = 28
        '
        'un26
        '
        Me.un26.Location = New System.Drawing.Point(556, 306)
        Me.un26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un26.MaskInput = "-nnnnnnnnn.nn"
        Me.un26.Name = "un26"
        Me.un26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un26.Size = New System.Drawing.Size(100, 21)
        Me.un26.TabIndex = 29
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(8, 333)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(330, 20)
        Me.Label48.TabIndex = 30
        Me.Label48.Text = "5d. Sujetos a la Contribución Adicional de Medicare"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un37
        '
        Me.un37.Location = New System.Drawing.Point(344, 333)
        Me.un37.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un37.MaskInput = "-nnnnnnnnn.nn"
        Me.un37.Name = "un37"
        Me.un37.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un37.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un37.Size = New System.Drawing.Size(100, 21)
        Me.un37.TabIndex = 31
        '
        'un38
        '
        Me.un38.Location = New System.Drawing.Point(450, 333)
        Me.un38.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un38.MaskInput = "nnn.nn"
        Me.un38.Name = "un38"
        Me.un38.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un38.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un38.Size = New System.Drawing.Size(100, 21)
        Me.un38.TabIndex = 32
        '
        'un39
        '
        Me.un39.Location = New System.Drawing.Point(556, 333)
        Me.un39.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un39.MaskInput = "-nnnnnnnnn.nn"
        Me.un39.Name = "un39"
        Me.un39.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un39.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un39.Size = New System.Drawing.Size(100, 21)
        Me.un39.TabIndex = 33
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(8, 360)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(330, 20)
        Me.Label47.TabIndex = 34
        Me.Label47.Text = "5e. Total Seguro Social y Medicare"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un73
        '
        Me.un73.Location = New System.Drawing.Point(344, 360)
        Me.un73.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un73.MaskInput = "-nnnnnnnnn.nn"
        Me.un73.Name = "un73"
        Me.un73.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un73.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un73.Size = New System.Drawing.Size(100, 21)
        Me.un73.TabIndex = 35
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(8, 387)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(330, 20)
        Me.Label45.TabIndex = 36
        Me.Label45.Text = "5f. Contribución sobre propinas no informadas"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un74
        '
        Me.un74.Location = New System.Drawing.Point(344, 387)
        Me.un74.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un74.MaskInput = "-nnnnnnnnn.nn"
        Me.un74.Name = "un74"
        Me.un74.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un74.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un74.Size = New System.Drawing.Size(100, 21)
        Me.un74.TabIndex = 37
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(8, 414)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(330, 20)
        Me.Label108.TabIndex = 38
        Me.Label108.Text = "6. Total de contribuciones antes de ajustes"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un27
        '
        Me.un27.Location = New System.Drawing.Point(344, 414)
        Me.un27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un27.MaskInput = "-nnnnnnnnn.nn"
        Me.un27.Name = "un27"
        Me.un27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un27.Size = New System.Drawing.Size(100, 21)
        Me.un27.TabIndex = 39
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(8, 441)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(330, 20)
        Me.Label111.TabIndex = 40
        Me.Label111.Text = "7. Ajuste por fracciones de centavos"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un28
        '
        Me.un28.Location = New System.Drawing.Point(344, 441)
        Me.un28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un28.MaskInput = "-nnnnnnnnn.nn"
        Me.un28.Name = "un28"
        Me.un28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un28.Size = New System.Drawing.Size(100, 21)
        Me.un28.TabIndex = 41
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(8, 468)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(330, 20)
        Me.Label110.TabIndex = 42
        Me.Label110.Text = "8. Ajuste por paga por enfermedad"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un29
        '
        Me.un29.Location = New System.Drawing.Point(344, 468)
        Me.un29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un29.MaskInput = "-nnnnnnnnn.nn"
        Me.un29.Name = "un29"
        Me.un29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un29.Size = New System.Drawing.Size(100, 21)
        Me.un29.TabIndex = 43
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(8, 495)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(330, 20)
        Me.Label117.TabIndex = 44
        Me.Label117.Text = "9. Ajuste por propinas y seguro de vida grupal"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un30
        '
        Me.un30.Location = New System.Drawing.Point(344, 495)
        Me.un30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un30.MaskInput = "-nnnnnnnnn.nn"
        Me.un30.Name = "un30"
        Me.un30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un30.Size = New System.Drawing.Size(100, 21)
        Me.un30.TabIndex = 45
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(8, 522)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(330, 20)
        Me.Label116.TabIndex = 46
        Me.Label116.Text = "10. Total de contribuciones después de ajustes"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un31
        '
        Me.un31.Location = New System.Drawing.Point(344, 522)
        Me.un31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un31.MaskInput = "-nnnnnnnnn.nn"
        Me.un31.Name = "un31"
        Me.un31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un31.Size = New System.Drawing.Size(100, 21)
        Me.un31.TabIndex = 47
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(8, 549)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(330, 20)
        Me.Label115.TabIndex = 48
        Me.Label115.Text = "11. Créditos"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un49
        '
        Me.un49.Location = New System.Drawing.Point(344, 549)
        Me.un49.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un49.MaskInput = "-nnnnnnnnn.nn"
        Me.un49.Name = "un49"
        Me.un49.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un49.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un49.Size = New System.Drawing.Size(100, 21)
        Me.un49.TabIndex = 49
        '
        'ub25
        '
        Me.ub25.Location = New System.Drawing.Point(450, 549)
        Me.ub25.Name = "ub25"
        Me.ub25.Size = New System.Drawing.Size(130, 28)
        Me.ub25.TabIndex = 50
        Me.ub25.Text = "Ir a Depósitos"
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(8, 583)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(330, 20)
        Me.Label112.TabIndex = 51
        Me.Label112.Text = "12. Total de contribuciones después de créditos"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un79
        '
        Me.un79.Location = New System.Drawing.Point(344, 583)
        Me.un79.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un79.MaskInput = "-nnnnnnnnn.nn"
        Me.un79.Name = "un79"
        Me.un79.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un79.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un79.Size = New System.Drawing.Size(100, 21)
        Me.un79.TabIndex = 52
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(8, 610)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(330, 20)
        Me.Label119.TabIndex = 53
        Me.Label119.Text = "13. Total de depósitos del trimestre"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un72
        '
        Me.un72.Location = New System.Drawing.Point(344, 610)
        Me.un72.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un72.MaskInput = "-nnnnnnnnn.nn"
        Me.un72.Name = "un72"
        Me.un72.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un72.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un72.Size = New System.Drawing.Size(100, 21)
        Me.un72.TabIndex = 54
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(8, 637)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(330, 20)
        Me.Label121.TabIndex = 55
        Me.Label121.Text = "14. Balance adeudado"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un35
        '
        Me.un35.Location = New System.Drawing.Point(344, 637)
        Me.un35.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un35.MaskInput = "-nnnnnnnnn.nn"
        Me.un35.Name = "un35"
        Me.un35.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un35.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un35.Size = New System.Drawing.Size(100, 21)
        Me.un35.TabIndex = 56
        '
        'un52
        '
        Me.un52.Location = New System.Drawing.Point(450, 637)
        Me.un52.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un52.MaskInput = "-nnnnnnnnn.nn"
        Me.un52.Name = "un52"
        Me.un52.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un52.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un52.Size = New System.Drawing.Size(100, 21)
        Me.un52.TabIndex = 57
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(8, 664)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(330, 20)
        Me.Label122.TabIndex = 58
        Me.Label122.Text = "15. Pago en exceso"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un36
        '
        Me.un36.Location = New System.Drawing.Point(344, 664)
        Me.un36.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un36.MaskInput = "-nnnnnnnnn.nn"
        Me.un36.Name = "un36"
        Me.un36.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un36.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un36.Size = New System.Drawing.Size(100, 21)
        Me.un36.TabIndex = 59
        '
        'un53
        '
        Me.un53.Location = New System.Drawing.Point(450, 664)
        Me.un53.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un53.MaskInput = "-nnnnnnnnn.nn"
        Me.un53.Name = "un53"
        Me.un53.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un53.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un53.Size = New System.Drawing.Size(100, 21)
        Me.un53.TabIndex = 60
        '
        'rbA1
        '
        Me.rbA1.Location = New System.Drawing.Point(556, 664)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(170, 20)
        Me.rbA1.TabIndex = 61
        Me.rbA1.Text = "Aplicar a la próxima planilla"
        '
        'rbA2
        '
        Me.rbA2.Location = New System.Drawing.Point(732, 664)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(110, 20)
        Me.rbA2.TabIndex = 62
        Me.rbA2.Text = "Reembolsar"
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(8, 691)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(330, 20)
        Me.Label123.TabIndex = 63
        Me.Label123.Text = "Reembolso por depósito directo: Ruta"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbRutaRem
        '
        Me.tbRutaRem.Location = New System.Drawing.Point(344, 691)
        Me.tbRutaRem.Name = "tbRutaRem"
        Me.tbRutaRem.Size = New System.Drawing.Size(130, 20)
        Me.tbRutaRem.TabIndex = 64
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(480, 691)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(60, 20)
        Me.Label125.TabIndex = 65
        Me.Label125.Text = "Cuenta"
        '
        'tbCtaRem
        '
        Me.tbCtaRem.Location = New System.Drawing.Point(546, 691)
        Me.tbCtaRem.Name = "tbCtaRem"
        Me.tbCtaRem.Size = New System.Drawing.Size(130, 20)
        Me.tbCtaRem.TabIndex = 66
        '
        'rbR01
        '
        Me.rbR01.Location = New System.Drawing.Point(682, 691)
        Me.rbR01.Name = "rbR01"
        Me.rbR01.Size = New System.Drawing.Size(90, 20)
        Me.rbR01.TabIndex = 67
        Me.rbR01.Text = "Cheques"
        '
        'rbR02
        '
        Me.rbR02.Location = New System.Drawing.Point(778, 691)
        Me.rbR02.Name = "rbR02"
        Me.rbR02.Size = New System.Drawing.Size(90, 20)
        Me.rbR02.TabIndex = 68
        Me.rbR02.Text = "Ahorros"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Label44)
        Me.UltraGroupBox1.Controls.Add(Me.rbD1)
        Me.UltraGroupBox1.Controls.Add(Me.rbD2)
        Me.UltraGroupBox1.Controls.Add(Me.rbD3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(8, 717)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(636, 84)
        Me.UltraGroupBox1.TabIndex = 69
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label44.Location = New System.Drawing.Point(8, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(500, 20)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "16. Tipo de depositante"
        '
        'rbD1
        '
        Me.rbD1.Checked = True
        Me.rbD1.Location = New System.Drawing.Point(8, 48)
        Me.rbD1.Name = "rbD1"
        Me.rbD1.Size = New System.Drawing.Size(200, 20)
        Me.rbD1.TabIndex = 1
        Me.rbD1.Text = "Depositante mensual"
        '
        'rbD2
        '
        Me.rbD2.Location = New System.Drawing.Point(214, 48)
        Me.rbD2.Name = "rbD2"
        Me.rbD2.Size = New System.Drawing.Size(200, 20)
        Me.rbD2.TabIndex = 2
        Me.rbD2.Text = "Depositante bisemanal (Anejo B)"
        '
        'rbD3
        '
        Me.rbD3.Location = New System.Drawing.Point(420, 48)
        Me.rbD3.Name = "rbD3"
        Me.rbD3.Size = New System.Drawing.Size(200, 20)
        Me.rbD3.TabIndex = 3
        Me.rbD3.Text = "Menos de $2,500 en el trimestre"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(8, 807)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 20)
        Me.Label26.TabIndex = 70
        Me.Label26.Text = "Obligación por mes:"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(174, 807)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 20)
        Me.Label32.TabIndex = 71
        Me.Label32.Text = "Mes 1"
        '
        'un32
        '
        Me.un32.Location = New System.Drawing.Point(230, 807)
        Me.un32.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un32.MaskInput = "-nnnnnnnnn.nn"
        Me.un32.Name = "un32"
        Me.un32.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un32.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un32.Size = New System.Drawing.Size(100, 21)
        Me.un32.TabIndex = 72
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(336, 807)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 20)
        Me.Label35.TabIndex = 73
        Me.Label35.Text = "Mes 2"
        '
        'un33
        '
        Me.un33.Location = New System.Drawing.Point(392, 807)
        Me.un33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un33.MaskInput = "-nnnnnnnnn.nn"
        Me.un33.Name = "un33"
        Me.un33.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un33.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un33.Size = New System.Drawing.Size(100, 21)
        Me.un33.TabIndex = 74
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(498, 807)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(50, 20)
        Me.Label52.TabIndex = 75
        Me.Label52.Text = "Mes 3"
        '
        'un34
        '
        Me.un34.Location = New System.Drawing.Point(554, 807)
        Me.un34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un34.MaskInput = "-nnnnnnnnn.nn"
        Me.un34.Name = "un34"
        Me.un34.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un34.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un34.Size = New System.Drawing.Size(100, 21)
        Me.un34.TabIndex = 76
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(660, 807)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(50, 20)
        Me.Label88.TabIndex = 77
        Me.Label88.Text = "Total"
        '
        'un75
        '
        Me.un75.Location = New System.Drawing.Point(716, 807)
        Me.un75.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un75.MaskInput = "-nnnnnnnnn.nn"
        Me.un75.Name = "un75"
        Me.un75.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un75.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un75.Size = New System.Drawing.Size(100, 21)
        Me.un75.TabIndex = 78
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label87.Location = New System.Drawing.Point(8, 834)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(600, 20)
        Me.Label87.TabIndex = 79
        Me.Label87.Text = "Otras líneas de créditos y ajustes"
        '
        'Lbl008
        '
        Lbl008.Location = New System.Drawing.Point(8, 860)
        Lbl008.Name = "Lbl008"
        Lbl008.Size = New System.Drawing.Size(40, 20)
        Lbl008.TabIndex = 80
        Lbl008.Text = "1"
        '
        'un43
        '
        Me.un43.Location = New System.Drawing.Point(54, 860)
        Me.un43.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un43.MaskInput = "-nnnnnnnnn.nn"
        Me.un43.Name = "un43"
        Me.un43.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un43.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un43.Size = New System.Drawing.Size(100, 21)
        Me.un43.TabIndex = 81
        '
        'Lbl009
        '
        Lbl009.Location = New System.Drawing.Point(160, 860)
        Lbl009.Name = "Lbl009"
        Lbl009.Size = New System.Drawing.Size(40, 20)
        Lbl009.TabIndex = 82
        Lbl009.Text = "2"
        '
        'un44
        '
        Me.un44.Location = New System.Drawing.Point(206, 860)
        Me.un44.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un44.MaskInput = "-nnnnnnnnn.nn"
        Me.un44.Name = "un44"
        Me.un44.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un44.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un44.Size = New System.Drawing.Size(100, 21)
        Me.un44.TabIndex = 83
        '
        'Lbl010
        '
        Lbl010.Location = New System.Drawing.Point(312, 860)
        Lbl010.Name = "Lbl010"
        Lbl010.Size = New System.Drawing.Size(40, 20)
        Lbl010.TabIndex = 84
        Lbl010.Text = "3"
        '
        'un50
        '
        Me.un50.Location = New System.Drawing.Point(358, 860)
        Me.un50.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un50.MaskInput = "-nnnnnnnnn.nn"
        Me.un50.Name = "un50"
        Me.un50.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un50.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un50.Size = New System.Drawing.Size(100, 21)
        Me.un50.TabIndex = 85
        '
        'Lbl011
        '
        Lbl011.Location = New System.Drawing.Point(464, 860)
        Lbl011.Name = "Lbl011"
        Lbl011.Size = New System.Drawing.Size(40, 20)
        Lbl011.TabIndex = 86
        Lbl011.Text = "4"
        '
        'un51
        '
        Me.un51.Location = New System.Drawing.Point(510, 860)
        Me.un51.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un51.MaskInput = "-nnnnnnnnn.nn"
        Me.un51.Name = "un51"
        Me.un51.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un51.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un51.Size = New System.Drawing.Size(100, 21)
        Me.un51.TabIndex = 87
        '
        'Lbl012
        '
        Lbl012.Location = New System.Drawing.Point(616, 860)
        Lbl012.Name = "Lbl012"
        Lbl012.Size = New System.Drawing.Size(40, 20)
        Lbl012.TabIndex = 88
        Lbl012.Text = "5"
        '
        'un54
        '
        Me.un54.Location = New System.Drawing.Point(662, 860)
        Me.un54.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un54.MaskInput = "-nnnnnnnnn.nn"
        Me.un54.Name = "un54"
        Me.un54.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un54.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un54.Size = New System.Drawing.Size(100, 21)
        Me.un54.TabIndex = 89
        '
        'Lbl013
        '
        Lbl013.Location = New System.Drawing.Point(768, 860)
        Lbl013.Name = "Lbl013"
        Lbl013.Size = New System.Drawing.Size(40, 20)
        Lbl013.TabIndex = 90
        Lbl013.Text = "6"
        '
        'un60
        '
        Me.un60.Location = New System.Drawing.Point(814, 860)
        Me.un60.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un60.MaskInput = "-nnnnnnnnn.nn"
        Me.un60.Name = "un60"
        Me.un60.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un60.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un60.Size = New System.Drawing.Size(100, 21)
        Me.un60.TabIndex = 91
        '
        'Lbl014
        '
        Lbl014.Location = New System.Drawing.Point(8, 887)
        Lbl014.Name = "Lbl014"
        Lbl014.Size = New System.Drawing.Size(40, 20)
        Lbl014.TabIndex = 92
        Lbl014.Text = "7"
        '
        'un61
        '
        Me.un61.Location = New System.Drawing.Point(54, 887)
        Me.un61.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un61.MaskInput = "-nnnnnnnnn.nn"
        Me.un61.Name = "un61"
        Me.un61.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un61.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un61.Size = New System.Drawing.Size(100, 21)
        Me.un61.TabIndex = 93
        '
        'Lbl015
        '
        Lbl015.Location = New System.Drawing.Point(160, 887)
        Lbl015.Name = "Lbl015"
        Lbl015.Size = New System.Drawing.Size(40, 20)
        Lbl015.TabIndex = 94
        Lbl015.Text = "8"
        '
        'un62
        '
        Me.un62.Location = New System.Drawing.Point(206, 887)
        Me.un62.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un62.MaskInput = "-nnnnnnnnn.nn"
        Me.un62.Name = "un62"
        Me.un62.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un62.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un62.Size = New System.Drawing.Size(100, 21)
        Me.un62.TabIndex = 95
        '
        'Lbl016
        '
        Lbl016.Location = New System.Drawing.Point(312, 887)
        Lbl016.Name = "Lbl016"
        Lbl016.Size = New System.Drawing.Size(40, 20)
        Lbl016.TabIndex = 96
        Lbl016.Text = "9"
        '
        'un63
        '
        Me.un63.Location = New System.Drawing.Point(358, 887)
        Me.un63.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un63.MaskInput = "-nnnnnnnnn.nn"
        Me.un63.Name = "un63"
        Me.un63.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un63.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un63.Size = New System.Drawing.Size(100, 21)
        Me.un63.TabIndex = 97
        '
        'Lbl017
        '
        Lbl017.Location = New System.Drawing.Point(464, 887)
        Lbl017.Name = "Lbl017"
        Lbl017.Size = New System.Drawing.Size(40, 20)
        Lbl017.TabIndex = 98
        Lbl017.Text = "10"
        '
        'un64
        '
        Me.un64.Location = New System.Drawing.Point(510, 887)
        Me.un64.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un64.MaskInput = "-nnnnnnnnn.nn"
        Me.un64.Name = "un64"
        Me.un64.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un64.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un64.Size = New System.Drawing.Size(100, 21)
        Me.un64.TabIndex = 99
        '
        'Lbl018
        '
        Lbl018.Location = New System.Drawing.Point(616, 887)
        Lbl018.Name = "Lbl018"
        Lbl018.Size = New System.Drawing.Size(40, 20)
        Lbl018.TabIndex = 100
        Lbl018.Text = "11"
        '
        'un65
        '
        Me.un65.Location = New System.Drawing.Point(662, 887)
        Me.un65.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un65.MaskInput = "-nnnnnnnnn.nn"
        Me.un65.Name = "un65"
        Me.un65.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un65.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un65.Size = New System.Drawing.Size(100, 21)
        Me.un65.TabIndex = 101
        '
        'Lbl019
        '
        Lbl019.Location = New System.Drawing.Point(768, 887)
        Lbl019.Name = "Lbl019"
        Lbl019.Size = New System.Drawing.Size(40, 20)
        Lbl019.TabIndex = 102
        Lbl019.Text = "12"
        '
        'un66
        '
        Me.un66.Location = New System.Drawing.Point(814, 887)
        Me.un66.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un66.MaskInput = "-nnnnnnnnn.nn"
        Me.un66.Name = "un66"
        Me.un66.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un66.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un66.Size = New System.Drawing.Size(100, 21)
        Me.un66.TabIndex = 103
        '
        'Lbl020
        '
        Lbl020.Location = New System.Drawing.Point(8, 914)
        Lbl020.Name = "Lbl020"
        Lbl020.Size = New System.Drawing.Size(40, 20)
        Lbl020.TabIndex = 104
        Lbl020.Text = "13"
        '
        'un67
        '
        Me.un67.Location = New System.Drawing.Point(54, 914)
        Me.un67.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un67.MaskInput = "-nnnnnnnnn.nn"
        Me.un67.Name = "un67"
        Me.un67.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un67.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un67.Size = New System.Drawing.Size(100, 21)
        Me.un67.TabIndex = 105
        '
        'Lbl021
        '
        Lbl021.Location = New System.Drawing.Point(160, 914)
        Lbl021.Name = "Lbl021"
        Lbl021.Size = New System.Drawing.Size(40, 20)
        Lbl021.TabIndex = 106
        Lbl021.Text = "14"
        '
        'un68
        '
        Me.un68.Location = New System.Drawing.Point(206, 914)
        Me.un68.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un68.MaskInput = "-nnnnnnnnn.nn"
        Me.un68.Name = "un68"
        Me.un68.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un68.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un68.Size = New System.Drawing.Size(100, 21)
        Me.un68.TabIndex = 107
        '
        'Lbl022
        '
        Lbl022.Location = New System.Drawing.Point(312, 914)
        Lbl022.Name = "Lbl022"
        Lbl022.Size = New System.Drawing.Size(40, 20)
        Lbl022.TabIndex = 108
        Lbl022.Text = "15"
        '
        'un69
        '
        Me.un69.Location = New System.Drawing.Point(358, 914)
        Me.un69.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un69.MaskInput = "-nnnnnnnnn.nn"
        Me.un69.Name = "un69"
        Me.un69.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un69.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un69.Size = New System.Drawing.Size(100, 21)
        Me.un69.TabIndex = 109
        '
        'Lbl023
        '
        Lbl023.Location = New System.Drawing.Point(464, 914)
        Lbl023.Name = "Lbl023"
        Lbl023.Size = New System.Drawing.Size(40, 20)
        Lbl023.TabIndex = 110
        Lbl023.Text = "16"
        '
        'un70
        '
        Me.un70.Location = New System.Drawing.Point(510, 914)
        Me.un70.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un70.MaskInput = "-nnnnnnnnn.nn"
        Me.un70.Name = "un70"
        Me.un70.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un70.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un70.Size = New System.Drawing.Size(100, 21)
        Me.un70.TabIndex = 111
        '
        'Lbl024
        '
        Lbl024.Location = New System.Drawing.Point(616, 914)
        Lbl024.Name = "Lbl024"
        Lbl024.Size = New System.Drawing.Size(40, 20)
        Lbl024.TabIndex = 112
        Lbl024.Text = "17"
        '
        'un71
        '
        Me.un71.Location = New System.Drawing.Point(662, 914)
        Me.un71.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un71.MaskInput = "-nnnnnnnnn.nn"
        Me.un71.Name = "un71"
        Me.un71.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un71.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un71.Size = New System.Drawing.Size(100, 21)
        Me.un71.TabIndex = 113
        '
        'ck0
        '
        Me.ck0.Location = New System.Drawing.Point(8, 941)
        Me.ck0.Name = "ck0"
        Me.ck0.Size = New System.Drawing.Size(330, 20)
        Me.ck0.TabIndex = 114
        Me.ck0.Text = "17. Planilla final: cerró el negocio o dejó de pagar salarios"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(344, 941)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(138, 20)
        Me.Label40.TabIndex = 115
        Me.Label40.Text = "Fecha del último pago"
        '
        'mFecImp
        '
        Me.mFecImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecImp.Enabled = False
        Me.mFecImp.Location = New System.Drawing.Point(488, 941)
        Me.mFecImp.Mask = "##/##/####"
        Me.mFecImp.Name = "mFecImp"
        Me.mFecImp.Size = New System.Drawing.Size(85, 20)
        Me.mFecImp.TabIndex = 116
        Me.mFecImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ck4
        '
        Me.ck4.Location = New System.Drawing.Point(579, 941)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(200, 20)
        Me.ck4.TabIndex = 117
        Me.ck4.Text = "18. Patrono de temporada"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel7.Location = New System.Drawing.Point(926, 120)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(4, 640)
        Me.Panel7.TabIndex = 118
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label51.Location = New System.Drawing.Point(936, 120)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(330, 20)
        Me.Label51.TabIndex = 119
        Me.Label51.Text = "Depósitos del Trimestre"
        '
        'Lbl025
        '
        Lbl025.Location = New System.Drawing.Point(936, 146)
        Lbl025.Name = "Lbl025"
        Lbl025.Size = New System.Drawing.Size(40, 20)
        Lbl025.TabIndex = 120
        Lbl025.Text = "1"
        '
        'un01
        '
        Me.un01.Location = New System.Drawing.Point(982, 146)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.MaskInput = "-nnnnnnnnn.nn"
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(100, 21)
        Me.un01.TabIndex = 121
        '
        'Lbl026
        '
        Lbl026.Location = New System.Drawing.Point(1088, 146)
        Lbl026.Name = "Lbl026"
        Lbl026.Size = New System.Drawing.Size(40, 20)
        Lbl026.TabIndex = 122
        Lbl026.Text = "9"
        '
        'un09
        '
        Me.un09.Location = New System.Drawing.Point(1134, 146)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.MaskInput = "-nnnnnnnnn.nn"
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(100, 21)
        Me.un09.TabIndex = 123
        '
        'Lbl027
        '
        Lbl027.Location = New System.Drawing.Point(936, 173)
        Lbl027.Name = "Lbl027"
        Lbl027.Size = New System.Drawing.Size(40, 20)
        Lbl027.TabIndex = 124
        Lbl027.Text = "2"
        '
        'un02
        '
        Me.un02.Location = New System.Drawing.Point(982, 173)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.MaskInput = "-nnnnnnnnn.nn"
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(100, 21)
        Me.un02.TabIndex = 125
        '
        'Lbl028
        '
        Lbl028.Location = New System.Drawing.Point(1088, 173)
        Lbl028.Name = "Lbl028"
        Lbl028.Size = New System.Drawing.Size(40, 20)
        Lbl028.TabIndex = 126
        Lbl028.Text = "10"
        '
        'un10
        '
        Me.un10.Location = New System.Drawing.Point(1134, 173)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.MaskInput = "-nnnnnnnnn.nn"
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.Size = New System.Drawing.Size(100, 21)
        Me.un10.TabIndex = 127
        '
        'Lbl029
        '
        Lbl029.Location = New System.Drawing.Point(936, 200)
        Lbl029.Name = "Lbl029"
        Lbl029.Size = New System.Drawing.Size(40, 20)
        Lbl029.TabIndex = 128
        Lbl029.Text = "3"
        '
        'un03
        '
        Me.un03.Location = New System.Drawing.Point(982, 200)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.MaskInput = "-nnnnnnnnn.nn"
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(100, 21)
        Me.un03.TabIndex = 129
        '
        'Lbl030
        '
        Lbl030.Location = New System.Drawing.Point(1088, 200)
        Lbl030.Name = "Lbl030"
        Lbl030.Size = New System.Drawing.Size(40, 20)
        Lbl030.TabIndex = 130
        Lbl030.Text = "11"
        '
        'un11
        '
        Me.un11.Location = New System.Drawing.Point(1134, 200)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.MaskInput = "-nnnnnnnnn.nn"
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.Size = New System.Drawing.Size(100, 21)
        Me.un11.TabIndex = 131
        '
        'Lbl031
        '
        Lbl031.Location = New System.Drawing.Point(936, 227)
        Lbl031.Name = "Lbl031"
        Lbl031.Size = New System.Drawing.Size(40, 20)
        Lbl031.TabIndex = 132
        Lbl031.Text = "4"
        '
        'un04
        '
        Me.un04.Location = New System.Drawing.Point(982, 227)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.MaskInput = "-nnnnnnnnn.nn"
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(100, 21)
        Me.un04.TabIndex = 133
        '
        'Lbl032
        '
        Lbl032.Location = New System.Drawing.Point(1088, 227)
        Lbl032.Name = "Lbl032"
        Lbl032.Size = New System.Drawing.Size(40, 20)
        Lbl032.TabIndex = 134
        Lbl032.Text = "12"
        '
        'un12
        '
        Me.un12.Location = New System.Drawing.Point(1134, 227)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.MaskInput = "-nnnnnnnnn.nn"
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(100, 21)
        Me.un12.TabIndex = 135
        '
        'Lbl033
        '
        Lbl033.Location = New System.Drawing.Point(936, 254)
        Lbl033.Name = "Lbl033"
        Lbl033.Size = New System.Drawing.Size(40, 20)
        Lbl033.TabIndex = 136
        Lbl033.Text = "5"
        '
        'un05
        '
        Me.un05.Location = New System.Drawing.Point(982, 254)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.MaskInput = "-nnnnnnnnn.nn"
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(100, 21)
        Me.un05.TabIndex = 137
        '
        'Lbl034
        '
        Lbl034.Location = New System.Drawing.Point(1088, 254)
        Lbl034.Name = "Lbl034"
        Lbl034.Size = New System.Drawing.Size(40, 20)
        Lbl034.TabIndex = 138
        Lbl034.Text = "13"
        '
        'un13
        '
        Me.un13.Location = New System.Drawing.Point(1134, 254)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.MaskInput = "-nnnnnnnnn.nn"
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(100, 21)
        Me.un13.TabIndex = 139
        '
        'Lbl035
        '
        Lbl035.Location = New System.Drawing.Point(936, 281)
        Lbl035.Name = "Lbl035"
        Lbl035.Size = New System.Drawing.Size(40, 20)
        Lbl035.TabIndex = 140
        Lbl035.Text = "6"
        '
        'un06
        '
        Me.un06.Location = New System.Drawing.Point(982, 281)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.MaskInput = "-nnnnnnnnn.nn"
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(100, 21)
        Me.un06.TabIndex = 141
        '
        'Lbl036
        '
        Lbl036.Location = New System.Drawing.Point(1088, 281)
        Lbl036.Name = "Lbl036"
        Lbl036.Size = New System.Drawing.Size(40, 20)
        Lbl036.TabIndex = 142
        Lbl036.Text = "14"
        '
        'un14
        '
        Me.un14.Location = New System.Drawing.Point(1134, 281)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.MaskInput = "-nnnnnnnnn.nn"
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(100, 21)
        Me.un14.TabIndex = 143
        '
        'Lbl037
        '
        Lbl037.Location = New System.Drawing.Point(936, 308)
        Lbl037.Name = "Lbl037"
        Lbl037.Size = New System.Drawing.Size(40, 20)
        Lbl037.TabIndex = 144
        Lbl037.Text = "7"
        '
        'un07
        '
        Me.un07.Location = New System.Drawing.Point(982, 308)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.MaskInput = "-nnnnnnnnn.nn"
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(100, 21)
        Me.un07.TabIndex = 145
        '
        'Lbl038
        '
        Lbl038.Location = New System.Drawing.Point(1088, 308)
        Lbl038.Name = "Lbl038"
        Lbl038.Size = New System.Drawing.Size(40, 20)
        Lbl038.TabIndex = 146
        Lbl038.Text = "15"
        '
        'un15
        '
        Me.un15.Location = New System.Drawing.Point(1134, 308)
        Me.un15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un15.MaskInput = "-nnnnnnnnn.nn"
        Me.un15.Name = "un15"
        Me.un15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un15.Size = New System.Drawing.Size(100, 21)
        Me.un15.TabIndex = 147
        '
        'Lbl039
        '
        Lbl039.Location = New System.Drawing.Point(936, 335)
        Lbl039.Name = "Lbl039"
        Lbl039.Size = New System.Drawing.Size(40, 20)
        Lbl039.TabIndex = 148
        Lbl039.Text = "8"
        '
        'un08
        '
        Me.un08.Location = New System.Drawing.Point(982, 335)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.MaskInput = "-nnnnnnnnn.nn"
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(100, 21)
        Me.un08.TabIndex = 149
        '
        'Lbl040
        '
        Lbl040.Location = New System.Drawing.Point(1088, 335)
        Lbl040.Name = "Lbl040"
        Lbl040.Size = New System.Drawing.Size(40, 20)
        Lbl040.TabIndex = 150
        Lbl040.Text = "16"
        '
        'un16
        '
        Me.un16.Location = New System.Drawing.Point(1134, 335)
        Me.un16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un16.MaskInput = "-nnnnnnnnn.nn"
        Me.un16.Name = "un16"
        Me.un16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un16.Size = New System.Drawing.Size(100, 21)
        Me.un16.TabIndex = 151
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(936, 362)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 20)
        Me.Label57.TabIndex = 152
        Me.Label57.Text = "Total depósitos"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un17
        '
        Me.un17.Location = New System.Drawing.Point(1062, 362)
        Me.un17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un17.MaskInput = "-nnnnnnnnn.nn"
        Me.un17.Name = "un17"
        Me.un17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un17.Size = New System.Drawing.Size(100, 21)
        Me.un17.TabIndex = 153
        '
        'ub3
        '
        Me.ub3.Location = New System.Drawing.Point(936, 389)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(223, 28)
        Me.ub3.TabIndex = 154
        Me.ub3.Text = "Traer Pagos Pantalla de Pagos"
        '
        'Label56
        '
        Me.Label56.ForeColor = System.Drawing.Color.Crimson
        Me.Label56.Location = New System.Drawing.Point(936, 423)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(330, 45)
        Me.Label56.TabIndex = 155
        Me.Label56.Text = "Hay más pagos que líneas disponibles. La línea 16 tiene la suma de los pagos restantes."
        Me.Label56.Visible = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(936, 474)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(200, 20)
        Me.Label58.TabIndex = 156
        Me.Label58.Text = "Cantidad a pagar con el 941-V"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'un41
        '
        Me.un41.Location = New System.Drawing.Point(1142, 474)
        Me.un41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un41.MaskInput = "-nnnnnnnnn.nn"
        Me.un41.Name = "un41"
        Me.un41.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un41.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un41.Size = New System.Drawing.Size(100, 21)
        Me.un41.TabIndex = 157
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(936, 501)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(200, 20)
        Me.Label62.TabIndex = 158
        Me.Label62.Text = "Fecha de la planilla (mm/dd/aaaa)"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mImpPla
        '
        Me.mImpPla.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mImpPla.Location = New System.Drawing.Point(1142, 501)
        Me.mImpPla.Mask = "##/##/####"
        Me.mImpPla.Name = "mImpPla"
        Me.mImpPla.Size = New System.Drawing.Size(85, 20)
        Me.mImpPla.TabIndex = 159
        Me.mImpPla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mImpPla.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel2.Location = New System.Drawing.Point(936, 527)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 4)
        Me.Panel2.TabIndex = 160
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(936, 537)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(330, 20)
        Me.Label2.TabIndex = 161
        Me.Label2.Text = "Indique con un click"
        '
        'ck1
        '
        Me.ck1.Location = New System.Drawing.Point(936, 563)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(330, 20)
        Me.ck1.TabIndex = 162
        Me.ck1.Text = "Imprimir el Anejo B en un documento aparte"
        '
        'ck2
        '
        Me.ck2.Location = New System.Drawing.Point(936, 589)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(330, 20)
        Me.ck2.TabIndex = 163
        Me.ck2.Text = "Imprimir la planilla junto con el Anejo B"
        '
        'ck3
        '
        Me.ck3.Location = New System.Drawing.Point(936, 615)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(330, 20)
        Me.ck3.TabIndex = 164
        Me.ck3.Text = "Permitir que otra persona discuta esta planilla con el IRS"
        '
        'ck5
        '
        Me.ck5.Location = New System.Drawing.Point(936, 641)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(330, 20)
        Me.ck5.TabIndex = 165
        Me.ck5.Text = "Imprimir la fecha de hoy en la planilla"
        '
        'ck8
        '
        Me.ck8.Location = New System.Drawing.Point(936, 667)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(330, 20)
        Me.ck8.TabIndex = 166
        Me.ck8.Text = "Imprimir Persona a Discutir la Planilla (persona de contacto)"
        '
        'ck9
        '
        Me.ck9.Location = New System.Drawing.Point(936, 693)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(330, 20)
        Me.ck9.TabIndex = 167
        Me.ck9.Text = "Imprimir la planilla en inglés"
        '
        'ck7
        '
        Me.ck7.Location = New System.Drawing.Point(936, 719)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(330, 20)
        Me.ck7.TabIndex = 168
        Me.ck7.Text = "Someter con Pago"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label77.Location = New System.Drawing.Point(8, 973)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1470, 6)
        Me.Label77.TabIndex = 169
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.mPerPin)
        Me.UltraGroupBox4.Controls.Add(Me.mDuenoTel)
        Me.UltraGroupBox4.Controls.Add(Me.mTelPCont)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoRep)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoTit)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerPos)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerCont)
        Me.UltraGroupBox4.Controls.Add(Me.Label9)
        Me.UltraGroupBox4.Controls.Add(Me.rbF1)
        Me.UltraGroupBox4.Controls.Add(Me.rbF2)
        Me.UltraGroupBox4.Controls.Add(Me.Label19)
        Me.UltraGroupBox4.Controls.Add(Lbl145)
        Me.UltraGroupBox4.Controls.Add(Lbl146)
        Me.UltraGroupBox4.Controls.Add(Lbl147)
        Me.UltraGroupBox4.Controls.Add(Lbl148)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(8, 985)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(312, 225)
        Me.UltraGroupBox4.TabIndex = 170
        '
        'mPerPin
        '
        Me.mPerPin.BackColor = System.Drawing.Color.PowderBlue
        Me.mPerPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mPerPin.Mask = "#####"
        Me.mPerPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPerPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mPerPin.Location = New System.Drawing.Point(244, 71)
        Me.mPerPin.Name = "mPerPin"
        Me.mPerPin.Size = New System.Drawing.Size(55, 22)
        Me.mPerPin.TabIndex = 0
        '
        'mDuenoTel
        '
        Me.mDuenoTel.BackColor = System.Drawing.Color.PowderBlue
        Me.mDuenoTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mDuenoTel.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mDuenoTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mDuenoTel.Mask = "(###)-###-####"
        Me.mDuenoTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mDuenoTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mDuenoTel.Location = New System.Drawing.Point(190, 193)
        Me.mDuenoTel.Name = "mDuenoTel"
        Me.mDuenoTel.Size = New System.Drawing.Size(111, 22)
        Me.mDuenoTel.TabIndex = 1
        '
        'mTelPCont
        '
        Me.mTelPCont.BackColor = System.Drawing.Color.PowderBlue
        Me.mTelPCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mTelPCont.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelPCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mTelPCont.Mask = "(###)-###-####"
        Me.mTelPCont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mTelPCont.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mTelPCont.Location = New System.Drawing.Point(190, 105)
        Me.mTelPCont.Name = "mTelPCont"
        Me.mTelPCont.Size = New System.Drawing.Size(111, 22)
        Me.mTelPCont.TabIndex = 2
        '
        'tbDuenoRep
        '
        Me.tbDuenoRep.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoRep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoRep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoRep.MaxLength = 25
        Me.tbDuenoRep.Location = New System.Drawing.Point(23, 151)
        Me.tbDuenoRep.Name = "tbDuenoRep"
        Me.tbDuenoRep.Size = New System.Drawing.Size(278, 22)
        Me.tbDuenoRep.TabIndex = 3
        '
        'tbDuenoTit
        '
        Me.tbDuenoTit.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoTit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoTit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoTit.MaxLength = 20
        Me.tbDuenoTit.Location = New System.Drawing.Point(23, 193)
        Me.tbDuenoTit.Name = "tbDuenoTit"
        Me.tbDuenoTit.Size = New System.Drawing.Size(160, 22)
        Me.tbDuenoTit.TabIndex = 4
        '
        'tbPerPos
        '
        Me.tbPerPos.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerPos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerPos.MaxLength = 20
        Me.tbPerPos.Location = New System.Drawing.Point(23, 105)
        Me.tbPerPos.Name = "tbPerPos"
        Me.tbPerPos.Size = New System.Drawing.Size(160, 22)
        Me.tbPerPos.TabIndex = 5
        '
        'tbPerCont
        '
        Me.tbPerCont.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerCont.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerCont.MaxLength = 25
        Me.tbPerCont.Location = New System.Drawing.Point(23, 61)
        Me.tbPerCont.Name = "tbPerCont"
        Me.tbPerCont.Size = New System.Drawing.Size(212, 22)
        Me.tbPerCont.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label9.Text = "En la Firma"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Location = New System.Drawing.Point(10, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(292, 27)
        Me.Label9.TabIndex = 7
        '
        'rbF1
        '
        Me.rbF1.BackColor = System.Drawing.Color.Transparent
        Me.rbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF1.Text = "Imprimir Persona de Contacto"
        Me.rbF1.Location = New System.Drawing.Point(10, 41)
        Me.rbF1.Name = "rbF1"
        Me.rbF1.Size = New System.Drawing.Size(228, 20)
        Me.rbF1.TabIndex = 8
        '
        'rbF2
        '
        Me.rbF2.BackColor = System.Drawing.Color.Transparent
        Me.rbF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF2.Text = "Imprimir Dueño/Representante"
        Me.rbF2.Location = New System.Drawing.Point(10, 131)
        Me.rbF2.Name = "rbF2"
        Me.rbF2.Size = New System.Drawing.Size(216, 20)
        Me.rbF2.TabIndex = 9
        '
        'Label19
        '
        Label19.BackColor = System.Drawing.Color.Transparent
        Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.Text = "Pin"
        Label19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label19.Location = New System.Drawing.Point(244, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 15)
        Me.Label19.TabIndex = 10
        '
        'Lbl145
        '
        Lbl145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl145.Location = New System.Drawing.Point(190, 176)
        Lbl145.Name = "Lbl145"
        Lbl145.Size = New System.Drawing.Size(111, 20)
        Lbl145.TabIndex = 11
        Lbl145.Text = "Teléfono"
        '
        'Lbl146
        '
        Lbl146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl146.Location = New System.Drawing.Point(190, 88)
        Lbl146.Name = "Lbl146"
        Lbl146.Size = New System.Drawing.Size(111, 20)
        Lbl146.TabIndex = 12
        Lbl146.Text = "Teléfono"
        '
        'Lbl147
        '
        Lbl147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl147.Location = New System.Drawing.Point(23, 176)
        Lbl147.Name = "Lbl147"
        Lbl147.Size = New System.Drawing.Size(160, 20)
        Lbl147.TabIndex = 13
        Lbl147.Text = "Título"
        '
        'Lbl148
        '
        Lbl148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl148.Location = New System.Drawing.Point(23, 88)
        Lbl148.Name = "Lbl148"
        Lbl148.Size = New System.Drawing.Size(160, 20)
        Lbl148.TabIndex = 14
        Lbl148.Text = "Posición"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Controls.Add(Me.Label142)
        Me.UltraGroupBox3.Controls.Add(Me.un40)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Lbl041)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(326, 985)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(240, 130)
        Me.UltraGroupBox3.TabIndex = 171
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(10, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Especialista"
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(140, 80)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(90, 20)
        Me.Label142.TabIndex = 1
        Me.Label142.Text = "8 Caracteres"
        '
        'un40
        '
        Me.un40.Location = New System.Drawing.Point(190, 5)
        Me.un40.Name = "un40"
        Me.un40.Size = New System.Drawing.Size(25, 24)
        Me.un40.TabIndex = 2
        Me.un40.Text = "?"
        '
        'tbNumPtin
        '
        Me.tbNumPtin.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPtin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPtin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPtin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPtin.MaxLength = 25
        Me.tbNumPtin.Location = New System.Drawing.Point(34, 76)
        Me.tbNumPtin.Name = "tbNumPtin"
        Me.tbNumPtin.Size = New System.Drawing.Size(103, 22)
        Me.tbNumPtin.TabIndex = 3
        '
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Text = "No Imprimir datos Especialista"
        Me.rbE3.Location = New System.Drawing.Point(14, 100)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(213, 20)
        Me.rbE3.TabIndex = 4
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Text = "Imprimir con número de PTIN"
        Me.rbE2.Location = New System.Drawing.Point(14, 56)
        Me.rbE2.Name = "rbE2"
        Me.rbE2.Size = New System.Drawing.Size(206, 20)
        Me.rbE2.TabIndex = 5
        '
        'rbE1
        '
        Me.rbE1.BackColor = System.Drawing.Color.Transparent
        Me.rbE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE1.Text = "Imprimir sin número de PTIN"
        Me.rbE1.Location = New System.Drawing.Point(14, 34)
        Me.rbE1.Name = "rbE1"
        Me.rbE1.Size = New System.Drawing.Size(206, 20)
        Me.rbE1.TabIndex = 6
        '
        'Lbl041
        '
        Lbl041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl041.Location = New System.Drawing.Point(10, 5)
        Lbl041.Name = "Lbl041"
        Lbl041.Size = New System.Drawing.Size(213, 20)
        Lbl041.TabIndex = 7
        Lbl041.Text = "Especialista"
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Controls.Add(Me.Label63)
        Me.UltraGroupBox6.Controls.Add(Me.rbPd1)
        Me.UltraGroupBox6.Controls.Add(Me.rbPd2)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(572, 985)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(244, 110)
        Me.UltraGroupBox6.TabIndex = 172
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label63.Location = New System.Drawing.Point(8, 22)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(220, 20)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Persona a discutir la planilla"
        '
        'rbPd1
        '
        Me.rbPd1.Location = New System.Drawing.Point(8, 48)
        Me.rbPd1.Name = "rbPd1"
        Me.rbPd1.Size = New System.Drawing.Size(220, 20)
        Me.rbPd1.TabIndex = 1
        Me.rbPd1.Text = "Persona de Contacto"
        '
        'rbPd2
        '
        Me.rbPd2.Location = New System.Drawing.Point(8, 74)
        Me.rbPd2.Name = "rbPd2"
        Me.rbPd2.Size = New System.Drawing.Size(220, 20)
        Me.rbPd2.TabIndex = 2
        Me.rbPd2.Text = "Dueño/Representante"
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.Label161)
        Me.UltraGroupBox5.Controls.Add(Me.ub20)
        Me.UltraGroupBox5.Controls.Add(Me.Label132)
        Me.UltraGroupBox5.Controls.Add(Me.lbSometida)
        Me.UltraGroupBox5.Controls.Add(Lbl042)
        Me.UltraGroupBox5.Controls.Add(Me.lbNumSom)
        Me.UltraGroupBox5.Controls.Add(Me.Label140a)
        Me.UltraGroupBox5.Controls.Add(Me.lbNumSomN)
        Me.UltraGroupBox5.Controls.Add(Me.Label159)
        Me.UltraGroupBox5.Controls.Add(Me.Label158)
        Me.UltraGroupBox5.Controls.Add(Me.Label128)
        Me.UltraGroupBox5.Controls.Add(Me.tbNumTran)
        Me.UltraGroupBox5.Controls.Add(Me.ub22)
        Me.UltraGroupBox5.Controls.Add(Me.ub23)
        Me.UltraGroupBox5.Controls.Add(Me.Label162)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(822, 985)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(522, 226)
        Me.UltraGroupBox5.TabIndex = 173
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label161.Location = New System.Drawing.Point(8, 22)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(120, 20)
        Me.Label161.TabIndex = 0
        Me.Label161.Text = "EFile"
        '
        'ub20
        '
        Me.ub20.Location = New System.Drawing.Point(134, 22)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(30, 24)
        Me.ub20.TabIndex = 1
        Me.ub20.Text = "?"
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(8, 52)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(190, 20)
        Me.Label132.TabIndex = 2
        Me.Label132.Text = "Sometida Electrónicamente"
        '
        'lbSometida
        '
        Me.lbSometida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbSometida.ForeColor = System.Drawing.Color.Crimson
        Me.lbSometida.Location = New System.Drawing.Point(204, 52)
        Me.lbSometida.Name = "lbSometida"
        Me.lbSometida.Size = New System.Drawing.Size(110, 20)
        Me.lbSometida.TabIndex = 3
        Me.lbSometida.Text = "SOMETIDA"
        Me.lbSometida.Visible = False
        '
        'Lbl042
        '
        Lbl042.Location = New System.Drawing.Point(8, 78)
        Lbl042.Name = "Lbl042"
        Lbl042.Size = New System.Drawing.Size(125, 20)
        Lbl042.TabIndex = 4
        Lbl042.Text = "Número de Sumisión:"
        '
        'lbNumSom
        '
        Me.lbNumSom.Location = New System.Drawing.Point(139, 78)
        Me.lbNumSom.Name = "lbNumSom"
        Me.lbNumSom.Size = New System.Drawing.Size(160, 20)
        Me.lbNumSom.TabIndex = 5
        Me.lbNumSom.Text = "No Sometida aún"
        '
        'Label140a
        '
        Me.Label140a.Location = New System.Drawing.Point(8, 104)
        Me.Label140a.Name = "Label140a"
        Me.Label140a.Size = New System.Drawing.Size(190, 20)
        Me.Label140a.TabIndex = 6
        Me.Label140a.Text = "Fecha de Radicación:"
        '
        'lbNumSomN
        '
        Me.lbNumSomN.Location = New System.Drawing.Point(204, 104)
        Me.lbNumSomN.Name = "lbNumSomN"
        Me.lbNumSomN.Size = New System.Drawing.Size(160, 20)
        Me.lbNumSomN.TabIndex = 7
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(8, 130)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(190, 20)
        Me.Label159.TabIndex = 8
        Me.Label159.Text = "Número de Confirmación:"
        '
        'Label158
        '
        Me.Label158.Location = New System.Drawing.Point(204, 130)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(160, 20)
        Me.Label158.TabIndex = 9
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(8, 156)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(150, 20)
        Me.Label128.TabIndex = 10
        Me.Label128.Text = "Número de Sumisión"
        '
        'tbNumTran
        '
        Me.tbNumTran.Location = New System.Drawing.Point(164, 156)
        Me.tbNumTran.Name = "tbNumTran"
        Me.tbNumTran.Size = New System.Drawing.Size(150, 20)
        Me.tbNumTran.TabIndex = 11
        '
        'ub22
        '
        Me.ub22.Location = New System.Drawing.Point(320, 156)
        Me.ub22.Name = "ub22"
        Me.ub22.Size = New System.Drawing.Size(90, 28)
        Me.ub22.TabIndex = 12
        Me.ub22.Text = "Buscar Acuse"
        '
        'ub23
        '
        Me.ub23.Location = New System.Drawing.Point(416, 156)
        Me.ub23.Name = "ub23"
        Me.ub23.Size = New System.Drawing.Size(90, 28)
        Me.ub23.TabIndex = 13
        Me.ub23.Text = "Obtener Número"
        '
        'Label162
        '
        Me.Label162.ForeColor = System.Drawing.Color.Crimson
        Me.Label162.Location = New System.Drawing.Point(8, 190)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(400, 20)
        Me.Label162.TabIndex = 14
        Me.Label162.Text = "El IRS no ha contestado aún. Intente obtener el número más tarde."
        Me.Label162.Visible = False
        '
        'ub1
        '
        Me.ub1.Location = New System.Drawing.Point(8, 1217)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(132, 28)
        Me.ub1.TabIndex = 174
        Me.ub1.Text = "Mostrar Planilla"
        '
        'ub2
        '
        Me.ub2.Location = New System.Drawing.Point(146, 1217)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(130, 28)
        Me.ub2.TabIndex = 175
        Me.ub2.Text = "Mostrar 941-V"
        '
        'ub21
        '
        Me.ub21.Location = New System.Drawing.Point(282, 1217)
        Me.ub21.Name = "ub21"
        Me.ub21.Size = New System.Drawing.Size(130, 28)
        Me.ub21.TabIndex = 176
        Me.ub21.Text = "Forma 8879 EMP"
        '
        'ub24
        '
        Me.ub24.Location = New System.Drawing.Point(418, 1217)
        Me.ub24.Name = "ub24"
        Me.ub24.Size = New System.Drawing.Size(174, 28)
        Me.ub24.TabIndex = 177
        Me.ub24.Text = "Datos del Especialista"
        '
        'ub5
        '
        Me.ub5.Location = New System.Drawing.Point(598, 1217)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(188, 28)
        Me.ub5.TabIndex = 178
        Me.ub5.Text = "Someter Electrónicamente"
        '
        'ub12
        '
        Me.ub12.Location = New System.Drawing.Point(792, 1217)
        Me.ub12.Name = "ub12"
        Me.ub12.Size = New System.Drawing.Size(174, 28)
        Me.ub12.TabIndex = 179
        Me.ub12.Text = "Someter PRUEBA TestEnv"
        '
        'ub4
        '
        Me.ub4.Location = New System.Drawing.Point(972, 1217)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(130, 28)
        Me.ub4.TabIndex = 180
        Me.ub4.Text = "Cerrar Forma"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label352)
        Me.Panel1.Controls.Add(Me.ub8)
        Me.Panel1.Controls.Add(Lbl043)
        Me.Panel1.Controls.Add(Lbl044)
        Me.Panel1.Controls.Add(Me.un1M01)
        Me.Panel1.Controls.Add(Lbl045)
        Me.Panel1.Controls.Add(Me.un1M02)
        Me.Panel1.Controls.Add(Lbl046)
        Me.Panel1.Controls.Add(Me.un1M03)
        Me.Panel1.Controls.Add(Lbl047)
        Me.Panel1.Controls.Add(Me.un1M04)
        Me.Panel1.Controls.Add(Lbl048)
        Me.Panel1.Controls.Add(Me.un1M05)
        Me.Panel1.Controls.Add(Lbl049)
        Me.Panel1.Controls.Add(Me.un1M06)
        Me.Panel1.Controls.Add(Lbl050)
        Me.Panel1.Controls.Add(Me.un1M07)
        Me.Panel1.Controls.Add(Lbl051)
        Me.Panel1.Controls.Add(Me.un1M08)
        Me.Panel1.Controls.Add(Lbl052)
        Me.Panel1.Controls.Add(Me.un1M09)
        Me.Panel1.Controls.Add(Lbl053)
        Me.Panel1.Controls.Add(Me.un1M10)
        Me.Panel1.Controls.Add(Lbl054)
        Me.Panel1.Controls.Add(Me.un1M11)
        Me.Panel1.Controls.Add(Lbl055)
        Me.Panel1.Controls.Add(Me.un1M12)
        Me.Panel1.Controls.Add(Lbl056)
        Me.Panel1.Controls.Add(Me.un1M13)
        Me.Panel1.Controls.Add(Lbl057)
        Me.Panel1.Controls.Add(Me.un1M14)
        Me.Panel1.Controls.Add(Lbl058)
        Me.Panel1.Controls.Add(Me.un1M15)
        Me.Panel1.Controls.Add(Lbl059)
        Me.Panel1.Controls.Add(Me.un1M16)
        Me.Panel1.Controls.Add(Lbl060)
        Me.Panel1.Controls.Add(Me.un1M17)
        Me.Panel1.Controls.Add(Lbl061)
        Me.Panel1.Controls.Add(Me.un1M18)
        Me.Panel1.Controls.Add(Lbl062)
        Me.Panel1.Controls.Add(Me.un1M19)
        Me.Panel1.Controls.Add(Lbl063)
        Me.Panel1.Controls.Add(Me.un1M20)
        Me.Panel1.Controls.Add(Lbl064)
        Me.Panel1.Controls.Add(Me.un1M21)
        Me.Panel1.Controls.Add(Lbl065)
        Me.Panel1.Controls.Add(Me.un1M22)
        Me.Panel1.Controls.Add(Lbl066)
        Me.Panel1.Controls.Add(Me.un1M23)
        Me.Panel1.Controls.Add(Lbl067)
        Me.Panel1.Controls.Add(Me.un1M24)
        Me.Panel1.Controls.Add(Lbl068)
        Me.Panel1.Controls.Add(Me.un1M25)
        Me.Panel1.Controls.Add(Lbl069)
        Me.Panel1.Controls.Add(Me.un1M26)
        Me.Panel1.Controls.Add(Lbl070)
        Me.Panel1.Controls.Add(Me.un1M27)
        Me.Panel1.Controls.Add(Lbl071)
        Me.Panel1.Controls.Add(Me.un1M28)
        Me.Panel1.Controls.Add(Lbl072)
        Me.Panel1.Controls.Add(Me.un1M29)
        Me.Panel1.Controls.Add(Lbl073)
        Me.Panel1.Controls.Add(Me.un1M30)
        Me.Panel1.Controls.Add(Lbl074)
        Me.Panel1.Controls.Add(Me.un1M31)
        Me.Panel1.Controls.Add(Lbl075)
        Me.Panel1.Controls.Add(Me.un1MTot)
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Controls.Add(Lbl076)
        Me.Panel1.Controls.Add(Lbl077)
        Me.Panel1.Controls.Add(Me.un2M01)
        Me.Panel1.Controls.Add(Lbl078)
        Me.Panel1.Controls.Add(Me.un2M02)
        Me.Panel1.Controls.Add(Lbl079)
        Me.Panel1.Controls.Add(Me.un2M03)
        Me.Panel1.Controls.Add(Lbl080)
        Me.Panel1.Controls.Add(Me.un2M04)
        Me.Panel1.Controls.Add(Lbl081)
        Me.Panel1.Controls.Add(Me.un2M05)
        Me.Panel1.Controls.Add(Lbl082)
        Me.Panel1.Controls.Add(Me.un2M06)
        Me.Panel1.Controls.Add(Lbl083)
        Me.Panel1.Controls.Add(Me.un2M07)
        Me.Panel1.Controls.Add(Lbl084)
        Me.Panel1.Controls.Add(Me.un2M08)
        Me.Panel1.Controls.Add(Lbl085)
        Me.Panel1.Controls.Add(Me.un2M09)
        Me.Panel1.Controls.Add(Lbl086)
        Me.Panel1.Controls.Add(Me.un2M10)
        Me.Panel1.Controls.Add(Lbl087)
        Me.Panel1.Controls.Add(Me.un2M11)
        Me.Panel1.Controls.Add(Lbl088)
        Me.Panel1.Controls.Add(Me.un2M12)
        Me.Panel1.Controls.Add(Lbl089)
        Me.Panel1.Controls.Add(Me.un2M13)
        Me.Panel1.Controls.Add(Lbl090)
        Me.Panel1.Controls.Add(Me.un2M14)
        Me.Panel1.Controls.Add(Lbl091)
        Me.Panel1.Controls.Add(Me.un2M15)
        Me.Panel1.Controls.Add(Lbl092)
        Me.Panel1.Controls.Add(Me.un2M16)
        Me.Panel1.Controls.Add(Lbl093)
        Me.Panel1.Controls.Add(Me.un2M17)
        Me.Panel1.Controls.Add(Lbl094)
        Me.Panel1.Controls.Add(Me.un2M18)
        Me.Panel1.Controls.Add(Lbl095)
        Me.Panel1.Controls.Add(Me.un2M19)
        Me.Panel1.Controls.Add(Lbl096)
        Me.Panel1.Controls.Add(Me.un2M20)
        Me.Panel1.Controls.Add(Lbl097)
        Me.Panel1.Controls.Add(Me.un2M21)
        Me.Panel1.Controls.Add(Lbl098)
        Me.Panel1.Controls.Add(Me.un2M22)
        Me.Panel1.Controls.Add(Lbl099)
        Me.Panel1.Controls.Add(Me.un2M23)
        Me.Panel1.Controls.Add(Lbl100)
        Me.Panel1.Controls.Add(Me.un2M24)
        Me.Panel1.Controls.Add(Lbl101)
        Me.Panel1.Controls.Add(Me.un2M25)
        Me.Panel1.Controls.Add(Lbl102)
        Me.Panel1.Controls.Add(Me.un2M26)
        Me.Panel1.Controls.Add(Lbl103)
        Me.Panel1.Controls.Add(Me.un2M27)
        Me.Panel1.Controls.Add(Lbl104)
        Me.Panel1.Controls.Add(Me.un2M28)
        Me.Panel1.Controls.Add(Lbl105)
        Me.Panel1.Controls.Add(Me.un2M29)
        Me.Panel1.Controls.Add(Lbl106)
        Me.Panel1.Controls.Add(Me.un2M30)
        Me.Panel1.Controls.Add(Lbl107)
        Me.Panel1.Controls.Add(Me.un2M31)
        Me.Panel1.Controls.Add(Lbl108)
        Me.Panel1.Controls.Add(Me.un2MTot)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Lbl109)
        Me.Panel1.Controls.Add(Lbl110)
        Me.Panel1.Controls.Add(Me.un3M01)
        Me.Panel1.Controls.Add(Lbl111)
        Me.Panel1.Controls.Add(Me.un3M02)
        Me.Panel1.Controls.Add(Lbl112)
        Me.Panel1.Controls.Add(Me.un3M03)
        Me.Panel1.Controls.Add(Lbl113)
        Me.Panel1.Controls.Add(Me.un3M04)
        Me.Panel1.Controls.Add(Lbl114)
        Me.Panel1.Controls.Add(Me.un3M05)
        Me.Panel1.Controls.Add(Lbl115)
        Me.Panel1.Controls.Add(Me.un3M06)
        Me.Panel1.Controls.Add(Lbl116)
        Me.Panel1.Controls.Add(Me.un3M07)
        Me.Panel1.Controls.Add(Lbl117)
        Me.Panel1.Controls.Add(Me.un3M08)
        Me.Panel1.Controls.Add(Lbl118)
        Me.Panel1.Controls.Add(Me.un3M09)
        Me.Panel1.Controls.Add(Lbl119)
        Me.Panel1.Controls.Add(Me.un3M10)
        Me.Panel1.Controls.Add(Lbl120)
        Me.Panel1.Controls.Add(Me.un3M11)
        Me.Panel1.Controls.Add(Lbl121)
        Me.Panel1.Controls.Add(Me.un3M12)
        Me.Panel1.Controls.Add(Lbl122)
        Me.Panel1.Controls.Add(Me.un3M13)
        Me.Panel1.Controls.Add(Lbl123)
        Me.Panel1.Controls.Add(Me.un3M14)
        Me.Panel1.Controls.Add(Lbl124)
        Me.Panel1.Controls.Add(Me.un3M15)
        Me.Panel1.Controls.Add(Lbl125)
        Me.Panel1.Controls.Add(Me.un3M16)
        Me.Panel1.Controls.Add(Lbl126)
        Me.Panel1.Controls.Add(Me.un3M17)
        Me.Panel1.Controls.Add(Lbl127)
        Me.Panel1.Controls.Add(Me.un3M18)
        Me.Panel1.Controls.Add(Lbl128)
        Me.Panel1.Controls.Add(Me.un3M19)
        Me.Panel1.Controls.Add(Lbl129)
        Me.Panel1.Controls.Add(Me.un3M20)
        Me.Panel1.Controls.Add(Lbl130)
        Me.Panel1.Controls.Add(Me.un3M21)
        Me.Panel1.Controls.Add(Lbl131)
        Me.Panel1.Controls.Add(Me.un3M22)
        Me.Panel1.Controls.Add(Lbl132)
        Me.Panel1.Controls.Add(Me.un3M23)
        Me.Panel1.Controls.Add(Lbl133)
        Me.Panel1.Controls.Add(Me.un3M24)
        Me.Panel1.Controls.Add(Lbl134)
        Me.Panel1.Controls.Add(Me.un3M25)
        Me.Panel1.Controls.Add(Lbl135)
        Me.Panel1.Controls.Add(Me.un3M26)
        Me.Panel1.Controls.Add(Lbl136)
        Me.Panel1.Controls.Add(Me.un3M27)
        Me.Panel1.Controls.Add(Lbl137)
        Me.Panel1.Controls.Add(Me.un3M28)
        Me.Panel1.Controls.Add(Lbl138)
        Me.Panel1.Controls.Add(Me.un3M29)
        Me.Panel1.Controls.Add(Lbl139)
        Me.Panel1.Controls.Add(Me.un3M30)
        Me.Panel1.Controls.Add(Lbl140)
        Me.Panel1.Controls.Add(Me.un3M31)
        Me.Panel1.Controls.Add(Lbl141)
        Me.Panel1.Controls.Add(Me.un3MTot)
        Me.Panel1.Controls.Add(Me.Panel13)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.unObM1)
        Me.Panel1.Controls.Add(Me.unObM2)
        Me.Panel1.Controls.Add(Me.unObM3)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.unPrimPag)
        Me.Panel1.Controls.Add(Me.Label170)
        Me.Panel1.Controls.Add(Me.unTrimTot)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(8, 1251)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1444, 422)
        Me.Panel1.TabIndex = 181
        '
        'Label352
        '
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label352.Location = New System.Drawing.Point(8, 8)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(700, 22)
        Me.Label352.TabIndex = 0
        Me.Label352.Text = "Anejo B - Registro de la Obligación Contributiva para Depositantes Bisemanales"
        '
        'ub8
        '
        Me.ub8.Location = New System.Drawing.Point(714, 8)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(130, 28)
        Me.ub8.TabIndex = 1
        Me.ub8.Visible = False
        '
        'Lbl043
        '
        Lbl043.Location = New System.Drawing.Point(8, 42)
        Lbl043.Name = "Lbl043"
        Lbl043.Size = New System.Drawing.Size(40, 20)
        Lbl043.TabIndex = 2
        Lbl043.Text = "Mes 1"
        '
        'Lbl044
        '
        Lbl044.Location = New System.Drawing.Point(8, 68)
        Lbl044.Name = "Lbl044"
        Lbl044.Size = New System.Drawing.Size(20, 20)
        Lbl044.TabIndex = 3
        Lbl044.Text = "1"
        '
        'un1M01
        '
        Me.un1M01.Location = New System.Drawing.Point(34, 68)
        Me.un1M01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M01.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M01.Name = "un1M01"
        Me.un1M01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M01.Size = New System.Drawing.Size(70, 21)
        Me.un1M01.TabIndex = 4
        '
        'Lbl045
        '
        Lbl045.Location = New System.Drawing.Point(110, 68)
        Lbl045.Name = "Lbl045"
        Lbl045.Size = New System.Drawing.Size(20, 20)
        Lbl045.TabIndex = 5
        Lbl045.Text = "2"
        '
        'un1M02
        '
        Me.un1M02.Location = New System.Drawing.Point(136, 68)
        Me.un1M02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M02.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M02.Name = "un1M02"
        Me.un1M02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M02.Size = New System.Drawing.Size(70, 21)
        Me.un1M02.TabIndex = 6
        '
        'Lbl046
        '
        Lbl046.Location = New System.Drawing.Point(212, 68)
        Lbl046.Name = "Lbl046"
        Lbl046.Size = New System.Drawing.Size(20, 20)
        Lbl046.TabIndex = 7
        Lbl046.Text = "3"
        '
        'un1M03
        '
        Me.un1M03.Location = New System.Drawing.Point(238, 68)
        Me.un1M03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M03.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M03.Name = "un1M03"
        Me.un1M03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M03.Size = New System.Drawing.Size(70, 21)
        Me.un1M03.TabIndex = 8
        '
        'Lbl047
        '
        Lbl047.Location = New System.Drawing.Point(314, 68)
        Lbl047.Name = "Lbl047"
        Lbl047.Size = New System.Drawing.Size(20, 20)
        Lbl047.TabIndex = 9
        Lbl047.Text = "4"
        '
        'un1M04
        '
        Me.un1M04.Location = New System.Drawing.Point(340, 68)
        Me.un1M04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M04.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M04.Name = "un1M04"
        Me.un1M04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M04.Size = New System.Drawing.Size(70, 21)
        Me.un1M04.TabIndex = 10
        '
        'Lbl048
        '
        Lbl048.Location = New System.Drawing.Point(8, 95)
        Lbl048.Name = "Lbl048"
        Lbl048.Size = New System.Drawing.Size(20, 20)
        Lbl048.TabIndex = 11
        Lbl048.Text = "5"
        '
        'un1M05
        '
        Me.un1M05.Location = New System.Drawing.Point(34, 95)
        Me.un1M05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M05.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M05.Name = "un1M05"
        Me.un1M05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M05.Size = New System.Drawing.Size(70, 21)
        Me.un1M05.TabIndex = 12
        '
        'Lbl049
        '
        Lbl049.Location = New System.Drawing.Point(110, 95)
        Lbl049.Name = "Lbl049"
        Lbl049.Size = New System.Drawing.Size(20, 20)
        Lbl049.TabIndex = 13
        Lbl049.Text = "6"
        '
        'un1M06
        '
        Me.un1M06.Location = New System.Drawing.Point(136, 95)
        Me.un1M06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M06.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M06.Name = "un1M06"
        Me.un1M06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M06.Size = New System.Drawing.Size(70, 21)
        Me.un1M06.TabIndex = 14
        '
        'Lbl050
        '
        Lbl050.Location = New System.Drawing.Point(212, 95)
        Lbl050.Name = "Lbl050"
        Lbl050.Size = New System.Drawing.Size(20, 20)
        Lbl050.TabIndex = 15
        Lbl050.Text = "7"
        '
        'un1M07
        '
        Me.un1M07.Location = New System.Drawing.Point(238, 95)
        Me.un1M07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M07.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M07.Name = "un1M07"
        Me.un1M07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M07.Size = New System.Drawing.Size(70, 21)
        Me.un1M07.TabIndex = 16
        '
        'Lbl051
        '
        Lbl051.Location = New System.Drawing.Point(314, 95)
        Lbl051.Name = "Lbl051"
        Lbl051.Size = New System.Drawing.Size(20, 20)
        Lbl051.TabIndex = 17
        Lbl051.Text = "8"
        '
        'un1M08
        '
        Me.un1M08.Location = New System.Drawing.Point(340, 95)
        Me.un1M08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M08.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M08.Name = "un1M08"
        Me.un1M08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M08.Size = New System.Drawing.Size(70, 21)
        Me.un1M08.TabIndex = 18
        '
        'Lbl052
        '
        Lbl052.Location = New System.Drawing.Point(8, 122)
        Lbl052.Name = "Lbl052"
        Lbl052.Size = New System.Drawing.Size(20, 20)
        Lbl052.TabIndex = 19
        Lbl052.Text = "9"
        '
        'un1M09
        '
        Me.un1M09.Location = New System.Drawing.Point(34, 122)
        Me.un1M09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M09.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M09.Name = "un1M09"
        Me.un1M09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M09.Size = New System.Drawing.Size(70, 21)
        Me.un1M09.TabIndex = 20
        '
        'Lbl053
        '
        Lbl053.Location = New System.Drawing.Point(110, 122)
        Lbl053.Name = "Lbl053"
        Lbl053.Size = New System.Drawing.Size(20, 20)
        Lbl053.TabIndex = 21
        Lbl053.Text = "10"
        '
        'un1M10
        '
        Me.un1M10.Location = New System.Drawing.Point(136, 122)
        Me.un1M10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M10.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M10.Name = "un1M10"
        Me.un1M10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M10.Size = New System.Drawing.Size(70, 21)
        Me.un1M10.TabIndex = 22
        '
        'Lbl054
        '
        Lbl054.Location = New System.Drawing.Point(212, 122)
        Lbl054.Name = "Lbl054"
        Lbl054.Size = New System.Drawing.Size(20, 20)
        Lbl054.TabIndex = 23
        Lbl054.Text = "11"
        '
        'un1M11
        '
        Me.un1M11.Location = New System.Drawing.Point(238, 122)
        Me.un1M11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M11.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M11.Name = "un1M11"
        Me.un1M11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M11.Size = New System.Drawing.Size(70, 21)
        Me.un1M11.TabIndex = 24
        '
        'Lbl055
        '
        Lbl055.Location = New System.Drawing.Point(314, 122)
        Lbl055.Name = "Lbl055"
        Lbl055.Size = New System.Drawing.Size(20, 20)
        Lbl055.TabIndex = 25
        Lbl055.Text = "12"
        '
        'un1M12
        '
        Me.un1M12.Location = New System.Drawing.Point(340, 122)
        Me.un1M12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M12.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M12.Name = "un1M12"
        Me.un1M12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M12.Size = New System.Drawing.Size(70, 21)
        Me.un1M12.TabIndex = 26
        '
        'Lbl056
        '
        Lbl056.Location = New System.Drawing.Point(8, 149)
        Lbl056.Name = "Lbl056"
        Lbl056.Size = New System.Drawing.Size(20, 20)
        Lbl056.TabIndex = 27
        Lbl056.Text = "13"
        '
        'un1M13
        '
        Me.un1M13.Location = New System.Drawing.Point(34, 149)
        Me.un1M13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M13.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M13.Name = "un1M13"
        Me.un1M13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M13.Size = New System.Drawing.Size(70, 21)
        Me.un1M13.TabIndex = 28
        '
        'Lbl057
        '
        Lbl057.Location = New System.Drawing.Point(110, 149)
        Lbl057.Name = "Lbl057"
        Lbl057.Size = New System.Drawing.Size(20, 20)
        Lbl057.TabIndex = 29
        Lbl057.Text = "14"
        '
        'un1M14
        '
        Me.un1M14.Location = New System.Drawing.Point(136, 149)
        Me.un1M14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M14.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M14.Name = "un1M14"
        Me.un1M14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M14.Size = New System.Drawing.Size(70, 21)
        Me.un1M14.TabIndex = 30
        '
        'Lbl058
        '
        Lbl058.Location = New System.Drawing.Point(212, 149)
        Lbl058.Name = "Lbl058"
        Lbl058.Size = New System.Drawing.Size(20, 20)
        Lbl058.TabIndex = 31
        Lbl058.Text = "15"
        '
        'un1M15
        '
        Me.un1M15.Location = New System.Drawing.Point(238, 149)
        Me.un1M15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M15.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M15.Name = "un1M15"
        Me.un1M15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M15.Size = New System.Drawing.Size(70, 21)
        Me.un1M15.TabIndex = 32
        '
        'Lbl059
        '
        Lbl059.Location = New System.Drawing.Point(314, 149)
        Lbl059.Name = "Lbl059"
        Lbl059.Size = New System.Drawing.Size(20, 20)
        Lbl059.TabIndex = 33
        Lbl059.Text = "16"
        '
        'un1M16
        '
        Me.un1M16.Location = New System.Drawing.Point(340, 149)
        Me.un1M16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M16.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M16.Name = "un1M16"
        Me.un1M16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M16.Size = New System.Drawing.Size(70, 21)
        Me.un1M16.TabIndex = 34
        '
        'Lbl060
        '
        Lbl060.Location = New System.Drawing.Point(8, 176)
        Lbl060.Name = "Lbl060"
        Lbl060.Size = New System.Drawing.Size(20, 20)
        Lbl060.TabIndex = 35
        Lbl060.Text = "17"
        '
        'un1M17
        '
        Me.un1M17.Location = New System.Drawing.Point(34, 176)
        Me.un1M17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M17.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M17.Name = "un1M17"
        Me.un1M17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M17.Size = New System.Drawing.Size(70, 21)
        Me.un1M17.TabIndex = 36
        '
        'Lbl061
        '
        Lbl061.Location = New System.Drawing.Point(110, 176)
        Lbl061.Name = "Lbl061"
        Lbl061.Size = New System.Drawing.Size(20, 20)
        Lbl061.TabIndex = 37
        Lbl061.Text = "18"
        '
        'un1M18
        '
        Me.un1M18.Location = New System.Drawing.Point(136, 176)
        Me.un1M18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M18.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M18.Name = "un1M18"
        Me.un1M18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M18.Size = New System.Drawing.Size(70, 21)
        Me.un1M18.TabIndex = 38
        '
        'Lbl062
        '
        Lbl062.Location = New System.Drawing.Point(212, 176)
        Lbl062.Name = "Lbl062"
        Lbl062.Size = New System.Drawing.Size(20, 20)
        Lbl062.TabIndex = 39
        Lbl062.Text = "19"
        '
        'un1M19
        '
        Me.un1M19.Location = New System.Drawing.Point(238, 176)
        Me.un1M19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M19.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M19.Name = "un1M19"
        Me.un1M19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M19.Size = New System.Drawing.Size(70, 21)
        Me.un1M19.TabIndex = 40
        '
        'Lbl063
        '
        Lbl063.Location = New System.Drawing.Point(314, 176)
        Lbl063.Name = "Lbl063"
        Lbl063.Size = New System.Drawing.Size(20, 20)
        Lbl063.TabIndex = 41
        Lbl063.Text = "20"
        '
        'un1M20
        '
        Me.un1M20.Location = New System.Drawing.Point(340, 176)
        Me.un1M20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M20.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M20.Name = "un1M20"
        Me.un1M20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M20.Size = New System.Drawing.Size(70, 21)
        Me.un1M20.TabIndex = 42
        '
        'Lbl064
        '
        Lbl064.Location = New System.Drawing.Point(8, 203)
        Lbl064.Name = "Lbl064"
        Lbl064.Size = New System.Drawing.Size(20, 20)
        Lbl064.TabIndex = 43
        Lbl064.Text = "21"
        '
        'un1M21
        '
        Me.un1M21.Location = New System.Drawing.Point(34, 203)
        Me.un1M21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M21.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M21.Name = "un1M21"
        Me.un1M21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M21.Size = New System.Drawing.Size(70, 21)
        Me.un1M21.TabIndex = 44
        '
        'Lbl065
        '
        Lbl065.Location = New System.Drawing.Point(110, 203)
        Lbl065.Name = "Lbl065"
        Lbl065.Size = New System.Drawing.Size(20, 20)
        Lbl065.TabIndex = 45
        Lbl065.Text = "22"
        '
        'un1M22
        '
        Me.un1M22.Location = New System.Drawing.Point(136, 203)
        Me.un1M22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M22.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M22.Name = "un1M22"
        Me.un1M22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M22.Size = New System.Drawing.Size(70, 21)
        Me.un1M22.TabIndex = 46
        '
        'Lbl066
        '
        Lbl066.Location = New System.Drawing.Point(212, 203)
        Lbl066.Name = "Lbl066"
        Lbl066.Size = New System.Drawing.Size(20, 20)
        Lbl066.TabIndex = 47
        Lbl066.Text = "23"
        '
        'un1M23
        '
        Me.un1M23.Location = New System.Drawing.Point(238, 203)
        Me.un1M23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M23.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M23.Name = "un1M23"
        Me.un1M23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M23.Size = New System.Drawing.Size(70, 21)
        Me.un1M23.TabIndex = 48
        '
        'Lbl067
        '
        Lbl067.Location = New System.Drawing.Point(314, 203)
        Lbl067.Name = "Lbl067"
        Lbl067.Size = New System.Drawing.Size(20, 20)
        Lbl067.TabIndex = 49
        Lbl067.Text = "24"
        '
        'un1M24
        '
        Me.un1M24.Location = New System.Drawing.Point(340, 203)
        Me.un1M24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M24.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M24.Name = "un1M24"
        Me.un1M24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M24.Size = New System.Drawing.Size(70, 21)
        Me.un1M24.TabIndex = 50
        '
        'Lbl068
        '
        Lbl068.Location = New System.Drawing.Point(8, 230)
        Lbl068.Name = "Lbl068"
        Lbl068.Size = New System.Drawing.Size(20, 20)
        Lbl068.TabIndex = 51
        Lbl068.Text = "25"
        '
        'un1M25
        '
        Me.un1M25.Location = New System.Drawing.Point(34, 230)
        Me.un1M25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M25.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M25.Name = "un1M25"
        Me.un1M25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M25.Size = New System.Drawing.Size(70, 21)
        Me.un1M25.TabIndex = 52
        '
        'Lbl069
        '
        Lbl069.Location = New System.Drawing.Point(110, 230)
        Lbl069.Name = "Lbl069"
        Lbl069.Size = New System.Drawing.Size(20, 20)
        Lbl069.TabIndex = 53
        Lbl069.Text = "26"
        '
        'un1M26
        '
        Me.un1M26.Location = New System.Drawing.Point(136, 230)
        Me.un1M26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M26.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M26.Name = "un1M26"
        Me.un1M26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M26.Size = New System.Drawing.Size(70, 21)
        Me.un1M26.TabIndex = 54
        '
        'Lbl070
        '
        Lbl070.Location = New System.Drawing.Point(212, 230)
        Lbl070.Name = "Lbl070"
        Lbl070.Size = New System.Drawing.Size(20, 20)
        Lbl070.TabIndex = 55
        Lbl070.Text = "27"
        '
        'un1M27
        '
        Me.un1M27.Location = New System.Drawing.Point(238, 230)
        Me.un1M27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M27.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M27.Name = "un1M27"
        Me.un1M27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M27.Size = New System.Drawing.Size(70, 21)
        Me.un1M27.TabIndex = 56
        '
        'Lbl071
        '
        Lbl071.Location = New System.Drawing.Point(314, 230)
        Lbl071.Name = "Lbl071"
        Lbl071.Size = New System.Drawing.Size(20, 20)
        Lbl071.TabIndex = 57
        Lbl071.Text = "28"
        '
        'un1M28
        '
        Me.un1M28.Location = New System.Drawing.Point(340, 230)
        Me.un1M28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M28.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M28.Name = "un1M28"
        Me.un1M28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M28.Size = New System.Drawing.Size(70, 21)
        Me.un1M28.TabIndex = 58
        '
        'Lbl072
        '
        Lbl072.Location = New System.Drawing.Point(8, 257)
        Lbl072.Name = "Lbl072"
        Lbl072.Size = New System.Drawing.Size(20, 20)
        Lbl072.TabIndex = 59
        Lbl072.Text = "29"
        '
        'un1M29
        '
        Me.un1M29.Location = New System.Drawing.Point(34, 257)
        Me.un1M29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M29.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M29.Name = "un1M29"
        Me.un1M29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M29.Size = New System.Drawing.Size(70, 21)
        Me.un1M29.TabIndex = 60
        '
        'Lbl073
        '
        Lbl073.Location = New System.Drawing.Point(110, 257)
        Lbl073.Name = "Lbl073"
        Lbl073.Size = New System.Drawing.Size(20, 20)
        Lbl073.TabIndex = 61
        Lbl073.Text = "30"
        '
        'un1M30
        '
        Me.un1M30.Location = New System.Drawing.Point(136, 257)
        Me.un1M30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M30.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M30.Name = "un1M30"
        Me.un1M30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M30.Size = New System.Drawing.Size(70, 21)
        Me.un1M30.TabIndex = 62
        '
        'Lbl074
        '
        Lbl074.Location = New System.Drawing.Point(212, 257)
        Lbl074.Name = "Lbl074"
        Lbl074.Size = New System.Drawing.Size(20, 20)
        Lbl074.TabIndex = 63
        Lbl074.Text = "31"
        '
        'un1M31
        '
        Me.un1M31.Location = New System.Drawing.Point(238, 257)
        Me.un1M31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1M31.MaskInput = "-nnnnnnnnn.nn"
        Me.un1M31.Name = "un1M31"
        Me.un1M31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1M31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1M31.Size = New System.Drawing.Size(70, 21)
        Me.un1M31.TabIndex = 64
        '
        'Lbl075
        '
        Lbl075.Location = New System.Drawing.Point(8, 284)
        Lbl075.Name = "Lbl075"
        Lbl075.Size = New System.Drawing.Size(87, 20)
        Lbl075.TabIndex = 65
        Lbl075.Text = "Total del mes"
        '
        'un1MTot
        '
        Me.un1MTot.Location = New System.Drawing.Point(101, 284)
        Me.un1MTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1MTot.MaskInput = "-nnnnnnnnn.nn"
        Me.un1MTot.Name = "un1MTot"
        Me.un1MTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1MTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1MTot.Size = New System.Drawing.Size(100, 21)
        Me.un1MTot.TabIndex = 66
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel11.Location = New System.Drawing.Point(422, 42)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(4, 300)
        Me.Panel11.TabIndex = 67
        '
        'Lbl076
        '
        Lbl076.Location = New System.Drawing.Point(432, 42)
        Lbl076.Name = "Lbl076"
        Lbl076.Size = New System.Drawing.Size(40, 20)
        Lbl076.TabIndex = 68
        Lbl076.Text = "Mes 2"
        '
        'Lbl077
        '
        Lbl077.Location = New System.Drawing.Point(432, 68)
        Lbl077.Name = "Lbl077"
        Lbl077.Size = New System.Drawing.Size(20, 20)
        Lbl077.TabIndex = 69
        Lbl077.Text = "1"
        '
        'un2M01
        '
        Me.un2M01.Location = New System.Drawing.Point(458, 68)
        Me.un2M01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M01.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M01.Name = "un2M01"
        Me.un2M01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M01.Size = New System.Drawing.Size(70, 21)
        Me.un2M01.TabIndex = 70
        '
        'Lbl078
        '
        Lbl078.Location = New System.Drawing.Point(534, 68)
        Lbl078.Name = "Lbl078"
        Lbl078.Size = New System.Drawing.Size(20, 20)
        Lbl078.TabIndex = 71
        Lbl078.Text = "2"
        '
        'un2M02
        '
        Me.un2M02.Location = New System.Drawing.Point(560, 68)
        Me.un2M02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M02.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M02.Name = "un2M02"
        Me.un2M02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M02.Size = New System.Drawing.Size(70, 21)
        Me.un2M02.TabIndex = 72
        '
        'Lbl079
        '
        Lbl079.Location = New System.Drawing.Point(636, 68)
        Lbl079.Name = "Lbl079"
        Lbl079.Size = New System.Drawing.Size(20, 20)
        Lbl079.TabIndex = 73
        Lbl079.Text = "3"
        '
        'un2M03
        '
        Me.un2M03.Location = New System.Drawing.Point(662, 68)
        Me.un2M03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M03.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M03.Name = "un2M03"
        Me.un2M03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M03.Size = New System.Drawing.Size(70, 21)
        Me.un2M03.TabIndex = 74
        '
        'Lbl080
        '
        Lbl080.Location = New System.Drawing.Point(738, 68)
        Lbl080.Name = "Lbl080"
        Lbl080.Size = New System.Drawing.Size(20, 20)
        Lbl080.TabIndex = 75
        Lbl080.Text = "4"
        '
        'un2M04
        '
        Me.un2M04.Location = New System.Drawing.Point(764, 68)
        Me.un2M04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M04.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M04.Name = "un2M04"
        Me.un2M04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M04.Size = New System.Drawing.Size(70, 21)
        Me.un2M04.TabIndex = 76
        '
        'Lbl081
        '
        Lbl081.Location = New System.Drawing.Point(432, 95)
        Lbl081.Name = "Lbl081"
        Lbl081.Size = New System.Drawing.Size(20, 20)
        Lbl081.TabIndex = 77
        Lbl081.Text = "5"
        '
        'un2M05
        '
        Me.un2M05.Location = New System.Drawing.Point(458, 95)
        Me.un2M05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M05.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M05.Name = "un2M05"
        Me.un2M05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M05.Size = New System.Drawing.Size(70, 21)
        Me.un2M05.TabIndex = 78
        '
        'Lbl082
        '
        Lbl082.Location = New System.Drawing.Point(534, 95)
        Lbl082.Name = "Lbl082"
        Lbl082.Size = New System.Drawing.Size(20, 20)
        Lbl082.TabIndex = 79
        Lbl082.Text = "6"
        '
        'un2M06
        '
        Me.un2M06.Location = New System.Drawing.Point(560, 95)
        Me.un2M06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M06.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M06.Name = "un2M06"
        Me.un2M06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M06.Size = New System.Drawing.Size(70, 21)
        Me.un2M06.TabIndex = 80
        '
        'Lbl083
        '
        Lbl083.Location = New System.Drawing.Point(636, 95)
        Lbl083.Name = "Lbl083"
        Lbl083.Size = New System.Drawing.Size(20, 20)
        Lbl083.TabIndex = 81
        Lbl083.Text = "7"
        '
        'un2M07
        '
        Me.un2M07.Location = New System.Drawing.Point(662, 95)
        Me.un2M07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M07.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M07.Name = "un2M07"
        Me.un2M07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M07.Size = New System.Drawing.Size(70, 21)
        Me.un2M07.TabIndex = 82
        '
        'Lbl084
        '
        Lbl084.Location = New System.Drawing.Point(738, 95)
        Lbl084.Name = "Lbl084"
        Lbl084.Size = New System.Drawing.Size(20, 20)
        Lbl084.TabIndex = 83
        Lbl084.Text = "8"
        '
        'un2M08
        '
        Me.un2M08.Location = New System.Drawing.Point(764, 95)
        Me.un2M08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M08.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M08.Name = "un2M08"
        Me.un2M08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M08.Size = New System.Drawing.Size(70, 21)
        Me.un2M08.TabIndex = 84
        '
        'Lbl085
        '
        Lbl085.Location = New System.Drawing.Point(432, 122)
        Lbl085.Name = "Lbl085"
        Lbl085.Size = New System.Drawing.Size(20, 20)
        Lbl085.TabIndex = 85
        Lbl085.Text = "9"
        '
        'un2M09
        '
        Me.un2M09.Location = New System.Drawing.Point(458, 122)
        Me.un2M09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M09.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M09.Name = "un2M09"
        Me.un2M09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M09.Size = New System.Drawing.Size(70, 21)
        Me.un2M09.TabIndex = 86
        '
        'Lbl086
        '
        Lbl086.Location = New System.Drawing.Point(534, 122)
        Lbl086.Name = "Lbl086"
        Lbl086.Size = New System.Drawing.Size(20, 20)
        Lbl086.TabIndex = 87
        Lbl086.Text = "10"
        '
        'un2M10
        '
        Me.un2M10.Location = New System.Drawing.Point(560, 122)
        Me.un2M10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M10.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M10.Name = "un2M10"
        Me.un2M10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M10.Size = New System.Drawing.Size(70, 21)
        Me.un2M10.TabIndex = 88
        '
        'Lbl087
        '
        Lbl087.Location = New System.Drawing.Point(636, 122)
        Lbl087.Name = "Lbl087"
        Lbl087.Size = New System.Drawing.Size(20, 20)
        Lbl087.TabIndex = 89
        Lbl087.Text = "11"
        '
        'un2M11
        '
        Me.un2M11.Location = New System.Drawing.Point(662, 122)
        Me.un2M11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M11.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M11.Name = "un2M11"
        Me.un2M11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M11.Size = New System.Drawing.Size(70, 21)
        Me.un2M11.TabIndex = 90
        '
        'Lbl088
        '
        Lbl088.Location = New System.Drawing.Point(738, 122)
        Lbl088.Name = "Lbl088"
        Lbl088.Size = New System.Drawing.Size(20, 20)
        Lbl088.TabIndex = 91
        Lbl088.Text = "12"
        '
        'un2M12
        '
        Me.un2M12.Location = New System.Drawing.Point(764, 122)
        Me.un2M12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M12.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M12.Name = "un2M12"
        Me.un2M12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M12.Size = New System.Drawing.Size(70, 21)
        Me.un2M12.TabIndex = 92
        '
        'Lbl089
        '
        Lbl089.Location = New System.Drawing.Point(432, 149)
        Lbl089.Name = "Lbl089"
        Lbl089.Size = New System.Drawing.Size(20, 20)
        Lbl089.TabIndex = 93
        Lbl089.Text = "13"
        '
        'un2M13
        '
        Me.un2M13.Location = New System.Drawing.Point(458, 149)
        Me.un2M13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M13.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M13.Name = "un2M13"
        Me.un2M13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M13.Size = New System.Drawing.Size(70, 21)
        Me.un2M13.TabIndex = 94
        '
        'Lbl090
        '
        Lbl090.Location = New System.Drawing.Point(534, 149)
        Lbl090.Name = "Lbl090"
        Lbl090.Size = New System.Drawing.Size(20, 20)
        Lbl090.TabIndex = 95
        Lbl090.Text = "14"
        '
        'un2M14
        '
        Me.un2M14.Location = New System.Drawing.Point(560, 149)
        Me.un2M14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M14.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M14.Name = "un2M14"
        Me.un2M14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M14.Size = New System.Drawing.Size(70, 21)
        Me.un2M14.TabIndex = 96
        '
        'Lbl091
        '
        Lbl091.Location = New System.Drawing.Point(636, 149)
        Lbl091.Name = "Lbl091"
        Lbl091.Size = New System.Drawing.Size(20, 20)
        Lbl091.TabIndex = 97
        Lbl091.Text = "15"
        '
        'un2M15
        '
        Me.un2M15.Location = New System.Drawing.Point(662, 149)
        Me.un2M15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M15.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M15.Name = "un2M15"
        Me.un2M15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M15.Size = New System.Drawing.Size(70, 21)
        Me.un2M15.TabIndex = 98
        '
        'Lbl092
        '
        Lbl092.Location = New System.Drawing.Point(738, 149)
        Lbl092.Name = "Lbl092"
        Lbl092.Size = New System.Drawing.Size(20, 20)
        Lbl092.TabIndex = 99
        Lbl092.Text = "16"
        '
        'un2M16
        '
        Me.un2M16.Location = New System.Drawing.Point(764, 149)
        Me.un2M16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M16.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M16.Name = "un2M16"
        Me.un2M16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M16.Size = New System.Drawing.Size(70, 21)
        Me.un2M16.TabIndex = 100
        '
        'Lbl093
        '
        Lbl093.Location = New System.Drawing.Point(432, 176)
        Lbl093.Name = "Lbl093"
        Lbl093.Size = New System.Drawing.Size(20, 20)
        Lbl093.TabIndex = 101
        Lbl093.Text = "17"
        '
        'un2M17
        '
        Me.un2M17.Location = New System.Drawing.Point(458, 176)
        Me.un2M17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M17.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M17.Name = "un2M17"
        Me.un2M17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M17.Size = New System.Drawing.Size(70, 21)
        Me.un2M17.TabIndex = 102
        '
        'Lbl094
        '
        Lbl094.Location = New System.Drawing.Point(534, 176)
        Lbl094.Name = "Lbl094"
        Lbl094.Size = New System.Drawing.Size(20, 20)
        Lbl094.TabIndex = 103
        Lbl094.Text = "18"
        '
        'un2M18
        '
        Me.un2M18.Location = New System.Drawing.Point(560, 176)
        Me.un2M18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M18.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M18.Name = "un2M18"
        Me.un2M18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M18.Size = New System.Drawing.Size(70, 21)
        Me.un2M18.TabIndex = 104
        '
        'Lbl095
        '
        Lbl095.Location = New System.Drawing.Point(636, 176)
        Lbl095.Name = "Lbl095"
        Lbl095.Size = New System.Drawing.Size(20, 20)
        Lbl095.TabIndex = 105
        Lbl095.Text = "19"
        '
        'un2M19
        '
        Me.un2M19.Location = New System.Drawing.Point(662, 176)
        Me.un2M19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M19.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M19.Name = "un2M19"
        Me.un2M19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M19.Size = New System.Drawing.Size(70, 21)
        Me.un2M19.TabIndex = 106
        '
        'Lbl096
        '
        Lbl096.Location = New System.Drawing.Point(738, 176)
        Lbl096.Name = "Lbl096"
        Lbl096.Size = New System.Drawing.Size(20, 20)
        Lbl096.TabIndex = 107
        Lbl096.Text = "20"
        '
        'un2M20
        '
        Me.un2M20.Location = New System.Drawing.Point(764, 176)
        Me.un2M20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M20.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M20.Name = "un2M20"
        Me.un2M20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M20.Size = New System.Drawing.Size(70, 21)
        Me.un2M20.TabIndex = 108
        '
        'Lbl097
        '
        Lbl097.Location = New System.Drawing.Point(432, 203)
        Lbl097.Name = "Lbl097"
        Lbl097.Size = New System.Drawing.Size(20, 20)
        Lbl097.TabIndex = 109
        Lbl097.Text = "21"
        '
        'un2M21
        '
        Me.un2M21.Location = New System.Drawing.Point(458, 203)
        Me.un2M21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M21.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M21.Name = "un2M21"
        Me.un2M21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M21.Size = New System.Drawing.Size(70, 21)
        Me.un2M21.TabIndex = 110
        '
        'Lbl098
        '
        Lbl098.Location = New System.Drawing.Point(534, 203)
        Lbl098.Name = "Lbl098"
        Lbl098.Size = New System.Drawing.Size(20, 20)
        Lbl098.TabIndex = 111
        Lbl098.Text = "22"
        '
        'un2M22
        '
        Me.un2M22.Location = New System.Drawing.Point(560, 203)
        Me.un2M22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M22.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M22.Name = "un2M22"
        Me.un2M22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M22.Size = New System.Drawing.Size(70, 21)
        Me.un2M22.TabIndex = 112
        '
        'Lbl099
        '
        Lbl099.Location = New System.Drawing.Point(636, 203)
        Lbl099.Name = "Lbl099"
        Lbl099.Size = New System.Drawing.Size(20, 20)
        Lbl099.TabIndex = 113
        Lbl099.Text = "23"
        '
        'un2M23
        '
        Me.un2M23.Location = New System.Drawing.Point(662, 203)
        Me.un2M23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M23.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M23.Name = "un2M23"
        Me.un2M23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M23.Size = New System.Drawing.Size(70, 21)
        Me.un2M23.TabIndex = 114
        '
        'Lbl100
        '
        Lbl100.Location = New System.Drawing.Point(738, 203)
        Lbl100.Name = "Lbl100"
        Lbl100.Size = New System.Drawing.Size(20, 20)
        Lbl100.TabIndex = 115
        Lbl100.Text = "24"
        '
        'un2M24
        '
        Me.un2M24.Location = New System.Drawing.Point(764, 203)
        Me.un2M24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M24.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M24.Name = "un2M24"
        Me.un2M24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M24.Size = New System.Drawing.Size(70, 21)
        Me.un2M24.TabIndex = 116
        '
        'Lbl101
        '
        Lbl101.Location = New System.Drawing.Point(432, 230)
        Lbl101.Name = "Lbl101"
        Lbl101.Size = New System.Drawing.Size(20, 20)
        Lbl101.TabIndex = 117
        Lbl101.Text = "25"
        '
        'un2M25
        '
        Me.un2M25.Location = New System.Drawing.Point(458, 230)
        Me.un2M25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M25.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M25.Name = "un2M25"
        Me.un2M25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M25.Size = New System.Drawing.Size(70, 21)
        Me.un2M25.TabIndex = 118
        '
        'Lbl102
        '
        Lbl102.Location = New System.Drawing.Point(534, 230)
        Lbl102.Name = "Lbl102"
        Lbl102.Size = New System.Drawing.Size(20, 20)
        Lbl102.TabIndex = 119
        Lbl102.Text = "26"
        '
        'un2M26
        '
        Me.un2M26.Location = New System.Drawing.Point(560, 230)
        Me.un2M26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M26.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M26.Name = "un2M26"
        Me.un2M26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M26.Size = New System.Drawing.Size(70, 21)
        Me.un2M26.TabIndex = 120
        '
        'Lbl103
        '
        Lbl103.Location = New System.Drawing.Point(636, 230)
        Lbl103.Name = "Lbl103"
        Lbl103.Size = New System.Drawing.Size(20, 20)
        Lbl103.TabIndex = 121
        Lbl103.Text = "27"
        '
        'un2M27
        '
        Me.un2M27.Location = New System.Drawing.Point(662, 230)
        Me.un2M27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M27.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M27.Name = "un2M27"
        Me.un2M27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M27.Size = New System.Drawing.Size(70, 21)
        Me.un2M27.TabIndex = 122
        '
        'Lbl104
        '
        Lbl104.Location = New System.Drawing.Point(738, 230)
        Lbl104.Name = "Lbl104"
        Lbl104.Size = New System.Drawing.Size(20, 20)
        Lbl104.TabIndex = 123
        Lbl104.Text = "28"
        '
        'un2M28
        '
        Me.un2M28.Location = New System.Drawing.Point(764, 230)
        Me.un2M28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M28.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M28.Name = "un2M28"
        Me.un2M28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M28.Size = New System.Drawing.Size(70, 21)
        Me.un2M28.TabIndex = 124
        '
        'Lbl105
        '
        Lbl105.Location = New System.Drawing.Point(432, 257)
        Lbl105.Name = "Lbl105"
        Lbl105.Size = New System.Drawing.Size(20, 20)
        Lbl105.TabIndex = 125
        Lbl105.Text = "29"
        '
        'un2M29
        '
        Me.un2M29.Location = New System.Drawing.Point(458, 257)
        Me.un2M29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M29.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M29.Name = "un2M29"
        Me.un2M29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M29.Size = New System.Drawing.Size(70, 21)
        Me.un2M29.TabIndex = 126
        '
        'Lbl106
        '
        Lbl106.Location = New System.Drawing.Point(534, 257)
        Lbl106.Name = "Lbl106"
        Lbl106.Size = New System.Drawing.Size(20, 20)
        Lbl106.TabIndex = 127
        Lbl106.Text = "30"
        '
        'un2M30
        '
        Me.un2M30.Location = New System.Drawing.Point(560, 257)
        Me.un2M30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M30.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M30.Name = "un2M30"
        Me.un2M30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M30.Size = New System.Drawing.Size(70, 21)
        Me.un2M30.TabIndex = 128
        '
        'Lbl107
        '
        Lbl107.Location = New System.Drawing.Point(636, 257)
        Lbl107.Name = "Lbl107"
        Lbl107.Size = New System.Drawing.Size(20, 20)
        Lbl107.TabIndex = 129
        Lbl107.Text = "31"
        '
        'un2M31
        '
        Me.un2M31.Location = New System.Drawing.Point(662, 257)
        Me.un2M31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M31.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M31.Name = "un2M31"
        Me.un2M31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M31.Size = New System.Drawing.Size(70, 21)
        Me.un2M31.TabIndex = 130
        '
        'Lbl108
        '
        Lbl108.Location = New System.Drawing.Point(432, 284)
        Lbl108.Name = "Lbl108"
        Lbl108.Size = New System.Drawing.Size(87, 20)
        Lbl108.TabIndex = 131
        Lbl108.Text = "Total del mes"
        '
        'un2MTot
        '
        Me.un2MTot.Location = New System.Drawing.Point(525, 284)
        Me.un2MTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2MTot.MaskInput = "-nnnnnnnnn.nn"
        Me.un2MTot.Name = "un2MTot"
        Me.un2MTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2MTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2MTot.Size = New System.Drawing.Size(100, 21)
        Me.un2MTot.TabIndex = 132
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel12.Location = New System.Drawing.Point(846, 42)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(4, 300)
        Me.Panel12.TabIndex = 133
        '
        'Lbl109
        '
        Lbl109.Location = New System.Drawing.Point(856, 42)
        Lbl109.Name = "Lbl109"
        Lbl109.Size = New System.Drawing.Size(40, 20)
        Lbl109.TabIndex = 134
        Lbl109.Text = "Mes 3"
        '
        'Lbl110
        '
        Lbl110.Location = New System.Drawing.Point(856, 68)
        Lbl110.Name = "Lbl110"
        Lbl110.Size = New System.Drawing.Size(20, 20)
        Lbl110.TabIndex = 135
        Lbl110.Text = "1"
        '
        'un3M01
        '
        Me.un3M01.Location = New System.Drawing.Point(882, 68)
        Me.un3M01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M01.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M01.Name = "un3M01"
        Me.un3M01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M01.Size = New System.Drawing.Size(70, 21)
        Me.un3M01.TabIndex = 136
        '
        'Lbl111
        '
        Lbl111.Location = New System.Drawing.Point(958, 68)
        Lbl111.Name = "Lbl111"
        Lbl111.Size = New System.Drawing.Size(20, 20)
        Lbl111.TabIndex = 137
        Lbl111.Text = "2"
        '
        'un3M02
        '
        Me.un3M02.Location = New System.Drawing.Point(984, 68)
        Me.un3M02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M02.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M02.Name = "un3M02"
        Me.un3M02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M02.Size = New System.Drawing.Size(70, 21)
        Me.un3M02.TabIndex = 138
        '
        'Lbl112
        '
        Lbl112.Location = New System.Drawing.Point(1060, 68)
        Lbl112.Name = "Lbl112"
        Lbl112.Size = New System.Drawing.Size(20, 20)
        Lbl112.TabIndex = 139
        Lbl112.Text = "3"
        '
        'un3M03
        '
        Me.un3M03.Location = New System.Drawing.Point(1086, 68)
        Me.un3M03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M03.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M03.Name = "un3M03"
        Me.un3M03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M03.Size = New System.Drawing.Size(70, 21)
        Me.un3M03.TabIndex = 140
        '
        'Lbl113
        '
        Lbl113.Location = New System.Drawing.Point(1162, 68)
        Lbl113.Name = "Lbl113"
        Lbl113.Size = New System.Drawing.Size(20, 20)
        Lbl113.TabIndex = 141
        Lbl113.Text = "4"
        '
        'un3M04
        '
        Me.un3M04.Location = New System.Drawing.Point(1188, 68)
        Me.un3M04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M04.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M04.Name = "un3M04"
        Me.un3M04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M04.Size = New System.Drawing.Size(70, 21)
        Me.un3M04.TabIndex = 142
        '
        'Lbl114
        '
        Lbl114.Location = New System.Drawing.Point(856, 95)
        Lbl114.Name = "Lbl114"
        Lbl114.Size = New System.Drawing.Size(20, 20)
        Lbl114.TabIndex = 143
        Lbl114.Text = "5"
        '
        'un3M05
        '
        Me.un3M05.Location = New System.Drawing.Point(882, 95)
        Me.un3M05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M05.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M05.Name = "un3M05"
        Me.un3M05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M05.Size = New System.Drawing.Size(70, 21)
        Me.un3M05.TabIndex = 144
        '
        'Lbl115
        '
        Lbl115.Location = New System.Drawing.Point(958, 95)
        Lbl115.Name = "Lbl115"
        Lbl115.Size = New System.Drawing.Size(20, 20)
        Lbl115.TabIndex = 145
        Lbl115.Text = "6"
        '
        'un3M06
        '
        Me.un3M06.Location = New System.Drawing.Point(984, 95)
        Me.un3M06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M06.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M06.Name = "un3M06"
        Me.un3M06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M06.Size = New System.Drawing.Size(70, 21)
        Me.un3M06.TabIndex = 146
        '
        'Lbl116
        '
        Lbl116.Location = New System.Drawing.Point(1060, 95)
        Lbl116.Name = "Lbl116"
        Lbl116.Size = New System.Drawing.Size(20, 20)
        Lbl116.TabIndex = 147
        Lbl116.Text = "7"
        '
        'un3M07
        '
        Me.un3M07.Location = New System.Drawing.Point(1086, 95)
        Me.un3M07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M07.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M07.Name = "un3M07"
        Me.un3M07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M07.Size = New System.Drawing.Size(70, 21)
        Me.un3M07.TabIndex = 148
        '
        'Lbl117
        '
        Lbl117.Location = New System.Drawing.Point(1162, 95)
        Lbl117.Name = "Lbl117"
        Lbl117.Size = New System.Drawing.Size(20, 20)
        Lbl117.TabIndex = 149
        Lbl117.Text = "8"
        '
        'un3M08
        '
        Me.un3M08.Location = New System.Drawing.Point(1188, 95)
        Me.un3M08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M08.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M08.Name = "un3M08"
        Me.un3M08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M08.Size = New System.Drawing.Size(70, 21)
        Me.un3M08.TabIndex = 150
        '
        'Lbl118
        '
        Lbl118.Location = New System.Drawing.Point(856, 122)
        Lbl118.Name = "Lbl118"
        Lbl118.Size = New System.Drawing.Size(20, 20)
        Lbl118.TabIndex = 151
        Lbl118.Text = "9"
        '
        'un3M09
        '
        Me.un3M09.Location = New System.Drawing.Point(882, 122)
        Me.un3M09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M09.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M09.Name = "un3M09"
        Me.un3M09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M09.Size = New System.Drawing.Size(70, 21)
        Me.un3M09.TabIndex = 152
        '
        'Lbl119
        '
        Lbl119.Location = New System.Drawing.Point(958, 122)
        Lbl119.Name = "Lbl119"
        Lbl119.Size = New System.Drawing.Size(20, 20)
        Lbl119.TabIndex = 153
        Lbl119.Text = "10"
        '
        'un3M10
        '
        Me.un3M10.Location = New System.Drawing.Point(984, 122)
        Me.un3M10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M10.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M10.Name = "un3M10"
        Me.un3M10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M10.Size = New System.Drawing.Size(70, 21)
        Me.un3M10.TabIndex = 154
        '
        'Lbl120
        '
        Lbl120.Location = New System.Drawing.Point(1060, 122)
        Lbl120.Name = "Lbl120"
        Lbl120.Size = New System.Drawing.Size(20, 20)
        Lbl120.TabIndex = 155
        Lbl120.Text = "11"
        '
        'un3M11
        '
        Me.un3M11.Location = New System.Drawing.Point(1086, 122)
        Me.un3M11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M11.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M11.Name = "un3M11"
        Me.un3M11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M11.Size = New System.Drawing.Size(70, 21)
        Me.un3M11.TabIndex = 156
        '
        'Lbl121
        '
        Lbl121.Location = New System.Drawing.Point(1162, 122)
        Lbl121.Name = "Lbl121"
        Lbl121.Size = New System.Drawing.Size(20, 20)
        Lbl121.TabIndex = 157
        Lbl121.Text = "12"
        '
        'un3M12
        '
        Me.un3M12.Location = New System.Drawing.Point(1188, 122)
        Me.un3M12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M12.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M12.Name = "un3M12"
        Me.un3M12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M12.Size = New System.Drawing.Size(70, 21)
        Me.un3M12.TabIndex = 158
        '
        'Lbl122
        '
        Lbl122.Location = New System.Drawing.Point(856, 149)
        Lbl122.Name = "Lbl122"
        Lbl122.Size = New System.Drawing.Size(20, 20)
        Lbl122.TabIndex = 159
        Lbl122.Text = "13"
        '
        'un3M13
        '
        Me.un3M13.Location = New System.Drawing.Point(882, 149)
        Me.un3M13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M13.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M13.Name = "un3M13"
        Me.un3M13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M13.Size = New System.Drawing.Size(70, 21)
        Me.un3M13.TabIndex = 160
        '
        'Lbl123
        '
        Lbl123.Location = New System.Drawing.Point(958, 149)
        Lbl123.Name = "Lbl123"
        Lbl123.Size = New System.Drawing.Size(20, 20)
        Lbl123.TabIndex = 161
        Lbl123.Text = "14"
        '
        'un3M14
        '
        Me.un3M14.Location = New System.Drawing.Point(984, 149)
        Me.un3M14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M14.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M14.Name = "un3M14"
        Me.un3M14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M14.Size = New System.Drawing.Size(70, 21)
        Me.un3M14.TabIndex = 162
        '
        'Lbl124
        '
        Lbl124.Location = New System.Drawing.Point(1060, 149)
        Lbl124.Name = "Lbl124"
        Lbl124.Size = New System.Drawing.Size(20, 20)
        Lbl124.TabIndex = 163
        Lbl124.Text = "15"
        '
        'un3M15
        '
        Me.un3M15.Location = New System.Drawing.Point(1086, 149)
        Me.un3M15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M15.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M15.Name = "un3M15"
        Me.un3M15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M15.Size = New System.Drawing.Size(70, 21)
        Me.un3M15.TabIndex = 164
        '
        'Lbl125
        '
        Lbl125.Location = New System.Drawing.Point(1162, 149)
        Lbl125.Name = "Lbl125"
        Lbl125.Size = New System.Drawing.Size(20, 20)
        Lbl125.TabIndex = 165
        Lbl125.Text = "16"
        '
        'un3M16
        '
        Me.un3M16.Location = New System.Drawing.Point(1188, 149)
        Me.un3M16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M16.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M16.Name = "un3M16"
        Me.un3M16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M16.Size = New System.Drawing.Size(70, 21)
        Me.un3M16.TabIndex = 166
        '
        'Lbl126
        '
        Lbl126.Location = New System.Drawing.Point(856, 176)
        Lbl126.Name = "Lbl126"
        Lbl126.Size = New System.Drawing.Size(20, 20)
        Lbl126.TabIndex = 167
        Lbl126.Text = "17"
        '
        'un3M17
        '
        Me.un3M17.Location = New System.Drawing.Point(882, 176)
        Me.un3M17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M17.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M17.Name = "un3M17"
        Me.un3M17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M17.Size = New System.Drawing.Size(70, 21)
        Me.un3M17.TabIndex = 168
        '
        'Lbl127
        '
        Lbl127.Location = New System.Drawing.Point(958, 176)
        Lbl127.Name = "Lbl127"
        Lbl127.Size = New System.Drawing.Size(20, 20)
        Lbl127.TabIndex = 169
        Lbl127.Text = "18"
        '
        'un3M18
        '
        Me.un3M18.Location = New System.Drawing.Point(984, 176)
        Me.un3M18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M18.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M18.Name = "un3M18"
        Me.un3M18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M18.Size = New System.Drawing.Size(70, 21)
        Me.un3M18.TabIndex = 170
        '
        'Lbl128
        '
        Lbl128.Location = New System.Drawing.Point(1060, 176)
        Lbl128.Name = "Lbl128"
        Lbl128.Size = New System.Drawing.Size(20, 20)
        Lbl128.TabIndex = 171
        Lbl128.Text = "19"
        '
        'un3M19
        '
        Me.un3M19.Location = New System.Drawing.Point(1086, 176)
        Me.un3M19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M19.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M19.Name = "un3M19"
        Me.un3M19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M19.Size = New System.Drawing.Size(70, 21)
        Me.un3M19.TabIndex = 172
        '
        'Lbl129
        '
        Lbl129.Location = New System.Drawing.Point(1162, 176)
        Lbl129.Name = "Lbl129"
        Lbl129.Size = New System.Drawing.Size(20, 20)
        Lbl129.TabIndex = 173
        Lbl129.Text = "20"
        '
        'un3M20
        '
        Me.un3M20.Location = New System.Drawing.Point(1188, 176)
        Me.un3M20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M20.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M20.Name = "un3M20"
        Me.un3M20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M20.Size = New System.Drawing.Size(70, 21)
        Me.un3M20.TabIndex = 174
        '
        'Lbl130
        '
        Lbl130.Location = New System.Drawing.Point(856, 203)
        Lbl130.Name = "Lbl130"
        Lbl130.Size = New System.Drawing.Size(20, 20)
        Lbl130.TabIndex = 175
        Lbl130.Text = "21"
        '
        'un3M21
        '
        Me.un3M21.Location = New System.Drawing.Point(882, 203)
        Me.un3M21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M21.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M21.Name = "un3M21"
        Me.un3M21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M21.Size = New System.Drawing.Size(70, 21)
        Me.un3M21.TabIndex = 176
        '
        'Lbl131
        '
        Lbl131.Location = New System.Drawing.Point(958, 203)
        Lbl131.Name = "Lbl131"
        Lbl131.Size = New System.Drawing.Size(20, 20)
        Lbl131.TabIndex = 177
        Lbl131.Text = "22"
        '
        'un3M22
        '
        Me.un3M22.Location = New System.Drawing.Point(984, 203)
        Me.un3M22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M22.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M22.Name = "un3M22"
        Me.un3M22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M22.Size = New System.Drawing.Size(70, 21)
        Me.un3M22.TabIndex = 178
        '
        'Lbl132
        '
        Lbl132.Location = New System.Drawing.Point(1060, 203)
        Lbl132.Name = "Lbl132"
        Lbl132.Size = New System.Drawing.Size(20, 20)
        Lbl132.TabIndex = 179
        Lbl132.Text = "23"
        '
        'un3M23
        '
        Me.un3M23.Location = New System.Drawing.Point(1086, 203)
        Me.un3M23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M23.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M23.Name = "un3M23"
        Me.un3M23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M23.Size = New System.Drawing.Size(70, 21)
        Me.un3M23.TabIndex = 180
        '
        'Lbl133
        '
        Lbl133.Location = New System.Drawing.Point(1162, 203)
        Lbl133.Name = "Lbl133"
        Lbl133.Size = New System.Drawing.Size(20, 20)
        Lbl133.TabIndex = 181
        Lbl133.Text = "24"
        '
        'un3M24
        '
        Me.un3M24.Location = New System.Drawing.Point(1188, 203)
        Me.un3M24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M24.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M24.Name = "un3M24"
        Me.un3M24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M24.Size = New System.Drawing.Size(70, 21)
        Me.un3M24.TabIndex = 182
        '
        'Lbl134
        '
        Lbl134.Location = New System.Drawing.Point(856, 230)
        Lbl134.Name = "Lbl134"
        Lbl134.Size = New System.Drawing.Size(20, 20)
        Lbl134.TabIndex = 183
        Lbl134.Text = "25"
        '
        'un3M25
        '
        Me.un3M25.Location = New System.Drawing.Point(882, 230)
        Me.un3M25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M25.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M25.Name = "un3M25"
        Me.un3M25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M25.Size = New System.Drawing.Size(70, 21)
        Me.un3M25.TabIndex = 184
        '
        'Lbl135
        '
        Lbl135.Location = New System.Drawing.Point(958, 230)
        Lbl135.Name = "Lbl135"
        Lbl135.Size = New System.Drawing.Size(20, 20)
        Lbl135.TabIndex = 185
        Lbl135.Text = "26"
        '
        'un3M26
        '
        Me.un3M26.Location = New System.Drawing.Point(984, 230)
        Me.un3M26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M26.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M26.Name = "un3M26"
        Me.un3M26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M26.Size = New System.Drawing.Size(70, 21)
        Me.un3M26.TabIndex = 186
        '
        'Lbl136
        '
        Lbl136.Location = New System.Drawing.Point(1060, 230)
        Lbl136.Name = "Lbl136"
        Lbl136.Size = New System.Drawing.Size(20, 20)
        Lbl136.TabIndex = 187
        Lbl136.Text = "27"
        '
        'un3M27
        '
        Me.un3M27.Location = New System.Drawing.Point(1086, 230)
        Me.un3M27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M27.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M27.Name = "un3M27"
        Me.un3M27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M27.Size = New System.Drawing.Size(70, 21)
        Me.un3M27.TabIndex = 188
        '
        'Lbl137
        '
        Lbl137.Location = New System.Drawing.Point(1162, 230)
        Lbl137.Name = "Lbl137"
        Lbl137.Size = New System.Drawing.Size(20, 20)
        Lbl137.TabIndex = 189
        Lbl137.Text = "28"
        '
        'un3M28
        '
        Me.un3M28.Location = New System.Drawing.Point(1188, 230)
        Me.un3M28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M28.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M28.Name = "un3M28"
        Me.un3M28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M28.Size = New System.Drawing.Size(70, 21)
        Me.un3M28.TabIndex = 190
        '
        'Lbl138
        '
        Lbl138.Location = New System.Drawing.Point(856, 257)
        Lbl138.Name = "Lbl138"
        Lbl138.Size = New System.Drawing.Size(20, 20)
        Lbl138.TabIndex = 191
        Lbl138.Text = "29"
        '
        'un3M29
        '
        Me.un3M29.Location = New System.Drawing.Point(882, 257)
        Me.un3M29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M29.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M29.Name = "un3M29"
        Me.un3M29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M29.Size = New System.Drawing.Size(70, 21)
        Me.un3M29.TabIndex = 192
        '
        'Lbl139
        '
        Lbl139.Location = New System.Drawing.Point(958, 257)
        Lbl139.Name = "Lbl139"
        Lbl139.Size = New System.Drawing.Size(20, 20)
        Lbl139.TabIndex = 193
        Lbl139.Text = "30"
        '
        'un3M30
        '
        Me.un3M30.Location = New System.Drawing.Point(984, 257)
        Me.un3M30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M30.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M30.Name = "un3M30"
        Me.un3M30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M30.Size = New System.Drawing.Size(70, 21)
        Me.un3M30.TabIndex = 194
        '
        'Lbl140
        '
        Lbl140.Location = New System.Drawing.Point(1060, 257)
        Lbl140.Name = "Lbl140"
        Lbl140.Size = New System.Drawing.Size(20, 20)
        Lbl140.TabIndex = 195
        Lbl140.Text = "31"
        '
        'un3M31
        '
        Me.un3M31.Location = New System.Drawing.Point(1086, 257)
        Me.un3M31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M31.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M31.Name = "un3M31"
        Me.un3M31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M31.Size = New System.Drawing.Size(70, 21)
        Me.un3M31.TabIndex = 196
        '
        'Lbl141
        '
        Lbl141.Location = New System.Drawing.Point(856, 284)
        Lbl141.Name = "Lbl141"
        Lbl141.Size = New System.Drawing.Size(87, 20)
        Lbl141.TabIndex = 197
        Lbl141.Text = "Total del mes"
        '
        'un3MTot
        '
        Me.un3MTot.Location = New System.Drawing.Point(949, 284)
        Me.un3MTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3MTot.MaskInput = "-nnnnnnnnn.nn"
        Me.un3MTot.Name = "un3MTot"
        Me.un3MTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3MTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3MTot.Size = New System.Drawing.Size(100, 21)
        Me.un3MTot.TabIndex = 198
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel13.Location = New System.Drawing.Point(8, 348)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1420, 4)
        Me.Panel13.TabIndex = 199
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(8, 358)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(200, 20)
        Me.Label85.TabIndex = 200
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label85.Visible = False
        '
        'unObM1
        '
        Me.unObM1.Location = New System.Drawing.Point(214, 358)
        Me.unObM1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unObM1.MaskInput = "-nnnnnnnnn.nn"
        Me.unObM1.Name = "unObM1"
        Me.unObM1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unObM1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unObM1.Size = New System.Drawing.Size(100, 21)
        Me.unObM1.TabIndex = 201
        Me.unObM1.Visible = False
        '
        'unObM2
        '
        Me.unObM2.Location = New System.Drawing.Point(320, 358)
        Me.unObM2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unObM2.MaskInput = "-nnnnnnnnn.nn"
        Me.unObM2.Name = "unObM2"
        Me.unObM2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unObM2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unObM2.Size = New System.Drawing.Size(100, 21)
        Me.unObM2.TabIndex = 202
        Me.unObM2.Visible = False
        '
        'unObM3
        '
        Me.unObM3.Location = New System.Drawing.Point(426, 358)
        Me.unObM3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unObM3.MaskInput = "-nnnnnnnnn.nn"
        Me.unObM3.Name = "unObM3"
        Me.unObM3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unObM3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unObM3.Size = New System.Drawing.Size(100, 21)
        Me.unObM3.TabIndex = 203
        Me.unObM3.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 385)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.TabIndex = 204
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'unPrimPag
        '
        Me.unPrimPag.Location = New System.Drawing.Point(214, 385)
        Me.unPrimPag.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unPrimPag.MaskInput = "-nnnnnnnnn.nn"
        Me.unPrimPag.Name = "unPrimPag"
        Me.unPrimPag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPrimPag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unPrimPag.Size = New System.Drawing.Size(100, 21)
        Me.unPrimPag.TabIndex = 205
        Me.unPrimPag.Visible = False
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(320, 385)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(200, 20)
        Me.Label170.TabIndex = 206
        Me.Label170.Text = "Total del trimestre"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'unTrimTot
        '
        Me.unTrimTot.Location = New System.Drawing.Point(526, 385)
        Me.unTrimTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unTrimTot.MaskInput = "-nnnnnnnnn.nn"
        Me.unTrimTot.Name = "unTrimTot"
        Me.unTrimTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTrimTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unTrimTot.Size = New System.Drawing.Size(100, 21)
        Me.unTrimTot.TabIndex = 207
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.BackColor = System.Drawing.Color.BlueViolet
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(14, 1384)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(692, 458)
        Me.Panel3.TabIndex = 1
        Me.Panel3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Lbl142)
        Me.Panel4.Controls.Add(Me.ub10)
        Me.Panel4.Controls.Add(Me.ub9)
        Me.Panel4.Controls.Add(Me.Label127)
        Me.Panel4.Controls.Add(Me.LabelEspera4)
        Me.Panel4.Controls.Add(Me.LabelEspera3)
        Me.Panel4.Controls.Add(Me.LabelEspera5)
        Me.Panel4.Controls.Add(Me.LabelEspera6)
        Me.Panel4.Controls.Add(Me.LabelEspera7)
        Me.Panel4.Controls.Add(Me.lbSum1)
        Me.Panel4.Controls.Add(Me.lbSum1ID)
        Me.Panel4.Controls.Add(Me.lbSum2ID)
        Me.Panel4.Controls.Add(Me.lbSum2)
        Me.Panel4.Controls.Add(Me.lbImpPla)
        Me.Panel4.Controls.Add(Me.ub15)
        Me.Panel4.Controls.Add(Me.Label136)
        Me.Panel4.Controls.Add(Me.Label137)
        Me.Panel4.Controls.Add(Me.Label138)
        Me.Panel4.Controls.Add(Me.Label139)
        Me.Panel4.Controls.Add(Me.Label140)
        Me.Panel4.Controls.Add(Lbl143)
        Me.Panel4.Controls.Add(Lbl144)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(684, 451)
        Me.Panel4.TabIndex = 0
        '
        'Lbl142
        '
        Lbl142.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Lbl142.Location = New System.Drawing.Point(35, 15)
        Lbl142.Name = "Lbl142"
        Lbl142.Size = New System.Drawing.Size(613, 20)
        Lbl142.TabIndex = 0
        Lbl142.Text = "Proceso de Enviar Planilla 941-PR por Medios Electrónicos"
        '
        'ub10
        '
        Me.ub10.Text = "Salir"
        Me.ub10.Location = New System.Drawing.Point(511, 404)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(104, 28)
        Me.ub10.TabIndex = 1
        '
        'ub9
        '
        Me.ub9.Text = "Procesar"
        Me.ub9.Location = New System.Drawing.Point(400, 404)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(104, 28)
        Me.ub9.TabIndex = 2
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label127.Location = New System.Drawing.Point(-6, 55)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(686, 7)
        Me.Label127.TabIndex = 3
        '
        'LabelEspera4
        '
        Me.LabelEspera4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera4.Text = "En Espera"
        Me.LabelEspera4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera4.Location = New System.Drawing.Point(70, 231)
        Me.LabelEspera4.Name = "LabelEspera4"
        Me.LabelEspera4.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera4.TabIndex = 4
        '
        'LabelEspera3
        '
        Me.LabelEspera3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera3.Text = "En Espera"
        Me.LabelEspera3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera3.Location = New System.Drawing.Point(70, 197)
        Me.LabelEspera3.Name = "LabelEspera3"
        Me.LabelEspera3.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera3.TabIndex = 5
        '
        'LabelEspera5
        '
        Me.LabelEspera5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera5.Text = "En Espera"
        Me.LabelEspera5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera5.Location = New System.Drawing.Point(70, 264)
        Me.LabelEspera5.Name = "LabelEspera5"
        Me.LabelEspera5.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera5.TabIndex = 6
        '
        'LabelEspera6
        '
        Me.LabelEspera6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera6.Text = "En Espera"
        Me.LabelEspera6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera6.Location = New System.Drawing.Point(70, 297)
        Me.LabelEspera6.Name = "LabelEspera6"
        Me.LabelEspera6.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera6.TabIndex = 7
        '
        'LabelEspera7
        '
        Me.LabelEspera7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera7.Text = "En Espera"
        Me.LabelEspera7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera7.Location = New System.Drawing.Point(70, 331)
        Me.LabelEspera7.Name = "LabelEspera7"
        Me.LabelEspera7.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera7.TabIndex = 8
        '
        'lbSum1
        '
        Me.lbSum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lbSum1.Text = "Número de Sumisión:"
        Me.lbSum1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum1.Location = New System.Drawing.Point(358, 356)
        Me.lbSum1.Name = "lbSum1"
        Me.lbSum1.Size = New System.Drawing.Size(164, 18)
        Me.lbSum1.TabIndex = 9
        Me.lbSum1.Visible = False
        '
        'lbSum1ID
        '
        Me.lbSum1ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1ID.Text = "00000000000000000000"
        Me.lbSum1ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum1ID.Location = New System.Drawing.Point(526, 356)
        Me.lbSum1ID.Name = "lbSum1ID"
        Me.lbSum1ID.Size = New System.Drawing.Size(148, 18)
        Me.lbSum1ID.TabIndex = 10
        Me.lbSum1ID.Visible = False
        '
        'lbSum2ID
        '
        Me.lbSum2ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2ID.Text = "00000000000000000000"
        Me.lbSum2ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum2ID.Location = New System.Drawing.Point(526, 378)
        Me.lbSum2ID.Name = "lbSum2ID"
        Me.lbSum2ID.Size = New System.Drawing.Size(148, 18)
        Me.lbSum2ID.TabIndex = 11
        Me.lbSum2ID.Visible = False
        '
        'lbSum2
        '
        Me.lbSum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.lbSum2.Text = "Número de Confirmación"
        Me.lbSum2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbSum2.Location = New System.Drawing.Point(327, 379)
        Me.lbSum2.Name = "lbSum2"
        Me.lbSum2.Size = New System.Drawing.Size(195, 18)
        Me.lbSum2.TabIndex = 12
        Me.lbSum2.Visible = False
        '
        'lbImpPla
        '
        Me.lbImpPla.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImpPla.Text = "Imprimir Planilla Electrónica"
        Me.lbImpPla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbImpPla.Location = New System.Drawing.Point(69, 409)
        Me.lbImpPla.Name = "lbImpPla"
        Me.lbImpPla.Size = New System.Drawing.Size(257, 18)
        Me.lbImpPla.TabIndex = 13
        Me.lbImpPla.Visible = False
        '
        'ub15
        '
        Me.ub15.Text = "Print"
        Me.ub15.Location = New System.Drawing.Point(23, 404)
        Me.ub15.Name = "ub15"
        Me.ub15.Size = New System.Drawing.Size(44, 28)
        Me.ub15.TabIndex = 14
        Me.ub15.Visible = False
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label136.Text = ": Creando Archivo de Manifiesto a Transmitir"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label136.Location = New System.Drawing.Point(178, 197)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(427, 18)
        Me.Label136.TabIndex = 15
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label137.Text = ": Creando Archivo de Datos de Planilla a Transmitir"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label137.Location = New System.Drawing.Point(178, 231)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(427, 18)
        Me.Label137.TabIndex = 16
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label138.Text = ": Intentando la Transmisión al IRS"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label138.Location = New System.Drawing.Point(178, 264)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(427, 18)
        Me.Label138.TabIndex = 17
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label139.Text = ": Esperando el Resultado del IRS"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label139.Location = New System.Drawing.Point(178, 297)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(427, 18)
        Me.Label139.TabIndex = 18
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label140.Text = ": Planilla Sometida al IRS"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label140.Location = New System.Drawing.Point(178, 331)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(427, 18)
        Me.Label140.TabIndex = 19
        '
        'Lbl143
        '
        Lbl143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl143.Location = New System.Drawing.Point(193, 169)
        Lbl143.Name = "Lbl143"
        Lbl143.Size = New System.Drawing.Size(81, 20)
        Lbl143.TabIndex = 20
        Lbl143.Text = "Proceso"
        '
        'Lbl144
        '
        Lbl144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl144.Location = New System.Drawing.Point(70, 169)
        Lbl144.Name = "Lbl144"
        Lbl144.Size = New System.Drawing.Size(81, 20)
        Lbl144.TabIndex = 21
        Lbl144.Text = "Indicador"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(12, 744)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(956, 634)
        Me.Panel6.TabIndex = 2
        Me.Panel6.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label141)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Controls.Add(Me.ub14)
        Me.Panel8.Controls.Add(Me.ub13)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(5, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(946, 625)
        Me.Panel8.TabIndex = 0
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label141.Location = New System.Drawing.Point(10, 60)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(900, 480)
        Me.Label141.TabIndex = 0
        Me.Label141.Text = "Al continuar, usted confirma que revisó la planilla y que la información a someter al IRS es correcta y completa. La transmisión se hace a nombre del patrono con los datos de esta pantalla."
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.DarkOrchid
        Label29.Text = "D I S C L A I M E R"
        Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label29.Location = New System.Drawing.Point(129, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(670, 39)
        Me.Label29.TabIndex = 1
        '
        'ub14
        '
        Me.ub14.Text = "Salir"
        Me.ub14.Location = New System.Drawing.Point(821, 589)
        Me.ub14.Name = "ub14"
        Me.ub14.Size = New System.Drawing.Size(104, 28)
        Me.ub14.TabIndex = 2
        '
        'ub13
        '
        Me.ub13.Text = "Aceptar"
        Me.ub13.Location = New System.Drawing.Point(710, 589)
        Me.ub13.Name = "ub13"
        Me.ub13.Size = New System.Drawing.Size(104, 28)
        Me.ub13.TabIndex = 3
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(775, 1384)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(677, 316)
        Me.Panel9.TabIndex = 3
        Me.Panel9.Visible = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.tbBanco)
        Me.Panel10.Controls.Add(Me.tbRuta)
        Me.Panel10.Controls.Add(Me.rb2)
        Me.Panel10.Controls.Add(Me.rb1)
        Me.Panel10.Controls.Add(Me.Label152)
        Me.Panel10.Controls.Add(Me.Label145)
        Me.Panel10.Controls.Add(Me.Label147)
        Me.Panel10.Controls.Add(Me.Label151)
        Me.Panel10.Controls.Add(Me.Label148)
        Me.Panel10.Controls.Add(Me.Label146)
        Me.Panel10.Controls.Add(Me.un76)
        Me.Panel10.Controls.Add(Me.ub19)
        Me.Panel10.Controls.Add(Me.ub16)
        Me.Panel10.Controls.Add(Me.ub18)
        Me.Panel10.Controls.Add(Me.lbCant)
        Me.Panel10.Controls.Add(Me.Label155)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Lbl149)
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Location = New System.Drawing.Point(5, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(667, 305)
        Me.Panel10.TabIndex = 0
        '
        'tbBanco
        '
        Me.tbBanco.BackColor = System.Drawing.Color.White
        Me.tbBanco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBanco.MaxLength = 17
        Me.tbBanco.Location = New System.Drawing.Point(250, 123)
        Me.tbBanco.Name = "tbBanco"
        Me.tbBanco.Size = New System.Drawing.Size(155, 22)
        Me.tbBanco.TabIndex = 0
        '
        'tbRuta
        '
        Me.tbRuta.BackColor = System.Drawing.Color.White
        Me.tbRuta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRuta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbRuta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRuta.MaxLength = 25
        Me.tbRuta.Location = New System.Drawing.Point(250, 97)
        Me.tbRuta.Name = "tbRuta"
        Me.tbRuta.Size = New System.Drawing.Size(155, 22)
        Me.tbRuta.TabIndex = 1
        '
        'rb2
        '
        Me.rb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb2.Text = "Ahorros"
        Me.rb2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb2.Location = New System.Drawing.Point(53, 191)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(114, 16)
        Me.rb2.TabIndex = 2
        '
        'rb1
        '
        Me.rb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb1.Text = "Cheques"
        Me.rb1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rb1.Location = New System.Drawing.Point(53, 169)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(114, 16)
        Me.rb1.TabIndex = 3
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Gold
        Me.Label152.Location = New System.Drawing.Point(1, 244)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(665, 15)
        Me.Label152.TabIndex = 4
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Gold
        Me.Label145.Location = New System.Drawing.Point(1, 46)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(665, 15)
        Me.Label145.TabIndex = 5
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Text = "Entre la cuenta de Banco"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label147.Location = New System.Drawing.Point(16, 125)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(229, 18)
        Me.Label147.TabIndex = 6
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Text = "Cantidad del Pago"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label151.Location = New System.Drawing.Point(16, 212)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(229, 18)
        Me.Label151.TabIndex = 7
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Purple
        Me.Label148.Text = "Tipo de Cuenta"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label148.Location = New System.Drawing.Point(68, 146)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(129, 20)
        Me.Label148.TabIndex = 8
        '
        'Label146
        '
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label146.Text = "Información de la Cuenta de Banco"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label146.Location = New System.Drawing.Point(5, 63)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(318, 18)
        Me.Label146.TabIndex = 9
        '
        'un76
        '
        Me.un76.Location = New System.Drawing.Point(250, 211)
        Me.un76.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un76.MaskInput = "-nnnnnnnnn.nn"
        Me.un76.Name = "un76"
        Me.un76.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un76.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un76.Size = New System.Drawing.Size(85, 21)
        Me.un76.TabIndex = 10
        '
        'ub19
        '
        Me.ub19.Text = "Limpiar"
        Me.ub19.Location = New System.Drawing.Point(341, 269)
        Me.ub19.Name = "ub19"
        Me.ub19.Size = New System.Drawing.Size(88, 28)
        Me.ub19.TabIndex = 11
        '
        'ub16
        '
        Me.ub16.Text = "Salvar y Continuar"
        Me.ub16.Location = New System.Drawing.Point(438, 269)
        Me.ub16.Name = "ub16"
        Me.ub16.Size = New System.Drawing.Size(112, 28)
        Me.ub16.TabIndex = 12
        '
        'ub18
        '
        Me.ub18.Text = "Cancelar y Salir"
        Me.ub18.Location = New System.Drawing.Point(559, 269)
        Me.ub18.Name = "ub18"
        Me.ub18.Size = New System.Drawing.Size(104, 28)
        Me.ub18.TabIndex = 13
        '
        'lbCant
        '
        Me.lbCant.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCant.Text = "$"
        Me.lbCant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbCant.Location = New System.Drawing.Point(340, 212)
        Me.lbCant.Name = "lbCant"
        Me.lbCant.Size = New System.Drawing.Size(53, 18)
        Me.lbCant.TabIndex = 14
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label155.Text = "<Balance adeudado según Planilla"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label155.Location = New System.Drawing.Point(398, 212)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(265, 18)
        Me.Label155.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Text = "Entre la Ruta"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(16, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(229, 18)
        Me.Label10.TabIndex = 16
        '
        'Lbl149
        '
        Lbl149.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Lbl149.Location = New System.Drawing.Point(4, 12)
        Lbl149.Name = "Lbl149"
        Lbl149.Size = New System.Drawing.Size(734, 20)
        Lbl149.TabIndex = 17
        Lbl149.Text = "Pagar con la Planilla Sometida Electrónicamente"
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 780.0R
        Me.ReSize1.InitialHostContainerWidth = 1500.0R
        Me.ReSize1.Tag = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Contribuciones941
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 780)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel9)
        Me.Name = "Contribuciones941"
        Me.AutoScroll = True
        Me.KeyPreview = True
        Me.Text = "Planilla 941-PR"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.un77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un71, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.un1M01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1M31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un1MTot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.un2M01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2M31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un2MTot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.un3M01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3M31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un3MTot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.unObM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unObM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unObM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unPrimPag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unTrimTot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.un76, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
