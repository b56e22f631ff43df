Partial Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbD1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents UltraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbT4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rbD2 As System.Windows.Forms.RadioButton
    Friend WithEvents un12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un43 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents un26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbF1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbF2 As System.Windows.Forms.RadioButton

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.un22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbS4 = New System.Windows.Forms.RadioButton()
        Me.rbS3 = New System.Windows.Forms.RadioButton()
        Me.rbS2 = New System.Windows.Forms.RadioButton()
        Me.rbS1 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.rbD3 = New System.Windows.Forms.RadioButton()
        Me.un46 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un45 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un44 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un42 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un41 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un40 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un47 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbA4 = New System.Windows.Forms.RadioButton()
        Me.rbA3 = New System.Windows.Forms.RadioButton()
        Me.rbA2 = New System.Windows.Forms.RadioButton()
        Me.rbA1 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.un29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.un3M01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unTrimTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3MTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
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
        Me.ub6 = New Infragistics.Win.Misc.UltraButton()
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbD1 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbT4 = New System.Windows.Forms.RadioButton()
        Me.rbT3 = New System.Windows.Forms.RadioButton()
        Me.rbT2 = New System.Windows.Forms.RadioButton()
        Me.rbT1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rbD2 = New System.Windows.Forms.RadioButton()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un43 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.un26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.un2M10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un3M21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un2M21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un1M10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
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
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.unPrimPag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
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
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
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
        CType(Me.unPrimPag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unTrimTot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(420, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Planilla Trimestral 499 R-1B"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(434, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Escoja el año>>"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(550, 8)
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
        Me.UltraGroupBox2.Location = New System.Drawing.Point(656, 8)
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
        'Lbl001
        '
        Lbl001.Location = New System.Drawing.Point(921, 8)
        Lbl001.Name = "Lbl001"
        Lbl001.Size = New System.Drawing.Size(87, 20)
        Lbl001.TabIndex = 4
        Lbl001.Text = "Núm. Patronal"
        '
        'lbNumFed
        '
        Me.lbNumFed.Location = New System.Drawing.Point(1014, 8)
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
        'Lbl002
        '
        Lbl002.Location = New System.Drawing.Point(8, 120)
        Lbl002.Name = "Lbl002"
        Lbl002.Size = New System.Drawing.Size(150, 20)
        Lbl002.TabIndex = 7
        Lbl002.Text = "Código de Industria"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"11 Agricultura, ganadería, aprovechamiento forestal, pesca y caza", "21 Minería", "22 Utilidades (energía eléctrica, agua y gas)", "23 Construcción", "31 Industrias manufactureras", "42 Comercio al por mayor", "44 Comercio al detal", "48 Transportación y almacenamiento", "51 Información", "52 Servicios financieros y de seguros", "53 Bienes raíces y alquiler", "54 Servicios profesionales, científicos y técnicos", "55 Dirección de empresas", "56 Servicios administrativos, de apoyo y manejo de desperdicios", "61 Servicios educativos", "62 Servicios de salud y asistencia social", "71 Artes, entretenimiento y recreación", "72 Alojamiento y servicios de alimentos", "81 Otros servicios"})
        Me.ComboBox2.Location = New System.Drawing.Point(164, 120)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(420, 21)
        Me.ComboBox2.TabIndex = 8
        '
        'Lbl003
        '
        Lbl003.Location = New System.Drawing.Point(620, 120)
        Lbl003.Name = "Lbl003"
        Lbl003.Size = New System.Drawing.Size(100, 20)
        Lbl003.TabIndex = 9
        Lbl003.Text = "Clasificación"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(726, 120)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(480, 21)
        Me.ComboBox3.TabIndex = 10
        '
        'Lbl004
        '
        Lbl004.Location = New System.Drawing.Point(8, 147)
        Lbl004.Name = "Lbl004"
        Lbl004.Size = New System.Drawing.Size(150, 20)
        Lbl004.TabIndex = 11
        Lbl004.Text = "Email del patrono"
        '
        'tbEmail
        '
        Me.tbEmail.Location = New System.Drawing.Point(164, 147)
        Me.tbEmail.MaxLength = 255
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(300, 20)
        Me.tbEmail.TabIndex = 12
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.Label26)
        Me.UltraGroupBox5.Controls.Add(Me.rbS1)
        Me.UltraGroupBox5.Controls.Add(Me.rbS2)
        Me.UltraGroupBox5.Controls.Add(Me.rbS3)
        Me.UltraGroupBox5.Controls.Add(Me.rbS4)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(8, 173)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(224, 162)
        Me.UltraGroupBox5.TabIndex = 13
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(8, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 20)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Tipo de patrono"
        '
        'rbS1
        '
        Me.rbS1.Location = New System.Drawing.Point(8, 48)
        Me.rbS1.Name = "rbS1"
        Me.rbS1.Size = New System.Drawing.Size(80, 20)
        Me.rbS1.TabIndex = 1
        Me.rbS1.Text = "Individuo"
        '
        'rbS2
        '
        Me.rbS2.Location = New System.Drawing.Point(8, 74)
        Me.rbS2.Name = "rbS2"
        Me.rbS2.Size = New System.Drawing.Size(93, 20)
        Me.rbS2.TabIndex = 2
        Me.rbS2.Text = "Corporación"
        '
        'rbS3
        '
        Me.rbS3.Location = New System.Drawing.Point(8, 100)
        Me.rbS3.Name = "rbS3"
        Me.rbS3.Size = New System.Drawing.Size(74, 20)
        Me.rbS3.TabIndex = 3
        Me.rbS3.Text = "Sociedad"
        '
        'rbS4
        '
        Me.rbS4.Location = New System.Drawing.Point(8, 126)
        Me.rbS4.Name = "rbS4"
        Me.rbS4.Size = New System.Drawing.Size(49, 20)
        Me.rbS4.TabIndex = 4
        Me.rbS4.Text = "Otro"
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Controls.Add(Me.Label23)
        Me.UltraGroupBox6.Controls.Add(Me.rbA1)
        Me.UltraGroupBox6.Controls.Add(Me.rbA2)
        Me.UltraGroupBox6.Controls.Add(Me.rbA3)
        Me.UltraGroupBox6.Controls.Add(Me.rbA4)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(238, 173)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(224, 162)
        Me.UltraGroupBox6.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(8, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 20)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Agencia"
        '
        'rbA1
        '
        Me.rbA1.Location = New System.Drawing.Point(8, 48)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(118, 20)
        Me.rbA1.TabIndex = 1
        Me.rbA1.Text = "Empresa Privada"
        '
        'rbA2
        '
        Me.rbA2.Location = New System.Drawing.Point(8, 74)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(124, 20)
        Me.rbA2.TabIndex = 2
        Me.rbA2.Text = "Gobierno Estatal"
        '
        'rbA3
        '
        Me.rbA3.Location = New System.Drawing.Point(8, 100)
        Me.rbA3.Name = "rbA3"
        Me.rbA3.Size = New System.Drawing.Size(137, 20)
        Me.rbA3.TabIndex = 3
        Me.rbA3.Text = "Gobierno Municipal"
        '
        'rbA4
        '
        Me.rbA4.Location = New System.Drawing.Point(8, 126)
        Me.rbA4.Name = "rbA4"
        Me.rbA4.Size = New System.Drawing.Size(124, 20)
        Me.rbA4.TabIndex = 4
        Me.rbA4.Text = "Gobierno Federal"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Controls.Add(Me.rbD1)
        Me.UltraGroupBox1.Controls.Add(Me.rbD2)
        Me.UltraGroupBox1.Controls.Add(Me.rbD3)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(468, 173)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(274, 136)
        Me.UltraGroupBox1.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(8, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(250, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Tipo de depositante"
        '
        'rbD1
        '
        Me.rbD1.Location = New System.Drawing.Point(8, 48)
        Me.rbD1.Name = "rbD1"
        Me.rbD1.Size = New System.Drawing.Size(250, 20)
        Me.rbD1.TabIndex = 1
        Me.rbD1.Text = "Depositante mensual"
        '
        'rbD2
        '
        Me.rbD2.Location = New System.Drawing.Point(8, 74)
        Me.rbD2.Name = "rbD2"
        Me.rbD2.Size = New System.Drawing.Size(250, 20)
        Me.rbD2.TabIndex = 2
        Me.rbD2.Text = "Depositante bisemanal (Anejo B)"
        '
        'rbD3
        '
        Me.rbD3.Location = New System.Drawing.Point(8, 100)
        Me.rbD3.Name = "rbD3"
        Me.rbD3.Size = New System.Drawing.Size(250, 20)
        Me.rbD3.TabIndex = 3
        Me.rbD3.Text = "Menos de $2,500 en el trimestre"
        '
        'ck5
        '
        Me.ck5.Location = New System.Drawing.Point(8, 341)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(330, 20)
        Me.ck5.TabIndex = 16
        Me.ck5.Text = "Entrar las cantidades manualmente"
        '
        'ub7
        '
        Me.ub7.Location = New System.Drawing.Point(344, 341)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(130, 28)
        Me.ub7.TabIndex = 17
        Me.ub7.Text = "Anejo B"
        Me.ub7.Visible = False
        '
        'ck3
        '
        Me.ck3.Location = New System.Drawing.Point(510, 341)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(400, 20)
        Me.ck3.TabIndex = 18
        Me.ck3.Text = "Permitir que otra persona discuta esta planilla"
        '
        'ck4
        '
        Me.ck4.Location = New System.Drawing.Point(946, 341)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(300, 20)
        Me.ck4.TabIndex = 19
        Me.ck4.Visible = False
        '
        'Lbl005
        '
        Lbl005.Location = New System.Drawing.Point(8, 375)
        Lbl005.Name = "Lbl005"
        Lbl005.Size = New System.Drawing.Size(160, 20)
        Lbl005.TabIndex = 20
        Lbl005.Text = ""
        '
        'Lbl006
        '
        Lbl006.Location = New System.Drawing.Point(174, 375)
        Lbl006.Name = "Lbl006"
        Lbl006.Size = New System.Drawing.Size(110, 20)
        Lbl006.TabIndex = 21
        Lbl006.Text = "Contribución retenida"
        '
        'Lbl007
        '
        Lbl007.Location = New System.Drawing.Point(290, 375)
        Lbl007.Name = "Lbl007"
        Lbl007.Size = New System.Drawing.Size(110, 20)
        Lbl007.TabIndex = 22
        Lbl007.Text = "Depósito 1"
        '
        'Lbl008
        '
        Lbl008.Location = New System.Drawing.Point(406, 375)
        Lbl008.Name = "Lbl008"
        Lbl008.Size = New System.Drawing.Size(110, 20)
        Lbl008.TabIndex = 23
        Lbl008.Text = "Depósito 2"
        '
        'Lbl009
        '
        Lbl009.Location = New System.Drawing.Point(522, 375)
        Lbl009.Name = "Lbl009"
        Lbl009.Size = New System.Drawing.Size(110, 20)
        Lbl009.TabIndex = 24
        Lbl009.Text = "Depósito 3"
        '
        'Lbl010
        '
        Lbl010.Location = New System.Drawing.Point(638, 375)
        Lbl010.Name = "Lbl010"
        Lbl010.Size = New System.Drawing.Size(110, 20)
        Lbl010.TabIndex = 25
        Lbl010.Text = "Depósito 4"
        '
        'Lbl011
        '
        Lbl011.Location = New System.Drawing.Point(754, 375)
        Lbl011.Name = "Lbl011"
        Lbl011.Size = New System.Drawing.Size(110, 20)
        Lbl011.TabIndex = 26
        Lbl011.Text = "Total depositado"
        '
        'Lbl012
        '
        Lbl012.Location = New System.Drawing.Point(870, 375)
        Lbl012.Name = "Lbl012"
        Lbl012.Size = New System.Drawing.Size(110, 20)
        Lbl012.TabIndex = 27
        Lbl012.Text = "Diferencia"
        '
        'Lbl013
        '
        Lbl013.Location = New System.Drawing.Point(8, 401)
        Lbl013.Name = "Lbl013"
        Lbl013.Size = New System.Drawing.Size(160, 20)
        Lbl013.TabIndex = 28
        Lbl013.Text = "Mes 1"
        '
        'un20
        '
        Appearance4.BackColor = System.Drawing.Color.LightGreen
        Me.un20.Appearance = Appearance4
        Me.un20.Location = New System.Drawing.Point(174, 401)
        Me.un20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un20.MaskInput = "-nnnnnnnnn.nn"
        Me.un20.Name = "un20"
        Me.un20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un20.ReadOnly = True
        Me.un20.Size = New System.Drawing.Size(100, 21)
        Me.un20.TabIndex = 29
        '
        'un01
        '
        Me.un01.Location = New System.Drawing.Point(280, 401)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.MaskInput = "-nnnnnnnnn.nn"
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(100, 21)
        Me.un01.TabIndex = 30
        '
        'un02
        '
        Me.un02.Location = New System.Drawing.Point(386, 401)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.MaskInput = "-nnnnnnnnn.nn"
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(100, 21)
        Me.un02.TabIndex = 31
        '
        'un03
        '
        Me.un03.Location = New System.Drawing.Point(492, 401)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.MaskInput = "-nnnnnnnnn.nn"
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(100, 21)
        Me.un03.TabIndex = 32
        '
        'un04
        '
        Me.un04.Location = New System.Drawing.Point(598, 401)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.MaskInput = "-nnnnnnnnn.nn"
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(100, 21)
        Me.un04.TabIndex = 33
        '
        'un21
        '
        Me.un21.Location = New System.Drawing.Point(704, 401)
        Me.un21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un21.MaskInput = "-nnnnnnnnn.nn"
        Me.un21.Name = "un21"
        Me.un21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un21.Size = New System.Drawing.Size(100, 21)
        Me.un21.TabIndex = 34
        '
        'un22
        '
        Me.un22.Location = New System.Drawing.Point(810, 401)
        Me.un22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un22.MaskInput = "-nnnnnnnnn.nn"
        Me.un22.Name = "un22"
        Me.un22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un22.Size = New System.Drawing.Size(100, 21)
        Me.un22.TabIndex = 35
        '
        'Lbl014
        '
        Lbl014.Location = New System.Drawing.Point(8, 428)
        Lbl014.Name = "Lbl014"
        Lbl014.Size = New System.Drawing.Size(160, 20)
        Lbl014.TabIndex = 36
        Lbl014.Text = "Mes 2"
        '
        'un23
        '
        Appearance6.BackColor = System.Drawing.Color.LightGreen
        Me.un23.Appearance = Appearance6
        Me.un23.Location = New System.Drawing.Point(174, 428)
        Me.un23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un23.MaskInput = "-nnnnnnnnn.nn"
        Me.un23.Name = "un23"
        Me.un23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un23.ReadOnly = True
        Me.un23.Size = New System.Drawing.Size(100, 21)
        Me.un23.TabIndex = 37
        '
        'un05
        '
        Me.un05.Location = New System.Drawing.Point(280, 428)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.MaskInput = "-nnnnnnnnn.nn"
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(100, 21)
        Me.un05.TabIndex = 38
        '
        'un06
        '
        Me.un06.Location = New System.Drawing.Point(386, 428)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.MaskInput = "-nnnnnnnnn.nn"
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(100, 21)
        Me.un06.TabIndex = 39
        '
        'un07
        '
        Me.un07.Location = New System.Drawing.Point(492, 428)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.MaskInput = "-nnnnnnnnn.nn"
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(100, 21)
        Me.un07.TabIndex = 40
        '
        'un08
        '
        Me.un08.Location = New System.Drawing.Point(598, 428)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.MaskInput = "-nnnnnnnnn.nn"
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(100, 21)
        Me.un08.TabIndex = 41
        '
        'un24
        '
        Me.un24.Location = New System.Drawing.Point(704, 428)
        Me.un24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un24.MaskInput = "-nnnnnnnnn.nn"
        Me.un24.Name = "un24"
        Me.un24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un24.Size = New System.Drawing.Size(100, 21)
        Me.un24.TabIndex = 42
        '
        'un25
        '
        Me.un25.Location = New System.Drawing.Point(810, 428)
        Me.un25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un25.MaskInput = "-nnnnnnnnn.nn"
        Me.un25.Name = "un25"
        Me.un25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un25.Size = New System.Drawing.Size(100, 21)
        Me.un25.TabIndex = 43
        '
        'Lbl015
        '
        Lbl015.Location = New System.Drawing.Point(8, 455)
        Lbl015.Name = "Lbl015"
        Lbl015.Size = New System.Drawing.Size(160, 20)
        Lbl015.TabIndex = 44
        Lbl015.Text = "Mes 3"
        '
        'un26
        '
        Appearance5.BackColor = System.Drawing.Color.LightGreen
        Me.un26.Appearance = Appearance5
        Me.un26.Location = New System.Drawing.Point(174, 455)
        Me.un26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un26.MaskInput = "-nnnnnnnnn.nn"
        Me.un26.Name = "un26"
        Me.un26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un26.ReadOnly = True
        Me.un26.Size = New System.Drawing.Size(100, 21)
        Me.un26.TabIndex = 45
        '
        'un09
        '
        Me.un09.Location = New System.Drawing.Point(280, 455)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.MaskInput = "-nnnnnnnnn.nn"
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(100, 21)
        Me.un09.TabIndex = 46
        '
        'un10
        '
        Me.un10.Location = New System.Drawing.Point(386, 455)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.MaskInput = "-nnnnnnnnn.nn"
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.Size = New System.Drawing.Size(100, 21)
        Me.un10.TabIndex = 47
        '
        'un11
        '
        Me.un11.Location = New System.Drawing.Point(492, 455)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.MaskInput = "-nnnnnnnnn.nn"
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.Size = New System.Drawing.Size(100, 21)
        Me.un11.TabIndex = 48
        '
        'un12
        '
        Me.un12.Location = New System.Drawing.Point(598, 455)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.MaskInput = "-nnnnnnnnn.nn"
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(100, 21)
        Me.un12.TabIndex = 49
        '
        'un27
        '
        Me.un27.Location = New System.Drawing.Point(704, 455)
        Me.un27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un27.MaskInput = "-nnnnnnnnn.nn"
        Me.un27.Name = "un27"
        Me.un27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un27.Size = New System.Drawing.Size(100, 21)
        Me.un27.TabIndex = 50
        '
        'un28
        '
        Me.un28.Location = New System.Drawing.Point(810, 455)
        Me.un28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un28.MaskInput = "-nnnnnnnnn.nn"
        Me.un28.Name = "un28"
        Me.un28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un28.Size = New System.Drawing.Size(100, 21)
        Me.un28.TabIndex = 51
        '
        'Lbl016
        '
        Lbl016.Location = New System.Drawing.Point(8, 482)
        Lbl016.Name = "Lbl016"
        Lbl016.Size = New System.Drawing.Size(850, 20)
        Lbl016.TabIndex = 52
        Lbl016.Text = "Total de diferencias"
        '
        'un29
        '
        Me.un29.Location = New System.Drawing.Point(864, 482)
        Me.un29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un29.MaskInput = "-nnnnnnnnn.nn"
        Me.un29.Name = "un29"
        Me.un29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un29.Size = New System.Drawing.Size(100, 21)
        Me.un29.TabIndex = 53
        '
        'Label56
        '
        Me.Label56.ForeColor = System.Drawing.Color.Crimson
        Me.Label56.Location = New System.Drawing.Point(8, 509)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(700, 20)
        Me.Label56.TabIndex = 54
        Me.Label56.Text = "Hay más pagos que líneas disponibles. El último depósito del mes 3 tiene la suma de los pagos restantes."
        Me.Label56.Visible = False
        '
        'ub3
        '
        Me.ub3.Location = New System.Drawing.Point(8, 535)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(223, 28)
        Me.ub3.TabIndex = 55
        Me.ub3.Text = "Traer Pagos Pantalla de Pagos"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label77.Location = New System.Drawing.Point(8, 569)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1470, 6)
        Me.Label77.TabIndex = 56
        '
        'Lbl017
        '
        Lbl017.Location = New System.Drawing.Point(8, 581)
        Lbl017.Name = "Lbl017"
        Lbl017.Size = New System.Drawing.Size(330, 20)
        Lbl017.TabIndex = 57
        Lbl017.Text = "1. Número de empleados"
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Location = New System.Drawing.Point(344, 581)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 20)
        Me.Label71.TabIndex = 58
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl018
        '
        Lbl018.Location = New System.Drawing.Point(8, 607)
        Lbl018.Name = "Lbl018"
        Lbl018.Size = New System.Drawing.Size(330, 20)
        Lbl018.TabIndex = 59
        Lbl018.Text = "2. Total de salarios pagados"
        '
        'un40
        '
        Appearance3.BackColor = System.Drawing.Color.LightGreen
        Me.un40.Appearance = Appearance3
        Me.un40.Location = New System.Drawing.Point(344, 607)
        Me.un40.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un40.MaskInput = "-nnnnnnnnn.nn"
        Me.un40.Name = "un40"
        Me.un40.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un40.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un40.ReadOnly = True
        Me.un40.Size = New System.Drawing.Size(100, 21)
        Me.un40.TabIndex = 60
        '
        'Lbl019
        '
        Lbl019.Location = New System.Drawing.Point(8, 634)
        Lbl019.Name = "Lbl019"
        Lbl019.Size = New System.Drawing.Size(330, 20)
        Lbl019.TabIndex = 61
        Lbl019.Text = "3. Otros pagos sujetos a retención"
        '
        'un41
        '
        Appearance2.BackColor = System.Drawing.Color.LightGreen
        Me.un41.Appearance = Appearance2
        Me.un41.Location = New System.Drawing.Point(344, 634)
        Me.un41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un41.MaskInput = "-nnnnnnnnn.nn"
        Me.un41.Name = "un41"
        Me.un41.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un41.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un41.ReadOnly = True
        Me.un41.Size = New System.Drawing.Size(100, 21)
        Me.un41.TabIndex = 62
        '
        'Lbl020
        '
        Lbl020.Location = New System.Drawing.Point(8, 661)
        Lbl020.Name = "Lbl020"
        Lbl020.Size = New System.Drawing.Size(330, 20)
        Lbl020.TabIndex = 63
        Lbl020.Text = "4. Total de contribución retenida"
        '
        'un42
        '
        Appearance1.BackColor = System.Drawing.Color.LightGreen
        Me.un42.Appearance = Appearance1
        Me.un42.Location = New System.Drawing.Point(344, 661)
        Me.un42.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un42.MaskInput = "-nnnnnnnnn.nn"
        Me.un42.Name = "un42"
        Me.un42.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un42.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un42.ReadOnly = True
        Me.un42.Size = New System.Drawing.Size(100, 21)
        Me.un42.TabIndex = 64
        '
        'Lbl021
        '
        Lbl021.Location = New System.Drawing.Point(8, 688)
        Lbl021.Name = "Lbl021"
        Lbl021.Size = New System.Drawing.Size(330, 20)
        Lbl021.TabIndex = 65
        Lbl021.Text = "5. Ajustes"
        '
        'un43
        '
        Me.un43.Location = New System.Drawing.Point(344, 688)
        Me.un43.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un43.MaskInput = "-nnnnnnnnn.nn"
        Me.un43.Name = "un43"
        Me.un43.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un43.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un43.Size = New System.Drawing.Size(100, 21)
        Me.un43.TabIndex = 66
        '
        'Lbl022
        '
        Lbl022.Location = New System.Drawing.Point(8, 715)
        Lbl022.Name = "Lbl022"
        Lbl022.Size = New System.Drawing.Size(330, 20)
        Lbl022.TabIndex = 67
        Lbl022.Text = "6. Contribución neta retenida"
        '
        'un44
        '
        Me.un44.Location = New System.Drawing.Point(344, 715)
        Me.un44.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un44.MaskInput = "-nnnnnnnnn.nn"
        Me.un44.Name = "un44"
        Me.un44.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un44.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un44.Size = New System.Drawing.Size(100, 21)
        Me.un44.TabIndex = 68
        '
        'Lbl023
        '
        Lbl023.Location = New System.Drawing.Point(8, 742)
        Lbl023.Name = "Lbl023"
        Lbl023.Size = New System.Drawing.Size(330, 20)
        Lbl023.TabIndex = 69
        Lbl023.Text = "7. Total depositado"
        '
        'un45
        '
        Me.un45.Location = New System.Drawing.Point(344, 742)
        Me.un45.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un45.MaskInput = "-nnnnnnnnn.nn"
        Me.un45.Name = "un45"
        Me.un45.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un45.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un45.Size = New System.Drawing.Size(100, 21)
        Me.un45.TabIndex = 70
        '
        'Lbl024
        '
        Lbl024.Location = New System.Drawing.Point(8, 769)
        Lbl024.Name = "Lbl024"
        Lbl024.Size = New System.Drawing.Size(330, 20)
        Lbl024.TabIndex = 71
        Lbl024.Text = "8. Balance adeudado"
        '
        'un46
        '
        Me.un46.Location = New System.Drawing.Point(344, 769)
        Me.un46.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un46.MaskInput = "-nnnnnnnnn.nn"
        Me.un46.Name = "un46"
        Me.un46.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un46.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un46.Size = New System.Drawing.Size(100, 21)
        Me.un46.TabIndex = 72
        '
        'Lbl025
        '
        Lbl025.Location = New System.Drawing.Point(8, 796)
        Lbl025.Name = "Lbl025"
        Lbl025.Size = New System.Drawing.Size(330, 20)
        Lbl025.TabIndex = 73
        Lbl025.Text = "9. Pago en exceso"
        '
        'un47
        '
        Me.un47.Location = New System.Drawing.Point(344, 796)
        Me.un47.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un47.MaskInput = "-nnnnnnnnn.nn"
        Me.un47.Name = "un47"
        Me.un47.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un47.Size = New System.Drawing.Size(100, 21)
        Me.un47.TabIndex = 74
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoRep)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerCont)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerPos)
        Me.UltraGroupBox4.Controls.Add(Me.mTelPCont)
        Me.UltraGroupBox4.Controls.Add(Me.mDuenoTel)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoTit)
        Me.UltraGroupBox4.Controls.Add(Me.mPerPin)
        Me.UltraGroupBox4.Controls.Add(Me.Label9)
        Me.UltraGroupBox4.Controls.Add(Me.rbF1)
        Me.UltraGroupBox4.Controls.Add(Me.rbF2)
        Me.UltraGroupBox4.Controls.Add(Lbl128)
        Me.UltraGroupBox4.Controls.Add(Lbl129)
        Me.UltraGroupBox4.Controls.Add(Lbl130)
        Me.UltraGroupBox4.Controls.Add(Lbl131)
        Me.UltraGroupBox4.Controls.Add(Lbl132)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(8, 823)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(312, 225)
        Me.UltraGroupBox4.TabIndex = 75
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
        Me.tbDuenoRep.TabIndex = 0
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
        Me.tbPerCont.TabIndex = 1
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
        Me.tbPerPos.TabIndex = 2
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
        Me.mTelPCont.TabIndex = 3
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
        Me.mDuenoTel.TabIndex = 4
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
        Me.tbDuenoTit.TabIndex = 5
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
        Me.mPerPin.TabIndex = 6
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
        'Lbl128
        '
        Lbl128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl128.Location = New System.Drawing.Point(190, 176)
        Lbl128.Name = "Lbl128"
        Lbl128.Size = New System.Drawing.Size(111, 20)
        Lbl128.TabIndex = 10
        Lbl128.Text = "Teléfono"
        '
        'Lbl129
        '
        Lbl129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl129.Location = New System.Drawing.Point(244, 50)
        Lbl129.Name = "Lbl129"
        Lbl129.Size = New System.Drawing.Size(55, 20)
        Lbl129.TabIndex = 11
        Lbl129.Text = "Pin"
        '
        'Lbl130
        '
        Lbl130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl130.Location = New System.Drawing.Point(190, 88)
        Lbl130.Name = "Lbl130"
        Lbl130.Size = New System.Drawing.Size(111, 20)
        Lbl130.TabIndex = 12
        Lbl130.Text = "Teléfono"
        '
        'Lbl131
        '
        Lbl131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl131.Location = New System.Drawing.Point(23, 176)
        Lbl131.Name = "Lbl131"
        Lbl131.Size = New System.Drawing.Size(160, 20)
        Lbl131.TabIndex = 13
        Lbl131.Text = "Título"
        '
        'Lbl132
        '
        Lbl132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl132.Location = New System.Drawing.Point(23, 88)
        Lbl132.Name = "Lbl132"
        Lbl132.Size = New System.Drawing.Size(160, 20)
        Lbl132.TabIndex = 14
        Lbl132.Text = "Posición"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Lbl026)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(326, 823)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(237, 130)
        Me.UltraGroupBox3.TabIndex = 76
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
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Text = "No Imprimir datos Especialista"
        Me.rbE3.Location = New System.Drawing.Point(14, 100)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(213, 20)
        Me.rbE3.TabIndex = 1
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Text = "Imprimir con número de PTIN"
        Me.rbE2.Location = New System.Drawing.Point(14, 56)
        Me.rbE2.Name = "rbE2"
        Me.rbE2.Size = New System.Drawing.Size(206, 20)
        Me.rbE2.TabIndex = 2
        '
        'rbE1
        '
        Me.rbE1.BackColor = System.Drawing.Color.Transparent
        Me.rbE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE1.Text = "Imprimir sin número de PTIN"
        Me.rbE1.Location = New System.Drawing.Point(14, 34)
        Me.rbE1.Name = "rbE1"
        Me.rbE1.Size = New System.Drawing.Size(206, 20)
        Me.rbE1.TabIndex = 3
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
        Me.tbNumPtin.TabIndex = 4
        '
        'Lbl026
        '
        Lbl026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl026.Location = New System.Drawing.Point(10, 5)
        Lbl026.Name = "Lbl026"
        Lbl026.Size = New System.Drawing.Size(213, 20)
        Lbl026.TabIndex = 5
        Lbl026.Text = "Especialista"
        '
        'ub1
        '
        Me.ub1.Location = New System.Drawing.Point(8, 1054)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(132, 28)
        Me.ub1.TabIndex = 77
        Me.ub1.Text = "Mostrar Planilla"
        '
        'UltraButton4
        '
        Me.UltraButton4.Location = New System.Drawing.Point(146, 1054)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(130, 28)
        Me.UltraButton4.TabIndex = 78
        Me.UltraButton4.Visible = False
        '
        'ub4
        '
        Me.ub4.Location = New System.Drawing.Point(282, 1054)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(130, 28)
        Me.ub4.TabIndex = 79
        Me.ub4.Text = "Cerrar Forma"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label352)
        Me.Panel1.Controls.Add(Me.ub6)
        Me.Panel1.Controls.Add(Lbl029)
        Me.Panel1.Controls.Add(Lbl030)
        Me.Panel1.Controls.Add(Me.un1M01)
        Me.Panel1.Controls.Add(Lbl031)
        Me.Panel1.Controls.Add(Me.un1M02)
        Me.Panel1.Controls.Add(Lbl032)
        Me.Panel1.Controls.Add(Me.un1M03)
        Me.Panel1.Controls.Add(Lbl033)
        Me.Panel1.Controls.Add(Me.un1M04)
        Me.Panel1.Controls.Add(Lbl034)
        Me.Panel1.Controls.Add(Me.un1M05)
        Me.Panel1.Controls.Add(Lbl035)
        Me.Panel1.Controls.Add(Me.un1M06)
        Me.Panel1.Controls.Add(Lbl036)
        Me.Panel1.Controls.Add(Me.un1M07)
        Me.Panel1.Controls.Add(Lbl037)
        Me.Panel1.Controls.Add(Me.un1M08)
        Me.Panel1.Controls.Add(Lbl038)
        Me.Panel1.Controls.Add(Me.un1M09)
        Me.Panel1.Controls.Add(Lbl039)
        Me.Panel1.Controls.Add(Me.un1M10)
        Me.Panel1.Controls.Add(Lbl040)
        Me.Panel1.Controls.Add(Me.un1M11)
        Me.Panel1.Controls.Add(Lbl041)
        Me.Panel1.Controls.Add(Me.un1M12)
        Me.Panel1.Controls.Add(Lbl042)
        Me.Panel1.Controls.Add(Me.un1M13)
        Me.Panel1.Controls.Add(Lbl043)
        Me.Panel1.Controls.Add(Me.un1M14)
        Me.Panel1.Controls.Add(Lbl044)
        Me.Panel1.Controls.Add(Me.un1M15)
        Me.Panel1.Controls.Add(Lbl045)
        Me.Panel1.Controls.Add(Me.un1M16)
        Me.Panel1.Controls.Add(Lbl046)
        Me.Panel1.Controls.Add(Me.un1M17)
        Me.Panel1.Controls.Add(Lbl047)
        Me.Panel1.Controls.Add(Me.un1M18)
        Me.Panel1.Controls.Add(Lbl048)
        Me.Panel1.Controls.Add(Me.un1M19)
        Me.Panel1.Controls.Add(Lbl049)
        Me.Panel1.Controls.Add(Me.un1M20)
        Me.Panel1.Controls.Add(Lbl050)
        Me.Panel1.Controls.Add(Me.un1M21)
        Me.Panel1.Controls.Add(Lbl051)
        Me.Panel1.Controls.Add(Me.un1M22)
        Me.Panel1.Controls.Add(Lbl052)
        Me.Panel1.Controls.Add(Me.un1M23)
        Me.Panel1.Controls.Add(Lbl053)
        Me.Panel1.Controls.Add(Me.un1M24)
        Me.Panel1.Controls.Add(Lbl054)
        Me.Panel1.Controls.Add(Me.un1M25)
        Me.Panel1.Controls.Add(Lbl055)
        Me.Panel1.Controls.Add(Me.un1M26)
        Me.Panel1.Controls.Add(Lbl056)
        Me.Panel1.Controls.Add(Me.un1M27)
        Me.Panel1.Controls.Add(Lbl057)
        Me.Panel1.Controls.Add(Me.un1M28)
        Me.Panel1.Controls.Add(Lbl058)
        Me.Panel1.Controls.Add(Me.un1M29)
        Me.Panel1.Controls.Add(Lbl059)
        Me.Panel1.Controls.Add(Me.un1M30)
        Me.Panel1.Controls.Add(Lbl060)
        Me.Panel1.Controls.Add(Me.un1M31)
        Me.Panel1.Controls.Add(Lbl061)
        Me.Panel1.Controls.Add(Me.un1MTot)
        Me.Panel1.Controls.Add(Lbl062)
        Me.Panel1.Controls.Add(Lbl063)
        Me.Panel1.Controls.Add(Me.un2M01)
        Me.Panel1.Controls.Add(Lbl064)
        Me.Panel1.Controls.Add(Me.un2M02)
        Me.Panel1.Controls.Add(Lbl065)
        Me.Panel1.Controls.Add(Me.un2M03)
        Me.Panel1.Controls.Add(Lbl066)
        Me.Panel1.Controls.Add(Me.un2M04)
        Me.Panel1.Controls.Add(Lbl067)
        Me.Panel1.Controls.Add(Me.un2M05)
        Me.Panel1.Controls.Add(Lbl068)
        Me.Panel1.Controls.Add(Me.un2M06)
        Me.Panel1.Controls.Add(Lbl069)
        Me.Panel1.Controls.Add(Me.un2M07)
        Me.Panel1.Controls.Add(Lbl070)
        Me.Panel1.Controls.Add(Me.un2M08)
        Me.Panel1.Controls.Add(Lbl071)
        Me.Panel1.Controls.Add(Me.un2M09)
        Me.Panel1.Controls.Add(Lbl072)
        Me.Panel1.Controls.Add(Me.un2M10)
        Me.Panel1.Controls.Add(Lbl073)
        Me.Panel1.Controls.Add(Me.un2M11)
        Me.Panel1.Controls.Add(Lbl074)
        Me.Panel1.Controls.Add(Me.un2M12)
        Me.Panel1.Controls.Add(Lbl075)
        Me.Panel1.Controls.Add(Me.un2M13)
        Me.Panel1.Controls.Add(Lbl076)
        Me.Panel1.Controls.Add(Me.un2M14)
        Me.Panel1.Controls.Add(Lbl077)
        Me.Panel1.Controls.Add(Me.un2M15)
        Me.Panel1.Controls.Add(Lbl078)
        Me.Panel1.Controls.Add(Me.un2M16)
        Me.Panel1.Controls.Add(Lbl079)
        Me.Panel1.Controls.Add(Me.un2M17)
        Me.Panel1.Controls.Add(Lbl080)
        Me.Panel1.Controls.Add(Me.un2M18)
        Me.Panel1.Controls.Add(Lbl081)
        Me.Panel1.Controls.Add(Me.un2M19)
        Me.Panel1.Controls.Add(Lbl082)
        Me.Panel1.Controls.Add(Me.un2M20)
        Me.Panel1.Controls.Add(Lbl083)
        Me.Panel1.Controls.Add(Me.un2M21)
        Me.Panel1.Controls.Add(Lbl084)
        Me.Panel1.Controls.Add(Me.un2M22)
        Me.Panel1.Controls.Add(Lbl085)
        Me.Panel1.Controls.Add(Me.un2M23)
        Me.Panel1.Controls.Add(Lbl086)
        Me.Panel1.Controls.Add(Me.un2M24)
        Me.Panel1.Controls.Add(Lbl087)
        Me.Panel1.Controls.Add(Me.un2M25)
        Me.Panel1.Controls.Add(Lbl088)
        Me.Panel1.Controls.Add(Me.un2M26)
        Me.Panel1.Controls.Add(Lbl089)
        Me.Panel1.Controls.Add(Me.un2M27)
        Me.Panel1.Controls.Add(Lbl090)
        Me.Panel1.Controls.Add(Me.un2M28)
        Me.Panel1.Controls.Add(Lbl091)
        Me.Panel1.Controls.Add(Me.un2M29)
        Me.Panel1.Controls.Add(Lbl092)
        Me.Panel1.Controls.Add(Me.un2M30)
        Me.Panel1.Controls.Add(Lbl093)
        Me.Panel1.Controls.Add(Me.un2M31)
        Me.Panel1.Controls.Add(Lbl094)
        Me.Panel1.Controls.Add(Me.un2MTot)
        Me.Panel1.Controls.Add(Lbl095)
        Me.Panel1.Controls.Add(Lbl096)
        Me.Panel1.Controls.Add(Me.un3M01)
        Me.Panel1.Controls.Add(Lbl097)
        Me.Panel1.Controls.Add(Me.un3M02)
        Me.Panel1.Controls.Add(Lbl098)
        Me.Panel1.Controls.Add(Me.un3M03)
        Me.Panel1.Controls.Add(Lbl099)
        Me.Panel1.Controls.Add(Me.un3M04)
        Me.Panel1.Controls.Add(Lbl100)
        Me.Panel1.Controls.Add(Me.un3M05)
        Me.Panel1.Controls.Add(Lbl101)
        Me.Panel1.Controls.Add(Me.un3M06)
        Me.Panel1.Controls.Add(Lbl102)
        Me.Panel1.Controls.Add(Me.un3M07)
        Me.Panel1.Controls.Add(Lbl103)
        Me.Panel1.Controls.Add(Me.un3M08)
        Me.Panel1.Controls.Add(Lbl104)
        Me.Panel1.Controls.Add(Me.un3M09)
        Me.Panel1.Controls.Add(Lbl105)
        Me.Panel1.Controls.Add(Me.un3M10)
        Me.Panel1.Controls.Add(Lbl106)
        Me.Panel1.Controls.Add(Me.un3M11)
        Me.Panel1.Controls.Add(Lbl107)
        Me.Panel1.Controls.Add(Me.un3M12)
        Me.Panel1.Controls.Add(Lbl108)
        Me.Panel1.Controls.Add(Me.un3M13)
        Me.Panel1.Controls.Add(Lbl109)
        Me.Panel1.Controls.Add(Me.un3M14)
        Me.Panel1.Controls.Add(Lbl110)
        Me.Panel1.Controls.Add(Me.un3M15)
        Me.Panel1.Controls.Add(Lbl111)
        Me.Panel1.Controls.Add(Me.un3M16)
        Me.Panel1.Controls.Add(Lbl112)
        Me.Panel1.Controls.Add(Me.un3M17)
        Me.Panel1.Controls.Add(Lbl113)
        Me.Panel1.Controls.Add(Me.un3M18)
        Me.Panel1.Controls.Add(Lbl114)
        Me.Panel1.Controls.Add(Me.un3M19)
        Me.Panel1.Controls.Add(Lbl115)
        Me.Panel1.Controls.Add(Me.un3M20)
        Me.Panel1.Controls.Add(Lbl116)
        Me.Panel1.Controls.Add(Me.un3M21)
        Me.Panel1.Controls.Add(Lbl117)
        Me.Panel1.Controls.Add(Me.un3M22)
        Me.Panel1.Controls.Add(Lbl118)
        Me.Panel1.Controls.Add(Me.un3M23)
        Me.Panel1.Controls.Add(Lbl119)
        Me.Panel1.Controls.Add(Me.un3M24)
        Me.Panel1.Controls.Add(Lbl120)
        Me.Panel1.Controls.Add(Me.un3M25)
        Me.Panel1.Controls.Add(Lbl121)
        Me.Panel1.Controls.Add(Me.un3M26)
        Me.Panel1.Controls.Add(Lbl122)
        Me.Panel1.Controls.Add(Me.un3M27)
        Me.Panel1.Controls.Add(Lbl123)
        Me.Panel1.Controls.Add(Me.un3M28)
        Me.Panel1.Controls.Add(Lbl124)
        Me.Panel1.Controls.Add(Me.un3M29)
        Me.Panel1.Controls.Add(Lbl125)
        Me.Panel1.Controls.Add(Me.un3M30)
        Me.Panel1.Controls.Add(Lbl126)
        Me.Panel1.Controls.Add(Me.un3M31)
        Me.Panel1.Controls.Add(Lbl127)
        Me.Panel1.Controls.Add(Me.un3MTot)
        Me.Panel1.Controls.Add(Lbl027)
        Me.Panel1.Controls.Add(Me.unPrimPag)
        Me.Panel1.Controls.Add(Lbl028)
        Me.Panel1.Controls.Add(Me.unTrimTot)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(10, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1300, 354)
        Me.Panel1.TabIndex = 80
        Me.Panel1.Visible = False
        '
        'Label352
        '
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label352.Location = New System.Drawing.Point(8, 8)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(700, 22)
        Me.Label352.TabIndex = 0
        Me.Label352.Text = "Anejo B - Registro de la Contribución Retenida para Depositantes Bisemanales"
        '
        'ub6
        '
        Me.ub6.Location = New System.Drawing.Point(714, 8)
        Me.ub6.Name = "ub6"
        Me.ub6.Size = New System.Drawing.Size(130, 28)
        Me.ub6.TabIndex = 1
        Me.ub6.Text = "Cerrar Anejo B"
        '
        'Lbl029
        '
        Lbl029.Location = New System.Drawing.Point(8, 42)
        Lbl029.Name = "Lbl029"
        Lbl029.Size = New System.Drawing.Size(40, 20)
        Lbl029.TabIndex = 2
        Lbl029.Text = "Mes 1"
        '
        'Lbl030
        '
        Lbl030.Location = New System.Drawing.Point(8, 68)
        Lbl030.Name = "Lbl030"
        Lbl030.Size = New System.Drawing.Size(20, 20)
        Lbl030.TabIndex = 3
        Lbl030.Text = "1"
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
        'Lbl031
        '
        Lbl031.Location = New System.Drawing.Point(110, 68)
        Lbl031.Name = "Lbl031"
        Lbl031.Size = New System.Drawing.Size(20, 20)
        Lbl031.TabIndex = 5
        Lbl031.Text = "2"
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
        'Lbl032
        '
        Lbl032.Location = New System.Drawing.Point(212, 68)
        Lbl032.Name = "Lbl032"
        Lbl032.Size = New System.Drawing.Size(20, 20)
        Lbl032.TabIndex = 7
        Lbl032.Text = "3"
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
        'Lbl033
        '
        Lbl033.Location = New System.Drawing.Point(314, 68)
        Lbl033.Name = "Lbl033"
        Lbl033.Size = New System.Drawing.Size(20, 20)
        Lbl033.TabIndex = 9
        Lbl033.Text = "4"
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
        'Lbl034
        '
        Lbl034.Location = New System.Drawing.Point(8, 95)
        Lbl034.Name = "Lbl034"
        Lbl034.Size = New System.Drawing.Size(20, 20)
        Lbl034.TabIndex = 11
        Lbl034.Text = "5"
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
        'Lbl035
        '
        Lbl035.Location = New System.Drawing.Point(110, 95)
        Lbl035.Name = "Lbl035"
        Lbl035.Size = New System.Drawing.Size(20, 20)
        Lbl035.TabIndex = 13
        Lbl035.Text = "6"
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
        'Lbl036
        '
        Lbl036.Location = New System.Drawing.Point(212, 95)
        Lbl036.Name = "Lbl036"
        Lbl036.Size = New System.Drawing.Size(20, 20)
        Lbl036.TabIndex = 15
        Lbl036.Text = "7"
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
        'Lbl037
        '
        Lbl037.Location = New System.Drawing.Point(314, 95)
        Lbl037.Name = "Lbl037"
        Lbl037.Size = New System.Drawing.Size(20, 20)
        Lbl037.TabIndex = 17
        Lbl037.Text = "8"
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
        'Lbl038
        '
        Lbl038.Location = New System.Drawing.Point(8, 122)
        Lbl038.Name = "Lbl038"
        Lbl038.Size = New System.Drawing.Size(20, 20)
        Lbl038.TabIndex = 19
        Lbl038.Text = "9"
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
        'Lbl039
        '
        Lbl039.Location = New System.Drawing.Point(110, 122)
        Lbl039.Name = "Lbl039"
        Lbl039.Size = New System.Drawing.Size(20, 20)
        Lbl039.TabIndex = 21
        Lbl039.Text = "10"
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
        'Lbl040
        '
        Lbl040.Location = New System.Drawing.Point(212, 122)
        Lbl040.Name = "Lbl040"
        Lbl040.Size = New System.Drawing.Size(20, 20)
        Lbl040.TabIndex = 23
        Lbl040.Text = "11"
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
        'Lbl041
        '
        Lbl041.Location = New System.Drawing.Point(314, 122)
        Lbl041.Name = "Lbl041"
        Lbl041.Size = New System.Drawing.Size(20, 20)
        Lbl041.TabIndex = 25
        Lbl041.Text = "12"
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
        'Lbl042
        '
        Lbl042.Location = New System.Drawing.Point(8, 149)
        Lbl042.Name = "Lbl042"
        Lbl042.Size = New System.Drawing.Size(20, 20)
        Lbl042.TabIndex = 27
        Lbl042.Text = "13"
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
        'Lbl043
        '
        Lbl043.Location = New System.Drawing.Point(110, 149)
        Lbl043.Name = "Lbl043"
        Lbl043.Size = New System.Drawing.Size(20, 20)
        Lbl043.TabIndex = 29
        Lbl043.Text = "14"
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
        'Lbl044
        '
        Lbl044.Location = New System.Drawing.Point(212, 149)
        Lbl044.Name = "Lbl044"
        Lbl044.Size = New System.Drawing.Size(20, 20)
        Lbl044.TabIndex = 31
        Lbl044.Text = "15"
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
        'Lbl045
        '
        Lbl045.Location = New System.Drawing.Point(314, 149)
        Lbl045.Name = "Lbl045"
        Lbl045.Size = New System.Drawing.Size(20, 20)
        Lbl045.TabIndex = 33
        Lbl045.Text = "16"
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
        'Lbl046
        '
        Lbl046.Location = New System.Drawing.Point(8, 176)
        Lbl046.Name = "Lbl046"
        Lbl046.Size = New System.Drawing.Size(20, 20)
        Lbl046.TabIndex = 35
        Lbl046.Text = "17"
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
        'Lbl047
        '
        Lbl047.Location = New System.Drawing.Point(110, 176)
        Lbl047.Name = "Lbl047"
        Lbl047.Size = New System.Drawing.Size(20, 20)
        Lbl047.TabIndex = 37
        Lbl047.Text = "18"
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
        'Lbl048
        '
        Lbl048.Location = New System.Drawing.Point(212, 176)
        Lbl048.Name = "Lbl048"
        Lbl048.Size = New System.Drawing.Size(20, 20)
        Lbl048.TabIndex = 39
        Lbl048.Text = "19"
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
        'Lbl049
        '
        Lbl049.Location = New System.Drawing.Point(314, 176)
        Lbl049.Name = "Lbl049"
        Lbl049.Size = New System.Drawing.Size(20, 20)
        Lbl049.TabIndex = 41
        Lbl049.Text = "20"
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
        'Lbl050
        '
        Lbl050.Location = New System.Drawing.Point(8, 203)
        Lbl050.Name = "Lbl050"
        Lbl050.Size = New System.Drawing.Size(20, 20)
        Lbl050.TabIndex = 43
        Lbl050.Text = "21"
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
        'Lbl051
        '
        Lbl051.Location = New System.Drawing.Point(110, 203)
        Lbl051.Name = "Lbl051"
        Lbl051.Size = New System.Drawing.Size(20, 20)
        Lbl051.TabIndex = 45
        Lbl051.Text = "22"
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
        'Lbl052
        '
        Lbl052.Location = New System.Drawing.Point(212, 203)
        Lbl052.Name = "Lbl052"
        Lbl052.Size = New System.Drawing.Size(20, 20)
        Lbl052.TabIndex = 47
        Lbl052.Text = "23"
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
        'Lbl053
        '
        Lbl053.Location = New System.Drawing.Point(314, 203)
        Lbl053.Name = "Lbl053"
        Lbl053.Size = New System.Drawing.Size(20, 20)
        Lbl053.TabIndex = 49
        Lbl053.Text = "24"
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
        'Lbl054
        '
        Lbl054.Location = New System.Drawing.Point(8, 230)
        Lbl054.Name = "Lbl054"
        Lbl054.Size = New System.Drawing.Size(20, 20)
        Lbl054.TabIndex = 51
        Lbl054.Text = "25"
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
        'Lbl055
        '
        Lbl055.Location = New System.Drawing.Point(110, 230)
        Lbl055.Name = "Lbl055"
        Lbl055.Size = New System.Drawing.Size(20, 20)
        Lbl055.TabIndex = 53
        Lbl055.Text = "26"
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
        'Lbl056
        '
        Lbl056.Location = New System.Drawing.Point(212, 230)
        Lbl056.Name = "Lbl056"
        Lbl056.Size = New System.Drawing.Size(20, 20)
        Lbl056.TabIndex = 55
        Lbl056.Text = "27"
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
        'Lbl057
        '
        Lbl057.Location = New System.Drawing.Point(314, 230)
        Lbl057.Name = "Lbl057"
        Lbl057.Size = New System.Drawing.Size(20, 20)
        Lbl057.TabIndex = 57
        Lbl057.Text = "28"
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
        'Lbl058
        '
        Lbl058.Location = New System.Drawing.Point(8, 257)
        Lbl058.Name = "Lbl058"
        Lbl058.Size = New System.Drawing.Size(20, 20)
        Lbl058.TabIndex = 59
        Lbl058.Text = "29"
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
        'Lbl059
        '
        Lbl059.Location = New System.Drawing.Point(110, 257)
        Lbl059.Name = "Lbl059"
        Lbl059.Size = New System.Drawing.Size(20, 20)
        Lbl059.TabIndex = 61
        Lbl059.Text = "30"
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
        'Lbl060
        '
        Lbl060.Location = New System.Drawing.Point(212, 257)
        Lbl060.Name = "Lbl060"
        Lbl060.Size = New System.Drawing.Size(20, 20)
        Lbl060.TabIndex = 63
        Lbl060.Text = "31"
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
        'Lbl061
        '
        Lbl061.Location = New System.Drawing.Point(8, 284)
        Lbl061.Name = "Lbl061"
        Lbl061.Size = New System.Drawing.Size(87, 20)
        Lbl061.TabIndex = 65
        Lbl061.Text = "Total del mes"
        '
        'un1MTot
        '
        Me.un1MTot.Location = New System.Drawing.Point(101, 284)
        Me.un1MTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un1MTot.MaskInput = "-nnnnnnnnn.nn"
        Me.un1MTot.Name = "un1MTot"
        Me.un1MTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un1MTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un1MTot.Size = New System.Drawing.Size(70, 21)
        Me.un1MTot.TabIndex = 66
        '
        'Lbl062
        '
        Lbl062.Location = New System.Drawing.Point(442, 42)
        Lbl062.Name = "Lbl062"
        Lbl062.Size = New System.Drawing.Size(40, 20)
        Lbl062.TabIndex = 67
        Lbl062.Text = "Mes 2"
        '
        'Lbl063
        '
        Lbl063.Location = New System.Drawing.Point(442, 68)
        Lbl063.Name = "Lbl063"
        Lbl063.Size = New System.Drawing.Size(20, 20)
        Lbl063.TabIndex = 68
        Lbl063.Text = "1"
        '
        'un2M01
        '
        Me.un2M01.Location = New System.Drawing.Point(468, 68)
        Me.un2M01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M01.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M01.Name = "un2M01"
        Me.un2M01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M01.Size = New System.Drawing.Size(70, 21)
        Me.un2M01.TabIndex = 69
        '
        'Lbl064
        '
        Lbl064.Location = New System.Drawing.Point(544, 68)
        Lbl064.Name = "Lbl064"
        Lbl064.Size = New System.Drawing.Size(20, 20)
        Lbl064.TabIndex = 70
        Lbl064.Text = "2"
        '
        'un2M02
        '
        Me.un2M02.Location = New System.Drawing.Point(570, 68)
        Me.un2M02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M02.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M02.Name = "un2M02"
        Me.un2M02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M02.Size = New System.Drawing.Size(70, 21)
        Me.un2M02.TabIndex = 71
        '
        'Lbl065
        '
        Lbl065.Location = New System.Drawing.Point(646, 68)
        Lbl065.Name = "Lbl065"
        Lbl065.Size = New System.Drawing.Size(20, 20)
        Lbl065.TabIndex = 72
        Lbl065.Text = "3"
        '
        'un2M03
        '
        Me.un2M03.Location = New System.Drawing.Point(672, 68)
        Me.un2M03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M03.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M03.Name = "un2M03"
        Me.un2M03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M03.Size = New System.Drawing.Size(70, 21)
        Me.un2M03.TabIndex = 73
        '
        'Lbl066
        '
        Lbl066.Location = New System.Drawing.Point(748, 68)
        Lbl066.Name = "Lbl066"
        Lbl066.Size = New System.Drawing.Size(20, 20)
        Lbl066.TabIndex = 74
        Lbl066.Text = "4"
        '
        'un2M04
        '
        Me.un2M04.Location = New System.Drawing.Point(774, 68)
        Me.un2M04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M04.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M04.Name = "un2M04"
        Me.un2M04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M04.Size = New System.Drawing.Size(70, 21)
        Me.un2M04.TabIndex = 75
        '
        'Lbl067
        '
        Lbl067.Location = New System.Drawing.Point(442, 95)
        Lbl067.Name = "Lbl067"
        Lbl067.Size = New System.Drawing.Size(20, 20)
        Lbl067.TabIndex = 76
        Lbl067.Text = "5"
        '
        'un2M05
        '
        Me.un2M05.Location = New System.Drawing.Point(468, 95)
        Me.un2M05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M05.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M05.Name = "un2M05"
        Me.un2M05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M05.Size = New System.Drawing.Size(70, 21)
        Me.un2M05.TabIndex = 77
        '
        'Lbl068
        '
        Lbl068.Location = New System.Drawing.Point(544, 95)
        Lbl068.Name = "Lbl068"
        Lbl068.Size = New System.Drawing.Size(20, 20)
        Lbl068.TabIndex = 78
        Lbl068.Text = "6"
        '
        'un2M06
        '
        Me.un2M06.Location = New System.Drawing.Point(570, 95)
        Me.un2M06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M06.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M06.Name = "un2M06"
        Me.un2M06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M06.Size = New System.Drawing.Size(70, 21)
        Me.un2M06.TabIndex = 79
        '
        'Lbl069
        '
        Lbl069.Location = New System.Drawing.Point(646, 95)
        Lbl069.Name = "Lbl069"
        Lbl069.Size = New System.Drawing.Size(20, 20)
        Lbl069.TabIndex = 80
        Lbl069.Text = "7"
        '
        'un2M07
        '
        Me.un2M07.Location = New System.Drawing.Point(672, 95)
        Me.un2M07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M07.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M07.Name = "un2M07"
        Me.un2M07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M07.Size = New System.Drawing.Size(70, 21)
        Me.un2M07.TabIndex = 81
        '
        'Lbl070
        '
        Lbl070.Location = New System.Drawing.Point(748, 95)
        Lbl070.Name = "Lbl070"
        Lbl070.Size = New System.Drawing.Size(20, 20)
        Lbl070.TabIndex = 82
        Lbl070.Text = "8"
        '
        'un2M08
        '
        Me.un2M08.Location = New System.Drawing.Point(774, 95)
        Me.un2M08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M08.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M08.Name = "un2M08"
        Me.un2M08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M08.Size = New System.Drawing.Size(70, 21)
        Me.un2M08.TabIndex = 83
        '
        'Lbl071
        '
        Lbl071.Location = New System.Drawing.Point(442, 122)
        Lbl071.Name = "Lbl071"
        Lbl071.Size = New System.Drawing.Size(20, 20)
        Lbl071.TabIndex = 84
        Lbl071.Text = "9"
        '
        'un2M09
        '
        Me.un2M09.Location = New System.Drawing.Point(468, 122)
        Me.un2M09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M09.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M09.Name = "un2M09"
        Me.un2M09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M09.Size = New System.Drawing.Size(70, 21)
        Me.un2M09.TabIndex = 85
        '
        'Lbl072
        '
        Lbl072.Location = New System.Drawing.Point(544, 122)
        Lbl072.Name = "Lbl072"
        Lbl072.Size = New System.Drawing.Size(20, 20)
        Lbl072.TabIndex = 86
        Lbl072.Text = "10"
        '
        'un2M10
        '
        Me.un2M10.Location = New System.Drawing.Point(570, 122)
        Me.un2M10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M10.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M10.Name = "un2M10"
        Me.un2M10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M10.Size = New System.Drawing.Size(70, 21)
        Me.un2M10.TabIndex = 87
        '
        'Lbl073
        '
        Lbl073.Location = New System.Drawing.Point(646, 122)
        Lbl073.Name = "Lbl073"
        Lbl073.Size = New System.Drawing.Size(20, 20)
        Lbl073.TabIndex = 88
        Lbl073.Text = "11"
        '
        'un2M11
        '
        Me.un2M11.Location = New System.Drawing.Point(672, 122)
        Me.un2M11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M11.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M11.Name = "un2M11"
        Me.un2M11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M11.Size = New System.Drawing.Size(70, 21)
        Me.un2M11.TabIndex = 89
        '
        'Lbl074
        '
        Lbl074.Location = New System.Drawing.Point(748, 122)
        Lbl074.Name = "Lbl074"
        Lbl074.Size = New System.Drawing.Size(20, 20)
        Lbl074.TabIndex = 90
        Lbl074.Text = "12"
        '
        'un2M12
        '
        Me.un2M12.Location = New System.Drawing.Point(774, 122)
        Me.un2M12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M12.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M12.Name = "un2M12"
        Me.un2M12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M12.Size = New System.Drawing.Size(70, 21)
        Me.un2M12.TabIndex = 91
        '
        'Lbl075
        '
        Lbl075.Location = New System.Drawing.Point(442, 149)
        Lbl075.Name = "Lbl075"
        Lbl075.Size = New System.Drawing.Size(20, 20)
        Lbl075.TabIndex = 92
        Lbl075.Text = "13"
        '
        'un2M13
        '
        Me.un2M13.Location = New System.Drawing.Point(468, 149)
        Me.un2M13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M13.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M13.Name = "un2M13"
        Me.un2M13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M13.Size = New System.Drawing.Size(70, 21)
        Me.un2M13.TabIndex = 93
        '
        'Lbl076
        '
        Lbl076.Location = New System.Drawing.Point(544, 149)
        Lbl076.Name = "Lbl076"
        Lbl076.Size = New System.Drawing.Size(20, 20)
        Lbl076.TabIndex = 94
        Lbl076.Text = "14"
        '
        'un2M14
        '
        Me.un2M14.Location = New System.Drawing.Point(570, 149)
        Me.un2M14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M14.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M14.Name = "un2M14"
        Me.un2M14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M14.Size = New System.Drawing.Size(70, 21)
        Me.un2M14.TabIndex = 95
        '
        'Lbl077
        '
        Lbl077.Location = New System.Drawing.Point(646, 149)
        Lbl077.Name = "Lbl077"
        Lbl077.Size = New System.Drawing.Size(20, 20)
        Lbl077.TabIndex = 96
        Lbl077.Text = "15"
        '
        'un2M15
        '
        Me.un2M15.Location = New System.Drawing.Point(672, 149)
        Me.un2M15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M15.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M15.Name = "un2M15"
        Me.un2M15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M15.Size = New System.Drawing.Size(70, 21)
        Me.un2M15.TabIndex = 97
        '
        'Lbl078
        '
        Lbl078.Location = New System.Drawing.Point(748, 149)
        Lbl078.Name = "Lbl078"
        Lbl078.Size = New System.Drawing.Size(20, 20)
        Lbl078.TabIndex = 98
        Lbl078.Text = "16"
        '
        'un2M16
        '
        Me.un2M16.Location = New System.Drawing.Point(774, 149)
        Me.un2M16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M16.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M16.Name = "un2M16"
        Me.un2M16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M16.Size = New System.Drawing.Size(70, 21)
        Me.un2M16.TabIndex = 99
        '
        'Lbl079
        '
        Lbl079.Location = New System.Drawing.Point(442, 176)
        Lbl079.Name = "Lbl079"
        Lbl079.Size = New System.Drawing.Size(20, 20)
        Lbl079.TabIndex = 100
        Lbl079.Text = "17"
        '
        'un2M17
        '
        Me.un2M17.Location = New System.Drawing.Point(468, 176)
        Me.un2M17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M17.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M17.Name = "un2M17"
        Me.un2M17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M17.Size = New System.Drawing.Size(70, 21)
        Me.un2M17.TabIndex = 101
        '
        'Lbl080
        '
        Lbl080.Location = New System.Drawing.Point(544, 176)
        Lbl080.Name = "Lbl080"
        Lbl080.Size = New System.Drawing.Size(20, 20)
        Lbl080.TabIndex = 102
        Lbl080.Text = "18"
        '
        'un2M18
        '
        Me.un2M18.Location = New System.Drawing.Point(570, 176)
        Me.un2M18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M18.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M18.Name = "un2M18"
        Me.un2M18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M18.Size = New System.Drawing.Size(70, 21)
        Me.un2M18.TabIndex = 103
        '
        'Lbl081
        '
        Lbl081.Location = New System.Drawing.Point(646, 176)
        Lbl081.Name = "Lbl081"
        Lbl081.Size = New System.Drawing.Size(20, 20)
        Lbl081.TabIndex = 104
        Lbl081.Text = "19"
        '
        'un2M19
        '
        Me.un2M19.Location = New System.Drawing.Point(672, 176)
        Me.un2M19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M19.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M19.Name = "un2M19"
        Me.un2M19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M19.Size = New System.Drawing.Size(70, 21)
        Me.un2M19.TabIndex = 105
        '
        'Lbl082
        '
        Lbl082.Location = New System.Drawing.Point(748, 176)
        Lbl082.Name = "Lbl082"
        Lbl082.Size = New System.Drawing.Size(20, 20)
        Lbl082.TabIndex = 106
        Lbl082.Text = "20"
        '
        'un2M20
        '
        Me.un2M20.Location = New System.Drawing.Point(774, 176)
        Me.un2M20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M20.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M20.Name = "un2M20"
        Me.un2M20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M20.Size = New System.Drawing.Size(70, 21)
        Me.un2M20.TabIndex = 107
        '
        'Lbl083
        '
        Lbl083.Location = New System.Drawing.Point(442, 203)
        Lbl083.Name = "Lbl083"
        Lbl083.Size = New System.Drawing.Size(20, 20)
        Lbl083.TabIndex = 108
        Lbl083.Text = "21"
        '
        'un2M21
        '
        Me.un2M21.Location = New System.Drawing.Point(468, 203)
        Me.un2M21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M21.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M21.Name = "un2M21"
        Me.un2M21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M21.Size = New System.Drawing.Size(70, 21)
        Me.un2M21.TabIndex = 109
        '
        'Lbl084
        '
        Lbl084.Location = New System.Drawing.Point(544, 203)
        Lbl084.Name = "Lbl084"
        Lbl084.Size = New System.Drawing.Size(20, 20)
        Lbl084.TabIndex = 110
        Lbl084.Text = "22"
        '
        'un2M22
        '
        Me.un2M22.Location = New System.Drawing.Point(570, 203)
        Me.un2M22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M22.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M22.Name = "un2M22"
        Me.un2M22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M22.Size = New System.Drawing.Size(70, 21)
        Me.un2M22.TabIndex = 111
        '
        'Lbl085
        '
        Lbl085.Location = New System.Drawing.Point(646, 203)
        Lbl085.Name = "Lbl085"
        Lbl085.Size = New System.Drawing.Size(20, 20)
        Lbl085.TabIndex = 112
        Lbl085.Text = "23"
        '
        'un2M23
        '
        Me.un2M23.Location = New System.Drawing.Point(672, 203)
        Me.un2M23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M23.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M23.Name = "un2M23"
        Me.un2M23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M23.Size = New System.Drawing.Size(70, 21)
        Me.un2M23.TabIndex = 113
        '
        'Lbl086
        '
        Lbl086.Location = New System.Drawing.Point(748, 203)
        Lbl086.Name = "Lbl086"
        Lbl086.Size = New System.Drawing.Size(20, 20)
        Lbl086.TabIndex = 114
        Lbl086.Text = "24"
        '
        'un2M24
        '
        Me.un2M24.Location = New System.Drawing.Point(774, 203)
        Me.un2M24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M24.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M24.Name = "un2M24"
        Me.un2M24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M24.Size = New System.Drawing.Size(70, 21)
        Me.un2M24.TabIndex = 115
        '
        'Lbl087
        '
        Lbl087.Location = New System.Drawing.Point(442, 230)
        Lbl087.Name = "Lbl087"
        Lbl087.Size = New System.Drawing.Size(20, 20)
        Lbl087.TabIndex = 116
        Lbl087.Text = "25"
        '
        'un2M25
        '
        Me.un2M25.Location = New System.Drawing.Point(468, 230)
        Me.un2M25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M25.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M25.Name = "un2M25"
        Me.un2M25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M25.Size = New System.Drawing.Size(70, 21)
        Me.un2M25.TabIndex = 117
        '
        'Lbl088
        '
        Lbl088.Location = New System.Drawing.Point(544, 230)
        Lbl088.Name = "Lbl088"
        Lbl088.Size = New System.Drawing.Size(20, 20)
        Lbl088.TabIndex = 118
        Lbl088.Text = "26"
        '
        'un2M26
        '
        Me.un2M26.Location = New System.Drawing.Point(570, 230)
        Me.un2M26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M26.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M26.Name = "un2M26"
        Me.un2M26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M26.Size = New System.Drawing.Size(70, 21)
        Me.un2M26.TabIndex = 119
        '
        'Lbl089
        '
        Lbl089.Location = New System.Drawing.Point(646, 230)
        Lbl089.Name = "Lbl089"
        Lbl089.Size = New System.Drawing.Size(20, 20)
        Lbl089.TabIndex = 120
        Lbl089.Text = "27"
        '
        'un2M27
        '
        Me.un2M27.Location = New System.Drawing.Point(672, 230)
        Me.un2M27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M27.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M27.Name = "un2M27"
        Me.un2M27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M27.Size = New System.Drawing.Size(70, 21)
        Me.un2M27.TabIndex = 121
        '
        'Lbl090
        '
        Lbl090.Location = New System.Drawing.Point(748, 230)
        Lbl090.Name = "Lbl090"
        Lbl090.Size = New System.Drawing.Size(20, 20)
        Lbl090.TabIndex = 122
        Lbl090.Text = "28"
        '
        'un2M28
        '
        Me.un2M28.Location = New System.Drawing.Point(774, 230)
        Me.un2M28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M28.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M28.Name = "un2M28"
        Me.un2M28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M28.Size = New System.Drawing.Size(70, 21)
        Me.un2M28.TabIndex = 123
        '
        'Lbl091
        '
        Lbl091.Location = New System.Drawing.Point(442, 257)
        Lbl091.Name = "Lbl091"
        Lbl091.Size = New System.Drawing.Size(20, 20)
        Lbl091.TabIndex = 124
        Lbl091.Text = "29"
        '
        'un2M29
        '
        Me.un2M29.Location = New System.Drawing.Point(468, 257)
        Me.un2M29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M29.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M29.Name = "un2M29"
        Me.un2M29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M29.Size = New System.Drawing.Size(70, 21)
        Me.un2M29.TabIndex = 125
        '
        'Lbl092
        '
        Lbl092.Location = New System.Drawing.Point(544, 257)
        Lbl092.Name = "Lbl092"
        Lbl092.Size = New System.Drawing.Size(20, 20)
        Lbl092.TabIndex = 126
        Lbl092.Text = "30"
        '
        'un2M30
        '
        Me.un2M30.Location = New System.Drawing.Point(570, 257)
        Me.un2M30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M30.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M30.Name = "un2M30"
        Me.un2M30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M30.Size = New System.Drawing.Size(70, 21)
        Me.un2M30.TabIndex = 127
        '
        'Lbl093
        '
        Lbl093.Location = New System.Drawing.Point(646, 257)
        Lbl093.Name = "Lbl093"
        Lbl093.Size = New System.Drawing.Size(20, 20)
        Lbl093.TabIndex = 128
        Lbl093.Text = "31"
        '
        'un2M31
        '
        Me.un2M31.Location = New System.Drawing.Point(672, 257)
        Me.un2M31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2M31.MaskInput = "-nnnnnnnnn.nn"
        Me.un2M31.Name = "un2M31"
        Me.un2M31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2M31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2M31.Size = New System.Drawing.Size(70, 21)
        Me.un2M31.TabIndex = 129
        '
        'Lbl094
        '
        Lbl094.Location = New System.Drawing.Point(442, 284)
        Lbl094.Name = "Lbl094"
        Lbl094.Size = New System.Drawing.Size(87, 20)
        Lbl094.TabIndex = 130
        Lbl094.Text = "Total del mes"
        '
        'un2MTot
        '
        Me.un2MTot.Location = New System.Drawing.Point(535, 284)
        Me.un2MTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un2MTot.MaskInput = "-nnnnnnnnn.nn"
        Me.un2MTot.Name = "un2MTot"
        Me.un2MTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un2MTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un2MTot.Size = New System.Drawing.Size(70, 21)
        Me.un2MTot.TabIndex = 131
        '
        'Lbl095
        '
        Lbl095.Location = New System.Drawing.Point(876, 42)
        Lbl095.Name = "Lbl095"
        Lbl095.Size = New System.Drawing.Size(40, 20)
        Lbl095.TabIndex = 132
        Lbl095.Text = "Mes 3"
        '
        'Lbl096
        '
        Lbl096.Location = New System.Drawing.Point(876, 68)
        Lbl096.Name = "Lbl096"
        Lbl096.Size = New System.Drawing.Size(20, 20)
        Lbl096.TabIndex = 133
        Lbl096.Text = "1"
        '
        'un3M01
        '
        Me.un3M01.Location = New System.Drawing.Point(902, 68)
        Me.un3M01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M01.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M01.Name = "un3M01"
        Me.un3M01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M01.Size = New System.Drawing.Size(70, 21)
        Me.un3M01.TabIndex = 134
        '
        'Lbl097
        '
        Lbl097.Location = New System.Drawing.Point(978, 68)
        Lbl097.Name = "Lbl097"
        Lbl097.Size = New System.Drawing.Size(20, 20)
        Lbl097.TabIndex = 135
        Lbl097.Text = "2"
        '
        'un3M02
        '
        Me.un3M02.Location = New System.Drawing.Point(1004, 68)
        Me.un3M02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M02.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M02.Name = "un3M02"
        Me.un3M02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M02.Size = New System.Drawing.Size(70, 21)
        Me.un3M02.TabIndex = 136
        '
        'Lbl098
        '
        Lbl098.Location = New System.Drawing.Point(1080, 68)
        Lbl098.Name = "Lbl098"
        Lbl098.Size = New System.Drawing.Size(20, 20)
        Lbl098.TabIndex = 137
        Lbl098.Text = "3"
        '
        'un3M03
        '
        Me.un3M03.Location = New System.Drawing.Point(1106, 68)
        Me.un3M03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M03.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M03.Name = "un3M03"
        Me.un3M03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M03.Size = New System.Drawing.Size(70, 21)
        Me.un3M03.TabIndex = 138
        '
        'Lbl099
        '
        Lbl099.Location = New System.Drawing.Point(1182, 68)
        Lbl099.Name = "Lbl099"
        Lbl099.Size = New System.Drawing.Size(20, 20)
        Lbl099.TabIndex = 139
        Lbl099.Text = "4"
        '
        'un3M04
        '
        Me.un3M04.Location = New System.Drawing.Point(1208, 68)
        Me.un3M04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M04.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M04.Name = "un3M04"
        Me.un3M04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M04.Size = New System.Drawing.Size(70, 21)
        Me.un3M04.TabIndex = 140
        '
        'Lbl100
        '
        Lbl100.Location = New System.Drawing.Point(876, 95)
        Lbl100.Name = "Lbl100"
        Lbl100.Size = New System.Drawing.Size(20, 20)
        Lbl100.TabIndex = 141
        Lbl100.Text = "5"
        '
        'un3M05
        '
        Me.un3M05.Location = New System.Drawing.Point(902, 95)
        Me.un3M05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M05.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M05.Name = "un3M05"
        Me.un3M05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M05.Size = New System.Drawing.Size(70, 21)
        Me.un3M05.TabIndex = 142
        '
        'Lbl101
        '
        Lbl101.Location = New System.Drawing.Point(978, 95)
        Lbl101.Name = "Lbl101"
        Lbl101.Size = New System.Drawing.Size(20, 20)
        Lbl101.TabIndex = 143
        Lbl101.Text = "6"
        '
        'un3M06
        '
        Me.un3M06.Location = New System.Drawing.Point(1004, 95)
        Me.un3M06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M06.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M06.Name = "un3M06"
        Me.un3M06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M06.Size = New System.Drawing.Size(70, 21)
        Me.un3M06.TabIndex = 144
        '
        'Lbl102
        '
        Lbl102.Location = New System.Drawing.Point(1080, 95)
        Lbl102.Name = "Lbl102"
        Lbl102.Size = New System.Drawing.Size(20, 20)
        Lbl102.TabIndex = 145
        Lbl102.Text = "7"
        '
        'un3M07
        '
        Me.un3M07.Location = New System.Drawing.Point(1106, 95)
        Me.un3M07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M07.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M07.Name = "un3M07"
        Me.un3M07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M07.Size = New System.Drawing.Size(70, 21)
        Me.un3M07.TabIndex = 146
        '
        'Lbl103
        '
        Lbl103.Location = New System.Drawing.Point(1182, 95)
        Lbl103.Name = "Lbl103"
        Lbl103.Size = New System.Drawing.Size(20, 20)
        Lbl103.TabIndex = 147
        Lbl103.Text = "8"
        '
        'un3M08
        '
        Me.un3M08.Location = New System.Drawing.Point(1208, 95)
        Me.un3M08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M08.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M08.Name = "un3M08"
        Me.un3M08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M08.Size = New System.Drawing.Size(70, 21)
        Me.un3M08.TabIndex = 148
        '
        'Lbl104
        '
        Lbl104.Location = New System.Drawing.Point(876, 122)
        Lbl104.Name = "Lbl104"
        Lbl104.Size = New System.Drawing.Size(20, 20)
        Lbl104.TabIndex = 149
        Lbl104.Text = "9"
        '
        'un3M09
        '
        Me.un3M09.Location = New System.Drawing.Point(902, 122)
        Me.un3M09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M09.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M09.Name = "un3M09"
        Me.un3M09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M09.Size = New System.Drawing.Size(70, 21)
        Me.un3M09.TabIndex = 150
        '
        'Lbl105
        '
        Lbl105.Location = New System.Drawing.Point(978, 122)
        Lbl105.Name = "Lbl105"
        Lbl105.Size = New System.Drawing.Size(20, 20)
        Lbl105.TabIndex = 151
        Lbl105.Text = "10"
        '
        'un3M10
        '
        Me.un3M10.Location = New System.Drawing.Point(1004, 122)
        Me.un3M10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M10.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M10.Name = "un3M10"
        Me.un3M10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M10.Size = New System.Drawing.Size(70, 21)
        Me.un3M10.TabIndex = 152
        '
        'Lbl106
        '
        Lbl106.Location = New System.Drawing.Point(1080, 122)
        Lbl106.Name = "Lbl106"
        Lbl106.Size = New System.Drawing.Size(20, 20)
        Lbl106.TabIndex = 153
        Lbl106.Text = "11"
        '
        'un3M11
        '
        Me.un3M11.Location = New System.Drawing.Point(1106, 122)
        Me.un3M11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M11.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M11.Name = "un3M11"
        Me.un3M11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M11.Size = New System.Drawing.Size(70, 21)
        Me.un3M11.TabIndex = 154
        '
        'Lbl107
        '
        Lbl107.Location = New System.Drawing.Point(1182, 122)
        Lbl107.Name = "Lbl107"
        Lbl107.Size = New System.Drawing.Size(20, 20)
        Lbl107.TabIndex = 155
        Lbl107.Text = "12"
        '
        'un3M12
        '
        Me.un3M12.Location = New System.Drawing.Point(1208, 122)
        Me.un3M12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M12.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M12.Name = "un3M12"
        Me.un3M12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M12.Size = New System.Drawing.Size(70, 21)
        Me.un3M12.TabIndex = 156
        '
        'Lbl108
        '
        Lbl108.Location = New System.Drawing.Point(876, 149)
        Lbl108.Name = "Lbl108"
        Lbl108.Size = New System.Drawing.Size(20, 20)
        Lbl108.TabIndex = 157
        Lbl108.Text = "13"
        '
        'un3M13
        '
        Me.un3M13.Location = New System.Drawing.Point(902, 149)
        Me.un3M13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M13.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M13.Name = "un3M13"
        Me.un3M13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M13.Size = New System.Drawing.Size(70, 21)
        Me.un3M13.TabIndex = 158
        '
        'Lbl109
        '
        Lbl109.Location = New System.Drawing.Point(978, 149)
        Lbl109.Name = "Lbl109"
        Lbl109.Size = New System.Drawing.Size(20, 20)
        Lbl109.TabIndex = 159
        Lbl109.Text = "14"
        '
        'un3M14
        '
        Me.un3M14.Location = New System.Drawing.Point(1004, 149)
        Me.un3M14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M14.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M14.Name = "un3M14"
        Me.un3M14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M14.Size = New System.Drawing.Size(70, 21)
        Me.un3M14.TabIndex = 160
        '
        'Lbl110
        '
        Lbl110.Location = New System.Drawing.Point(1080, 149)
        Lbl110.Name = "Lbl110"
        Lbl110.Size = New System.Drawing.Size(20, 20)
        Lbl110.TabIndex = 161
        Lbl110.Text = "15"
        '
        'un3M15
        '
        Me.un3M15.Location = New System.Drawing.Point(1106, 149)
        Me.un3M15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M15.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M15.Name = "un3M15"
        Me.un3M15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M15.Size = New System.Drawing.Size(70, 21)
        Me.un3M15.TabIndex = 162
        '
        'Lbl111
        '
        Lbl111.Location = New System.Drawing.Point(1182, 149)
        Lbl111.Name = "Lbl111"
        Lbl111.Size = New System.Drawing.Size(20, 20)
        Lbl111.TabIndex = 163
        Lbl111.Text = "16"
        '
        'un3M16
        '
        Me.un3M16.Location = New System.Drawing.Point(1208, 149)
        Me.un3M16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M16.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M16.Name = "un3M16"
        Me.un3M16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M16.Size = New System.Drawing.Size(70, 21)
        Me.un3M16.TabIndex = 164
        '
        'Lbl112
        '
        Lbl112.Location = New System.Drawing.Point(876, 176)
        Lbl112.Name = "Lbl112"
        Lbl112.Size = New System.Drawing.Size(20, 20)
        Lbl112.TabIndex = 165
        Lbl112.Text = "17"
        '
        'un3M17
        '
        Me.un3M17.Location = New System.Drawing.Point(902, 176)
        Me.un3M17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M17.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M17.Name = "un3M17"
        Me.un3M17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M17.Size = New System.Drawing.Size(70, 21)
        Me.un3M17.TabIndex = 166
        '
        'Lbl113
        '
        Lbl113.Location = New System.Drawing.Point(978, 176)
        Lbl113.Name = "Lbl113"
        Lbl113.Size = New System.Drawing.Size(20, 20)
        Lbl113.TabIndex = 167
        Lbl113.Text = "18"
        '
        'un3M18
        '
        Me.un3M18.Location = New System.Drawing.Point(1004, 176)
        Me.un3M18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M18.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M18.Name = "un3M18"
        Me.un3M18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M18.Size = New System.Drawing.Size(70, 21)
        Me.un3M18.TabIndex = 168
        '
        'Lbl114
        '
        Lbl114.Location = New System.Drawing.Point(1080, 176)
        Lbl114.Name = "Lbl114"
        Lbl114.Size = New System.Drawing.Size(20, 20)
        Lbl114.TabIndex = 169
        Lbl114.Text = "19"
        '
        'un3M19
        '
        Me.un3M19.Location = New System.Drawing.Point(1106, 176)
        Me.un3M19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M19.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M19.Name = "un3M19"
        Me.un3M19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M19.Size = New System.Drawing.Size(70, 21)
        Me.un3M19.TabIndex = 170
        '
        'Lbl115
        '
        Lbl115.Location = New System.Drawing.Point(1182, 176)
        Lbl115.Name = "Lbl115"
        Lbl115.Size = New System.Drawing.Size(20, 20)
        Lbl115.TabIndex = 171
        Lbl115.Text = "20"
        '
        'un3M20
        '
        Me.un3M20.Location = New System.Drawing.Point(1208, 176)
        Me.un3M20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M20.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M20.Name = "un3M20"
        Me.un3M20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M20.Size = New System.Drawing.Size(70, 21)
        Me.un3M20.TabIndex = 172
        '
        'Lbl116
        '
        Lbl116.Location = New System.Drawing.Point(876, 203)
        Lbl116.Name = "Lbl116"
        Lbl116.Size = New System.Drawing.Size(20, 20)
        Lbl116.TabIndex = 173
        Lbl116.Text = "21"
        '
        'un3M21
        '
        Me.un3M21.Location = New System.Drawing.Point(902, 203)
        Me.un3M21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M21.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M21.Name = "un3M21"
        Me.un3M21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M21.Size = New System.Drawing.Size(70, 21)
        Me.un3M21.TabIndex = 174
        '
        'Lbl117
        '
        Lbl117.Location = New System.Drawing.Point(978, 203)
        Lbl117.Name = "Lbl117"
        Lbl117.Size = New System.Drawing.Size(20, 20)
        Lbl117.TabIndex = 175
        Lbl117.Text = "22"
        '
        'un3M22
        '
        Me.un3M22.Location = New System.Drawing.Point(1004, 203)
        Me.un3M22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M22.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M22.Name = "un3M22"
        Me.un3M22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M22.Size = New System.Drawing.Size(70, 21)
        Me.un3M22.TabIndex = 176
        '
        'Lbl118
        '
        Lbl118.Location = New System.Drawing.Point(1080, 203)
        Lbl118.Name = "Lbl118"
        Lbl118.Size = New System.Drawing.Size(20, 20)
        Lbl118.TabIndex = 177
        Lbl118.Text = "23"
        '
        'un3M23
        '
        Me.un3M23.Location = New System.Drawing.Point(1106, 203)
        Me.un3M23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M23.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M23.Name = "un3M23"
        Me.un3M23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M23.Size = New System.Drawing.Size(70, 21)
        Me.un3M23.TabIndex = 178
        '
        'Lbl119
        '
        Lbl119.Location = New System.Drawing.Point(1182, 203)
        Lbl119.Name = "Lbl119"
        Lbl119.Size = New System.Drawing.Size(20, 20)
        Lbl119.TabIndex = 179
        Lbl119.Text = "24"
        '
        'un3M24
        '
        Me.un3M24.Location = New System.Drawing.Point(1208, 203)
        Me.un3M24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M24.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M24.Name = "un3M24"
        Me.un3M24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M24.Size = New System.Drawing.Size(70, 21)
        Me.un3M24.TabIndex = 180
        '
        'Lbl120
        '
        Lbl120.Location = New System.Drawing.Point(876, 230)
        Lbl120.Name = "Lbl120"
        Lbl120.Size = New System.Drawing.Size(20, 20)
        Lbl120.TabIndex = 181
        Lbl120.Text = "25"
        '
        'un3M25
        '
        Me.un3M25.Location = New System.Drawing.Point(902, 230)
        Me.un3M25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M25.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M25.Name = "un3M25"
        Me.un3M25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M25.Size = New System.Drawing.Size(70, 21)
        Me.un3M25.TabIndex = 182
        '
        'Lbl121
        '
        Lbl121.Location = New System.Drawing.Point(978, 230)
        Lbl121.Name = "Lbl121"
        Lbl121.Size = New System.Drawing.Size(20, 20)
        Lbl121.TabIndex = 183
        Lbl121.Text = "26"
        '
        'un3M26
        '
        Me.un3M26.Location = New System.Drawing.Point(1004, 230)
        Me.un3M26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M26.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M26.Name = "un3M26"
        Me.un3M26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M26.Size = New System.Drawing.Size(70, 21)
        Me.un3M26.TabIndex = 184
        '
        'Lbl122
        '
        Lbl122.Location = New System.Drawing.Point(1080, 230)
        Lbl122.Name = "Lbl122"
        Lbl122.Size = New System.Drawing.Size(20, 20)
        Lbl122.TabIndex = 185
        Lbl122.Text = "27"
        '
        'un3M27
        '
        Me.un3M27.Location = New System.Drawing.Point(1106, 230)
        Me.un3M27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M27.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M27.Name = "un3M27"
        Me.un3M27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M27.Size = New System.Drawing.Size(70, 21)
        Me.un3M27.TabIndex = 186
        '
        'Lbl123
        '
        Lbl123.Location = New System.Drawing.Point(1182, 230)
        Lbl123.Name = "Lbl123"
        Lbl123.Size = New System.Drawing.Size(20, 20)
        Lbl123.TabIndex = 187
        Lbl123.Text = "28"
        '
        'un3M28
        '
        Me.un3M28.Location = New System.Drawing.Point(1208, 230)
        Me.un3M28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M28.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M28.Name = "un3M28"
        Me.un3M28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M28.Size = New System.Drawing.Size(70, 21)
        Me.un3M28.TabIndex = 188
        '
        'Lbl124
        '
        Lbl124.Location = New System.Drawing.Point(876, 257)
        Lbl124.Name = "Lbl124"
        Lbl124.Size = New System.Drawing.Size(20, 20)
        Lbl124.TabIndex = 189
        Lbl124.Text = "29"
        '
        'un3M29
        '
        Me.un3M29.Location = New System.Drawing.Point(902, 257)
        Me.un3M29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M29.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M29.Name = "un3M29"
        Me.un3M29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M29.Size = New System.Drawing.Size(70, 21)
        Me.un3M29.TabIndex = 190
        '
        'Lbl125
        '
        Lbl125.Location = New System.Drawing.Point(978, 257)
        Lbl125.Name = "Lbl125"
        Lbl125.Size = New System.Drawing.Size(20, 20)
        Lbl125.TabIndex = 191
        Lbl125.Text = "30"
        '
        'un3M30
        '
        Me.un3M30.Location = New System.Drawing.Point(1004, 257)
        Me.un3M30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M30.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M30.Name = "un3M30"
        Me.un3M30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M30.Size = New System.Drawing.Size(70, 21)
        Me.un3M30.TabIndex = 192
        '
        'Lbl126
        '
        Lbl126.Location = New System.Drawing.Point(1080, 257)
        Lbl126.Name = "Lbl126"
        Lbl126.Size = New System.Drawing.Size(20, 20)
        Lbl126.TabIndex = 193
        Lbl126.Text = "31"
        '
        'un3M31
        '
        Me.un3M31.Location = New System.Drawing.Point(1106, 257)
        Me.un3M31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3M31.MaskInput = "-nnnnnnnnn.nn"
        Me.un3M31.Name = "un3M31"
        Me.un3M31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3M31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3M31.Size = New System.Drawing.Size(70, 21)
        Me.un3M31.TabIndex = 194
        '
        'Lbl127
        '
        Lbl127.Location = New System.Drawing.Point(876, 284)
        Lbl127.Name = "Lbl127"
        Lbl127.Size = New System.Drawing.Size(87, 20)
        Lbl127.TabIndex = 195
        Lbl127.Text = "Total del mes"
        '
        'un3MTot
        '
        Me.un3MTot.Location = New System.Drawing.Point(969, 284)
        Me.un3MTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un3MTot.MaskInput = "-nnnnnnnnn.nn"
        Me.un3MTot.Name = "un3MTot"
        Me.un3MTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un3MTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un3MTot.Size = New System.Drawing.Size(70, 21)
        Me.un3MTot.TabIndex = 196
        '
        'Lbl027
        '
        Lbl027.Location = New System.Drawing.Point(8, 317)
        Lbl027.Name = "Lbl027"
        Lbl027.Size = New System.Drawing.Size(120, 20)
        Lbl027.TabIndex = 197
        Lbl027.Text = "Primer pago"
        '
        'unPrimPag
        '
        Me.unPrimPag.Location = New System.Drawing.Point(134, 317)
        Me.unPrimPag.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unPrimPag.MaskInput = "-nnnnnnnnn.nn"
        Me.unPrimPag.Name = "unPrimPag"
        Me.unPrimPag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unPrimPag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unPrimPag.Size = New System.Drawing.Size(100, 21)
        Me.unPrimPag.TabIndex = 198
        '
        'Lbl028
        '
        Lbl028.Location = New System.Drawing.Point(240, 317)
        Lbl028.Name = "Lbl028"
        Lbl028.Size = New System.Drawing.Size(150, 20)
        Lbl028.TabIndex = 199
        Lbl028.Text = "Total del trimestre"
        '
        'unTrimTot
        '
        Me.unTrimTot.Location = New System.Drawing.Point(396, 317)
        Me.unTrimTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unTrimTot.MaskInput = "-nnnnnnnnn.nn"
        Me.unTrimTot.Name = "unTrimTot"
        Me.unTrimTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.unTrimTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unTrimTot.Size = New System.Drawing.Size(100, 21)
        Me.unTrimTot.TabIndex = 200
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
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
        'ContribucionesInTx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 780)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Lbl001)
        Me.Controls.Add(Me.lbNumFed)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Lbl002)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Lbl003)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Lbl004)
        Me.Controls.Add(Me.tbEmail)
        Me.Controls.Add(Me.UltraGroupBox5)
        Me.Controls.Add(Me.UltraGroupBox6)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.ck5)
        Me.Controls.Add(Me.ub7)
        Me.Controls.Add(Me.ck3)
        Me.Controls.Add(Me.ck4)
        Me.Controls.Add(Lbl005)
        Me.Controls.Add(Lbl006)
        Me.Controls.Add(Lbl007)
        Me.Controls.Add(Lbl008)
        Me.Controls.Add(Lbl009)
        Me.Controls.Add(Lbl010)
        Me.Controls.Add(Lbl011)
        Me.Controls.Add(Lbl012)
        Me.Controls.Add(Lbl013)
        Me.Controls.Add(Me.un20)
        Me.Controls.Add(Me.un01)
        Me.Controls.Add(Me.un02)
        Me.Controls.Add(Me.un03)
        Me.Controls.Add(Me.un04)
        Me.Controls.Add(Me.un21)
        Me.Controls.Add(Me.un22)
        Me.Controls.Add(Lbl014)
        Me.Controls.Add(Me.un23)
        Me.Controls.Add(Me.un05)
        Me.Controls.Add(Me.un06)
        Me.Controls.Add(Me.un07)
        Me.Controls.Add(Me.un08)
        Me.Controls.Add(Me.un24)
        Me.Controls.Add(Me.un25)
        Me.Controls.Add(Lbl015)
        Me.Controls.Add(Me.un26)
        Me.Controls.Add(Me.un09)
        Me.Controls.Add(Me.un10)
        Me.Controls.Add(Me.un11)
        Me.Controls.Add(Me.un12)
        Me.Controls.Add(Me.un27)
        Me.Controls.Add(Me.un28)
        Me.Controls.Add(Lbl016)
        Me.Controls.Add(Me.un29)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.ub3)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Lbl017)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Lbl018)
        Me.Controls.Add(Me.un40)
        Me.Controls.Add(Lbl019)
        Me.Controls.Add(Me.un41)
        Me.Controls.Add(Lbl020)
        Me.Controls.Add(Me.un42)
        Me.Controls.Add(Lbl021)
        Me.Controls.Add(Me.un43)
        Me.Controls.Add(Lbl022)
        Me.Controls.Add(Me.un44)
        Me.Controls.Add(Lbl023)
        Me.Controls.Add(Me.un45)
        Me.Controls.Add(Lbl024)
        Me.Controls.Add(Me.un46)
        Me.Controls.Add(Lbl025)
        Me.Controls.Add(Me.un47)
        Me.Controls.Add(Me.UltraGroupBox4)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.UltraButton4)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ContribucionesInTx"
        Me.AutoScroll = True
        Me.KeyPreview = True
        Me.Text = "Planilla Trimestral 499 R-1B"
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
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
        CType(Me.unPrimPag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unTrimTot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
