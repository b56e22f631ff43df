Imports Infragistics.Win.UltraWinGrid
Imports MySqlConnector
Imports System.Drawing.Printing
Imports System.Windows
Imports Gnostice.PDFOne.PDFPrinter
Imports Gnostice.PDFOne
Imports ConlibApp.Conn
Imports PrinterHelper
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient

Partial Public Class Contribuciones
    Dim FPrt As Boolean 'Vericar si se imprimio ficha técnica del grupo y componentes
    Dim bba As Integer
    Dim ba As String
    Dim bb As String
    Dim Fc As String
    Dim Ft As String
    Dim Fi As Short
    Dim Fe As String
    ''' <summary>
    ''' Byte holds 0 to 255, and with the default overflow checks any result past 255 throws an
    ''' OverflowException.
    ''' </summary>
    Dim MC As Byte
    Dim MT As Byte
    Dim ts As Integer
    Dim td As Integer
    Dim ic As Integer
    Dim Flg As Boolean
    Dim qd As Short
    Public Ds As String
    Public Df As String
    Public Tot As Decimal
    Public Dt As Decimal
    Dim Cp As Byte
    Dim Nn As String
    Dim Ni As String
    Dim Np As String
    Dim Nm As String
    Dim v As String
    Dim cog As String
    Dim CCopias As Byte
    ''' <summary>
    ''' Typed As Object, so member calls on it are late bound and checked only at run time.
    ''' </summary>
    Dim oExcel As Object
    Dim vl As String
    Dim cy2 As Integer
    Dim d As String
    Dim v1 As String
    Dim SNumCE As String
    Dim Comen As Integer
    Dim Termi As Integer


    ''' <summary>
    ''' MySqlConnector allows only one open reader per connection, so rd must be closed before that
    ''' connection runs another command.
    ''' </summary>
    Private rd As MySqlDataReader
    ''' <summary>
    ''' These Decimal fields start at 0 and keep their value between calls until code sets them
    ''' back.
    ''' </summary>
    Private ss1 As Decimal 'Suma.
    Private ss2 As Decimal 'Suma.
    Private ss3 As Decimal 'Suma.
    Private sql2 As String
    Private FoUso As Byte
End Class
