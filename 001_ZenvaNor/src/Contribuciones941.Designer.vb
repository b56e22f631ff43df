Partial Class Contribuciones941
	Inherits System.Windows.Forms.Form

	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
	Friend WithEvents Label83 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents rbT4 As System.Windows.Forms.RadioButton
	Friend WithEvents rbT3 As System.Windows.Forms.RadioButton
	Friend WithEvents rbT2 As System.Windows.Forms.RadioButton
	Friend WithEvents rbT1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents mImpPla As System.Windows.Forms.MaskedTextBox
	Friend WithEvents ck5 As System.Windows.Forms.CheckBox
	Friend WithEvents lbNumFed As System.Windows.Forms.Label
	Friend WithEvents Label56 As System.Windows.Forms.Label
	Friend WithEvents un17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
	Friend WithEvents rbE3 As System.Windows.Forms.RadioButton
	Friend WithEvents rbE2 As System.Windows.Forms.RadioButton
	Friend WithEvents rbE1 As System.Windows.Forms.RadioButton
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents rbA1 As System.Windows.Forms.RadioButton
	Friend WithEvents rbA2 As System.Windows.Forms.RadioButton
	Friend WithEvents un12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un41 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un16 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents Label77 As System.Windows.Forms.Label
	Friend WithEvents un10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents un14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
