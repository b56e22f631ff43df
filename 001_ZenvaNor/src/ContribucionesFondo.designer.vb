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
End Class
