Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents tb13DA05 As System.Windows.Forms.TextBox
    Friend WithEvents tb13DA04 As System.Windows.Forms.TextBox
    Friend WithEvents tb13DA02 As System.Windows.Forms.TextBox
    Friend WithEvents tb13DA03 As System.Windows.Forms.TextBox
    Friend WithEvents tb13DA01 As System.Windows.Forms.TextBox
    Friend WithEvents tb13Clas05 As System.Windows.Forms.TextBox
    Friend WithEvents tb13Clas04 As System.Windows.Forms.TextBox
    Friend WithEvents tb13Clas02 As System.Windows.Forms.TextBox
    Friend WithEvents tb13Clas03 As System.Windows.Forms.TextBox
    Friend WithEvents tb13Clas01 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents m13Fec05 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m13Fec04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m13Fec03 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m13Fec02 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m13Fec01 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mZipLib As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb13Lib01 As System.Windows.Forms.TextBox
    Friend WithEvents tb13LIb02 As System.Windows.Forms.TextBox
    Friend WithEvents tb13LIb04 As System.Windows.Forms.TextBox
    Friend WithEvents tb13LIb03 As System.Windows.Forms.TextBox
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents unGrupo01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
