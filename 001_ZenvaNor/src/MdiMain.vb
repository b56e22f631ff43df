Imports System.Net.NetworkInformation
Imports System.Threading
Imports AdoDbConnnection
Imports ClsApi
Imports clsNewFlavour
Imports clsSACFDI
Imports ConvertUtility
Imports Ionic.Zip
Imports Microsoft.Win32
Imports MySqlConnector
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports RestSharp
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Text.Json
Imports gCursor
Imports Infragistics.Win.Misc
Imports nsoftware.InQB
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MdiMain
    Inherits System.Windows.Forms.Form
    Implements System.Windows.Forms.IMessageFilter

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripRevision As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStatusRev As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripComents As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripBalPed As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ArcAbrCom As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents bt2 As Button
    Friend WithEvents bt1 As Button
    Friend WithEvents rich01 As RichTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents tb02 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents tb01 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents lbFormasHint As Label
    Friend WithEvents pnlBarraFormas As Panel
    Friend WithEvents flpFormas As FlowLayoutPanel
    Friend WithEvents ub1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As Panel

    Public MdiForm1 As MdiMain
    ''' <summary>
    ''' Infragistics tool that lists the open MDI child windows; "WindowsList" is the key the
    ''' toolbar manager uses to find it, so no other tool in the same manager may use that key.
    ''' </summary>
    Dim mdiWindowsListTool As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = _
    New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("WindowsList")
    Dim TabCerrar As Button
    ''' <summary>
    ''' ReadOnly fixes which menu instance the field holds for the form's lifetime, though items can
    ''' still be added to or removed from that menu.
    ''' </summary>
    Private ReadOnly MenuTab As New ContextMenuStrip
    Private BotonArrastrado As Button
    ''' <summary>
    ''' Starts as Point.Empty, coordinates 0,0, until code stores a mouse position.
    ''' </summary>
    Private mouseDownPoint As Point = Point.Empty
    ''' <summary>
    ''' Set when the form object is created, so any idle time measured before the first update
    ''' counts from construction, not from login.
    ''' </summary>
    Private LastUserActivity As DateTime = DateTime.Now
    ''' <summary>
    ''' Starts False for each new form.
    ''' </summary>
    Private InactivityWarningOpen As Boolean = False
    ''' <summary>
    ''' Ticks every 1000 ms, once per second, but only after it is enabled. It is built as a field
    ''' initializer, so it exists before InitializeComponent runs in the constructor. Being a
    ''' Windows Forms timer, its Tick runs on the UI thread, so handlers may touch controls
    ''' directly.
    ''' </summary>
    Private WithEvents UserInactivityTimer As System.Windows.Forms.Timer = New System.Windows.Forms.Timer() With {.Interval = 1000}
    ''' <summary>
    ''' The form implements IMessageFilter itself and also keeps this separate filter object; the
    ''' field stays Nothing until it is assigned.
    ''' </summary>
    Private ActivityFilter As UserActivityMessageFilter
    ''' <summary>
    ''' Begins at zero for every new MdiMain instance.
    ''' </summary>
    Private UpdateRetryCount As Integer = 0
    ' Indica si el usuario actual es administrador del sistema, lo cual afecta la cantidad de tiempo
    ' que el usuario puede estar inactivo antes de ser cerrada la sesión del sistema. Consideramos
    ' que los administradores del sistema son los mismos usuarios que pueden accesar a la pantalla
    ' de configuración de usuarios del sistema.
    Private EsAdministradorSesion As Boolean = False

    ''' <summary>
    ''' Shared, so all MdiMain instances see one value; it is Nothing until a task is assigned, and
    ''' callers must check for Nothing before waiting on it.
    ''' </summary>
    Public Shared PMDatTask As Task = Nothing

    ''' <summary>
    ''' Controls declared WithEvents above are only created inside InitializeComponent; field
    ''' initializers have already run by the time the constructor body starts.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing a component
        ' throws.
        Try
            ' When disposing is False, as on a finalizer call, managed components are not touched.
            ' The components container may also be Nothing if the designer never created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


#Disable Warning BC42105 ' El valor de la función nunca se usa como valor de devolución
End Class
#Enable Warning BC42105 ' El valor de la función nunca se usa como valor de devolución
