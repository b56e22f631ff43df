Partial Class Contribuciones941X
    Inherits System.Windows.Forms.Form

    Friend WithEvents unC06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unC01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unD01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unE14a As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbT1 As System.Windows.Forms.RadioButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
End Class
