Partial Class Contribuciones944
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mFechaOpe As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents UltraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents un27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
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
End Class
