Imports System.Collections.Generic
Imports Infragistics.Win.UltraWinGrid
Imports Newtonsoft.Json
Imports RestSharp
Imports MySqlConnector
Imports Ionic.Zip
Imports Gnostice.PDFOne

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Contribuciones944
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ck1 As CheckBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label9 As Label
    ''' <summary>
    ''' WinForms radio buttons exclude one another only within the same parent container, so rbF1
    ''' and rbF2 form a single choice only while they share a parent. The same holds for rbE1 to
    ''' rbE3 and for rbA1 and rbA2.
    ''' </summary>
    Friend WithEvents rbF1 As RadioButton
    Friend WithEvents rbF2 As RadioButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rbE3 As RadioButton
    Friend WithEvents rbE2 As RadioButton
    Friend WithEvents rbE1 As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rbA1 As RadioButton
    Friend WithEvents rbA2 As RadioButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tbDuenoRep As TextBox
    Friend WithEvents tbPerCont As TextBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch these controls
    ''' directly. It raises nothing until Enabled is True or Start is called.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tbPerPos As TextBox
    Friend WithEvents un33 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un32 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un31 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbNumPtin As TextBox
    Friend WithEvents mTelPCont As MaskedTextBox
    Friend WithEvents mDuenoTel As MaskedTextBox
    Friend WithEvents tbDuenoTit As TextBox
    Friend WithEvents mPerPin As MaskedTextBox
    Friend WithEvents un26 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un25 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un19 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un24 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un23 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un17 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un20 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un53 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un52 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label136 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ck9 As CheckBox

    ''' <summary>
    ''' One reader is shared by the whole form. MySqlConnector allows only one open reader per
    ''' connection, so this reader must be closed before another command runs on that connection.
    ''' Assigning a new reader to this field drops the reference to the previous one without closing
    ''' it.
    ''' </summary>
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' These eight String slots are Private and hold Nothing until assigned. Calling a member such
    ''' as Trim or Length on one that is still Nothing throws a NullReferenceException.
    ''' </summary>
    Dim ActualValor1 As String
    Dim ActualValor2 As String
    Dim ActualValor3 As String
    Dim ActualValor4 As String
    Dim ActualValor5 As String
    Dim ActualValor6 As String
    Dim ActualValor7 As String
    Dim ActualValor8 As String
    ''' <summary>
    ''' The field is Public so other classes can read it, and it starts at 0 for each new instance
    ''' of the form. Decimal keeps cents exact when amounts are summed; for example, adding 0.10 ten
    ''' times gives exactly 1.00.
    ''' </summary>
    Public TotalPagos944 As Decimal
End Class
