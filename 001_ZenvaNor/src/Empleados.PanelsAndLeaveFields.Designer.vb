Partial Class Empleados
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbPosOcupa As System.Windows.Forms.TextBox
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents lbCat As System.Windows.Forms.ListBox
    Friend WithEvents lbProy As System.Windows.Forms.ListBox
    Friend WithEvents lbDep As System.Windows.Forms.ListBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbPanPara As System.Windows.Forms.Label
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tbNuevoCod As System.Windows.Forms.TextBox
    Friend WithEvents ub11 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mFechaNac As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFechaCalcVac As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbEnf As System.Windows.Forms.TextBox
    Friend WithEvents tbVac As System.Windows.Forms.TextBox
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents ck6 As System.Windows.Forms.CheckBox
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents ck7 As System.Windows.Forms.CheckBox
    Friend WithEvents tbCantIncTx As System.Windows.Forms.TextBox
    Friend WithEvents tbConc As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcIncTx As System.Windows.Forms.TextBox
    Friend WithEvents ck2 As System.Windows.Forms.CheckBox
    Friend WithEvents tbExtension As System.Windows.Forms.TextBox
    Friend WithEvents mFechaCalcEnf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
End Class
