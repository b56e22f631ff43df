Partial Class Contribuciones941
    Inherits System.Windows.Forms.Form

    Friend WithEvents un08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un36 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un35 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un34 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un33 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un32 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un39 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un38 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un37 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents mPerPin As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mDuenoTel As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mTelPCont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDuenoRep As System.Windows.Forms.TextBox
    Friend WithEvents tbDuenoTit As System.Windows.Forms.TextBox
    Friend WithEvents tbPerPos As System.Windows.Forms.TextBox
End Class
