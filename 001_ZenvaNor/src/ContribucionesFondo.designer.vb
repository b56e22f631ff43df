Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ck01 As CheckBox
    Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents rbF1 As RadioButton
    Friend WithEvents rbF2 As RadioButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbE3 As RadioButton
    Friend WithEvents rbE2 As RadioButton
    Friend WithEvents rbE1 As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbDuenoRep As TextBox
    Friend WithEvents tbPerCont As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents tbPerPos As TextBox
    Friend WithEvents tbNumPtin As TextBox
    Friend WithEvents mTelPCont As MaskedTextBox
    Friend WithEvents mDuenoTel As MaskedTextBox
    Friend WithEvents tbDuenoTit As TextBox
    Friend WithEvents mPerPin As MaskedTextBox
    Friend WithEvents Clasif01 As TextBox
    Friend WithEvents Label3 As Label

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
        Me.tbTipo = New System.Windows.Forms.TextBox()
        Me.Clasif10 = New System.Windows.Forms.TextBox()
        Me.Clasif07 = New System.Windows.Forms.TextBox()
        Me.Clasif09 = New System.Windows.Forms.TextBox()
        Me.Clasif06 = New System.Windows.Forms.TextBox()
        Me.Clasif08 = New System.Windows.Forms.TextBox()
        Me.Clasif05 = New System.Windows.Forms.TextBox()
        Me.Clasif04 = New System.Windows.Forms.TextBox()
        Me.Clasif03 = New System.Windows.Forms.TextBox()
        Me.Clasif02 = New System.Windows.Forms.TextBox()
        Me.un24 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tbDism03 = New System.Windows.Forms.TextBox()
        Me.tbDism02 = New System.Windows.Forms.TextBox()
        Me.tbDism01 = New System.Windows.Forms.TextBox()
        Me.mZipP = New System.Windows.Forms.MaskedTextBox()
        Me.tbFonOfic = New System.Windows.Forms.TextBox()
        Me.tbPaisP = New System.Windows.Forms.TextBox()
        Me.tbMunP = New System.Windows.Forms.TextBox()
        Me.tbDir = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbCanV8 = New System.Windows.Forms.TextBox()
        Me.tbCanC8 = New System.Windows.Forms.TextBox()
        Me.tb10D01 = New System.Windows.Forms.TextBox()
        Me.UltraNumericEditor4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un25 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub3 = New Infragistics.Win.Misc.UltraButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.tb12Nom01 = New System.Windows.Forms.TextBox()
        Me.tbNat9 = New System.Windows.Forms.TextBox()
        Me.m10Zip01 = New System.Windows.Forms.MaskedTextBox()
        Me.tb10Pais01 = New System.Windows.Forms.TextBox()
        Me.tb10Mun01 = New System.Windows.Forms.TextBox()
        Me.un15 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un19 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un17 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un11 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un16 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un20 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.m10Tel01 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel10 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel05 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel09 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel04 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel07 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel02 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel08 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel03 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Tel06 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip10 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip05 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip09 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip04 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip07 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip02 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip08 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip03 = New System.Windows.Forms.MaskedTextBox()
        Me.m10Zip06 = New System.Windows.Forms.MaskedTextBox()
        Me.tb10Pais10 = New System.Windows.Forms.TextBox()
        Me.tb10Pais05 = New System.Windows.Forms.TextBox()
        Me.tb10Pais09 = New System.Windows.Forms.TextBox()
        Me.tb10Pais04 = New System.Windows.Forms.TextBox()
        Me.tb10Pais07 = New System.Windows.Forms.TextBox()
        Me.tb10Pais02 = New System.Windows.Forms.TextBox()
        Me.tb10Pais08 = New System.Windows.Forms.TextBox()
        Me.tb10Pais03 = New System.Windows.Forms.TextBox()
        Me.tb10Pais06 = New System.Windows.Forms.TextBox()
        Me.tb10Mun10 = New System.Windows.Forms.TextBox()
        Me.tb10Mun05 = New System.Windows.Forms.TextBox()
        Me.tb10Mun09 = New System.Windows.Forms.TextBox()
        Me.tb10Mun04 = New System.Windows.Forms.TextBox()
        Me.tb10Mun07 = New System.Windows.Forms.TextBox()
        Me.tb10Mun02 = New System.Windows.Forms.TextBox()
        Me.tb10Mun08 = New System.Windows.Forms.TextBox()
        Me.tb10Mun03 = New System.Windows.Forms.TextBox()
        Me.tb10Mun06 = New System.Windows.Forms.TextBox()
        Me.tb10D10 = New System.Windows.Forms.TextBox()
        Me.tb10D05 = New System.Windows.Forms.TextBox()
        Me.tb10D09 = New System.Windows.Forms.TextBox()
        Me.tb10D04 = New System.Windows.Forms.TextBox()
        Me.tb10D07 = New System.Windows.Forms.TextBox()
        Me.tb10D02 = New System.Windows.Forms.TextBox()
        Me.tb10D08 = New System.Windows.Forms.TextBox()
        Me.tb10D03 = New System.Windows.Forms.TextBox()
        Me.tb10D06 = New System.Windows.Forms.TextBox()
        Me.tb11Cue01 = New System.Windows.Forms.TextBox()
        Me.tb11Cuc01 = New System.Windows.Forms.TextBox()
        Me.tb11Loc01 = New System.Windows.Forms.TextBox()
        Me.un26 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tb12Clav05 = New System.Windows.Forms.TextBox()
        Me.tb12Clav04 = New System.Windows.Forms.TextBox()
        Me.tb12Clav02 = New System.Windows.Forms.TextBox()
        Me.tb12Clav03 = New System.Windows.Forms.TextBox()
        Me.tb12Clav01 = New System.Windows.Forms.TextBox()
        Me.tb12Grup05 = New System.Windows.Forms.TextBox()
        Me.tb12Grup04 = New System.Windows.Forms.TextBox()
        Me.tb12Grup02 = New System.Windows.Forms.TextBox()
        Me.tb12Grup03 = New System.Windows.Forms.TextBox()
        Me.tb12Grup01 = New System.Windows.Forms.TextBox()
        Me.tb12Pues05 = New System.Windows.Forms.TextBox()
        Me.tb12Pues04 = New System.Windows.Forms.TextBox()
        Me.tb12Pues02 = New System.Windows.Forms.TextBox()
        Me.tb12Pues03 = New System.Windows.Forms.TextBox()
        Me.tb12Pues01 = New System.Windows.Forms.TextBox()
        Me.tb12Nom05 = New System.Windows.Forms.TextBox()
        Me.tb12Nom04 = New System.Windows.Forms.TextBox()
        Me.tb12Nom02 = New System.Windows.Forms.TextBox()
        Me.tb12Nom03 = New System.Windows.Forms.TextBox()
        Me.tb11Cue03 = New System.Windows.Forms.TextBox()
        Me.tb11Cue02 = New System.Windows.Forms.TextBox()
        Me.tb11Cuc03 = New System.Windows.Forms.TextBox()
        Me.tb11Cuc02 = New System.Windows.Forms.TextBox()
        Me.tb11Loc03 = New System.Windows.Forms.TextBox()
        Me.tb11Loc02 = New System.Windows.Forms.TextBox()
        Me.un28 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un27 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un33 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un32 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un30 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un31 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un29 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tb13DA05 = New System.Windows.Forms.TextBox()
        Me.tb13DA04 = New System.Windows.Forms.TextBox()
        Me.tb13DA02 = New System.Windows.Forms.TextBox()
        Me.tb13DA03 = New System.Windows.Forms.TextBox()
        Me.tb13DA01 = New System.Windows.Forms.TextBox()
        Me.tb13Clas05 = New System.Windows.Forms.TextBox()
        Me.tb13Clas04 = New System.Windows.Forms.TextBox()
        Me.tb13Clas02 = New System.Windows.Forms.TextBox()
        Me.tb13Clas03 = New System.Windows.Forms.TextBox()
        Me.tb13Clas01 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.m13Fec05 = New System.Windows.Forms.MaskedTextBox()
        Me.m13Fec04 = New System.Windows.Forms.MaskedTextBox()
        Me.m13Fec03 = New System.Windows.Forms.MaskedTextBox()
        Me.m13Fec02 = New System.Windows.Forms.MaskedTextBox()
        Me.m13Fec01 = New System.Windows.Forms.MaskedTextBox()
        Me.mZipLib = New System.Windows.Forms.MaskedTextBox()
        Me.tb13Lib01 = New System.Windows.Forms.TextBox()
        Me.tb13LIb02 = New System.Windows.Forms.TextBox()
        Me.tb13LIb04 = New System.Windows.Forms.TextBox()
        Me.tb13LIb03 = New System.Windows.Forms.TextBox()
        Me.ub5 = New Infragistics.Win.Misc.UltraButton()
        Me.unGrupo01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unGrupo02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unClave01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un34 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un35 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tbDism04 = New System.Windows.Forms.TextBox()
        Me.tb10Dir10 = New System.Windows.Forms.TextBox()
        Me.tb10Dir05 = New System.Windows.Forms.TextBox()
        Me.tb10Dir09 = New System.Windows.Forms.TextBox()
        Me.tb10Dir04 = New System.Windows.Forms.TextBox()
        Me.tb10Dir07 = New System.Windows.Forms.TextBox()
        Me.tb10Dir02 = New System.Windows.Forms.TextBox()
        Me.tb10Dir08 = New System.Windows.Forms.TextBox()
        Me.tb10Dir03 = New System.Windows.Forms.TextBox()
        Me.tb10Dir06 = New System.Windows.Forms.TextBox()
        Me.tb10Dir01 = New System.Windows.Forms.TextBox()
        Me.mLibFax = New System.Windows.Forms.MaskedTextBox()
        Me.mLibVoz = New System.Windows.Forms.MaskedTextBox()
        Me.ub4 = New Infragistics.Win.Misc.UltraButton()
        Me.mNumPol = New System.Windows.Forms.MaskedTextBox()
        Me.mNumCont = New System.Windows.Forms.MaskedTextBox()
        Me.lbNumFed = New System.Windows.Forms.Label()
        Me.unEmp01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.ub1 = New Infragistics.Win.Misc.UltraButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ck01 = New System.Windows.Forms.CheckBox()
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un23 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbF1 = New System.Windows.Forms.RadioButton()
        Me.rbF2 = New System.Windows.Forms.RadioButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.rbE3 = New System.Windows.Forms.RadioButton()
        Me.rbE2 = New System.Windows.Forms.RadioButton()
        Me.rbE1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ub2 = New Infragistics.Win.Misc.UltraButton()
        Me.tbDuenoRep = New System.Windows.Forms.TextBox()
        Me.tbPerCont = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbPerPos = New System.Windows.Forms.TextBox()
        Me.tbNumPtin = New System.Windows.Forms.TextBox()
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox()
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox()
        Me.tbDuenoTit = New System.Windows.Forms.TextBox()
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox()
        Me.Clasif01 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.unEmp07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp10 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmp02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.unEmpTot = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ub8 = New Infragistics.Win.Misc.UltraButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ub9 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ub7 = New Infragistics.Win.Misc.UltraButton()
        Me.Label80 = New System.Windows.Forms.Label()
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
        Me.Panel1.SuspendLayout()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmp10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unEmpTot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraNumericEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.unClave01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unClave10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unGrupo10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(8, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(470, 26)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Declaración de Nómina - Fondo del Seguro del Estado"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(484, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Escoja el año>>"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(600, 8)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.TabStop = False
        '
        'Lbl001
        '
        Lbl001.Location = New System.Drawing.Point(706, 8)
        Lbl001.Name = "Lbl001"
        Lbl001.Size = New System.Drawing.Size(87, 20)
        Lbl001.TabIndex = 3
        Lbl001.Text = "Núm. Patronal"
        '
        'lbNumFed
        '
        Me.lbNumFed.Location = New System.Drawing.Point(799, 8)
        Me.lbNumFed.Name = "lbNumFed"
        Me.lbNumFed.Size = New System.Drawing.Size(150, 20)
        Me.lbNumFed.TabIndex = 4
        '
        'ub1
        '
        Me.ub1.Location = New System.Drawing.Point(8, 40)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(132, 28)
        Me.ub1.TabIndex = 5
        Me.ub1.Text = "Mostrar Planilla"
        '
        'ub4
        '
        Me.ub4.Location = New System.Drawing.Point(146, 40)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(244, 28)
        Me.ub4.TabIndex = 6
        Me.ub4.Text = "Copiar Planilla del Año Anterior"
        '
        'ub2
        '
        Me.ub2.Location = New System.Drawing.Point(396, 40)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(130, 28)
        Me.ub2.TabIndex = 7
        Me.ub2.Text = "Cerrar Forma"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(8, 74)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1170, 6)
        Me.Label38.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Lbl002)
        Me.Panel1.Controls.Add(Me.tbFonOfic)
        Me.Panel1.Controls.Add(Lbl003)
        Me.Panel1.Controls.Add(Me.tbDir)
        Me.Panel1.Controls.Add(Lbl004)
        Me.Panel1.Controls.Add(Me.tbMunP)
        Me.Panel1.Controls.Add(Lbl005)
        Me.Panel1.Controls.Add(Me.tbPaisP)
        Me.Panel1.Controls.Add(Lbl006)
        Me.Panel1.Controls.Add(Me.mZipP)
        Me.Panel1.Controls.Add(Lbl007)
        Me.Panel1.Controls.Add(Me.mNumPol)
        Me.Panel1.Controls.Add(Lbl008)
        Me.Panel1.Controls.Add(Me.tbTipo)
        Me.Panel1.Controls.Add(Lbl009)
        Me.Panel1.Controls.Add(Me.mNumCont)
        Me.Panel1.Controls.Add(Lbl010)
        Me.Panel1.Controls.Add(Me.un23)
        Me.Panel1.Controls.Add(Lbl011)
        Me.Panel1.Controls.Add(Me.un24)
        Me.Panel1.Controls.Add(Lbl012)
        Me.Panel1.Controls.Add(Me.tbDism01)
        Me.Panel1.Controls.Add(Me.tbDism02)
        Me.Panel1.Controls.Add(Me.tbDism03)
        Me.Panel1.Controls.Add(Me.tbDism04)
        Me.Panel1.Controls.Add(Lbl013)
        Me.Panel1.Controls.Add(Me.tbCanV8)
        Me.Panel1.Controls.Add(Lbl014)
        Me.Panel1.Controls.Add(Me.tbCanC8)
        Me.Panel1.Controls.Add(Lbl015)
        Me.Panel1.Controls.Add(Me.un25)
        Me.Panel1.Controls.Add(Lbl016)
        Me.Panel1.Controls.Add(Me.tbNat9)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.ub7)
        Me.Panel1.Controls.Add(Lbl017)
        Me.Panel1.Controls.Add(Lbl018)
        Me.Panel1.Controls.Add(Lbl019)
        Me.Panel1.Controls.Add(Lbl020)
        Me.Panel1.Controls.Add(Lbl021)
        Me.Panel1.Controls.Add(Lbl022)
        Me.Panel1.Controls.Add(Me.Clasif01)
        Me.Panel1.Controls.Add(Me.un01)
        Me.Panel1.Controls.Add(Me.un11)
        Me.Panel1.Controls.Add(Me.unEmp01)
        Me.Panel1.Controls.Add(Me.Clasif02)
        Me.Panel1.Controls.Add(Me.un02)
        Me.Panel1.Controls.Add(Me.un12)
        Me.Panel1.Controls.Add(Me.unEmp02)
        Me.Panel1.Controls.Add(Me.Clasif03)
        Me.Panel1.Controls.Add(Me.un03)
        Me.Panel1.Controls.Add(Me.un13)
        Me.Panel1.Controls.Add(Me.unEmp03)
        Me.Panel1.Controls.Add(Me.Clasif04)
        Me.Panel1.Controls.Add(Me.un04)
        Me.Panel1.Controls.Add(Me.un14)
        Me.Panel1.Controls.Add(Me.unEmp04)
        Me.Panel1.Controls.Add(Me.Clasif05)
        Me.Panel1.Controls.Add(Me.un05)
        Me.Panel1.Controls.Add(Me.un15)
        Me.Panel1.Controls.Add(Me.unEmp05)
        Me.Panel1.Controls.Add(Me.Clasif06)
        Me.Panel1.Controls.Add(Me.un06)
        Me.Panel1.Controls.Add(Me.un16)
        Me.Panel1.Controls.Add(Me.unEmp06)
        Me.Panel1.Controls.Add(Me.Clasif07)
        Me.Panel1.Controls.Add(Me.un07)
        Me.Panel1.Controls.Add(Me.un17)
        Me.Panel1.Controls.Add(Me.unEmp07)
        Me.Panel1.Controls.Add(Me.Clasif08)
        Me.Panel1.Controls.Add(Me.un08)
        Me.Panel1.Controls.Add(Me.un18)
        Me.Panel1.Controls.Add(Me.unEmp08)
        Me.Panel1.Controls.Add(Me.Clasif09)
        Me.Panel1.Controls.Add(Me.un09)
        Me.Panel1.Controls.Add(Me.un19)
        Me.Panel1.Controls.Add(Me.unEmp09)
        Me.Panel1.Controls.Add(Me.Clasif10)
        Me.Panel1.Controls.Add(Me.un10)
        Me.Panel1.Controls.Add(Me.un20)
        Me.Panel1.Controls.Add(Me.unEmp10)
        Me.Panel1.Controls.Add(Lbl023)
        Me.Panel1.Controls.Add(Me.un34)
        Me.Panel1.Controls.Add(Me.un35)
        Me.Panel1.Controls.Add(Me.unEmpTot)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Lbl024)
        Me.Panel1.Controls.Add(Lbl025)
        Me.Panel1.Controls.Add(Lbl026)
        Me.Panel1.Controls.Add(Lbl027)
        Me.Panel1.Controls.Add(Lbl028)
        Me.Panel1.Controls.Add(Lbl029)
        Me.Panel1.Controls.Add(Lbl030)
        Me.Panel1.Controls.Add(Lbl031)
        Me.Panel1.Controls.Add(Me.tb10D01)
        Me.Panel1.Controls.Add(Me.m10Tel01)
        Me.Panel1.Controls.Add(Me.tb10Dir01)
        Me.Panel1.Controls.Add(Me.tb10Mun01)
        Me.Panel1.Controls.Add(Me.tb10Pais01)
        Me.Panel1.Controls.Add(Me.m10Zip01)
        Me.Panel1.Controls.Add(Lbl032)
        Me.Panel1.Controls.Add(Me.tb10D02)
        Me.Panel1.Controls.Add(Me.m10Tel02)
        Me.Panel1.Controls.Add(Me.tb10Dir02)
        Me.Panel1.Controls.Add(Me.tb10Mun02)
        Me.Panel1.Controls.Add(Me.tb10Pais02)
        Me.Panel1.Controls.Add(Me.m10Zip02)
        Me.Panel1.Controls.Add(Lbl033)
        Me.Panel1.Controls.Add(Me.tb10D03)
        Me.Panel1.Controls.Add(Me.m10Tel03)
        Me.Panel1.Controls.Add(Me.tb10Dir03)
        Me.Panel1.Controls.Add(Me.tb10Mun03)
        Me.Panel1.Controls.Add(Me.tb10Pais03)
        Me.Panel1.Controls.Add(Me.m10Zip03)
        Me.Panel1.Controls.Add(Lbl034)
        Me.Panel1.Controls.Add(Me.tb10D04)
        Me.Panel1.Controls.Add(Me.m10Tel04)
        Me.Panel1.Controls.Add(Me.tb10Dir04)
        Me.Panel1.Controls.Add(Me.tb10Mun04)
        Me.Panel1.Controls.Add(Me.tb10Pais04)
        Me.Panel1.Controls.Add(Me.m10Zip04)
        Me.Panel1.Controls.Add(Lbl035)
        Me.Panel1.Controls.Add(Me.tb10D05)
        Me.Panel1.Controls.Add(Me.m10Tel05)
        Me.Panel1.Controls.Add(Me.tb10Dir05)
        Me.Panel1.Controls.Add(Me.tb10Mun05)
        Me.Panel1.Controls.Add(Me.tb10Pais05)
        Me.Panel1.Controls.Add(Me.m10Zip05)
        Me.Panel1.Controls.Add(Lbl036)
        Me.Panel1.Controls.Add(Me.tb10D06)
        Me.Panel1.Controls.Add(Me.m10Tel06)
        Me.Panel1.Controls.Add(Me.tb10Dir06)
        Me.Panel1.Controls.Add(Me.tb10Mun06)
        Me.Panel1.Controls.Add(Me.tb10Pais06)
        Me.Panel1.Controls.Add(Me.m10Zip06)
        Me.Panel1.Controls.Add(Lbl037)
        Me.Panel1.Controls.Add(Me.tb10D07)
        Me.Panel1.Controls.Add(Me.m10Tel07)
        Me.Panel1.Controls.Add(Me.tb10Dir07)
        Me.Panel1.Controls.Add(Me.tb10Mun07)
        Me.Panel1.Controls.Add(Me.tb10Pais07)
        Me.Panel1.Controls.Add(Me.m10Zip07)
        Me.Panel1.Controls.Add(Lbl038)
        Me.Panel1.Controls.Add(Me.tb10D08)
        Me.Panel1.Controls.Add(Me.m10Tel08)
        Me.Panel1.Controls.Add(Me.tb10Dir08)
        Me.Panel1.Controls.Add(Me.tb10Mun08)
        Me.Panel1.Controls.Add(Me.tb10Pais08)
        Me.Panel1.Controls.Add(Me.m10Zip08)
        Me.Panel1.Controls.Add(Lbl039)
        Me.Panel1.Controls.Add(Me.tb10D09)
        Me.Panel1.Controls.Add(Me.m10Tel09)
        Me.Panel1.Controls.Add(Me.tb10Dir09)
        Me.Panel1.Controls.Add(Me.tb10Mun09)
        Me.Panel1.Controls.Add(Me.tb10Pais09)
        Me.Panel1.Controls.Add(Me.m10Zip09)
        Me.Panel1.Controls.Add(Lbl040)
        Me.Panel1.Controls.Add(Me.tb10D10)
        Me.Panel1.Controls.Add(Me.m10Tel10)
        Me.Panel1.Controls.Add(Me.tb10Dir10)
        Me.Panel1.Controls.Add(Me.tb10Mun10)
        Me.Panel1.Controls.Add(Me.tb10Pais10)
        Me.Panel1.Controls.Add(Me.m10Zip10)
        Me.Panel1.Controls.Add(Lbl041)
        Me.Panel1.Controls.Add(Lbl042)
        Me.Panel1.Controls.Add(Lbl043)
        Me.Panel1.Controls.Add(Lbl044)
        Me.Panel1.Controls.Add(Lbl045)
        Me.Panel1.Controls.Add(Lbl046)
        Me.Panel1.Controls.Add(Me.tb11Loc01)
        Me.Panel1.Controls.Add(Me.tb11Cue01)
        Me.Panel1.Controls.Add(Me.tb11Cuc01)
        Me.Panel1.Controls.Add(Me.un26)
        Me.Panel1.Controls.Add(Lbl047)
        Me.Panel1.Controls.Add(Me.tb11Loc02)
        Me.Panel1.Controls.Add(Me.tb11Cue02)
        Me.Panel1.Controls.Add(Me.tb11Cuc02)
        Me.Panel1.Controls.Add(Me.un27)
        Me.Panel1.Controls.Add(Lbl048)
        Me.Panel1.Controls.Add(Me.tb11Loc03)
        Me.Panel1.Controls.Add(Me.tb11Cue03)
        Me.Panel1.Controls.Add(Me.tb11Cuc03)
        Me.Panel1.Controls.Add(Me.un28)
        Me.Panel1.Controls.Add(Lbl049)
        Me.Panel1.Controls.Add(Lbl050)
        Me.Panel1.Controls.Add(Lbl051)
        Me.Panel1.Controls.Add(Lbl052)
        Me.Panel1.Controls.Add(Lbl053)
        Me.Panel1.Controls.Add(Lbl054)
        Me.Panel1.Controls.Add(Lbl055)
        Me.Panel1.Controls.Add(Me.tb12Nom01)
        Me.Panel1.Controls.Add(Me.tb12Pues01)
        Me.Panel1.Controls.Add(Me.tb12Clav01)
        Me.Panel1.Controls.Add(Me.tb12Grup01)
        Me.Panel1.Controls.Add(Me.un29)
        Me.Panel1.Controls.Add(Lbl056)
        Me.Panel1.Controls.Add(Me.tb12Nom02)
        Me.Panel1.Controls.Add(Me.tb12Pues02)
        Me.Panel1.Controls.Add(Me.tb12Clav02)
        Me.Panel1.Controls.Add(Me.tb12Grup02)
        Me.Panel1.Controls.Add(Me.un30)
        Me.Panel1.Controls.Add(Lbl057)
        Me.Panel1.Controls.Add(Me.tb12Nom03)
        Me.Panel1.Controls.Add(Me.tb12Pues03)
        Me.Panel1.Controls.Add(Me.tb12Clav03)
        Me.Panel1.Controls.Add(Me.tb12Grup03)
        Me.Panel1.Controls.Add(Me.un31)
        Me.Panel1.Controls.Add(Lbl058)
        Me.Panel1.Controls.Add(Me.tb12Nom04)
        Me.Panel1.Controls.Add(Me.tb12Pues04)
        Me.Panel1.Controls.Add(Me.tb12Clav04)
        Me.Panel1.Controls.Add(Me.tb12Grup04)
        Me.Panel1.Controls.Add(Me.un32)
        Me.Panel1.Controls.Add(Lbl059)
        Me.Panel1.Controls.Add(Me.tb12Nom05)
        Me.Panel1.Controls.Add(Me.tb12Pues05)
        Me.Panel1.Controls.Add(Me.tb12Clav05)
        Me.Panel1.Controls.Add(Me.tb12Grup05)
        Me.Panel1.Controls.Add(Me.un33)
        Me.Panel1.Controls.Add(Lbl060)
        Me.Panel1.Controls.Add(Lbl061)
        Me.Panel1.Controls.Add(Lbl062)
        Me.Panel1.Controls.Add(Lbl063)
        Me.Panel1.Controls.Add(Lbl064)
        Me.Panel1.Controls.Add(Me.tb13Clas01)
        Me.Panel1.Controls.Add(Me.m13Fec01)
        Me.Panel1.Controls.Add(Me.tb13DA01)
        Me.Panel1.Controls.Add(Lbl065)
        Me.Panel1.Controls.Add(Me.tb13Clas02)
        Me.Panel1.Controls.Add(Me.m13Fec02)
        Me.Panel1.Controls.Add(Me.tb13DA02)
        Me.Panel1.Controls.Add(Lbl066)
        Me.Panel1.Controls.Add(Me.tb13Clas03)
        Me.Panel1.Controls.Add(Me.m13Fec03)
        Me.Panel1.Controls.Add(Me.tb13DA03)
        Me.Panel1.Controls.Add(Lbl067)
        Me.Panel1.Controls.Add(Me.tb13Clas04)
        Me.Panel1.Controls.Add(Me.m13Fec04)
        Me.Panel1.Controls.Add(Me.tb13DA04)
        Me.Panel1.Controls.Add(Lbl068)
        Me.Panel1.Controls.Add(Me.tb13Clas05)
        Me.Panel1.Controls.Add(Me.m13Fec05)
        Me.Panel1.Controls.Add(Me.tb13DA05)
        Me.Panel1.Controls.Add(Lbl069)
        Me.Panel1.Controls.Add(Lbl070)
        Me.Panel1.Controls.Add(Me.tb13Lib01)
        Me.Panel1.Controls.Add(Lbl071)
        Me.Panel1.Controls.Add(Me.tb13LIb02)
        Me.Panel1.Controls.Add(Lbl072)
        Me.Panel1.Controls.Add(Me.tb13LIb03)
        Me.Panel1.Controls.Add(Lbl073)
        Me.Panel1.Controls.Add(Me.tb13LIb04)
        Me.Panel1.Controls.Add(Lbl074)
        Me.Panel1.Controls.Add(Me.mZipLib)
        Me.Panel1.Controls.Add(Lbl075)
        Me.Panel1.Controls.Add(Me.mLibVoz)
        Me.Panel1.Controls.Add(Lbl076)
        Me.Panel1.Controls.Add(Me.mLibFax)
        Me.Panel1.Controls.Add(Me.UltraGroupBox4)
        Me.Panel1.Controls.Add(Me.UltraGroupBox3)
        Me.Panel1.Controls.Add(Me.ub5)
        Me.Panel1.Controls.Add(Me.ck01)
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.UltraNumericEditor4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(0, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1175, 670)
        Me.Panel1.TabIndex = 9
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(8, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(700, 22)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Información del Patrono y de la Póliza"
        '
        'Lbl002
        '
        Lbl002.Location = New System.Drawing.Point(8, 36)
        Lbl002.Name = "Lbl002"
        Lbl002.Size = New System.Drawing.Size(150, 20)
        Lbl002.TabIndex = 1
        Lbl002.Text = "Oficina del Fondo"
        '
        'tbFonOfic
        '
        Me.tbFonOfic.Location = New System.Drawing.Point(164, 36)
        Me.tbFonOfic.Name = "tbFonOfic"
        Me.tbFonOfic.Size = New System.Drawing.Size(250, 20)
        Me.tbFonOfic.TabIndex = 2
        '
        'Lbl003
        '
        Lbl003.Location = New System.Drawing.Point(420, 36)
        Lbl003.Name = "Lbl003"
        Lbl003.Size = New System.Drawing.Size(80, 20)
        Lbl003.TabIndex = 3
        Lbl003.Text = "Dirección"
        '
        'tbDir
        '
        Me.tbDir.Location = New System.Drawing.Point(506, 36)
        Me.tbDir.Name = "tbDir"
        Me.tbDir.Size = New System.Drawing.Size(300, 20)
        Me.tbDir.TabIndex = 4
        '
        'Lbl004
        '
        Lbl004.Location = New System.Drawing.Point(8, 62)
        Lbl004.Name = "Lbl004"
        Lbl004.Size = New System.Drawing.Size(150, 20)
        Lbl004.TabIndex = 5
        Lbl004.Text = "Municipio"
        '
        'tbMunP
        '
        Me.tbMunP.Location = New System.Drawing.Point(164, 62)
        Me.tbMunP.Name = "tbMunP"
        Me.tbMunP.Size = New System.Drawing.Size(150, 20)
        Me.tbMunP.TabIndex = 6
        '
        'Lbl005
        '
        Lbl005.Location = New System.Drawing.Point(320, 62)
        Lbl005.Name = "Lbl005"
        Lbl005.Size = New System.Drawing.Size(80, 20)
        Lbl005.TabIndex = 7
        Lbl005.Text = "País"
        '
        'tbPaisP
        '
        Me.tbPaisP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPaisP.Location = New System.Drawing.Point(406, 62)
        Me.tbPaisP.MaxLength = 2
        Me.tbPaisP.Name = "tbPaisP"
        Me.tbPaisP.Size = New System.Drawing.Size(40, 20)
        Me.tbPaisP.TabIndex = 8
        '
        'Lbl006
        '
        Lbl006.Location = New System.Drawing.Point(452, 62)
        Lbl006.Name = "Lbl006"
        Lbl006.Size = New System.Drawing.Size(80, 20)
        Lbl006.TabIndex = 9
        Lbl006.Text = "Zona Postal"
        '
        'mZipP
        '
        Me.mZipP.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mZipP.Location = New System.Drawing.Point(538, 62)
        Me.mZipP.Mask = "#####"
        Me.mZipP.Name = "mZipP"
        Me.mZipP.Size = New System.Drawing.Size(70, 20)
        Me.mZipP.TabIndex = 10
        Me.mZipP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mZipP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl007
        '
        Lbl007.Location = New System.Drawing.Point(8, 88)
        Lbl007.Name = "Lbl007"
        Lbl007.Size = New System.Drawing.Size(150, 20)
        Lbl007.TabIndex = 11
        Lbl007.Text = "Núm. de Póliza"
        '
        'mNumPol
        '
        Me.mNumPol.Location = New System.Drawing.Point(164, 88)
        Me.mNumPol.Name = "mNumPol"
        Me.mNumPol.Size = New System.Drawing.Size(130, 20)
        Me.mNumPol.TabIndex = 12
        '
        'Lbl008
        '
        Lbl008.Location = New System.Drawing.Point(300, 88)
        Lbl008.Name = "Lbl008"
        Lbl008.Size = New System.Drawing.Size(110, 20)
        Lbl008.TabIndex = 13
        Lbl008.Text = "Tipo de Patrono"
        '
        'tbTipo
        '
        Me.tbTipo.Location = New System.Drawing.Point(416, 88)
        Me.tbTipo.Name = "tbTipo"
        Me.tbTipo.Size = New System.Drawing.Size(100, 20)
        Me.tbTipo.TabIndex = 14
        '
        'Lbl009
        '
        Lbl009.Location = New System.Drawing.Point(522, 88)
        Lbl009.Name = "Lbl009"
        Lbl009.Size = New System.Drawing.Size(110, 20)
        Lbl009.TabIndex = 15
        Lbl009.Text = "Núm. de Contrato"
        '
        'mNumCont
        '
        Me.mNumCont.Location = New System.Drawing.Point(638, 88)
        Me.mNumCont.Name = "mNumCont"
        Me.mNumCont.Size = New System.Drawing.Size(130, 20)
        Me.mNumCont.TabIndex = 16
        '
        'Lbl010
        '
        Lbl010.Location = New System.Drawing.Point(8, 114)
        Lbl010.Name = "Lbl010"
        Lbl010.Size = New System.Drawing.Size(150, 20)
        Lbl010.TabIndex = 17
        Lbl010.Text = "Cantidad de planillas"
        '
        'un23
        '
        Me.un23.Location = New System.Drawing.Point(164, 114)
        Me.un23.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un23.Name = "un23"
        Me.un23.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.un23.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un23.Size = New System.Drawing.Size(100, 21)
        Me.un23.TabIndex = 18
        '
        'Lbl011
        '
        Lbl011.Location = New System.Drawing.Point(270, 114)
        Lbl011.Name = "Lbl011"
        Lbl011.Size = New System.Drawing.Size(130, 20)
        Lbl011.TabIndex = 19
        Lbl011.Text = "Cantidad de remesas"
        '
        'un24
        '
        Me.un24.Location = New System.Drawing.Point(406, 114)
        Me.un24.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un24.Name = "un24"
        Me.un24.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.un24.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un24.Size = New System.Drawing.Size(100, 21)
        Me.un24.TabIndex = 20
        '
        'Lbl012
        '
        Lbl012.Location = New System.Drawing.Point(8, 141)
        Lbl012.Name = "Lbl012"
        Lbl012.Size = New System.Drawing.Size(150, 20)
        Lbl012.TabIndex = 21
        Lbl012.Text = "Disminución de nómina"
        '
        'tbDism01
        '
        Me.tbDism01.Location = New System.Drawing.Point(164, 141)
        Me.tbDism01.Name = "tbDism01"
        Me.tbDism01.Size = New System.Drawing.Size(110, 20)
        Me.tbDism01.TabIndex = 22
        '
        'tbDism02
        '
        Me.tbDism02.Location = New System.Drawing.Point(280, 141)
        Me.tbDism02.Name = "tbDism02"
        Me.tbDism02.Size = New System.Drawing.Size(110, 20)
        Me.tbDism02.TabIndex = 23
        '
        'tbDism03
        '
        Me.tbDism03.Location = New System.Drawing.Point(396, 141)
        Me.tbDism03.Name = "tbDism03"
        Me.tbDism03.Size = New System.Drawing.Size(110, 20)
        Me.tbDism03.TabIndex = 24
        '
        'tbDism04
        '
        Me.tbDism04.Location = New System.Drawing.Point(512, 141)
        Me.tbDism04.Name = "tbDism04"
        Me.tbDism04.Size = New System.Drawing.Size(110, 20)
        Me.tbDism04.TabIndex = 25
        '
        'Lbl013
        '
        Lbl013.Location = New System.Drawing.Point(8, 167)
        Lbl013.Name = "Lbl013"
        Lbl013.Size = New System.Drawing.Size(150, 20)
        Lbl013.TabIndex = 26
        Lbl013.Text = "Cantidad de vehículos"
        '
        'tbCanV8
        '
        Me.tbCanV8.Location = New System.Drawing.Point(164, 167)
        Me.tbCanV8.Name = "tbCanV8"
        Me.tbCanV8.Size = New System.Drawing.Size(60, 20)
        Me.tbCanV8.TabIndex = 27
        '
        'Lbl014
        '
        Lbl014.Location = New System.Drawing.Point(230, 167)
        Lbl014.Name = "Lbl014"
        Lbl014.Size = New System.Drawing.Size(130, 20)
        Lbl014.TabIndex = 28
        Lbl014.Text = "Cantidad de choferes"
        '
        'tbCanC8
        '
        Me.tbCanC8.Location = New System.Drawing.Point(366, 167)
        Me.tbCanC8.Name = "tbCanC8"
        Me.tbCanC8.Size = New System.Drawing.Size(60, 20)
        Me.tbCanC8.TabIndex = 29
        '
        'Lbl015
        '
        Lbl015.Location = New System.Drawing.Point(8, 193)
        Lbl015.Name = "Lbl015"
        Lbl015.Size = New System.Drawing.Size(150, 20)
        Lbl015.TabIndex = 30
        Lbl015.Text = "Nómina pagada"
        '
        'un25
        '
        Me.un25.Location = New System.Drawing.Point(164, 193)
        Me.un25.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un25.MaskInput = "-nnnnnnnnn.nn"
        Me.un25.Name = "un25"
        Me.un25.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un25.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un25.Size = New System.Drawing.Size(100, 21)
        Me.un25.TabIndex = 31
        '
        'Lbl016
        '
        Lbl016.Location = New System.Drawing.Point(270, 193)
        Lbl016.Name = "Lbl016"
        Lbl016.Size = New System.Drawing.Size(140, 20)
        Lbl016.TabIndex = 32
        Lbl016.Text = "Naturaleza del negocio"
        '
        'tbNat9
        '
        Me.tbNat9.Location = New System.Drawing.Point(416, 193)
        Me.tbNat9.Name = "tbNat9"
        Me.tbNat9.Size = New System.Drawing.Size(300, 20)
        Me.tbNat9.TabIndex = 33
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label36.Location = New System.Drawing.Point(8, 220)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(600, 20)
        Me.Label36.TabIndex = 34
        Me.Label36.Text = "Nómina por Clasificación del Fondo (según la clasificación de cada empleado)"
        '
        'ub7
        '
        Me.ub7.Location = New System.Drawing.Point(614, 220)
        Me.ub7.Name = "ub7"
        Me.ub7.Size = New System.Drawing.Size(30, 24)
        Me.ub7.TabIndex = 35
        Me.ub7.Text = "?"
        '
        'Lbl017
        '
        Lbl017.Location = New System.Drawing.Point(8, 250)
        Lbl017.Name = "Lbl017"
        Lbl017.Size = New System.Drawing.Size(336, 20)
        Lbl017.TabIndex = 36
        Lbl017.Text = "Clasificación"
        '
        'Lbl018
        '
        Lbl018.Location = New System.Drawing.Point(350, 250)
        Lbl018.Name = "Lbl018"
        Lbl018.Size = New System.Drawing.Size(86, 20)
        Lbl018.TabIndex = 37
        Lbl018.Text = "Clave"
        '
        'Lbl019
        '
        Lbl019.Location = New System.Drawing.Point(442, 250)
        Lbl019.Name = "Lbl019"
        Lbl019.Size = New System.Drawing.Size(86, 20)
        Lbl019.TabIndex = 38
        Lbl019.Text = "Grupo"
        '
        'Lbl020
        '
        Lbl020.Location = New System.Drawing.Point(534, 250)
        Lbl020.Name = "Lbl020"
        Lbl020.Size = New System.Drawing.Size(100, 20)
        Lbl020.TabIndex = 39
        Lbl020.Text = "Nómina actual"
        '
        'Lbl021
        '
        Lbl021.Location = New System.Drawing.Point(640, 250)
        Lbl021.Name = "Lbl021"
        Lbl021.Size = New System.Drawing.Size(100, 20)
        Lbl021.TabIndex = 40
        Lbl021.Text = "Nómina preliminar"
        '
        'Lbl022
        '
        Lbl022.Location = New System.Drawing.Point(746, 250)
        Lbl022.Name = "Lbl022"
        Lbl022.Size = New System.Drawing.Size(100, 20)
        Lbl022.TabIndex = 41
        Lbl022.Text = "Empleados"
        '
        'Clasif01
        '
        Me.Clasif01.Location = New System.Drawing.Point(8, 276)
        Me.Clasif01.Name = "Clasif01"
        Me.Clasif01.ReadOnly = True
        Me.Clasif01.Size = New System.Drawing.Size(330, 21)
        Me.Clasif01.TabIndex = 42
        '
        'un01
        '
        Me.un01.Location = New System.Drawing.Point(524, 276)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.MaskInput = "-nnnnnnnnn.nn"
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.Size = New System.Drawing.Size(100, 21)
        Me.un01.TabIndex = 43
        '
        'un11
        '
        Me.un11.Location = New System.Drawing.Point(630, 276)
        Me.un11.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un11.MaskInput = "-nnnnnnnnn.nn"
        Me.un11.Name = "un11"
        Me.un11.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un11.Size = New System.Drawing.Size(100, 21)
        Me.un11.TabIndex = 44
        '
        'unEmp01
        '
        Me.unEmp01.Location = New System.Drawing.Point(736, 276)
        Me.unEmp01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp01.Name = "unEmp01"
        Me.unEmp01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp01.Size = New System.Drawing.Size(100, 21)
        Me.unEmp01.TabIndex = 45
        '
        'Clasif02
        '
        Me.Clasif02.Location = New System.Drawing.Point(8, 303)
        Me.Clasif02.Name = "Clasif02"
        Me.Clasif02.ReadOnly = True
        Me.Clasif02.Size = New System.Drawing.Size(330, 21)
        Me.Clasif02.TabIndex = 46
        '
        'un02
        '
        Me.un02.Location = New System.Drawing.Point(524, 303)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.MaskInput = "-nnnnnnnnn.nn"
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(100, 21)
        Me.un02.TabIndex = 47
        '
        'un12
        '
        Me.un12.Location = New System.Drawing.Point(630, 303)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.MaskInput = "-nnnnnnnnn.nn"
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(100, 21)
        Me.un12.TabIndex = 48
        '
        'unEmp02
        '
        Me.unEmp02.Location = New System.Drawing.Point(736, 303)
        Me.unEmp02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp02.Name = "unEmp02"
        Me.unEmp02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp02.Size = New System.Drawing.Size(100, 21)
        Me.unEmp02.TabIndex = 49
        '
        'Clasif03
        '
        Me.Clasif03.Location = New System.Drawing.Point(8, 330)
        Me.Clasif03.Name = "Clasif03"
        Me.Clasif03.ReadOnly = True
        Me.Clasif03.Size = New System.Drawing.Size(330, 21)
        Me.Clasif03.TabIndex = 50
        '
        'un03
        '
        Me.un03.Location = New System.Drawing.Point(524, 330)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.MaskInput = "-nnnnnnnnn.nn"
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(100, 21)
        Me.un03.TabIndex = 51
        '
        'un13
        '
        Me.un13.Location = New System.Drawing.Point(630, 330)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.MaskInput = "-nnnnnnnnn.nn"
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(100, 21)
        Me.un13.TabIndex = 52
        '
        'unEmp03
        '
        Me.unEmp03.Location = New System.Drawing.Point(736, 330)
        Me.unEmp03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp03.Name = "unEmp03"
        Me.unEmp03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp03.Size = New System.Drawing.Size(100, 21)
        Me.unEmp03.TabIndex = 53
        '
        'Clasif04
        '
        Me.Clasif04.Location = New System.Drawing.Point(8, 357)
        Me.Clasif04.Name = "Clasif04"
        Me.Clasif04.ReadOnly = True
        Me.Clasif04.Size = New System.Drawing.Size(330, 21)
        Me.Clasif04.TabIndex = 54
        '
        'un04
        '
        Me.un04.Location = New System.Drawing.Point(524, 357)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.MaskInput = "-nnnnnnnnn.nn"
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.Size = New System.Drawing.Size(100, 21)
        Me.un04.TabIndex = 55
        '
        'un14
        '
        Me.un14.Location = New System.Drawing.Point(630, 357)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.MaskInput = "-nnnnnnnnn.nn"
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(100, 21)
        Me.un14.TabIndex = 56
        '
        'unEmp04
        '
        Me.unEmp04.Location = New System.Drawing.Point(736, 357)
        Me.unEmp04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp04.Name = "unEmp04"
        Me.unEmp04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp04.Size = New System.Drawing.Size(100, 21)
        Me.unEmp04.TabIndex = 57
        '
        'Clasif05
        '
        Me.Clasif05.Location = New System.Drawing.Point(8, 384)
        Me.Clasif05.Name = "Clasif05"
        Me.Clasif05.ReadOnly = True
        Me.Clasif05.Size = New System.Drawing.Size(330, 21)
        Me.Clasif05.TabIndex = 58
        '
        'un05
        '
        Me.un05.Location = New System.Drawing.Point(524, 384)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.MaskInput = "-nnnnnnnnn.nn"
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.Size = New System.Drawing.Size(100, 21)
        Me.un05.TabIndex = 59
        '
        'un15
        '
        Me.un15.Location = New System.Drawing.Point(630, 384)
        Me.un15.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un15.MaskInput = "-nnnnnnnnn.nn"
        Me.un15.Name = "un15"
        Me.un15.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un15.Size = New System.Drawing.Size(100, 21)
        Me.un15.TabIndex = 60
        '
        'unEmp05
        '
        Me.unEmp05.Location = New System.Drawing.Point(736, 384)
        Me.unEmp05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp05.Name = "unEmp05"
        Me.unEmp05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp05.Size = New System.Drawing.Size(100, 21)
        Me.unEmp05.TabIndex = 61
        '
        'Clasif06
        '
        Me.Clasif06.Location = New System.Drawing.Point(8, 411)
        Me.Clasif06.Name = "Clasif06"
        Me.Clasif06.ReadOnly = True
        Me.Clasif06.Size = New System.Drawing.Size(330, 21)
        Me.Clasif06.TabIndex = 62
        '
        'un06
        '
        Me.un06.Location = New System.Drawing.Point(524, 411)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.MaskInput = "-nnnnnnnnn.nn"
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.Size = New System.Drawing.Size(100, 21)
        Me.un06.TabIndex = 63
        '
        'un16
        '
        Me.un16.Location = New System.Drawing.Point(630, 411)
        Me.un16.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un16.MaskInput = "-nnnnnnnnn.nn"
        Me.un16.Name = "un16"
        Me.un16.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un16.Size = New System.Drawing.Size(100, 21)
        Me.un16.TabIndex = 64
        '
        'unEmp06
        '
        Me.unEmp06.Location = New System.Drawing.Point(736, 411)
        Me.unEmp06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp06.Name = "unEmp06"
        Me.unEmp06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp06.Size = New System.Drawing.Size(100, 21)
        Me.unEmp06.TabIndex = 65
        '
        'Clasif07
        '
        Me.Clasif07.Location = New System.Drawing.Point(8, 438)
        Me.Clasif07.Name = "Clasif07"
        Me.Clasif07.ReadOnly = True
        Me.Clasif07.Size = New System.Drawing.Size(330, 21)
        Me.Clasif07.TabIndex = 66
        '
        'un07
        '
        Me.un07.Location = New System.Drawing.Point(524, 438)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.MaskInput = "-nnnnnnnnn.nn"
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(100, 21)
        Me.un07.TabIndex = 67
        '
        'un17
        '
        Me.un17.Location = New System.Drawing.Point(630, 438)
        Me.un17.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un17.MaskInput = "-nnnnnnnnn.nn"
        Me.un17.Name = "un17"
        Me.un17.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un17.Size = New System.Drawing.Size(100, 21)
        Me.un17.TabIndex = 68
        '
        'unEmp07
        '
        Me.unEmp07.Location = New System.Drawing.Point(736, 438)
        Me.unEmp07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp07.Name = "unEmp07"
        Me.unEmp07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp07.Size = New System.Drawing.Size(100, 21)
        Me.unEmp07.TabIndex = 69
        '
        'Clasif08
        '
        Me.Clasif08.Location = New System.Drawing.Point(8, 465)
        Me.Clasif08.Name = "Clasif08"
        Me.Clasif08.ReadOnly = True
        Me.Clasif08.Size = New System.Drawing.Size(330, 21)
        Me.Clasif08.TabIndex = 70
        '
        'un08
        '
        Me.un08.Location = New System.Drawing.Point(524, 465)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.MaskInput = "-nnnnnnnnn.nn"
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(100, 21)
        Me.un08.TabIndex = 71
        '
        'un18
        '
        Me.un18.Location = New System.Drawing.Point(630, 465)
        Me.un18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un18.MaskInput = "-nnnnnnnnn.nn"
        Me.un18.Name = "un18"
        Me.un18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un18.Size = New System.Drawing.Size(100, 21)
        Me.un18.TabIndex = 72
        '
        'unEmp08
        '
        Me.unEmp08.Location = New System.Drawing.Point(736, 465)
        Me.unEmp08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp08.Name = "unEmp08"
        Me.unEmp08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp08.Size = New System.Drawing.Size(100, 21)
        Me.unEmp08.TabIndex = 73
        '
        'Clasif09
        '
        Me.Clasif09.Location = New System.Drawing.Point(8, 492)
        Me.Clasif09.Name = "Clasif09"
        Me.Clasif09.ReadOnly = True
        Me.Clasif09.Size = New System.Drawing.Size(330, 21)
        Me.Clasif09.TabIndex = 74
        '
        'un09
        '
        Me.un09.Location = New System.Drawing.Point(524, 492)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.MaskInput = "-nnnnnnnnn.nn"
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(100, 21)
        Me.un09.TabIndex = 75
        '
        'un19
        '
        Me.un19.Location = New System.Drawing.Point(630, 492)
        Me.un19.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un19.MaskInput = "-nnnnnnnnn.nn"
        Me.un19.Name = "un19"
        Me.un19.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un19.Size = New System.Drawing.Size(100, 21)
        Me.un19.TabIndex = 76
        '
        'unEmp09
        '
        Me.unEmp09.Location = New System.Drawing.Point(736, 492)
        Me.unEmp09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp09.Name = "unEmp09"
        Me.unEmp09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp09.Size = New System.Drawing.Size(100, 21)
        Me.unEmp09.TabIndex = 77
        '
        'Clasif10
        '
        Me.Clasif10.Location = New System.Drawing.Point(8, 519)
        Me.Clasif10.Name = "Clasif10"
        Me.Clasif10.ReadOnly = True
        Me.Clasif10.Size = New System.Drawing.Size(330, 21)
        Me.Clasif10.TabIndex = 78
        '
        'un10
        '
        Me.un10.Location = New System.Drawing.Point(524, 519)
        Me.un10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un10.MaskInput = "-nnnnnnnnn.nn"
        Me.un10.Name = "un10"
        Me.un10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un10.Size = New System.Drawing.Size(100, 21)
        Me.un10.TabIndex = 79
        '
        'un20
        '
        Me.un20.Location = New System.Drawing.Point(630, 519)
        Me.un20.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un20.MaskInput = "-nnnnnnnnn.nn"
        Me.un20.Name = "un20"
        Me.un20.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un20.Size = New System.Drawing.Size(100, 21)
        Me.un20.TabIndex = 80
        '
        'unEmp10
        '
        Me.unEmp10.Location = New System.Drawing.Point(736, 519)
        Me.unEmp10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmp10.Name = "unEmp10"
        Me.unEmp10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmp10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmp10.Size = New System.Drawing.Size(100, 21)
        Me.unEmp10.TabIndex = 81
        '
        'Lbl023
        '
        Lbl023.Location = New System.Drawing.Point(8, 546)
        Lbl023.Name = "Lbl023"
        Lbl023.Size = New System.Drawing.Size(330, 20)
        Lbl023.TabIndex = 82
        Lbl023.Text = "Totales"
        '
        'un34
        '
        Me.un34.Location = New System.Drawing.Point(524, 546)
        Me.un34.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un34.MaskInput = "-nnnnnnnnn.nn"
        Me.un34.Name = "un34"
        Me.un34.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un34.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un34.Size = New System.Drawing.Size(100, 21)
        Me.un34.TabIndex = 83
        '
        'un35
        '
        Me.un35.Location = New System.Drawing.Point(630, 546)
        Me.un35.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un35.MaskInput = "-nnnnnnnnn.nn"
        Me.un35.Name = "un35"
        Me.un35.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un35.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un35.Size = New System.Drawing.Size(100, 21)
        Me.un35.TabIndex = 84
        '
        'unEmpTot
        '
        Me.unEmpTot.Location = New System.Drawing.Point(736, 546)
        Me.unEmpTot.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unEmpTot.Name = "unEmpTot"
        Me.unEmpTot.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unEmpTot.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unEmpTot.Size = New System.Drawing.Size(100, 21)
        Me.unEmpTot.TabIndex = 85
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label59.Location = New System.Drawing.Point(8, 573)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(700, 20)
        Me.Label59.TabIndex = 86
        Me.Label59.Text = "Localidades principales del negocio"
        '
        'Lbl024
        '
        Lbl024.Location = New System.Drawing.Point(8, 599)
        Lbl024.Name = "Lbl024"
        Lbl024.Size = New System.Drawing.Size(30, 20)
        Lbl024.TabIndex = 87
        Lbl024.Text = ""
        '
        'Lbl025
        '
        Lbl025.Location = New System.Drawing.Point(44, 599)
        Lbl025.Name = "Lbl025"
        Lbl025.Size = New System.Drawing.Size(150, 20)
        Lbl025.TabIndex = 88
        Lbl025.Text = "Localidad"
        '
        'Lbl026
        '
        Lbl026.Location = New System.Drawing.Point(200, 599)
        Lbl026.Name = "Lbl026"
        Lbl026.Size = New System.Drawing.Size(110, 20)
        Lbl026.TabIndex = 89
        Lbl026.Text = "Teléfono"
        '
        'Lbl027
        '
        Lbl027.Location = New System.Drawing.Point(316, 599)
        Lbl027.Name = "Lbl027"
        Lbl027.Size = New System.Drawing.Size(200, 20)
        Lbl027.TabIndex = 90
        Lbl027.Text = "Dirección"
        '
        'Lbl028
        '
        Lbl028.Location = New System.Drawing.Point(522, 599)
        Lbl028.Name = "Lbl028"
        Lbl028.Size = New System.Drawing.Size(130, 20)
        Lbl028.TabIndex = 91
        Lbl028.Text = "Municipio"
        '
        'Lbl029
        '
        Lbl029.Location = New System.Drawing.Point(658, 599)
        Lbl029.Name = "Lbl029"
        Lbl029.Size = New System.Drawing.Size(50, 20)
        Lbl029.TabIndex = 92
        Lbl029.Text = "País"
        '
        'Lbl030
        '
        Lbl030.Location = New System.Drawing.Point(714, 599)
        Lbl030.Name = "Lbl030"
        Lbl030.Size = New System.Drawing.Size(70, 20)
        Lbl030.TabIndex = 93
        Lbl030.Text = "Zona Postal"
        '
        'Lbl031
        '
        Lbl031.Location = New System.Drawing.Point(8, 625)
        Lbl031.Name = "Lbl031"
        Lbl031.Size = New System.Drawing.Size(30, 20)
        Lbl031.TabIndex = 94
        Lbl031.Text = "1"
        '
        'tb10D01
        '
        Me.tb10D01.Location = New System.Drawing.Point(44, 625)
        Me.tb10D01.Name = "tb10D01"
        Me.tb10D01.Size = New System.Drawing.Size(150, 20)
        Me.tb10D01.TabIndex = 95
        '
        'm10Tel01
        '
        Me.m10Tel01.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel01.Location = New System.Drawing.Point(200, 625)
        Me.m10Tel01.Mask = "(###)-###-####"
        Me.m10Tel01.Name = "m10Tel01"
        Me.m10Tel01.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel01.TabIndex = 96
        Me.m10Tel01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel01.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir01
        '
        Me.tb10Dir01.Location = New System.Drawing.Point(316, 625)
        Me.tb10Dir01.Name = "tb10Dir01"
        Me.tb10Dir01.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir01.TabIndex = 97
        '
        'tb10Mun01
        '
        Me.tb10Mun01.Location = New System.Drawing.Point(522, 625)
        Me.tb10Mun01.Name = "tb10Mun01"
        Me.tb10Mun01.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun01.TabIndex = 98
        '
        'tb10Pais01
        '
        Me.tb10Pais01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais01.Location = New System.Drawing.Point(658, 625)
        Me.tb10Pais01.MaxLength = 2
        Me.tb10Pais01.Name = "tb10Pais01"
        Me.tb10Pais01.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais01.TabIndex = 99
        '
        'm10Zip01
        '
        Me.m10Zip01.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip01.Location = New System.Drawing.Point(714, 625)
        Me.m10Zip01.Mask = "#####"
        Me.m10Zip01.Name = "m10Zip01"
        Me.m10Zip01.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip01.TabIndex = 100
        Me.m10Zip01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip01.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl032
        '
        Lbl032.Location = New System.Drawing.Point(8, 651)
        Lbl032.Name = "Lbl032"
        Lbl032.Size = New System.Drawing.Size(30, 20)
        Lbl032.TabIndex = 101
        Lbl032.Text = "2"
        '
        'tb10D02
        '
        Me.tb10D02.Location = New System.Drawing.Point(44, 651)
        Me.tb10D02.Name = "tb10D02"
        Me.tb10D02.Size = New System.Drawing.Size(150, 20)
        Me.tb10D02.TabIndex = 102
        '
        'm10Tel02
        '
        Me.m10Tel02.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel02.Location = New System.Drawing.Point(200, 651)
        Me.m10Tel02.Mask = "(###)-###-####"
        Me.m10Tel02.Name = "m10Tel02"
        Me.m10Tel02.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel02.TabIndex = 103
        Me.m10Tel02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel02.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir02
        '
        Me.tb10Dir02.Location = New System.Drawing.Point(316, 651)
        Me.tb10Dir02.Name = "tb10Dir02"
        Me.tb10Dir02.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir02.TabIndex = 104
        '
        'tb10Mun02
        '
        Me.tb10Mun02.Location = New System.Drawing.Point(522, 651)
        Me.tb10Mun02.Name = "tb10Mun02"
        Me.tb10Mun02.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun02.TabIndex = 105
        '
        'tb10Pais02
        '
        Me.tb10Pais02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais02.Location = New System.Drawing.Point(658, 651)
        Me.tb10Pais02.MaxLength = 2
        Me.tb10Pais02.Name = "tb10Pais02"
        Me.tb10Pais02.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais02.TabIndex = 106
        '
        'm10Zip02
        '
        Me.m10Zip02.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip02.Location = New System.Drawing.Point(714, 651)
        Me.m10Zip02.Mask = "#####"
        Me.m10Zip02.Name = "m10Zip02"
        Me.m10Zip02.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip02.TabIndex = 107
        Me.m10Zip02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip02.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl033
        '
        Lbl033.Location = New System.Drawing.Point(8, 677)
        Lbl033.Name = "Lbl033"
        Lbl033.Size = New System.Drawing.Size(30, 20)
        Lbl033.TabIndex = 108
        Lbl033.Text = "3"
        '
        'tb10D03
        '
        Me.tb10D03.Location = New System.Drawing.Point(44, 677)
        Me.tb10D03.Name = "tb10D03"
        Me.tb10D03.Size = New System.Drawing.Size(150, 20)
        Me.tb10D03.TabIndex = 109
        '
        'm10Tel03
        '
        Me.m10Tel03.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel03.Location = New System.Drawing.Point(200, 677)
        Me.m10Tel03.Mask = "(###)-###-####"
        Me.m10Tel03.Name = "m10Tel03"
        Me.m10Tel03.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel03.TabIndex = 110
        Me.m10Tel03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel03.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir03
        '
        Me.tb10Dir03.Location = New System.Drawing.Point(316, 677)
        Me.tb10Dir03.Name = "tb10Dir03"
        Me.tb10Dir03.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir03.TabIndex = 111
        '
        'tb10Mun03
        '
        Me.tb10Mun03.Location = New System.Drawing.Point(522, 677)
        Me.tb10Mun03.Name = "tb10Mun03"
        Me.tb10Mun03.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun03.TabIndex = 112
        '
        'tb10Pais03
        '
        Me.tb10Pais03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais03.Location = New System.Drawing.Point(658, 677)
        Me.tb10Pais03.MaxLength = 2
        Me.tb10Pais03.Name = "tb10Pais03"
        Me.tb10Pais03.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais03.TabIndex = 113
        '
        'm10Zip03
        '
        Me.m10Zip03.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip03.Location = New System.Drawing.Point(714, 677)
        Me.m10Zip03.Mask = "#####"
        Me.m10Zip03.Name = "m10Zip03"
        Me.m10Zip03.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip03.TabIndex = 114
        Me.m10Zip03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip03.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl034
        '
        Lbl034.Location = New System.Drawing.Point(8, 703)
        Lbl034.Name = "Lbl034"
        Lbl034.Size = New System.Drawing.Size(30, 20)
        Lbl034.TabIndex = 115
        Lbl034.Text = "4"
        '
        'tb10D04
        '
        Me.tb10D04.Location = New System.Drawing.Point(44, 703)
        Me.tb10D04.Name = "tb10D04"
        Me.tb10D04.Size = New System.Drawing.Size(150, 20)
        Me.tb10D04.TabIndex = 116
        '
        'm10Tel04
        '
        Me.m10Tel04.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel04.Location = New System.Drawing.Point(200, 703)
        Me.m10Tel04.Mask = "(###)-###-####"
        Me.m10Tel04.Name = "m10Tel04"
        Me.m10Tel04.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel04.TabIndex = 117
        Me.m10Tel04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel04.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir04
        '
        Me.tb10Dir04.Location = New System.Drawing.Point(316, 703)
        Me.tb10Dir04.Name = "tb10Dir04"
        Me.tb10Dir04.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir04.TabIndex = 118
        '
        'tb10Mun04
        '
        Me.tb10Mun04.Location = New System.Drawing.Point(522, 703)
        Me.tb10Mun04.Name = "tb10Mun04"
        Me.tb10Mun04.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun04.TabIndex = 119
        '
        'tb10Pais04
        '
        Me.tb10Pais04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais04.Location = New System.Drawing.Point(658, 703)
        Me.tb10Pais04.MaxLength = 2
        Me.tb10Pais04.Name = "tb10Pais04"
        Me.tb10Pais04.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais04.TabIndex = 120
        '
        'm10Zip04
        '
        Me.m10Zip04.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip04.Location = New System.Drawing.Point(714, 703)
        Me.m10Zip04.Mask = "#####"
        Me.m10Zip04.Name = "m10Zip04"
        Me.m10Zip04.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip04.TabIndex = 121
        Me.m10Zip04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip04.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl035
        '
        Lbl035.Location = New System.Drawing.Point(8, 729)
        Lbl035.Name = "Lbl035"
        Lbl035.Size = New System.Drawing.Size(30, 20)
        Lbl035.TabIndex = 122
        Lbl035.Text = "5"
        '
        'tb10D05
        '
        Me.tb10D05.Location = New System.Drawing.Point(44, 729)
        Me.tb10D05.Name = "tb10D05"
        Me.tb10D05.Size = New System.Drawing.Size(150, 20)
        Me.tb10D05.TabIndex = 123
        '
        'm10Tel05
        '
        Me.m10Tel05.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel05.Location = New System.Drawing.Point(200, 729)
        Me.m10Tel05.Mask = "(###)-###-####"
        Me.m10Tel05.Name = "m10Tel05"
        Me.m10Tel05.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel05.TabIndex = 124
        Me.m10Tel05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel05.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir05
        '
        Me.tb10Dir05.Location = New System.Drawing.Point(316, 729)
        Me.tb10Dir05.Name = "tb10Dir05"
        Me.tb10Dir05.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir05.TabIndex = 125
        '
        'tb10Mun05
        '
        Me.tb10Mun05.Location = New System.Drawing.Point(522, 729)
        Me.tb10Mun05.Name = "tb10Mun05"
        Me.tb10Mun05.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun05.TabIndex = 126
        '
        'tb10Pais05
        '
        Me.tb10Pais05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais05.Location = New System.Drawing.Point(658, 729)
        Me.tb10Pais05.MaxLength = 2
        Me.tb10Pais05.Name = "tb10Pais05"
        Me.tb10Pais05.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais05.TabIndex = 127
        '
        'm10Zip05
        '
        Me.m10Zip05.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip05.Location = New System.Drawing.Point(714, 729)
        Me.m10Zip05.Mask = "#####"
        Me.m10Zip05.Name = "m10Zip05"
        Me.m10Zip05.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip05.TabIndex = 128
        Me.m10Zip05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip05.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl036
        '
        Lbl036.Location = New System.Drawing.Point(8, 755)
        Lbl036.Name = "Lbl036"
        Lbl036.Size = New System.Drawing.Size(30, 20)
        Lbl036.TabIndex = 129
        Lbl036.Text = "6"
        '
        'tb10D06
        '
        Me.tb10D06.Location = New System.Drawing.Point(44, 755)
        Me.tb10D06.Name = "tb10D06"
        Me.tb10D06.Size = New System.Drawing.Size(150, 20)
        Me.tb10D06.TabIndex = 130
        '
        'm10Tel06
        '
        Me.m10Tel06.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel06.Location = New System.Drawing.Point(200, 755)
        Me.m10Tel06.Mask = "(###)-###-####"
        Me.m10Tel06.Name = "m10Tel06"
        Me.m10Tel06.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel06.TabIndex = 131
        Me.m10Tel06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel06.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir06
        '
        Me.tb10Dir06.Location = New System.Drawing.Point(316, 755)
        Me.tb10Dir06.Name = "tb10Dir06"
        Me.tb10Dir06.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir06.TabIndex = 132
        '
        'tb10Mun06
        '
        Me.tb10Mun06.Location = New System.Drawing.Point(522, 755)
        Me.tb10Mun06.Name = "tb10Mun06"
        Me.tb10Mun06.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun06.TabIndex = 133
        '
        'tb10Pais06
        '
        Me.tb10Pais06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais06.Location = New System.Drawing.Point(658, 755)
        Me.tb10Pais06.MaxLength = 2
        Me.tb10Pais06.Name = "tb10Pais06"
        Me.tb10Pais06.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais06.TabIndex = 134
        '
        'm10Zip06
        '
        Me.m10Zip06.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip06.Location = New System.Drawing.Point(714, 755)
        Me.m10Zip06.Mask = "#####"
        Me.m10Zip06.Name = "m10Zip06"
        Me.m10Zip06.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip06.TabIndex = 135
        Me.m10Zip06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip06.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl037
        '
        Lbl037.Location = New System.Drawing.Point(8, 781)
        Lbl037.Name = "Lbl037"
        Lbl037.Size = New System.Drawing.Size(30, 20)
        Lbl037.TabIndex = 136
        Lbl037.Text = "7"
        '
        'tb10D07
        '
        Me.tb10D07.Location = New System.Drawing.Point(44, 781)
        Me.tb10D07.Name = "tb10D07"
        Me.tb10D07.Size = New System.Drawing.Size(150, 20)
        Me.tb10D07.TabIndex = 137
        '
        'm10Tel07
        '
        Me.m10Tel07.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel07.Location = New System.Drawing.Point(200, 781)
        Me.m10Tel07.Mask = "(###)-###-####"
        Me.m10Tel07.Name = "m10Tel07"
        Me.m10Tel07.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel07.TabIndex = 138
        Me.m10Tel07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel07.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir07
        '
        Me.tb10Dir07.Location = New System.Drawing.Point(316, 781)
        Me.tb10Dir07.Name = "tb10Dir07"
        Me.tb10Dir07.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir07.TabIndex = 139
        '
        'tb10Mun07
        '
        Me.tb10Mun07.Location = New System.Drawing.Point(522, 781)
        Me.tb10Mun07.Name = "tb10Mun07"
        Me.tb10Mun07.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun07.TabIndex = 140
        '
        'tb10Pais07
        '
        Me.tb10Pais07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais07.Location = New System.Drawing.Point(658, 781)
        Me.tb10Pais07.MaxLength = 2
        Me.tb10Pais07.Name = "tb10Pais07"
        Me.tb10Pais07.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais07.TabIndex = 141
        '
        'm10Zip07
        '
        Me.m10Zip07.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip07.Location = New System.Drawing.Point(714, 781)
        Me.m10Zip07.Mask = "#####"
        Me.m10Zip07.Name = "m10Zip07"
        Me.m10Zip07.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip07.TabIndex = 142
        Me.m10Zip07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip07.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl038
        '
        Lbl038.Location = New System.Drawing.Point(8, 807)
        Lbl038.Name = "Lbl038"
        Lbl038.Size = New System.Drawing.Size(30, 20)
        Lbl038.TabIndex = 143
        Lbl038.Text = "8"
        '
        'tb10D08
        '
        Me.tb10D08.Location = New System.Drawing.Point(44, 807)
        Me.tb10D08.Name = "tb10D08"
        Me.tb10D08.Size = New System.Drawing.Size(150, 20)
        Me.tb10D08.TabIndex = 144
        '
        'm10Tel08
        '
        Me.m10Tel08.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel08.Location = New System.Drawing.Point(200, 807)
        Me.m10Tel08.Mask = "(###)-###-####"
        Me.m10Tel08.Name = "m10Tel08"
        Me.m10Tel08.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel08.TabIndex = 145
        Me.m10Tel08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel08.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir08
        '
        Me.tb10Dir08.Location = New System.Drawing.Point(316, 807)
        Me.tb10Dir08.Name = "tb10Dir08"
        Me.tb10Dir08.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir08.TabIndex = 146
        '
        'tb10Mun08
        '
        Me.tb10Mun08.Location = New System.Drawing.Point(522, 807)
        Me.tb10Mun08.Name = "tb10Mun08"
        Me.tb10Mun08.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun08.TabIndex = 147
        '
        'tb10Pais08
        '
        Me.tb10Pais08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais08.Location = New System.Drawing.Point(658, 807)
        Me.tb10Pais08.MaxLength = 2
        Me.tb10Pais08.Name = "tb10Pais08"
        Me.tb10Pais08.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais08.TabIndex = 148
        '
        'm10Zip08
        '
        Me.m10Zip08.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip08.Location = New System.Drawing.Point(714, 807)
        Me.m10Zip08.Mask = "#####"
        Me.m10Zip08.Name = "m10Zip08"
        Me.m10Zip08.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip08.TabIndex = 149
        Me.m10Zip08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip08.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl039
        '
        Lbl039.Location = New System.Drawing.Point(8, 833)
        Lbl039.Name = "Lbl039"
        Lbl039.Size = New System.Drawing.Size(30, 20)
        Lbl039.TabIndex = 150
        Lbl039.Text = "9"
        '
        'tb10D09
        '
        Me.tb10D09.Location = New System.Drawing.Point(44, 833)
        Me.tb10D09.Name = "tb10D09"
        Me.tb10D09.Size = New System.Drawing.Size(150, 20)
        Me.tb10D09.TabIndex = 151
        '
        'm10Tel09
        '
        Me.m10Tel09.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel09.Location = New System.Drawing.Point(200, 833)
        Me.m10Tel09.Mask = "(###)-###-####"
        Me.m10Tel09.Name = "m10Tel09"
        Me.m10Tel09.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel09.TabIndex = 152
        Me.m10Tel09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel09.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir09
        '
        Me.tb10Dir09.Location = New System.Drawing.Point(316, 833)
        Me.tb10Dir09.Name = "tb10Dir09"
        Me.tb10Dir09.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir09.TabIndex = 153
        '
        'tb10Mun09
        '
        Me.tb10Mun09.Location = New System.Drawing.Point(522, 833)
        Me.tb10Mun09.Name = "tb10Mun09"
        Me.tb10Mun09.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun09.TabIndex = 154
        '
        'tb10Pais09
        '
        Me.tb10Pais09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais09.Location = New System.Drawing.Point(658, 833)
        Me.tb10Pais09.MaxLength = 2
        Me.tb10Pais09.Name = "tb10Pais09"
        Me.tb10Pais09.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais09.TabIndex = 155
        '
        'm10Zip09
        '
        Me.m10Zip09.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip09.Location = New System.Drawing.Point(714, 833)
        Me.m10Zip09.Mask = "#####"
        Me.m10Zip09.Name = "m10Zip09"
        Me.m10Zip09.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip09.TabIndex = 156
        Me.m10Zip09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip09.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl040
        '
        Lbl040.Location = New System.Drawing.Point(8, 859)
        Lbl040.Name = "Lbl040"
        Lbl040.Size = New System.Drawing.Size(30, 20)
        Lbl040.TabIndex = 157
        Lbl040.Text = "10"
        '
        'tb10D10
        '
        Me.tb10D10.Location = New System.Drawing.Point(44, 859)
        Me.tb10D10.Name = "tb10D10"
        Me.tb10D10.Size = New System.Drawing.Size(150, 20)
        Me.tb10D10.TabIndex = 158
        '
        'm10Tel10
        '
        Me.m10Tel10.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Tel10.Location = New System.Drawing.Point(200, 859)
        Me.m10Tel10.Mask = "(###)-###-####"
        Me.m10Tel10.Name = "m10Tel10"
        Me.m10Tel10.Size = New System.Drawing.Size(110, 20)
        Me.m10Tel10.TabIndex = 159
        Me.m10Tel10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Tel10.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb10Dir10
        '
        Me.tb10Dir10.Location = New System.Drawing.Point(316, 859)
        Me.tb10Dir10.Name = "tb10Dir10"
        Me.tb10Dir10.Size = New System.Drawing.Size(200, 20)
        Me.tb10Dir10.TabIndex = 160
        '
        'tb10Mun10
        '
        Me.tb10Mun10.Location = New System.Drawing.Point(522, 859)
        Me.tb10Mun10.Name = "tb10Mun10"
        Me.tb10Mun10.Size = New System.Drawing.Size(130, 20)
        Me.tb10Mun10.TabIndex = 161
        '
        'tb10Pais10
        '
        Me.tb10Pais10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb10Pais10.Location = New System.Drawing.Point(658, 859)
        Me.tb10Pais10.MaxLength = 2
        Me.tb10Pais10.Name = "tb10Pais10"
        Me.tb10Pais10.Size = New System.Drawing.Size(50, 20)
        Me.tb10Pais10.TabIndex = 162
        '
        'm10Zip10
        '
        Me.m10Zip10.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m10Zip10.Location = New System.Drawing.Point(714, 859)
        Me.m10Zip10.Mask = "#####"
        Me.m10Zip10.Name = "m10Zip10"
        Me.m10Zip10.Size = New System.Drawing.Size(70, 20)
        Me.m10Zip10.TabIndex = 163
        Me.m10Zip10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m10Zip10.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl041
        '
        Lbl041.Location = New System.Drawing.Point(8, 885)
        Lbl041.Name = "Lbl041"
        Lbl041.Size = New System.Drawing.Size(130, 20)
        Lbl041.TabIndex = 164
        Lbl041.Text = "Fincas:"
        '
        'Lbl042
        '
        Lbl042.Location = New System.Drawing.Point(144, 885)
        Lbl042.Name = "Lbl042"
        Lbl042.Size = New System.Drawing.Size(150, 20)
        Lbl042.TabIndex = 165
        Lbl042.Text = "Localidad"
        '
        'Lbl043
        '
        Lbl043.Location = New System.Drawing.Point(300, 885)
        Lbl043.Name = "Lbl043"
        Lbl043.Size = New System.Drawing.Size(80, 20)
        Lbl043.TabIndex = 166
        Lbl043.Text = "Cuerdas"
        '
        'Lbl044
        '
        Lbl044.Location = New System.Drawing.Point(386, 885)
        Lbl044.Name = "Lbl044"
        Lbl044.Size = New System.Drawing.Size(150, 20)
        Lbl044.TabIndex = 167
        Lbl044.Text = "Cultivo"
        '
        'Lbl045
        '
        Lbl045.Location = New System.Drawing.Point(542, 885)
        Lbl045.Name = "Lbl045"
        Lbl045.Size = New System.Drawing.Size(100, 20)
        Lbl045.TabIndex = 168
        Lbl045.Text = "Nómina"
        '
        'Lbl046
        '
        Lbl046.Location = New System.Drawing.Point(8, 911)
        Lbl046.Name = "Lbl046"
        Lbl046.Size = New System.Drawing.Size(130, 20)
        Lbl046.TabIndex = 169
        Lbl046.Text = "1"
        '
        'tb11Loc01
        '
        Me.tb11Loc01.Location = New System.Drawing.Point(144, 911)
        Me.tb11Loc01.Name = "tb11Loc01"
        Me.tb11Loc01.Size = New System.Drawing.Size(150, 20)
        Me.tb11Loc01.TabIndex = 170
        '
        'tb11Cue01
        '
        Me.tb11Cue01.Location = New System.Drawing.Point(300, 911)
        Me.tb11Cue01.Name = "tb11Cue01"
        Me.tb11Cue01.Size = New System.Drawing.Size(80, 20)
        Me.tb11Cue01.TabIndex = 171
        '
        'tb11Cuc01
        '
        Me.tb11Cuc01.Location = New System.Drawing.Point(386, 911)
        Me.tb11Cuc01.Name = "tb11Cuc01"
        Me.tb11Cuc01.Size = New System.Drawing.Size(150, 20)
        Me.tb11Cuc01.TabIndex = 172
        '
        'un26
        '
        Me.un26.Location = New System.Drawing.Point(542, 911)
        Me.un26.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un26.MaskInput = "-nnnnnnnnn.nn"
        Me.un26.Name = "un26"
        Me.un26.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un26.Size = New System.Drawing.Size(100, 21)
        Me.un26.TabIndex = 173
        '
        'Lbl047
        '
        Lbl047.Location = New System.Drawing.Point(8, 938)
        Lbl047.Name = "Lbl047"
        Lbl047.Size = New System.Drawing.Size(130, 20)
        Lbl047.TabIndex = 174
        Lbl047.Text = "2"
        '
        'tb11Loc02
        '
        Me.tb11Loc02.Location = New System.Drawing.Point(144, 938)
        Me.tb11Loc02.Name = "tb11Loc02"
        Me.tb11Loc02.Size = New System.Drawing.Size(150, 20)
        Me.tb11Loc02.TabIndex = 175
        '
        'tb11Cue02
        '
        Me.tb11Cue02.Location = New System.Drawing.Point(300, 938)
        Me.tb11Cue02.Name = "tb11Cue02"
        Me.tb11Cue02.Size = New System.Drawing.Size(80, 20)
        Me.tb11Cue02.TabIndex = 176
        '
        'tb11Cuc02
        '
        Me.tb11Cuc02.Location = New System.Drawing.Point(386, 938)
        Me.tb11Cuc02.Name = "tb11Cuc02"
        Me.tb11Cuc02.Size = New System.Drawing.Size(150, 20)
        Me.tb11Cuc02.TabIndex = 177
        '
        'un27
        '
        Me.un27.Location = New System.Drawing.Point(542, 938)
        Me.un27.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un27.MaskInput = "-nnnnnnnnn.nn"
        Me.un27.Name = "un27"
        Me.un27.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un27.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un27.Size = New System.Drawing.Size(100, 21)
        Me.un27.TabIndex = 178
        '
        'Lbl048
        '
        Lbl048.Location = New System.Drawing.Point(8, 965)
        Lbl048.Name = "Lbl048"
        Lbl048.Size = New System.Drawing.Size(130, 20)
        Lbl048.TabIndex = 179
        Lbl048.Text = "3"
        '
        'tb11Loc03
        '
        Me.tb11Loc03.Location = New System.Drawing.Point(144, 965)
        Me.tb11Loc03.Name = "tb11Loc03"
        Me.tb11Loc03.Size = New System.Drawing.Size(150, 20)
        Me.tb11Loc03.TabIndex = 180
        '
        'tb11Cue03
        '
        Me.tb11Cue03.Location = New System.Drawing.Point(300, 965)
        Me.tb11Cue03.Name = "tb11Cue03"
        Me.tb11Cue03.Size = New System.Drawing.Size(80, 20)
        Me.tb11Cue03.TabIndex = 181
        '
        'tb11Cuc03
        '
        Me.tb11Cuc03.Location = New System.Drawing.Point(386, 965)
        Me.tb11Cuc03.Name = "tb11Cuc03"
        Me.tb11Cuc03.Size = New System.Drawing.Size(150, 20)
        Me.tb11Cuc03.TabIndex = 182
        '
        'un28
        '
        Me.un28.Location = New System.Drawing.Point(542, 965)
        Me.un28.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un28.MaskInput = "-nnnnnnnnn.nn"
        Me.un28.Name = "un28"
        Me.un28.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un28.Size = New System.Drawing.Size(100, 21)
        Me.un28.TabIndex = 183
        '
        'Lbl049
        '
        Lbl049.Location = New System.Drawing.Point(8, 992)
        Lbl049.Name = "Lbl049"
        Lbl049.Size = New System.Drawing.Size(130, 20)
        Lbl049.TabIndex = 184
        Lbl049.Text = "Oficiales:"
        '
        'Lbl050
        '
        Lbl050.Location = New System.Drawing.Point(144, 992)
        Lbl050.Name = "Lbl050"
        Lbl050.Size = New System.Drawing.Size(150, 20)
        Lbl050.TabIndex = 185
        Lbl050.Text = "Nombre"
        '
        'Lbl051
        '
        Lbl051.Location = New System.Drawing.Point(300, 992)
        Lbl051.Name = "Lbl051"
        Lbl051.Size = New System.Drawing.Size(150, 20)
        Lbl051.TabIndex = 186
        Lbl051.Text = "Puesto"
        '
        'Lbl052
        '
        Lbl052.Location = New System.Drawing.Point(456, 992)
        Lbl052.Name = "Lbl052"
        Lbl052.Size = New System.Drawing.Size(80, 20)
        Lbl052.TabIndex = 187
        Lbl052.Text = "Clave"
        '
        'Lbl053
        '
        Lbl053.Location = New System.Drawing.Point(542, 992)
        Lbl053.Name = "Lbl053"
        Lbl053.Size = New System.Drawing.Size(80, 20)
        Lbl053.TabIndex = 188
        Lbl053.Text = "Grupo"
        '
        'Lbl054
        '
        Lbl054.Location = New System.Drawing.Point(628, 992)
        Lbl054.Name = "Lbl054"
        Lbl054.Size = New System.Drawing.Size(100, 20)
        Lbl054.TabIndex = 189
        Lbl054.Text = "Nómina"
        '
        'Lbl055
        '
        Lbl055.Location = New System.Drawing.Point(8, 1018)
        Lbl055.Name = "Lbl055"
        Lbl055.Size = New System.Drawing.Size(130, 20)
        Lbl055.TabIndex = 190
        Lbl055.Text = "1"
        '
        'tb12Nom01
        '
        Me.tb12Nom01.Location = New System.Drawing.Point(144, 1018)
        Me.tb12Nom01.Name = "tb12Nom01"
        Me.tb12Nom01.Size = New System.Drawing.Size(150, 20)
        Me.tb12Nom01.TabIndex = 191
        '
        'tb12Pues01
        '
        Me.tb12Pues01.Location = New System.Drawing.Point(300, 1018)
        Me.tb12Pues01.Name = "tb12Pues01"
        Me.tb12Pues01.Size = New System.Drawing.Size(150, 20)
        Me.tb12Pues01.TabIndex = 192
        '
        'tb12Clav01
        '
        Me.tb12Clav01.Location = New System.Drawing.Point(456, 1018)
        Me.tb12Clav01.Name = "tb12Clav01"
        Me.tb12Clav01.Size = New System.Drawing.Size(80, 20)
        Me.tb12Clav01.TabIndex = 193
        '
        'tb12Grup01
        '
        Me.tb12Grup01.Location = New System.Drawing.Point(542, 1018)
        Me.tb12Grup01.Name = "tb12Grup01"
        Me.tb12Grup01.Size = New System.Drawing.Size(80, 20)
        Me.tb12Grup01.TabIndex = 194
        '
        'un29
        '
        Me.un29.Location = New System.Drawing.Point(628, 1018)
        Me.un29.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un29.MaskInput = "-nnnnnnnnn.nn"
        Me.un29.Name = "un29"
        Me.un29.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un29.Size = New System.Drawing.Size(100, 21)
        Me.un29.TabIndex = 195
        '
        'Lbl056
        '
        Lbl056.Location = New System.Drawing.Point(8, 1045)
        Lbl056.Name = "Lbl056"
        Lbl056.Size = New System.Drawing.Size(130, 20)
        Lbl056.TabIndex = 196
        Lbl056.Text = "2"
        '
        'tb12Nom02
        '
        Me.tb12Nom02.Location = New System.Drawing.Point(144, 1045)
        Me.tb12Nom02.Name = "tb12Nom02"
        Me.tb12Nom02.Size = New System.Drawing.Size(150, 20)
        Me.tb12Nom02.TabIndex = 197
        '
        'tb12Pues02
        '
        Me.tb12Pues02.Location = New System.Drawing.Point(300, 1045)
        Me.tb12Pues02.Name = "tb12Pues02"
        Me.tb12Pues02.Size = New System.Drawing.Size(150, 20)
        Me.tb12Pues02.TabIndex = 198
        '
        'tb12Clav02
        '
        Me.tb12Clav02.Location = New System.Drawing.Point(456, 1045)
        Me.tb12Clav02.Name = "tb12Clav02"
        Me.tb12Clav02.Size = New System.Drawing.Size(80, 20)
        Me.tb12Clav02.TabIndex = 199
        '
        'tb12Grup02
        '
        Me.tb12Grup02.Location = New System.Drawing.Point(542, 1045)
        Me.tb12Grup02.Name = "tb12Grup02"
        Me.tb12Grup02.Size = New System.Drawing.Size(80, 20)
        Me.tb12Grup02.TabIndex = 200
        '
        'un30
        '
        Me.un30.Location = New System.Drawing.Point(628, 1045)
        Me.un30.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un30.MaskInput = "-nnnnnnnnn.nn"
        Me.un30.Name = "un30"
        Me.un30.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un30.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un30.Size = New System.Drawing.Size(100, 21)
        Me.un30.TabIndex = 201
        '
        'Lbl057
        '
        Lbl057.Location = New System.Drawing.Point(8, 1072)
        Lbl057.Name = "Lbl057"
        Lbl057.Size = New System.Drawing.Size(130, 20)
        Lbl057.TabIndex = 202
        Lbl057.Text = "3"
        '
        'tb12Nom03
        '
        Me.tb12Nom03.Location = New System.Drawing.Point(144, 1072)
        Me.tb12Nom03.Name = "tb12Nom03"
        Me.tb12Nom03.Size = New System.Drawing.Size(150, 20)
        Me.tb12Nom03.TabIndex = 203
        '
        'tb12Pues03
        '
        Me.tb12Pues03.Location = New System.Drawing.Point(300, 1072)
        Me.tb12Pues03.Name = "tb12Pues03"
        Me.tb12Pues03.Size = New System.Drawing.Size(150, 20)
        Me.tb12Pues03.TabIndex = 204
        '
        'tb12Clav03
        '
        Me.tb12Clav03.Location = New System.Drawing.Point(456, 1072)
        Me.tb12Clav03.Name = "tb12Clav03"
        Me.tb12Clav03.Size = New System.Drawing.Size(80, 20)
        Me.tb12Clav03.TabIndex = 205
        '
        'tb12Grup03
        '
        Me.tb12Grup03.Location = New System.Drawing.Point(542, 1072)
        Me.tb12Grup03.Name = "tb12Grup03"
        Me.tb12Grup03.Size = New System.Drawing.Size(80, 20)
        Me.tb12Grup03.TabIndex = 206
        '
        'un31
        '
        Me.un31.Location = New System.Drawing.Point(628, 1072)
        Me.un31.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un31.MaskInput = "-nnnnnnnnn.nn"
        Me.un31.Name = "un31"
        Me.un31.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un31.Size = New System.Drawing.Size(100, 21)
        Me.un31.TabIndex = 207
        '
        'Lbl058
        '
        Lbl058.Location = New System.Drawing.Point(8, 1099)
        Lbl058.Name = "Lbl058"
        Lbl058.Size = New System.Drawing.Size(130, 20)
        Lbl058.TabIndex = 208
        Lbl058.Text = "4"
        '
        'tb12Nom04
        '
        Me.tb12Nom04.Location = New System.Drawing.Point(144, 1099)
        Me.tb12Nom04.Name = "tb12Nom04"
        Me.tb12Nom04.Size = New System.Drawing.Size(150, 20)
        Me.tb12Nom04.TabIndex = 209
        '
        'tb12Pues04
        '
        Me.tb12Pues04.Location = New System.Drawing.Point(300, 1099)
        Me.tb12Pues04.Name = "tb12Pues04"
        Me.tb12Pues04.Size = New System.Drawing.Size(150, 20)
        Me.tb12Pues04.TabIndex = 210
        '
        'tb12Clav04
        '
        Me.tb12Clav04.Location = New System.Drawing.Point(456, 1099)
        Me.tb12Clav04.Name = "tb12Clav04"
        Me.tb12Clav04.Size = New System.Drawing.Size(80, 20)
        Me.tb12Clav04.TabIndex = 211
        '
        'tb12Grup04
        '
        Me.tb12Grup04.Location = New System.Drawing.Point(542, 1099)
        Me.tb12Grup04.Name = "tb12Grup04"
        Me.tb12Grup04.Size = New System.Drawing.Size(80, 20)
        Me.tb12Grup04.TabIndex = 212
        '
        'un32
        '
        Me.un32.Location = New System.Drawing.Point(628, 1099)
        Me.un32.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un32.MaskInput = "-nnnnnnnnn.nn"
        Me.un32.Name = "un32"
        Me.un32.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un32.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un32.Size = New System.Drawing.Size(100, 21)
        Me.un32.TabIndex = 213
        '
        'Lbl059
        '
        Lbl059.Location = New System.Drawing.Point(8, 1126)
        Lbl059.Name = "Lbl059"
        Lbl059.Size = New System.Drawing.Size(130, 20)
        Lbl059.TabIndex = 214
        Lbl059.Text = "5"
        '
        'tb12Nom05
        '
        Me.tb12Nom05.Location = New System.Drawing.Point(144, 1126)
        Me.tb12Nom05.Name = "tb12Nom05"
        Me.tb12Nom05.Size = New System.Drawing.Size(150, 20)
        Me.tb12Nom05.TabIndex = 215
        '
        'tb12Pues05
        '
        Me.tb12Pues05.Location = New System.Drawing.Point(300, 1126)
        Me.tb12Pues05.Name = "tb12Pues05"
        Me.tb12Pues05.Size = New System.Drawing.Size(150, 20)
        Me.tb12Pues05.TabIndex = 216
        '
        'tb12Clav05
        '
        Me.tb12Clav05.Location = New System.Drawing.Point(456, 1126)
        Me.tb12Clav05.Name = "tb12Clav05"
        Me.tb12Clav05.Size = New System.Drawing.Size(80, 20)
        Me.tb12Clav05.TabIndex = 217
        '
        'tb12Grup05
        '
        Me.tb12Grup05.Location = New System.Drawing.Point(542, 1126)
        Me.tb12Grup05.Name = "tb12Grup05"
        Me.tb12Grup05.Size = New System.Drawing.Size(80, 20)
        Me.tb12Grup05.TabIndex = 218
        '
        'un33
        '
        Me.un33.Location = New System.Drawing.Point(628, 1126)
        Me.un33.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un33.MaskInput = "-nnnnnnnnn.nn"
        Me.un33.Name = "un33"
        Me.un33.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.un33.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un33.Size = New System.Drawing.Size(100, 21)
        Me.un33.TabIndex = 219
        '
        'Lbl060
        '
        Lbl060.Location = New System.Drawing.Point(8, 1153)
        Lbl060.Name = "Lbl060"
        Lbl060.Size = New System.Drawing.Size(130, 20)
        Lbl060.TabIndex = 220
        Lbl060.Text = "Ventas o traspasos:"
        '
        'Lbl061
        '
        Lbl061.Location = New System.Drawing.Point(144, 1153)
        Lbl061.Name = "Lbl061"
        Lbl061.Size = New System.Drawing.Size(150, 20)
        Lbl061.TabIndex = 221
        Lbl061.Text = "Clasificación"
        '
        'Lbl062
        '
        Lbl062.Location = New System.Drawing.Point(300, 1153)
        Lbl062.Name = "Lbl062"
        Lbl062.Size = New System.Drawing.Size(80, 20)
        Lbl062.TabIndex = 222
        Lbl062.Text = "Fecha"
        '
        'Lbl063
        '
        Lbl063.Location = New System.Drawing.Point(386, 1153)
        Lbl063.Name = "Lbl063"
        Lbl063.Size = New System.Drawing.Size(200, 20)
        Lbl063.TabIndex = 223
        Lbl063.Text = "Dueño anterior"
        '
        'Lbl064
        '
        Lbl064.Location = New System.Drawing.Point(8, 1179)
        Lbl064.Name = "Lbl064"
        Lbl064.Size = New System.Drawing.Size(130, 20)
        Lbl064.TabIndex = 224
        Lbl064.Text = "1"
        '
        'tb13Clas01
        '
        Me.tb13Clas01.Location = New System.Drawing.Point(144, 1179)
        Me.tb13Clas01.Name = "tb13Clas01"
        Me.tb13Clas01.Size = New System.Drawing.Size(150, 20)
        Me.tb13Clas01.TabIndex = 225
        '
        'm13Fec01
        '
        Me.m13Fec01.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m13Fec01.Location = New System.Drawing.Point(300, 1179)
        Me.m13Fec01.Mask = "##/##/####"
        Me.m13Fec01.Name = "m13Fec01"
        Me.m13Fec01.Size = New System.Drawing.Size(80, 20)
        Me.m13Fec01.TabIndex = 226
        Me.m13Fec01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m13Fec01.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb13DA01
        '
        Me.tb13DA01.Location = New System.Drawing.Point(386, 1179)
        Me.tb13DA01.Name = "tb13DA01"
        Me.tb13DA01.Size = New System.Drawing.Size(200, 20)
        Me.tb13DA01.TabIndex = 227
        '
        'Lbl065
        '
        Lbl065.Location = New System.Drawing.Point(8, 1205)
        Lbl065.Name = "Lbl065"
        Lbl065.Size = New System.Drawing.Size(130, 20)
        Lbl065.TabIndex = 228
        Lbl065.Text = "2"
        '
        'tb13Clas02
        '
        Me.tb13Clas02.Location = New System.Drawing.Point(144, 1205)
        Me.tb13Clas02.Name = "tb13Clas02"
        Me.tb13Clas02.Size = New System.Drawing.Size(150, 20)
        Me.tb13Clas02.TabIndex = 229
        '
        'm13Fec02
        '
        Me.m13Fec02.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m13Fec02.Location = New System.Drawing.Point(300, 1205)
        Me.m13Fec02.Mask = "##/##/####"
        Me.m13Fec02.Name = "m13Fec02"
        Me.m13Fec02.Size = New System.Drawing.Size(80, 20)
        Me.m13Fec02.TabIndex = 230
        Me.m13Fec02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m13Fec02.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb13DA02
        '
        Me.tb13DA02.Location = New System.Drawing.Point(386, 1205)
        Me.tb13DA02.Name = "tb13DA02"
        Me.tb13DA02.Size = New System.Drawing.Size(200, 20)
        Me.tb13DA02.TabIndex = 231
        '
        'Lbl066
        '
        Lbl066.Location = New System.Drawing.Point(8, 1231)
        Lbl066.Name = "Lbl066"
        Lbl066.Size = New System.Drawing.Size(130, 20)
        Lbl066.TabIndex = 232
        Lbl066.Text = "3"
        '
        'tb13Clas03
        '
        Me.tb13Clas03.Location = New System.Drawing.Point(144, 1231)
        Me.tb13Clas03.Name = "tb13Clas03"
        Me.tb13Clas03.Size = New System.Drawing.Size(150, 20)
        Me.tb13Clas03.TabIndex = 233
        '
        'm13Fec03
        '
        Me.m13Fec03.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m13Fec03.Location = New System.Drawing.Point(300, 1231)
        Me.m13Fec03.Mask = "##/##/####"
        Me.m13Fec03.Name = "m13Fec03"
        Me.m13Fec03.Size = New System.Drawing.Size(80, 20)
        Me.m13Fec03.TabIndex = 234
        Me.m13Fec03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m13Fec03.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb13DA03
        '
        Me.tb13DA03.Location = New System.Drawing.Point(386, 1231)
        Me.tb13DA03.Name = "tb13DA03"
        Me.tb13DA03.Size = New System.Drawing.Size(200, 20)
        Me.tb13DA03.TabIndex = 235
        '
        'Lbl067
        '
        Lbl067.Location = New System.Drawing.Point(8, 1257)
        Lbl067.Name = "Lbl067"
        Lbl067.Size = New System.Drawing.Size(130, 20)
        Lbl067.TabIndex = 236
        Lbl067.Text = "4"
        '
        'tb13Clas04
        '
        Me.tb13Clas04.Location = New System.Drawing.Point(144, 1257)
        Me.tb13Clas04.Name = "tb13Clas04"
        Me.tb13Clas04.Size = New System.Drawing.Size(150, 20)
        Me.tb13Clas04.TabIndex = 237
        '
        'm13Fec04
        '
        Me.m13Fec04.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m13Fec04.Location = New System.Drawing.Point(300, 1257)
        Me.m13Fec04.Mask = "##/##/####"
        Me.m13Fec04.Name = "m13Fec04"
        Me.m13Fec04.Size = New System.Drawing.Size(80, 20)
        Me.m13Fec04.TabIndex = 238
        Me.m13Fec04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m13Fec04.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb13DA04
        '
        Me.tb13DA04.Location = New System.Drawing.Point(386, 1257)
        Me.tb13DA04.Name = "tb13DA04"
        Me.tb13DA04.Size = New System.Drawing.Size(200, 20)
        Me.tb13DA04.TabIndex = 239
        '
        'Lbl068
        '
        Lbl068.Location = New System.Drawing.Point(8, 1283)
        Lbl068.Name = "Lbl068"
        Lbl068.Size = New System.Drawing.Size(130, 20)
        Lbl068.TabIndex = 240
        Lbl068.Text = "5"
        '
        'tb13Clas05
        '
        Me.tb13Clas05.Location = New System.Drawing.Point(144, 1283)
        Me.tb13Clas05.Name = "tb13Clas05"
        Me.tb13Clas05.Size = New System.Drawing.Size(150, 20)
        Me.tb13Clas05.TabIndex = 241
        '
        'm13Fec05
        '
        Me.m13Fec05.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.m13Fec05.Location = New System.Drawing.Point(300, 1283)
        Me.m13Fec05.Mask = "##/##/####"
        Me.m13Fec05.Name = "m13Fec05"
        Me.m13Fec05.Size = New System.Drawing.Size(80, 20)
        Me.m13Fec05.TabIndex = 242
        Me.m13Fec05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.m13Fec05.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tb13DA05
        '
        Me.tb13DA05.Location = New System.Drawing.Point(386, 1283)
        Me.tb13DA05.Name = "tb13DA05"
        Me.tb13DA05.Size = New System.Drawing.Size(200, 20)
        Me.tb13DA05.TabIndex = 243
        '
        'Lbl069
        '
        Lbl069.Location = New System.Drawing.Point(8, 1309)
        Lbl069.Name = "Lbl069"
        Lbl069.Size = New System.Drawing.Size(700, 20)
        Lbl069.TabIndex = 244
        Lbl069.Text = "Lugar donde se guardan los libros de nómina"
        '
        'Lbl070
        '
        Lbl070.Location = New System.Drawing.Point(8, 1335)
        Lbl070.Name = "Lbl070"
        Lbl070.Size = New System.Drawing.Size(130, 20)
        Lbl070.TabIndex = 245
        Lbl070.Text = "Nombre"
        '
        'tb13Lib01
        '
        Me.tb13Lib01.Location = New System.Drawing.Point(144, 1335)
        Me.tb13Lib01.Name = "tb13Lib01"
        Me.tb13Lib01.Size = New System.Drawing.Size(300, 20)
        Me.tb13Lib01.TabIndex = 246
        '
        'Lbl071
        '
        Lbl071.Location = New System.Drawing.Point(450, 1335)
        Lbl071.Name = "Lbl071"
        Lbl071.Size = New System.Drawing.Size(80, 20)
        Lbl071.TabIndex = 247
        Lbl071.Text = "Dirección"
        '
        'tb13LIb02
        '
        Me.tb13LIb02.Location = New System.Drawing.Point(536, 1335)
        Me.tb13LIb02.Name = "tb13LIb02"
        Me.tb13LIb02.Size = New System.Drawing.Size(300, 20)
        Me.tb13LIb02.TabIndex = 248
        '
        'Lbl072
        '
        Lbl072.Location = New System.Drawing.Point(8, 1361)
        Lbl072.Name = "Lbl072"
        Lbl072.Size = New System.Drawing.Size(130, 20)
        Lbl072.TabIndex = 249
        Lbl072.Text = "Municipio"
        '
        'tb13LIb03
        '
        Me.tb13LIb03.Location = New System.Drawing.Point(144, 1361)
        Me.tb13LIb03.Name = "tb13LIb03"
        Me.tb13LIb03.Size = New System.Drawing.Size(150, 20)
        Me.tb13LIb03.TabIndex = 250
        '
        'Lbl073
        '
        Lbl073.Location = New System.Drawing.Point(300, 1361)
        Lbl073.Name = "Lbl073"
        Lbl073.Size = New System.Drawing.Size(80, 20)
        Lbl073.TabIndex = 251
        Lbl073.Text = "País"
        '
        'tb13LIb04
        '
        Me.tb13LIb04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tb13LIb04.Location = New System.Drawing.Point(386, 1361)
        Me.tb13LIb04.MaxLength = 2
        Me.tb13LIb04.Name = "tb13LIb04"
        Me.tb13LIb04.Size = New System.Drawing.Size(40, 20)
        Me.tb13LIb04.TabIndex = 252
        '
        'Lbl074
        '
        Lbl074.Location = New System.Drawing.Point(432, 1361)
        Lbl074.Name = "Lbl074"
        Lbl074.Size = New System.Drawing.Size(80, 20)
        Lbl074.TabIndex = 253
        Lbl074.Text = "Zona Postal"
        '
        'mZipLib
        '
        Me.mZipLib.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mZipLib.Location = New System.Drawing.Point(518, 1361)
        Me.mZipLib.Mask = "#####"
        Me.mZipLib.Name = "mZipLib"
        Me.mZipLib.Size = New System.Drawing.Size(70, 20)
        Me.mZipLib.TabIndex = 254
        Me.mZipLib.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mZipLib.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl075
        '
        Lbl075.Location = New System.Drawing.Point(8, 1387)
        Lbl075.Name = "Lbl075"
        Lbl075.Size = New System.Drawing.Size(130, 20)
        Lbl075.TabIndex = 255
        Lbl075.Text = "Teléfono"
        '
        'mLibVoz
        '
        Me.mLibVoz.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mLibVoz.Location = New System.Drawing.Point(144, 1387)
        Me.mLibVoz.Mask = "(###)-###-####"
        Me.mLibVoz.Name = "mLibVoz"
        Me.mLibVoz.Size = New System.Drawing.Size(110, 20)
        Me.mLibVoz.TabIndex = 256
        Me.mLibVoz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mLibVoz.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Lbl076
        '
        Lbl076.Location = New System.Drawing.Point(260, 1387)
        Lbl076.Name = "Lbl076"
        Lbl076.Size = New System.Drawing.Size(80, 20)
        Lbl076.TabIndex = 257
        Lbl076.Text = "Fax"
        '
        'mLibFax
        '
        Me.mLibFax.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mLibFax.Location = New System.Drawing.Point(346, 1387)
        Me.mLibFax.Mask = "(###)-###-####"
        Me.mLibFax.Name = "mLibFax"
        Me.mLibFax.Size = New System.Drawing.Size(110, 20)
        Me.mLibFax.TabIndex = 258
        Me.mLibFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mLibFax.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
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
        Me.UltraGroupBox4.Controls.Add(Lbl078)
        Me.UltraGroupBox4.Controls.Add(Lbl079)
        Me.UltraGroupBox4.Controls.Add(Lbl080)
        Me.UltraGroupBox4.Controls.Add(Lbl081)
        Me.UltraGroupBox4.Controls.Add(Lbl082)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(8, 1413)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(312, 225)
        Me.UltraGroupBox4.TabIndex = 259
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
        'Lbl078
        '
        Lbl078.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl078.Location = New System.Drawing.Point(190, 176)
        Lbl078.Name = "Lbl078"
        Lbl078.Size = New System.Drawing.Size(111, 20)
        Lbl078.TabIndex = 10
        Lbl078.Text = "Teléfono"
        '
        'Lbl079
        '
        Lbl079.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl079.Location = New System.Drawing.Point(244, 50)
        Lbl079.Name = "Lbl079"
        Lbl079.Size = New System.Drawing.Size(55, 20)
        Lbl079.TabIndex = 11
        Lbl079.Text = "Pin"
        '
        'Lbl080
        '
        Lbl080.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl080.Location = New System.Drawing.Point(190, 88)
        Lbl080.Name = "Lbl080"
        Lbl080.Size = New System.Drawing.Size(111, 20)
        Lbl080.TabIndex = 12
        Lbl080.Text = "Teléfono"
        '
        'Lbl081
        '
        Lbl081.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl081.Location = New System.Drawing.Point(23, 176)
        Lbl081.Name = "Lbl081"
        Lbl081.Size = New System.Drawing.Size(160, 20)
        Lbl081.TabIndex = 13
        Lbl081.Text = "Título"
        '
        'Lbl082
        '
        Lbl082.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl082.Location = New System.Drawing.Point(23, 88)
        Lbl082.Name = "Lbl082"
        Lbl082.Size = New System.Drawing.Size(160, 20)
        Lbl082.TabIndex = 14
        Lbl082.Text = "Posición"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.Label5)
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Lbl077)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(326, 1413)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(237, 130)
        Me.UltraGroupBox3.TabIndex = 260
        '
        'Label5
        '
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
        'Lbl077
        '
        Lbl077.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Lbl077.Location = New System.Drawing.Point(10, 5)
        Lbl077.Name = "Lbl077"
        Lbl077.Size = New System.Drawing.Size(213, 20)
        Lbl077.TabIndex = 5
        Lbl077.Text = "Especialista"
        '
        'ub5
        '
        Me.ub5.Location = New System.Drawing.Point(8, 1644)
        Me.ub5.Name = "ub5"
        Me.ub5.Size = New System.Drawing.Size(167, 28)
        Me.ub5.TabIndex = 261
        Me.ub5.Text = "Regresar al principio"
        '
        'ck01
        '
        Me.ck01.Location = New System.Drawing.Point(181, 1644)
        Me.ck01.Name = "ck01"
        Me.ck01.Size = New System.Drawing.Size(170, 20)
        Me.ck01.TabIndex = 262
        Me.ck01.Visible = False
        '
        'ub3
        '
        Me.ub3.Location = New System.Drawing.Point(357, 1644)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(130, 28)
        Me.ub3.TabIndex = 263
        Me.ub3.Visible = False
        '
        'UltraNumericEditor4
        '
        Me.UltraNumericEditor4.Location = New System.Drawing.Point(493, 1644)
        Me.UltraNumericEditor4.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor4.Name = "UltraNumericEditor4"
        Me.UltraNumericEditor4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor4.Size = New System.Drawing.Size(100, 21)
        Me.UltraNumericEditor4.TabIndex = 264
        Me.UltraNumericEditor4.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.unClave01)
        Me.Panel3.Controls.Add(Me.unGrupo01)
        Me.Panel3.Controls.Add(Me.unClave02)
        Me.Panel3.Controls.Add(Me.unGrupo02)
        Me.Panel3.Controls.Add(Me.unClave03)
        Me.Panel3.Controls.Add(Me.unGrupo03)
        Me.Panel3.Controls.Add(Me.unClave04)
        Me.Panel3.Controls.Add(Me.unGrupo04)
        Me.Panel3.Controls.Add(Me.unClave05)
        Me.Panel3.Controls.Add(Me.unGrupo05)
        Me.Panel3.Controls.Add(Me.unClave06)
        Me.Panel3.Controls.Add(Me.unGrupo06)
        Me.Panel3.Controls.Add(Me.unClave07)
        Me.Panel3.Controls.Add(Me.unGrupo07)
        Me.Panel3.Controls.Add(Me.unClave08)
        Me.Panel3.Controls.Add(Me.unGrupo08)
        Me.Panel3.Controls.Add(Me.unClave09)
        Me.Panel3.Controls.Add(Me.unGrupo09)
        Me.Panel3.Controls.Add(Me.unClave10)
        Me.Panel3.Controls.Add(Me.unGrupo10)
        Me.Panel3.Location = New System.Drawing.Point(342, 268)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(190, 288)
        Me.Panel3.TabIndex = 265
        '
        'unClave01
        '
        Me.unClave01.Location = New System.Drawing.Point(8, 8)
        Me.unClave01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave01.MinValue = -1
        Me.unClave01.Name = "unClave01"
        Me.unClave01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave01.Size = New System.Drawing.Size(80, 21)
        Me.unClave01.TabIndex = 0
        '
        'unGrupo01
        '
        Me.unGrupo01.Location = New System.Drawing.Point(94, 8)
        Me.unGrupo01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo01.MinValue = -1
        Me.unGrupo01.Name = "unGrupo01"
        Me.unGrupo01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo01.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo01.TabIndex = 1
        '
        'unClave02
        '
        Me.unClave02.Location = New System.Drawing.Point(8, 35)
        Me.unClave02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave02.MinValue = -1
        Me.unClave02.Name = "unClave02"
        Me.unClave02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave02.Size = New System.Drawing.Size(80, 21)
        Me.unClave02.TabIndex = 2
        '
        'unGrupo02
        '
        Me.unGrupo02.Location = New System.Drawing.Point(94, 35)
        Me.unGrupo02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo02.MinValue = -1
        Me.unGrupo02.Name = "unGrupo02"
        Me.unGrupo02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo02.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo02.TabIndex = 3
        '
        'unClave03
        '
        Me.unClave03.Location = New System.Drawing.Point(8, 62)
        Me.unClave03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave03.MinValue = -1
        Me.unClave03.Name = "unClave03"
        Me.unClave03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave03.Size = New System.Drawing.Size(80, 21)
        Me.unClave03.TabIndex = 4
        '
        'unGrupo03
        '
        Me.unGrupo03.Location = New System.Drawing.Point(94, 62)
        Me.unGrupo03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo03.MinValue = -1
        Me.unGrupo03.Name = "unGrupo03"
        Me.unGrupo03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo03.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo03.TabIndex = 5
        '
        'unClave04
        '
        Me.unClave04.Location = New System.Drawing.Point(8, 89)
        Me.unClave04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave04.MinValue = -1
        Me.unClave04.Name = "unClave04"
        Me.unClave04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave04.Size = New System.Drawing.Size(80, 21)
        Me.unClave04.TabIndex = 6
        '
        'unGrupo04
        '
        Me.unGrupo04.Location = New System.Drawing.Point(94, 89)
        Me.unGrupo04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo04.MinValue = -1
        Me.unGrupo04.Name = "unGrupo04"
        Me.unGrupo04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo04.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo04.TabIndex = 7
        '
        'unClave05
        '
        Me.unClave05.Location = New System.Drawing.Point(8, 116)
        Me.unClave05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave05.MinValue = -1
        Me.unClave05.Name = "unClave05"
        Me.unClave05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave05.Size = New System.Drawing.Size(80, 21)
        Me.unClave05.TabIndex = 8
        '
        'unGrupo05
        '
        Me.unGrupo05.Location = New System.Drawing.Point(94, 116)
        Me.unGrupo05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo05.MinValue = -1
        Me.unGrupo05.Name = "unGrupo05"
        Me.unGrupo05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo05.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo05.TabIndex = 9
        '
        'unClave06
        '
        Me.unClave06.Location = New System.Drawing.Point(8, 143)
        Me.unClave06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave06.MinValue = -1
        Me.unClave06.Name = "unClave06"
        Me.unClave06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave06.Size = New System.Drawing.Size(80, 21)
        Me.unClave06.TabIndex = 10
        '
        'unGrupo06
        '
        Me.unGrupo06.Location = New System.Drawing.Point(94, 143)
        Me.unGrupo06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo06.MinValue = -1
        Me.unGrupo06.Name = "unGrupo06"
        Me.unGrupo06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo06.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo06.TabIndex = 11
        '
        'unClave07
        '
        Me.unClave07.Location = New System.Drawing.Point(8, 170)
        Me.unClave07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave07.MinValue = -1
        Me.unClave07.Name = "unClave07"
        Me.unClave07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave07.Size = New System.Drawing.Size(80, 21)
        Me.unClave07.TabIndex = 12
        '
        'unGrupo07
        '
        Me.unGrupo07.Location = New System.Drawing.Point(94, 170)
        Me.unGrupo07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo07.MinValue = -1
        Me.unGrupo07.Name = "unGrupo07"
        Me.unGrupo07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo07.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo07.TabIndex = 13
        '
        'unClave08
        '
        Me.unClave08.Location = New System.Drawing.Point(8, 197)
        Me.unClave08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave08.MinValue = -1
        Me.unClave08.Name = "unClave08"
        Me.unClave08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave08.Size = New System.Drawing.Size(80, 21)
        Me.unClave08.TabIndex = 14
        '
        'unGrupo08
        '
        Me.unGrupo08.Location = New System.Drawing.Point(94, 197)
        Me.unGrupo08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo08.MinValue = -1
        Me.unGrupo08.Name = "unGrupo08"
        Me.unGrupo08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo08.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo08.TabIndex = 15
        '
        'unClave09
        '
        Me.unClave09.Location = New System.Drawing.Point(8, 224)
        Me.unClave09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave09.MinValue = -1
        Me.unClave09.Name = "unClave09"
        Me.unClave09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave09.Size = New System.Drawing.Size(80, 21)
        Me.unClave09.TabIndex = 16
        '
        'unGrupo09
        '
        Me.unGrupo09.Location = New System.Drawing.Point(94, 224)
        Me.unGrupo09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo09.MinValue = -1
        Me.unGrupo09.Name = "unGrupo09"
        Me.unGrupo09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo09.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo09.TabIndex = 17
        '
        'unClave10
        '
        Me.unClave10.Location = New System.Drawing.Point(8, 251)
        Me.unClave10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unClave10.MinValue = -1
        Me.unClave10.Name = "unClave10"
        Me.unClave10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unClave10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unClave10.Size = New System.Drawing.Size(80, 21)
        Me.unClave10.TabIndex = 18
        '
        'unGrupo10
        '
        Me.unGrupo10.Location = New System.Drawing.Point(94, 251)
        Me.unGrupo10.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unGrupo10.MinValue = -1
        Me.unGrupo10.Name = "unGrupo10"
        Me.unGrupo10.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.unGrupo10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unGrupo10.Size = New System.Drawing.Size(80, 21)
        Me.unGrupo10.TabIndex = 19
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label80)
        Me.Panel2.Controls.Add(Me.ListBox1)
        Me.Panel2.Controls.Add(Me.ub9)
        Me.Panel2.Controls.Add(Me.ub8)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(700, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(344, 555)
        Me.Panel2.TabIndex = 10
        Me.Panel2.Visible = False
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label80.Location = New System.Drawing.Point(12, 8)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(320, 45)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Empleados sin Clasificación del Fondo (código | nombre)"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(12, 60)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(320, 435)
        Me.ListBox1.TabIndex = 1
        '
        'ub9
        '
        Me.ub9.Location = New System.Drawing.Point(20, 515)
        Me.ub9.Name = "ub9"
        Me.ub9.Size = New System.Drawing.Size(130, 28)
        Me.ub9.TabIndex = 2
        Me.ub9.Text = "Imprimir Lista"
        '
        'ub8
        '
        Me.ub8.Location = New System.Drawing.Point(190, 515)
        Me.ub8.Name = "ub8"
        Me.ub8.Size = New System.Drawing.Size(130, 28)
        Me.ub8.TabIndex = 3
        Me.ub8.Text = "Cerrar"
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 760.0R
        Me.ReSize1.InitialHostContainerWidth = 1180.0R
        Me.ReSize1.Tag = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'ContribucionesFondo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 760)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Lbl001)
        Me.Controls.Add(Me.lbNumFed)
        Me.Controls.Add(Me.ub1)
        Me.Controls.Add(Me.ub4)
        Me.Controls.Add(Me.ub2)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "ContribucionesFondo"
        Me.KeyPreview = True
        Me.Text = "Declaración de Nómina - Fondo del Seguro del Estado"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.un23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmp10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unEmpTot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraNumericEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.unClave01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unClave10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unGrupo10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
