Partial Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbE3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbDuenoRep As System.Windows.Forms.TextBox
    Friend WithEvents tbPerCont As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tbPerPos As System.Windows.Forms.TextBox
    Friend WithEvents un22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbNumPtin As System.Windows.Forms.TextBox
    Friend WithEvents mTelPCont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mDuenoTel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDuenoTit As System.Windows.Forms.TextBox
    Friend WithEvents mPerPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbS4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents rbD3 As System.Windows.Forms.RadioButton
    Friend WithEvents un46 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un45 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un44 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un42 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un41 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un40 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un47 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbA4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents un29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbNumFed As System.Windows.Forms.Label
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents un3M01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor

End Class
