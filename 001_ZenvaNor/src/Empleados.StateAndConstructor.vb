Imports System.Data.SqlClient
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.PDFPrinter
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GetMariaDBConnString is called once, when the form instance is created, and its result is
    ''' kept for the life of this screen.
    ''' </summary>
    Dim ConnString As String = GetMariaDBConnString()
    Dim TDat As Boolean = False
    Dim flagp As Boolean = False
    Dim TLi As Byte = 1
    Dim TTr As Boolean = False
    Dim MoviendoCodigo As Boolean = False
    Dim IgnorarClickCodigo As Boolean = False
    ''' <summary>
    ''' Starts at -1, which no list position can be, so no code move is in progress.
    ''' </summary>
    Dim IndexCodigoOrigen As Integer = -1
    Dim OrdenInicialCodigos As New System.Collections.Generic.List(Of String)()
    ''' <summary>
    ''' Works with OrdenInicialCodigos, which starts empty while this flag starts False.
    ''' </summary>
    Dim OrdenInicialGuardado As Boolean = False
    Dim ncta As Integer = 0


#Region "Direcciones Codigos Postales"

    ''' <summary>
    ''' The path is joined by plain concatenation, so AppDir must already end with a backslash.
    ''' </summary>
    Dim FileName As String = AppDir & "AimDefTable\" & "PRZipCodes.json"

#End Region

    Dim EmpleadoLockCodigo As String = ""

    ''' <summary>
    ''' Loan ids and start dates are held as strings and start empty.
    ''' </summary>
    Dim Prestamo1IdActual As String = ""
    Dim Prestamo2IdActual As String = ""
    Dim Prestamo1FechaIniActual As String = ""
    Dim Prestamo2FechaIniActual As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even if disposing the components throws. The
        ' components are disposed only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
