Partial Class CrearEditarComp
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents tbPorcMedP As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcIncP As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcSSP As System.Windows.Forms.TextBox
    Friend WithEvents tbSegChof As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcMedE As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcIncE As System.Windows.Forms.TextBox
    Friend WithEvents tbPorcSSE As System.Windows.Forms.TextBox
    Friend WithEvents mNumPat As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mTelFax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mTelVoz As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mZipF As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mZipP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbNomCom As System.Windows.Forms.TextBox
    Friend WithEvents tbExtVoz As System.Windows.Forms.TextBox
    Friend WithEvents tbPaisF As System.Windows.Forms.TextBox
    Friend WithEvents tbPaisP As System.Windows.Forms.TextBox
    Friend WithEvents tbMunF As System.Windows.Forms.TextBox
    Friend WithEvents tbDirP1 As System.Windows.Forms.TextBox
    Friend WithEvents tbMunP As System.Windows.Forms.TextBox
    Friend WithEvents tbPerCont As System.Windows.Forms.TextBox
    Friend WithEvents tbDirF1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDirF2 As System.Windows.Forms.TextBox
    Friend WithEvents tbDirP2 As System.Windows.Forms.TextBox
    Friend WithEvents tbPosPer As System.Windows.Forms.TextBox
    Friend WithEvents tbMaxInc As System.Windows.Forms.TextBox
    Friend WithEvents tbMaxSS As System.Windows.Forms.TextBox

End Class
