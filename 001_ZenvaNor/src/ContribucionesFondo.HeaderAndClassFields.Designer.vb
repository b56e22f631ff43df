Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbTipo As System.Windows.Forms.TextBox
    Friend WithEvents Clasif10 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif07 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif09 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif06 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif08 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif05 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif04 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif03 As System.Windows.Forms.TextBox
    Friend WithEvents Clasif02 As System.Windows.Forms.TextBox
    Friend WithEvents un24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDism03 As System.Windows.Forms.TextBox
    Friend WithEvents tbDism02 As System.Windows.Forms.TextBox
    Friend WithEvents tbDism01 As System.Windows.Forms.TextBox
    Friend WithEvents mZipP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbFonOfic As System.Windows.Forms.TextBox
    Friend WithEvents tbPaisP As System.Windows.Forms.TextBox
    Friend WithEvents tbMunP As System.Windows.Forms.TextBox
    Friend WithEvents tbDir As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbCanV8 As System.Windows.Forms.TextBox
    Friend WithEvents tbCanC8 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D01 As System.Windows.Forms.TextBox
    Friend WithEvents UltraNumericEditor4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tb12Nom01 As System.Windows.Forms.TextBox
    Friend WithEvents tbNat9 As System.Windows.Forms.TextBox
    Friend WithEvents m10Zip01 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb10Pais01 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun01 As System.Windows.Forms.TextBox
    Friend WithEvents un15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
