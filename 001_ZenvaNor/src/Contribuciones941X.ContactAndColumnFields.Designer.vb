Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Partial Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    Friend WithEvents unE18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE14 As UltraNumericEditor
    Friend WithEvents unD14 As UltraNumericEditor
    Friend WithEvents UltraGroupBox4 As UltraGroupBox
    Friend WithEvents mPerPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mDuenoTel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mTelPCont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDuenoRep As System.Windows.Forms.TextBox
    Friend WithEvents tbDuenoTit As System.Windows.Forms.TextBox
    Friend WithEvents tbPerPos As System.Windows.Forms.TextBox
    Friend WithEvents tbPerCont As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbF1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbF2 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents unE13 As UltraNumericEditor
    Friend WithEvents unD13 As UltraNumericEditor
    Friend WithEvents unE12 As UltraNumericEditor
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents unD12 As UltraNumericEditor
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents unE09 As UltraNumericEditor
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents unD09 As UltraNumericEditor
    Friend WithEvents un13 As UltraNumericEditor
    Friend WithEvents unC13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un14 As UltraNumericEditor
    Friend WithEvents unC14 As UltraNumericEditor
    Friend WithEvents unE08 As UltraNumericEditor
    Friend WithEvents un12 As UltraNumericEditor
    Friend WithEvents unC12 As UltraNumericEditor
    Friend WithEvents unD08 As UltraNumericEditor
    Friend WithEvents un09 As UltraNumericEditor
    Friend WithEvents unC09 As UltraNumericEditor
    Friend WithEvents unE07 As UltraNumericEditor
    Friend WithEvents un07 As UltraNumericEditor
End Class
