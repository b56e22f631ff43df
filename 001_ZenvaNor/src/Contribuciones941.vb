Imports System.Threading
Imports System.IO.Directory
Imports System.IO.Path
Imports Gnostice.PDFOne
Imports Infragistics.Win
Imports Ionic.Zip

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents un3M15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M21 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M15 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M30 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M22 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un3M14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un2M14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un1M14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un60 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un54 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un51 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un50 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un44 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un43 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents un68 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un67 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un66 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un65 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un63 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un61 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un64 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un62 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un71 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un70 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un69 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub25 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck9 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A TextBox accepts any characters up to MaxLength, which is 32767 by default. Letters or a
    ''' wrong length in tbCtaRem and tbRutaRem are caught only if code checks for them.
    ''' </summary>
    Friend WithEvents tbCtaRem As System.Windows.Forms.TextBox
    Friend WithEvents tbRutaRem As System.Windows.Forms.TextBox
    Friend WithEvents rbR02 As System.Windows.Forms.RadioButton
    Friend WithEvents rbR01 As System.Windows.Forms.RadioButton
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents un18 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents tbNumTran As System.Windows.Forms.TextBox
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents ub23 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub22 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents lbSometida As System.Windows.Forms.Label

    ''' <summary>
    ''' In Visual Basic the = operator treats Nothing and an empty string as equal, so comparing an
    ''' ActualValor field with "" gives True both before it is assigned and after it is cleared.
    ''' Calling .Length on an unassigned one throws NullReferenceException instead.
    ''' </summary>
    Private ActualValor1 As String
    Private ActualValor2 As String
    Private ActualValor3 As String
    Private ActualValor5 As String
    Private ActualValor6 As String
    Private ActualValor7 As String
    Private ActualValor8 As String
    ''' <summary>
    ''' Mes is a Short, limited to -32768 through 32767, and it starts at 0. Assigning an Integer
    ''' outside that range throws OverflowException under Visual Basic's default overflow checking,
    ''' and Dia behaves the same way.
    ''' </summary>
    Private Mes As Short
    Private Dia As Short
    Private tv As Boolean
    Private FechaRad As String
    Private bba As String
    Private rC As Byte
End Class
