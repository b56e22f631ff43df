Partial Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    Friend WithEvents un3M27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M27 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
