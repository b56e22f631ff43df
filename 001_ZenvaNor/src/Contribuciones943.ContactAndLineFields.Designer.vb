Partial Class Contribuciones943
    Inherits System.Windows.Forms.Form

    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbF1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbF2 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbE3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ub03 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbA1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbA2 As System.Windows.Forms.RadioButton
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents ub04 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbDuenoRep As System.Windows.Forms.TextBox
    Friend WithEvents tbPerCont As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tbPerPos As System.Windows.Forms.TextBox
    Friend WithEvents un33 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un32 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbNumPtin As System.Windows.Forms.TextBox
    Friend WithEvents mTelPCont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mDuenoTel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDuenoTit As System.Windows.Forms.TextBox
    Friend WithEvents mPerPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents un40 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
End Class
