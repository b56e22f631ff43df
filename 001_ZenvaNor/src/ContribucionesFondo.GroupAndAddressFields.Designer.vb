Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents unGrupo06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unGrupo02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unClave01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un34 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un35 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDism04 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir10 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir05 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir09 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir04 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir07 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir02 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir08 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir03 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir06 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Dir01 As System.Windows.Forms.TextBox
    Friend WithEvents mLibFax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mLibVoz As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mNumPol As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNumCont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbNumFed As System.Windows.Forms.Label
    Friend WithEvents unEmp01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
