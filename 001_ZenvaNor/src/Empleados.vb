Imports Ionic.Zip
Imports MySqlConnector
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Net.Http

Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents tbPrest2 As System.Windows.Forms.TextBox
    Friend WithEvents tbPrest1 As System.Windows.Forms.TextBox
    Friend WithEvents tbPresDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents tbPresDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents tbRet2 As System.Windows.Forms.TextBox
    Friend WithEvents tbRet1 As System.Windows.Forms.TextBox
    Friend WithEvents tbPrestOrg2 As System.Windows.Forms.TextBox
    Friend WithEvents tbPrestOrg1 As System.Windows.Forms.TextBox
    Friend WithEvents tbZip4 As System.Windows.Forms.TextBox
    Friend WithEvents ub13 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub28 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub27 As Infragistics.Win.Misc.UltraButton

    Private cog As String


    Private lh As Long
    ''' <summary>
    ''' A Point field defaults to (0, 0) until it is assigned.
    ''' </summary>
    Private PuntoInicioCodigo As Point

    Private nc As String
    Private nn As String
    Private ni As String
    Private np As String
    Private nm As String
    Private PrevFdo As String
    Private rd As MySqlDataReader
    Private cdb As Integer
    Private ue As Integer
    Private Fder As String

    ''' <summary>
    ''' Because the variable is declared As Object, every member call on it is late bound and
    ''' resolved at run time. Such calls compile only with Option Strict Off, and a misspelled
    ''' member fails only when that line runs.
    ''' </summary>
    Private oExcel As Object
    ''' <summary>
    ''' These typed interop references keep their COM objects referenced for as long as the form
    ''' holds them, so the same workbook and sheet stay reachable across separate method calls.
    ''' </summary>
    Private oBook As Microsoft.Office.Interop.Excel.Workbook
    Private oSheet As Microsoft.Office.Interop.Excel.Worksheet
    Private MouseMoved As Boolean
    ''' <summary>
    ''' The field defaults to (0, 0) and keeps its value between mouse events because it is a field
    ''' rather than a local variable.
    ''' </summary>
    Private MoveOffset As Point
    Private bor As Integer


End Class
