Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents un13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents m10Tel01 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel05 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel09 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel07 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel02 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel08 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel03 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Tel06 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip05 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip09 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip07 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip02 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip08 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip03 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents m10Zip06 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tb10Pais10 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais05 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais09 As System.Windows.Forms.TextBox
End Class
