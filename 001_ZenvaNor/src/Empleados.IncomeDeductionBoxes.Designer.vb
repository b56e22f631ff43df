Partial Class Empleados
    Inherits System.Windows.Forms.Form

    Friend WithEvents CkE2 As System.Windows.Forms.CheckBox
    Friend WithEvents CkE1 As System.Windows.Forms.CheckBox
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb1 As System.Windows.Forms.ComboBox
    Friend WithEvents ck8 As System.Windows.Forms.CheckBox
    Friend WithEvents tbDepen As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ub14 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mFechaCese As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ub19 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub21 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ub20 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents tbI03 As System.Windows.Forms.TextBox
    Friend WithEvents tbD03 As System.Windows.Forms.TextBox
    Friend WithEvents tbI02 As System.Windows.Forms.TextBox
    Friend WithEvents tbD02 As System.Windows.Forms.TextBox
    Friend WithEvents tbI01 As System.Windows.Forms.TextBox
    Friend WithEvents tbD01 As System.Windows.Forms.TextBox
    Friend WithEvents tbI09 As System.Windows.Forms.TextBox
    Friend WithEvents tbI06 As System.Windows.Forms.TextBox
    Friend WithEvents tbD09 As System.Windows.Forms.TextBox
    Friend WithEvents tbD06 As System.Windows.Forms.TextBox
    Friend WithEvents tbI08 As System.Windows.Forms.TextBox
    Friend WithEvents tbI05 As System.Windows.Forms.TextBox
    Friend WithEvents tbD08 As System.Windows.Forms.TextBox
End Class
