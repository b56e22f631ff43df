Partial Class ContribucionesPagMen
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbNB07 As System.Windows.Forms.TextBox
    Friend WithEvents cb16 As System.Windows.Forms.ComboBox
    Friend WithEvents cb12 As System.Windows.Forms.ComboBox
    Friend WithEvents cb08 As System.Windows.Forms.ComboBox
    Friend WithEvents cb04 As System.Windows.Forms.ComboBox
    Friend WithEvents cb15 As System.Windows.Forms.ComboBox
    Friend WithEvents cb11 As System.Windows.Forms.ComboBox
    Friend WithEvents cb07 As System.Windows.Forms.ComboBox
    Friend WithEvents cb03 As System.Windows.Forms.ComboBox
    Friend WithEvents cb14 As System.Windows.Forms.ComboBox
    Friend WithEvents cb10 As System.Windows.Forms.ComboBox
    Friend WithEvents cb06 As System.Windows.Forms.ComboBox
    Friend WithEvents cb02 As System.Windows.Forms.ComboBox
    Friend WithEvents cb13 As System.Windows.Forms.ComboBox
    Friend WithEvents cb09 As System.Windows.Forms.ComboBox
    Friend WithEvents cb05 As System.Windows.Forms.ComboBox
    Friend WithEvents cb01 As System.Windows.Forms.ComboBox
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mFec16 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec12 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec15 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec11 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec14 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec10 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec13 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec09 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec08 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec07 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec06 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec05 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec04 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec03 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mFec02 As System.Windows.Forms.MaskedTextBox
End Class
