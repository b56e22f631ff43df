Partial Class Contribuciones943
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub01 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mFecImp As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ub02 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents un12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un37 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un36 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un35 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un34 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents un39 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un38 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox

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
        Me.ck1 = New System.Windows.Forms.CheckBox()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ub03 = New Infragistics.Win.Misc.UltraButton()
        Me.rbA1 = New System.Windows.Forms.RadioButton()
        Me.rbA2 = New System.Windows.Forms.RadioButton()
        Me.ck4 = New System.Windows.Forms.CheckBox()
        Me.ub04 = New Infragistics.Win.Misc.UltraButton()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.un33 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un32 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.un40 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un22 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un21 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck5 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub01 = New Infragistics.Win.Misc.UltraButton()
        Me.mFecImp = New System.Windows.Forms.MaskedTextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ub02 = New Infragistics.Win.Misc.UltraButton()
        Me.ck0 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un37 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un36 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un35 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un34 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.un39 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un38 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck3 = New System.Windows.Forms.CheckBox()
        Me.un52 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un46 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un51 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un45 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un50 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un44 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un49 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un43 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un48 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un42 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un47 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un54 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.un41 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ck2 = New System.Windows.Forms.CheckBox()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.ck6 = New System.Windows.Forms.CheckBox()
        Me.un57 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un56 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un55 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un65 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.ub11 = New Infragistics.Win.Misc.UltraButton()
        Me.ub10 = New Infragistics.Win.Misc.UltraButton()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.ub07 = New Infragistics.Win.Misc.UltraButton()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lbFechaSom = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbSum2ID = New System.Windows.Forms.Label()
        Me.lbSum2 = New System.Windows.Forms.Label()
        Me.LabelEspera7 = New System.Windows.Forms.Label()
        Me.lbSum1ID = New System.Windows.Forms.Label()
        Me.lbImpPla = New System.Windows.Forms.Label()
        Me.lbSum1 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.LabelEspera6 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.ub17 = New Infragistics.Win.Misc.UltraButton()
        Me.ub15 = New Infragistics.Win.Misc.UltraButton()
        Me.ub16 = New Infragistics.Win.Misc.UltraButton()
        Me.LabelEspera5 = New System.Windows.Forms.Label()
        Me.LabelEspera4 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.LabelEspera3 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.ub08 = New Infragistics.Win.Misc.UltraButton()
        Me.lbNumConf = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ck7 = New System.Windows.Forms.CheckBox()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un53 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ub20 = New Infragistics.Win.Misc.UltraButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.tbNumPPin = New System.Windows.Forms.MaskedTextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ck8 = New System.Windows.Forms.CheckBox()
        Me.ck9 = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.mFechaImp = New System.Windows.Forms.MaskedTextBox()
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
        Me.Panel1.SuspendLayout()
        CType(Me.un54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Lbl001)
        Me.Panel1.Controls.Add(Me.lbNumFed)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Lbl002)
        Me.Panel1.Controls.Add(Lbl003)
        Me.Panel1.Controls.Add(Me.un54)
        Me.Panel1.Controls.Add(Lbl004)
        Me.Panel1.Controls.Add(Lbl005)
        Me.Panel1.Controls.Add(Lbl006)
        Me.Panel1.Controls.Add(Lbl007)
        Me.Panel1.Controls.Add(Lbl008)
        Me.Panel1.Controls.Add(Me.un28)
        Me.Panel1.Controls.Add(Me.un29)
        Me.Panel1.Controls.Add(Me.un30)
        Me.Panel1.Controls.Add(Lbl009)
        Me.Panel1.Controls.Add(Me.un31)
        Me.Panel1.Controls.Add(Me.un32)
        Me.Panel1.Controls.Add(Me.un33)
        Me.Panel1.Controls.Add(Lbl010)
        Me.Panel1.Controls.Add(Me.un55)
        Me.Panel1.Controls.Add(Me.un56)
        Me.Panel1.Controls.Add(Me.un57)
        Me.Panel1.Controls.Add(Lbl011)
        Me.Panel1.Controls.Add(Me.un34)
        Me.Panel1.Controls.Add(Lbl012)
        Me.Panel1.Controls.Add(Me.un35)
        Me.Panel1.Controls.Add(Lbl013)
        Me.Panel1.Controls.Add(Me.UltraNumericEditor1)
        Me.Panel1.Controls.Add(Lbl014)
        Me.Panel1.Controls.Add(Me.un36)
        Me.Panel1.Controls.Add(Lbl015)
        Me.Panel1.Controls.Add(Me.un65)
        Me.Panel1.Controls.Add(Lbl016)
        Me.Panel1.Controls.Add(Me.un37)
        Me.Panel1.Controls.Add(Lbl017)
        Me.Panel1.Controls.Add(Me.un38)
        Me.Panel1.Controls.Add(Lbl018)
        Me.Panel1.Controls.Add(Me.un39)
        Me.Panel1.Controls.Add(Me.rbA1)
        Me.Panel1.Controls.Add(Me.rbA2)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.ck0)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.mFecImp)
        Me.Panel1.Controls.Add(Me.ck1)
        Me.Panel1.Controls.Add(Me.ck2)
        Me.Panel1.Controls.Add(Me.ck3)
        Me.Panel1.Controls.Add(Me.ck4)
        Me.Panel1.Controls.Add(Me.ck5)
        Me.Panel1.Controls.Add(Me.ck6)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.mFechaImp)
        Me.Panel1.Controls.Add(Me.ck7)
        Me.Panel1.Controls.Add(Me.ck8)
        Me.Panel1.Controls.Add(Me.ck9)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Lbl019)
        Me.Panel1.Controls.Add(Me.un01)
        Me.Panel1.Controls.Add(Lbl020)
        Me.Panel1.Controls.Add(Me.un14)
        Me.Panel1.Controls.Add(Lbl021)
        Me.Panel1.Controls.Add(Me.un02)
        Me.Panel1.Controls.Add(Lbl022)
        Me.Panel1.Controls.Add(Me.un15)
        Me.Panel1.Controls.Add(Lbl023)
        Me.Panel1.Controls.Add(Me.un03)
        Me.Panel1.Controls.Add(Lbl024)
        Me.Panel1.Controls.Add(Me.un16)
        Me.Panel1.Controls.Add(Lbl025)
        Me.Panel1.Controls.Add(Me.un04)
        Me.Panel1.Controls.Add(Lbl026)
        Me.Panel1.Controls.Add(Me.un17)
        Me.Panel1.Controls.Add(Lbl027)
        Me.Panel1.Controls.Add(Me.un05)
        Me.Panel1.Controls.Add(Lbl028)
        Me.Panel1.Controls.Add(Me.un18)
        Me.Panel1.Controls.Add(Lbl029)
        Me.Panel1.Controls.Add(Me.un06)
        Me.Panel1.Controls.Add(Lbl030)
        Me.Panel1.Controls.Add(Me.un19)
        Me.Panel1.Controls.Add(Lbl031)
        Me.Panel1.Controls.Add(Me.un07)
        Me.Panel1.Controls.Add(Lbl032)
        Me.Panel1.Controls.Add(Me.un20)
        Me.Panel1.Controls.Add(Lbl033)
        Me.Panel1.Controls.Add(Me.un08)
        Me.Panel1.Controls.Add(Lbl034)
        Me.Panel1.Controls.Add(Me.un21)
        Me.Panel1.Controls.Add(Lbl035)
        Me.Panel1.Controls.Add(Me.un09)
        Me.Panel1.Controls.Add(Lbl036)
        Me.Panel1.Controls.Add(Me.un22)
        Me.Panel1.Controls.Add(Lbl037)
        Me.Panel1.Controls.Add(Me.un10)
        Me.Panel1.Controls.Add(Lbl038)
        Me.Panel1.Controls.Add(Me.un23)
        Me.Panel1.Controls.Add(Lbl039)
        Me.Panel1.Controls.Add(Me.un11)
        Me.Panel1.Controls.Add(Lbl040)
        Me.Panel1.Controls.Add(Me.un24)
        Me.Panel1.Controls.Add(Lbl041)
        Me.Panel1.Controls.Add(Me.un12)
        Me.Panel1.Controls.Add(Lbl042)
        Me.Panel1.Controls.Add(Me.un25)
        Me.Panel1.Controls.Add(Lbl043)
        Me.Panel1.Controls.Add(Me.un13)
        Me.Panel1.Controls.Add(Lbl044)
        Me.Panel1.Controls.Add(Me.un26)
        Me.Panel1.Controls.Add(Me.ub03)
        Me.Panel1.Controls.Add(Lbl045)
        Me.Panel1.Controls.Add(Me.un40)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Lbl046)
        Me.Panel1.Controls.Add(Lbl047)
        Me.Panel1.Controls.Add(Me.un41)
        Me.Panel1.Controls.Add(Lbl048)
        Me.Panel1.Controls.Add(Me.un42)
        Me.Panel1.Controls.Add(Lbl049)
        Me.Panel1.Controls.Add(Me.un43)
        Me.Panel1.Controls.Add(Lbl050)
        Me.Panel1.Controls.Add(Me.un44)
        Me.Panel1.Controls.Add(Lbl051)
        Me.Panel1.Controls.Add(Me.un45)
        Me.Panel1.Controls.Add(Lbl052)
        Me.Panel1.Controls.Add(Me.un46)
        Me.Panel1.Controls.Add(Lbl053)
        Me.Panel1.Controls.Add(Me.un47)
        Me.Panel1.Controls.Add(Lbl054)
        Me.Panel1.Controls.Add(Me.un48)
        Me.Panel1.Controls.Add(Lbl055)
        Me.Panel1.Controls.Add(Me.un49)
        Me.Panel1.Controls.Add(Lbl056)
        Me.Panel1.Controls.Add(Me.un50)
        Me.Panel1.Controls.Add(Lbl057)
        Me.Panel1.Controls.Add(Me.un51)
        Me.Panel1.Controls.Add(Lbl058)
        Me.Panel1.Controls.Add(Me.un52)
        Me.Panel1.Controls.Add(Lbl059)
        Me.Panel1.Controls.Add(Me.un53)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Controls.Add(Me.ub01)
        Me.Panel1.Controls.Add(Me.ub02)
        Me.Panel1.Controls.Add(Me.ub07)
        Me.Panel1.Controls.Add(Me.ub08)
        Me.Panel1.Controls.Add(Me.ub04)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1494, 1007)
        Me.Panel1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(330, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Planilla Anual 943-PR"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(344, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Escoja el año>>"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(460, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.TabStop = False
        '
        'Lbl001
        '
        Lbl001.Location = New System.Drawing.Point(566, 8)
        Lbl001.Name = "Lbl001"
        Lbl001.Size = New System.Drawing.Size(138, 20)
        Lbl001.TabIndex = 3
        Lbl001.Text = "Núm. Patronal Federal"
        '
        'lbNumFed
        '
        Me.lbNumFed.Location = New System.Drawing.Point(710, 8)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(150, 20)
        Me.lbNumFed.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(8, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1470, 6)
        Me.Label38.TabIndex = 5
        '
        'Lbl002
        '
        Lbl002.Location = New System.Drawing.Point(8, 52)
        Lbl002.Name = "Lbl002"
        Lbl002.Size = New System.Drawing.Size(330, 20)
        Lbl002.TabIndex = 6
        Lbl002.Text = "Parte 1"
        '
        'Lbl003
        '
        Lbl003.Location = New System.Drawing.Point(8, 78)
        Lbl003.Name = "Lbl003"
        Lbl003.Size = New System.Drawing.Size(330, 20)
        Lbl003.TabIndex = 7
        Lbl003.Text = "1. Número de empleados agrícolas"
        '
        'un54
        '
        Me.un54.Location = New System.Drawing.Point(344, 78)
        Me.un54.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un54.Name = "un54"
        Me.un54.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.un54.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un54.Size = New System.Drawing.Size(100, 21)
        Me.un54.TabIndex = 8
        '
        'Lbl004
        '
        Lbl004.Location = New System.Drawing.Point(8, 105)
        Lbl004.Name = "Lbl004"
        Lbl004.Size = New System.Drawing.Size(330, 20)
        Lbl004.TabIndex = 9
        Lbl004.Text = ""
        '
        'Lbl005
        '
        Lbl005.Location = New System.Drawing.Point(344, 105)
        Lbl005.Name = "Lbl005"
        Lbl005.Size = New System.Drawing.Size(100, 20)
        Lbl005.TabIndex = 10
        Lbl005.Text = "Salarios"
        '
        'Lbl006
        '
        Lbl006.Location = New System.Drawing.Point(450, 105)
        Lbl006.Name = "Lbl006"
        Lbl006.Size = New System.Drawing.Size(100, 20)
        Lbl006.TabIndex = 11
        Lbl006.Text = "Tasa %"
        '
        'Lbl007
        '
        Lbl007.Location = New System.Drawing.Point(556, 105)
        Lbl007.Name = "Lbl007"
        Lbl007.Size = New System.Drawing.Size(100, 20)
        Lbl007.TabIndex = 12
        Lbl007.Text = "Contribución"
        '
        'Lbl008
        '
        Lbl008.Location = New System.Drawing.Point(8, 131)
        Lbl008.Name = "Lbl008"
        Lbl008.Size = New System.Drawing.Size(330, 20)
        Lbl008.TabIndex = 13
        Lbl008.Text = "2. Salarios sujetos a Seguro Social"
        '
        'un28
        '
        Me.un28.Location = New System.Drawing.Point(344, 131)
        Me.un28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un28.MaskInput = "-nnnnnnnnn.nn"
        Me.un28.Name = "un28"
        Me.un28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un28.Size = New System.Drawing.Size(100, 21)
        Me.un28.TabIndex = 14
        '
        'un29
        '
        Me.un29.Location = New System.Drawing.Point(450, 131)
        Me.un29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un29.MaskInput = "nnn.nn"
        Me.un29.Name = "un29"
        Me.un29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un29.Size = New System.Drawing.Size(100, 21)
        Me.un29.TabIndex = 15
        '
        'un30
        '
        Me.un30.Location = New System.Drawing.Point(556, 131)
        Me.un30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un30.MaskInput = "-nnnnnnnnn.nn"
        Me.un30.Name = "un30"
        Me.un30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un30.Size = New System.Drawing.Size(100, 21)
        Me.un30.TabIndex = 16
        '
        'Lbl009
        '
        Lbl009.Location = New System.Drawing.Point(8, 158)
        Lbl009.Name = "Lbl009"
        Lbl009.Size = New System.Drawing.Size(330, 20)
        Lbl009.TabIndex = 17
        Lbl009.Text = "4. Salarios sujetos a Medicare"
        '
        'un31
        '
        Me.un31.Location = New System.Drawing.Point(344, 158)
        Me.un31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un31.MaskInput = "-nnnnnnnnn.nn"
        Me.un31.Name = "un31"
        Me.un31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un31.Size = New System.Drawing.Size(100, 21)
        Me.un31.TabIndex = 18
        '
        'un32
        '
        Me.un32.Location = New System.Drawing.Point(450, 158)
        Me.un32.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un32.MaskInput = "nnn.nn"
        Me.un32.Name = "un32"
        Me.un32.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un32.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un32.Size = New System.Drawing.Size(100, 21)
        Me.un32.TabIndex = 19
        '
        'un33
        '
        Me.un33.Location = New System.Drawing.Point(556, 158)
        Me.un33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un33.MaskInput = "-nnnnnnnnn.nn"
        Me.un33.Name = "un33"
        Me.un33.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un33.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un33.Size = New System.Drawing.Size(100, 21)
        Me.un33.TabIndex = 20
        '
        'Lbl010
        '
        Lbl010.Location = New System.Drawing.Point(8, 185)
        Lbl010.Name = "Lbl010"
        Lbl010.Size = New System.Drawing.Size(330, 20)
        Lbl010.TabIndex = 21
        Lbl010.Text = "6. Sujetos a Medicare Adicional"
        '
        'un55
        '
        Me.un55.Location = New System.Drawing.Point(344, 185)
        Me.un55.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un55.MaskInput = "-nnnnnnnnn.nn"
        Me.un55.Name = "un55"
        Me.un55.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un55.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un55.Size = New System.Drawing.Size(100, 21)
        Me.un55.TabIndex = 22
        '
        'un56
        '
        Me.un56.Location = New System.Drawing.Point(450, 185)
        Me.un56.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un56.MaskInput = "nnn.nn"
        Me.un56.Name = "un56"
        Me.un56.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un56.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un56.Size = New System.Drawing.Size(100, 21)
        Me.un56.TabIndex = 23
        '
        'un57
        '
        Me.un57.Location = New System.Drawing.Point(556, 185)
        Me.un57.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un57.MaskInput = "-nnnnnnnnn.nn"
        Me.un57.Name = "un57"
        Me.un57.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un57.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un57.Size = New System.Drawing.Size(100, 21)
        Me.un57.TabIndex = 24
        '
        'Lbl011
        '
        Lbl011.Location = New System.Drawing.Point(8, 212)
        Lbl011.Name = "Lbl011"
        Lbl011.Size = New System.Drawing.Size(330, 20)
        Lbl011.TabIndex = 25
        Lbl011.Text = "8. Total de contribuciones antes de ajustes"
        '
        'un34
        '
        Me.un34.Location = New System.Drawing.Point(344, 212)
        Me.un34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un34.MaskInput = "-nnnnnnnnn.nn"
        Me.un34.Name = "un34"
        Me.un34.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un34.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un34.Size = New System.Drawing.Size(100, 21)
        Me.un34.TabIndex = 26
        '
        'Lbl012
        '
        Lbl012.Location = New System.Drawing.Point(8, 239)
        Lbl012.Name = "Lbl012"
        Lbl012.Size = New System.Drawing.Size(330, 20)
        Lbl012.TabIndex = 27
        Lbl012.Text = "9. Ajuste del año en curso"
        '
        'un35
        '
        Me.un35.Location = New System.Drawing.Point(344, 239)
        Me.un35.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un35.MaskInput = "-nnnnnnnnn.nn"
        Me.un35.Name = "un35"
        Me.un35.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un35.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un35.Size = New System.Drawing.Size(100, 21)
        Me.un35.TabIndex = 28
        '
        'Lbl013
        '
        Lbl013.Location = New System.Drawing.Point(8, 266)
        Lbl013.Name = "Lbl013"
        Lbl013.Size = New System.Drawing.Size(330, 20)
        Lbl013.TabIndex = 29
        Lbl013.Text = "10. Crédito por contribución sobre nómina"
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(344, 266)
        Me.UltraNumericEditor1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor1.MaskInput = "-nnnnnnnnn.nn"
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(100, 21)
        Me.UltraNumericEditor1.TabIndex = 30
        '
        'Lbl014
        '
        Lbl014.Location = New System.Drawing.Point(8, 293)
        Lbl014.Name = "Lbl014"
        Lbl014.Size = New System.Drawing.Size(330, 20)
        Lbl014.TabIndex = 31
        Lbl014.Text = "11. Total de contribuciones después de ajustes"
        '
        'un36
        '
        Me.un36.Location = New System.Drawing.Point(344, 293)
        Me.un36.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un36.MaskInput = "-nnnnnnnnn.nn"
        Me.un36.Name = "un36"
        Me.un36.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un36.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un36.Size = New System.Drawing.Size(100, 21)
        Me.un36.TabIndex = 32
        '
        'Lbl015
        '
        Lbl015.Location = New System.Drawing.Point(8, 320)
        Lbl015.Name = "Lbl015"
        Lbl015.Size = New System.Drawing.Size(330, 20)
        Lbl015.TabIndex = 33
        Lbl015.Text = "Total de contribuciones"
        '
        'un65
        '
        Me.un65.Location = New System.Drawing.Point(344, 320)
        Me.un65.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un65.MaskInput = "-nnnnnnnnn.nn"
        Me.un65.Name = "un65"
        Me.un65.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un65.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un65.Size = New System.Drawing.Size(100, 21)
        Me.un65.TabIndex = 34
        '
        'Lbl016
        '
        Lbl016.Location = New System.Drawing.Point(8, 347)
        Lbl016.Name = "Lbl016"
        Lbl016.Size = New System.Drawing.Size(330, 20)
        Lbl016.TabIndex = 35
        Lbl016.Text = "12. Total de depósitos"
        '
        'un37
        '
        Me.un37.Location = New System.Drawing.Point(344, 347)
        Me.un37.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un37.MaskInput = "-nnnnnnnnn.nn"
        Me.un37.Name = "un37"
        Me.un37.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un37.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un37.Size = New System.Drawing.Size(100, 21)
        Me.un37.TabIndex = 36
        '
        'Lbl017
        '
        Lbl017.Location = New System.Drawing.Point(8, 374)
        Lbl017.Name = "Lbl017"
        Lbl017.Size = New System.Drawing.Size(330, 20)
        Lbl017.TabIndex = 37
        Lbl017.Text = "13. Balance adeudado"
        '
        'un38
        '
        Me.un38.Location = New System.Drawing.Point(344, 374)
        Me.un38.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un38.MaskInput = "-nnnnnnnnn.nn"
        Me.un38.Name = "un38"
        Me.un38.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un38.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un38.Size = New System.Drawing.Size(100, 21)
        Me.un38.TabIndex = 38
        '
        'Lbl018
        '
        Lbl018.Location = New System.Drawing.Point(8, 401)
        Lbl018.Name = "Lbl018"
        Lbl018.Size = New System.Drawing.Size(330, 20)
        Lbl018.TabIndex = 39
        Lbl018.Text = "14. Pago en exceso"
        '
        'un39
        '
        Me.un39.Location = New System.Drawing.Point(344, 401)
        Me.un39.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un39.MaskInput = "-nnnnnnnnn.nn"
        Me.un39.Name = "un39"
        Me.un39.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un39.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un39.Size = New System.Drawing.Size(100, 21)
        Me.un39.TabIndex = 40
        '
        'rbA1
        '
        Me.rbA1.Location = New System.Drawing.Point(450, 401)
        Me.rbA1.Name = "rbA1"
        Me.rbA1.Size = New System.Drawing.Size(170, 20)
        Me.rbA1.TabIndex = 41
        Me.rbA1.Text = "Aplicar a la próxima planilla"
        '
        'rbA2
        '
        Me.rbA2.Location = New System.Drawing.Point(626, 401)
        Me.rbA2.Name = "rbA2"
        Me.rbA2.Size = New System.Drawing.Size(110, 20)
        Me.rbA2.TabIndex = 42
        Me.rbA2.Text = "Reembolsar"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label54.Location = New System.Drawing.Point(8, 428)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(620, 20)
        Me.Label54.TabIndex = 43
        Me.Label54.Text = "Marque las opciones que apliquen"
        '
        'ck0
        '
        Me.ck0.Location = New System.Drawing.Point(8, 454)
        Me.ck0.Name = "ck0"
        Me.ck0.Size = New System.Drawing.Size(330, 20)
        Me.ck0.TabIndex = 44
        Me.ck0.Text = "Cambió de dirección desde la última planilla"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(344, 454)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 20)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "mm/dd/aaaa"
        '
        'mFecImp
        '
        Me.mFecImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecImp.Enabled = False
        Me.mFecImp.Location = New System.Drawing.Point(440, 454)
        Me.mFecImp.Mask = "##/##/####"
        Me.mFecImp.Name = "mFecImp"
        Me.mFecImp.Size = New System.Drawing.Size(85, 20)
        Me.mFecImp.TabIndex = 46
        Me.mFecImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ck1
        '
        Me.ck1.Location = New System.Drawing.Point(8, 480)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(560, 20)
        Me.ck1.TabIndex = 47
        Me.ck1.Text = "Imprimir la Forma 943-A en un documento aparte"
        '
        'ck2
        '
        Me.ck2.Location = New System.Drawing.Point(8, 506)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(560, 20)
        Me.ck2.TabIndex = 48
        Me.ck2.Text = "Depositante bisemanal (incluir Forma 943-A)"
        '
        'ck3
        '
        Me.ck3.Location = New System.Drawing.Point(8, 532)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(560, 20)
        Me.ck3.TabIndex = 49
        Me.ck3.Text = "Permitir que otra persona discuta esta planilla con el IRS"
        '
        'ck4
        '
        Me.ck4.Location = New System.Drawing.Point(8, 558)
        Me.ck4.Name = "ck4"
        Me.ck4.Size = New System.Drawing.Size(560, 20)
        Me.ck4.TabIndex = 50
        Me.ck4.Text = "No tendrá que radicar esta planilla en el futuro"
        '
        'ck5
        '
        Me.ck5.Location = New System.Drawing.Point(8, 584)
        Me.ck5.Name = "ck5"
        Me.ck5.Size = New System.Drawing.Size(560, 20)
        Me.ck5.TabIndex = 51
        Me.ck5.Text = "Depositante mensual"
        '
        'ck6
        '
        Me.ck6.Location = New System.Drawing.Point(8, 610)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(330, 20)
        Me.ck6.TabIndex = 52
        Me.ck6.Text = "Imprimir esta fecha en la planilla"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(344, 610)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 20)
        Me.Label63.TabIndex = 53
        Me.Label63.Text = "mm/dd/aaaa"
        '
        'mFechaImp
        '
        Me.mFechaImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFechaImp.Enabled = False
        Me.mFechaImp.Location = New System.Drawing.Point(440, 610)
        Me.mFechaImp.Mask = "##/##/####"
        Me.mFechaImp.Name = "mFechaImp"
        Me.mFechaImp.Size = New System.Drawing.Size(85, 20)
        Me.mFechaImp.TabIndex = 54
        Me.mFechaImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFechaImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ck7
        '
        Me.ck7.Location = New System.Drawing.Point(8, 636)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(560, 20)
        Me.ck7.TabIndex = 55
        Me.ck7.Text = "Someter solamente hasta crear los archivos (prueba)"
        Me.ck7.Visible = False
        '
        'ck8
        '
        Me.ck8.Location = New System.Drawing.Point(8, 662)
        Me.ck8.Name = "ck8"
        Me.ck8.Size = New System.Drawing.Size(560, 20)
        Me.ck8.TabIndex = 56
        Me.ck8.Text = "Crear solamente el archivo XML"
        '
        'ck9
        '
        Me.ck9.Location = New System.Drawing.Point(8, 688)
        Me.ck9.Name = "ck9"
        Me.ck9.Size = New System.Drawing.Size(560, 20)
        Me.ck9.TabIndex = 57
        Me.ck9.Text = "Imprimir la planilla en inglés"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label64.Location = New System.Drawing.Point(748, 52)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(4, 640)
        Me.Label64.TabIndex = 58
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label75.Location = New System.Drawing.Point(758, 52)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(300, 20)
        Me.Label75.TabIndex = 59
        Me.Label75.Text = "Depósitos del Año"
        '
        'Lbl019
        '
        Lbl019.Location = New System.Drawing.Point(758, 78)
        Lbl019.Name = "Lbl019"
        Lbl019.Size = New System.Drawing.Size(25, 20)
        Lbl019.TabIndex = 60
        Lbl019.Text = "1"
        '
        'un01
        '
        Me.un01.Location = New System.Drawing.Point(789, 78)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.MaskInput = "-nnnnnnnnn.nn"
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(100, 21)
        Me.un01.TabIndex = 61
        '
        'Lbl020
        '
        Lbl020.Location = New System.Drawing.Point(895, 78)
        Lbl020.Name = "Lbl020"
        Lbl020.Size = New System.Drawing.Size(25, 20)
        Lbl020.TabIndex = 62
        Lbl020.Text = "14"
        '
        'un14
        '
        Me.un14.Location = New System.Drawing.Point(926, 78)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.MaskInput = "-nnnnnnnnn.nn"
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(100, 21)
        Me.un14.TabIndex = 63
        '
        'Lbl021
        '
        Lbl021.Location = New System.Drawing.Point(758, 105)
        Lbl021.Name = "Lbl021"
        Lbl021.Size = New System.Drawing.Size(25, 20)
        Lbl021.TabIndex = 64
        Lbl021.Text = "2"
        '
        'un02
        '
        Me.un02.Location = New System.Drawing.Point(789, 105)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.MaskInput = "-nnnnnnnnn.nn"
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(100, 21)
        Me.un02.TabIndex = 65
        '
        'Lbl022
        '
        Lbl022.Location = New System.Drawing.Point(895, 105)
        Lbl022.Name = "Lbl022"
        Lbl022.Size = New System.Drawing.Size(25, 20)
        Lbl022.TabIndex = 66
        Lbl022.Text = "15"
        '
        'un15
        '
        Me.un15.Location = New System.Drawing.Point(926, 105)
        Me.un15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un15.MaskInput = "-nnnnnnnnn.nn"
        Me.un15.Name = "un15"
        Me.un15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un15.Size = New System.Drawing.Size(100, 21)
        Me.un15.TabIndex = 67
        '
        'Lbl023
        '
        Lbl023.Location = New System.Drawing.Point(758, 132)
        Lbl023.Name = "Lbl023"
        Lbl023.Size = New System.Drawing.Size(25, 20)
        Lbl023.TabIndex = 68
        Lbl023.Text = "3"
        '
        'un03
        '
        Me.un03.Location = New System.Drawing.Point(789, 132)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.MaskInput = "-nnnnnnnnn.nn"
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(100, 21)
        Me.un03.TabIndex = 69
        '
        'Lbl024
        '
        Lbl024.Location = New System.Drawing.Point(895, 132)
        Lbl024.Name = "Lbl024"
        Lbl024.Size = New System.Drawing.Size(25, 20)
        Lbl024.TabIndex = 70
        Lbl024.Text = "16"
        '
        'un16
        '
        Me.un16.Location = New System.Drawing.Point(926, 132)
        Me.un16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un16.MaskInput = "-nnnnnnnnn.nn"
        Me.un16.Name = "un16"
        Me.un16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un16.Size = New System.Drawing.Size(100, 21)
        Me.un16.TabIndex = 71
        '
        'Lbl025
        '
        Lbl025.Location = New System.Drawing.Point(758, 159)
        Lbl025.Name = "Lbl025"
        Lbl025.Size = New System.Drawing.Size(25, 20)
        Lbl025.TabIndex = 72
        Lbl025.Text = "4"
        '
        'un04
        '
        Me.un04.Location = New System.Drawing.Point(789, 159)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.MaskInput = "-nnnnnnnnn.nn"
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(100, 21)
        Me.un04.TabIndex = 73
        '
        'Lbl026
        '
        Lbl026.Location = New System.Drawing.Point(895, 159)
        Lbl026.Name = "Lbl026"
        Lbl026.Size = New System.Drawing.Size(25, 20)
        Lbl026.TabIndex = 74
        Lbl026.Text = "17"
        '
        'un17
        '
        Me.un17.Location = New System.Drawing.Point(926, 159)
        Me.un17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un17.MaskInput = "-nnnnnnnnn.nn"
        Me.un17.Name = "un17"
        Me.un17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un17.Size = New System.Drawing.Size(100, 21)
        Me.un17.TabIndex = 75
        '
        'Lbl027
        '
        Lbl027.Location = New System.Drawing.Point(758, 186)
        Lbl027.Name = "Lbl027"
        Lbl027.Size = New System.Drawing.Size(25, 20)
        Lbl027.TabIndex = 76
        Lbl027.Text = "5"
        '
        'un05
        '
        Me.un05.Location = New System.Drawing.Point(789, 186)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.MaskInput = "-nnnnnnnnn.nn"
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(100, 21)
        Me.un05.TabIndex = 77
        '
        'Lbl028
        '
        Lbl028.Location = New System.Drawing.Point(895, 186)
        Lbl028.Name = "Lbl028"
        Lbl028.Size = New System.Drawing.Size(25, 20)
        Lbl028.TabIndex = 78
        Lbl028.Text = "18"
        '
        'un18
        '
        Me.un18.Location = New System.Drawing.Point(926, 186)
        Me.un18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un18.MaskInput = "-nnnnnnnnn.nn"
        Me.un18.Name = "un18"
        Me.un18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un18.Size = New System.Drawing.Size(100, 21)
        Me.un18.TabIndex = 79
        '
        'Lbl029
        '
        Lbl029.Location = New System.Drawing.Point(758, 213)
        Lbl029.Name = "Lbl029"
        Lbl029.Size = New System.Drawing.Size(25, 20)
        Lbl029.TabIndex = 80
        Lbl029.Text = "6"
        '
        'un06
        '
        Me.un06.Location = New System.Drawing.Point(789, 213)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.MaskInput = "-nnnnnnnnn.nn"
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(100, 21)
        Me.un06.TabIndex = 81
        '
        'Lbl030
        '
        Lbl030.Location = New System.Drawing.Point(895, 213)
        Lbl030.Name = "Lbl030"
        Lbl030.Size = New System.Drawing.Size(25, 20)
        Lbl030.TabIndex = 82
        Lbl030.Text = "19"
        '
        'un19
        '
        Me.un19.Location = New System.Drawing.Point(926, 213)
        Me.un19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un19.MaskInput = "-nnnnnnnnn.nn"
        Me.un19.Name = "un19"
        Me.un19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un19.Size = New System.Drawing.Size(100, 21)
        Me.un19.TabIndex = 83
        '
        'Lbl031
        '
        Lbl031.Location = New System.Drawing.Point(758, 240)
        Lbl031.Name = "Lbl031"
        Lbl031.Size = New System.Drawing.Size(25, 20)
        Lbl031.TabIndex = 84
        Lbl031.Text = "7"
        '
        'un07
        '
        Me.un07.Location = New System.Drawing.Point(789, 240)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.MaskInput = "-nnnnnnnnn.nn"
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(100, 21)
        Me.un07.TabIndex = 85
        '
        'Lbl032
        '
        Lbl032.Location = New System.Drawing.Point(895, 240)
        Lbl032.Name = "Lbl032"
        Lbl032.Size = New System.Drawing.Size(25, 20)
        Lbl032.TabIndex = 86
        Lbl032.Text = "20"
        '
        'un20
        '
        Me.un20.Location = New System.Drawing.Point(926, 240)
        Me.un20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un20.MaskInput = "-nnnnnnnnn.nn"
        Me.un20.Name = "un20"
        Me.un20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un20.Size = New System.Drawing.Size(100, 21)
        Me.un20.TabIndex = 87
        '
        'Lbl033
        '
        Lbl033.Location = New System.Drawing.Point(758, 267)
        Lbl033.Name = "Lbl033"
        Lbl033.Size = New System.Drawing.Size(25, 20)
        Lbl033.TabIndex = 88
        Lbl033.Text = "8"
        '
        'un08
        '
        Me.un08.Location = New System.Drawing.Point(789, 267)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.MaskInput = "-nnnnnnnnn.nn"
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(100, 21)
        Me.un08.TabIndex = 89
        '
        'Lbl034
        '
        Lbl034.Location = New System.Drawing.Point(895, 267)
        Lbl034.Name = "Lbl034"
        Lbl034.Size = New System.Drawing.Size(25, 20)
        Lbl034.TabIndex = 90
        Lbl034.Text = "21"
        '
        'un21
        '
        Me.un21.Location = New System.Drawing.Point(926, 267)
        Me.un21.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un21.MaskInput = "-nnnnnnnnn.nn"
        Me.un21.Name = "un21"
        Me.un21.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un21.Size = New System.Drawing.Size(100, 21)
        Me.un21.TabIndex = 91
        '
        'Lbl035
        '
        Lbl035.Location = New System.Drawing.Point(758, 294)
        Lbl035.Name = "Lbl035"
        Lbl035.Size = New System.Drawing.Size(25, 20)
        Lbl035.TabIndex = 92
        Lbl035.Text = "9"
        '
        'un09
        '
        Me.un09.Location = New System.Drawing.Point(789, 294)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.MaskInput = "-nnnnnnnnn.nn"
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(100, 21)
        Me.un09.TabIndex = 93
        '
        'Lbl036
        '
        Lbl036.Location = New System.Drawing.Point(895, 294)
        Lbl036.Name = "Lbl036"
        Lbl036.Size = New System.Drawing.Size(25, 20)
        Lbl036.TabIndex = 94
        Lbl036.Text = "22"
        '
        'un22
        '
        Me.un22.Location = New System.Drawing.Point(926, 294)
        Me.un22.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un22.MaskInput = "-nnnnnnnnn.nn"
        Me.un22.Name = "un22"
        Me.un22.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un22.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un22.Size = New System.Drawing.Size(100, 21)
        Me.un22.TabIndex = 95
        '
        'Lbl037
        '
        Lbl037.Location = New System.Drawing.Point(758, 321)
        Lbl037.Name = "Lbl037"
        Lbl037.Size = New System.Drawing.Size(25, 20)
        Lbl037.TabIndex = 96
        Lbl037.Text = "10"
        '
        'un10
        '
        Me.un10.Location = New System.Drawing.Point(789, 321)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.MaskInput = "-nnnnnnnnn.nn"
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.Size = New System.Drawing.Size(100, 21)
        Me.un10.TabIndex = 97
        '
        'Lbl038
        '
        Lbl038.Location = New System.Drawing.Point(895, 321)
        Lbl038.Name = "Lbl038"
        Lbl038.Size = New System.Drawing.Size(25, 20)
        Lbl038.TabIndex = 98
        Lbl038.Text = "23"
        '
        'un23
        '
        Me.un23.Location = New System.Drawing.Point(926, 321)
        Me.un23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un23.MaskInput = "-nnnnnnnnn.nn"
        Me.un23.Name = "un23"
        Me.un23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un23.Size = New System.Drawing.Size(100, 21)
        Me.un23.TabIndex = 99
        '
        'Lbl039
        '
        Lbl039.Location = New System.Drawing.Point(758, 348)
        Lbl039.Name = "Lbl039"
        Lbl039.Size = New System.Drawing.Size(25, 20)
        Lbl039.TabIndex = 100
        Lbl039.Text = "11"
        '
        'un11
        '
        Me.un11.Location = New System.Drawing.Point(789, 348)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.MaskInput = "-nnnnnnnnn.nn"
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.Size = New System.Drawing.Size(100, 21)
        Me.un11.TabIndex = 101
        '
        'Lbl040
        '
        Lbl040.Location = New System.Drawing.Point(895, 348)
        Lbl040.Name = "Lbl040"
        Lbl040.Size = New System.Drawing.Size(25, 20)
        Lbl040.TabIndex = 102
        Lbl040.Text = "24"
        '
        'un24
        '
        Me.un24.Location = New System.Drawing.Point(926, 348)
        Me.un24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un24.MaskInput = "-nnnnnnnnn.nn"
        Me.un24.Name = "un24"
        Me.un24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un24.Size = New System.Drawing.Size(100, 21)
        Me.un24.TabIndex = 103
        '
        'Lbl041
        '
        Lbl041.Location = New System.Drawing.Point(758, 375)
        Lbl041.Name = "Lbl041"
        Lbl041.Size = New System.Drawing.Size(25, 20)
        Lbl041.TabIndex = 104
        Lbl041.Text = "12"
        '
        'un12
        '
        Me.un12.Location = New System.Drawing.Point(789, 375)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.MaskInput = "-nnnnnnnnn.nn"
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(100, 21)
        Me.un12.TabIndex = 105
        '
        'Lbl042
        '
        Lbl042.Location = New System.Drawing.Point(895, 375)
        Lbl042.Name = "Lbl042"
        Lbl042.Size = New System.Drawing.Size(25, 20)
        Lbl042.TabIndex = 106
        Lbl042.Text = "25"
        '
        'un25
        '
        Me.un25.Location = New System.Drawing.Point(926, 375)
        Me.un25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un25.MaskInput = "-nnnnnnnnn.nn"
        Me.un25.Name = "un25"
        Me.un25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un25.Size = New System.Drawing.Size(100, 21)
        Me.un25.TabIndex = 107
        '
        'Lbl043
        '
        Lbl043.Location = New System.Drawing.Point(758, 402)
        Lbl043.Name = "Lbl043"
        Lbl043.Size = New System.Drawing.Size(25, 20)
        Lbl043.TabIndex = 108
        Lbl043.Text = "13"
        '
        'un13
        '
        Me.un13.Location = New System.Drawing.Point(789, 402)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.MaskInput = "-nnnnnnnnn.nn"
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(100, 21)
        Me.un13.TabIndex = 109
        '
        'Lbl044
        '
        Lbl044.Location = New System.Drawing.Point(895, 402)
        Lbl044.Name = "Lbl044"
        Lbl044.Size = New System.Drawing.Size(25, 20)
        Lbl044.TabIndex = 110
        Lbl044.Text = "26"
        '
        'un26
        '
        Me.un26.Location = New System.Drawing.Point(926, 402)
        Me.un26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un26.MaskInput = "-nnnnnnnnn.nn"
        Me.un26.Name = "un26"
        Me.un26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un26.Size = New System.Drawing.Size(100, 21)
        Me.un26.TabIndex = 111
        '
        'ub03
        '
        Me.ub03.Location = New System.Drawing.Point(758, 429)
        Me.ub03.Name = "ub03"
        Me.ub03.Size = New System.Drawing.Size(223, 28)
        Me.ub03.TabIndex = 112
        Me.ub03.Text = "Traer Pagos Pantalla de Pagos"
        '
        'Lbl045
        '
        Lbl045.Location = New System.Drawing.Point(758, 463)
        Lbl045.Name = "Lbl045"
        Lbl045.Size = New System.Drawing.Size(200, 20)
        Lbl045.TabIndex = 113
        Lbl045.Text = "Cantidad a pagar con el 943-V"
        '
        'un40
        '
        Me.un40.Location = New System.Drawing.Point(964, 463)
        Me.un40.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un40.MaskInput = "-nnnnnnnnn.nn"
        Me.un40.Name = "un40"
        Me.un40.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un40.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un40.Size = New System.Drawing.Size(100, 21)
        Me.un40.TabIndex = 114
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label72.Location = New System.Drawing.Point(1076, 52)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(4, 640)
        Me.Label72.TabIndex = 115
        '
        'Lbl046
        '
        Lbl046.Location = New System.Drawing.Point(1086, 52)
        Lbl046.Name = "Lbl046"
        Lbl046.Size = New System.Drawing.Size(220, 20)
        Lbl046.TabIndex = 116
        Lbl046.Text = "Obligación por mes"
        '
        'Lbl047
        '
        Lbl047.Location = New System.Drawing.Point(1086, 78)
        Lbl047.Name = "Lbl047"
        Lbl047.Size = New System.Drawing.Size(100, 20)
        Lbl047.TabIndex = 117
        Lbl047.Text = "Enero"
        '
        'un41
        '
        Me.un41.Location = New System.Drawing.Point(1192, 78)
        Me.un41.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un41.MaskInput = "-nnnnnnnnn.nn"
        Me.un41.Name = "un41"
        Me.un41.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un41.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un41.Size = New System.Drawing.Size(100, 21)
        Me.un41.TabIndex = 118
        '
        'Lbl048
        '
        Lbl048.Location = New System.Drawing.Point(1086, 105)
        Lbl048.Name = "Lbl048"
        Lbl048.Size = New System.Drawing.Size(100, 20)
        Lbl048.TabIndex = 119
        Lbl048.Text = "Febrero"
        '
        'un42
        '
        Me.un42.Location = New System.Drawing.Point(1192, 105)
        Me.un42.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un42.MaskInput = "-nnnnnnnnn.nn"
        Me.un42.Name = "un42"
        Me.un42.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un42.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un42.Size = New System.Drawing.Size(100, 21)
        Me.un42.TabIndex = 120
        '
        'Lbl049
        '
        Lbl049.Location = New System.Drawing.Point(1086, 132)
        Lbl049.Name = "Lbl049"
        Lbl049.Size = New System.Drawing.Size(100, 20)
        Lbl049.TabIndex = 121
        Lbl049.Text = "Marzo"
        '
        'un43
        '
        Me.un43.Location = New System.Drawing.Point(1192, 132)
        Me.un43.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un43.MaskInput = "-nnnnnnnnn.nn"
        Me.un43.Name = "un43"
        Me.un43.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un43.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un43.Size = New System.Drawing.Size(100, 21)
        Me.un43.TabIndex = 122
        '
        'Lbl050
        '
        Lbl050.Location = New System.Drawing.Point(1086, 159)
        Lbl050.Name = "Lbl050"
        Lbl050.Size = New System.Drawing.Size(100, 20)
        Lbl050.TabIndex = 123
        Lbl050.Text = "Abril"
        '
        'un44
        '
        Me.un44.Location = New System.Drawing.Point(1192, 159)
        Me.un44.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un44.MaskInput = "-nnnnnnnnn.nn"
        Me.un44.Name = "un44"
        Me.un44.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un44.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un44.Size = New System.Drawing.Size(100, 21)
        Me.un44.TabIndex = 124
        '
        'Lbl051
        '
        Lbl051.Location = New System.Drawing.Point(1086, 186)
        Lbl051.Name = "Lbl051"
        Lbl051.Size = New System.Drawing.Size(100, 20)
        Lbl051.TabIndex = 125
        Lbl051.Text = "Mayo"
        '
        'un45
        '
        Me.un45.Location = New System.Drawing.Point(1192, 186)
        Me.un45.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un45.MaskInput = "-nnnnnnnnn.nn"
        Me.un45.Name = "un45"
        Me.un45.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un45.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un45.Size = New System.Drawing.Size(100, 21)
        Me.un45.TabIndex = 126
        '
        'Lbl052
        '
        Lbl052.Location = New System.Drawing.Point(1086, 213)
        Lbl052.Name = "Lbl052"
        Lbl052.Size = New System.Drawing.Size(100, 20)
        Lbl052.TabIndex = 127
        Lbl052.Text = "Junio"
        '
        'un46
        '
        Me.un46.Location = New System.Drawing.Point(1192, 213)
        Me.un46.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un46.MaskInput = "-nnnnnnnnn.nn"
        Me.un46.Name = "un46"
        Me.un46.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un46.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un46.Size = New System.Drawing.Size(100, 21)
        Me.un46.TabIndex = 128
        '
        'Lbl053
        '
        Lbl053.Location = New System.Drawing.Point(1086, 240)
        Lbl053.Name = "Lbl053"
        Lbl053.Size = New System.Drawing.Size(100, 20)
        Lbl053.TabIndex = 129
        Lbl053.Text = "Julio"
        '
        'un47
        '
        Me.un47.Location = New System.Drawing.Point(1192, 240)
        Me.un47.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un47.MaskInput = "-nnnnnnnnn.nn"
        Me.un47.Name = "un47"
        Me.un47.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un47.Size = New System.Drawing.Size(100, 21)
        Me.un47.TabIndex = 130
        '
        'Lbl054
        '
        Lbl054.Location = New System.Drawing.Point(1086, 267)
        Lbl054.Name = "Lbl054"
        Lbl054.Size = New System.Drawing.Size(100, 20)
        Lbl054.TabIndex = 131
        Lbl054.Text = "Agosto"
        '
        'un48
        '
        Me.un48.Location = New System.Drawing.Point(1192, 267)
        Me.un48.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un48.MaskInput = "-nnnnnnnnn.nn"
        Me.un48.Name = "un48"
        Me.un48.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un48.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un48.Size = New System.Drawing.Size(100, 21)
        Me.un48.TabIndex = 132
        '
        'Lbl055
        '
        Lbl055.Location = New System.Drawing.Point(1086, 294)
        Lbl055.Name = "Lbl055"
        Lbl055.Size = New System.Drawing.Size(100, 20)
        Lbl055.TabIndex = 133
        Lbl055.Text = "Septiembre"
        '
        'un49
        '
        Me.un49.Location = New System.Drawing.Point(1192, 294)
        Me.un49.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un49.MaskInput = "-nnnnnnnnn.nn"
        Me.un49.Name = "un49"
        Me.un49.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un49.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un49.Size = New System.Drawing.Size(100, 21)
        Me.un49.TabIndex = 134
        '
        'Lbl056
        '
        Lbl056.Location = New System.Drawing.Point(1086, 321)
        Lbl056.Name = "Lbl056"
        Lbl056.Size = New System.Drawing.Size(100, 20)
        Lbl056.TabIndex = 135
        Lbl056.Text = "Octubre"
        '
        'un50
        '
        Me.un50.Location = New System.Drawing.Point(1192, 321)
        Me.un50.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un50.MaskInput = "-nnnnnnnnn.nn"
        Me.un50.Name = "un50"
        Me.un50.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un50.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un50.Size = New System.Drawing.Size(100, 21)
        Me.un50.TabIndex = 136
        '
        'Lbl057
        '
        Lbl057.Location = New System.Drawing.Point(1086, 348)
        Lbl057.Name = "Lbl057"
        Lbl057.Size = New System.Drawing.Size(100, 20)
        Lbl057.TabIndex = 137
        Lbl057.Text = "Noviembre"
        '
        'un51
        '
        Me.un51.Location = New System.Drawing.Point(1192, 348)
        Me.un51.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un51.MaskInput = "-nnnnnnnnn.nn"
        Me.un51.Name = "un51"
        Me.un51.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un51.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un51.Size = New System.Drawing.Size(100, 21)
        Me.un51.TabIndex = 138
        '
        'Lbl058
        '
        Lbl058.Location = New System.Drawing.Point(1086, 375)
        Lbl058.Name = "Lbl058"
        Lbl058.Size = New System.Drawing.Size(100, 20)
        Lbl058.TabIndex = 139
        Lbl058.Text = "Diciembre"
        '
        'un52
        '
        Me.un52.Location = New System.Drawing.Point(1192, 375)
        Me.un52.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un52.MaskInput = "-nnnnnnnnn.nn"
        Me.un52.Name = "un52"
        Me.un52.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un52.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un52.Size = New System.Drawing.Size(100, 21)
        Me.un52.TabIndex = 140
        '
        'Lbl059
        '
        Lbl059.Location = New System.Drawing.Point(1086, 402)
        Lbl059.Name = "Lbl059"
        Lbl059.Size = New System.Drawing.Size(100, 20)
        Lbl059.TabIndex = 141
        Lbl059.Text = "Total"
        '
        'un53
        '
        Me.un53.Location = New System.Drawing.Point(1192, 402)
        Me.un53.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un53.MaskInput = "-nnnnnnnnn.nn"
        Me.un53.Name = "un53"
        Me.un53.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un53.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un53.Size = New System.Drawing.Size(100, 21)
        Me.un53.TabIndex = 142
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label77.Location = New System.Drawing.Point(8, 720)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1470, 6)
        Me.Label77.TabIndex = 143
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.Label9)
        Me.UltraGroupBox4.Controls.Add(Me.rbF1)
        Me.UltraGroupBox4.Controls.Add(Me.rbF2)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoRep)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerCont)
        Me.UltraGroupBox4.Controls.Add(Me.tbPerPos)
        Me.UltraGroupBox4.Controls.Add(Me.mTelPCont)
        Me.UltraGroupBox4.Controls.Add(Me.mDuenoTel)
        Me.UltraGroupBox4.Controls.Add(Me.tbDuenoTit)
        Me.UltraGroupBox4.Controls.Add(Me.mPerPin)
        Me.UltraGroupBox4.Controls.Add(Lbl066)
        Me.UltraGroupBox4.Controls.Add(Lbl067)
        Me.UltraGroupBox4.Controls.Add(Lbl068)
        Me.UltraGroupBox4.Controls.Add(Lbl069)
        Me.UltraGroupBox4.Controls.Add(Lbl070)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(8, 732)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(312, 225)
        Me.UltraGroupBox4.TabIndex = 144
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
        Me.Label9.TabIndex = 0
        '
        'rbF1
        '
        Me.rbF1.BackColor = System.Drawing.Color.Transparent
        Me.rbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF1.Text = "Imprimir Persona de Contacto"
        Me.rbF1.Location = New System.Drawing.Point(10, 41)
        Me.rbF1.Name = "rbF1"
        Me.rbF1.Size = New System.Drawing.Size(228, 20)
        Me.rbF1.TabIndex = 1
        '
        'rbF2
        '
        Me.rbF2.BackColor = System.Drawing.Color.Transparent
        Me.rbF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF2.Text = "Imprimir Dueño/Representante"
        Me.rbF2.Location = New System.Drawing.Point(10, 131)
        Me.rbF2.Name = "rbF2"
        Me.rbF2.Size = New System.Drawing.Size(216, 20)
        Me.rbF2.TabIndex = 2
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
        Me.tbPerCont.TabIndex = 4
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
        Me.mTelPCont.TabIndex = 6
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
        Me.mDuenoTel.TabIndex = 7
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
        Me.tbDuenoTit.TabIndex = 8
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
        Me.mPerPin.TabIndex = 9
        '
        'Lbl066
        '
        Lbl066.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl066.Location = New System.Drawing.Point(190, 176)
        Lbl066.Name = "Lbl066"
        Lbl066.Size = New System.Drawing.Size(111, 20)
        Lbl066.TabIndex = 10
        Lbl066.Text = "Teléfono"
        '
        'Lbl067
        '
        Lbl067.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl067.Location = New System.Drawing.Point(244, 50)
        Lbl067.Name = "Lbl067"
        Lbl067.Size = New System.Drawing.Size(55, 20)
        Lbl067.TabIndex = 11
        Lbl067.Text = "Pin"
        '
        'Lbl068
        '
        Lbl068.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl068.Location = New System.Drawing.Point(190, 88)
        Lbl068.Name = "Lbl068"
        Lbl068.Size = New System.Drawing.Size(111, 20)
        Lbl068.TabIndex = 12
        Lbl068.Text = "Teléfono"
        '
        'Lbl069
        '
        Lbl069.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl069.Location = New System.Drawing.Point(23, 176)
        Lbl069.Name = "Lbl069"
        Lbl069.Size = New System.Drawing.Size(160, 20)
        Lbl069.TabIndex = 13
        Lbl069.Text = "Título"
        '
        'Lbl070
        '
        Lbl070.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl070.Location = New System.Drawing.Point(23, 88)
        Lbl070.Name = "Lbl070"
        Lbl070.Size = New System.Drawing.Size(160, 20)
        Lbl070.TabIndex = 14
        Lbl070.Text = "Posición"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Lbl061)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(326, 732)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(237, 130)
        Me.UltraGroupBox3.TabIndex = 145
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
        'Lbl061
        '
        Lbl061.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl061.Location = New System.Drawing.Point(10, 5)
        Lbl061.Name = "Lbl061"
        Lbl061.Size = New System.Drawing.Size(213, 20)
        Lbl061.TabIndex = 5
        Lbl061.Text = "Especialista"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Label59)
        Me.UltraGroupBox1.Controls.Add(Me.ub20)
        Me.UltraGroupBox1.Controls.Add(Me.Label60)
        Me.UltraGroupBox1.Controls.Add(Me.tbNumPPin)
        Me.UltraGroupBox1.Controls.Add(Me.Label132)
        Me.UltraGroupBox1.Controls.Add(Me.Label159)
        Me.UltraGroupBox1.Controls.Add(Me.lbNumConf)
        Me.UltraGroupBox1.Controls.Add(Lbl060)
        Me.UltraGroupBox1.Controls.Add(Me.lbFechaSom)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(569, 732)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(330, 166)
        Me.UltraGroupBox1.TabIndex = 146
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label59.Location = New System.Drawing.Point(8, 22)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(120, 20)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "EFile"
        '
        'ub20
        '
        Me.ub20.Location = New System.Drawing.Point(134, 22)
        Me.ub20.Name = "ub20"
        Me.ub20.Size = New System.Drawing.Size(30, 24)
        Me.ub20.TabIndex = 1
        Me.ub20.Text = "?"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 52)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(120, 20)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "PIN del Practicante"
        '
        'tbNumPPin
        '
        Me.tbNumPPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.tbNumPPin.Location = New System.Drawing.Point(134, 52)
        Me.tbNumPPin.Mask = "#####"
        Me.tbNumPPin.Name = "tbNumPPin"
        Me.tbNumPPin.Size = New System.Drawing.Size(60, 20)
        Me.tbNumPPin.TabIndex = 3
        Me.tbNumPPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbNumPPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(8, 78)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(250, 20)
        Me.Label132.TabIndex = 4
        Me.Label132.Text = "Sometida Electrónicamente"
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(8, 104)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(150, 20)
        Me.Label159.TabIndex = 5
        Me.Label159.Text = "Número de Sumisión:"
        '
        'lbNumConf
        '
        Me.lbNumConf.Location = New System.Drawing.Point(164, 104)
        Me.lbNumConf.Name = "lbNumConf"
        Me.lbNumConf.Size = New System.Drawing.Size(150, 20)
        Me.lbNumConf.TabIndex = 6
        Me.lbNumConf.Text = "Ninguno"
        '
        'Lbl060
        '
        Lbl060.Location = New System.Drawing.Point(8, 130)
        Lbl060.Name = "Lbl060"
        Lbl060.Size = New System.Drawing.Size(132, 20)
        Lbl060.TabIndex = 7
        Lbl060.Text = "Fecha de radicación:"
        '
        'lbFechaSom
        '
        Me.lbFechaSom.Location = New System.Drawing.Point(146, 130)
        Me.lbFechaSom.Name = "lbFechaSom"
        Me.lbFechaSom.Size = New System.Drawing.Size(150, 20)
        Me.lbFechaSom.TabIndex = 8
        Me.lbFechaSom.Text = "No Sometida aún"
        '
        'ub01
        '
        Me.ub01.Location = New System.Drawing.Point(8, 963)
        Me.ub01.Name = "ub01"
        Me.ub01.Size = New System.Drawing.Size(132, 28)
        Me.ub01.TabIndex = 147
        Me.ub01.Text = "Mostrar Planilla"
        '
        'ub02
        '
        Me.ub02.Location = New System.Drawing.Point(146, 963)
        Me.ub02.Name = "ub02"
        Me.ub02.Size = New System.Drawing.Size(130, 28)
        Me.ub02.TabIndex = 148
        Me.ub02.Text = "Mostrar 943-V"
        '
        'ub07
        '
        Me.ub07.Location = New System.Drawing.Point(282, 963)
        Me.ub07.Name = "ub07"
        Me.ub07.Size = New System.Drawing.Size(188, 28)
        Me.ub07.TabIndex = 149
        Me.ub07.Text = "Someter Electrónicamente"
        '
        'ub08
        '
        Me.ub08.Location = New System.Drawing.Point(476, 963)
        Me.ub08.Name = "ub08"
        Me.ub08.Size = New System.Drawing.Size(174, 28)
        Me.ub08.TabIndex = 150
        Me.ub08.Text = "Someter PRUEBA TestEnv"
        Me.ub08.Visible = False
        '
        'ub04
        '
        Me.ub04.Location = New System.Drawing.Point(656, 963)
        Me.ub04.Name = "ub04"
        Me.ub04.Size = New System.Drawing.Size(130, 28)
        Me.ub04.TabIndex = 151
        Me.ub04.Text = "Cerrar Forma"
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
        Me.Panel4.Controls.Add(Lbl063)
        Me.Panel4.Controls.Add(Me.ub16)
        Me.Panel4.Controls.Add(Me.ub17)
        Me.Panel4.Controls.Add(Me.lbSum2ID)
        Me.Panel4.Controls.Add(Me.lbSum2)
        Me.Panel4.Controls.Add(Me.LabelEspera7)
        Me.Panel4.Controls.Add(Me.lbSum1ID)
        Me.Panel4.Controls.Add(Me.lbImpPla)
        Me.Panel4.Controls.Add(Me.lbSum1)
        Me.Panel4.Controls.Add(Me.Label140)
        Me.Panel4.Controls.Add(Me.LabelEspera6)
        Me.Panel4.Controls.Add(Me.Label139)
        Me.Panel4.Controls.Add(Me.Label127)
        Me.Panel4.Controls.Add(Me.ub15)
        Me.Panel4.Controls.Add(Me.LabelEspera5)
        Me.Panel4.Controls.Add(Me.LabelEspera4)
        Me.Panel4.Controls.Add(Me.Label138)
        Me.Panel4.Controls.Add(Me.Label137)
        Me.Panel4.Controls.Add(Me.LabelEspera3)
        Me.Panel4.Controls.Add(Me.Label136)
        Me.Panel4.Controls.Add(Lbl064)
        Me.Panel4.Controls.Add(Lbl065)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(684, 451)
        Me.Panel4.TabIndex = 0
        '
        'Lbl063
        '
        Lbl063.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Lbl063.Location = New System.Drawing.Point(35, 15)
        Lbl063.Name = "Lbl063"
        Lbl063.Size = New System.Drawing.Size(613, 20)
        Lbl063.TabIndex = 0
        Lbl063.Text = "Proceso de Enviar Planilla 943-PR por Medios Electrónicos"
        '
        'ub16
        '
        Me.ub16.Location = New System.Drawing.Point(400, 404)
        Me.ub16.Name = "ub16"
        Me.ub16.Size = New System.Drawing.Size(104, 28)
        Me.ub16.TabIndex = 1
        Me.ub16.Text = "Procesar"
        '
        'ub17
        '
        Me.ub17.Location = New System.Drawing.Point(511, 404)
        Me.ub17.Name = "ub17"
        Me.ub17.Size = New System.Drawing.Size(104, 28)
        Me.ub17.TabIndex = 2
        Me.ub17.Text = "Salir"
        '
        'lbSum2ID
        '
        Me.lbSum2ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum2ID.Text = "00000000000000000000"
        Me.lbSum2ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum2ID.Location = New System.Drawing.Point(526, 378)
        Me.lbSum2ID.Name = "lbSum2ID"
        Me.lbSum2ID.Size = New System.Drawing.Size(148, 18)
        Me.lbSum2ID.TabIndex = 3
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
        Me.lbSum2.TabIndex = 4
        Me.lbSum2.Visible = False
        '
        'LabelEspera7
        '
        Me.LabelEspera7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera7.Text = "En Espera"
        Me.LabelEspera7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera7.Location = New System.Drawing.Point(70, 331)
        Me.LabelEspera7.Name = "LabelEspera7"
        Me.LabelEspera7.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera7.TabIndex = 5
        '
        'lbSum1ID
        '
        Me.lbSum1ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSum1ID.Text = "00000000000000000000"
        Me.lbSum1ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbSum1ID.Location = New System.Drawing.Point(526, 356)
        Me.lbSum1ID.Name = "lbSum1ID"
        Me.lbSum1ID.Size = New System.Drawing.Size(148, 18)
        Me.lbSum1ID.TabIndex = 6
        Me.lbSum1ID.Visible = False
        '
        'lbImpPla
        '
        Me.lbImpPla.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbImpPla.Text = "Imprimir Planilla Electrónica"
        Me.lbImpPla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbImpPla.Location = New System.Drawing.Point(69, 409)
        Me.lbImpPla.Name = "lbImpPla"
        Me.lbImpPla.Size = New System.Drawing.Size(257, 18)
        Me.lbImpPla.TabIndex = 7
        Me.lbImpPla.Visible = False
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
        Me.lbSum1.TabIndex = 8
        Me.lbSum1.Visible = False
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
        Me.Label140.TabIndex = 9
        '
        'LabelEspera6
        '
        Me.LabelEspera6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera6.Text = "En Espera"
        Me.LabelEspera6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera6.Location = New System.Drawing.Point(70, 297)
        Me.LabelEspera6.Name = "LabelEspera6"
        Me.LabelEspera6.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera6.TabIndex = 10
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
        Me.Label139.TabIndex = 11
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label127.Location = New System.Drawing.Point(-6, 55)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(686, 7)
        Me.Label127.TabIndex = 12
        '
        'ub15
        '
        Me.ub15.Text = "Print"
        Me.ub15.Location = New System.Drawing.Point(23, 404)
        Me.ub15.Name = "ub15"
        Me.ub15.Size = New System.Drawing.Size(44, 28)
        Me.ub15.TabIndex = 13
        Me.ub15.Visible = False
        '
        'LabelEspera5
        '
        Me.LabelEspera5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera5.Text = "En Espera"
        Me.LabelEspera5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera5.Location = New System.Drawing.Point(70, 264)
        Me.LabelEspera5.Name = "LabelEspera5"
        Me.LabelEspera5.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera5.TabIndex = 14
        '
        'LabelEspera4
        '
        Me.LabelEspera4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera4.Text = "En Espera"
        Me.LabelEspera4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera4.Location = New System.Drawing.Point(70, 231)
        Me.LabelEspera4.Name = "LabelEspera4"
        Me.LabelEspera4.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera4.TabIndex = 15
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
        Me.Label138.TabIndex = 16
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
        Me.Label137.TabIndex = 17
        '
        'LabelEspera3
        '
        Me.LabelEspera3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspera3.Text = "En Espera"
        Me.LabelEspera3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelEspera3.Location = New System.Drawing.Point(70, 197)
        Me.LabelEspera3.Name = "LabelEspera3"
        Me.LabelEspera3.Size = New System.Drawing.Size(105, 18)
        Me.LabelEspera3.TabIndex = 18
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
        Me.Label136.TabIndex = 19
        '
        'Lbl064
        '
        Lbl064.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl064.Location = New System.Drawing.Point(193, 169)
        Lbl064.Name = "Lbl064"
        Lbl064.Size = New System.Drawing.Size(81, 20)
        Lbl064.TabIndex = 20
        Lbl064.Text = "Proceso"
        '
        'Lbl065
        '
        Lbl065.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl065.Location = New System.Drawing.Point(70, 169)
        Lbl065.Name = "Lbl065"
        Lbl065.Size = New System.Drawing.Size(81, 20)
        Lbl065.TabIndex = 21
        Lbl065.Text = "Indicador"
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
        Me.Panel8.Controls.Add(Me.ub10)
        Me.Panel8.Controls.Add(Me.ub11)
        Me.Panel8.Controls.Add(Lbl062)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(5, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(946, 625)
        Me.Panel8.TabIndex = 0
        '
        'ub10
        '
        Me.ub10.Location = New System.Drawing.Point(710, 589)
        Me.ub10.Name = "ub10"
        Me.ub10.Size = New System.Drawing.Size(104, 28)
        Me.ub10.TabIndex = 0
        Me.ub10.Text = "Aceptar"
        '
        'ub11
        '
        Me.ub11.Location = New System.Drawing.Point(821, 589)
        Me.ub11.Name = "ub11"
        Me.ub11.Size = New System.Drawing.Size(104, 28)
        Me.ub11.TabIndex = 1
        Me.ub11.Text = "Salir"
        '
        'Lbl062
        '
        Lbl062.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Lbl062.Location = New System.Drawing.Point(129, 6)
        Lbl062.Name = "Lbl062"
        Lbl062.Size = New System.Drawing.Size(670, 20)
        Lbl062.TabIndex = 2
        Lbl062.Text = "D I S C L A I M E R"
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
        'Contribuciones943
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 780)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "Contribuciones943"
        Me.AutoScroll = True
        Me.KeyPreview = True
        Me.Text = "Planilla Anual 943-PR"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.un54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
