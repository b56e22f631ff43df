Partial Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Label39 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label92 As System.Windows.Forms.Label
        Dim Label88 As System.Windows.Forms.Label
        Dim Label105 As System.Windows.Forms.Label
        Dim Label46 As System.Windows.Forms.Label
        Dim Label101 As System.Windows.Forms.Label
        Dim Label49 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Contribuciones941X))
        Dim Label45 As System.Windows.Forms.Label
        Dim Label111 As System.Windows.Forms.Label
        Dim Label108 As System.Windows.Forms.Label
        Dim Label99 As System.Windows.Forms.Label
        Dim Label47 As System.Windows.Forms.Label
        Dim Label109 As System.Windows.Forms.Label
        Dim Label44 As System.Windows.Forms.Label
        Dim Label68 As System.Windows.Forms.Label
        Dim Label42 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label94 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim Label90 As System.Windows.Forms.Label
        Dim Label65 As System.Windows.Forms.Label
        Dim Label56 As System.Windows.Forms.Label
        Dim Label37 As System.Windows.Forms.Label
        Dim Label86 As System.Windows.Forms.Label
        Dim Label35 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label67 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label40 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim PictureBox2 As System.Windows.Forms.PictureBox
        Dim Label366 As System.Windows.Forms.Label
        Dim Label57 As System.Windows.Forms.Label
        Dim Label58 As System.Windows.Forms.Label
        Dim Label59 As System.Windows.Forms.Label
        Dim Label53 As System.Windows.Forms.Label
        Dim Label102 As System.Windows.Forms.Label
        Dim Label50 As System.Windows.Forms.Label
        Dim Label51 As System.Windows.Forms.Label
        Dim Label84 As System.Windows.Forms.Label
        Dim Label63 As System.Windows.Forms.Label
        Dim Label52 As System.Windows.Forms.Label
        Dim Label61 As System.Windows.Forms.Label
        Dim Label60 As System.Windows.Forms.Label
        Dim Label80 As System.Windows.Forms.Label
        Dim Label62 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label107 As System.Windows.Forms.Label
        Dim Label43 As System.Windows.Forms.Label
        Dim Label83 As System.Windows.Forms.Label
        Dim Label140 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label76 As System.Windows.Forms.Label
        Dim Label75 As System.Windows.Forms.Label
        Dim Label74 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label73 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label72 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label71 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label70 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label69 As System.Windows.Forms.Label
        Dim Label55 As System.Windows.Forms.Label
        Dim Label64 As System.Windows.Forms.Label
        Dim Label106 As System.Windows.Forms.Label
        Dim Label85 As System.Windows.Forms.Label
        Dim Label48 As System.Windows.Forms.Label
        Dim Label89 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim Label87 As System.Windows.Forms.Label
        Dim Label98 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label91 As System.Windows.Forms.Label
        Dim Label82 As System.Windows.Forms.Label
        Dim Label81 As System.Windows.Forms.Label
        Dim Label131 As System.Windows.Forms.Label
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.ck13 = New System.Windows.Forms.CheckBox
        Me.ck12 = New System.Windows.Forms.CheckBox
        Me.ck11 = New System.Windows.Forms.CheckBox
        Me.ck10 = New System.Windows.Forms.CheckBox
        Me.mFecImp = New System.Windows.Forms.MaskedTextBox
        Me.mFecError = New System.Windows.Forms.MaskedTextBox
        Me.ub2 = New Infragistics.Win.Misc.UltraButton
        Me.ub1 = New Infragistics.Win.Misc.UltraButton
        Me.Button3 = New System.Windows.Forms.Button
        Me.ck4c = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ck4b = New System.Windows.Forms.CheckBox
        Me.tbDet06 = New System.Windows.Forms.TextBox
        Me.ck5a = New System.Windows.Forms.CheckBox
        Me.tbDet05 = New System.Windows.Forms.TextBox
        Me.ck4a = New System.Windows.Forms.CheckBox
        Me.tbDet10 = New System.Windows.Forms.TextBox
        Me.tbDet04 = New System.Windows.Forms.TextBox
        Me.tbDet09 = New System.Windows.Forms.TextBox
        Me.tbDet03 = New System.Windows.Forms.TextBox
        Me.tbDet08 = New System.Windows.Forms.TextBox
        Me.tbDet02 = New System.Windows.Forms.TextBox
        Me.ck3 = New System.Windows.Forms.CheckBox
        Me.tbDet07 = New System.Windows.Forms.TextBox
        Me.tbDet01 = New System.Windows.Forms.TextBox
        Me.ck2 = New System.Windows.Forms.CheckBox
        Me.ck7 = New System.Windows.Forms.CheckBox
        Me.ck1 = New System.Windows.Forms.CheckBox
        Me.ck6 = New System.Windows.Forms.CheckBox
        Me.ck5d = New System.Windows.Forms.CheckBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rbE3 = New System.Windows.Forms.RadioButton
        Me.tbNumPtin = New System.Windows.Forms.TextBox
        Me.rbE2 = New System.Windows.Forms.RadioButton
        Me.rbE1 = New System.Windows.Forms.RadioButton
        Me.Label5a = New System.Windows.Forms.Label
        Me.ck5c = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.ReSize1 = New LarcomAndYoung.Windows.Forms.ReSize(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mPerPin = New System.Windows.Forms.MaskedTextBox
        Me.rbT2 = New System.Windows.Forms.RadioButton
        Me.rbT1 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.mDuenoTel = New System.Windows.Forms.MaskedTextBox
        Me.ck5b = New System.Windows.Forms.CheckBox
        Me.rbT4 = New System.Windows.Forms.RadioButton
        Me.mTelPCont = New System.Windows.Forms.MaskedTextBox
        Me.tbDuenoRep = New System.Windows.Forms.TextBox
        Me.tbDuenoTit = New System.Windows.Forms.TextBox
        Me.tbPerPos = New System.Windows.Forms.TextBox
        Me.tbPerCont = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rbF1 = New System.Windows.Forms.RadioButton
        Me.rbF2 = New System.Windows.Forms.RadioButton
        Me.rbT3 = New System.Windows.Forms.RadioButton
        Me.Label77 = New System.Windows.Forms.Label
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.unE18 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.unE13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.unD12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label26 = New System.Windows.Forms.Label
        Me.unE09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label10 = New System.Windows.Forms.Label
        Me.unD09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC13 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC14 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC12 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC09 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC07 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un08 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un06 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unC01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD03 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un05 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD02 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un04 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unD01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.un01 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.unE14a = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ub3 = New Infragistics.Win.Misc.UltraButton
        Me.ub4 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.rb92 = New System.Windows.Forms.RadioButton
        Me.rb91 = New System.Windows.Forms.RadioButton
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Label39 = New System.Windows.Forms.Label
        Label27 = New System.Windows.Forms.Label
        Label92 = New System.Windows.Forms.Label
        Label88 = New System.Windows.Forms.Label
        Label105 = New System.Windows.Forms.Label
        Label46 = New System.Windows.Forms.Label
        Label101 = New System.Windows.Forms.Label
        Label49 = New System.Windows.Forms.Label
        Label45 = New System.Windows.Forms.Label
        Label111 = New System.Windows.Forms.Label
        Label108 = New System.Windows.Forms.Label
        Label99 = New System.Windows.Forms.Label
        Label47 = New System.Windows.Forms.Label
        Label109 = New System.Windows.Forms.Label
        Label44 = New System.Windows.Forms.Label
        Label68 = New System.Windows.Forms.Label
        Label42 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label94 = New System.Windows.Forms.Label
        Label36 = New System.Windows.Forms.Label
        Label90 = New System.Windows.Forms.Label
        Label65 = New System.Windows.Forms.Label
        Label56 = New System.Windows.Forms.Label
        Label37 = New System.Windows.Forms.Label
        Label86 = New System.Windows.Forms.Label
        Label35 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label67 = New System.Windows.Forms.Label
        Label20 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label40 = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        PictureBox2 = New System.Windows.Forms.PictureBox
        Label366 = New System.Windows.Forms.Label
        Label57 = New System.Windows.Forms.Label
        Label58 = New System.Windows.Forms.Label
        Label59 = New System.Windows.Forms.Label
        Label53 = New System.Windows.Forms.Label
        Label102 = New System.Windows.Forms.Label
        Label50 = New System.Windows.Forms.Label
        Label51 = New System.Windows.Forms.Label
        Label84 = New System.Windows.Forms.Label
        Label63 = New System.Windows.Forms.Label
        Label52 = New System.Windows.Forms.Label
        Label61 = New System.Windows.Forms.Label
        Label60 = New System.Windows.Forms.Label
        Label80 = New System.Windows.Forms.Label
        Label62 = New System.Windows.Forms.Label
        Label28 = New System.Windows.Forms.Label
        Label25 = New System.Windows.Forms.Label
        Label107 = New System.Windows.Forms.Label
        Label43 = New System.Windows.Forms.Label
        Label83 = New System.Windows.Forms.Label
        Label140 = New System.Windows.Forms.Label
        Label29 = New System.Windows.Forms.Label
        Label76 = New System.Windows.Forms.Label
        Label75 = New System.Windows.Forms.Label
        Label74 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label73 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label72 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label71 = New System.Windows.Forms.Label
        Label24 = New System.Windows.Forms.Label
        Label70 = New System.Windows.Forms.Label
        Label23 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label18 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label69 = New System.Windows.Forms.Label
        Label55 = New System.Windows.Forms.Label
        Label64 = New System.Windows.Forms.Label
        Label106 = New System.Windows.Forms.Label
        Label85 = New System.Windows.Forms.Label
        Label48 = New System.Windows.Forms.Label
        Label89 = New System.Windows.Forms.Label
        Label33 = New System.Windows.Forms.Label
        Label87 = New System.Windows.Forms.Label
        Label98 = New System.Windows.Forms.Label
        Label30 = New System.Windows.Forms.Label
        Label91 = New System.Windows.Forms.Label
        Label82 = New System.Windows.Forms.Label
        Label81 = New System.Windows.Forms.Label
        Label131 = New System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label = New System.Windows.Forms.Label
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.unE18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.unE13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unC01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unD01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.unE14a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label39
        '
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label39.Location = New System.Drawing.Point(8, 157)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(53, 15)
        Label39.TabIndex = 939
        Label39.Text = "Parte I"
        Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label27.Location = New System.Drawing.Point(812, 16)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(223, 15)
        Label27.TabIndex = 1006
        Label27.Text = "Escoja el año y luego el trimestre"
        Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label92.ForeColor = System.Drawing.Color.Black
        Label92.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label92.Location = New System.Drawing.Point(684, 1204)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(25, 15)
        Label92.TabIndex = 1083
        Label92.Text = "14"
        Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label88.ForeColor = System.Drawing.Color.Black
        Label88.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label88.Location = New System.Drawing.Point(684, 1096)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(25, 15)
        Label88.TabIndex = 1022
        Label88.Text = "12"
        Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label105
        '
        Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label105.ForeColor = System.Drawing.Color.Black
        Label105.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label105.Location = New System.Drawing.Point(291, 1547)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(25, 15)
        Label105.TabIndex = 63
        Label105.Text = "43"
        Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.ForeColor = System.Drawing.Color.Black
        Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label46.Location = New System.Drawing.Point(46, 481)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(1098, 32)
        Label46.TabIndex = 900
        Label46.Text = "El ajuste es por el impuesto federal sobre el ingreso, el impuesto del Seguro So" & _
            "cial, el impuesto del " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Medicare o el Impuesto Adicional del Medicare que no retuve" & _
            "de los salarios del empleado."
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label101.ForeColor = System.Drawing.Color.Black
        Label101.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label101.Location = New System.Drawing.Point(1059, 1408)
        Label101.Name = "Label101"
        Label101.Size = New System.Drawing.Size(25, 15)
        Label101.TabIndex = 1024
        Label101.Text = "27"
        Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.ForeColor = System.Drawing.Color.Black
        Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label49.Location = New System.Drawing.Point(60, 558)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(1156, 58)
        Label49.TabIndex = 899
        Label49.Text = resources.GetString("Label49.Text")
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.ForeColor = System.Drawing.Color.Black
        Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label45.Location = New System.Drawing.Point(46, 411)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(1088, 49)
        Label45.TabIndex = 898
        Label45.Text = resources.GetString("Label45.Text")
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label111.ForeColor = System.Drawing.Color.Black
        Label111.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label111.Location = New System.Drawing.Point(1064, 1383)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(25, 15)
        Label111.TabIndex = 1028
        Label111.Text = "23"
        Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label108
        '
        Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label108.ForeColor = System.Drawing.Color.Black
        Label108.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label108.Location = New System.Drawing.Point(684, 1355)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(25, 15)
        Label108.TabIndex = 1027
        Label108.Text = "22"
        Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label99.ForeColor = System.Drawing.Color.Black
        Label99.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label99.Location = New System.Drawing.Point(685, 1327)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(25, 15)
        Label99.TabIndex = 1026
        Label99.Text = "21"
        Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.Color.MediumBlue
        Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label47.Location = New System.Drawing.Point(46, 519)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(1059, 39)
        Label47.TabIndex = 897
        Label47.Text = resources.GetString("Label47.Text")
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label109
        '
        Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label109.ForeColor = System.Drawing.Color.Black
        Label109.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label109.Location = New System.Drawing.Point(685, 1300)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(25, 15)
        Label109.TabIndex = 1032
        Label109.Text = "20"
        Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.Black
        Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label44.Location = New System.Drawing.Point(46, 325)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(1075, 66)
        Label44.TabIndex = 896
        Label44.Text = resources.GetString("Label44.Text")
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.ForeColor = System.Drawing.Color.Black
        Label68.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label68.Location = New System.Drawing.Point(46, 203)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(1098, 62)
        Label68.TabIndex = 895
        Label68.Text = resources.GetString("Label68.Text")
        Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.MediumBlue
        Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label42.Location = New System.Drawing.Point(46, 268)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(1098, 39)
        Label42.TabIndex = 894
        Label42.Text = resources.GetString("Label42.Text")
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.Black
        Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label6.Location = New System.Drawing.Point(684, 1232)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(25, 15)
        Label6.TabIndex = 1039
        Label6.Text = "15"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.ForeColor = System.Drawing.Color.Black
        Label94.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label94.Location = New System.Drawing.Point(684, 1266)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(25, 15)
        Label94.TabIndex = 1040
        Label94.Text = "16"
        Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.ForeColor = System.Drawing.Color.Black
        Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label36.Location = New System.Drawing.Point(46, 92)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(1098, 35)
        Label36.TabIndex = 893
        Label36.Text = resources.GetString("Label36.Text")
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.ForeColor = System.Drawing.Color.Black
        Label90.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label90.Location = New System.Drawing.Point(684, 1149)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(25, 15)
        Label90.TabIndex = 1043
        Label90.Text = "13"
        Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Black
        Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label65.Location = New System.Drawing.Point(27, 520)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(20, 20)
        Label65.TabIndex = 892
        Label65.Text = "5"
        Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ForeColor = System.Drawing.Color.Black
        Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label56.Location = New System.Drawing.Point(27, 270)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(20, 20)
        Label56.TabIndex = 890
        Label56.Text = "4"
        Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.Color.MediumBlue
        Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label37.Location = New System.Drawing.Point(46, 163)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(1098, 33)
        Label37.TabIndex = 891
        Label37.Text = "Certifico que he radicado, o radicaré, el Formulario 499R-2/W-2PR, Comprobante de" & _
            " Retención, o el Formulario 499R-2c/W-2cPR, Corrección al Comprobante de Retenció" & _
            "n, tal como se requiere." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label86.ForeColor = System.Drawing.Color.Black
        Label86.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label86.Location = New System.Drawing.Point(684, 1044)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(25, 15)
        Label86.TabIndex = 1044
        Label86.Text = "11"
        Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.MediumBlue
        Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label35.Location = New System.Drawing.Point(46, 26)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(1098, 61)
        Label35.TabIndex = 887
        Label35.Text = resources.GetString("Label35.Text")
        Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.DeepPink
        Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label1.Location = New System.Drawing.Point(18, 57)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(1094, 49)
        Label1.TabIndex = 888
        Label1.Text = resources.GetString("Label1.Text")
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label67.Location = New System.Drawing.Point(463, 113)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(180, 41)
        Label67.TabIndex = 911
        Label67.Text = "Indique la fecha de Impresión" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(en blanco imprime la de hoy)"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label20.Location = New System.Drawing.Point(877, 113)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(133, 41)
        Label20.TabIndex = 910
        Label20.Text = "Indique la fecha que descubrió los errores"
        Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label17.Location = New System.Drawing.Point(190, 176)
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
        Label19.Location = New System.Drawing.Point(244, 50)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(55, 15)
        Label19.TabIndex = 9
        Label19.Text = "Pin"
        Label19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label15
        '
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label15.Location = New System.Drawing.Point(190, 88)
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
        Label16.Location = New System.Drawing.Point(23, 176)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(160, 15)
        Label16.TabIndex = 9
        Label16.Text = "Título"
        Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label13
        '
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label13.Location = New System.Drawing.Point(23, 88)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(160, 15)
        Label13.TabIndex = 9
        Label13.Text = "Posición"
        Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label40.Location = New System.Drawing.Point(6, 140)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(53, 15)
        Label40.TabIndex = 913
        Label40.Text = "Parte 2"
        Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label22.Location = New System.Drawing.Point(717, 16)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(29, 15)
        Label22.TabIndex = 938
        Label22.Text = "Año"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.Location = New System.Drawing.Point(10, 5)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.Size = New System.Drawing.Size(37, 35)
        PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PictureBox2.TabIndex = 941
        PictureBox2.TabStop = False
        '
        'Label366
        '
        Label366.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label366.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label366.Location = New System.Drawing.Point(700, 852)
        Label366.Name = "Label366"
        Label366.Size = New System.Drawing.Size(109, 72)
        Label366.TabIndex = 1007
        Label366.Text = "Total de la cantidad corregida (para TODOS los empleados)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label366.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label57
        '
        Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label57.Location = New System.Drawing.Point(807, 827)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(113, 97)
        Label57.TabIndex = 1005
        Label57.Text = "Cantidad declarada originalmente o como se corrigió previamente (para TODOS los e" & _
            "mpleados)"
        Label57.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label58
        '
        Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label58.Location = New System.Drawing.Point(918, 836)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(98, 91)
        Label58.TabIndex = 1004
        Label58.Text = "Diferencia (Si esta cantidad es una cifra negativa, use un signo de menos)."
        Label58.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label59
        '
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label59.Location = New System.Drawing.Point(1099, 855)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(105, 72)
        Label59.TabIndex = 1003
        Label59.Text = "Corrección Contributiva"
        Label59.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label53
        '
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label53.Location = New System.Drawing.Point(6, 813)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(53, 15)
        Label53.TabIndex = 929
        Label53.Text = "Parte 3"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label102.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label102.Location = New System.Drawing.Point(6, 1448)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(53, 15)
        Label102.TabIndex = 912
        Label102.Text = "Parte 4"
        Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.ForeColor = System.Drawing.Color.DarkMagenta
        Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label50.Location = New System.Drawing.Point(60, 617)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(1143, 67)
        Label50.TabIndex = 901
        Label50.Text = resources.GetString("Label50.Text")
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label51.ForeColor = System.Drawing.Color.Black
        Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label51.Location = New System.Drawing.Point(60, 689)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(1098, 60)
        Label51.TabIndex = 902
        Label51.Text = resources.GetString("Label51.Text")
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.Black
        Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label84.Location = New System.Drawing.Point(685, 997)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(20, 15)
        Label84.TabIndex = 1045
        Label84.Text = "8"
        Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.Black
        Label63.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label63.Location = New System.Drawing.Point(685, 969)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(20, 15)
        Label63.TabIndex = 1046
        Label63.Text = "7"
        Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.ForeColor = System.Drawing.Color.DarkOrchid
        Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label52.Location = New System.Drawing.Point(60, 762)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(682, 33)
        Label52.TabIndex = 903
        Label52.Text = " La reclamación es por el impuesto federal sobre el ingreso, el impuesto del Segu" & _
            "ro Social, el impuesto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del Medicare o el Impuesto Adicional del Medicare que" & _
            " no retuve de los salarios del empleado."
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.Black
        Label61.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label61.Location = New System.Drawing.Point(685, 934)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(20, 15)
        Label61.TabIndex = 1047
        Label61.Text = "6"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.ForeColor = System.Drawing.Color.Black
        Label60.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label60.Location = New System.Drawing.Point(15, 932)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(668, 18)
        Label60.TabIndex = 904
        Label60.Text = "Salarios, propinas y otras remuneraciones (línea 2 del Formulario 941)"
        Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ForeColor = System.Drawing.Color.Black
        Label80.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label80.Location = New System.Drawing.Point(264, 952)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(419, 30)
        Label80.TabIndex = 906
        Label80.Text = "Impuesto federal sobre el ingreso retenido de salarios, propinas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y otras remu" & _
            "neraciones (línea 3 del Formulario 941)"
        Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.Black
        Label62.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label62.Location = New System.Drawing.Point(15, 1043)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(668, 18)
        Label62.TabIndex = 905
        Label62.Text = "Propinas sujetas al impuesto del Seguro Social (Columna 1, línea 5b del Formulari" & _
            "o 941 o 941-SS)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = System.Drawing.Color.Crimson
        Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label28.Location = New System.Drawing.Point(1024, 1233)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(72, 15)
        Label28.TabIndex = 1058
        Label28.Text = "----------->"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.Crimson
        Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label25.Location = New System.Drawing.Point(1024, 1204)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(72, 10)
        Label25.TabIndex = 1059
        Label25.Text = "----------->"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label107.ForeColor = System.Drawing.Color.Crimson
        Label107.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label107.Location = New System.Drawing.Point(1025, 1327)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(72, 15)
        Label107.TabIndex = 1060
        Label107.Text = "vea instr"
        Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.Crimson
        Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label43.Location = New System.Drawing.Point(1025, 1355)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(72, 15)
        Label43.TabIndex = 1061
        Label43.Text = "vea instr"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.Color.Crimson
        Label83.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label83.Location = New System.Drawing.Point(1025, 1300)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(72, 15)
        Label83.TabIndex = 1062
        Label83.Text = "vea instr"
        Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label140.ForeColor = System.Drawing.Color.Crimson
        Label140.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label140.Location = New System.Drawing.Point(880, 1408)
        Label140.Name = "Label140"
        Label140.Size = New System.Drawing.Size(178, 15)
        Label140.TabIndex = 1065
        Label140.Text = "Suma línea 23 a la 26"
        Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = System.Drawing.Color.Crimson
        Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label29.Location = New System.Drawing.Point(1025, 1266)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(72, 15)
        Label29.TabIndex = 1054
        Label29.Text = "vea instr"
        Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.ForeColor = System.Drawing.Color.Crimson
        Label76.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label76.Location = New System.Drawing.Point(1015, 969)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(86, 15)
        Label76.TabIndex = 1069
        Label76.Text = "Cant Línea 3"
        Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label75.ForeColor = System.Drawing.Color.Crimson
        Label75.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label75.Location = New System.Drawing.Point(800, 969)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(16, 15)
        Label75.TabIndex = 1078
        Label75.Text = "-"
        Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label75.Visible = False
        '
        'Label74
        '
        Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label74.ForeColor = System.Drawing.Color.Crimson
        Label74.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label74.Location = New System.Drawing.Point(801, 997)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(16, 15)
        Label74.TabIndex = 1076
        Label74.Text = "-"
        Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label74.Visible = False
        '
        'Label14
        '
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Crimson
        Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label14.Location = New System.Drawing.Point(800, 1044)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(16, 15)
        Label14.TabIndex = 1080
        Label14.Text = "-"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label14.Visible = False
        '
        'Label73
        '
        Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label73.ForeColor = System.Drawing.Color.Crimson
        Label73.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label73.Location = New System.Drawing.Point(801, 969)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(16, 15)
        Label73.TabIndex = 1074
        Label73.Text = "-"
        Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label73.Visible = False
        '
        'Label12
        '
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Crimson
        Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label12.Location = New System.Drawing.Point(800, 1096)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(16, 15)
        Label12.TabIndex = 1073
        Label12.Text = "-"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label12.Visible = False
        '
        'Label72
        '
        Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label72.ForeColor = System.Drawing.Color.Crimson
        Label72.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label72.Location = New System.Drawing.Point(909, 969)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(16, 15)
        Label72.TabIndex = 1072
        Label72.Text = "="
        Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label72.Visible = False
        '
        'Label8
        '
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.Crimson
        Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label8.Location = New System.Drawing.Point(801, 1044)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(16, 15)
        Label8.TabIndex = 1075
        Label8.Text = "-"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label8.Visible = False
        '
        'Label71
        '
        Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label71.ForeColor = System.Drawing.Color.Crimson
        Label71.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label71.Location = New System.Drawing.Point(910, 997)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(16, 15)
        Label71.TabIndex = 1070
        Label71.Text = "="
        Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label71.Visible = False
        '
        'Label24
        '
        Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = System.Drawing.Color.Crimson
        Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label24.Location = New System.Drawing.Point(909, 1044)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(16, 15)
        Label24.TabIndex = 1055
        Label24.Text = "="
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label24.Visible = False
        '
        'Label70
        '
        Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.ForeColor = System.Drawing.Color.Crimson
        Label70.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label70.Location = New System.Drawing.Point(910, 969)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(16, 15)
        Label70.TabIndex = 1064
        Label70.Text = "="
        Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label70.Visible = False
        '
        'Label23
        '
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.Crimson
        Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label23.Location = New System.Drawing.Point(909, 1096)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(16, 15)
        Label23.TabIndex = 1053
        Label23.Text = "="
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label23.Visible = False
        '
        'Label21
        '
        Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label21.ForeColor = System.Drawing.Color.Crimson
        Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label21.Location = New System.Drawing.Point(910, 1044)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(16, 15)
        Label21.TabIndex = 1048
        Label21.Text = "="
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label21.Visible = False
        '
        'Label18
        '
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Crimson
        Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label18.Location = New System.Drawing.Point(909, 934)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(16, 15)
        Label18.TabIndex = 1052
        Label18.Text = "="
        Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label18.Visible = False
        '
        'Label7
        '
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Crimson
        Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label7.Location = New System.Drawing.Point(800, 934)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(16, 15)
        Label7.TabIndex = 1051
        Label7.Text = "-"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label7.Visible = False
        '
        'Label69
        '
        Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.ForeColor = System.Drawing.Color.Black
        Label69.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label69.Location = New System.Drawing.Point(15, 995)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(668, 18)
        Label69.TabIndex = 908
        Label69.Text = "Salarios sujetos al impuesto del Seguro Social (Columna 1, línea 5a del Formulari" & _
            "o 941 o 941-SS)"
        Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label55.ForeColor = System.Drawing.Color.Crimson
        Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label55.Location = New System.Drawing.Point(66, 812)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(743, 15)
        Label55.TabIndex = 1049
        Label55.Text = "Anote las correcciones para este trimestre. Si una línea no le corresponde, déjel" & _
            "a en blanco"
        Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label55.Visible = False
        '
        'Label64
        '
        Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.ForeColor = System.Drawing.Color.Black
        Label64.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label64.Location = New System.Drawing.Point(0, 1094)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(683, 18)
        Label64.TabIndex = 907
        Label64.Text = "Salarios y propinas sujetos al impuesto del Medicare (Columna 1, línea 5c del For" & _
            "mulario 941 o 941-SS)"
        Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label106.ForeColor = System.Drawing.Color.Black
        Label106.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label106.Location = New System.Drawing.Point(320, 1544)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(764, 17)
        Label106.TabIndex = 889
        Label106.Text = "Tiene que proveer una explicación detallada sobre cómo determinó sus correccione" & _
            "s. Vea las instrucciones."
        Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ForeColor = System.Drawing.Color.Black
        Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label85.Location = New System.Drawing.Point(183, 1133)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(500, 33)
        Label85.TabIndex = 909
        Label85.Text = "Salarios y propinas sujetos a la retención del Impuesto Adicional" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del Medicare (" & _
            "línea 5d del Formulario 941 o 941-SS)"
        Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.ForeColor = System.Drawing.Color.Black
        Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label48.Location = New System.Drawing.Point(320, 1510)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(852, 17)
        Label48.TabIndex = 917
        Label48.Text = "Marque aquí si alguna de las correcciones tiene que ver con trabajadores reclasif" & _
            "icados. Provea una explicación en la línea 43."
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = System.Drawing.Color.Black
        Label89.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label89.Location = New System.Drawing.Point(15, 1230)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(668, 17)
        Label89.TabIndex = 916
        Label89.Text = "Ajustes a los impuestos (líneas 7 a 9 del Formulario 941 o 941-SS)"
        Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.Black
        Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label33.Location = New System.Drawing.Point(320, 1469)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(818, 32)
        Label33.TabIndex = 918
        Label33.Text = resources.GetString("Label33.Text")
        Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label87.ForeColor = System.Drawing.Color.Black
        Label87.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label87.Location = New System.Drawing.Point(120, 1188)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(563, 30)
        Label87.TabIndex = 931
        Label87.Text = "Notificación y solicitud de pago conforme a la sección 3121(q): Impuesto adeudado" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por propinas no declaradas (línea 5f del Formulario 941 o 941-SS)"
        Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.ForeColor = System.Drawing.Color.Black
        Label98.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label98.Location = New System.Drawing.Point(54, 1380)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(629, 18)
        Label98.TabIndex = 920
        Label98.Text = "Se combinan las cantidades de la Columna 4 de las líneas 7 a 22"
        Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.Black
        Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label30.Location = New System.Drawing.Point(15, 1353)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(668, 18)
        Label30.TabIndex = 921
        Label30.Text = "Aportación especial a los salarios para la Contribución Adicional al Medicare"
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.ForeColor = System.Drawing.Color.Black
        Label91.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label91.Location = New System.Drawing.Point(51, 1253)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(632, 36)
        Label91.TabIndex = 924
        Label91.Text = "Crédito tributario sobre la nómina de pequeños negocios calificados por aumentar " & _
            "las" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "actividades investigativas (vea las instrucciones; tiene que adjuntar el Form." & _
            " 8974)"
        Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.Color.Black
        Label82.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label82.Location = New System.Drawing.Point(15, 1298)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(668, 18)
        Label82.TabIndex = 933
        Label82.Text = "Aportación especial a los salarios para la contribución al Seguro Social"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ForeColor = System.Drawing.Color.Black
        Label81.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label81.Location = New System.Drawing.Point(15, 1325)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(668, 18)
        Label81.TabIndex = 926
        Label81.Text = "Aportación especial a los salarios para la contribución al Medicare" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label131
        '
        Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label131.ForeColor = System.Drawing.Color.Crimson
        Label131.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label131.Location = New System.Drawing.Point(689, 1383)
        Label131.Name = "Label131"
        Label131.Size = New System.Drawing.Size(369, 15)
        Label131.TabIndex = 1056
        Label131.Text = "--------------------------------------------------------------------------------" & _
            "-------->"
        Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ck13
        '
        Me.ck13.AutoSize = True
        Me.ck13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck13.Location = New System.Drawing.Point(711, 1172)
        Me.ck13.Name = "ck13"
        Me.ck13.Size = New System.Drawing.Size(740, 17)
        Me.ck13.TabIndex = 1087
        Me.ck13.TabStop = False
        Me.ck13.Text = "Marque cuando ciertos salarios y propinas declarados en la Columna 3 no se deben " & _
            "multiplicar por 0.009  según instrucciones"
        Me.ck13.UseVisualStyleBackColor = True
        '
        'ck12
        '
        Me.ck12.AutoSize = True
        Me.ck12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck12.Location = New System.Drawing.Point(711, 1118)
        Me.ck12.Name = "ck12"
        Me.ck12.Size = New System.Drawing.Size(684, 17)
        Me.ck12.TabIndex = 1086
        Me.ck12.TabStop = False
        Me.ck12.Text = "Marque si está corrigiendo solamente la parte correspondiente al empleado, para u" & _
            "sar 0.0145. Vea las instrucciones"
        Me.ck12.UseVisualStyleBackColor = True
        '
        'ck11
        '
        Me.ck11.AutoSize = True
        Me.ck11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck11.Location = New System.Drawing.Point(711, 1066)
        Me.ck11.Name = "ck11"
        Me.ck11.Size = New System.Drawing.Size(677, 17)
        Me.ck11.TabIndex = 1085
        Me.ck11.TabStop = False
        Me.ck11.Text = "Marque si está corrigiendo solamente la parte correspondiente al empleado, para u" & _
            "sar 0.062. Vea las instrucciones"
        Me.ck11.UseVisualStyleBackColor = True
        '
        'ck10
        '
        Me.ck10.AutoSize = True
        Me.ck10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck10.Location = New System.Drawing.Point(711, 1019)
        Me.ck10.Name = "ck10"
        Me.ck10.Size = New System.Drawing.Size(678, 17)
        Me.ck10.TabIndex = 1084
        Me.ck10.TabStop = False
        Me.ck10.Text = "Marque si está corrigiendo solamente la parte correspondiente al emp[eado, para u" & _
            "sar 0.062. Vea las instrucciones"
        Me.ck10.UseVisualStyleBackColor = True
        '
        'mFecImp
        '
        Me.mFecImp.BackColor = System.Drawing.Color.OldLace
        Me.mFecImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFecImp.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecImp.Location = New System.Drawing.Point(651, 125)
        Me.mFecImp.Mask = "##/##/####"
        Me.mFecImp.Name = "mFecImp"
        Me.mFecImp.Size = New System.Drawing.Size(85, 20)
        Me.mFecImp.TabIndex = 826
        Me.mFecImp.Tag = "Entre la Fecha de Impresión"
        Me.mFecImp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecImp.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mFecError
        '
        Me.mFecError.BackColor = System.Drawing.Color.OldLace
        Me.mFecError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mFecError.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mFecError.Location = New System.Drawing.Point(1016, 125)
        Me.mFecError.Mask = "##/##/####"
        Me.mFecError.Name = "mFecError"
        Me.mFecError.Size = New System.Drawing.Size(85, 20)
        Me.mFecError.TabIndex = 827
        Me.mFecError.Tag = "Entre la Fecha de Impresión"
        Me.mFecError.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mFecError.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ub2
        '
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Yellow
        Appearance1.BackColorDisabled = System.Drawing.Color.Silver
        Appearance1.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub2.Appearance = Appearance1
        Me.ub2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.ub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.BackColorDisabled = System.Drawing.Color.Silver
        Appearance2.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardInvertedDiagonal
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.Cross
        Me.ub2.HotTrackAppearance = Appearance2
        Me.ub2.Location = New System.Drawing.Point(742, 113)
        Me.ub2.Name = "ub2"
        Me.ub2.Size = New System.Drawing.Size(129, 38)
        Me.ub2.TabIndex = 953
        Me.ub2.TabStop = False
        Me.ub2.Text = "Imprimir Esta Forma"
        Me.ub2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub1
        '
        Appearance3.BackColor = System.Drawing.Color.Gold
        Appearance3.BackColor2 = System.Drawing.Color.Yellow
        Appearance3.BackColorDisabled = System.Drawing.Color.Silver
        Appearance3.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub1.Appearance = Appearance3
        Me.ub1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.ub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance4.BackColorDisabled = System.Drawing.Color.Silver
        Appearance4.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardInvertedDiagonal
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.Cross
        Me.ub1.HotTrackAppearance = Appearance4
        Me.ub1.Location = New System.Drawing.Point(50, 113)
        Me.ub1.Name = "ub1"
        Me.ub1.Size = New System.Drawing.Size(107, 38)
        Me.ub1.TabIndex = 954
        Me.ub1.TabStop = False
        Me.ub1.Text = "Mostrar PDF Instrucciones"
        Me.ub1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.CausesValidation = False
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(1190, 1816)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(44, 47)
        Me.Button3.TabIndex = 38
        Me.Button3.UseVisualStyleBackColor = False
        '
        'ck4c
        '
        Me.ck4c.AutoSize = True
        Me.ck4c.Enabled = False
        Me.ck4c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4c.ForeColor = System.Drawing.Color.Firebrick
        Me.ck4c.Location = New System.Drawing.Point(35, 462)
        Me.ck4c.Name = "ck4c"
        Me.ck4c.Size = New System.Drawing.Size(33, 17)
        Me.ck4c.TabIndex = 2
        Me.ck4c.TabStop = False
        Me.ck4c.Text = "c"
        Me.ck4c.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.CausesValidation = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(821, 749)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 47)
        Me.Button1.TabIndex = 7
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ck4b
        '
        Me.ck4b.AutoSize = True
        Me.ck4b.Enabled = False
        Me.ck4b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4b.ForeColor = System.Drawing.Color.Firebrick
        Me.ck4b.Location = New System.Drawing.Point(35, 392)
        Me.ck4b.Name = "ck4b"
        Me.ck4b.Size = New System.Drawing.Size(33, 17)
        Me.ck4b.TabIndex = 1
        Me.ck4b.TabStop = False
        Me.ck4b.Text = "b"
        Me.ck4b.UseVisualStyleBackColor = True
        '
        'tbDet06
        '
        Me.tbDet06.BackColor = System.Drawing.Color.Beige
        Me.tbDet06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet06.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet06.Location = New System.Drawing.Point(323, 1718)
        Me.tbDet06.MaxLength = 84
        Me.tbDet06.Name = "tbDet06"
        Me.tbDet06.Size = New System.Drawing.Size(815, 22)
        Me.tbDet06.TabIndex = 33
        Me.tbDet06.Tag = ""
        '
        'ck5a
        '
        Me.ck5a.AutoSize = True
        Me.ck5a.Enabled = False
        Me.ck5a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5a.ForeColor = System.Drawing.Color.Firebrick
        Me.ck5a.Location = New System.Drawing.Point(35, 565)
        Me.ck5a.Name = "ck5a"
        Me.ck5a.Size = New System.Drawing.Size(33, 17)
        Me.ck5a.TabIndex = 3
        Me.ck5a.TabStop = False
        Me.ck5a.Text = "a"
        Me.ck5a.UseVisualStyleBackColor = True
        '
        'tbDet05
        '
        Me.tbDet05.BackColor = System.Drawing.Color.Beige
        Me.tbDet05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet05.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet05.Location = New System.Drawing.Point(323, 1690)
        Me.tbDet05.MaxLength = 84
        Me.tbDet05.Name = "tbDet05"
        Me.tbDet05.Size = New System.Drawing.Size(815, 22)
        Me.tbDet05.TabIndex = 32
        Me.tbDet05.Tag = ""
        '
        'ck4a
        '
        Me.ck4a.AutoSize = True
        Me.ck4a.Enabled = False
        Me.ck4a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck4a.ForeColor = System.Drawing.Color.Firebrick
        Me.ck4a.Location = New System.Drawing.Point(35, 309)
        Me.ck4a.Name = "ck4a"
        Me.ck4a.Size = New System.Drawing.Size(33, 17)
        Me.ck4a.TabIndex = 0
        Me.ck4a.TabStop = False
        Me.ck4a.Text = "a"
        Me.ck4a.UseVisualStyleBackColor = True
        '
        'tbDet10
        '
        Me.tbDet10.BackColor = System.Drawing.Color.Beige
        Me.tbDet10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet10.Location = New System.Drawing.Point(322, 1830)
        Me.tbDet10.MaxLength = 84
        Me.tbDet10.Name = "tbDet10"
        Me.tbDet10.Size = New System.Drawing.Size(815, 22)
        Me.tbDet10.TabIndex = 37
        Me.tbDet10.Tag = ""
        '
        'tbDet04
        '
        Me.tbDet04.BackColor = System.Drawing.Color.Beige
        Me.tbDet04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet04.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet04.Location = New System.Drawing.Point(323, 1662)
        Me.tbDet04.MaxLength = 84
        Me.tbDet04.Name = "tbDet04"
        Me.tbDet04.Size = New System.Drawing.Size(815, 22)
        Me.tbDet04.TabIndex = 31
        Me.tbDet04.Tag = ""
        '
        'tbDet09
        '
        Me.tbDet09.BackColor = System.Drawing.Color.Beige
        Me.tbDet09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet09.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet09.Location = New System.Drawing.Point(322, 1801)
        Me.tbDet09.MaxLength = 84
        Me.tbDet09.Name = "tbDet09"
        Me.tbDet09.Size = New System.Drawing.Size(815, 22)
        Me.tbDet09.TabIndex = 36
        Me.tbDet09.Tag = ""
        '
        'tbDet03
        '
        Me.tbDet03.BackColor = System.Drawing.Color.Beige
        Me.tbDet03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet03.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet03.Location = New System.Drawing.Point(323, 1633)
        Me.tbDet03.MaxLength = 84
        Me.tbDet03.Name = "tbDet03"
        Me.tbDet03.Size = New System.Drawing.Size(815, 22)
        Me.tbDet03.TabIndex = 30
        Me.tbDet03.Tag = ""
        '
        'tbDet08
        '
        Me.tbDet08.BackColor = System.Drawing.Color.Beige
        Me.tbDet08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet08.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet08.Location = New System.Drawing.Point(322, 1773)
        Me.tbDet08.MaxLength = 84
        Me.tbDet08.Name = "tbDet08"
        Me.tbDet08.Size = New System.Drawing.Size(815, 22)
        Me.tbDet08.TabIndex = 35
        Me.tbDet08.Tag = ""
        '
        'tbDet02
        '
        Me.tbDet02.BackColor = System.Drawing.Color.Beige
        Me.tbDet02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet02.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet02.Location = New System.Drawing.Point(323, 1605)
        Me.tbDet02.MaxLength = 84
        Me.tbDet02.Name = "tbDet02"
        Me.tbDet02.Size = New System.Drawing.Size(815, 22)
        Me.tbDet02.TabIndex = 29
        Me.tbDet02.Tag = ""
        '
        'ck3
        '
        Me.ck3.AutoSize = True
        Me.ck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck3.Location = New System.Drawing.Point(12, 164)
        Me.ck3.Name = "ck3"
        Me.ck3.Size = New System.Drawing.Size(33, 17)
        Me.ck3.TabIndex = 2
        Me.ck3.TabStop = False
        Me.ck3.Text = "3"
        Me.ck3.UseVisualStyleBackColor = True
        '
        'tbDet07
        '
        Me.tbDet07.BackColor = System.Drawing.Color.Beige
        Me.tbDet07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet07.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet07.Location = New System.Drawing.Point(322, 1745)
        Me.tbDet07.MaxLength = 84
        Me.tbDet07.Name = "tbDet07"
        Me.tbDet07.Size = New System.Drawing.Size(815, 22)
        Me.tbDet07.TabIndex = 34
        Me.tbDet07.Tag = ""
        '
        'tbDet01
        '
        Me.tbDet01.BackColor = System.Drawing.Color.Beige
        Me.tbDet01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDet01.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDet01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDet01.Location = New System.Drawing.Point(323, 1577)
        Me.tbDet01.MaxLength = 84
        Me.tbDet01.Name = "tbDet01"
        Me.tbDet01.Size = New System.Drawing.Size(815, 22)
        Me.tbDet01.TabIndex = 28
        Me.tbDet01.Tag = ""
        '
        'ck2
        '
        Me.ck2.AutoSize = True
        Me.ck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck2.Location = New System.Drawing.Point(12, 95)
        Me.ck2.Name = "ck2"
        Me.ck2.Size = New System.Drawing.Size(33, 17)
        Me.ck2.TabIndex = 1
        Me.ck2.TabStop = False
        Me.ck2.Text = "2"
        Me.ck2.UseVisualStyleBackColor = True
        '
        'ck7
        '
        Me.ck7.AutoSize = True
        Me.ck7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck7.Location = New System.Drawing.Point(279, 1511)
        Me.ck7.Name = "ck7"
        Me.ck7.Size = New System.Drawing.Size(40, 17)
        Me.ck7.TabIndex = 62
        Me.ck7.TabStop = False
        Me.ck7.Text = "42"
        Me.ck7.UseVisualStyleBackColor = True
        '
        'ck1
        '
        Me.ck1.AutoSize = True
        Me.ck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck1.Location = New System.Drawing.Point(12, 24)
        Me.ck1.Name = "ck1"
        Me.ck1.Size = New System.Drawing.Size(33, 17)
        Me.ck1.TabIndex = 0
        Me.ck1.TabStop = False
        Me.ck1.Text = "1"
        Me.ck1.UseVisualStyleBackColor = True
        '
        'ck6
        '
        Me.ck6.AutoSize = True
        Me.ck6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck6.Location = New System.Drawing.Point(279, 1471)
        Me.ck6.Name = "ck6"
        Me.ck6.Size = New System.Drawing.Size(40, 17)
        Me.ck6.TabIndex = 61
        Me.ck6.TabStop = False
        Me.ck6.Text = "41"
        Me.ck6.UseVisualStyleBackColor = True
        '
        'ck5d
        '
        Me.ck5d.AutoSize = True
        Me.ck5d.Enabled = False
        Me.ck5d.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5d.ForeColor = System.Drawing.Color.Firebrick
        Me.ck5d.Location = New System.Drawing.Point(26, 763)
        Me.ck5d.Name = "ck5d"
        Me.ck5d.Size = New System.Drawing.Size(33, 17)
        Me.ck5d.TabIndex = 6
        Me.ck5d.TabStop = False
        Me.ck5d.Text = "d"
        Me.ck5d.UseVisualStyleBackColor = True
        '
        'UltraGroupBox3
        '
        Appearance5.BackColor = System.Drawing.Color.LightBlue
        Appearance5.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.WorkArea
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Me.UltraGroupBox3.Appearance = Appearance5
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ThinRaisedBorder
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Far
        Me.UltraGroupBox3.Controls.Add(Me.rbE3)
        Me.UltraGroupBox3.Controls.Add(Me.tbNumPtin)
        Me.UltraGroupBox3.Controls.Add(Me.rbE2)
        Me.UltraGroupBox3.Controls.Add(Me.rbE1)
        Me.UltraGroupBox3.Controls.Add(Me.Label5a)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.BorderColor = System.Drawing.Color.White
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox3.HeaderAppearance = Appearance6
        Me.UltraGroupBox3.Location = New System.Drawing.Point(1153, 241)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(222, 126)
        Me.UltraGroupBox3.TabIndex = 949
        '
        'rbE3
        '
        Me.rbE3.BackColor = System.Drawing.Color.Transparent
        Me.rbE3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE3.Location = New System.Drawing.Point(14, 100)
        Me.rbE3.Name = "rbE3"
        Me.rbE3.Size = New System.Drawing.Size(213, 20)
        Me.rbE3.TabIndex = 2
        Me.rbE3.Text = "No Imprimir datos Especialista"
        Me.rbE3.UseVisualStyleBackColor = False
        '
        'tbNumPtin
        '
        Me.tbNumPtin.BackColor = System.Drawing.Color.PowderBlue
        Me.tbNumPtin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumPtin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNumPtin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumPtin.Location = New System.Drawing.Point(34, 76)
        Me.tbNumPtin.MaxLength = 25
        Me.tbNumPtin.Name = "tbNumPtin"
        Me.tbNumPtin.Size = New System.Drawing.Size(103, 22)
        Me.tbNumPtin.TabIndex = 8
        Me.tbNumPtin.Tag = "Entre el nombre de la persona de contacto"
        '
        'rbE2
        '
        Me.rbE2.BackColor = System.Drawing.Color.Transparent
        Me.rbE2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE2.Location = New System.Drawing.Point(14, 56)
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
        Me.rbE1.Location = New System.Drawing.Point(14, 34)
        Me.rbE1.Name = "rbE1"
        Me.rbE1.Size = New System.Drawing.Size(206, 20)
        Me.rbE1.TabIndex = 0
        Me.rbE1.Text = "Imprimir sin número de PTIN"
        Me.rbE1.UseVisualStyleBackColor = False
        '
        'Label5a
        '
        Me.Label5a.BackColor = System.Drawing.Color.Transparent
        Me.Label5a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5a.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5a.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label5a.Location = New System.Drawing.Point(10, 5)
        Me.Label5a.Name = "Label5a"
        Me.Label5a.Size = New System.Drawing.Size(213, 27)
        Me.Label5a.TabIndex = 594
        Me.Label5a.Text = "Especialista"
        Me.Label5a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ck5c
        '
        Me.ck5c.AutoSize = True
        Me.ck5c.Enabled = False
        Me.ck5c.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5c.ForeColor = System.Drawing.Color.Firebrick
        Me.ck5c.Location = New System.Drawing.Point(26, 690)
        Me.ck5c.Name = "ck5c"
        Me.ck5c.Size = New System.Drawing.Size(33, 17)
        Me.ck5c.TabIndex = 5
        Me.ck5c.TabStop = False
        Me.ck5c.Text = "c"
        Me.ck5c.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label34.Location = New System.Drawing.Point(62, 162)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(1434, 4)
        Me.Label34.TabIndex = 943
        '
        'ReSize1
        '
        Me.ReSize1.About = Nothing
        Me.ReSize1.AutoCenterFormOnLoad = False
        Me.ReSize1.Enabled = False
        Me.ReSize1.HostContainer = Me
        Me.ReSize1.InitialHostContainerHeight = 679.0R
        Me.ReSize1.InitialHostContainerWidth = 1467.0R
        Me.ReSize1.Tag = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'mPerPin
        '
        Me.mPerPin.BackColor = System.Drawing.Color.PowderBlue
        Me.mPerPin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mPerPin.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mPerPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mPerPin.Location = New System.Drawing.Point(244, 71)
        Me.mPerPin.Mask = "#####"
        Me.mPerPin.Name = "mPerPin"
        Me.mPerPin.Size = New System.Drawing.Size(55, 22)
        Me.mPerPin.TabIndex = 21
        Me.mPerPin.Tag = ""
        Me.mPerPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mPerPin.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'rbT2
        '
        Me.rbT2.BackColor = System.Drawing.Color.Transparent
        Me.rbT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT2.ForeColor = System.Drawing.Color.Black
        Me.rbT2.Location = New System.Drawing.Point(24, 64)
        Me.rbT2.Name = "rbT2"
        Me.rbT2.Size = New System.Drawing.Size(88, 20)
        Me.rbT2.TabIndex = 0
        Me.rbT2.Text = "Junio"
        Me.rbT2.UseVisualStyleBackColor = False
        '
        'rbT1
        '
        Me.rbT1.BackColor = System.Drawing.Color.Transparent
        Me.rbT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT1.ForeColor = System.Drawing.Color.Black
        Me.rbT1.Location = New System.Drawing.Point(24, 38)
        Me.rbT1.Name = "rbT1"
        Me.rbT1.Size = New System.Drawing.Size(88, 20)
        Me.rbT1.TabIndex = 0
        Me.rbT1.Text = "Marzo"
        Me.rbT1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label11.Location = New System.Drawing.Point(7, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(206, 27)
        Me.Label11.TabIndex = 594
        Me.Label11.Text = "Escoja Trimestre"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mDuenoTel
        '
        Me.mDuenoTel.BackColor = System.Drawing.Color.PowderBlue
        Me.mDuenoTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mDuenoTel.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mDuenoTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mDuenoTel.Location = New System.Drawing.Point(190, 193)
        Me.mDuenoTel.Mask = "(###)-###-####"
        Me.mDuenoTel.Name = "mDuenoTel"
        Me.mDuenoTel.Size = New System.Drawing.Size(111, 22)
        Me.mDuenoTel.TabIndex = 7
        Me.mDuenoTel.Tag = "Entre el número de teléfono de Fax (opcional)"
        Me.mDuenoTel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mDuenoTel.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'ck5b
        '
        Me.ck5b.AutoSize = True
        Me.ck5b.Enabled = False
        Me.ck5b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ck5b.ForeColor = System.Drawing.Color.Firebrick
        Me.ck5b.Location = New System.Drawing.Point(26, 620)
        Me.ck5b.Name = "ck5b"
        Me.ck5b.Size = New System.Drawing.Size(33, 17)
        Me.ck5b.TabIndex = 4
        Me.ck5b.TabStop = False
        Me.ck5b.Text = "b"
        Me.ck5b.UseVisualStyleBackColor = True
        '
        'rbT4
        '
        Me.rbT4.BackColor = System.Drawing.Color.Transparent
        Me.rbT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT4.ForeColor = System.Drawing.Color.Black
        Me.rbT4.Location = New System.Drawing.Point(115, 64)
        Me.rbT4.Name = "rbT4"
        Me.rbT4.Size = New System.Drawing.Size(102, 20)
        Me.rbT4.TabIndex = 0
        Me.rbT4.Text = "Diciembre"
        Me.rbT4.UseVisualStyleBackColor = False
        '
        'mTelPCont
        '
        Me.mTelPCont.BackColor = System.Drawing.Color.PowderBlue
        Me.mTelPCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mTelPCont.Culture = New System.Globalization.CultureInfo("es-PR")
        Me.mTelPCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mTelPCont.Location = New System.Drawing.Point(190, 105)
        Me.mTelPCont.Mask = "(###)-###-####"
        Me.mTelPCont.Name = "mTelPCont"
        Me.mTelPCont.Size = New System.Drawing.Size(111, 22)
        Me.mTelPCont.TabIndex = 4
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
        Me.tbDuenoRep.Location = New System.Drawing.Point(23, 151)
        Me.tbDuenoRep.MaxLength = 25
        Me.tbDuenoRep.Name = "tbDuenoRep"
        Me.tbDuenoRep.Size = New System.Drawing.Size(278, 22)
        Me.tbDuenoRep.TabIndex = 5
        Me.tbDuenoRep.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbDuenoTit
        '
        Me.tbDuenoTit.BackColor = System.Drawing.Color.PowderBlue
        Me.tbDuenoTit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDuenoTit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbDuenoTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDuenoTit.Location = New System.Drawing.Point(23, 193)
        Me.tbDuenoTit.MaxLength = 20
        Me.tbDuenoTit.Name = "tbDuenoTit"
        Me.tbDuenoTit.Size = New System.Drawing.Size(160, 22)
        Me.tbDuenoTit.TabIndex = 6
        Me.tbDuenoTit.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerPos
        '
        Me.tbPerPos.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerPos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerPos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerPos.Location = New System.Drawing.Point(23, 105)
        Me.tbPerPos.MaxLength = 20
        Me.tbPerPos.Name = "tbPerPos"
        Me.tbPerPos.Size = New System.Drawing.Size(160, 22)
        Me.tbPerPos.TabIndex = 3
        Me.tbPerPos.Tag = "Entre el nombre de la persona de contacto"
        '
        'tbPerCont
        '
        Me.tbPerCont.BackColor = System.Drawing.Color.PowderBlue
        Me.tbPerCont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPerCont.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbPerCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPerCont.Location = New System.Drawing.Point(23, 61)
        Me.tbPerCont.MaxLength = 25
        Me.tbPerCont.Name = "tbPerCont"
        Me.tbPerCont.Size = New System.Drawing.Size(212, 22)
        Me.tbPerCont.TabIndex = 2
        Me.tbPerCont.Tag = "Entre el nombre de la persona de contacto"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label9.Location = New System.Drawing.Point(10, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(292, 27)
        Me.Label9.TabIndex = 594
        Me.Label9.Text = "En la Firma"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbF1
        '
        Me.rbF1.BackColor = System.Drawing.Color.Transparent
        Me.rbF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbF1.Location = New System.Drawing.Point(10, 41)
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
        Me.rbF2.Location = New System.Drawing.Point(10, 131)
        Me.rbF2.Name = "rbF2"
        Me.rbF2.Size = New System.Drawing.Size(216, 20)
        Me.rbF2.TabIndex = 0
        Me.rbF2.Text = "Imprimir Dueño/Representante"
        Me.rbF2.UseVisualStyleBackColor = False
        '
        'rbT3
        '
        Me.rbT3.BackColor = System.Drawing.Color.Transparent
        Me.rbT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbT3.ForeColor = System.Drawing.Color.Black
        Me.rbT3.Location = New System.Drawing.Point(115, 38)
        Me.rbT3.Name = "rbT3"
        Me.rbT3.Size = New System.Drawing.Size(104, 20)
        Me.rbT3.TabIndex = 0
        Me.rbT3.Text = "Septiembre"
        Me.rbT3.UseVisualStyleBackColor = False
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label77.Location = New System.Drawing.Point(8, 133)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(1142, 4)
        Me.Label77.TabIndex = 945
        '
        'UltraGroupBox2
        '
        Appearance7.BackColor = System.Drawing.Color.LightBlue
        Appearance7.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.WorkArea
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Me.UltraGroupBox2.Appearance = Appearance7
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ThinRaisedBorder
        Me.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Far
        Me.UltraGroupBox2.Controls.Add(Me.rbT4)
        Me.UltraGroupBox2.Controls.Add(Me.rbT3)
        Me.UltraGroupBox2.Controls.Add(Me.rbT2)
        Me.UltraGroupBox2.Controls.Add(Me.rbT1)
        Me.UltraGroupBox2.Controls.Add(Me.Label11)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance8.BorderColor = System.Drawing.Color.White
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox2.HeaderAppearance = Appearance8
        Me.UltraGroupBox2.Location = New System.Drawing.Point(1248, 54)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(220, 95)
        Me.UltraGroupBox2.TabIndex = 947
        '
        'unE18
        '
        Appearance9.BackColor = System.Drawing.Color.LightGreen
        Me.unE18.Appearance = Appearance9
        Me.unE18.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE18.Location = New System.Drawing.Point(1109, 1406)
        Me.unE18.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE18.MinValue = -2147486348.0R
        Me.unE18.Name = "unE18"
        Me.unE18.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE18.ReadOnly = True
        Me.unE18.Size = New System.Drawing.Size(85, 21)
        Me.unE18.TabIndex = 970
        Me.unE18.TabStop = False
        '
        'unE14
        '
        Appearance10.BackColor = System.Drawing.Color.LightGreen
        Me.unE14.Appearance = Appearance10
        Me.unE14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE14.Location = New System.Drawing.Point(1109, 1352)
        Me.unE14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE14.MinValue = -2147486348.0R
        Me.unE14.Name = "unE14"
        Me.unE14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE14.ReadOnly = True
        Me.unE14.Size = New System.Drawing.Size(85, 21)
        Me.unE14.TabIndex = 969
        Me.unE14.TabStop = False
        '
        'unD14
        '
        Appearance11.BackColor = System.Drawing.Color.LightGreen
        Me.unD14.Appearance = Appearance11
        Me.unD14.CausesValidation = False
        Me.unD14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD14.Location = New System.Drawing.Point(928, 1352)
        Me.unD14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD14.MinValue = -2147486348.0R
        Me.unD14.Name = "unD14"
        Me.unD14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD14.ReadOnly = True
        Me.unD14.Size = New System.Drawing.Size(85, 21)
        Me.unD14.TabIndex = 968
        Me.unD14.TabStop = False
        '
        'UltraGroupBox4
        '
        Appearance12.BackColor = System.Drawing.Color.LightBlue
        Appearance12.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.WorkArea
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Me.UltraGroupBox4.Appearance = Appearance12
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ThinRaisedBorder
        Me.UltraGroupBox4.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Far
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
        Appearance13.BorderColor = System.Drawing.Color.White
        Appearance13.BorderColor2 = System.Drawing.Color.Transparent
        Appearance13.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox4.HeaderAppearance = Appearance13
        Me.UltraGroupBox4.Location = New System.Drawing.Point(1153, 9)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(313, 226)
        Me.UltraGroupBox4.TabIndex = 948
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(749, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 21)
        Me.ComboBox1.TabIndex = 950
        Me.ComboBox1.TabStop = False
        '
        'unE13
        '
        Appearance14.BackColor = System.Drawing.Color.LightGreen
        Me.unE13.Appearance = Appearance14
        Me.unE13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE13.Location = New System.Drawing.Point(1109, 1324)
        Me.unE13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE13.MinValue = -2147486348.0R
        Me.unE13.Name = "unE13"
        Me.unE13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE13.ReadOnly = True
        Me.unE13.Size = New System.Drawing.Size(85, 21)
        Me.unE13.TabIndex = 966
        Me.unE13.TabStop = False
        '
        'unD13
        '
        Appearance15.BackColor = System.Drawing.Color.LightGreen
        Me.unD13.Appearance = Appearance15
        Me.unD13.CausesValidation = False
        Me.unD13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD13.Location = New System.Drawing.Point(928, 1324)
        Me.unD13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD13.MinValue = -2147486348.0R
        Me.unD13.Name = "unD13"
        Me.unD13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD13.ReadOnly = True
        Me.unD13.Size = New System.Drawing.Size(85, 21)
        Me.unD13.TabIndex = 975
        Me.unD13.TabStop = False
        '
        'unE12
        '
        Appearance16.BackColor = System.Drawing.Color.LightGreen
        Me.unE12.Appearance = Appearance16
        Me.unE12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE12.Location = New System.Drawing.Point(1109, 1297)
        Me.unE12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE12.MinValue = -2147486348.0R
        Me.unE12.Name = "unE12"
        Me.unE12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE12.ReadOnly = True
        Me.unE12.Size = New System.Drawing.Size(85, 21)
        Me.unE12.TabIndex = 960
        Me.unE12.TabStop = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label38.Location = New System.Drawing.Point(6, 44)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(1489, 7)
        Me.Label38.TabIndex = 942
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Crimson
        Me.Label66.Location = New System.Drawing.Point(651, 108)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(85, 15)
        Me.Label66.TabIndex = 951
        Me.Label66.Text = "MM/DD/AAAA"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'unD12
        '
        Appearance17.BackColor = System.Drawing.Color.LightGreen
        Me.unD12.Appearance = Appearance17
        Me.unD12.CausesValidation = False
        Me.unD12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD12.Location = New System.Drawing.Point(928, 1297)
        Me.unD12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD12.MinValue = -2147486348.0R
        Me.unD12.Name = "unD12"
        Me.unD12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD12.ReadOnly = True
        Me.unD12.Size = New System.Drawing.Size(85, 21)
        Me.unD12.TabIndex = 955
        Me.unD12.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Crimson
        Me.Label26.Location = New System.Drawing.Point(1016, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 15)
        Me.Label26.TabIndex = 952
        Me.Label26.Text = "MM/DD/AAAA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'unE09
        '
        Appearance18.BackColor = System.Drawing.Color.LightGreen
        Me.unE09.Appearance = Appearance18
        Me.unE09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE09.Location = New System.Drawing.Point(1109, 1263)
        Me.unE09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE09.MinValue = -2147486348.0R
        Me.unE09.Name = "unE09"
        Me.unE09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE09.ReadOnly = True
        Me.unE09.Size = New System.Drawing.Size(85, 21)
        Me.unE09.TabIndex = 965
        Me.unE09.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label10.Location = New System.Drawing.Point(50, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(488, 26)
        Me.Label10.TabIndex = 940
        Me.Label10.Text = "Planilla Seguro Social 941PR-X (Corrección)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'unD09
        '
        Appearance19.BackColor = System.Drawing.Color.LightGreen
        Me.unD09.Appearance = Appearance19
        Me.unD09.CausesValidation = False
        Me.unD09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD09.Location = New System.Drawing.Point(928, 1263)
        Me.unD09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD09.MinValue = -2147486348.0R
        Me.unD09.Name = "unD09"
        Me.unD09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD09.ReadOnly = True
        Me.unD09.Size = New System.Drawing.Size(85, 21)
        Me.unD09.TabIndex = 974
        Me.unD09.TabStop = False
        '
        'un13
        '
        Me.un13.AlwaysInEditMode = True
        Appearance20.BackColor = System.Drawing.Color.PowderBlue
        Me.un13.Appearance = Appearance20
        Me.un13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un13.Location = New System.Drawing.Point(713, 1324)
        Me.un13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un13.Name = "un13"
        Me.un13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un13.Size = New System.Drawing.Size(85, 21)
        Me.un13.SpinIncrement = 0.0R
        Me.un13.TabIndex = 24
        Me.un13.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC13
        '
        Me.unC13.AlwaysInEditMode = True
        Appearance21.BackColor = System.Drawing.Color.PowderBlue
        Me.unC13.Appearance = Appearance21
        Me.unC13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC13.Location = New System.Drawing.Point(822, 1324)
        Me.unC13.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC13.Name = "unC13"
        Me.unC13.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC13.Size = New System.Drawing.Size(85, 21)
        Me.unC13.SpinIncrement = 0.0R
        Me.unC13.TabIndex = 25
        Me.unC13.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un14
        '
        Me.un14.AlwaysInEditMode = True
        Appearance22.BackColor = System.Drawing.Color.PowderBlue
        Me.un14.Appearance = Appearance22
        Me.un14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un14.Location = New System.Drawing.Point(713, 1352)
        Me.un14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un14.Name = "un14"
        Me.un14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un14.Size = New System.Drawing.Size(85, 21)
        Me.un14.SpinIncrement = 0.0R
        Me.un14.TabIndex = 26
        Me.un14.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC14
        '
        Me.unC14.AlwaysInEditMode = True
        Appearance23.BackColor = System.Drawing.Color.PowderBlue
        Me.unC14.Appearance = Appearance23
        Me.unC14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC14.Location = New System.Drawing.Point(822, 1352)
        Me.unC14.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC14.Name = "unC14"
        Me.unC14.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC14.Size = New System.Drawing.Size(85, 21)
        Me.unC14.SpinIncrement = 0.0R
        Me.unC14.TabIndex = 27
        Me.unC14.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unE08
        '
        Appearance24.BackColor = System.Drawing.Color.LightGreen
        Me.unE08.Appearance = Appearance24
        Me.unE08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE08.Location = New System.Drawing.Point(1109, 1230)
        Me.unE08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE08.MinValue = -2147486348.0R
        Me.unE08.Name = "unE08"
        Me.unE08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE08.ReadOnly = True
        Me.unE08.Size = New System.Drawing.Size(85, 21)
        Me.unE08.TabIndex = 979
        Me.unE08.TabStop = False
        '
        'un12
        '
        Me.un12.AlwaysInEditMode = True
        Appearance25.BackColor = System.Drawing.Color.PowderBlue
        Me.un12.Appearance = Appearance25
        Me.un12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un12.Location = New System.Drawing.Point(713, 1297)
        Me.un12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un12.Name = "un12"
        Me.un12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un12.Size = New System.Drawing.Size(85, 21)
        Me.un12.SpinIncrement = 0.0R
        Me.un12.TabIndex = 22
        Me.un12.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC12
        '
        Me.unC12.AlwaysInEditMode = True
        Appearance26.BackColor = System.Drawing.Color.PowderBlue
        Me.unC12.Appearance = Appearance26
        Me.unC12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC12.Location = New System.Drawing.Point(822, 1297)
        Me.unC12.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC12.Name = "unC12"
        Me.unC12.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC12.Size = New System.Drawing.Size(85, 21)
        Me.unC12.SpinIncrement = 0.0R
        Me.unC12.TabIndex = 23
        Me.unC12.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unD08
        '
        Appearance27.BackColor = System.Drawing.Color.LightGreen
        Me.unD08.Appearance = Appearance27
        Me.unD08.CausesValidation = False
        Me.unD08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD08.Location = New System.Drawing.Point(928, 1230)
        Me.unD08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD08.MinValue = -2147486348.0R
        Me.unD08.Name = "unD08"
        Me.unD08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD08.ReadOnly = True
        Me.unD08.Size = New System.Drawing.Size(85, 21)
        Me.unD08.TabIndex = 996
        Me.unD08.TabStop = False
        '
        'un09
        '
        Me.un09.AlwaysInEditMode = True
        Appearance28.BackColor = System.Drawing.Color.PowderBlue
        Me.un09.Appearance = Appearance28
        Me.un09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un09.Location = New System.Drawing.Point(713, 1263)
        Me.un09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un09.Name = "un09"
        Me.un09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un09.Size = New System.Drawing.Size(85, 21)
        Me.un09.SpinIncrement = 0.0R
        Me.un09.TabIndex = 20
        Me.un09.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC09
        '
        Me.unC09.AlwaysInEditMode = True
        Appearance29.BackColor = System.Drawing.Color.PowderBlue
        Me.unC09.Appearance = Appearance29
        Me.unC09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC09.Location = New System.Drawing.Point(822, 1263)
        Me.unC09.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC09.Name = "unC09"
        Me.unC09.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC09.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC09.Size = New System.Drawing.Size(85, 21)
        Me.unC09.SpinIncrement = 0.0R
        Me.unC09.TabIndex = 21
        Me.unC09.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unE07
        '
        Appearance30.BackColor = System.Drawing.Color.LightGreen
        Me.unE07.Appearance = Appearance30
        Me.unE07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE07.Location = New System.Drawing.Point(1109, 1201)
        Me.unE07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE07.MinValue = -2147486348.0R
        Me.unE07.Name = "unE07"
        Me.unE07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE07.ReadOnly = True
        Me.unE07.Size = New System.Drawing.Size(85, 21)
        Me.unE07.TabIndex = 999
        Me.unE07.TabStop = False
        '
        'un07
        '
        Me.un07.AlwaysInEditMode = True
        Appearance31.BackColor = System.Drawing.Color.PowderBlue
        Me.un07.Appearance = Appearance31
        Me.un07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un07.Location = New System.Drawing.Point(713, 1201)
        Me.un07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un07.Name = "un07"
        Me.un07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un07.Size = New System.Drawing.Size(85, 21)
        Me.un07.SpinIncrement = 0.0R
        Me.un07.TabIndex = 16
        Me.un07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC06
        '
        Me.unC06.AlwaysInEditMode = True
        Appearance32.BackColor = System.Drawing.Color.PowderBlue
        Me.unC06.Appearance = Appearance32
        Me.unC06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC06.Location = New System.Drawing.Point(822, 1146)
        Me.unC06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC06.Name = "unC06"
        Me.unC06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC06.Size = New System.Drawing.Size(85, 21)
        Me.unC06.SpinIncrement = 0.0R
        Me.unC06.TabIndex = 15
        Me.unC06.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unD07
        '
        Appearance33.BackColor = System.Drawing.Color.LightGreen
        Me.unD07.Appearance = Appearance33
        Me.unD07.CausesValidation = False
        Me.unD07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD07.Location = New System.Drawing.Point(928, 1201)
        Me.unD07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD07.MinValue = -2147486348.0R
        Me.unD07.Name = "unD07"
        Me.unD07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD07.ReadOnly = True
        Me.unD07.Size = New System.Drawing.Size(85, 21)
        Me.unD07.TabIndex = 1000
        Me.unD07.TabStop = False
        '
        'un03
        '
        Me.un03.AlwaysInEditMode = True
        Appearance34.BackColor = System.Drawing.Color.PowderBlue
        Me.un03.Appearance = Appearance34
        Me.un03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un03.Location = New System.Drawing.Point(713, 994)
        Me.un03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un03.Name = "un03"
        Me.un03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un03.Size = New System.Drawing.Size(85, 21)
        Me.un03.SpinIncrement = 0.0R
        Me.un03.TabIndex = 11
        Me.un03.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC03
        '
        Me.unC03.AlwaysInEditMode = True
        Appearance35.BackColor = System.Drawing.Color.PowderBlue
        Me.unC03.Appearance = Appearance35
        Me.unC03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC03.Location = New System.Drawing.Point(822, 994)
        Me.unC03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC03.Name = "unC03"
        Me.unC03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC03.Size = New System.Drawing.Size(85, 21)
        Me.unC03.SpinIncrement = 0.0R
        Me.unC03.TabIndex = 12
        Me.unC03.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC05
        '
        Me.unC05.AlwaysInEditMode = True
        Appearance36.BackColor = System.Drawing.Color.PowderBlue
        Me.unC05.Appearance = Appearance36
        Me.unC05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC05.Location = New System.Drawing.Point(821, 1093)
        Me.unC05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC05.Name = "unC05"
        Me.unC05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC05.Size = New System.Drawing.Size(85, 21)
        Me.unC05.SpinIncrement = 0.0R
        Me.unC05.TabIndex = 14
        Me.unC05.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC07
        '
        Me.unC07.AlwaysInEditMode = True
        Appearance37.BackColor = System.Drawing.Color.PowderBlue
        Me.unC07.Appearance = Appearance37
        Me.unC07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC07.Location = New System.Drawing.Point(822, 1201)
        Me.unC07.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC07.Name = "unC07"
        Me.unC07.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC07.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC07.Size = New System.Drawing.Size(85, 21)
        Me.unC07.SpinIncrement = 0.0R
        Me.unC07.TabIndex = 17
        Me.unC07.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unE06
        '
        Appearance38.BackColor = System.Drawing.Color.LightGreen
        Me.unE06.Appearance = Appearance38
        Me.unE06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE06.Location = New System.Drawing.Point(1109, 1146)
        Me.unE06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE06.MinValue = -2147486348.0R
        Me.unE06.Name = "unE06"
        Me.unE06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE06.ReadOnly = True
        Me.unE06.Size = New System.Drawing.Size(85, 21)
        Me.unE06.TabIndex = 997
        Me.unE06.TabStop = False
        '
        'unC08
        '
        Me.unC08.AlwaysInEditMode = True
        Appearance39.BackColor = System.Drawing.Color.PowderBlue
        Me.unC08.Appearance = Appearance39
        Me.unC08.Location = New System.Drawing.Point(822, 1230)
        Me.unC08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC08.Name = "unC08"
        Me.unC08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC08.Size = New System.Drawing.Size(85, 21)
        Me.unC08.SpinIncrement = 0.0R
        Me.unC08.TabIndex = 19
        Me.unC08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unD06
        '
        Appearance40.BackColor = System.Drawing.Color.LightGreen
        Me.unD06.Appearance = Appearance40
        Me.unD06.CausesValidation = False
        Me.unD06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD06.Location = New System.Drawing.Point(928, 1146)
        Me.unD06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD06.MinValue = -2147486348.0R
        Me.unD06.Name = "unD06"
        Me.unD06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD06.ReadOnly = True
        Me.unD06.Size = New System.Drawing.Size(85, 21)
        Me.unD06.TabIndex = 993
        Me.unD06.TabStop = False
        '
        'un08
        '
        Me.un08.AlwaysInEditMode = True
        Appearance41.BackColor = System.Drawing.Color.PowderBlue
        Me.un08.Appearance = Appearance41
        Me.un08.Location = New System.Drawing.Point(713, 1230)
        Me.un08.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un08.Name = "un08"
        Me.un08.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un08.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un08.Size = New System.Drawing.Size(85, 21)
        Me.un08.SpinIncrement = 0.0R
        Me.un08.TabIndex = 18
        Me.un08.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'un06
        '
        Appearance42.BackColor = System.Drawing.Color.LightGreen
        Me.un06.Appearance = Appearance42
        Me.un06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un06.Location = New System.Drawing.Point(713, 1146)
        Me.un06.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un06.Name = "un06"
        Me.un06.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un06.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un06.ReadOnly = True
        Me.un06.Size = New System.Drawing.Size(85, 21)
        Me.un06.TabIndex = 991
        Me.un06.TabStop = False
        '
        'un02
        '
        Me.un02.AlwaysInEditMode = True
        Appearance43.BackColor = System.Drawing.Color.PowderBlue
        Me.un02.Appearance = Appearance43
        Me.un02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un02.Location = New System.Drawing.Point(713, 966)
        Me.un02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un02.Name = "un02"
        Me.un02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un02.Size = New System.Drawing.Size(85, 21)
        Me.un02.SpinIncrement = 0.0R
        Me.un02.TabIndex = 9
        Me.un02.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC02
        '
        Me.unC02.AlwaysInEditMode = True
        Appearance44.BackColor = System.Drawing.Color.PowderBlue
        Me.unC02.Appearance = Appearance44
        Me.unC02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC02.Location = New System.Drawing.Point(822, 966)
        Me.unC02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC02.Name = "unC02"
        Me.unC02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC02.Size = New System.Drawing.Size(85, 21)
        Me.unC02.SpinIncrement = 0.0R
        Me.unC02.TabIndex = 10
        Me.unC02.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unC04
        '
        Me.unC04.AlwaysInEditMode = True
        Appearance45.BackColor = System.Drawing.Color.PowderBlue
        Me.unC04.Appearance = Appearance45
        Me.unC04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unC04.Location = New System.Drawing.Point(822, 1041)
        Me.unC04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC04.Name = "unC04"
        Me.unC04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC04.Size = New System.Drawing.Size(85, 21)
        Me.unC04.SpinIncrement = 0.0R
        Me.unC04.TabIndex = 13
        Me.unC04.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unE03
        '
        Appearance46.BackColor = System.Drawing.Color.LightGreen
        Me.unE03.Appearance = Appearance46
        Me.unE03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE03.Location = New System.Drawing.Point(1109, 994)
        Me.unE03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE03.MinValue = -2147486348.0R
        Me.unE03.Name = "unE03"
        Me.unE03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE03.ReadOnly = True
        Me.unE03.Size = New System.Drawing.Size(85, 21)
        Me.unE03.TabIndex = 989
        Me.unE03.TabStop = False
        '
        'unE05
        '
        Appearance47.BackColor = System.Drawing.Color.LightGreen
        Me.unE05.Appearance = Appearance47
        Me.unE05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE05.Location = New System.Drawing.Point(1109, 1093)
        Me.unE05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE05.MinValue = -2147486348.0R
        Me.unE05.Name = "unE05"
        Me.unE05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE05.ReadOnly = True
        Me.unE05.Size = New System.Drawing.Size(85, 21)
        Me.unE05.TabIndex = 990
        Me.unE05.TabStop = False
        '
        'unC01
        '
        Me.unC01.AlwaysInEditMode = True
        Appearance48.BackColor = System.Drawing.Color.PowderBlue
        Me.unC01.Appearance = Appearance48
        Me.unC01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OverlappedEdge
        Me.unC01.Location = New System.Drawing.Point(821, 931)
        Me.unC01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unC01.Name = "unC01"
        Me.unC01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unC01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unC01.Size = New System.Drawing.Size(85, 21)
        Me.unC01.SpinIncrement = 0.0R
        Me.unC01.TabIndex = 8
        Me.unC01.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'unD03
        '
        Appearance49.BackColor = System.Drawing.Color.LightGreen
        Me.unD03.Appearance = Appearance49
        Me.unD03.CausesValidation = False
        Me.unD03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD03.Location = New System.Drawing.Point(928, 994)
        Me.unD03.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD03.MinValue = -2147486348.0R
        Me.unD03.Name = "unD03"
        Me.unD03.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD03.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD03.ReadOnly = True
        Me.unD03.Size = New System.Drawing.Size(85, 21)
        Me.unD03.TabIndex = 986
        Me.unD03.TabStop = False
        '
        'unD05
        '
        Appearance50.BackColor = System.Drawing.Color.LightGreen
        Me.unD05.Appearance = Appearance50
        Me.unD05.CausesValidation = False
        Me.unD05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD05.Location = New System.Drawing.Point(927, 1093)
        Me.unD05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD05.MinValue = -2147486348.0R
        Me.unD05.Name = "unD05"
        Me.unD05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD05.ReadOnly = True
        Me.unD05.Size = New System.Drawing.Size(85, 21)
        Me.unD05.TabIndex = 985
        Me.unD05.TabStop = False
        '
        'un05
        '
        Appearance51.BackColor = System.Drawing.Color.LightGreen
        Me.un05.Appearance = Appearance51
        Me.un05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un05.Location = New System.Drawing.Point(712, 1093)
        Me.un05.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un05.Name = "un05"
        Me.un05.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un05.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un05.ReadOnly = True
        Me.un05.Size = New System.Drawing.Size(85, 21)
        Me.un05.TabIndex = 971
        Me.un05.TabStop = False
        '
        'unE02
        '
        Appearance52.BackColor = System.Drawing.Color.LightGreen
        Me.unE02.Appearance = Appearance52
        Me.unE02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE02.Location = New System.Drawing.Point(1109, 966)
        Me.unE02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE02.MinValue = -2147486348.0R
        Me.unE02.Name = "unE02"
        Me.unE02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE02.ReadOnly = True
        Me.unE02.Size = New System.Drawing.Size(85, 21)
        Me.unE02.TabIndex = 962
        Me.unE02.TabStop = False
        '
        'unE04
        '
        Appearance53.BackColor = System.Drawing.Color.LightGreen
        Me.unE04.Appearance = Appearance53
        Me.unE04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE04.Location = New System.Drawing.Point(1109, 1041)
        Me.unE04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE04.MinValue = -2147486348.0R
        Me.unE04.Name = "unE04"
        Me.unE04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE04.ReadOnly = True
        Me.unE04.Size = New System.Drawing.Size(85, 21)
        Me.unE04.TabIndex = 963
        Me.unE04.TabStop = False
        '
        'unD02
        '
        Appearance54.BackColor = System.Drawing.Color.LightGreen
        Me.unD02.Appearance = Appearance54
        Me.unD02.CausesValidation = False
        Me.unD02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD02.Location = New System.Drawing.Point(928, 966)
        Me.unD02.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD02.MinValue = -2147486348.0R
        Me.unD02.Name = "unD02"
        Me.unD02.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD02.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD02.ReadOnly = True
        Me.unD02.Size = New System.Drawing.Size(85, 21)
        Me.unD02.TabIndex = 988
        Me.unD02.TabStop = False
        '
        'unD04
        '
        Appearance55.BackColor = System.Drawing.Color.LightGreen
        Me.unD04.Appearance = Appearance55
        Me.unD04.CausesValidation = False
        Me.unD04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD04.Location = New System.Drawing.Point(928, 1041)
        Me.unD04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD04.MinValue = -2147486348.0R
        Me.unD04.Name = "unD04"
        Me.unD04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD04.ReadOnly = True
        Me.unD04.Size = New System.Drawing.Size(85, 21)
        Me.unD04.TabIndex = 987
        Me.unD04.TabStop = False
        '
        'un04
        '
        Appearance56.BackColor = System.Drawing.Color.LightGreen
        Me.un04.Appearance = Appearance56
        Me.un04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un04.Location = New System.Drawing.Point(713, 1041)
        Me.un04.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un04.Name = "un04"
        Me.un04.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un04.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un04.ReadOnly = True
        Me.un04.Size = New System.Drawing.Size(85, 21)
        Me.un04.TabIndex = 992
        Me.un04.TabStop = False
        '
        'unD01
        '
        Appearance57.BackColor = System.Drawing.Color.LightGreen
        Me.unD01.Appearance = Appearance57
        Me.unD01.CausesValidation = False
        Me.unD01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unD01.Location = New System.Drawing.Point(927, 931)
        Me.unD01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unD01.MinValue = -2147486348.0R
        Me.unD01.Name = "unD01"
        Me.unD01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unD01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unD01.ReadOnly = True
        Me.unD01.Size = New System.Drawing.Size(85, 21)
        Me.unD01.TabIndex = 981
        Me.unD01.TabStop = False
        '
        'un01
        '
        Appearance58.BackColor = System.Drawing.Color.LightGreen
        Me.un01.Appearance = Appearance58
        Me.un01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.un01.Location = New System.Drawing.Point(712, 931)
        Me.un01.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.un01.Name = "un01"
        Me.un01.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.un01.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.un01.ReadOnly = True
        Me.un01.Size = New System.Drawing.Size(85, 21)
        Me.un01.TabIndex = 982
        Me.un01.TabStop = False
        '
        'unE14a
        '
        Appearance59.BackColor = System.Drawing.Color.LightGreen
        Me.unE14a.Appearance = Appearance59
        Me.unE14a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Border
        Me.unE14a.Location = New System.Drawing.Point(1109, 1379)
        Me.unE14a.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.unE14a.MinValue = -2147486348.0R
        Me.unE14a.Name = "unE14a"
        Me.unE14a.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.unE14a.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.unE14a.ReadOnly = True
        Me.unE14a.Size = New System.Drawing.Size(85, 21)
        Me.unE14a.TabIndex = 983
        Me.unE14a.TabStop = False
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label54.Location = New System.Drawing.Point(8, 802)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(1465, 4)
        Me.Label54.TabIndex = 946
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label103.Location = New System.Drawing.Point(8, 1440)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(1423, 4)
        Me.Label103.TabIndex = 944
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Crimson
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(1024, 1150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 1067
        Me.Label5.Text = "x 0.009 ="
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Crimson
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(1024, 1096)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 15)
        Me.Label4.TabIndex = 1079
        Me.Label4.Text = "x 0.029 ="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Crimson
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(1025, 997)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 15)
        Me.Label3.TabIndex = 1077
        Me.Label3.Text = "x 0.124 ="
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ub3
        '
        Appearance60.BackColor = System.Drawing.Color.LightGreen
        Appearance60.BackColor2 = System.Drawing.Color.PowderBlue
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub3.Appearance = Appearance60
        Me.ub3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Appearance61.BackColorDisabled = System.Drawing.Color.Silver
        Appearance61.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardInvertedDiagonal
        Appearance61.BackHatchStyle = Infragistics.Win.BackHatchStyle.Cross
        Me.ub3.HotTrackAppearance = Appearance61
        Me.ub3.Location = New System.Drawing.Point(280, 113)
        Me.ub3.Name = "ub3"
        Me.ub3.Size = New System.Drawing.Size(107, 38)
        Me.ub3.TabIndex = 1088
        Me.ub3.TabStop = False
        Me.ub3.Text = "Cerrar Forma"
        Me.ub3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ub4
        '
        Appearance62.BackColor = System.Drawing.Color.Gold
        Appearance62.BackColor2 = System.Drawing.Color.Yellow
        Appearance62.BackColorDisabled = System.Drawing.Color.Silver
        Appearance62.BackColorDisabled2 = System.Drawing.Color.Silver
        Appearance62.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance62.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.ub4.Appearance = Appearance62
        Me.ub4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.ub4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance63.BackColorDisabled = System.Drawing.Color.Silver
        Appearance63.BackColorDisabled2 = System.Drawing.Color.Gainsboro
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardInvertedDiagonal
        Appearance63.BackHatchStyle = Infragistics.Win.BackHatchStyle.Cross
        Me.ub4.HotTrackAppearance = Appearance63
        Me.ub4.Location = New System.Drawing.Point(167, 113)
        Me.ub4.Name = "ub4"
        Me.ub4.Size = New System.Drawing.Size(107, 38)
        Me.ub4.TabIndex = 954
        Me.ub4.TabStop = False
        Me.ub4.Text = "Mostrar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "¿Que proceso usar?"
        Me.ub4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance64.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Appearance64.BackColor2 = System.Drawing.Color.LightSkyBlue
        Appearance64.BackGradientAlignment = Infragistics.Win.GradientAlignment.WorkArea
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Me.UltraGroupBox1.Appearance = Appearance64
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ThinRaisedBorder
        Me.UltraGroupBox1.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Far
        Me.UltraGroupBox1.Controls.Add(Me.rb92)
        Me.UltraGroupBox1.Controls.Add(Me.rb91)
        Me.UltraGroupBox1.Controls.Add(Me.Label79)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance65.BorderColor = System.Drawing.Color.White
        Appearance65.BorderColor2 = System.Drawing.Color.Transparent
        Appearance65.ForeColor = System.Drawing.Color.Indigo
        Me.UltraGroupBox1.HeaderAppearance = Appearance65
        Me.UltraGroupBox1.Location = New System.Drawing.Point(1122, 54)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(114, 95)
        Me.UltraGroupBox1.TabIndex = 947
        '
        'rb92
        '
        Me.rb92.BackColor = System.Drawing.Color.Transparent
        Me.rb92.Checked = True
        Me.rb92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb92.ForeColor = System.Drawing.Color.Black
        Me.rb92.Location = New System.Drawing.Point(24, 64)
        Me.rb92.Name = "rb92"
        Me.rb92.Size = New System.Drawing.Size(88, 20)
        Me.rb92.TabIndex = 0
        Me.rb92.TabStop = True
        Me.rb92.Text = "941-SS"
        Me.rb92.UseVisualStyleBackColor = False
        '
        'rb91
        '
        Me.rb91.BackColor = System.Drawing.Color.Transparent
        Me.rb91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb91.ForeColor = System.Drawing.Color.Black
        Me.rb91.Location = New System.Drawing.Point(24, 38)
        Me.rb91.Name = "rb91"
        Me.rb91.Size = New System.Drawing.Size(88, 20)
        Me.rb91.TabIndex = 0
        Me.rb91.Text = "941"
        Me.rb91.UseVisualStyleBackColor = False
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label79.Location = New System.Drawing.Point(13, 7)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(99, 27)
        Me.Label79.TabIndex = 594
        Me.Label79.Text = "Corregir"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Crimson
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(1025, 1044)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 15)
        Me.Label2.TabIndex = 1077
        Me.Label2.Text = "x 0.124 ="
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.ub3)
        Me.Panel1.Controls.Add(Me.mFecImp)
        Me.Panel1.Controls.Add(Me.mFecError)
        Me.Panel1.Controls.Add(Me.ub2)
        Me.Panel1.Controls.Add(Me.ub4)
        Me.Panel1.Controls.Add(Me.ub1)
        Me.Panel1.Controls.Add(Label27)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Controls.Add(Me.UltraGroupBox2)
        Me.Panel1.Controls.Add(Label1)
        Me.Panel1.Controls.Add(Label67)
        Me.Panel1.Controls.Add(Label20)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Label22)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(PictureBox2)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1480, 176)
        Me.Panel1.TabIndex = 1089
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Label31)
        Me.Panel2.Controls.Add(Me.ck4c)
        Me.Panel2.Controls.Add(Me.ck4b)
        Me.Panel2.Controls.Add(Me.ck13)
        Me.Panel2.Controls.Add(Me.ck5a)
        Me.Panel2.Controls.Add(Me.ck12)
        Me.Panel2.Controls.Add(Label102)
        Me.Panel2.Controls.Add(Me.ck4a)
        Me.Panel2.Controls.Add(Me.ck11)
        Me.Panel2.Controls.Add(Me.ck3)
        Me.Panel2.Controls.Add(Me.ck10)
        Me.Panel2.Controls.Add(Me.ck2)
        Me.Panel2.Controls.Add(Me.ck1)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.UltraGroupBox3)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label77)
        Me.Panel2.Controls.Add(Me.tbDet06)
        Me.Panel2.Controls.Add(Label46)
        Me.Panel2.Controls.Add(Me.tbDet05)
        Me.Panel2.Controls.Add(Label45)
        Me.Panel2.Controls.Add(Me.tbDet10)
        Me.Panel2.Controls.Add(Label47)
        Me.Panel2.Controls.Add(Me.tbDet04)
        Me.Panel2.Controls.Add(Label44)
        Me.Panel2.Controls.Add(Me.tbDet09)
        Me.Panel2.Controls.Add(Label68)
        Me.Panel2.Controls.Add(Me.tbDet03)
        Me.Panel2.Controls.Add(Label42)
        Me.Panel2.Controls.Add(Me.tbDet08)
        Me.Panel2.Controls.Add(Label36)
        Me.Panel2.Controls.Add(Me.tbDet02)
        Me.Panel2.Controls.Add(Label65)
        Me.Panel2.Controls.Add(Me.tbDet07)
        Me.Panel2.Controls.Add(Label56)
        Me.Panel2.Controls.Add(Me.tbDet01)
        Me.Panel2.Controls.Add(Label37)
        Me.Panel2.Controls.Add(Me.ck7)
        Me.Panel2.Controls.Add(Label35)
        Me.Panel2.Controls.Add(Me.ck6)
        Me.Panel2.Controls.Add(Me.UltraGroupBox4)
        Me.Panel2.Controls.Add(Me.ck5d)
        Me.Panel2.Controls.Add(Label40)
        Me.Panel2.Controls.Add(Me.ck5c)
        Me.Panel2.Controls.Add(Label49)
        Me.Panel2.Controls.Add(Label81)
        Me.Panel2.Controls.Add(Me.ck5b)
        Me.Panel2.Controls.Add(Label82)
        Me.Panel2.Controls.Add(Label92)
        Me.Panel2.Controls.Add(Label91)
        Me.Panel2.Controls.Add(Label88)
        Me.Panel2.Controls.Add(Label30)
        Me.Panel2.Controls.Add(Label105)
        Me.Panel2.Controls.Add(Label98)
        Me.Panel2.Controls.Add(Label101)
        Me.Panel2.Controls.Add(Label87)
        Me.Panel2.Controls.Add(Label33)
        Me.Panel2.Controls.Add(Label111)
        Me.Panel2.Controls.Add(Label89)
        Me.Panel2.Controls.Add(Label108)
        Me.Panel2.Controls.Add(Label48)
        Me.Panel2.Controls.Add(Label99)
        Me.Panel2.Controls.Add(Label85)
        Me.Panel2.Controls.Add(Label109)
        Me.Panel2.Controls.Add(Label106)
        Me.Panel2.Controls.Add(Label6)
        Me.Panel2.Controls.Add(Label64)
        Me.Panel2.Controls.Add(Label94)
        Me.Panel2.Controls.Add(Label55)
        Me.Panel2.Controls.Add(Label90)
        Me.Panel2.Controls.Add(Label69)
        Me.Panel2.Controls.Add(Label86)
        Me.Panel2.Controls.Add(Label7)
        Me.Panel2.Controls.Add(Me.unE18)
        Me.Panel2.Controls.Add(Label18)
        Me.Panel2.Controls.Add(Me.unE14)
        Me.Panel2.Controls.Add(Label21)
        Me.Panel2.Controls.Add(Me.unD14)
        Me.Panel2.Controls.Add(Label23)
        Me.Panel2.Controls.Add(Me.unE13)
        Me.Panel2.Controls.Add(Label70)
        Me.Panel2.Controls.Add(Me.unD13)
        Me.Panel2.Controls.Add(Label24)
        Me.Panel2.Controls.Add(Me.unE12)
        Me.Panel2.Controls.Add(Label71)
        Me.Panel2.Controls.Add(Label8)
        Me.Panel2.Controls.Add(Me.unD12)
        Me.Panel2.Controls.Add(Label72)
        Me.Panel2.Controls.Add(Me.unE09)
        Me.Panel2.Controls.Add(Label12)
        Me.Panel2.Controls.Add(Me.unD09)
        Me.Panel2.Controls.Add(Label73)
        Me.Panel2.Controls.Add(Me.un13)
        Me.Panel2.Controls.Add(Label14)
        Me.Panel2.Controls.Add(Me.unC13)
        Me.Panel2.Controls.Add(Label74)
        Me.Panel2.Controls.Add(Me.un14)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.unC14)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.unE08)
        Me.Panel2.Controls.Add(Label75)
        Me.Panel2.Controls.Add(Me.un12)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.unC12)
        Me.Panel2.Controls.Add(Label76)
        Me.Panel2.Controls.Add(Me.unD08)
        Me.Panel2.Controls.Add(Label29)
        Me.Panel2.Controls.Add(Me.un09)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.unC09)
        Me.Panel2.Controls.Add(Label140)
        Me.Panel2.Controls.Add(Me.unE07)
        Me.Panel2.Controls.Add(Label83)
        Me.Panel2.Controls.Add(Me.un07)
        Me.Panel2.Controls.Add(Label43)
        Me.Panel2.Controls.Add(Me.unC06)
        Me.Panel2.Controls.Add(Label107)
        Me.Panel2.Controls.Add(Me.unD07)
        Me.Panel2.Controls.Add(Label25)
        Me.Panel2.Controls.Add(Me.un03)
        Me.Panel2.Controls.Add(Label28)
        Me.Panel2.Controls.Add(Me.unC03)
        Me.Panel2.Controls.Add(Label62)
        Me.Panel2.Controls.Add(Me.unC05)
        Me.Panel2.Controls.Add(Label131)
        Me.Panel2.Controls.Add(Me.unC07)
        Me.Panel2.Controls.Add(Label80)
        Me.Panel2.Controls.Add(Me.unE06)
        Me.Panel2.Controls.Add(Label60)
        Me.Panel2.Controls.Add(Me.unC08)
        Me.Panel2.Controls.Add(Label61)
        Me.Panel2.Controls.Add(Me.unD06)
        Me.Panel2.Controls.Add(Label52)
        Me.Panel2.Controls.Add(Me.un08)
        Me.Panel2.Controls.Add(Label63)
        Me.Panel2.Controls.Add(Me.un06)
        Me.Panel2.Controls.Add(Me.Label103)
        Me.Panel2.Controls.Add(Me.un02)
        Me.Panel2.Controls.Add(Label84)
        Me.Panel2.Controls.Add(Me.unC02)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.unC04)
        Me.Panel2.Controls.Add(Me.unE14a)
        Me.Panel2.Controls.Add(Me.unE03)
        Me.Panel2.Controls.Add(Label51)
        Me.Panel2.Controls.Add(Me.unE05)
        Me.Panel2.Controls.Add(Me.un01)
        Me.Panel2.Controls.Add(Me.unC01)
        Me.Panel2.Controls.Add(Label50)
        Me.Panel2.Controls.Add(Me.unD03)
        Me.Panel2.Controls.Add(Me.unD01)
        Me.Panel2.Controls.Add(Me.unD05)
        Me.Panel2.Controls.Add(Label53)
        Me.Panel2.Controls.Add(Label366)
        Me.Panel2.Controls.Add(Me.un04)
        Me.Panel2.Controls.Add(Me.un05)
        Me.Panel2.Controls.Add(Label59)
        Me.Panel2.Controls.Add(Label57)
        Me.Panel2.Controls.Add(Me.unD04)
        Me.Panel2.Controls.Add(Me.unE02)
        Me.Panel2.Controls.Add(Me.unD02)
        Me.Panel2.Controls.Add(Me.unE04)
        Me.Panel2.Controls.Add(Label58)
        Me.Panel2.Location = New System.Drawing.Point(2, 188)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1477, 1877)
        Me.Panel2.TabIndex = 1090
        '
        'Label31
        '
        Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Label31.Location = New System.Drawing.Point(6, 5)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(53, 15)
        Label31.TabIndex = 1089
        Label31.Text = "Parte 1"
        Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label32.Location = New System.Drawing.Point(8, 166)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(1489, 4)
        Me.Label32.TabIndex = 1091
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label41.Location = New System.Drawing.Point(8, 50)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(1489, 7)
        Me.Label41.TabIndex = 1090
        '
        'Contribuciones941X
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 100)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1484, 696)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Label39)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label38)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Contribuciones941X"
        Me.ShowInTaskbar = False
        Me.Text = "Planilla 941-X 20 (PR)"
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.unE18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.unE13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unC01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unD01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.unE14a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
