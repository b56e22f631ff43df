Partial Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    Friend WithEvents un07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents rbT4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT3 As System.Windows.Forms.RadioButton
    Friend WithEvents tbNB01 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk16 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk12 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk06 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk15 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk11 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk05 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk14 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk10 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk04 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk13 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk09 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk03 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk08 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk02 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk07 As System.Windows.Forms.TextBox
    Friend WithEvents tbCk01 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB16 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB12 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB06 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB15 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB11 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB05 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB14 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB10 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB04 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB13 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB09 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB03 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB08 As System.Windows.Forms.TextBox
    Friend WithEvents tbNB02 As System.Windows.Forms.TextBox
End Class
