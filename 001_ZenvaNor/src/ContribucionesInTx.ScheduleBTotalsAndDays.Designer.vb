Partial Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    Friend WithEvents unTrimTot As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3MTot As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1MTot As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2MTot As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M28 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents un3M03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
