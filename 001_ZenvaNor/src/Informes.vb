Option Strict Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Informes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposal runs inside Try so that the base form is still disposed in Finally even if
        ' disposing the component container throws.
        Try
            ' Contained components are released only on an explicit Dispose call (disposing True);
            ' when called from finalization they are left alone, and a form without designer
            ' components has a null container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases its own window handle and child controls here, after the
            ' components have been handled.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbE2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbE3 As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbBuscar As System.Windows.Forms.Label
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton

    Dim SqlE As String
    Dim mesAbrev As String
    ''' <summary>
    ''' The reader is kept as a field, so it outlives any single method; while it stays open,
    ''' MySqlConnector will not run another command on the same connection.
    ''' </summary>
    Dim rd As MySqlConnector.MySqlDataReader
    Dim wk As Boolean
    Dim v As Integer
    ''' <summary>
    ''' In VB.NET all three names take the single As clause, so Mco, Mte and d are all strings.
    ''' </summary>
    Dim Mco, Mte, d As String
    ''' <summary>
    ''' The array is declared without bounds and stays Nothing until it is sized with ReDim or
    ''' assigned.
    ''' </summary>
    Dim vc() As Decimal
    Dim an As String
    Dim GridTopOriginal As Integer
    Dim GridHeightOriginal As Integer
    Dim Fder As String
    ''' <summary>
    ''' Typed as Object, the Excel application is reached through late binding, which compiles only
    ''' because Option Strict is Off; errors in its member names surface at run time.
    ''' </summary>
    Dim oExcel As Object
    ''' <summary>
    ''' Workbook and worksheet use the Interop types, so calls on them are checked at compile time.
    ''' </summary>
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
End Class
