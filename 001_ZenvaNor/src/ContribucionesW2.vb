Imports MySqlConnector
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContribucionesW2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ub5 As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' ub6 is a plain Windows Forms Button, unlike the other ub-named fields, which are
    ''' Infragistics UltraButtons. Any code that treats the ub buttons as one type must handle this
    ''' one separately.
    ''' </summary>
    Friend WithEvents ub6 As System.Windows.Forms.Button
    Friend WithEvents ub7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ck3 As System.Windows.Forms.CheckBox
    Friend WithEvents ub18 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ub20 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents ub19 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents ub29 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents ub30 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' The open company's connection string, read when the form is created.
    ''' </summary>
    Dim ConnString As String = Database.GetMariaDBConnString()
    ''' <summary>
    ''' A MySqlConnector data reader occupies its connection until it is closed, so only one reader
    ''' can be open at a time on a given connection.
    ''' </summary>
    Dim rd As MySqlDataReader
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Dim FPrt As Boolean
    ''' <summary>
    ''' In a multi-name Dim with a single As clause, every name gets that type, so bba and Fi are
    ''' both Integer and both start at zero.
    ''' </summary>
    Dim bba, Fi As Integer
    ''' <summary>
    ''' ba and bb are both String and start as Nothing.
    ''' </summary>
    Dim ba, bb As String
    Dim fc As String
    ''' <summary>
    ''' dataTable holds the year's list shown in ug2 and dTable the employees to process in ug3.
    ''' </summary>
    Dim dataTable As New DataTable, dTable As New DataTable
    ''' <summary>
    ''' row is the only Public field in this class, so code outside the assembly holding a reference
    ''' to the form can read or replace it.
    ''' </summary>
    Public row As DataRow
    ''' <summary>
    ''' Byte holds 0 to 255. With VB's default integer overflow checking, arithmetic that goes past
    ''' either end throws an OverflowException instead of wrapping. The same applies to CCopias and
    ''' Cp.
    ''' </summary>
    Dim Flg As Byte
    ''' <summary>
    ''' Short holds -32768 to 32767, and the same overflow checking applies.
    ''' </summary>
    Dim qd As Short
    Dim CCopias As Byte
    Dim Cp As Byte
    ''' <summary>
    ''' Nn, Ni, Np and Nm share the one As String clause, so all four are String fields starting as
    ''' Nothing.
    ''' </summary>
    Dim Ni As String
    Dim Nm As String
    Dim vl As String
    Dim cy2 As Integer
    Dim d As String
    Dim v1 As String
    Dim cog As String
    Dim SNumCE As String
    Dim Nserie As String
    ''' <summary>
    ''' Sus starts as False.
    ''' </summary>
    Dim Sus As Boolean
    Dim sql2 As String

    ''' <summary>
    ''' oExcel is typed Object, so member calls on it are late-bound and resolved through COM at run
    ''' time. A misspelled member or wrong argument therefore fails as a run-time exception rather
    ''' than at compile time, and such calls need Option Strict Off in this file.
    ''' </summary>
    Dim oExcel As Object
    ''' <summary>
    ''' oBook and oSheet use the early-bound Excel Interop types, so their members are checked at
    ''' compile time. Like oExcel, they hold COM references that keep the Excel objects alive until
    ''' they are released or collected.
    ''' </summary>
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' vv is declared without bounds, so it is Nothing until it is sized with ReDim or assigned an
    ''' array, and indexing it before then throws a NullReferenceException. Decimal stores base-10
    ''' values exactly, so amounts such as 0.10 add without binary rounding error.
    ''' </summary>
    Dim vv() As Decimal
End Class
