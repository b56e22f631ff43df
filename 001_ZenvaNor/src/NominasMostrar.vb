Imports System.Data
Imports Ionic.Zip
Imports Newtonsoft.Json
Imports RestSharp
Imports MySqlConnector
Imports System.Data.Odbc
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing.Printing
Imports ConvertUtility
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NominasMostrar
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbExplic As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ReSize1 As LarcomAndYoung.Windows.Forms.ReSize
    Friend WithEvents UltraGridBagLayoutPanel1 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbP3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbP2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ub3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents tbCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbCodigos As System.Windows.Forms.ListBox
    Friend WithEvents ub8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' Evaluated once per form instance as a field initializer, which in Visual Basic runs before
    ''' the constructor body, so the connection string is already set when InitializeComponent
    ''' executes.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()

    ''' <summary>
    ''' Both readers are form-level fields, so any method that opens one leaves it visible to the
    ''' others; a reader must be closed before the same field is reused.
    ''' </summary>
    Dim rd As MySqlDataReader
    Dim rdx As MySqlDataReader
    ''' <summary>
    ''' Created once per form and kept for its whole lifetime; the constructor argument becomes the
    ''' DataTable's TableName, so code that fills this table must clear it first or rows from
    ''' earlier loads remain.
    ''' </summary>
    Dim dataTable As DataTable = New DataTable("Mostrar Pagos")
    ''' <summary>
    ''' A second, independent table with TableName set to the given text; it shares nothing with the
    ''' first table unless code links them.
    ''' </summary>
    Dim dataTable2 As DataTable = New DataTable("Detalle")
    Dim SumBy As String
    Dim Flaga As Boolean
    Dim DPCE As String
    Dim DGrid As Boolean

    ''' <summary>
    ''' Starts as False and the point as (0,0), since Visual Basic initializes Boolean fields to
    ''' False and a new Point to the origin.
    ''' </summary>
    Private ac As Boolean
    Private mp As New Point

    Dim Departamento As String
    Dim Proyecto As String
    Dim Categoria As String
    Dim Fder As String
    Dim cog As String

    'declaracion para crear excels
    Private oExcel As Object
    ''' <summary>
    ''' The workbook and sheet are early-bound Interop types, while oExcel above is declared As
    ''' Object, so calls made through oExcel are resolved at run time.
    ''' </summary>
    Private oBook As Microsoft.Office.Interop.Excel.Workbook
    Private oSheet As Microsoft.Office.Interop.Excel.Worksheet

    ''' <summary>
    ''' The bound 10 is the upper index, giving eleven Decimal slots, 0 through 10, all starting at
    ''' zero.
    ''' </summary>
    Dim vr(10) As Decimal

    ''' <summary>
    ''' InitializeComponent must run here before any control field above is used, because until then
    ''' those WithEvents fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose its handle and child controls even if
        ' disposing the component container throws.
        Try
            ' The container is only disposed on an explicit Dispose call, not from the finalizer
            ' path, and the check skips forms that never created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
