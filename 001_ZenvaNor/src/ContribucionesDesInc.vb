Imports System
Imports MySqlConnector
Imports System.Security.Cryptography
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContribucionesDesInc
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose runs even if disposing the component
        ' container throws, so the window handle and child controls are still released.
        Try
            ' disposing is False when this runs from the finalizer, and managed objects such as
            ' components must not be touched then; components stays Nothing when the form holds no
            ' container-hosted components, hence the null check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents mNum4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mNum1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents un11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ck6 As System.Windows.Forms.CheckBox
    Friend WithEvents ck5 As System.Windows.Forms.CheckBox
    Friend WithEvents ck4 As System.Windows.Forms.CheckBox
    Friend WithEvents un13 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents un14 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbNumEst As System.Windows.Forms.Label
    Friend WithEvents lbNumFed As System.Windows.Forms.Label
    Friend WithEvents ck7 As System.Windows.Forms.CheckBox
    Friend WithEvents ck8 As System.Windows.Forms.CheckBox
    Friend WithEvents mNum5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ck9 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tbNumPol As System.Windows.Forms.TextBox
    Friend WithEvents unb3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unb2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents unb1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ck10 As CheckBox
    ''' <summary>
    ''' un09 and un08 are plain TextBox controls, unlike the other un fields, which are numeric
    ''' editors, so their contents arrive as strings and must be parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents un09 As TextBox
    Friend WithEvents un08 As TextBox
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' rd is one reader shared by the whole form; while a reader is open its connection cannot run
    ''' another command, so it must be closed before the next query on that connection.
    ''' </summary>
    Dim rd As MySqlDataReader
    Dim Fi As Short
    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the list, so Tmp1 through Tmp4 are all
    ''' Short, limited to -32768 through 32767; assigning a larger value throws OverflowException.
    ''' </summary>
    Dim Tmp1, Tmp2, Tmp3, Tmp4 As Short
    Dim ActualValor1 As String
    Dim ActualValor2 As String
    Dim ActualValor3 As String
    ''' <summary>
    ''' Likewise all five ActualValor fields on this line are String, and each starts as Nothing.
    ''' </summary>
    Dim ActualValor4, ActualValor5, ActualValor6, ActualValor7, ActualValor8 As String
    Dim Em1 As String
    Dim Em2 As String
    Dim Em3 As String
    Dim Em4 As String
    Dim ESs As String
    Dim ELi As String
    Dim tr1 As String
    Dim tr2 As String
    Dim PerID As String
    ''' <summary>
    ''' FToday, FHora, Fder and FMes hold text, not Date values, so any comparison made on them is
    ''' by string order.
    ''' </summary>
    Dim FToday As String
    Dim FHora As String
    Dim Fder As String
    Dim FMes As String
    Dim vl As String
    ''' <summary>
    ''' HayEmpleados starts at 0 and both Boolean flags start False each time the form is created.
    ''' </summary>
    Dim HayEmpleados As Integer
    Dim Flag As Boolean
    Dim Flag2 As Boolean
End Class
