Partial Class Empleados
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbD05 As System.Windows.Forms.TextBox
    Friend WithEvents tbI07 As System.Windows.Forms.TextBox
    Friend WithEvents tbD07 As System.Windows.Forms.TextBox
    Friend WithEvents tbI04 As System.Windows.Forms.TextBox
    Friend WithEvents tbD04 As System.Windows.Forms.TextBox
    Friend WithEvents ub22 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub18 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mBSegSoc As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ck9 As System.Windows.Forms.CheckBox
    Friend WithEvents ub23 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents ub24 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub25 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents ckP4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckP2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckP3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckP1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents mNR2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNR1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ub26 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents lbEmpRec2 As System.Windows.Forms.Label
    Friend WithEvents lbEmpRec1 As System.Windows.Forms.Label
    Friend WithEvents lbEmpRec3 As System.Windows.Forms.Label
    Friend WithEvents lbEmpRec5 As System.Windows.Forms.Label
    Friend WithEvents lbEmpRec4 As System.Windows.Forms.Label
    Friend WithEvents tbTip3 As System.Windows.Forms.TextBox
    Friend WithEvents tbTip2 As System.Windows.Forms.TextBox
    Friend WithEvents tbTip1 As System.Windows.Forms.TextBox
    Friend WithEvents tbSueldoQui As System.Windows.Forms.TextBox
    Friend WithEvents tbSueldoBSem As System.Windows.Forms.TextBox
    Friend WithEvents tbSueldoSem As System.Windows.Forms.TextBox
    Friend WithEvents tbSueldoMen As System.Windows.Forms.TextBox
    Friend WithEvents lbTag As System.Windows.Forms.Label
    Friend WithEvents UltraCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ub12 As Infragistics.Win.Misc.UltraButton

End Class
