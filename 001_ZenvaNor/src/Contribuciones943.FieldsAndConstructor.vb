Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Devices
Imports System.Management


Imports nsoftware.InQB
Imports System.Globalization.CultureInfo
Imports System.Linq.Expressions
Imports System.Objectmodel
Imports System.Object
Imports System.Security
Imports System.Math
Imports Infragistics
Imports Gnostice.PDFOne
Imports Gnostice.PDFOne.Fonts
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Text.Json
Imports System.Net.Http
Imports MySqlConnector
Imports Ionic.Zip
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once as each instance is built, because VB field initializers run inside the
    ''' constructor before its body. The value then stays fixed for the life of the form.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()
    Dim ev As Boolean = False
    Dim tv As Boolean = False
    ''' <summary>
    ''' In VB the bound in an array declaration is the highest index, so this array has 13 slots, 0
    ''' through 12, each Nothing until assigned.
    ''' </summary>
    Dim bb(12) As String
    ''' <summary>
    ''' Starts False on every new instance, so nothing carries over from an earlier opening of the
    ''' screen.
    ''' </summary>
    Private HaySospechososAgricolas As Boolean = False
    ''' <summary>
    ''' Created along with the form, so it is never Nothing and begins empty. Each instance keeps
    ''' its own list.
    ''' </summary>
    Private NominasAgricolasSospechosas As New List(Of String)

    ''' <summary>
    ''' Builds the designer controls first, then binds ReSize1 to this form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Assigned only after InitializeComponent has placed the controls on the form.
        ReSize1.HostContainer = Me
    End Sub

    ''' <summary>
    ''' Runs when Windows creates the form's handle, which happens after the constructor, so ReSize1
    ''' already has its host when it is switched on. WinForms raises HandleCreated again whenever
    ''' the handle is recreated, so these steps would repeat then as well.
    ''' </summary>
    Private Sub _HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ReSize1.Enabled = True
        ' The form goes full screen each time its handle is created. BringToFront then raises it
        ' above its siblings in the z-order.
        Me.WindowState = FormWindowState.Maximized
        Me.BringToFront()
    End Sub

End Class
