Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Ionic.Zip
Imports Infragistics.[Shared]
Imports Infragistics.Win
Imports Newtonsoft.Json
Imports MySqlConnector
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EmpleadosMostrarNom
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ub9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub10 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub11 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents ck10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Inside this class the unqualified name Timer refers to this field, so the Windows Forms
    ''' timer type has to be written with its full namespace, as done here.
    ''' </summary>
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents UltraGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ub12 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ub13 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Field initializers run before the constructor body, so the connection string is read once
    ''' for each form instance, before InitializeComponent runs.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' The reader is kept as a field, so it outlives any single method and is not tied to a Using
    ''' block in the code shown.
    ''' </summary>
    Private rd As MySqlDataReader
    Dim flagp As Boolean = False
    Dim TTr As Boolean = False
    ''' <summary>
    ''' The list starts empty for each form instance.
    ''' </summary>
    Dim listAnos As New List(Of String)
    ''' <summary>
    ''' Each form instance gets its own table, and the string is only its TableName; the table has
    ''' no columns until code adds them.
    ''' </summary>
    Dim dataTable3 As New DataTable("Totales Nóminas Escogidas")
    Dim dataTable2 As New DataTable("Detalle")
    Dim dataTable As New DataTable("Mostrar Nóminas Empleados")
    Dim StrLength As Integer
    ''' <summary>
    ''' The array is Nothing until something sizes or assigns it, so reading an element before that
    ''' throws.
    ''' </summary>
    Dim Vlr() As Decimal
    ''' <summary>
    ''' As String covers every name in this list, so all seven are Strings that start as Nothing,
    ''' not as empty strings.
    ''' </summary>
    Dim ac, at, Cod, afijoC, afijoT, SumBy, Tran As String
    Dim am As Boolean
    ''' <summary>
    ''' A new Point starts at (0,0).
    ''' </summary>
    Dim mp As New Point
    ''' <summary>
    ''' Both values start at 0 until they are assigned.
    ''' </summary>
    Dim AnoCom, AnoTer As Integer

    ''' <summary>
    ''' Declared As Object, so calls through this field are bound at run time, while the workbook
    ''' and worksheet below are typed against the Excel interop library.
    ''' </summary>
    Dim oExcel As Object
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim cog As String
    Dim cdb As Integer
    Dim Fder As String

    ''' <summary>
    ''' InitializeComponent must run first in the constructor, because the controls and their event
    ''' wiring exist only after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone and only the base class cleans up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose releases the form's window and its child controls, and it runs on
            ' both the disposing and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
