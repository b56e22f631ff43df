<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Contribuciones
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbPanPara As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbT12 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbT1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC12 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbC1 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbD4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbD3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbD2 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents rbD1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ug1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents rbD5 As System.Windows.Forms.RadioButton
    Friend WithEvents ub07 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub03 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub12 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub04 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub06 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbPeriodo As System.Windows.Forms.Label
    Friend WithEvents FlechaRight As System.Windows.Forms.PictureBox
    Friend WithEvents lbFlechaRight As System.Windows.Forms.Label
    Friend WithEvents FlechaLeft As System.Windows.Forms.PictureBox
    Friend WithEvents lbFlechaLeft As System.Windows.Forms.Label
    Friend WithEvents ub05 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub08 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ug2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents tbNumber5 As System.Windows.Forms.TextBox
    Friend WithEvents tbNumber4 As System.Windows.Forms.TextBox
    Friend WithEvents tbNumber3 As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents tbNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents tbNumber1 As System.Windows.Forms.TextBox
    Friend WithEvents ub09 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub13 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub11 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents ub14 As Infragistics.Win.Misc.UltraButton

End Class
