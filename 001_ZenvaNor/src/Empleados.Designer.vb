Partial Class Empleados
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tbCodigoS As System.Windows.Forms.TextBox
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents mNumSS As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbDirP1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDirP2 As System.Windows.Forms.TextBox
    Friend WithEvents tbMunP As System.Windows.Forms.TextBox
    Friend WithEvents tbPaisP As System.Windows.Forms.TextBox
    Friend WithEvents tbNombre As System.Windows.Forms.TextBox
    Friend WithEvents tbInicial As System.Windows.Forms.TextBox
    Friend WithEvents tbApeMat As System.Windows.Forms.TextBox
    Friend WithEvents tbApePat As System.Windows.Forms.TextBox
    Friend WithEvents tbDep As System.Windows.Forms.TextBox
    Friend WithEvents mFechaIng As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbCat As System.Windows.Forms.TextBox
    Friend WithEvents tbProy As System.Windows.Forms.TextBox
    Friend WithEvents tbLic As System.Windows.Forms.TextBox
    Friend WithEvents mTelEmer As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mTelVoz As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbAnoServ As System.Windows.Forms.TextBox
    Friend WithEvents tbDed2 As System.Windows.Forms.TextBox
    Friend WithEvents tbDed3 As System.Windows.Forms.TextBox
    Friend WithEvents tbDed1 As System.Windows.Forms.TextBox
    Friend WithEvents tbDedDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents tbDedDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents tbDedDesc1 As System.Windows.Forms.TextBox
End Class
