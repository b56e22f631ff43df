Partial Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    Friend WithEvents un1M09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label352 As Label
    Friend WithEvents un2M05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M29 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
