Imports System.ComponentModel
Imports MySqlConnector
Imports nsoftware.InQB
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents un52 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un46 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un51 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un45 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un50 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un44 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un49 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un43 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un48 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un42 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un47 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un54 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label54 As Label
    Friend WithEvents un41 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ck2 As CheckBox
    ''' <summary>
    ''' lbNumFed, lbNumConf, lbFechaSom and the lbSum labels are Label fields. Users cannot edit
    ''' them, so their text changes only when code sets it.
    ''' </summary>
    Friend WithEvents lbNumFed As Label
    Friend WithEvents ck6 As CheckBox
    Friend WithEvents un57 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un56 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un55 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un65 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label64 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents ub11 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label72 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents ub07 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label159 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents lbFechaSom As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lbSum2ID As Label
    Friend WithEvents lbSum2 As Label
    Friend WithEvents LabelEspera7 As Label
    Friend WithEvents lbSum1ID As Label
    Friend WithEvents lbImpPla As Label
    Friend WithEvents lbSum1 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents LabelEspera6 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents ub17 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub15 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub16 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelEspera5 As Label
    Friend WithEvents LabelEspera4 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label137 As Label
    Friend WithEvents LabelEspera3 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents ub08 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbNumConf As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ck7 As CheckBox
    ''' <summary>
    ''' UltraNumericEditor1 keeps a default designer name, unlike the un-numbered siblings. Any code
    ''' pattern-matching on the un prefix would skip it.
    ''' </summary>
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un53 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' UltraGroupBox1, UltraGroupBox3 and UltraGroupBox4 act as parent containers. Controls placed
    ''' inside them move, hide and disable along with them.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ub20 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label59 As Label
    ''' <summary>
    ''' tbNumPPin is a MaskedTextBox even though its prefix matches the TextBox fields. Unlike
    ''' tbNumPtin, it enforces a mask, and its Text may carry literal mask characters.
    ''' </summary>
    Friend WithEvents tbNumPPin As MaskedTextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents ck8 As CheckBox
    Friend WithEvents ck9 As CheckBox
    Friend WithEvents Label63 As Label
    Friend WithEvents mFechaImp As MaskedTextBox

    Dim rd As MySqlDataReader
    ''' <summary>
    ''' All nine ActualValor fields are strings that start as Nothing. Visual Basic's = operator
    ''' treats Nothing as equal to "", but calling a method such as Trim on an unassigned one
    ''' throws.
    ''' </summary>
    Dim ActualValor1, ActualValor2, ActualValor3, ActualValor4, ActualValor5, ActualValor6 As String
    Dim ActualValor7, ActualValor8, ActualValor9 As String
    ''' <summary>
    ''' mes and FechaRad are strings that start as Nothing. Code reading them must run after
    ''' whatever assigns them.
    ''' </summary>
    Dim mes, FechaRad As String

    ' ============================================
    ' DETECCION DE SOSPECHOSOS
    ' ============================================

End Class
