Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports MySqlConnector

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmpleadosMostrarDatos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls created by the designer. WithEvents lets handler methods attach to their events
    ''' through Handles clauses, so renaming or removing one of these fields also breaks every
    ''' handler that names it.
    ''' </summary>
    Friend WithEvents Label38 As Label
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ck03 As CheckBox
    Friend WithEvents ck08 As CheckBox
    Friend WithEvents ck07 As CheckBox
    Friend WithEvents ck06 As CheckBox
    Friend WithEvents ck05 As CheckBox
    Friend WithEvents ck04 As CheckBox
    Friend WithEvents ck02 As CheckBox
    Friend WithEvents ck01 As CheckBox
    Friend WithEvents ub20 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label16 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents ck09 As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents ub21 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents tbCodigos As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbCodigos As ListBox
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck13 As CheckBox
    Friend WithEvents ck12 As CheckBox
    Friend WithEvents ck11 As CheckBox
    Friend WithEvents ck10 As CheckBox
    Friend WithEvents ck20 As CheckBox
    Friend WithEvents ck16 As CheckBox
    Friend WithEvents ck19 As CheckBox
    Friend WithEvents ck15 As CheckBox
    Friend WithEvents ck18 As CheckBox
    Friend WithEvents ck14 As CheckBox
    Friend WithEvents ck17 As CheckBox
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' The connection string is read once per form instance, when field initializers run, which is
    ''' before the constructor body calls InitializeComponent.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' Held at form level so it can outlive a single method. An open reader keeps its connection
    ''' busy until it is closed.
    ''' </summary>
    Private rd As MySqlConnector.MySqlDataReader
    ''' <summary>
    ''' Both tables are created with the form and live as long as it does, so the grids can bind to
    ''' them for the form's whole lifetime.
    ''' </summary>
    Private dataTable As New DataTable("Mostrar Datos Empleados")
    Private dataTable2 As New DataTable("Mostrar Datos Empleados2")
    ''' <summary>
    ''' Public fields that other code can set on the instance before the form is shown.
    ''' </summary>
    Public Codigo1 As String
    Public Codigo2 As String
    Public Codigo3 As String

    ''' <summary>
    ''' These start at their type defaults: Nothing, 0, False and 0.
    ''' </summary>
    Private cog As String
    Private lh As Long
    Private PNow As Boolean
    Private Pag As Integer

    ''' <summary>
    ''' InitializeComponent builds every control, so nothing may touch a control field before this
    ''' call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' A False value for disposing means the call came from finalization, so managed
            ' components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
