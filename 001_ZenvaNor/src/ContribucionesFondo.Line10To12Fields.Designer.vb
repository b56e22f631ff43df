Partial Class ContribucionesFondo
    Inherits System.Windows.Forms.Form

    Friend WithEvents tb10Pais04 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais07 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais02 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais08 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais03 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Pais06 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun10 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun05 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun09 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun04 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun07 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun02 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun08 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun03 As System.Windows.Forms.TextBox
    Friend WithEvents tb10Mun06 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D10 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D05 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D09 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D04 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D07 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D02 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D08 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D03 As System.Windows.Forms.TextBox
    Friend WithEvents tb10D06 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Cue01 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Cuc01 As System.Windows.Forms.TextBox
    Friend WithEvents tb11Loc01 As System.Windows.Forms.TextBox
    Friend WithEvents un26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tb12Clav05 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Clav04 As System.Windows.Forms.TextBox
    Friend WithEvents tb12Clav02 As System.Windows.Forms.TextBox
End Class
