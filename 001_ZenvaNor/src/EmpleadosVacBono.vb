Imports MySqlConnector
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmpleadosVacBono
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form's disposal run even if releasing the designer
        ' components throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing is True) and
            ' only if the designer created a container. A call from finalization leaves managed
            ' objects alone.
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
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents UltraGridBagLayoutPanel1 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents tbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbCodigos As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ck1 As System.Windows.Forms.CheckBox
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label8 As Label
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck2 As CheckBox
    Friend WithEvents ck3 As CheckBox
    Friend WithEvents ck4 As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label9 As Label

    ''' <summary>
    ''' This field initializer runs once per form instance, before the constructor body calls
    ''' InitializeComponent, so the connection string is fixed for the form's lifetime.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' One named DataTable lives as long as the form, so any reuse keeps its earlier rows and
    ''' columns unless the table is cleared.
    ''' </summary>
    Dim dataTable As New DataTable("Mostrar Vacaciones")
    Dim cog As String
    Dim cog2 As String
    Dim Codigo As String
    Dim Wk As Boolean
    ''' <summary>
    ''' Marca and Tip start False explicitly, and Wk and UnSolo get the same default implicitly.
    ''' </summary>
    Dim Marca As Boolean = False
    Dim Tip As Boolean = False
    Dim lh As Long
    Dim Departamento As String
    Dim Proyecto As String
    Dim Categoria As String
    Dim Porc As Integer
    Dim bMax As Decimal
    Dim CHras As Integer
    Dim r As Integer

    Dim UnSolo As Boolean

    ''' <summary>
    ''' Class-level Dim is private too, so these Private fields have the same access as the Dim
    ''' fields above.
    ''' </summary>
    Private ToV As String
    Private ToE As String
    Private THV As String
    Private THE As String

    Private Fder As String

    ''' <summary>
    ''' oExcel is typed Object, so calls on it are late-bound. oBook and oSheet use the Excel
    ''' interop types and are bound early.
    ''' </summary>
    Dim oExcel As Object
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet

    ''' <summary>
    ''' The constructor only builds the designer controls, and every field initializer above has
    ''' already run by then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
