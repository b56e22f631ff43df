Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents tb12Clav03 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Clav01 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Grup05 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Grup04 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Grup02 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Grup03 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Grup01 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Pues05 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Pues04 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Pues02 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Pues03 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Pues01 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Nom05 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Nom04 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Nom02 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Nom03 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Cue03 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Cue02 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Cuc03 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Cuc02 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Loc03 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Loc02 As System.Windows.Forms.TextBox
    Friend WithEvents un28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un33 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un32 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
