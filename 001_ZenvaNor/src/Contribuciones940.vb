Imports MySqlConnector
Imports System.Security.Permissions
Imports Gnostice.PDFOne
Imports LarcomAndYoung.Windows.Forms
Imports Ionic.Zip
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Contribuciones940
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ub10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub15 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelEspera5 As System.Windows.Forms.Label
    Friend WithEvents LabelEspera4 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents LabelEspera3 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents ck10 As System.Windows.Forms.CheckBox
    Friend WithEvents tbRuta As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label

    ''' <summary>
    ''' In VB the As String clause applies to every name in the list, so all nine ActualValor fields
    ''' are Strings, and each one is Nothing until assigned.
    ''' </summary>
    Dim ActualValor1, ActualValor2, ActualValor3, ActualValor4, ActualValor5, ActualValor6, ActualValor7, ActualValor8, ActualValor9 As String
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' flgss starts as False, the Boolean default, and stays False until a method sets it.
    ''' </summary>
    Dim flgss As Boolean
    ''' <summary>
    ''' Byte holds 0 to 255. With Visual Basic's default integer overflow checking, an assignment or
    ''' arithmetic result outside that range throws OverflowException instead of wrapping around.
    ''' </summary>
    Dim FileETie As Byte
    ''' <summary>
    ''' FechaRad is kept as text rather than as a date. Any date comparison or formatting done with
    ''' it depends on how the string was written when it was set, and may depend on the current
    ''' culture if it is parsed.
    ''' </summary>
    Dim FechaRad As String
End Class
